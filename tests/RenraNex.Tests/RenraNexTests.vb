Imports BrabeTro
Imports Xunit
Imports Interfaz

''' <summary>RenraNex as a user plays it: through its own forms, menus and buttons.</summary>
Public Class RenraNexTests

    ''' <summary>
    ''' Every test shares this one main form, so each test starts from the state the last one left.
    ''' Iniciar resets only an open game and the dialog records.
    ''' </summary>
    Private Shared Forma As RenraNex

    ''' <summary>Starts the program once, registering and choosing the player "Ana".</summary>
    Private Shared Function Iniciar() As RenraNex
        ' On first use, the answer queued here meets the Jugador dialog that appears while the
        ' form is shown. It registers Ana and then plays as her.
        If Forma Is Nothing Then
            Respuestas.Enqueue(Sub(d)
                                   Dim Dialogo = CType(d, Jugador)
                                   Dialogo.TexNuevoJugador.Text = "Ana"
                                   Dialogo.BtnRegistrar.PerformClick()
                                   Dialogo.ListaJugadores.SelectedItem = "Ana"
                                   Dialogo.BtnJugar.PerformClick()
                               End Sub)
            Ejecutar(Sub()
                         ' The form is made and shown through Ejecutar, so it belongs to the
                         ' forms' thread, and it stays open for the later tests.
                         Forma = BrabeTro.My.MyProject.Forms.RenraNex
                         Forma.Show()
                     End Sub)
        End If
        Ejecutar(Sub()
                     ' A game left open by another test is ended first.
                     If Forma.MenuFin.Enabled Then
                         Pulsar("BtnSi")
                         Forma.MenuFin.PerformClick()
                     End If
                     ' Leftover answers are dropped so they cannot answer this test's dialogs, and
                     ' Vistos is emptied so that assertions count only the dialogs this test
                     ' opens.
                     Respuestas.Clear()
                     Vistos.Clear()
                 End Sub)
        Return Forma
    End Function

    Private Shared Function Consultar(ByVal Sql As String) As DataTable
        ' The result is Operacion.TTabla as it stands right after SubAbrirTablaBD(Sql).
        Operacion.SubAbrirTablaBD(Sql)
        Return Operacion.TTabla
    End Function

    ''' <summary>Starts a game and deals hands, from seed 1 on, until Condicion holds after the deal.</summary>
    Private Shared Sub RepartirHasta(ByVal F As RenraNex, ByVal Condicion As Func(Of Boolean), Optional ByVal Credito As String = Nothing)
        F.MenuNuevo.PerformClick()
        For Semilla As Integer = 1 To 500
            ' Rnd(-1) followed by Randomize(Semilla) makes VB's generator repeat one sequence per
            ' seed, so a seed gives the same deal from the same state on every run.
            Rnd(-1) : Randomize(Semilla)
            ' When CartaFondo shows while BtnApostar is off, no bet can be placed, so a new game
            ' is started first.
            If F.CartaFondo.Visible AndAlso Not F.BtnApostar.Enabled Then F.MenuNuevo.PerformClick()
            ' When Credito is given, it overwrites the credit box before the bets;
            ' ApuestaDobleSoloCon9a11YCredito passes "4", which the two bets use up.
            If Credito IsNot Nothing Then F.TexCredito.Text = Credito
            ' One bet takes 2 (80 to 78 in UnaManoRepartePrimeroBancaYDosCartasAlJugador), so
            ' these two clicks put 4 on the hand before BtnPedir deals.
            F.BtnApostar.PerformClick()
            F.BtnApostar.PerformClick()
            F.BtnPedir.PerformClick()
            ' When the condition holds, the hand is left open for the caller to act on; otherwise
            ' the player stands to close it.
            If Condicion() Then Exit Sub
            F.BtnDetener.PerformClick()
            ' Below 10 credit the game is ended, its question answered yes, and a new one is
            ' started, so later seeds still have credit for two bets.
            If Val(F.TexCredito.Text) < 10 Then
                Pulsar("BtnSi")
                F.MenuFin.PerformClick()
                F.MenuNuevo.PerformClick()
            End If
        Next
        ' This is reached only if none of the 500 seeds produced a matching hand, and it fails the
        ' calling test.
        Throw New Exception("no deal met the condition")
    End Sub

    <Fact>
    Public Sub AlIniciarSeEligeJugadorYSeLeeLaConfiguracion()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     ' The title names the player chosen by the answer queued in Iniciar. The
                     ' voice menu's check must match the Multimedia column of the first
                     ' Configuracion row.
                     Assert.Equal("TelteRix RenraNex 2010 jugando con Ana", F.Text)
                     Assert.Equal(CBool(Consultar("SELECT * FROM Configuracion").Rows(0)("Multimedia")), F.MenuMultimediaVozSi.Checked)
                     Assert.Contains("Ana", Consultar("SELECT * FROM Jugador").Rows.Cast(Of DataRow).Select(Function(r) r("Jugador").ToString))
                 End Sub)
    End Sub

    <Fact>
    Public Sub DialogoJugadorRegistraEliminaYPideNombre()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     Respuestas.Enqueue(Sub(d)
                                            Dim Dialogo = CType(d, Jugador)
                                            Dialogo.TexNuevoJugador.Text = ""
                                            Dialogo.BtnRegistrar.PerformClick()
                                            Dialogo.TexNuevoJugador.Text = "Beto"
                                            Dialogo.BtnRegistrar.PerformClick()
                                            Dialogo.ListaJugadores.SelectedItem = "Beto"
                                            Pulsar("BtnSi")
                                            Dialogo.BtnEliminar.PerformClick()
                                            Dialogo.TexSeleccionJugador.Text = ""
                                            Dialogo.BtnJugar.PerformClick()
                                            Dialogo.ListaJugadores.SelectedItem = "Ana"
                                            Dialogo.BtnJugar.PerformClick()
                                        End Sub)
                     F.BtnJugador.PerformClick()
                     Assert.Contains(Vistos, Function(v) v.StartsWith("Mensaje: Falta que ingreses"))
                     Assert.Contains(Vistos, Function(v) v.StartsWith("Mensaje: Selecciona tu"))
                     Assert.DoesNotContain("Beto", Consultar("SELECT * FROM Jugador").Rows.Cast(Of DataRow).Select(Function(r) r("Jugador").ToString))
                     Assert.Equal("Ana", Operacion.JugadorActivo)
                 End Sub)
    End Sub

    <Fact>
    Public Sub UnaManoRepartePrimeroBancaYDosCartasAlJugador()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     ' Zeroing the credit first shows that MenuNuevo itself sets it to 80.
                     Operacion.GlbCreditoActual = 0
                     F.MenuNuevo.PerformClick()
                     Assert.Equal(80, Operacion.GlbCreditoActual)
                     ' Hitting stays off until a bet is placed. One bet then takes 2 from the
                     ' credit, from 80 to 78.
                     Assert.False(F.BtnPedir.Enabled)
                     F.BtnApostar.PerformClick()
                     Assert.Equal("78", Trim(F.TexCredito.Text))
                     F.BtnPedir.PerformClick()
                     ' The house's first card is shown, and the player gets exactly two cards: the
                     ' third slot stays hidden.
                     Assert.True(F.CartaBanca(1).Visible)
                     Assert.NotNull(F.CartaJugada1(1).Image)
                     Assert.NotNull(F.CartaJugada1(2).Image)
                     Assert.False(F.CartaJugada1(3).Visible)
                 End Sub)
    End Sub

    <Fact>
    Public Sub ElCreditoInicialSeEligeEnElMenu()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     F.MenuCredito120.PerformClick()
                     F.MenuNuevo.PerformClick()
                     Assert.Equal("120", Trim(F.TexCredito.Text))
                     ' During a game, neither the credit choices nor a new game are offered.
                     Assert.False(F.MenuCreditos.Enabled Or F.MenuNuevo.Enabled)
                     Pulsar("BtnSi")
                     F.MenuFin.PerformClick()
                     ' The starting credit goes back to 80, which the other tests expect.
                     F.MenuCredito80.PerformClick()
                 End Sub)
    End Sub

    <Fact>
    Public Sub LaBancaPideHasta17YElAsBajaA1()
        Dim F = Iniciar()
        Dim Banca As New List(Of Integer)
        Ejecutar(Sub()
                     For Mano = 1 To 12
                         ' The condition is always true, so each call reseeds with 1 and returns
                         ' at once with a dealt hand left open.
                         RepartirHasta(F, Function() True)
                         ' The result message is shown while the house's total is still on the table.
                         Respuestas.Enqueue(Sub(d)
                                                Banca.Add(CInt(Val(F.TexPuntoBanca.Text)))
                                                d.Close()
                                            End Sub)
                         ' Standing lets the house draw. The answer queued just above meets the
                         ' result dialog that this raises.
                         F.BtnDetener.PerformClick()
                     Next
                 End Sub)
        ' A house that draws below 17 and stands from 17 ends between 17 and 26. The top is 16
        ' plus a card worth 10.
        Assert.All(Banca, Sub(Total) Assert.InRange(Total, 17, 26))
    End Sub

    <Fact>
    Public Sub SeguroHastaLaMitadDeLaApuesta()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     RepartirHasta(F, Function() F.BtnSeguro.Enabled)
                     F.BtnSeguro.PerformClick()
                     ' After insuring, the bet button bets on the insurance instead, and hitting
                     ' waits.
                     Assert.Equal("Apostar &Seguro", F.BtnApostar.Text)
                     Assert.False(F.BtnPedir.Enabled)
                     ' Bets repeat until the button disables itself. With 4 on the hand, the
                     ' insurance must stop at 2, half the bet.
                     Do While F.BtnApostar.Enabled
                         F.BtnApostar.PerformClick()
                     Loop
                     Assert.Equal(Val(F.TexApuesta.Text) / 2, Val(F.TexApuestaSeguro.Text))
                 End Sub)
    End Sub

    <Fact>
    Public Sub ApuestaDobleSoloCon9a11YCredito()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     RepartirHasta(F, Function() F.BtnApuestaDoble.Enabled)
                     Assert.InRange(Val(F.TexPuntoJugador.Text), 9, 11)
                     Dim Credito = Val(F.TexCredito.Text)
                     ' Doubling takes another 4 from the credit, matching the 4 already bet, and
                     ' raises the bet to 8.
                     F.BtnApuestaDoble.PerformClick()
                     Assert.Equal(8, Val(F.TexApuesta.Text))
                     Assert.Equal(Credito - 4, Val(F.TexCredito.Text))
                     ' With the whole credit bet, 9 to 11 offers no double.
                     RepartirHasta(F, Function() Val(F.TexPuntoJugador.Text) >= 9 And Val(F.TexPuntoJugador.Text) <= 11, "4")
                     ' A credit of 4 is used up by the two bets of 2, so nothing is left to double
                     ' with.
                     Assert.Equal(0, Val(F.TexCredito.Text))
                     Assert.False(F.BtnApuestaDoble.Enabled)
                 End Sub)
    End Sub

    <Fact>
    Public Sub ParAbreLaSegundaJugada()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     RepartirHasta(F, Function() F.BtnPar.Enabled)
                     F.BtnPar.PerformClick()
                     ' After the split, the second hand shows its first card, carries the same
                     ' bet, and has the same total as hand 1.
                     Assert.True(F.CartaJugada2(1).Visible)
                     Assert.Equal(F.TexApuesta.Text, F.TexApuestaPar.Text)
                     Assert.Equal(Val(F.TexPuntoJugador.Text), Val(F.TexPuntoJugadorPar.Text))
                     ' Hand 1 stands without a hit; hand 2's hit counts its own two cards.
                     F.BtnDetener.PerformClick()
                     Dim Antes = Val(F.TexPuntoJugadorPar.Text)
                     F.BtnPedir.PerformClick()
                     Assert.True(F.CartaJugada2(2).Visible)
                     ' The total is the split card and the new one; an ace drops to 1 past 21.
                     Dim Valor = Function(Campo As String) GetType(RenraNex).GetField(Campo, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(F)
                     ' Private fields are read by reflection: Cartas at position
                     ' NumeroCartaRepartida gives the card, and ValoresCartas gives that card's
                     ' value.
                     Dim Nueva = CType(Valor("ValoresCartas"), Integer())(CType(Valor("Cartas"), Integer())(CInt(Valor("NumeroCartaRepartida"))))
                     ' Past 21 the sum loses 10. For example, an ace with Antes 11 and a new card
                     ' worth 11 makes 22, so 12 is expected.
                     Assert.Equal(If(Antes + Nueva > 21, Antes + Nueva - 10, Antes + Nueva), Val(F.TexPuntoJugadorPar.Text))
                 End Sub)
    End Sub

    <Fact>
    Public Sub ElPuntajeEsElPromedioDeGananciaMas180()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     ' A credit of 140 against a start of 80 is a gain of 60 over 10 plays, or 6
                     ' each. Adding 180 gives 186, and the expected 18600 is a hundred times that.
                     F.TexCredito.Text = "140"
                     Operacion.GlbCreditoActual = 80
                     Operacion.GlbCantidadJugadas = 10
                     Assert.Equal(18600.0F, Operacion.FnPuntaje())
                     ' With the same gain over four plays, the expected score is 0.
                     Operacion.GlbCantidadJugadas = 4
                     Assert.Equal(0.0F, Operacion.FnPuntaje())
                     ' The credit box is emptied again, because Iniciar does not reset it.
                     F.TexCredito.Text = ""
                 End Sub)
    End Sub

    <Fact>
    Public Sub FinalizarGuardaElPuntajeYLoMuestraEnRojo()
        Dim F = Iniciar()
        Dim Rojo As Boolean
        Ejecutar(Sub()
                     Pulsar("BtnSi")
                     F.MenuFin.PerformClick()
                     ' This game is ended with no hand played. It asks its question but opens no
                     ' scores window, which would appear in Vistos as a bare "Puntaje".
                     F.MenuNuevo.PerformClick()
                     Pulsar("BtnSi")
                     F.MenuFin.PerformClick()
                     Assert.Contains(Vistos, Function(v) v.StartsWith("Pregunta: ¿Deseas Finalizar"))
                     Assert.DoesNotContain(Vistos, Function(v) v = "Puntaje")
                     F.MenuNuevo.PerformClick()
                     ' Six hands are played; with four plays, FnPuntaje gave 0 in
                     ' ElPuntajeEsElPromedioDeGananciaMas180.
                     For Mano = 1 To 6
                         F.BtnApostar.PerformClick()
                         F.BtnPedir.PerformClick()
                         ' If betting is still off after the deal, the hand is open, and standing
                         ' closes it.
                         If Not F.BtnApostar.Enabled Then F.BtnDetener.PerformClick()
                     Next
                     Pulsar("BtnSi")
                     ' After the question is answered yes, the scores dialog opens. Its answer
                     ' notes whether any of the ten name boxes is red before closing it.
                     Respuestas.Enqueue(Sub(d)
                                            Rojo = Enumerable.Range(1, 10).SelectMany(Function(i) d.Controls.Find("TexNombre" & i, True)).Any(Function(c) c.ForeColor = Color.Red)
                                            d.Close()
                                        End Sub)
                     F.MenuFin.PerformClick()
                     Dim Filas = Consultar("SELECT * FROM Puntajes")
                     ' The saved row carries the player and the 80 credit the game began with.
                     Assert.Contains(Filas.Rows.Cast(Of DataRow), Function(r) r("Nombre").ToString = "Ana" And CInt(r("CreditoInicial")) = 80)
                 End Sub)
        Assert.True(Rojo)
    End Sub

    <Fact>
    Public Sub MejoresJugadoresSeReestablecen()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     Operacion.SubAbrirTablaBD("SELECT * FROM Puntajes")
                     Dim Fila = Operacion.TTabla.NewRow
                     Fila("idNumeric") = 900 : Fila("Nombre") = "Zoe" : Fila("Puntaje") = 1
                     Fila("Credito") = 1 : Fila("CreditoInicial") = 80 : Fila("Jugadas") = 5
                     Operacion.TTabla.Rows.Add(Fila)
                     ' The row is written through the program's own adapter, so the reset has a
                     ' row to remove.
                     Operacion.BDTabla.Update(Operacion.TTabla)
                     Respuestas.Enqueue(Sub(d)
                                            ' Queued from inside this answer, BtnSi meets the
                                            ' confirmation that BtnReestablecer opens. The queue
                                            ' is empty by then, since Iniciar cleared it and this
                                            ' answer was dequeued.
                                            Pulsar("BtnSi")
                                            CType(d.Controls.Find("BtnReestablecer", True)(0), Button).PerformClick()
                                            d.Close()
                                        End Sub)
                     F.MenuPuntaje.PerformClick()
                     Assert.Equal(0, Consultar("SELECT * FROM Puntajes").Rows.Count)
                 End Sub)
    End Sub

    <Fact>
    Public Sub VozYFondoSeGuardan()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     ' Each menu choice is written to the first Configuracion row at once, as the
                     ' query right after it shows.
                     F.MenuMultimediaVozNo.PerformClick()
                     Assert.False(CBool(Consultar("SELECT * FROM Configuracion").Rows(0)("Multimedia")))
                     F.MenuMultimediaVozSi.PerformClick()
                     Assert.True(CBool(Consultar("SELECT * FROM Configuracion").Rows(0)("Multimedia")))
                     F.MenuSinImagenFondo.PerformClick()
                     Assert.Null(F.BackgroundImage)
                     ' Choosing no background stores Skin 4, and choosing image 3 stores Skin 3.
                     Assert.Equal(4, CInt(Consultar("SELECT * FROM Configuracion").Rows(0)("Skin")))
                     F.MenuImagenFondo3.PerformClick()
                     Assert.NotNull(F.BackgroundImage)
                     Assert.Equal(3, CInt(Consultar("SELECT * FROM Configuracion").Rows(0)("Skin")))
                     F.MenuCartaSonidoSi.PerformClick()
                     ' The card-sound choices act as a pair: checking Si unchecks No.
                     Assert.False(F.MenuCartaSonidoNo.Checked)
                 End Sub)
    End Sub

    <Fact>
    Public Sub LaPublicidadCubreElJuegoSoloFueraDeSuPagina()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     Operacion.GlbPublicidad = True
                     Dim Ancho = F.WebPropaganda.Width
                     Mover(F)
                     ' While the web view shows its own page, moving the mouse over the form
                     ' leaves the view's width alone.
                     Assert.Equal(Ancho, F.WebPropaganda.Width)
                     F.WebPropaganda.Navigate("http://otra.example/")
                     Mover(F)
                     Assert.True(F.BtnTTVolver.Visible)
                     ' Once the view has navigated elsewhere, the same move makes it cover the
                     ' game at the form's width less 5, and BtnTTVolver appears.
                     Assert.Equal(F.Width - 5, F.WebPropaganda.Width)
                     F.BtnTTVolver.PerformClick()
                     ' Going back shrinks the view to 500 and turns advertising off.
                     Assert.Equal(500, F.WebPropaganda.Width)
                     Assert.False(Operacion.GlbPublicidad)
                 End Sub)
    End Sub

    <Fact>
    Public Sub AcercaDeMuestraEmpresaYVersion()
        Dim F = Iniciar()
        Dim Textos As String = ""
        Ejecutar(Sub()
                     Respuestas.Enqueue(Sub(d)
                                            ' The answer joins the company label and the version
                                            ' label before closing the About dialog.
                                            Textos = d.Controls.Find("EtqEmpresa", True)(0).Text & d.Controls.Find("EtqVersion", True)(0).Text
                                            d.Close()
                                        End Sub)
                     F.MenuAcerca.PerformClick()
                 End Sub)
        ' The company and product come from the entry assembly, here the test runner.
        Assert.Equal(Application.CompanyName & " Versión " & Application.ProductVersion, Textos)
    End Sub

    <Fact>
    Public Sub AyudaYEnlacesLleganAlVisorYAlNavegador()
        ' There is no browser or mail client here: each link ends in its own error box.
        Dim F = Iniciar()
        Ejecutar(Sub()
                     Assert.EndsWith("Ayuda.chm", AbrirAyuda(F.MenuAyuda))
                     ' The help menu hands the viewer the help file and opens no dialog.
                     Assert.Empty(Vistos)
                     F.MenuTelteRix.PerformClick()
                     Assert.Equal(1, Vistos.Where(Function(v) v.StartsWith("MessageBoxForm")).Count)
                     ' Declining the donation question opens nothing, so the count stays at 1.
                     ' Accepting adds an error box, making 2, and each of the four About links
                     ' adds one, making 6.
                     Pulsar("BtnNo")
                     F.MenuDonacion.PerformClick()
                     Assert.Equal(1, Vistos.Where(Function(v) v.StartsWith("MessageBoxForm")).Count)
                     Pulsar("BtnSi")
                     F.MenuDonacion.PerformClick()
                     Respuestas.Enqueue(Sub(d)
                                            PulsarEnlaces(d, "VnlURL", "VnlCFuenteMT", "VnlEmailTelteRix", "VnlEmailHotmail")
                                            d.Close()
                                        End Sub)
                     F.MenuAcerca.PerformClick()
                     Assert.Equal(6, Vistos.Where(Function(v) v.StartsWith("MessageBoxForm")).Count)
                 End Sub)
    End Sub

    <Fact>
    Public Sub SalirTerminaElProgramaSinGuardar()
        ' Salir ends the process, so this test runs itself again in a runner of its own.
        If Environment.GetEnvironmentVariable("RENRANEX_SALIR") = "1" Then
            ' In the child runner, RENRANEX_SALIR is 1: a game is started, and Salir ends that
            ' process partway through the test.
            Dim F = Iniciar()
            Ejecutar(Sub()
                         F.MenuNuevo.PerformClick()
                         F.MenuSalir.PerformClick()
                     End Sub)
            Exit Sub
        End If
        ' The row count is taken first, so the check afterwards shows that the child's run saved
        ' no score.
        Dim Antes = Consultar("SELECT * FROM Puntajes").Rows.Count
        Dim Salida = OtroRunner("RenraNex.Tests.dll", "RenraNexTests.SalirTerminaElProgramaSinGuardar", "RENRANEX_SALIR")
        Assert.Contains("Starting:", Salida)
        ' Seeing "Starting:" without "Finished:" shows that Salir ended the child process while
        ' its test was running.
        Assert.DoesNotContain("Finished:", Salida)
        Assert.Equal(Antes, Consultar("SELECT * FROM Puntajes").Rows.Count)
    End Sub
End Class
