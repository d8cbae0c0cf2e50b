' Turns the TexCanto text box into a typed command line. When Enter is pressed, the text is
' lowercased, trimmed and matched against command aliases, and each match calls the same click
' handler the menus and buttons use. Set-up commands are checked against their menu item's Enabled
' state and report refusal through SubComandoDesactivado. In-game calls (cards, envido, flor,
' truco) are checked against their buttons and report through SubTuCantoDesactivado. Unmatched
' text goes to SubLecturaEscritura. The three opponent handlers set the shared Exclamacion,
' JugadorActivoPC and check marks, retitle the form, greet, play two GIFs and end with
' SubNombreJugadorPantalla.
Partial Friend Class TrucoTec
    Inherits System.Windows.Forms.Form

#Region "Procedimientos"

    ''' <summary>
    ''' Only the Enter key triggers dispatch, and only then is the box cleared; any other key is
    ''' left to the text box as typed, so a command builds up character by character until Enter.
    ''' </summary>
    Private Sub TexCanto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TexCanto.KeyPress
        ' Asc of the key character is 13 for a carriage return, which is what Enter delivers in
        ' KeyPress.
        If Asc(e.KeyChar) = 13 Then
            ' The selector is lowercased and trimmed once, so every Case label must be lowercase
            ' to match. Labels written as "Texto".ToLower or Vale4.ToLower are lowered at match
            ' time. Cases are tried top to bottom and the first match wins. For example, "  JUGAR
            ' " becomes "jugar" and runs the new-game branch.
            Select Case TexCanto.Text.ToLower.Trim
                'Activación. Desactivado
                Case "activacion"
                    ' Calling a click handler directly skips the menu's own disabled state, so
                    ' this Enabled test keeps a typed command exactly as restricted as a mouse
                    ' click on the same item.
                    If MenuActivacion.Enabled Then
                        ' The menu item is passed as sender with a new, empty EventArgs, the same
                        ' shape of call the menu itself would make.
                        MenuActivacion_Click(MenuActivacion, New System.EventArgs())
                    Else
                        'Comando desactivado
                        SubComandoDesactivado()
                    End If
                'Acerca de. Desactivado
                Case "acerca de", "acercade"
                    If MenuAcerca.Enabled Then
                        MenuAcerca_Click(MenuAcerca, New System.EventArgs())
                    Else
                        'Comando desactivado
                        SubComandoDesactivado()
                    End If
                'Juego. Disponible
                Case "juego", "jugar", "trucotec"
                    ' "juego", "jugar" and "trucotec" are aliases for one command; all of them
                    ' depend on MenuNuevoJuego being enabled.
                    If MenuNuevoJuego.Enabled Then
                        MenuNuevoJuego_Click(MenuNuevoJuego, New System.EventArgs())
                    Else
                        'Comando desactivado
                        SubComandoDesactivado()
                    End If
                'Fin juego. Desactivado
                Case "fin juego", "finjuego"
                    If MenuFinJuego.Enabled Then
                        MenuFinJuego_Click(MenuFinJuego, New System.EventArgs())
                    Else
                        'Comando desactivado
                        SubComandoDesactivado()
                    End If
                'Sonido Carta. Disponible
                Case "sonido carta", "sonidocarta"
                    ' The command switches the card sound: the Si and No items are set as an
                    ' exclusive pair, turned the other way.
                    If MenuSonidoCartaNo.Checked Then
                        MenuSonidoCartaSi.Checked = True
                        MenuSonidoCartaNo.Checked = False
                    Else
                        MenuSonidoCartaSi.Checked = False
                        MenuSonidoCartaNo.Checked = True
                    End If
                'Sonido PC. Desactivado
                Case "sonido pc", "sonidopc", "sonido compu", "sonidocompu"
                    ' Same switch as the card sound, for MenuVozPCSi and MenuVozPCNo.
                    If MenuVozPCNo.Checked Then
                        MenuVozPCSi.Checked = True
                        MenuVozPCNo.Checked = False
                    Else
                        MenuVozPCSi.Checked = False
                        MenuVozPCNo.Checked = True
                    End If
                'Configuracion de voz. Deshabilitado
                Case "configuracion voz", "configuracionvoz", "configuración voz"
                    ' This command, like salir, ayuda, the background commands and telterix, runs
                    ' without any Enabled check.
                    MenuVozConfiguracion_Click(MenuVozConfiguracion, New System.EventArgs())
                'Salir vb. Desactivado
                Case "salir", "exit"
                    ' Salir has no Enabled test, so typing "salir" or "exit" always reaches
                    ' MenuSalir_Click, whatever the game state.
                    MenuSalir_Click(MenuSalir, New System.EventArgs())
                'Conexión. Desactivado
                Case "conexion", "conexión", "conectar", "juego remoto", "juegoremoto"
                    ' Accented and unaccented spellings are listed separately because ToLower
                    ' keeps accents; "conexión" and "conexion" are different strings to Select
                    ' Case.
                    If MenuConexion.Enabled Then
                        MenuConexion_Click(MenuConexion, New System.EventArgs())
                    Else
                        'Comando desactivado
                        SubComandoDesactivado()
                    End If
                'Puntaje 15 puntos. Deshabilitado
                Case "15 puntos", "15puntos", "15"
                    ' Each score command is gated by its own item, which a game in course disables.
                    If MenuPuntaje15.Enabled Then
                        MenuPuntaje15_Click(MenuPuntaje15, New System.EventArgs())
                    Else
                        'Comando desactivado
                        SubComandoDesactivado()
                    End If
                'Puntaje 30 puntos. Desactivado
                Case "30 puntos", "30puntos", "30"
                    ' Bare numbers such as "30" or "15" are claimed here as score commands, so
                    ' they never reach SubLecturaEscritura in Case Else.
                    If MenuPuntaje30.Enabled Then
                        MenuPuntaje30_Click(MenuPuntaje30, New System.EventArgs())
                    Else
                        'Comando desactivado
                        SubComandoDesactivado()
                    End If
                'Jugador Pc. Nivel bajo. Dinosaurios
                Case "Los Dinosaurios".ToLower, "dinosaurio", "dinosaurios", "nivel bajo", "nivelbajo"
                    ' All three opponent commands test the same item, the one at index 2 of the
                    ' first top-level menu of MainMenu1, not their own items. They are therefore
                    ' allowed or refused together, and reordering that menu changes which item
                    ' guards them.
                    If MainMenu1.MenuItems.Item(0).MenuItems.Item(2).Enabled Then
                        MenuDinosaurio_Click(MenuDinosaurio, New System.EventArgs())
                    Else
                        'Comando desactivado
                        SubComandoDesactivado()
                    End If
                'Jugador Pc. Nivel medio. El Abuelo
                Case "El Abuelo".ToLower, "abuelo", "abuelito", "nivel medio", "nivelmedio"
                    ' Same guard as the Dinosaurios branch; "abuelito" and the level names are
                    ' just aliases for the same handler.
                    If MainMenu1.MenuItems.Item(0).MenuItems.Item(2).Enabled Then
                        MenuAbuelo_Click(MenuAbuelo, New System.EventArgs())
                    Else
                        'Comando desactivado
                        SubComandoDesactivado()
                    End If
                'Jugador Pc. Nivel alto. El Bulldog
                Case "El Bulldog".ToLower, "bulldog", "el mejor", "elmejor", "nivel alto", "nivelalto"
                    ' "el mejor" and "nivel alto" reach the same handler as "bulldog"; the guard
                    ' is again the shared menu item at index 2.
                    If MainMenu1.MenuItems.Item(0).MenuItems.Item(2).Enabled Then
                        MenuBulldog_Click(MenuBulldog, New System.EventArgs())
                    Else
                        'Comando desactivado
                        SubComandoDesactivado()
                    End If
                'Cambiar jugador. Deshabilitado
                Case "cambiar jugador", "cambiarjugador"
                    ' BtnJugador is the guard. MenuDinosaurio_Click disables it when
                    ' ErrorDriverDatos is set, so after that this command only shows the refusal
                    ' message.
                    If BtnJugador.Enabled Then
                        BtnJugador_Click(BtnJugador, New System.EventArgs())
                    Else
                        'Comando desactivado
                        SubComandoDesactivado()
                    End If
                'Comienzo compu. Desactivado
                Case "comienzo pc", "comienzopc", "comienzo compu", "comienzocompu"
                    ' The three start-order commands all test MenuComienzo but each calls a
                    ' different handler (PC, player or random), so they are enabled and disabled
                    ' as a group.
                    If MenuComienzo.Enabled Then
                        MenuComienzoPC_Click(MenuComienzoPC, New System.EventArgs())
                    Else
                        'Comando desactivado
                        SubComandoDesactivado()
                    End If
                'Comienzo yo. Desactivado
                Case "comienzo yo", "comienzoyo"
                    If MenuComienzo.Enabled Then
                        MenuComienzoJugador_Click(MenuComienzoJugador, New System.EventArgs())
                    Else
                        'Comando desactivado
                        SubComandoDesactivado()
                    End If
                'Comienzo aleatorio. Desactivado
                Case "comienzo aleatorio", "comienzoaleatorio"
                    If MenuComienzo.Enabled Then
                        MenuComienzoAleatorio_Click(MenuComienzoAleatorio, New System.EventArgs())
                    Else
                        'Comando desactivado
                        SubComandoDesactivado()
                    End If
                'Flor Con Con envido primero. Desactivado
                Case "con flor", "conflor"
                    ' Con flor and sin flor are gated by their own items, MenuFlorSi and
                    ' MenuFlorNo, so each can be refused independently of the other.
                    If MenuFlorSi.Enabled Then
                        MenuFlorSi_Click(MenuFlorSi, New System.EventArgs())
                    Else
                        'Comando desactivado
                        SubComandoDesactivado()
                    End If
                'Flor Sin
                Case "sin flor", "sinflor"
                    If MenuFlorNo.Enabled Then
                        MenuFlorNo_Click(MenuFlorNo, New System.EventArgs())
                    Else
                        'Comando desactivado
                        SubComandoDesactivado()
                    End If
                'Ayuda
                Case "ayuda"
                    ' Ayuda runs without any Enabled test, like salir and the background commands.
                    MenuAyuda_Click(MenuAyuda, New System.EventArgs())
                'Que recuerde PC
                Case "que recuerde pc", "pc que recuerde", "pc recuerde", "pcrecuerde", "pc estadística", "pcestadistica"
                    ' Both memory commands test MenuRecuerdo and differ only in which handler, Si
                    ' or No, they call; the aliases with an accent need the accent typed.
                    If MenuRecuerdo.Enabled Then
                        MenuRecuerdoSi_Click(MenuRecuerdoSi, New System.EventArgs())
                    Else
                        'Comando desactivado
                        SubComandoDesactivado()
                    End If
                'Que no recuerde PC
                Case "que no recuerde pc", "pc que no recuerde", "pc no recuerde", "pcnorecuerde", "pc no estadística", "pcnoestadistica"
                    If MenuRecuerdo.Enabled Then
                        MenuRecuerdoNo_Click(MenuRecuerdoNo, New System.EventArgs())
                    Else
                        'Comando desactivado
                        SubComandoDesactivado()
                    End If
                'Sin Fondo. No disponible
                Case "sin fondo", "sinfondo"
                    ' The four background commands have no guard, so the background can be changed
                    ' by typing at any moment.
                    MenuFondoSin_Click(MenuFondoSin, New System.EventArgs())
                'Fondo Burbujas
                Case "burbujas", "fondo burbujas", "fondoburbujas"
                    MenuFondoBurbuja_Click(MenuFondoBurbuja, New System.EventArgs())
                'Fondo Foco
                Case "foco", "fondo foco", "fondofoco"
                    MenuFondoFoco_Click(MenuFondoFoco, New System.EventArgs())
                'Fondo Rectas
                Case "rectas", "fondo rectas", "fondorectas"
                    MenuFondoRectas_Click(MenuFondoRectas, New System.EventArgs())
                'Confirmar tanto y flor. No disponible
                Case "confirmar tanto y flor", "confirmartantoyflor", "confirmartantoflor"
                    ' The confirmation option is gated by its own menu item, so typing the command
                    ' is refused whenever that item is disabled.
                    If MenuConfirmarTantoFlor.Enabled Then
                        MenuConfirmarTantoFlor_Click(MenuConfirmarTantoFlor, New System.EventArgs())
                    Else
                        'Comando desactivado
                        SubComandoDesactivado()
                    End If
                'TelteRix. No disponible
                Case "telterix", "¡telterix!", "www.telterix.example"
                    ' The telterix aliases call MenuTelteRix_Click with no guard; the accented and
                    ' exclamation forms are separate labels because matching is exact.
                    MenuTelteRix_Click(MenuTelteRix, New System.EventArgs())
                ' From here on the commands are moves in the hand. A refusal is reported through
                ' SubTuCantoDesactivado rather than SubComandoDesactivado. The Enabled test reads
                ' the control array element BtnCarta(1), while the sender passed is the field
                ' _BtnCarta_1, so the two must keep referring to the same card button.
                Case "carta1", "carta 1", "c1"
                    If BtnCarta(1).Enabled Then
                        BtnCarta_Click(_BtnCarta_1, New System.EventArgs())
                    Else
                        'Comando desactivado
                        SubTuCantoDesactivado()
                    End If
                ' Same pattern for the second card: BtnCarta(2) is checked and _BtnCarta_2 is
                ' passed as sender.
                Case "carta2", "carta 2", "c2"
                    If BtnCarta(2).Enabled Then
                        BtnCarta_Click(_BtnCarta_2, New System.EventArgs())
                    Else
                        'Comando desactivado
                        SubTuCantoDesactivado()
                    End If
                ' Same pattern for the third card: BtnCarta(3) is checked and _BtnCarta_3 is
                ' passed as sender.
                Case "carta3", "carta 3", "c3"
                    If BtnCarta(3).Enabled Then
                        BtnCarta_Click(_BtnCarta_3, New System.EventArgs())
                    Else
                        'Comando desactivado
                        SubTuCantoDesactivado()
                    End If
                ' "Envido".ToLower evaluates to "envido", so only that exact word matches; "real
                ' envido" and "falta envido" have their own cases below.
                Case "Envido".ToLower
                    If BtnEnvido.Enabled Then
                        BtnEnvido_Click(BtnEnvido, New System.EventArgs())
                    Else
                        'Comando desactivado
                        SubTuCantoDesactivado()
                    End If
                ' The whole phrase must match after trimming; inner spaces are not collapsed, so
                ' "real  envido" with two spaces falls through to SubLecturaEscritura.
                Case "Real Envido".ToLower
                    If BtnRealEnvido.Enabled Then
                        BtnRealEnvido_Click(BtnRealEnvido, New System.EventArgs())
                    Else
                        'Comando desactivado
                        SubTuCantoDesactivado()
                    End If
                Case "Falta Envido".ToLower
                    If BtnFaltaEnvido.Enabled Then
                        BtnFaltaEnvido_Click(BtnFaltaEnvido, New System.EventArgs())
                    Else
                        'Comando desactivado
                        SubTuCantoDesactivado()
                    End If
                ' A typed flor is gated by BtnFlor, which the game enables only when that call is
                ' currently allowed.
                Case "Flor".ToLower
                    If BtnFlor.Enabled Then
                        BtnFlor_Click(BtnFlor, New System.EventArgs())
                    Else
                        'Comando desactivado
                        SubTuCantoDesactivado()
                    End If
                Case "Truco".ToLower
                    If BtnTruco.Enabled Then
                        BtnTruco_Click(BtnTruco, New System.EventArgs())
                    Else
                        'Comando desactivado
                        SubTuCantoDesactivado()
                    End If
                ' "Re-Truco".ToLower gives "re-truco", with the hyphen, so typing "retruco" does
                ' not match this case and goes to Case Else instead.
                Case "Re-Truco".ToLower
                    If BtnRetruco.Enabled Then
                        BtnRetruco_Click(BtnRetruco, New System.EventArgs())
                    Else
                        'Comando desactivado
                        SubTuCantoDesactivado()
                    End If
                ' The label is the current value of Vale4, not a fixed string, so whatever text
                ' Vale4 holds at the time of the key press is the command that triggers BtnVale4.
                Case Vale4.ToLower
                    If BtnVale4.Enabled Then
                        BtnVale4_Click(BtnVale4, New System.EventArgs())
                    Else
                        'Comando desactivado
                        SubTuCantoDesactivado()
                    End If
                ' These are replies to the computer's calls. Typed here they are always refused
                ' with SubTuCantoDesactivado, so they never reach SubLecturaEscritura.
                Case "con flor me achico", "con flor juego", "contra flor al juego", "aceptar", "ok", "bien", "quiero", "no quiero"
                    SubTuCantoDesactivado()
                Case Else
                    ' Everything else, including the empty string left by pressing Enter on a
                    ' blank or all-space box, goes to SubLecturaEscritura already lowercased and
                    ' trimmed.
                    SubLecturaEscritura(TexCanto.Text.ToLower.Trim)
            End Select
            'Borrando el campo
            TexCanto.Clear()
        End If
    End Sub
    ''' <summary>
    ''' Gives refusal feedback in two channels: a short spoken sound and a displayed message of type
    ''' "E". It reads the form-level Exclamacion, so its text depends on which opponent was selected
    ''' last.
    ''' </summary>
    Private Sub SubComandoDesactivado()
        '-----------------------------------------------------------------------------------
        'SubComandoDesactivado
        'Versión 01-01
        'Muestra un mensaje para los comandos de voz, que estan deshabilitados.
        '-----------------------------------------------------------------------------------
        Dim MensajeVoz As String

        ' Only the interjection is spoken through SubMensajeSonoro; the full sentence goes to the
        ' display call below.
        MensajeVoz = "Ehh"
        SubMensajeSonoro(MensajeVoz)

        ' The prefix comes from Exclamacion. After MenuDinosaurio_Click the text reads "¡Guar!!
        ' Ehh!! Comando deshabilitado en este momento."; after MenuBulldog_Click, Exclamacion is
        ' empty and the text starts at "Ehh!!".
        MensajeVoz = Exclamacion & "Ehh!! Comando deshabilitado en este momento."
        SubLlamarMensaje(MensajeVoz, "E")
    End Sub
    '----------------------------------------------------------------------------

    Private Sub MenuDinosaurio_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuDinosaurio.Click
        '-----------------------------------------------------------------------------------
        'EVENTO MenuDinosaurio.Click
        'Versión 02-06
        'Avisa a los controles correspondientes que los Dinosaurios van a jugar. Avisa en la imagen, la voz, el título del juego, la barra y el tab del menú.
        'SubGifJugadorPC
        'SubNombreJugadorPantalla
        '-----------------------------------------------------------------------------------

        ContrincanteSeleccionInicio = 0
        ' Each opponent handler sets all three Checked flags, so exactly one opponent stays
        ' checked. ContrincanteSeleccionInicio takes 0, 1 or 2 in the order Dinosaurios, Abuelo,
        ' Bulldog.
        MenuDinosaurio.Checked = True
        MenuAbuelo.Checked = False
        MenuBulldog.Checked = False

        ' Exclamacion is shared form state: it prefixes this handler's greeting and every later
        ' message from SubComandoDesactivado until another opponent is chosen.
        Exclamacion = "¡Guar!! "
        Dim LodImagen As String 'Imagen
        Dim LonVel As Integer 'Velocidad
        Dim LonImg As Integer 'Intervalo

        '******************************************************************************
        'Moviendo el GIF
        '******************************************************************************
        LodImagen = "lunch_sm_wht"
        ' The three values go to SubGifJugadorPC as image name, speed and X position, per their
        ' declarations. Each opponent handler calls it twice, once before and once after the
        ' greeting, with different images and numbers.
        LonVel = 33 'velocidad
        LonImg = 603 'X

        '******************************************************************************
        SubGifJugadorPC(LodImagen, LonVel, LonImg)
        '******************************************************************************
        ImagenJugadorPC.Visible = True
        ' JugadorActivoPC must be set before the title line and before SubNombreJugadorPantalla,
        ' since both read it.
        JugadorActivoPC = "Los Dinosaurios"
        'Error de Drivers => Se activa Usuario
        If ErrorDriverDatos Then
            ' On a data driver error the human side falls back to "Usuario" in all three table
            ' labels, and BtnJugador is disabled, which also blocks the typed "cambiar jugador".
            ' Only this opponent handler contains this branch.
            JugadorActivo = "Usuario"
            EqtMesaJugador1.Text = Trim(JugadorActivo)
            EqtMesaJugador2.Text = Trim(JugadorActivo)
            EqtMesaJugador3.Text = Trim(JugadorActivo)
            BtnJugador.Enabled = False
        End If

        ' The title quotes both names and EstadoSoftware, giving for example TelteRix® TrucoTec®
        ' 2011 - "Los Dinosaurios" jugando con "Usuario" - Estado de software : "…".
        Me.Text = "TelteRix® TrucoTec® 2011 - """ & JugadorActivoPC & """ jugando con """ & JugadorActivo & """ - Estado de software : """ & EstadoSoftware & """"

        'Mensaje
        SubLlamarMensaje(Exclamacion & "Hola, nosotros somos los Dinosaurios, todos juntos no hacemos uno!!", "E")

        '******************************************************************************
        'Moviendo el GIF
        '******************************************************************************
        LodImagen = "raptor150120CLR"
        LonVel = 17 'velocidad
        LonImg = 590 'X

        '******************************************************************************
        SubGifJugadorPC(LodImagen, LonVel, LonImg)
        '******************************************************************************

        SubNombreJugadorPantalla()
    End Sub
    ''' <summary>
    ''' Same sequence as the Dinosaurios handler with its own index, exclamation and images. It has
    ''' no driver-error branch, so JugadorActivo keeps whatever value it already had.
    ''' </summary>
    Private Sub MenuAbuelo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAbuelo.Click
        '-----------------------------------------------------------------------------------
        'EVENTO MenuAbuelo.Click
        'Versión 02-06
        'Avisa a los controles correspondientes que el Abuelo va a jugar. Avisa en la imagen, la voz, el título del juego, la barra y el tab del menú.
        'SubGifJugadorPC
        'SubNombreJugadorPantalla
        '-----------------------------------------------------------------------------------
        ContrincanteSeleccionInicio = 1
        MenuDinosaurio.Checked = False
        MenuAbuelo.Checked = True
        MenuBulldog.Checked = False

        ' This prefix is the one SubComandoDesactivado will show while El Abuelo is the selected
        ' opponent.
        Exclamacion = "Uep!! "
        Dim LodImagen As String 'Imagen
        Dim LonVel As Integer 'Velocidad
        Dim LonImg As Integer 'Intervalo

        '******************************************************************************
        'Moviendo el GIF
        '******************************************************************************
        LodImagen = "man_jumping_to_bid_md_wht"
        LonVel = 1 'velocidad
        LonImg = 600 'X

        '******************************************************************************
        SubGifJugadorPC(LodImagen, LonVel, LonImg)
        '******************************************************************************

        ImagenJugadorPC.Visible = True
        JugadorActivoPC = "El Abuelo"
        Me.Text = "TelteRix® TrucoTec® 2011 - """ & JugadorActivoPC & """ jugando con """ & JugadorActivo & """ - Estado de software : """ & EstadoSoftware & """"

        'Mensaje
        SubLlamarMensaje(Exclamacion & "Que tal, soy abuelo y canchero!!", "E")

        '******************************************************************************
        'Moviendo el GIF
        '******************************************************************************
        LodImagen = "oldman_happy_md_wht"
        LonVel = 3 'velocidad
        LonImg = 601 'X

        '******************************************************************************
        SubGifJugadorPC(LodImagen, LonVel, LonImg)
        '******************************************************************************

        SubNombreJugadorPantalla()
    End Sub
    ''' <summary>
    ''' Same sequence again with index 2. Exclamacion is set to empty, and the greeting is chosen
    ''' from the time of day instead of a fixed line.
    ''' </summary>
    Private Sub MenuBulldog_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuBulldog.Click
        '-----------------------------------------------------------------------------------
        'EVENTO MenuBulldog.Click
        'Versión 02-06
        'Avisa a los controles correspondientes que el Bulldog va a jugar. Avisa en la imagen, la voz, el título del juego, la barra y el tab del menú.
        'SubGifJugadorPC
        'SubNombreJugadorPantalla
        '-----------------------------------------------------------------------------------
        ContrincanteSeleccionInicio = 2
        MenuDinosaurio.Checked = False
        MenuAbuelo.Checked = False
        MenuBulldog.Checked = True

        ' The empty string removes the prefix from SubComandoDesactivado messages while El Bulldog
        ' is selected.
        Exclamacion = ""
        Dim LodImagen As String 'Imagen
        Dim LonVel As Integer 'Velocidad
        Dim LonImg As Integer 'Intervalo

        '******************************************************************************
        'Moviendo el GIF
        '******************************************************************************
        LodImagen = "smokguy2"
        LonVel = 0 'velocidad
        LonImg = 566 'X

        '******************************************************************************
        SubGifJugadorPC(LodImagen, LonVel, LonImg)
        '******************************************************************************
        ImagenJugadorPC.Visible = True
        JugadorActivoPC = "El Bulldog"
        Me.Text = "TelteRix® TrucoTec® 2011 - """ & JugadorActivoPC & """ jugando con """ & JugadorActivo & """ - Estado de software : """ & EstadoSoftware & """"

        'Mensaje
        Dim MensajeSaludo As String
        ' TimeOfDay carries only the clock time, and the lower bounds are exclusive. 05:00:01 to
        ' 13:00:00 gives "Buen día", so exactly 13:00:00 is still morning. 13:00:01 to 19:30:00
        ' gives "Buenas tardes". Anything else, including exactly 05:00:00 and 04:00, gives
        ' "Buenas noches".
        If TimeOfDay > #5:00:00 AM# And TimeOfDay <= #1:00:00 PM# Then
            MensajeSaludo = "Buen día"
        ElseIf TimeOfDay > #1:00:00 PM# And TimeOfDay <= #7:30:00 PM# Then
            MensajeSaludo = "Buenas tardes"
        Else
            MensajeSaludo = "Buenas noches"
        End If

        ' The greeting is wrapped without Exclamacion, for example "¡¡¿¿Buenas tardes, listo para
        ' jugar...??!!".
        SubLlamarMensaje("¡¡¿¿" & MensajeSaludo & ", listo para jugar...??!!", "E")

        '******************************************************************************
        'Moviendo el GIF
        '******************************************************************************
        LodImagen = "boss2"
        LonVel = 19 'velocidad
        LonImg = 595 'X

        '******************************************************************************
        SubGifJugadorPC(LodImagen, LonVel, LonImg)
        '******************************************************************************

        SubNombreJugadorPantalla()
    End Sub
    ''' <summary>
    ''' Copies JugadorActivoPC into the three table labels and EqtPC. Each opponent handler calls it
    ''' last, after setting the name, so all four controls show the same opponent.
    ''' </summary>
    Private Sub SubNombreJugadorPantalla()
        '-----------------------------------------------------------------------------------
        'Procedimiento SubNombreJugadorPantalla
        'Versión 01.06
        'Se actualiza los controles con el nombre del jugador de la PC.
        'Librerias utilizadas: EqtMesa.Text, EqtPc.Text.
        '-----------------------------------------------------------------------------------

        'Nombre de los jugadores
        EqtMesaCompu1.Text = JugadorActivoPC
        ' The three table labels get identical text; EqtPC, below, receives the same name too.
        EqtMesaCompu2.Text = JugadorActivoPC
        EqtMesaCompu3.Text = JugadorActivoPC
        EqtPC.Text = JugadorActivoPC
    End Sub

#End Region

End Class
