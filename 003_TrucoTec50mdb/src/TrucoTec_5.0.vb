' Runs part of a Truco card game form: a timer that slides a computer card onto its table slot,
' status-bar prompts, showing or hiding the chat and connection controls, and the player's Truco
' and Envido button handlers. When Conexion is set, each button only sends a text message through
' SubEnviarRemoto and locks the player's cards and buttons until the remote reply arrives.
' Otherwise the computer picks its reply from its own cards at dealt positions 4 to 6, read
' through ValoresCartas, using thresholds set per JugadorActivoPC, the two scores against
' CantidadPuntos, and Rnd. The handlers and the helper subs they call read and change shared form
' state such as NumeroMano, CantoTanto, CantoFlor and FinJuego, so FinJuego is checked again after
' calls that may end the game.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.Win32.Registry
Imports System.Security.Permissions
Imports System.Threading

Partial Friend Class TrucoTec
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Client and server role options; SubHabilitacionOpnConexion enables or disables them together
    ''' with their companion controls.
    ''' </summary>
    Public WithEvents OpnCliente As System.Windows.Forms.RadioButton
    Public WithEvents OpnServidor As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Shown and hidden together with the other chat controls by SubHabilitacionChat.
    ''' </summary>
    Public WithEvents DisChat As System.Windows.Forms.Panel

    'Agragada 30-03-2015
    '*************************************************************
    'Se agrego toda la sección de tiempo carta

    'Usado para el pasaje de las cartas de la CPU a su lugar 


    'Se usa para mover las cartas hecho por la maquina

    'Para desactivar mover de carta del jugador te espera que la máquina cante tanto, truco

    Private Sub TiempoCarta_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TiempoCarta.Tick
        ' Each tick moves the card one thirtieth of the distance from the fixed start point
        ' (DistanciaX, DistanciaY) to its slot, so the step stays the same on every tick. The slot
        ' depends on which dealt position holds IndiceCarta: x 214 for position 1, x 317 for
        ' position 2, and x 421 for any other card, all at y 226. For example, with DistanciaX 500
        ' the step is (214 - 500) / 30, about -9.5 px. The Single result is converted back to the
        ' Integer position.
        Dim cart As PictureBox = Carta.Item(IndiceCarta)

        If CartasRepartidas(1) = IndiceCarta Then
            cart.Left = cart.Left + CType(((214 - DistanciaX) / 30), Single)
            cart.Top = cart.Top + CType(((226 - DistanciaY) / 30), Single)
            ' The timer stops once the card is inside a box around the target, and the card is
            ' then snapped to the exact slot. Each box must be at least as wide as one step, or
            ' the card could jump past it and keep moving on later ticks.
            If 230 > cart.Left And cart.Left > 200 And 250 > cart.Top And cart.Top > 200 Then
                TiempoCarta.Enabled = False
                cart.Left = 214
                cart.Top = 226
            End If
        ElseIf CartasRepartidas(2) = IndiceCarta Then
            cart.Left = cart.Left + CType(((317 - DistanciaX) / 30), Single)
            cart.Top = cart.Top + CType(((226 - DistanciaY) / 30), Single)
            If 340 > cart.Left And cart.Left > 300 And 250 > cart.Top And cart.Top > 200 Then
                TiempoCarta.Enabled = False
                cart.Left = 317
                cart.Top = 226
            End If
        Else
            cart.Left = cart.Left + CType(((421 - DistanciaX) / 30), Single)
            cart.Top = cart.Top + CType(((226 - DistanciaY) / 30), Single)
            ' This box spans only 400 to 422 in x, which is narrower than the boxes for the other
            ' two slots.
            If 422 > cart.Left And cart.Left > 400 And 250 > cart.Top And cart.Top > 200 Then
                TiempoCarta.Enabled = False
                cart.Left = 421
                cart.Top = 226
            End If
        End If

        cart = Nothing

    End Sub


    'Se creó la funciòn para poder hacerle mantenimiento al código de la barra de estado
    Private Sub SubMensajeInicial()

        ' When ErrorDriverDatos is set, the prompt leaves out F9 and the remote-connection option.
        If ErrorDriverDatos Then
            BarraEstado.Items(0).Text = "Presiona F5, o la opcion ""Nuevo juego"" del menú, si quieres comenzar el juego"

        Else
            BarraEstado.Items(0).Text = "Presiona F5, F9, ""Nuevo juego"" o ""Conexión jugador remoto"" del menú, si quieres comenzar"

        End If

    End Sub

    'Creado 12-05-09
    Private Sub SubHabilitacionChat(ByRef Estado As Boolean)
        ' Estado is passed ByRef but only read; every chat control takes the same visibility.
        DisChat.Visible = Estado
        ListaChat.Visible = Estado
        TexChat.Visible = Estado
        BtnChat.Visible = Estado
        EqtLocal.Visible = Estado
        EqtRemoto.Visible = Estado

    End Sub

    'Creado 26-09-10
    Private Sub SubHabilitacionOpnConexion(ByRef Estado As Boolean)
        ' Both role choices and their companion controls take the same enabled state, so a role
        ' cannot be changed while they are disabled.
        OpnServidor.Enabled = Estado
        EqtServidor.Enabled = Estado

        OpnCliente.Enabled = Estado
        EqtCliente.Enabled = Estado
    End Sub


    '*****************************************************************************************
    '******************************* Declaración de constantes *********************************


    Private Sub BtnTruco_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTruco.Click
        Dim EstadoParaTruco As Boolean
        Dim RefValoresMinimos, RefValoresMinimosCH As Integer
        Dim PosicionCarta1CantoTruco, PosicionCarta2CantoTruco As Integer
        Dim EnviarMensaje As Boolean
        Dim QuieroTruco As String

        'Codigo nuevo 17-10-09
        If Conexion = True Then
            ' In a networked game the computer logic below is skipped; the other side answers the
            ' Truco and the player stays locked out until then.
            Dim strmensaje As String
            strmensaje = "CantoTrucoAlRemoto"
            SubEnviarRemoto(strmensaje)

            BarraEstado.Items(0).Text = "Debes esperar la contestación de " + Trim(EqtPC.Text) + ".."
            DesactivarArrastrarCarta = True
            'Desactiva carta jugador, tanto y truco
            SubHabilitarMouseCarta(Cursors.Default)
            SubDesactivarCarta()
            SubDesactivarBtnTanto()

        Else

            ' CASO PARTICULAR
            If ValorCartaMano1JugadaCompu = 40 And CantoTanto = "Nada" And QuienCantoTanto = "Nada" And CantoFlor = "Nada" Then
                ' When the computer's first-hand card value is 40 and no tanto or flor has been
                ' sung, SubCerebroEnvido runs before the truco decision; it may end the game, so
                ' FinJuego is checked right after.
                EstadoParaTruco = True
                SubCerebroEnvido(EstadoParaTruco)
            End If

            If FinJuego Then Exit Sub
            BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
            '---------------------------------------------------------------------------------------
            'CASO MANO 1
            If NumeroMano = 1 Then ' MANO 1

                ' Each profile sets two thresholds. A computer card counts toward accepting when
                ' its ValoresCartas value is at or below the threshold, so lower values act as
                ' stronger cards here. A JugadorActivoPC not listed leaves both thresholds at 0.
                Select Case JugadorActivoPC


                    Case "Los Dinosaurios"
                        RefValoresMinimos = 4
                        RefValoresMinimosCH = 6

                    Case "El Abuelo"
                        RefValoresMinimos = 4
                        RefValoresMinimosCH = 9

                    Case "El Bulldog"
                        RefValoresMinimos = 5
                        RefValoresMinimosCH = 9

                End Select

                ' Profiles other than "Los Dinosaurios" escalate when any two of the computer's
                ' three cards are both 4 or below, but only while both scores are far enough from
                ' CantidadPuntos. For example, with CantidadPuntos 30 the computer must be under
                ' 28 and the player under 27; otherwise it only accepts.
                If JugadorActivoPC <> "Los Dinosaurios" And ((ValoresCartas(CartasRepartidas(4)) <= 4 And ValoresCartas(CartasRepartidas(5)) <= 4) Or (ValoresCartas(CartasRepartidas(4)) <= 4 And ValoresCartas(CartasRepartidas(6)) <= 4) Or (ValoresCartas(CartasRepartidas(5)) <= 4 And ValoresCartas(CartasRepartidas(6)) <= 4)) Then

                    If Val(TexComputadora.Text) < CantidadPuntos - 2 And Val(TexJugador.Text) < CantidadPuntos - 3 Then
                        CantoTruco = "Truco"
                        QuienCantaTruco = "Computadora"
                        BtnTruco.Enabled = False
                        SubCantoSoloRetruco()
                        ' The tanto and truco buttons are disabled only if the retruco step did
                        ' neither cancel the truco nor end the game.
                        If Not CancelarTruco And Not FinJuego Then SubDesactivarBtnTantoTrucoTec()

                    Else

                        SubCantoQuieroTruco("Truco", False)

                        'Deshabilita botones
                        SubDesactivarBtnTantoTrucoTec()

                    End If
                    'FIN
                    'MANO 1
                ElseIf (ValoresCartas(CartasRepartidas(4)) <= RefValoresMinimos And ValoresCartas(CartasRepartidas(5)) <= RefValoresMinimosCH) Or (ValoresCartas(CartasRepartidas(4)) <= RefValoresMinimos And ValoresCartas(CartasRepartidas(6)) <= RefValoresMinimosCH) Or (ValoresCartas(CartasRepartidas(5)) <= RefValoresMinimos And ValoresCartas(CartasRepartidas(6)) <= RefValoresMinimosCH) _
                    Or ((ValoresCartas(CartasRepartidas(5)) <= RefValoresMinimos And ValoresCartas(CartasRepartidas(4)) <= RefValoresMinimosCH) Or (ValoresCartas(CartasRepartidas(6)) <= RefValoresMinimos And ValoresCartas(CartasRepartidas(4)) <= RefValoresMinimosCH) Or (ValoresCartas(CartasRepartidas(6)) <= RefValoresMinimos And ValoresCartas(CartasRepartidas(5)) <= RefValoresMinimosCH)) _
                    Or Rnd() < 0.4 And ((ValoresCartas(CartasRepartidas(4)) <= RefValoresMinimosCH And ValoresCartas(CartasRepartidas(5)) <= RefValoresMinimosCH) Or (ValoresCartas(CartasRepartidas(4)) <= RefValoresMinimosCH And ValoresCartas(CartasRepartidas(6)) <= RefValoresMinimosCH) Or (ValoresCartas(CartasRepartidas(5)) <= RefValoresMinimosCH And ValoresCartas(CartasRepartidas(6)) <= RefValoresMinimosCH)) Then


                    ' The branch above accepts on a pair with one card at most RefValoresMinimos
                    ' and the other at most RefValoresMinimosCH. It also accepts, with a 40%
                    ' chance, on any pair where both cards are at most RefValoresMinimosCH,
                    ' because And binds tighter than Or. EnviarMensaje becomes True only in that
                    ' random case. For example, "El Abuelo" (4 and 9) holding 6, 8 and 12 can
                    ' accept only through Rnd, and then sends the message.
                    If Not (ValoresCartas(CartasRepartidas(4)) <= RefValoresMinimos Or ValoresCartas(CartasRepartidas(5)) <= RefValoresMinimos Or ValoresCartas(CartasRepartidas(6)) <= RefValoresMinimos) Then
                        EnviarMensaje = True
                    End If

                    'Envia truco
                    SubCantoQuieroTruco("Truco", EnviarMensaje)

                    'Deshabilita botones
                    SubDesactivarBtnTantoTrucoTec()

                Else

                    ' When no acceptance rule matches, the reply is left to
                    ' SubVerificarTodoTrucoPorPuntos.
                    SubVerificarTodoTrucoPorPuntos()

                End If
                'FIN
                'MANO 1
            Else
                ' MANO 2 o 3
                If NumeroMano = 2 Then ' MANO 2

                    ' The two cards the computer has not yet played are found by leaving out the
                    ' position it played in hand 1; any value other than 4 or 5 is treated as 6.
                    If NumeroCartaMano1JugadaCompu = 4 Then
                        PosicionCarta1CantoTruco = 5
                        PosicionCarta2CantoTruco = 6
                    ElseIf NumeroCartaMano1JugadaCompu = 5 Then
                        PosicionCarta1CantoTruco = 4
                        PosicionCarta2CantoTruco = 6
                    Else
                        PosicionCarta1CantoTruco = 4
                        PosicionCarta2CantoTruco = 5

                    End If

                    ' PosicionCarta1CantoTruco equal to 7 after the decision call ends the handler
                    ' with no truco reply and skips the final status message.
                    SubCartasPorTanto(0)
                    'Busca la mejor jugada en caso de jugar tanto, no chequea si tiene flor
                    SubCartasPorTantoDecision(PosicionCarta1CantoTruco, PosicionCarta2CantoTruco)

                    If PosicionCarta1CantoTruco = 7 Then Exit Sub

                    ' This branch applies when the computer won hand 1, or when hand 1 was tied
                    ' and the computer's hand-2 card value is 40.
                    If TexMano1.Text = "Computadora" Or (TexMano1.Text = Iguales And ValorCartaMano2JugadaCompu = 40) Then

                        Select Case JugadorActivoPC
                            Case "Los Dinosaurios"
                                RefValoresMinimos = 5
                            Case "El Abuelo"
                                RefValoresMinimos = 7
                            Case "El Bulldog"
                                RefValoresMinimos = 8
                        End Select
                        ' The computer accepts when either remaining card is at or below the
                        ' profile threshold. Profiles other than "Los Dinosaurios" also accept,
                        ' with a 40% chance, when either card is 10 or below.
                        If (ValoresCartas(CartasRepartidas(PosicionCarta1CantoTruco)) <= RefValoresMinimos Or ValoresCartas(CartasRepartidas(PosicionCarta2CantoTruco)) <= RefValoresMinimos) Or JugadorActivoPC <> "Los Dinosaurios" And Rnd() < 0.4 And (ValoresCartas(CartasRepartidas(PosicionCarta1CantoTruco)) <= 10 Or ValoresCartas(CartasRepartidas(PosicionCarta2CantoTruco)) <= 10) Then
                            'Si la máquina tiene onda a ganar y Truco 1º mano - solo chequea retruco. Si cantó tanto, sigue igual

                            If Rnd() < 0.2 And Val(TexComputadora.Text) < CantidadPuntos - 2 And Val(TexJugador.Text) < CantidadPuntos - 3 Then
                                ' With a 20% chance, and with neither score near CantidadPuntos,
                                ' the computer escalates directly; a cancelled truco or a finished
                                ' game ends the handler here.
                                SubCantoSoloRetruco()
                                If CancelarTruco Or FinJuego Then Exit Sub

                            Else
                                'Detecta si envía o no el mensaje
                                If Not (ValoresCartas(CartasRepartidas(PosicionCarta1CantoTruco)) <= RefValoresMinimos Or ValoresCartas(CartasRepartidas(PosicionCarta2CantoTruco)) <= RefValoresMinimos) Then
                                    EnviarMensaje = True
                                End If
                                'Envia truco
                                SubCantoQuieroTruco("Truco", EnviarMensaje)

                            End If
                        Else

                            SubVerificarTodoTrucoPorPuntos()

                        End If
                        'FIN
                        'MANO 2
                    ElseIf TexMano1.Text = Iguales And ValorCartaMano2JugadaCompu <> 40 Then

                        'Actualizado 15-08-09
                        If ValorCartaMano2JugadaCompu = 13 Then
                            ' After a tied hand 1, a computer hand-2 card value of 13 sends the
                            ' reply to SubNoCantoCuatro instead of the threshold test.
                            SubNoCantoCuatro()
                        Else
                            'Fin


                            Select Case JugadorActivoPC
                                Case "Los Dinosaurios", "El Abuelo"
                                    RefValoresMinimos = 5
                                Case "El Bulldog"
                                    RefValoresMinimos = 6
                            End Select
                            ' Same test as above with lower thresholds and a 30% random acceptance
                            ' when either card is 11 or below; EnviarMensaje is set only when that
                            ' random part decided.
                            If ValoresCartas(CartasRepartidas(PosicionCarta1CantoTruco)) <= RefValoresMinimos Or ValoresCartas(CartasRepartidas(PosicionCarta2CantoTruco)) <= RefValoresMinimos Or JugadorActivoPC <> "Los Dinosaurios" And Rnd() < 0.3 And (ValoresCartas(CartasRepartidas(PosicionCarta1CantoTruco)) <= 11 Or ValoresCartas(CartasRepartidas(PosicionCarta2CantoTruco)) <= 11) Then

                                'Detecta si envía o no el mensaje
                                If Not (ValoresCartas(CartasRepartidas(PosicionCarta1CantoTruco)) <= RefValoresMinimos Or ValoresCartas(CartasRepartidas(PosicionCarta2CantoTruco)) <= RefValoresMinimos) Then
                                    EnviarMensaje = True
                                End If
                                'Envia truco
                                SubCantoQuieroTruco("Truco", EnviarMensaje)

                            Else

                                SubVerificarTodoTrucoPorPuntos()

                            End If
                        End If
                        'FIN
                        'MANO 2
                    Else

                        ' This is the remaining case, where hand 1 went to neither the computer
                        ' nor a tie. Both unplayed cards must qualify here, with no random
                        ' acceptance. For "El Bulldog" (5 and 8), cards 3 and 7 accept, but 6 and
                        ' 7 do not.
                        Select Case JugadorActivoPC
                            Case "Los Dinosaurios"
                                RefValoresMinimos = 4
                                RefValoresMinimosCH = 6
                            Case "El Abuelo"
                                RefValoresMinimos = 4
                                RefValoresMinimosCH = 8
                            Case "El Bulldog"
                                RefValoresMinimos = 5
                                RefValoresMinimosCH = 8
                        End Select

                        If (ValoresCartas(CartasRepartidas(PosicionCarta1CantoTruco)) <= RefValoresMinimos And ValoresCartas(CartasRepartidas(PosicionCarta2CantoTruco)) <= RefValoresMinimosCH) Or (ValoresCartas(CartasRepartidas(PosicionCarta2CantoTruco)) <= RefValoresMinimos And ValoresCartas(CartasRepartidas(PosicionCarta1CantoTruco)) <= RefValoresMinimosCH) Then

                            SubCantoQuieroTruco("Truco", False)

                        Else

                            SubVerificarTodoTrucoPorPuntos()

                        End If
                        'FIN
                        'MANO 2
                    End If
                    'MANO 3
                Else
                    ' MANO 3

                    If (NumeroCartaMano1JugadaCompu = 4 And NumeroCartaMano2JugadaCompu = 5) Or (NumeroCartaMano1JugadaCompu = 5 And NumeroCartaMano2JugadaCompu = 4) Then

                        ' In hand 3 only one card is left, found by leaving out the two positions
                        ' already played; a pair not listed leaves the position at 0.
                        PosicionCarta1CantoTruco = 6
                    ElseIf (NumeroCartaMano1JugadaCompu = 4 And NumeroCartaMano2JugadaCompu = 6) Or (NumeroCartaMano1JugadaCompu = 6 And NumeroCartaMano2JugadaCompu = 4) Then
                        PosicionCarta1CantoTruco = 5
                    ElseIf (NumeroCartaMano1JugadaCompu = 5 And NumeroCartaMano2JugadaCompu = 6) Or (NumeroCartaMano1JugadaCompu = 6 And NumeroCartaMano2JugadaCompu = 5) Then
                        PosicionCarta1CantoTruco = 4
                    End If

                    'Actualizado 15-08-09
                    If ValorCartaMano3JugadaCompu = 13 Then
                        ' A computer hand-3 card value of 13 sends the reply to SubNoCantoCuatro.
                        SubNoCantoCuatro()
                    Else
                        'Fin
                        SubCartasPorTanto(PosicionCarta1CantoTruco)
                        ' The second position is 0 because only one computer card remains.
                        SubCartasPorTantoDecision(PosicionCarta1CantoTruco, 0)

                        'Si la computadora dejó de cantar tanto en la 2das mano, CartasPorTanto lo define

                        If PosicionCarta1CantoTruco = 7 Then Exit Sub


                        ' When FnTerceraJugadorMejor returns True for the last card's value, the
                        ' decision goes straight to SubVerificarTodoTrucoPorPuntos.
                        If FnTerceraJugadorMejor(ValoresCartas(CartasRepartidas(PosicionCarta1CantoTruco))) Then
                            SubVerificarTodoTrucoPorPuntos()

                        Else

                            ' Both branches use the same thresholds. They differ only in the
                            ' random acceptance: 50% with the card at 9 or below, or 40% at 10 or
                            ' below when the hand-3 card value is 40. EnviarMensaje is True only
                            ' when the card is above the threshold, meaning that the random part
                            ' decided.
                            If ValorCartaMano3JugadaCompu <> 40 Then
                                Select Case JugadorActivoPC
                                    Case "Los Dinosaurios", "El Abuelo"
                                        RefValoresMinimos = 6
                                    Case "El Bulldog"
                                        RefValoresMinimos = 7
                                End Select
                                'hace el retruco si solo cantó tanto 2°
                                If ValoresCartas(CartasRepartidas(PosicionCarta1CantoTruco)) <= RefValoresMinimos Or (JugadorActivoPC <> "Los Dinosaurios" And Rnd() < 0.5 And ValoresCartas(CartasRepartidas(PosicionCarta1CantoTruco)) <= 9) Then
                                    If ValoresCartas(CartasRepartidas(PosicionCarta1CantoTruco)) > RefValoresMinimos Then
                                        EnviarMensaje = True
                                    End If
                                    SubCantoQuieroTruco("Truco", EnviarMensaje)
                                Else
                                    SubVerificarTodoTrucoPorPuntos()
                                End If

                            Else

                                Select Case JugadorActivoPC
                                    Case "Los Dinosaurios", "El Abuelo"
                                        RefValoresMinimos = 6
                                    Case "El Bulldog"
                                        RefValoresMinimos = 7
                                End Select
                                If (ValoresCartas(CartasRepartidas(PosicionCarta1CantoTruco)) <= RefValoresMinimos Or JugadorActivoPC <> "Los Dinosaurios" And Rnd() < 0.4 And ValoresCartas(CartasRepartidas(PosicionCarta1CantoTruco)) <= 10) Then 'modifique mas alla de lo normal porque si no tiene onda la maquina a ganar, buscara no retrucar
                                    If ValoresCartas(CartasRepartidas(PosicionCarta1CantoTruco)) > RefValoresMinimos Then
                                        EnviarMensaje = True
                                    End If
                                    'Solo cantó tanto 1°
                                    SubCantoQuieroTruco("Truco", EnviarMensaje)
                                Else
                                    SubVerificarTodoTrucoPorPuntos()
                                End If

                            End If


                        End If
                    End If

                End If

            End If

            ' Shown after every local path that did not exit early, including paths where the
            ' computer only deferred its decision.
            BarraEstado.Items(0).Text = "Tienes que cantar o jugar una carta, haciendo click sobre ella, o con los Btnes habilitados"
        End If

    End Sub


    ''' <summary>
    ''' Replies to the player's Envido with one of four strategies, in priority order: flor, stored
    ''' statistics, a frequent-caller strategy, or the normal table on ValorTantoCompu.
    ''' </summary>
    Private Sub BtnEnvido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEnvido.Click
        ' FIN DE OPCION JUGADOR ENVIDO
        Dim TotalRegistros As Integer
        Dim NumeroJugados As Short
        Dim strmensaje As String

        ' In a networked game the player's name is stored as the singer, and the message sent
        ' depends on whether the player sang tanto first. The player is then locked out and the
        ' local decision logic is skipped.
        If Conexion = True Then
            ComoSeCantoTanto = "Envido"
            QuienCantoTanto = EqtJugador.Text

            If CantoTantoPrimeroJugador Then
                strmensaje = "CantoEnvidoAlRemotoPrimero"
                SubEnviarRemoto(strmensaje)
            Else
                strmensaje = "CantoEnvidoAlRemoto"
                SubEnviarRemoto(strmensaje)
            End If
            BarraEstado.Items(0).Text = "Debes esperar la contestación de " + Trim(EqtPC.Text) + ".."
            DesactivarArrastrarCarta = True
            'Desactiva carta jugador, tanto y truco
            SubHabilitarMouseCarta(Cursors.Default)
            SubDesactivarCarta()
            SubDesactivarBtnTanto()
            Exit Sub
        End If
        'Actualizado 12-08-09 - Truco envido
        Me.Cursor = Cursors.WaitCursor
        ' Counts the player's tanto calls; the frequent-caller test below compares this count with
        ' CantidadManos.
        CantidadCantoTanto += 1

        BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"


        'Actualizado 02-04-09
        '------------------------------------------------------
        If ErrorDriverDatos = False Then
            'Actualizado 03-04-09
            SubAbrirBaseTanto("E")
            ' TotalRegistros is loaded only when the data driver works; otherwise it stays 0 and
            ' the statistics branch cannot be taken.
            TotalRegistros = TTbl.Rows.Count
        End If

        'Paso 1: Inicia randomize
        Randomize(Date.Now.Millisecond)

        ' Permite a la máquina cantar flor, cuando está en modo de recuerdo
        ' Actualizado 12-08-09
        If MenuFlorSi.Checked = True And CantoFlor = "Nada" And CantoTanto = "Nada" And QuienCantoFlor = "Nada" And PaloCartasTanto(CartasRepartidas(4)) = PaloCartasTanto(CartasRepartidas(5)) And PaloCartasTanto(CartasRepartidas(6)) = PaloCartasTanto(CartasRepartidas(5)) Then
            ' Flor is sung when the flor option is checked, nothing has been sung yet, and all
            ' three computer cards share the same PaloCartasTanto value.
            SubCantoFlor()
            SubDesactivarBtnTantoTrucoTec()
            Me.Cursor = Cursors.Default

            'Paso 2: Usa la base de datos tabla tanto para darse un recuerdo de cómo juegan los jugadores
        ElseIf TotalRegistros >= 5 And MenuRecuerdoSi.Checked And ErrorBaseDatos = False Then
            ' The statistics branch needs at least 5 stored rows, the memory option checked, and
            ' no ErrorBaseDatos.
            SubPensamientoEstadistico()

        Else

            'Paso 3: Comienza a calcular la mejor respuesta con enfoque facil

            ' Calcula la probabilidad cada vez que cante tanto
            If JugadorActivoPC <> "Los Dinosaurios" And CantidadManos >= 4 And CantidadCantoTanto >= CantidadManos * 0.5 And CantidadPuntos - 2 > Val(TexJugador.Text) Then

                ' USA CANTO FACIL
                SubCantoFacil()

                ' The frequent-caller path needs a profile other than "Los Dinosaurios", at least
                ' 4 hands, tanto calls in at least half of them, and the player more than 2 points
                ' short of CantidadPuntos. For example, with 6 hands the player must have sung at
                ' least 3 times. SubCantoFacil runs first, then ValorTantoCompu picks the reply.
                Select Case ValorTantoCompu

                    Case Is < 6
                        'Paso el chequeo de si la computadora va a cantar tanto

                        ComoSeCantoTanto = "Envido"
                        SubVerificarTantoPorPuntos()


                    ' Select Case takes the first case that matches, so 20 falls here and not in
                    ' the next range; a value above 33 matches no case, and no reply is made.
                    Case 6 To 20
                        'Si la máquina tiene onda a ganar y Envido - busca retrucar el envido
                        If Rnd() < 0.3 And Val(TexJugador.Text) < CantidadPuntos - 5 Then

                            SubCantoRealEnvido("Envido Real Envido", "")
                        Else
                            ComoSeCantoTanto = "Envido"
                            SubVerificarTantoPorPuntos()
                        End If


                    ' This case is reached only for values 21 to 27, because 20 is taken by the
                    ' case above.
                    Case 20 To 27
                        ' UTILIZA CANTO QUIERO
                        SubCantoQuieroTanto("Envido")

                    Case 28 To 31

                        SubCantoRealEnvido("Envido Real Envido", "")


                    Case 32 To 33
                        'Caso con puntaje del jugador mas de 5 puntos FALTA
                        If (CantidadPuntos - Val(TexJugador.Text)) > 5 Then

                            ' Falta Envido is used only while the player is more than 5 points
                            ' from CantidadPuntos. With 30 points, a player at 24 gets Falta
                            ' Envido, while a player at 25 gets Real Envido.
                            SubCantoFaltaEnvido("Envido Falta Envido", "")
                        Else
                            'Caso con puntaje del jugador menos de 5 puntos
                            SubCantoRealEnvido("Envido Real Envido", "")

                        End If

                End Select

            Else
                ' CALCULA EN CASOS NORMALES, o EMPIEZA EL JUEGO EN MANO 1

                ' USA EL ENVIDO FACIL
                Select Case ValorTantoCompu

                    Case Is < 6

                        ComoSeCantoTanto = "Envido"
                        SubVerificarTantoPorPuntos()


                    ' Here 22 is taken by this case, so the next range starts in effect at 23; the
                    ' random escalation chance is lower than on the frequent-caller path.
                    Case 6 To 22
                        ' Se habilita el retruco si tiene buenos resultados!! 

                        'Si la máquina tiene onda a ganar y Envido - busca retrucar el envido
                        If Rnd() < 0.2 And Val(TexJugador.Text) < CantidadPuntos - 5 Then

                            SubCantoRealEnvido("Envido Real Envido", "")
                        Else
                            ComoSeCantoTanto = "Envido"
                            SubVerificarTantoPorPuntos()
                        End If


                    ' With a 25% chance, and only while the player is more than 5 points short,
                    ' the computer answers with Real Envido instead of accepting.
                    Case 22 To 28
                        'Si la máquina tiene onda a ganar y Envido - busca retrucar el envido
                        If Rnd() < 0.25 And Val(TexJugador.Text) < CantidadPuntos - 5 Then

                            SubCantoRealEnvido("Envido Real Envido", "")
                        Else
                            SubCantoQuieroTanto("Envido")
                        End If


                    Case 29 To 31

                        SubCantoRealEnvido("Envido Real Envido", "")


                    ' Same Falta Envido rule as on the frequent-caller path; values above 33 again
                    ' get no reply.
                    Case 32, 33
                        'Caso con puntaje del jugador mas de 5 puntos FALTA ENVIDO
                        If CantidadPuntos - Val(TexJugador.Text) > 5 Then

                            SubCantoFaltaEnvido("Envido Falta Envido", "")
                        Else
                            'Caso con puntaje del jugador menos de 5 puntos
                            SubCantoRealEnvido("Envido Real Envido", "")
                        End If


                End Select

            End If


        End If

        Me.Cursor = Cursors.Default
        'Termina 12-08-09

        'Actualizado 18-04-09

        If CantoTantoPrimeroJugador And Not FinJuego Then
            ' Runs only when the player sang tanto first and the game did not end during the
            ' reply.
            SubCerebro()
        End If

    End Sub


End Class
