Imports TrucoTec50mdb
Imports Xunit
Imports Interfaz

''' <summary>TrucoTec as a user plays it against the computer: through its own forms and menus.</summary>
Public Class TrucoTecTests

    ''' <summary>
    ''' Kept in a shared field so the program starts only once for the whole class; each test then
    ''' reuses the same main window through Iniciar.
    ''' </summary>
    Private Shared Forma As TrucoTec
    ''' <summary>
    ''' Snapshot of the window list taken right after the main window is shown, before Iniciar
    ''' clears it, so the first test can still check what appeared at startup.
    ''' </summary>
    Private Shared Arranque As List(Of String)

    ''' <summary>The port of the remote match that this runner joins as the second player, if any.</summary>
    Private Shared ReadOnly PuertoRemoto As String = Environment.GetEnvironmentVariable("TRUCOTEC_REMOTO")

    ''' <summary>Starts the program once, registering and choosing the player "Ana" ("Beto" in the second runner).</summary>
    Private Shared Function Iniciar() As TrucoTec
        ' Only the first call builds and shows the form. Later calls skip straight to the cleanup
        ' below, which every test needs.
        If Forma Is Nothing Then
            Dim Nombre = If(PuertoRemoto Is Nothing, "Ana", "Beto")
            ' The player dialog opens while the form is being shown, so its answer must be
            ' registered by type before the form is created. It registers the name, selects it in
            ' the list and presses play, which leaves that player active.
            PorTipo("Jugador") = (Sub(d)
                                   Dim Dialogo = CType(d, Jugador)
                                   Dialogo.TexNuevoJugador.Text = Nombre
                                   Dialogo.BtnRegistrar.PerformClick()
                                   Dialogo.ListaJugadores.SelectedItem = Nombre
                                   Dialogo.BtnJugar.PerformClick()
                               End Sub)
            Ejecutar(Sub()
                         ' The form is taken from the project's default-instance collection rather
                         ' than created with New. The test and the program's own code therefore
                         ' refer to the same window.
                         Forma = TrucoTec50mdb.My.MyProject.Forms.TrucoTec
                         Forma.Show()
                         ' Copied here because the clear at the end of Iniciar would otherwise
                         ' drop the startup entries.
                         Arranque = Vistos.ToList
                         ' The computer's voice waits a second before each call: off, for speed.
                         Forma.MenuVozPCNo.PerformClick()
                     End Sub)
        End If
        ' This runs on every call, including the first, so each test starts with no game in
        ' progress and with empty answer queues, type handlers and window list.
        Ejecutar(Sub()
                     ' A game left open by another test is ended first.
                     If Forma.MenuFinJuego.Enabled Then
                         ' Ending a game asks for confirmation. The yes button is queued before
                         ' the menu click that raises that question.
                         Pulsar("BtnSi")
                         Forma.MenuFinJuego.PerformClick()
                     End If
                     ' Leftover queued answers or type handlers from an earlier test would
                     ' otherwise answer this test's dialogs.
                     Respuestas.Clear()
                     PorTipo.Clear()
                     Vistos.Clear()
                 End Sub)
        Return Forma
    End Function

    ''' <summary>Starts a game against the opponent chosen in the dialog (0 Dinosaurio, 1 Abuelo, 2 Bulldog).</summary>
    Private Shared Sub NuevoJuego(ByVal F As TrucoTec, ByVal Contrincante As Integer, ByVal Mano As MenuItem)
        ' Set on every call, before the opponent dialog is answered.
        Operacion.ContrincanteSeleccionInicio = 3
        ' Queued before the menu click, because the opponent dialog opens during that click and
        ' takes the next queued answer. Exactly one of the three options is checked. For example,
        ' Contrincante 1 checks only the second one.
        Respuestas.Enqueue(Sub(d)
                               Dim Dialogo = CType(d, SeleccionContrincante)
                               Dialogo.OpnContrincanteDinosaurio.Checked = (Contrincante = 0)
                               Dialogo.OpnContrincanteAbuelo.Checked = (Contrincante = 1)
                               Dialogo.OpnContrincanteBulldog.Checked = (Contrincante = 2)
                               Dialogo.BtnJugar.PerformClick()
                           End Sub)
        ' The starting side is chosen first so the new game deals with that player as mano.
        Mano.PerformClick()
        F.MenuNuevoJuego.PerformClick()
    End Sub

    ''' <summary>
    ''' After startup, the chosen player is active, the program is in its evaluation state and the
    ''' advertising view and its timer are on. The startup window order is also checked.
    ''' </summary>
    <Fact>
    Public Sub AlIniciarQuedaEnEvaluacionConElJugadorElegido()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     Assert.Equal("Ana", Operacion.JugadorActivo)
                     Assert.Equal(Operacion.Evaluacion, Operacion.EstadoSoftware)
                     Assert.True(F.WebPublicidad.Visible And F.TiempoPublicidad.Enabled)
                 End Sub)
        ' The kernel32 calls of the licence check fail here and show the program's own error box.
        Assert.StartsWith("MessageBoxForm: kernel32", Arranque(0))
        Assert.Equal("Jugador", Arranque(1))
    End Sub

    ''' <summary>
    ''' Starts one game against each of the three opponents in turn and checks the deal each time.
    ''' </summary>
    <Fact>
    Public Sub UnJuegoNuevoContraCadaContrincanteReparteTresCartas()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     For Rival = 0 To 2
                         NuevoJuego(F, Rival, F.MenuComienzoJugador)
                         ' The inline array maps the loop index to the opponent: 0 to Dinosaurio,
                         ' 1 to Abuelo and 2 to Bulldog.
                         Assert.Equal({Operacion.Dinosaurio, Operacion.Abuelo, Operacion.Bulldog}(Rival), Operacion.JugadorActivoPC)
                         For n = 1 To 3
                             ' Entries 1 to 3 of CartasRepartidas are the player's dealt cards,
                             ' each shown face up through F.Carta. The three backs checked next
                             ' stand for entries 4 to 6.
                             Assert.True(F.Carta(Operacion.CartasRepartidas(n)).Visible)
                         Next
                         Assert.True(F.CartaFondo4.Visible And F.CartaFondo5.Visible And F.CartaFondo6.Visible)
                         Assert.True(F.BtnCarta(1).Enabled)
                         ' The game is ended inside the loop so the next opponent's new game
                         ' starts clean. The yes button is queued first for the confirmation.
                         Pulsar("BtnSi")
                         F.MenuFinJuego.PerformClick()
                     Next
                 End Sub)
    End Sub

    ''' <summary>Deals, with the computer as mano, until it sings truco in the first hand; Respuesta answers TrucoTantoPrimero.</summary>
    Private Shared Sub TrucoDeLaComputadora(ByVal F As TrucoTec, ByVal Boton As String)
        ' Captured by the handler below. It only turns True once the truco dialog has actually
        ' appeared.
        Dim Visto As Boolean
        ' Registered by window type so it answers every truco dialog from here until its removal.
        ' The button is found by name among the dialog's direct controls, so Boton must name a
        ' top-level button of that window.
        PorTipo("TrucoTantoPrimero") = Sub(d)
                                           Visto = True
                                           CType(d.Controls(Boton), Button).PerformClick()
                                       End Sub
        ' Flor is turned off before the deals, so the search below waits only for the computer's
        ' truco.
        F.MenuFlorNo.PerformClick()
        ' Bulldog is chosen and the computer starts, so the computer acts first in each deal.
        NuevoJuego(F, 2, F.MenuComienzoPC)
        ' Each failed deal ends the game and starts another under a new seed. In VB, Rnd with a
        ' negative argument followed by Randomize with a number makes the sequence repeatable, so
        ' seed N always gives the same deal. The loop stops at the first seed whose deal makes the
        ' computer sing truco, or after 1000 seeds.
        For Semilla = 1 To 1000
            If Visto Then Exit For
            Pulsar("BtnSi")
            F.MenuFinJuego.PerformClick()
            Rnd(-1) : Randomize(Semilla)
            F.MenuNuevoJuego.PerformClick()
        Next
        ' Removed so later dialogs of this type in the same test are not answered automatically.
        PorTipo.Remove("TrucoTantoPrimero")
        ' On failure, the message lists every distinct window seen, to show what the computer did
        ' instead.
        Assert.True(Visto, String.Join(" / ", Vistos.Distinct))
    End Sub

    <Fact>
    Public Sub TrucoEnPrimeraManoSeContestaConQuiero()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     ' The handler presses yes, so the truco is accepted and the player may now
                     ' raise to re-truco.
                     TrucoDeLaComputadora(F, "BtnSi")
                     Assert.Equal(Operacion.Truco, Operacion.CantoTruco)
                     Assert.True(F.BtnRetruco.Enabled)
                 End Sub)
    End Sub

    <Fact>
    Public Sub TrucoEnPrimeraManoNoQueridoDaUnPuntoALaComputadora()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     TrucoDeLaComputadora(F, "BtnNo")
                     ' Val reads the score text and gives 0 for blank text. Refusing the truco
                     ' leaves the computer with exactly one point.
                     Assert.Equal(1, CInt(Val(F.TexComputadora.Text)))
                 End Sub)
    End Sub

    <Fact>
    Public Sub TrucoEnPrimeraManoSeRetruca()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     TrucoDeLaComputadora(F, "BtnReCanto")
                     ' The computer answers the re-truco: wanted, or refused for the player's two points.
                     Assert.True(Operacion.CantoTruco = Operacion.ReTruco Or Val(F.TexJugador.Text) >= 2, Operacion.CantoTruco & F.TexJugador.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub TrucoEnPrimeraManoPrimeroEstaElTanto()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     ' Answering that the tanto comes first marks the player's tanto call and
                     ' enables all three envido buttons.
                     TrucoDeLaComputadora(F, "BtnPrimeroTanto")
                     Assert.True(Operacion.CantoTantoPrimeroJugador)
                     Assert.True(F.BtnEnvido.Enabled And F.BtnRealEnvido.Enabled And F.BtnFaltaEnvido.Enabled)
                 End Sub)
    End Sub

    ''' <summary>
    ''' Types a command into the call box and raises its OnKeyPress with character 13, the Enter
    ''' key, as a user pressing Enter would.
    ''' </summary>
    Private Shared Sub Escribir(ByVal F As TrucoTec, ByVal Comando As String)
        F.TexCanto.Text = Comando
        Disparar(F.TexCanto, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
    End Sub

    ''' <summary>
    ''' Runs the query through the program's own table opener and returns the table it leaves in
    ''' Operacion.TTbl.
    ''' </summary>
    Private Shared Function Consultar(ByVal Sql As String) As DataTable
        Operacion.SubAbrirTblBD(Sql)
        Return Operacion.TTbl
    End Function

    ''' <summary>A free port below 32768: the program keeps ports in a Short.</summary>
    Private Shared Function PuertoLibre() As Integer
        ' The function name is the loop variable, so Exit Function returns the port being tried.
        ' The start is 20000 plus Rnd scaled to 0 to 10000, so between 20000 and 30000. For
        ' example, Rnd 0.25 starts at 22500. Ports are tried upward while each try fails, and the
        ' loop ends by 32767 so the value still fits a Short.
        For PuertoLibre = 20000 + CInt(Rnd() * 10000) To 32767
            Try
                ' A port counts as free when a listener can be started on it on all interfaces. It
                ' is stopped at once so the program can bind it next.
                Dim Puerto = New Net.Sockets.TcpListener(Net.IPAddress.Any, PuertoLibre)
                Puerto.Start()
                Puerto.Stop()
                Exit Function
            Catch ex As Net.Sockets.SocketException
            End Try
        Next
    End Function

    ''' <summary>Drags a card by the mouse, moving it by X and Y, and drops it.</summary>
    Private Shared Sub Arrastrar(ByVal Carta As Control, ByVal X As Integer, ByVal Y As Integer)
        ' All events use the right button. The card is pressed at its own point (5,5), moved
        ' there, moved by X and Y, and released. Only the move with the offset shifts it.
        Disparar(Carta, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
        Disparar(Carta, "OnMouseMove", New MouseEventArgs(MouseButtons.Right, 0, 5, 5, 0))
        Disparar(Carta, "OnMouseMove", New MouseEventArgs(MouseButtons.Right, 0, 5 + X, 5 + Y, 0))
        Disparar(Carta, "OnMouseUp", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
    End Sub

    ''' <summary>
    ''' Drags the second dealt card onto the table and checks that it counts as the player's first
    ''' play, with its own value.
    ''' </summary>
    <Fact>
    Public Sub UnaCartaArrastradaCuentaSuLugarEnLaMano()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     NuevoJuego(F, 2, F.MenuComienzoJugador)
                     Dim Segunda = F.Carta(Operacion.CartasRepartidas(2))
                     Assert.Equal(317, Segunda.Left)
                     ' The offsets -67 and -171 bring the card from (317,226) to about (250,55), a
                     ' spot on the table.
                     Arrastrar(Segunda, 250 - 317, 55 - 226)
                     Assert.Equal(2, Operacion.NumeroCartaMano1JugadaJugador)
                     Assert.Equal(Operacion.ValoresCartas(Operacion.CartasRepartidas(2)), Operacion.ValorCartaMano1JugadaJugador)
                 End Sub)
    End Sub

    ''' <summary>
    ''' Clicks each enabled card button once, which must bring up the end-of-round or end-of-game
    ''' window.
    ''' </summary>
    <Fact>
    Public Sub TresCartasPorBotonTerminanLaRonda()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     NuevoJuego(F, 0, F.MenuComienzoJugador)
                     For Boton As Short = 1 To 3
                         ' A button disabled after an earlier play is skipped rather than clicked.
                         If F.BtnCarta(Boton).Enabled Then Disparar(F.BtnCarta(Boton), "OnClick", EventArgs.Empty)
                     Next
                     Assert.True(Vistos.Any(Function(v) v.StartsWith("FinRonda") Or v.StartsWith("FinJuegos")), String.Join(" / ", Vistos))
                 End Sub)
    End Sub

    ''' <summary>
    ''' Going to the deck right after the deal gives the computer one or two points.
    ''' </summary>
    <Fact>
    Public Sub IrAlMazoDaLosPuntosALaComputadora()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     NuevoJuego(F, 1, F.MenuComienzoJugador)
                     F.BtnMazo.PerformClick()
                     Assert.InRange(CInt(Val(F.TexComputadora.Text)), 1, 2)
                 End Sub)
    End Sub

    ''' <summary>
    ''' Typed commands toggle the same menu options as the menus. Once a game is in progress, the
    ''' score can no longer be changed this way.
    ''' </summary>
    <Fact>
    Public Sub LosComandosEscritosSiguenALosMenus()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     ' Sound is turned off first, so the first typed command must turn it on and
                     ' the second must turn it off again.
                     F.MenuSonidoCartaNo.PerformClick()
                     Escribir(F, "sonido carta")
                     Assert.True(F.MenuSonidoCartaSi.Checked)
                     Escribir(F, "sonido carta")
                     Assert.True(F.MenuSonidoCartaNo.Checked)
                     Escribir(F, "30")
                     Assert.True(F.MenuPuntaje30.Checked)
                     Escribir(F, "15")
                     Assert.True(F.MenuPuntaje15.Checked)
                     ' Here a game starts, so the typed "30" below must leave the 15-point option
                     ' checked.
                     NuevoJuego(F, 2, F.MenuComienzoJugador)
                     Vistos.Clear()
                     Escribir(F, "30")
                     Assert.True(F.MenuPuntaje15.Checked)
                     Escribir(F, "palabra desconocida")
                     ' After the clear, exactly two entries are recorded for the two commands
                     ' typed during the game.
                     Assert.Equal(2, Vistos.Count)
                 End Sub)
    End Sub

    ''' <summary>
    ''' With advertising active, moving the window leaves the ad's width as it was while it shows
    ''' its own page, and changes it once it has navigated elsewhere.
    ''' </summary>
    <Fact>
    Public Sub LaPublicidadCubreElJuegoSoloFueraDeSuPagina()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     Dim Ancho = F.WebPublicidad.Width
                     Operacion.GlbPublicidad = True
                     Mover(F)
                     Assert.Equal(Ancho, F.WebPublicidad.Width)
                     F.WebPublicidad.Navigate("http://otra.example/")
                     Mover(F)
                     Assert.NotEqual(Ancho, F.WebPublicidad.Width)
                 End Sub)
    End Sub

    ''' <summary>
    ''' Choosing a background gives the update window an image and stores 2 in the Skin column.
    ''' Choosing none clears the images of both windows and sets that window's label to the system
    ''' text colour.
    ''' </summary>
    <Fact>
    Public Sub SinFondoNingunaVentanaLoConserva()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     F.MenuFondoFoco.PerformClick()
                     Assert.NotNull(Operacion.FrmActualizacion.BackgroundImage)
                     ' Read back from the Configuracion table, showing that the menu choice is
                     ' saved and not only applied on screen.
                     Assert.Equal(2, CInt(Consultar("SELECT * FROM Configuracion").Rows(0)("Skin")))
                     F.MenuFondoSin.PerformClick()
                     Assert.Null(F.BackgroundImage)
                     Assert.Null(Operacion.FrmActualizacion.BackgroundImage)
                     ' Without a background image, the label falls back to the system text colour.
                     Assert.Equal(SystemColors.WindowText, Operacion.FrmActualizacion.EqtComentario.ForeColor)
                 End Sub)
    End Sub

    ''' <summary>
    ''' Records the player's own voice for one call through the voice configuration dialog. The file
    ''' must then be a RIFF file with a non-trivial data size, and the program must no longer use
    ''' its default sounds.
    ''' </summary>
    <Fact>
    Public Sub LaVozPropiaSeGrabaComoWav()
        Dim F = Iniciar()
        Dim Archivo = IO.Path.Combine(Application.StartupPath, "Sonido", "Mentira.wav")
        Ejecutar(Sub()
                     Respuestas.Enqueue(Sub(d)
                                            Dim Dialogo = CType(d, ConfiguracionVoz)
                                            Dialogo.OpnConfiguracion.Checked = True
                                            Dialogo.OpnMentira.Checked = True
                                            Dialogo.BtnGrabar.PerformClick()
                                            ' Half a second of recording between start and stop,
                                            ' so the file holds some sound data.
                                            Threading.Thread.Sleep(500)
                                            Dialogo.BtnDetener.PerformClick()
                                            Dialogo.Close()
                                        End Sub)
                     F.MenuVozConfiguracion.PerformClick()
                 End Sub)
        ' Read after Ejecutar returns, so the dialog has already closed and the recording has
        ' ended.
        Dim Datos = IO.File.ReadAllBytes(Archivo)
        Assert.Equal("RIFF", Text.Encoding.ASCII.GetString(Datos, 0, 4))
        ' In a canonical 44-byte RIFF/WAVE header, byte 40 holds the size of the data chunk as a
        ' 32-bit integer. It must be at least 11025 \ 2 = 5512.
        Assert.True(BitConverter.ToInt32(Datos, 40) >= 11025 \ 2)
        Ejecutar(Sub() Assert.False(Operacion.SonidoPorDefecto))
    End Sub

    ''' <summary>Serves Version (none: no server) as versionsoftwareactual.txt here, and runs the manual check of Boton.</summary>
    Private Shared Function Actualizar(ByVal F As TrucoTec, ByVal Version As String, ByVal Boton As String) As Boolean
        ' A fresh, randomly named temp folder, so the served file never mixes with another run's.
        Dim Carpeta = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath, IO.Path.GetRandomFileName)).FullName
        ' Climbs five folders up from the program's start folder to reach the repository's stubs
        ' folder, which holds the template version file.
        Dim Modelo = IO.Path.Combine(Application.StartupPath, "..", "..", "..", "..", "..", "stubs", "SitioActualizacion", "versionsoftwareactual.txt")
        ' The template's version token is replaced by Version. For example, "9999.999" offers a
        ' newer version and "0000.000" an older one.
        IO.File.WriteAllText(IO.Path.Combine(Carpeta, "versionsoftwareactual.txt"), IO.File.ReadAllText(Modelo).Replace("2011.500", Version))
        Dim Numero = PuertoLibre()
        ' An empty Version starts no server, so the check finds nothing at the port. Otherwise
        ' Python's built-in http.server serves the folder on the loopback interface only.
        Dim Servidor = If(Version = "", Nothing, Process.Start(New ProcessStartInfo("python3", "-m http.server " & Numero & " --bind 127.0.0.1") With {.WorkingDirectory = Carpeta, .UseShellExecute = False, .RedirectStandardError = True}))
        Try
            If Servidor IsNot Nothing Then
                ' The server takes time to start, so the check waits until a TCP connection to the
                ' port succeeds.
                Esperar(Function()
                            Try
                                Call New Net.Sockets.TcpClient("127.0.0.1", Numero).Close()
                                Return True
                            Catch
                                Return False
                            End Try
                        End Function)
            End If
            ' Read before the check so the function can report whether the check wrote a new
            ' update date.
            Dim Antes = Consultar("SELECT * FROM Configuracion").Rows(0)("FechaActualizacion").ToString
            ' Points the program's update site setting at the local server for this check.
            TrucoTec50mdb.My.Settings.Item("SitioActualizacion") = "http://127.0.0.1:" & Numero
            Respuestas.Enqueue(Sub(d)
                                   ' The button is searched for recursively because it may sit
                                   ' inside a container. The dialog is closed after pressing it,
                                   ' so the menu click below returns.
                                   CType(d.Controls.Find(Boton, True)(0), Button).PerformClick()
                                   d.Close()
                               End Sub)
            F.MenuActualizacion.PerformClick()
            ' Returns True only when the stored update date differs from the one read before the
            ' check.
            Return Consultar("SELECT * FROM Configuracion").Rows(0)("FechaActualizacion").ToString <> Antes
        Finally
            ' Killed in Finally so a failing check never leaves a server process holding the port.
            If Servidor IsNot Nothing Then Servidor.Kill()
        End Try
    End Function

    <Fact>
    Public Sub LaActualizacionSeConsultaEnElSitio()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     Dim Tabla = Consultar("SELECT * FROM Configuracion")
                     ' The stored date is cleared first, so a successful check is seen as a change
                     ' from DBNull to a date.
                     Tabla.Rows(0)("FechaActualizacion") = DBNull.Value
                     Operacion.BDTbl.Update(Tabla)
                     Assert.False(Actualizar(F, "", "BtnVersion"))
                     ' Vistos(1) is the second window recorded during the check, the message box
                     ' that follows the first one.
                     Assert.StartsWith("MessageBoxForm: No hay información disponible", Vistos(1))
                     Vistos.Clear()
                     Assert.True(Actualizar(F, "9999.999", "BtnVersion"))
                     Assert.StartsWith("MessageBoxForm: En la actualidad se encuentra disponible al menos una actualización de versión", Vistos(1))
                     ' A check that finds a newer version stores today's date as the last update.
                     Assert.Equal(Today, CDate(Consultar("SELECT * FROM Configuracion").Rows(0)("FechaActualizacion")))
                     Vistos.Clear()
                     ' An older version on the site must not be reported as an available update.
                     Actualizar(F, "0000.000", "BtnSoftware")
                     Assert.DoesNotContain("disponible al menos", Vistos(1))
                 End Sub)
    End Sub

    ''' <summary>
    ''' Opens the program's port as server and connects a Winsock control as the other player. It
    ''' then chats, starts a hand, and drives an envido chain and a flor call whose results would
    ''' each end the match, before closing the port.
    ''' </summary>
    <Fact>
    Public Sub JuegoRemotoConectaYConversa()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     Dim Numero = PuertoLibre()
                     F.MenuConexion.PerformClick()
                     F.OpnServidor.Checked = True
                     F.TexPuerto.Text = CStr(Numero)
                     ' The open button is enabled once a port has been typed with the server
                     ' option checked.
                     Assert.True(F.BtnAbrir.Enabled)
                     Disparar(F.BtnAbrir, "OnClick", EventArgs.Empty)
                     Assert.True(F.EqtEstadoConexion.Text = "Estado: Puerto abierto..", String.Join(" / ", Vistos))
                     Dim Recibido As New List(Of String)
                     ' What the other side answers to a message that holds the key.
                     Dim Contesta As New Dictionary(Of String, String)
                     ' Stands in for the remote program and connects to the opened port on the
                     ' loopback interface.
                     Dim Par As New AxMSWinsockLib.AxWinsock With {.RemoteHost = "127.0.0.1", .RemotePort = Numero}
                     ' Every message received is recorded. Then each Contesta key found inside it
                     ' triggers that key's reply, so several replies can follow one message.
                     AddHandler Par.DataArrival, Sub(s, e)
                                                     Dim Dato As Object = Nothing
                                                     Par.GetData(Dato)
                                                     Recibido.Add(CStr(Dato))
                                                     ' ToList takes a copy of the matching keys before
                                                     ' any reply is sent.
                                                     For Each Clave In Contesta.Keys.Where(Function(k) CStr(Dato).Contains(k)).ToList
                                                         Par.SendData(Contesta(Clave))
                                                     Next
                                                 End Sub
                     Par.Connect()
                     Assert.True(Esperar(Function() Operacion.Conexion), F.EqtEstadoConexion.Text & String.Join(" / ", Vistos))
                     Assert.Equal("Estado: ¡CONECTADO!", F.EqtEstadoConexion.Text)
                     ' The chat message has the form "Chat" + name + ":" + text, and the program
                     ' shows it as name, colon and text.
                     Par.SendData("ChatBeto:¿jugamos?")
                     Assert.True(Esperar(Function() F.ListaChat.Text.Contains("Beto:¿jugamos?")))
                     F.TexChat.Text = "sí, ya"
                     Disparar(F.BtnChat, "OnClick", EventArgs.Empty)
                     ' The program's own reply comes back in the same Chat format.
                     Assert.True(Esperar(Function() Recibido.Contains("ChatAna:sí, ya")))
                     ' The other side deals and is mano; its first card and its request to play
                     ' the first hand arrive in one piece.
                     Par.SendData("Carta4101Carta5102Carta6103Carta1104Carta2105Carta3106NombreJugadorRemotoQuienEsManoBeto" & Space(26) & "CantidadPuntos" & Operacion.CantidadPuntos & "Flor" & F.MenuFlorSi.Checked)
                     ' The program answers the deal with its own name message. The test waits for
                     ' that before asking it to play the first hand.
                     Assert.True(Esperar(Function() Recibido.Exists(Function(r) r.StartsWith("NombreJugadorRemoto"))))
                     Par.SendData("Mano14JugarRemotoMano1")
                     ' The player may play once the program has taken the hand request and the
                     ' first card is shown.
                     Assert.True(Esperar(Function() F.BtnCarta(1).Enabled), String.Join(" / ", Vistos))
                     Assert.True(F.Carta(4).Visible)
                     ' A falta envido over envido envido, and a flor juego six points from the end,
                     ' each won here over the other side's 20: the match would end.
                     Dim Final = Function() Vistos.Where(Function(v) v.StartsWith("FinRondaRemoto: Con los puntos jugados se generaría el final")).Count
                     ' Registered before the envido so that the other side answers the falta
                     ' envido and the flor with 20 as soon as they arrive.
                     Contesta("ReTantoFaltaEnvido") = "Tanto20"
                     Contesta("AceptoFlorCantaLocal") = "Flor20"
                     ' The question "¿Son buenas?" is answered no. Every other question is
                     ' answered yes.
                     PorTipo("Pregunta") = Sub(d) Disparar(If(CType(d, Pregunta).EqtMensaje.Text.EndsWith("¿Son buenas?"), CType(d, Pregunta).BtnNo, CType(d, Pregunta).BtnSi), "OnClick", EventArgs.Empty)
                     PorTipo("TantoRemoto") = Sub(d) Disparar(CType(d, TantoRemoto).BtnFaltaEnvido, "OnClick", EventArgs.Empty)
                     PorTipo("FloresRemoto") = Sub(d) Disparar(CType(d, FloresRemoto).BtnAceptar, "OnClick", EventArgs.Empty)
                     ' The window that waits for the answer then opens its numbers: 33 is told.
                     Dim Reloj As New Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
                     AddHandler Reloj.Tick, Sub()
                                                For Each Ventana As Form In {Operacion.FrmTantoRemoto, Operacion.FrmFloresRemoto}
                                                    ' The test treats a height of 293 as the expanded
                                                    ' state that shows the number buttons.
                                                    If Ventana.Visible And Ventana.Height = 293 Then
                                                        Reloj.Stop()
                                                        Disparar(Ventana.Controls.Find("BtnNumeroTanto33", True)(0), "OnClick", EventArgs.Empty)
                                                        Reloj.Start()
                                                    End If
                                                Next
                                            End Sub
                     ' The other side raises the player's envido to envido envido, which the
                     ' TantoRemoto handler then answers with falta envido.
                     Contesta("CantoEnvidoAlRemoto") = "ReTantoEnvidoEnvido"
                     Assert.True(F.BtnEnvido.Enabled)
                     Disparar(F.BtnEnvido, "OnClick", EventArgs.Empty)
                     ' One entry saying the points would end the match proves the envido chain was
                     ' won over 20.
                     Assert.True(Esperar(Function() Final() = 1), String.Join(" / ", Vistos))
                     ' The chain must be recorded in the order it was sung.
                     Assert.Equal("Envido Envido Falta Envido", Operacion.ComoSeCantoTanto)
                     ' Leaves the player six points short of the game total, so the flor juego
                     ' over 20 would end the match.
                     F.TexJugador.Text = Str(Operacion.CantidadPuntos - 6)
                     Par.SendData("ReCantoFlorJuegoAlRemoto")
                     ' A second such entry proves the flor juego was won too.
                     Assert.True(Esperar(Function() Final() = 2), String.Join(" / ", Vistos))
                     ' Disposed before closing the port, so it stops pressing number buttons.
                     Reloj.Dispose()
                     ' Closing the port sends "CierreConexion" to the other side and leaves the
                     ' program disconnected.
                     Disparar(F.BtnCerrarPuerto, "OnClick", EventArgs.Empty)
                     Assert.True(Esperar(Function() Recibido.Contains("CierreConexion")))
                     Assert.False(Operacion.Conexion)
                     Par.Close()
                 End Sub)
    End Sub

    ''' <summary>
    ''' Activation shows a code, refuses to register without a key and keeps the window open after
    ''' an accepted key. It stores the typed value in the database and a derived serial in the
    ''' registry, while the program stays in evaluation.
    ''' </summary>
    <Fact>
    Public Sub ActivarGuardaLaClaveYSigueEnEvaluacion()
        Dim F = Iniciar()
        Dim Codigo As String = "", SinClave As Boolean
        Ejecutar(Sub()
                     Respuestas.Enqueue(Sub(d)
                                            Dim Dialogo = CType(d, Activar)
                                            Codigo = Dialogo.TexCodigo.Text
                                            ' An empty key must disable the register button. The
                                            ' key is typed only after that is read.
                                            Dialogo.TexVersion.Text = ""
                                            SinClave = Not Dialogo.BtnRegistrar.Enabled
                                            Dialogo.TexVersion.Text = "51234"
                                            ' The warning is answered with OK, its first button.
                                            PorTipo("MessageBoxForm") = Sub(m) Disparar(m.Controls.OfType(Of Button).First, "OnClick", EventArgs.Empty)
                                            Disparar(Dialogo.BtnRegistrar, "OnClick", EventArgs.Empty)
                                            PorTipo.Remove("MessageBoxForm")
                                            ' The window is still visible after registering, so
                                            ' the test closes it through the exit button.
                                            Assert.True(Dialogo.Visible)
                                            Disparar(Dialogo.BtnSalir, "OnClick", EventArgs.Empty)
                                        End Sub)
                     F.MenuActivacion.PerformClick()
                     Assert.True(SinClave, String.Join("|", Vistos))
                     ' The shown code must be an optional space, an optional minus sign and digits
                     ' ending in 2, 5, 8 or 9.
                     Assert.Matches("^ ?-?[0-9]+[2589]$", Codigo)
                     Assert.Equal(51234, CInt(Consultar("SELECT * FROM Configuracion").Rows(0)("Valor")))
                     ' GetSetting reads the program's VB registry section. The test expects 51229
                     ' there, not the 51234 that was typed.
                     Assert.Equal("51229", GetSetting("Cotru50", "Clave", "Serie"))
                     Assert.Equal(Operacion.Evaluacion, Operacion.EstadoSoftware)
                     ' The window title ends with the evaluation state in quotes.
                     Assert.EndsWith("Estado de software : """ & Operacion.Evaluacion & """", F.Text)
                 End Sub)
    End Sub

    ''' <summary>
    ''' The advertising timer runs every 180000 ms, three minutes. Its tick opens the ad window,
    ''' which keeps its back button disabled while it shows "5 segundos" and grows to 600 when its
    ''' page changes. After it closes, the window is back at 253 high, both timers run and
    ''' advertising is off.
    ''' </summary>
    <Fact>
    Public Sub LaPublicidadSaleCadaTresMinutosYEsperaCincoSegundos()
        Dim F = Iniciar()
        Dim Espera As String = "", Cerrado As Boolean, Ampliada As Integer
        Ejecutar(Sub()
                     Assert.Equal(180000, F.TiempoPublicidad.Interval)
                     Respuestas.Enqueue(Sub(d)
                                            Dim Dialogo = CType(d, Publicidad)
                                            Espera = Dialogo.EtqEspera.Text
                                            Cerrado = Not Dialogo.BtnTTVolver.Enabled
                                            ' The wait for the button keeps the answer inside the
                                            ' dialog until the button turns on by itself.
                                            Esperar(Function() Dialogo.BtnTTVolver.Enabled)
                                            Operacion.GlbPublicidad = True
                                            Dialogo.WebPublicidad.Navigate("http://otra.example/")
                                            Mover(Dialogo)
                                            Ampliada = Dialogo.Height
                                            Disparar(Dialogo.BtnTTVolver, "OnClick", EventArgs.Empty)
                                        End Sub)
                     ' OnTick is protected, so it is invoked through reflection on the timer
                     ' instance. This fires a tick at once instead of waiting three minutes.
                     GetType(Timer).GetMethod("OnTick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.TiempoPublicidad, {EventArgs.Empty})
                     Assert.Equal("5 segundos", Espera)
                     Assert.True(Cerrado)
                     Assert.Equal(600, Ampliada)
                     Assert.Equal(253, Operacion.FrmPublicidad.Height)
                     Assert.True(F.TiempoPublicidad.Enabled And F.Temporizador.Enabled)
                     Assert.False(Operacion.GlbPublicidad)
                 End Sub)
    End Sub

    ''' <summary>
    ''' With a connection and the other side as mano, the correct-tanto message keeps its accept
    ''' button disabled at first and enables it later.
    ''' </summary>
    <Fact>
    Public Sub ElTantoCorrectoDelManoRemotoEsperaCincoSegundos()
        Dim F = Iniciar()
        Dim Apagado As Boolean, Encendido As Boolean
        Ejecutar(Sub()
                     Respuestas.Enqueue(Sub(d)
                                            Dim Dialogo = CType(d, Mensaje)
                                            Apagado = Not Dialogo.BtnAceptar.Enabled
                                            Encendido = Esperar(Function() Dialogo.BtnAceptar.Enabled)
                                            Disparar(Dialogo.BtnAceptar, "OnClick", EventArgs.Empty)
                                        End Sub)
                     ' Set only for this call and reset right after, so later tests do not see a
                     ' connection.
                     Operacion.Conexion = True
                     ' Making the other side's label text the mano puts the remote player first.
                     Operacion.QuienEsMano = F.EqtPC.Text
                     Operacion.SubLlamarMensaje(Operacion.CmtTantoCorrecto, Operacion.I)
                     Operacion.Conexion = False
                 End Sub)
        ' Checked after Ejecutar, from values the dialog answer recorded.
        Assert.True(Apagado And Encendido)
    End Sub

    ''' <summary>
    ''' Resetting the voices copies the factory sound file back over a changed one. In configuration
    ''' mode, recording is disabled until a call is chosen, and choosing the default voice disables
    ''' the own-voice options.
    ''' </summary>
    <Fact>
    Public Sub RestablecerDevuelveLasVocesDeFabrica()
        Dim F = Iniciar()
        Dim Archivo = IO.Path.Combine(Application.StartupPath, "Sonido", "Truco.wav")
        ' The sound file is overwritten with text so the restore has something to undo.
        IO.File.WriteAllText(Archivo, "otra voz")
        Dim SinLlamada, MentiraActiva As Boolean
        Ejecutar(Sub()
                     Respuestas.Enqueue(Sub(d)
                                            Dim Dialogo = CType(d, ConfiguracionVoz)
                                            Dialogo.OpnConfiguracion.Checked = True
                                            SinLlamada = Not Dialogo.BtnGrabar.Enabled
                                            Disparar(Dialogo.BtnRestablecer, "OnClick", EventArgs.Empty)
                                            Dialogo.OpnDefecto.Checked = True
                                            MentiraActiva = Dialogo.OpnMentira.Enabled
                                            Dialogo.Close()
                                        End Sub)
                     F.MenuVozConfiguracion.PerformClick()
                 End Sub)
        Assert.True(SinLlamada)
        Assert.False(MentiraActiva)
        Assert.Contains("Mensaje: Los archivos ""wav"" se han restablecido.", Vistos)
        ' The restored file must be byte for byte the copy kept in the program's start folder.
        Assert.Equal(IO.File.ReadAllBytes(IO.Path.Combine(Application.StartupPath, "Truco.wav")), IO.File.ReadAllBytes(Archivo))
    End Sub

    <Fact>
    Public Sub AyudaYEnlacesLleganAlVisorYAlNavegador()
        ' There is no browser or mail client here: each link ends in its own error box.
        Dim F = Iniciar()
        ' Every menu or link that opens a browser or mail client ends in an error box starting
        ' "Cannot find". Two menus, five links in the about window and two in activation make 9.
        Ejecutar(Sub()
                     ' AbrirAyuda returns the path of what the menu opened, which must be the help
                     ' file.
                     Assert.EndsWith("Ayuda.chm", AbrirAyuda(F.MenuAyuda))
                     F.MenuTelteRix.PerformClick()
                     F.MenuMasVersiones.PerformClick()
                     Respuestas.Enqueue(Sub(d)
                                            PulsarEnlaces(d, "VnlURLTelteRix", "VnlEmailTelteRix", "VnlEmailPropio", "VnlURLMTEntretenimiento")
                                            Disparar(d.Controls.Find("VnlMasVersiones", True)(0), "OnClick", EventArgs.Empty)
                                            d.Close()
                                        End Sub)
                     F.MenuAcerca.PerformClick()
                     Respuestas.Enqueue(Sub(d)
                                            PulsarEnlaces(d, "VnlTT2011", "VnlWebMT")
                                            d.Close()
                                        End Sub)
                     F.MenuActivacion.PerformClick()
                     Assert.Equal(9, Vistos.Where(Function(v) v.StartsWith("MessageBoxForm: Cannot find")).Count)
                 End Sub)
    End Sub
    ''' <summary>Plays the player's cards by button to the end of the round, then shows them, so a won tanto or flor is proven.</summary>
    Private Shared Sub JugarRonda(ByVal F As TrucoTec)
        ' Registered for the round only. Showing the cards proves a won tanto or flor, so the
        ' points are counted.
        PorTipo("FinRonda") = Sub(d) Disparar(CType(d, FinRonda).BtnMostrarCarta, "OnClick", EventArgs.Empty)
        For Boton As Short = 1 To 3
            ' Buttons already disabled by an earlier play are skipped.
            If F.BtnCarta(Boton).Enabled Then Disparar(F.BtnCarta(Boton), "OnClick", EventArgs.Empty)
        Next
        PorTipo.Remove("FinRonda")
    End Sub

    ''' <summary>
    ''' With tanto memory and confirmation on, the player calls envido until the computer wants it.
    ''' The player then confirms the true tanto, and the larger tanto wins, with ties going to the
    ''' mano player. The win is saved and scored.
    ''' </summary>
    <Fact>
    Public Sub ElEnvidoQueridoLoGanaElMayorTantoConfirmado()
        Dim F = Iniciar()
        Dim Dicho As Boolean
        Ejecutar(Sub()
                     ' Only turned on if needed, since clicking toggles it.
                     If Not F.MenuRecuerdoSi.Checked Then F.MenuRecuerdoSi.PerformClick()
                     ' Turned on here and toggled off again after the loop, so confirmation
                     ' applies to this test only.
                     F.MenuConfirmarTantoFlor.PerformClick()
                     ' Every question, including the "¿Seguro?" check of the said tanto, is
                     ' answered yes.
                     PorTipo("Pregunta") = Sub(d) Disparar(CType(d, Pregunta).BtnSi, "OnClick", EventArgs.Empty)
                     ' The player tells the true tanto once the computer wants the envido; the
                     ' question typed over the cleared call only answers that it is not offered.
                     PorTipo("Tanto") = Sub(d)
                                            ' A raise of the computer is wanted first.
                                            If d.Height <> 293 Then Disparar(CType(d, Tanto).BtnQuiero, "OnClick", EventArgs.Empty)
                                            Dicho = True
                                            CType(d, Tanto).TexCanto.Text = "¿que cantaste?"
                                            Disparar(CType(d, Tanto).TexCanto, "OnKeyPress", New KeyPressEventArgs(Chr(13)))
                                            ' The button is chosen by the player's real tanto
                                            ' value. For example, a tanto of 27 presses
                                            ' BtnNumeroTanto27.
                                            Disparar(d.Controls.Find("BtnNumeroTanto" & Operacion.ValorTantoJugador, True)(0), "OnClick", EventArgs.Empty)
                                        End Sub
                     F.MenuFlorNo.PerformClick()
                     ' Up to 40 deals, each a fresh game with the player as mano, until the
                     ' computer wants the envido. The window list is cleared each time so only the
                     ' last deal's windows are checked.
                     For Intento = 1 To 40
                         NuevoJuego(F, 0, F.MenuComienzoJugador)
                         Vistos.Clear()
                         Disparar(F.BtnEnvido, "OnClick", EventArgs.Empty)
                         If Dicho Then Exit For
                     Next
                     F.MenuConfirmarTantoFlor.PerformClick()
                     Assert.True(Dicho)
                     Assert.DoesNotContain(Vistos, Function(v) v.StartsWith("Fallo"))
                     Assert.Contains(Vistos, Function(v) v.StartsWith("Pregunta: ¿Seguro? ¿Tienes " & Operacion.ValorTantoJugador & " punto"))
                     ' The player is mano, so a tie is the player's.
                     Dim Gana = Operacion.ValorTantoJugador >= Operacion.ValorTantoCompu
                     Assert.Equal(If(Gana, "Ana", "Computadora"), Operacion.QuienGanoTanto)
                     ' The last row of the TantoJugador table holds this envido. Both the number
                     ' and the win flag are compared as text.
                     Dim Fila = Consultar("SELECT * FROM TantoJugador").Rows.Cast(Of DataRow).Last
                     Assert.Equal({CStr(Operacion.ValorTantoJugador), CStr(Gana)}, {CStr(Fila("Numero")), CStr(CBool(Fila("GanoJugador")))})
                     JugarRonda(F)
                     ' A won envido is worth two, so the winner's score must be at least 2 after
                     ' the round.
                     Assert.True(Val(If(Gana, F.TexJugador, F.TexComputadora).Text) >= 2, F.TexJugador.Text & F.TexComputadora.Text)
                     ' The round's window hides itself; the main window takes input again.
                     Assert.True(F.Enabled)
                 End Sub)
    End Sub

    ''' <summary>
    ''' Five remembered envido calls are saved first, so the player's next envido brings up the
    ''' statistics window with at least five played.
    ''' </summary>
    <Fact>
    Public Sub CincoTantosRecordadosTraenLaEstadistica()
        Dim F = Iniciar()
        Dim Datos As String = ""
        Ejecutar(Sub()
                     Operacion.SubAbrirTblBD("SELECT * FROM TantoJugador")
                     For n = 1 To 5
                         Dim Fila = Operacion.TTbl.NewRow
                         ' Five envido rows with tantos 21 to 25, of which the last three (n 3 to
                         ' 5) count as won.
                         Fila("Jugador") = "Ana" : Fila("Tipo") = "E" : Fila("Numero") = 20 + n
                         Fila("MintioJugador") = False : Fila("GanoJugador") = n > 2
                         Operacion.TTbl.Rows.Add(Fila)
                     Next
                     ' Written through the program's own adapter so the program reads them back as
                     ' remembered calls.
                     Operacion.BDTbl.Update(Operacion.TTbl)
                     If Not F.MenuRecuerdoSi.Checked Then F.MenuRecuerdoSi.PerformClick()
                     PorTipo("Estadistica") = Sub(d)
                                                  Dim Dialogo = CType(d, Estadistica)
                                                  ' Records the kind of tanto and the number played,
                                                  ' separated by "/". For example, "Envido/5".
                                                  Datos = Dialogo.TexTanto.Text & "/" & Val(Dialogo.TexJugado.Text)
                                                  d.Close()
                                              End Sub
                     F.MenuFlorNo.PerformClick()
                     NuevoJuego(F, 1, F.MenuComienzoJugador)
                     Disparar(F.BtnEnvido, "OnClick", EventArgs.Empty)
                 End Sub)
        Assert.StartsWith("Envido/", Datos)
        ' Characters from index 7 onward, after "Envido/", are the number played.
        Assert.True(Val(Datos.Substring(7)) >= 5)
    End Sub

    ''' <summary>
    ''' The player's flor is sung and scored. Then the computer's flor is provoked and answered with
    ''' "con flor juego". Over the cleared call, the typed question is refused, and a number not
    ''' confirmed is asked again.
    ''' </summary>
    <Fact>
    Public Sub LaFlorDelJugadorSeCantaYSumaTres()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     F.MenuFlorSi.PerformClick()
                     ' Up to 300 seeds, each reproducible, until the player's three cards share
                     ' one suit, which is a flor.
                     For Semilla = 1 To 300
                         Rnd(-1) : Randomize(Semilla)
                         NuevoJuego(F, 2, F.MenuComienzoJugador)
                         ' Only one distinct suit among cards 1 to 3 means all three match.
                         If Enumerable.Range(1, 3).Select(Function(n) Operacion.PaloCartasTanto(Operacion.CartasRepartidas(n))).Distinct.Count = 1 Then Exit For
                     Next
                     Assert.True(F.BtnFlor.Enabled)
                     Disparar(F.BtnFlor, "OnClick", EventArgs.Empty)
                     Assert.Equal("Ana", Operacion.QuienCantoFlor)
                     JugarRonda(F)
                     ' Either the player's flor gave at least 3 points, or the computer outscored
                     ' it with at least 4.
                     Assert.True(Val(F.TexJugador.Text) >= 3 Or Val(F.TexComputadora.Text) >= 4, F.TexJugador.Text & F.TexComputadora.Text)
                     ' The computer's flor, answered "con flor juego" and wanted: over the cleared
                     ' call the typed question is refused, and a number not confirmed is asked again.
                     Dim Abierta, SigueAbierta As Boolean, Seguro As Integer
                     F.MenuConfirmarTantoFlor.PerformClick()
                     PorTipo("Pregunta") = Sub(d)
                                               ' Counts the confirmation questions. The first is
                                               ' answered no so the number is asked again, and the
                                               ' second is answered yes.
                                               If CType(d, Pregunta).EqtMensaje.Text.StartsWith("¿Seguro?") Then Seguro += 1
                                               Disparar(If(Seguro = 1, CType(d, Pregunta).BtnNo, CType(d, Pregunta).BtnSi), "OnClick", EventArgs.Empty)
                                           End Sub
                     PorTipo("Flores") = Sub(d)
                                             Dim Dialogo = CType(d, Flores)
                                             ' A "Florcita" call is answered with BtnAnda. Any
                                             ' other flor call is answered with BtnJuego.
                                             Disparar(If(Operacion.CantoFlor = "Florcita", Dialogo.BtnAnda, Dialogo.BtnJuego), "OnClick", EventArgs.Empty)
                                             ' An empty flor label at height 293 marks the window
                                             ' waiting for the player's number.
                                             If d.Visible And Dialogo.EqtFlor.Text = "" And d.Height = 293 Then
                                                 Abierta = True
                                                 Dialogo.TexCanto.Text = "¿qué cantaste?"
                                                 Disparar(Dialogo.TexCanto, "OnKeyPress", New KeyPressEventArgs(Chr(13)))
                                                 Disparar(Dialogo.BtnNumeroTanto20, "OnClick", EventArgs.Empty)
                                                 ' After the first 20, which the no answer refused,
                                                 ' the window must still be open so the same number
                                                 ' can be given again.
                                                 SigueAbierta = d.Visible
                                                 Disparar(Dialogo.BtnNumeroTanto20, "OnClick", EventArgs.Empty)
                                             ElseIf d.Visible Then
                                                 ' Any other visible state of the window is answered
                                                 ' with BtnAchico.
                                                 Disparar(Dialogo.BtnAchico, "OnClick", EventArgs.Empty)
                                             End If
                                         End Sub
                     ' Up to 3000 deals. When the computer's cards 4 to 6 share one suit, the
                     ' player calls real envido so the computer answers with its flor. The loop
                     ' stops once the number window has opened.
                     For Intento = 1 To 3000
                         NuevoJuego(F, 2, F.MenuComienzoJugador)
                         If Enumerable.Range(4, 3).Select(Function(n) Operacion.PaloCartasTanto(Operacion.CartasRepartidas(n))).Distinct.Count = 1 Then Disparar(F.BtnRealEnvido, "OnClick", EventArgs.Empty)
                         If Abierta Then Exit For
                     Next
                     F.MenuConfirmarTantoFlor.PerformClick()
                     Assert.True(Abierta)
                     Assert.DoesNotContain(Vistos, Function(v) v.StartsWith("Fallo"))
                     Assert.True(SigueAbierta)
                     ' Two "¿Seguro?" questions: the refused one and the confirmed one.
                     Assert.Equal(2, Seguro)
                     Assert.Contains(Operacion.QuienGanoFlor, {"Ana", "Computadora"})
                 End Sub)
    End Sub

    ''' <summary>
    ''' With the computer at 14, going to the deck ends the game. The end window shows the
    ''' computer's win, the new-game question is refused and both scores return to 0, all with no
    ''' error box.
    ''' </summary>
    <Fact>
    Public Sub ElJuegoTerminaAlLlegarAlPuntaje()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     NuevoJuego(F, 0, F.MenuComienzoJugador)
                     ' Str gives " 14" with a leading space, which Val still reads as 14. The one
                     ' or two points from the deck bring the computer to the end of the game.
                     F.TexComputadora.Text = Str(14)
                     ' Each closing window is answered: the round one by going back to the table
                     ' and the end one by accepting.
                     PorTipo("FinRonda") = Sub(d) Disparar(CType(d, FinRonda).BtnMesa, "OnClick", EventArgs.Empty)
                     PorTipo("FinJuegos") = Sub(d) Disparar(CType(d, FinJuegos).BtnAceptar, "OnClick", EventArgs.Empty)
                     PorTipo("Pregunta") = Sub(d) Disparar(CType(d, Pregunta).BtnNo, "OnClick", EventArgs.Empty)
                     F.BtnMazo.PerformClick()
                     Assert.DoesNotContain(Vistos, Function(v) v.StartsWith("MessageBoxForm") Or v.StartsWith("Fallo"))
                     Assert.Contains(Vistos, Function(v) v.StartsWith("FinJuegos: ") And v.Contains("TE GANE EL JUEGO"))
                     Assert.Contains("Pregunta: ¿Comenzar un nuevo juego?", Vistos)
                     Assert.Equal(0, Val(F.TexJugador.Text) + Val(F.TexComputadora.Text))
                     ' The next game reads back the levels that the match stored.
                     NuevoJuego(F, 0, F.MenuComienzoJugador)
                     ' Starting the next game must raise no error box.
                     Assert.DoesNotContain(Vistos, Function(v) v.StartsWith("MessageBoxForm"))
                 End Sub)
    End Sub

    ''' <summary>
    ''' A card dropped outside the table returns to (317,226) and does not count as played.
    ''' </summary>
    <Fact>
    Public Sub UnaCartaSoltadaFueraDeLaMesaVuelveASuLugar()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     NuevoJuego(F, 2, F.MenuComienzoJugador)
                     Dim Segunda = F.Carta(Operacion.CartasRepartidas(2))
                     ' An offset of 283 moves the card from 317 to 600 on the same row, outside
                     ' the table.
                     Arrastrar(Segunda, 600 - 317, 0)
                     Assert.True(Esperar(Function() Segunda.Left = 317 And Segunda.Top = 226))
                     Assert.Equal(0, Operacion.NumeroCartaMano1JugadaJugador)
                 End Sub)
    End Sub

    ''' <summary>
    ''' Plays a remote match to its end as a simple player: in turn it calls envido (or flor), truco
    ''' or goes to the deck at the start of a round, answers each call with yes and no in turn, and
    ''' plays the first card it may. Returns the final score as "own-other".
    ''' </summary>
    Private Shared Function JugarPartidoRemoto(ByVal F As TrucoTec) As String
        ' Mano holds the first dealt card, so a change means a new round. Llamado marks whether
        ' this round's opening call was made, and Listo whether the last look found playable
        ' cards.
        Dim Final As String = Nothing, Respuesta As Integer, Ronda As Integer, Mano As Integer = -1, Llamado, Listo As Boolean
        Dim Boton = Sub(d As Form, Nombre As String) Disparar(d.Controls.Find(Nombre, True)(0), "OnClick", EventArgs.Empty)
        ' The true tanto: 20 and the two best cards of one suit, or else the best card.
        Dim Tanto = Function() Enumerable.Range(1, 3).Select(Function(n) Operacion.CartasRepartidas(n)).GroupBy(Function(c) Operacion.PaloCartasTanto(c)).Max(Function(g) If(g.Count > 1, 20 + g.Select(Function(c) CInt(Operacion.ValoresCartasTanto(c))).OrderByDescending(Function(v) v).Take(2).Sum, g.Max(Function(c) CInt(Operacion.ValoresCartasTanto(c)))))
        PorTipo("Mensaje") = Sub(d)
                                 ' Message windows keep their button disabled for a while, so the
                                 ' handler waits before accepting.
                                 Esperar(Function() CType(d, Mensaje).BtnAceptar.Enabled)
                                 Boton(d, "BtnAceptar")
                             End Sub
        PorTipo("Pregunta") = Sub(d) Boton(d, "BtnSi")
        ' The first truco is wanted by the one who opens the port and refused by the one who joins.
        Dim Trucos As Integer = If(PuertoRemoto Is Nothing, 0, 1)
        PorTipo("TrucoTantoRemoto") = Sub(d)
                                          Trucos += 1
                                          Boton(d, If(Trucos Mod 2 = 1, "BtnSi", "BtnNo"))
                                      End Sub
        PorTipo("TantoRemoto") = Sub(d)
                                     Respuesta += 1
                                     ' Below the expanded height, the call is alternately wanted
                                     ' and refused. At 293, the true tanto's number button is
                                     ' pressed.
                                     If d.Height <> 293 Then Boton(d, If(Respuesta Mod 2 = 1, "BtnQuiero", "BtnNoQuiero"))
                                     If d.Visible And d.Height = 293 Then Boton(d, "BtnNumeroTanto" & Tanto())
                                 End Sub
        PorTipo("FloresRemoto") = Sub(d) Boton(d, "BtnAceptar")
        PorTipo("FinRondaRemoto") = Sub(d)
                                        ' While the other side checks its tanto or flor, the buttons wait for it. The
                                        ' cards are shown, so a won tanto or flor is proven.
                                        Esperar(Function() CType(d, FinRondaRemoto).BtnMostrarCarta.Enabled, 60)
                                        Boton(d, "BtnMostrarCarta")
                                    End Sub
        PorTipo("FinJuegosRemoto") = Sub(d)
                                         ' Read just before accepting, while the final scores are
                                         ' still shown.
                                         Final = Val(F.TexJugador.Text) & "-" & Val(F.TexComputadora.Text)
                                         Boton(d, "BtnAceptar")
                                     End Sub
        ' A four-minute limit, so a stuck match returns Nothing instead of looping forever.
        Dim Limite = Date.Now.AddMinutes(4)
        Do Until Final IsNot Nothing Or Date.Now > Limite
            ' A wait whose condition is never true, used as a 0.2 second pause between looks.
            Esperar(Function() False, 0.2)
            If Operacion.CartasRepartidas(1) <> Mano Then
                ' Mano starts at -1, so the first look always counts as round 1.
                Mano = Operacion.CartasRepartidas(1) : Ronda += 1 : Llamado = False
            End If
            Dim Cartas = Enumerable.Range(1, 3).Select(Function(n) F.BtnCarta(CShort(n))).Where(Function(b) b.Enabled And b.Visible).ToList
            ' As a person would, it acts only on cards still enabled at its next look: the other
            ' side may still be closing the window that ended its round.
            Dim Antes = Listo : Listo = Cartas.Count > 0
            ' Skips unless both this look and the previous one found playable cards.
            If Not (Listo And Antes) Then Continue Do
            Listo = False
            If Not Llamado Then
                Llamado = True
                ' Chosen by Ronda Mod 4: 0 gives flor (or envido without a three-suit flor), 1 and
                ' 3 give truco, and 2 goes to the deck. For example, round 1 sings truco and round
                ' 4 envido.
                Dim Canto = {If(F.BtnFlor.Enabled And Enumerable.Range(1, 3).Select(Function(n) Operacion.PaloCartasTanto(Operacion.CartasRepartidas(n))).Distinct.Count = 1, F.BtnFlor, F.BtnEnvido), F.BtnTruco, F.BtnMazo, F.BtnTruco}(Ronda Mod 4)
                ' A disabled call is skipped and a card is played instead.
                If Canto IsNot Nothing AndAlso Canto.Enabled Then
                    Disparar(Canto, "OnClick", EventArgs.Empty)
                    Continue Do
                End If
            End If
            ' The first playable card is played.
            Disparar(Cartas(0), "OnClick", EventArgs.Empty)
        Loop
        Return Final
    End Function

    ''' <summary>
    ''' One runner hosts a remote match and starts a second runner of this same test to join it.
    ''' Both play to the end, and their scores must mirror each other. The other side greets,
    ''' changes player and disconnects, and each expected play appears in what either side saw.
    ''' </summary>
    <Fact>
    Public Sub DosProgramasJueganUnPartidoRemoto()
        Dim F = Iniciar()
        Dim Archivo = Environment.GetEnvironmentVariable("TRUCOTEC_TANTEADOR")
        If PuertoRemoto IsNot Nothing Then
            ' The second runner joins, plays, greets and changes its player after the match and
            ' writes down what it saw until the other side disconnects. The greeting comes after the
            ' match: both runners share one database, and an error box from it while the other side
            ' accepts the connection would let the greeting in before that side clears its chat.
            Ejecutar(Sub()
                         F.MenuConexion.PerformClick()
                         F.OpnCliente.Checked = True
                         F.TexIPRemota.Text = "127.0.0.1"
                         F.TexPuerto.Text = PuertoRemoto
                         Disparar(F.BtnConectar, "OnClick", EventArgs.Empty)
                         Esperar(Function() Operacion.Conexion)
                         ' The greeting is sent only after the match.
                         Dim Tanteador = JugarPartidoRemoto(F)
                         F.TexChat.Text = "hola Ana"
                         Disparar(F.BtnChat, "OnClick", EventArgs.Empty)
                         PorTipo("Jugador") = Sub(d)
                                                  Dim Dialogo = CType(d, Jugador)
                                                  Dialogo.TexNuevoJugador.Text = "Carla"
                                                  Dialogo.BtnRegistrar.PerformClick()
                                                  Dialogo.ListaJugadores.SelectedItem = "Carla"
                                                  Dialogo.BtnJugar.PerformClick()
                                              End Sub
                         ' Changing player here brings up the Jugador dialog, answered above with
                         ' a new name, which the host side must then show.
                         Disparar(F.BtnJugador, "OnClick", EventArgs.Empty)
                         ' Waits up to 60 seconds for the host to close the port.
                         Esperar(Function() Not Operacion.Conexion, 60)
                         ' The file holds the score on line one, the connection state on line two
                         ' and then every window this side saw.
                         IO.File.WriteAllLines(Archivo, {Tanteador, CStr(Operacion.Conexion)}.Concat(Vistos))
                     End Sub)
            Exit Sub
        End If
        Dim Numero = PuertoLibre()
        ' An empty temp file that the second runner fills in.
        Archivo = IO.Path.GetTempFileName
        ' Runs this single test under a virtual display in its own process, without app domains,
        ' so both programs are real separate processes.
        Dim Inicio As New ProcessStartInfo("xvfb-run", "-a mono xunit.console.exe TrucoTec.Tests.dll -noappdomain -method TrucoTecTests.DosProgramasJueganUnPartidoRemoto") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        Inicio.EnvironmentVariables("TRUCOTEC_REMOTO") = CStr(Numero)
        Inicio.EnvironmentVariables("TRUCOTEC_TANTEADOR") = Archivo
        Dim Final As String = "", Otro As Process = Nothing
        Ejecutar(Sub()
                     F.MenuConexion.PerformClick()
                     F.OpnServidor.Checked = True
                     F.TexPuerto.Text = CStr(Numero)
                     Disparar(F.BtnAbrir, "OnClick", EventArgs.Empty)
                     ' The one who joins deals the first hand.
                     Otro = Process.Start(Inicio)
                     ' Both redirected streams are read asynchronously, so the child never blocks
                     ' on a full output pipe.
                     Otro.BeginOutputReadLine()
                     Otro.BeginErrorReadLine()
                     ' Up to 60 seconds for the joiner to start and connect.
                     Assert.True(Esperar(Function() Operacion.Conexion, 60))
                     Final = JugarPartidoRemoto(F)
                     ' The change of player on the other side shows in the opponent label. Trim
                     ' removes the padding around the name.
                     Assert.True(Esperar(Function() Trim(F.EqtPC.Text) = "Carla", 30))
                     Disparar(F.BtnCerrarPuerto, "OnClick", EventArgs.Empty)
                 End Sub)
        ' The second runner ends once it sees the disconnect. Up to 60 seconds are allowed.
        Assert.True(Otro.WaitForExit(60000))
        ' Both scoreboards end the match with the same score, and the other side saw the greeting,
        ' the change of player and the disconnect.
        Dim Suyo = IO.File.ReadAllLines(Archivo)
        Dim Todo = String.Join(" | ", Vistos.Concat(Suyo))
        Assert.Matches("^[0-9]+-[0-9]+$", Final)
        ' Each side writes its own score first, so the joiner's line is the host's score reversed.
        ' For example, "15-9" here must be "9-15" there.
        Assert.Equal(String.Join("-", Final.Split("-"c).Reverse), Suyo(0))
        ' A finished match has at least 15 points on one side.
        Assert.True(Final.Split("-"c).Max(Function(p) CInt(p)) >= 15, Final)
        Ejecutar(Sub() Assert.Contains("Beto:hola Ana", F.ListaChat.Text))
        ' The joiner recorded a disconnected state once the port closed.
        Assert.Equal("False", Suyo(1))
        Assert.Contains("El jugador remoto ha cerrado la conexión", Todo)
        For Each Jugada In {"aceptó el Truco", "no querido", "TantoRemoto", "se fue al mazo", "Terminó el juego"}
            Assert.Contains(Jugada, Todo)
        Next
    End Sub

    <Fact>
    Public Sub CerrarLaVentanaPreguntaYSalirTermina()
        ' Salir ends the process, so this test runs itself again in a runner of its own.
        If Environment.GetEnvironmentVariable("TRUCOTEC_SALIR") = "1" Then
            Dim F = Iniciar()
            Ejecutar(Sub()
                         NuevoJuego(F, 0, F.MenuComienzoJugador)
                         F.Close()
                         Console.WriteLine(String.Join(" | ", Vistos))
                         F.MenuSalir.PerformClick()
                     End Sub)
            Exit Sub
        End If
        ' OtroRunner runs this test again in its own runner with TRUCOTEC_SALIR set, and returns
        ' its output.
        Dim Salida = OtroRunner("TrucoTec.Tests.dll", "TrucoTecTests.CerrarLaVentanaPreguntaYSalirTermina", "TRUCOTEC_SALIR")
        Assert.Contains("Has decidido finalizar el juego en curso", Salida)
        Assert.Contains("Starting:", Salida)
        ' The runner started the test but never reports it finished, because Salir ended the
        ' process first.
        Assert.DoesNotContain("Finished:", Salida)
    End Sub
End Class
