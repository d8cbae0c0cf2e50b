' Handles each message that the other player sends over the Winsock connection and turns it into
' changes to this form's game state. Each message is one string. Its leading text picks a branch,
' and the rest carries fixed-position fields (names padded to 30 characters, card and tanto values
' sent with 100 added) or a trailing number of points. Branches update shared form fields such as
' CartasRepartidas, CantoTruco, Retruque, ValorTantoCompuDicho and the score boxes, then call
' helpers that show dialogs, reply through SubEnviarRemoto or start the next round. The opening
' exchange runs in a fixed order: a received "Carta4" deal is answered with a
' "NombreJugadorRemoto" message, which the other side checks against its own settings. Conversion,
' overflow, index and argument errors raised while parsing end the game through the Catch at the
' bottom.
Partial Class TrucoTec
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each DataArrival event is handled as exactly one message, compared against the known
    ''' prefixes in this order. Order matters where one prefix starts another:
    ''' "MintioCantoTantoNoMesa" must be tested before "MintioCantoTanto", because Left(…, 16) of
    ''' the longer message equals the shorter one. Exact-match branches such as "FlorAceptada" also
    ''' come before the broad "Flor" prefix test.
    ''' </summary>
    Private Sub ConexionIP_DataArrival(ByVal eventSender As System.Object, ByVal eventArgs As AxMSWinsockLib.DMSWinsockControlEvents_DataArrivalEvent) Handles ConexionIP.DataArrival
        Dim StrFin As String
        Dim ValorTruco As Integer
        ' These Byte locals receive a three-character field minus 100. A field below 100 gives a
        ' negative result that a Byte cannot hold, so the assignment raises OverflowException,
        ' which the Catch below handles as a fatal error.
        Dim ValorTantoJugadorLocal, ValorTantoJugadorDicho As Byte
        Dim ValorFlorJugadorLocal, ValorFlorJugadorDicho As Short
        Dim strMsg, StrOpcFlor, StrNombreConPuntos, StrPuntosDicho, StrNumeroCartas As String
        Dim DatoObtenido As String = ""
        Dim BuenasFlorJugador, ComenzarNuevoJuego As Boolean
        Dim PosicionActivada As Short
        Dim Desde As Integer
        Dim TextoPrimero As String = ""
        Dim TextoMsgError As String

        ' Built from the other player's name as it stands before this message is parsed. The
        ' GanadorMano branches use it as the start of their status text, and the Carta4 branch
        ' rebuilds it once the name has been updated.
        strMsg = "Debes esperar que " & Trim(EqtPC.Text) & " haga su jugada en "
        'Recibir datos
        ConexionIP.GetData(DatoObtenido)
        ' Starts empty for every message. Only the "Tanto" branch sets it, so in the "Flor" branch
        ' at 630 it adds nothing to the question text.
        StrOpcFlor = ""

        ' The whole dispatch sits inside the Try, so a malformed field in any branch leads to the
        ' same fatal-error handling at the end.
        Try

        ' Reply to the "Carta4" deal that this side sent. Layout: prefix at 1-19, the other
        ' player's name at 20-49, "CantidadPuntos" at 50-63, the points at 64-65, "MenuNuevo" at
        ' 66-74, then "Verdadero" or "Falso" starting at 75, and finally "Flor" with the other
        ' side's flor setting.
        If Microsoft.VisualBasic.Left(DatoObtenido, 19) = "NombreJugadorRemoto" Then
            ' The sender pads its name to 30 characters with spaces, so this slice contains only
            ' the name plus padding. Trim is applied wherever the name is compared or shown.
            EqtPC.Text = Mid(DatoObtenido, 20, 30) 'Tomamos el nombre del otro jugador.
            EqtMesaCompu1.Text = EqtPC.Text
            EqtMesaCompu2.Text = EqtPC.Text
            EqtMesaCompu3.Text = EqtPC.Text
            Text = "TelteRix® TrucoTec® 2011" & Chr(34) & Trim(EqtPC.Text) & Chr(34) & " jugando con " & Chr(34) & Trim(JugadorActivo) & Chr(34) & " en forma remota - Estado de software : " & Chr(34) & EstadoSoftware & Chr(34)

            ' Four characters at 75 are enough to tell "Verdadero" from "Falso". "Falso" means the
            ' other side's new-game menu was disabled when it answered.
            If Mid(DatoObtenido, 75, 4) = "Verd" Then
                StrFin = "Verdadero"
            Else
                StrFin = "Falso"
            End If

            ' The message ends with the other side's flor setting converted to text. This test
            ' accepts "True" or any text ending in "dero", such as "Verdadero"; anything else
            ' counts as flor off.
            If Microsoft.VisualBasic.Right(DatoObtenido, 4) = "True" Or Microsoft.VisualBasic.Right(DatoObtenido, 4) = "dero" Then
                BuenasFlorJugador = True
            Else
                BuenasFlorJugador = False
            End If

            ' A disabled menu on either side stops the match before the other settings are
            ' compared.
            If StrFin = "Falso" Then
                SubFinalizarJuegoNoCoincide(False)
                BarraEstado.Items.Item(0).Text = "Uno de los dos jugadores, o los dos, necesita ""activar"" TrucoTec"
            ElseIf Trim(EqtPC.Text) = Trim(EqtJugador.Text) Or CantidadPuntos <> CByte(Mid(DatoObtenido, 64, 2)) Or MenuFlorSi.Checked <> BuenasFlorJugador Then
                'Caso error : no coinciden los datos iniciales del partido
                MenuNuevoJuego.Enabled = False
                ' Both new-game controls are disabled before SubFinalizarJuegoNoCoincide runs. The
                ' test at 59 then shows whether that routine turned them back on, and that choice
                ' decides which status text follows.
                BtnNuevoJuego.Enabled = False
                TextoMsgError = "Vamos mal así!! Algo de esto ocurre:" & _
                " Los dos tienen el mismo nombre," & _
                " no coincide la cantidad de puntos a jugar," & Chr(13) & _
                "O no coincide la opción ""Flor""." & _
                " Deben ponerse de acuerdo en estos valores para comenzar el megajuego...Je Je!!"

                SubLlamarMensaje(TextoMsgError, "C")
                SubFinalizarJuegoNoCoincide(True)
                ' Enabled again means the players can correct the settings and retry. Still
                ' disabled means this side waits for a message from the other player.
                If MenuNuevoJuego.Enabled = True Then
                    BarraEstado.Items.Item(0).Text = "Alguno de los datos iniciales del partido no son correctos"
                Else
                    SubMensajeEstadoEsperarMensaje()
                End If
            End If

        ElseIf Microsoft.VisualBasic.Left(DatoObtenido, 6) = "Carta4" Then
            ' Tells the other side whether this side can start a game. On receipt, the other side
            ' reads this as "Verd" or "Fals" at position 75.
            If MenuNuevoJuego.Enabled = True Then
                StrFin = "MenuNuevoVerdadero"
            Else
                StrFin = "MenuNuevoFalso"
            End If
            ' The reply is sent before this side runs its own check, so both players always
            ' validate the settings. Space pads the name to exactly 30 characters so every later
            ' field keeps its position. A name longer than 30 gives Space a negative count, which
            ' raises ArgumentException and ends in the Catch. CantidadPuntos is read back as two
            ' characters, so a one-digit value would shift the fields after it.
            SubEnviarRemoto("NombreJugadorRemoto" & JugadorActivo & Space(30 - JugadorActivo.Length) & "CantidadPuntos" & CantidadPuntos & StrFin & "Flor" & MenuFlorSi.Checked)
            EqtPC.Text = Mid(DatoObtenido, 85, 30) 'Tomamos el nombre del otro jugador.
            EqtMesaCompu1.Text = EqtPC.Text
            EqtMesaCompu2.Text = EqtPC.Text
            EqtMesaCompu3.Text = EqtPC.Text
            Text = "TelteRix® TrucoTec® 2011 - " & Chr(34) & JugadorActivoPC & Chr(34) & " jugando con " & Chr(34) & JugadorActivo & Chr(34) & " - Estado de software : " & Chr(34) & EstadoSoftware & Chr(34)

            If Microsoft.VisualBasic.Right(DatoObtenido, 4) = "True" Or Microsoft.VisualBasic.Right(DatoObtenido, 4) = "dero" Then
                BuenasFlorJugador = True
            Else
                BuenasFlorJugador = False
            End If

            ' The same three checks as in the NombreJugadorRemoto branch, made on this side with
            ' the values the dealer sent. Only when all of them pass are the cards set up.
            If MenuNuevoJuego.Enabled = False Then
                BarraEstado.Items.Item(0).Text = "Uno de los dos jugadores, o los dos, necesita ""activar"" TrucoTec"
            ElseIf Trim(EqtPC.Text) = Trim(EqtJugador.Text) Or CantidadPuntos <> CByte(Mid(DatoObtenido, 129, 2)) Or MenuFlorSi.Checked <> BuenasFlorJugador Then
                MenuNuevoJuego.Enabled = False
                BtnNuevoJuego.Enabled = False

                TextoMsgError = "Vamos mal así!! Algo de esto ocurre:" & _
                " Los dos tienen el mismo nombre," & _
                " no coincide la cantidad de puntos a jugar," & Chr(13) & Chr(10) & _
                "O no coincide la opción ""Flor""." & _
                " Deben ponerse de acuerdo en estos valores para comenzar el megajuego...Je Je!!"

                SubLlamarMensaje(TextoMsgError, "C")
                SubFinalizarJuegoNoCoincide(True)
                If MenuNuevoJuego.Enabled = True Then
                    BarraEstado.Items.Item(0).Text = "Alguno de los datos iniciales del partido no son correctos"
                Else
                    SubMensajeEstadoEsperarMensaje()
                End If
            Else
                'Evitar volver nuevo juego otra vez
                MenuNuevoJuego.Enabled = False
                BtnNuevoJuego.Enabled = False
                ' The play button is disabled too, because the first card comes from the other
                ' player.
                BtnJugador.Enabled = False

                'Inicializar cartas repartidas y las que juega la computadora, en la mesa
                SubInicializarRepartirCartas()
                'Inicializar variables para un nuevo juego
                SubInicializarVariablesComienzo()
                'Las cartas repartidas, y las del jugador, dejarlas visibles
                'como así también su ubicación
                'Debo restar 100 ya que lo he aumentado en el momento de envio
                CartasRepartidas(1) = CShort(Mid(DatoObtenido, 7, 3)) - 100
                ' Slots 1-3 hold this player's cards. They go to left 214, 317 and 421 at top 226
                ' and are made visible. Slots 4-6, read below, hold the other player's cards and
                ' stay hidden. Worked example: a field "105" becomes card index 5. Adding 100
                ' keeps every card field exactly three characters wide.
                Carta(CartasRepartidas(1)).Left = 214
                Carta(CartasRepartidas(1)).Top = 226
                Carta(CartasRepartidas(1)).Visible = True
                CartasRepartidas(2) = CShort(Mid(DatoObtenido, 16, 3)) - 100
                Carta(CartasRepartidas(2)).Left = 317
                Carta(CartasRepartidas(2)).Top = 226
                Carta(CartasRepartidas(2)).Visible = True
                CartasRepartidas(3) = CShort(Mid(DatoObtenido, 25, 3)) - 100
                Carta(CartasRepartidas(3)).Left = 421
                Carta(CartasRepartidas(3)).Top = 226
                Carta(CartasRepartidas(3)).Visible = True
                CartasRepartidas(4) = CShort(Mid(DatoObtenido, 34, 3)) - 100
                CartasRepartidas(5) = CShort(Mid(DatoObtenido, 43, 3)) - 100
                CartasRepartidas(6) = CShort(Mid(DatoObtenido, 52, 3)) - 100
                ' The dealer's opponent is mano here: the other player's name is stored as the one
                ' who plays first, so this side gets a waiting status and its cards are left
                ' unclickable.
                ValorQuienMano = EqtPC.Text
                QuienEsMano = EqtPC.Text

                strMsg = "Debes esperar que " & Trim(EqtPC.Text) & " haga su jugada en "

                BarraEstado.Items.Item(0).Text = strMsg & """primera mano"""
                'Visibilidad de las cartas repartidas
                SubColocarIconCarta()
                'Desactivar el uso del mouse
                SubDesactivarMouseCarta()

                ' Runs after all six slots are filled, so it sees the final hand.
                SubValorTanto()
            End If

        ElseIf Microsoft.VisualBasic.Left(DatoObtenido, 2) = "C4" Then
            DatoGlobal = DatoObtenido
            If EsperarVerificacion = False Then
                SubRepartirCartasPendiente()
            Else
                RepartirCartasPendiente = True
            End If
        ElseIf Microsoft.VisualBasic.Left(DatoObtenido, 25) = "CambioNombreJugadorRemoto" Then
            ' Unlike the fixed-width fields, the new name is everything after the 25-character
            ' prefix, with no padding to trim.
            EqtPC.Text = Microsoft.VisualBasic.Right(DatoObtenido, Len(DatoObtenido) - 25)
            Text = "TelteRix® TrucoTec® 2011 - " & Chr(34) & JugadorActivoPC & Chr(34) & " jugando con " & Chr(34) & JugadorActivo & Chr(34) & " - Estado de software : " & Chr(34) & EstadoSoftware & Chr(34)
            EqtMesaCompu1.Text = EqtPC.Text
            EqtMesaCompu2.Text = EqtPC.Text
            EqtMesaCompu3.Text = EqtPC.Text
        ElseIf Microsoft.VisualBasic.Left(DatoObtenido, 4) = "Chat" Then
            'Imprimir mensajes del Chat
            SubEscribirChat(Microsoft.VisualBasic.Right(DatoObtenido, Len(DatoObtenido) - 4))
        Else
            ' The single digit at character 6 is passed to SubJugarPrimera; a character that is
            ' not a digit raises InvalidCastException and reaches the Catch. A sender may append
            ' "JugarRemotoMano1" at character 7 to combine its play with the follow-up in one
            ' message. Anything else after character 6 is treated as a transmission error that
            ' ends the game.
            If Microsoft.VisualBasic.Left(DatoObtenido, 5) = "Mano1" Then
                'Jugó el otro jugador, y yo debo realizar mi jugada.
                SubJugarPrimera(CShort(Mid(DatoObtenido, 6, 1)))
                ' And evaluates both sides. That causes no error, because Mid past the end of a
                ' short string returns an empty string. Right(…, Len - 6) passes the text from
                ' character 7, starting with "JugarRemotoMano1".
                If Len(DatoObtenido) > 6 And Mid(DatoObtenido, 7, 16) = "JugarRemotoMano1" Then
                    SubJugarRemotoMano1(Microsoft.VisualBasic.Right(DatoObtenido, Len(DatoObtenido) - 6))
                ElseIf Len(DatoObtenido) > 6 Then
                    'Error de envio
                    SubLlamarMensaje(CmtErrorFatal, "C")
                    SubMenuFinJuego(True)
                End If
            ElseIf Microsoft.VisualBasic.Left(DatoObtenido, 5) = "Mano2" Then
                'Jugó el otro jugador, y yo debo realizar mi jugada.
                SubJugarSegunda(CShort(Mid(DatoObtenido, 6, 1)))
                If Len(DatoObtenido) > 6 And Mid(DatoObtenido, 7, 16) = "JugarRemotoMano2" Then
                    SubJugarRemotoMano2(Microsoft.VisualBasic.Right(DatoObtenido, Len(DatoObtenido) - 6))
                ElseIf Len(DatoObtenido) > 6 Then
                    'Error de envio
                    SubLlamarMensaje(CmtErrorFatal, "C")
                    SubMenuFinJuego(True)
                End If
            ElseIf Microsoft.VisualBasic.Left(DatoObtenido, 5) = "Mano3" Then
                'Jugó el otro jugador: pongo su carta en la mesa.
                Call SubSonidoMovimientoCarta()
                With Carta(CartasRepartidas(Mid(DatoObtenido, 6, 1)))
                    .Left = 367
                    .Top = 33
                    .Visible = True
                End With

                ' The card's value and digit are stored for the third-hand logic, which has to
                ' compare this player's card against the one just shown.
                ValorCartaMano3JugadaCompu = ValoresCartas(CartasRepartidas(Mid(DatoObtenido, 6, 1)))
                NumeroCartaMano3JugadaCompu = CInt(Mid(DatoObtenido, 6, 1))

                If Len(DatoObtenido) > 6 And Mid(DatoObtenido, 7, 16) = "JugarRemotoMano3" Then
                    SubJugarRemotoMano3(Microsoft.VisualBasic.Right(DatoObtenido, Len(DatoObtenido) - 6))
                ElseIf Len(DatoObtenido) > 6 Then
                    'Error de envio
                    SubLlamarMensaje(CmtErrorFatal, "C")
                    SubMenuFinJuego(True)
                End If
            ElseIf Microsoft.VisualBasic.Left(DatoObtenido, 12) = "GanadorMano1" Then
                'Nombre del ganador de la primera mano
                TexMano1.Text = Microsoft.VisualBasic.Right(DatoObtenido, 30)
                ' strMsg still holds the text built at the top from the current name.
                BarraEstado.Items.Item(0).Text = strMsg & """segunda mano"""
            ElseIf Microsoft.VisualBasic.Left(DatoObtenido, 12) = "GanadorMano2" Then
                'Nombre del ganador de la segunda mano
                TexMano2.Text = Microsoft.VisualBasic.Right(DatoObtenido, 30)
                BarraEstado.Items.Item(0).Text = strMsg & """tercera mano"""
            Else
                ' In these round-result names, Remoto is the receiving player: its name goes to
                ' the hand label and the points go to TexJugador. Local is the sender: EqtPC.Text
                ' and TexComputadora. FinJuego is tested after scoring because scoring can end the
                ' match. ShowDialog blocks, so the next round starts only after the dialog is
                ' closed.
                If DatoObtenido = "GanoRemotoM1GanoM2Gano" Then
                    TexMano2.Text = JugadorActivo
                    SubPuntosTrucoRemoto(TexJugador)
                    If FinJuego = False Then
                        FrmFinRondaRemoto.EqtMensaje.Text = "Ganador!! Le ganaste primera y segunda mano. Ganaste el truco. Presiona el botón deseado, que terminó la ronda.."
                        FrmFinRondaRemoto.ShowDialog()
                        SubProximaRondaRemoto()
                    End If
                ElseIf DatoObtenido = "GanoRemotoM1IgualM2Gano" Then
                    TexMano2.Text = JugadorActivo
                    SubPuntosTrucoRemoto(TexJugador)
                    If FinJuego = False Then
                        FrmFinRondaRemoto.EqtMensaje.Text = "Bien!! Se define en segunda y lo lograste. Ganaste el truco. Presiona el botón deseado, que terminó la ronda.."
                        FrmFinRondaRemoto.ShowDialog()
                        SubProximaRondaRemoto()
                    End If
                ElseIf DatoObtenido = "GanoLocalM1GanoM2Gano" Then
                    ' The sender won both hands: the other player's name goes to the second-hand
                    ' label and the points to TexComputadora.
                    TexMano2.Text = EqtPC.Text
                    SubPuntosTrucoRemoto(TexComputadora)
                    If FinJuego = False Then
                        FrmFinRondaRemoto.EqtMensaje.Text = "Je Je!! Te aplastó, " & Trim(EqtPC.Text) & " te ganó el truco. Presiona el botón deseado, que terminó la ronda.."
                        FrmFinRondaRemoto.ShowDialog()
                        SubProximaRondaRemoto()
                    End If
                ElseIf DatoObtenido = "GanoLocalM1IgualM2Gano" Then
                    TexMano2.Text = EqtPC.Text
                    SubPuntosTrucoRemoto(TexComputadora)
                    If FinJuego = False Then
                        FrmFinRondaRemoto.EqtMensaje.Text = "Y bue...podía haber sido peor. " & Trim(EqtPC.Text) & " te ganó el truco. Presiona el botón deseado, que terminó la ronda.."
                        FrmFinRondaRemoto.ShowDialog()
                        SubProximaRondaRemoto()
                    End If
                ElseIf DatoObtenido = "GanoRemotoM1GanoM2Iguales" Then
                    ' A tied second hand is stored as the Iguales text, not a name; the first-hand
                    ' winner takes the truco.
                    TexMano2.Text = Iguales
                    SubPuntosTrucoRemoto(TexJugador)
                    If FinJuego = False Then
                        FrmFinRondaRemoto.EqtMensaje.Text = "En menos de tres manos!! Le ganaste el truco a " & Trim(EqtPC.Text) & ". Presiona el botón deseado, que terminó la ronda.."
                        FrmFinRondaRemoto.ShowDialog()
                        SubProximaRondaRemoto()
                    End If
                ElseIf DatoObtenido = "GanoLocalM1GanoM2Iguales" Then
                    TexMano2.Text = Iguales
                    SubPuntosTrucoRemoto(TexComputadora)
                    If FinJuego = False Then
                        FrmFinRondaRemoto.EqtMensaje.Text = "Jua Jua!! ¡Perdiste sin llegar a tercera! " & Trim(EqtPC.Text) & " te ganó el truco. Presiona el botón deseado, que terminó la ronda.."
                        FrmFinRondaRemoto.ShowDialog()
                        SubProximaRondaRemoto()
                    End If
                ElseIf DatoObtenido = "GanoRemotoM1M2CadaUnoM3Gano" Then
                    ' Each player won one of the first two hands, so the third-hand label records
                    ' the winner.
                    TexMano3.Text = JugadorActivo
                    SubPuntosTrucoRemoto(TexJugador)
                    If FinJuego = False Then
                        FrmFinRondaRemoto.EqtMensaje.Text = "Winner!! Le ganaste el truco a " & Trim(EqtPC.Text) & ". Presiona el botón deseado, que terminó la ronda.."
                        FrmFinRondaRemoto.ShowDialog()
                        SubProximaRondaRemoto()
                    End If
                ElseIf DatoObtenido = "GanoRemotoM1GanoM3Iguales" Then
                    ' A tied third hand falls back to whoever won the first, as the dialog text
                    ' states.
                    TexMano3.Text = Iguales
                    SubPuntosTrucoRemoto(TexJugador)
                    If FinJuego = False Then
                        FrmFinRondaRemoto.EqtMensaje.Text = "Por poco!! Ganaste el truco por primera. Presiona el botón deseado, que terminó la ronda.."
                        FrmFinRondaRemoto.ShowDialog()
                        SubProximaRondaRemoto()
                    End If
                ElseIf DatoObtenido = "GanoRemotoM1M2M3IgualesMano" Then
                    ' All three hands tied; the result goes to the player who was mano, here the
                    ' receiver.
                    TexMano3.Text = Iguales
                    SubPuntosTrucoRemoto(TexJugador)
                    If FinJuego = False Then
                        FrmFinRondaRemoto.EqtMensaje.Text = "Con suerte cualquiera!! Le ganaste el truco a " & Trim(EqtPC.Text) & " por mano. Presiona el botón deseado, que terminó la ronda.."
                        FrmFinRondaRemoto.ShowDialog()
                        SubProximaRondaRemoto()
                    End If
                ElseIf DatoObtenido = "GanoLocalM1M2M3IgualesMano" Then
                    ' The same three-way tie, decided for the sender as mano.
                    TexMano3.Text = Iguales
                    SubPuntosTrucoRemoto(TexComputadora)
                    If FinJuego = False Then
                        FrmFinRondaRemoto.EqtMensaje.Text = "Esta vez no tuviste suerte. Perdiste el truco. Presiona el botón deseado, que terminó la ronda.."
                        FrmFinRondaRemoto.ShowDialog()
                        SubProximaRondaRemoto()
                    End If
                ElseIf DatoObtenido = "GanoLocalM1GanoM3Iguales" Then
                    TexMano3.Text = Iguales
                    SubPuntosTrucoRemoto(TexComputadora)
                    If FinJuego = False Then
                        FrmFinRondaRemoto.EqtMensaje.Text = "Otra vez será. " & Trim(EqtPC.Text) & " te ganó el truco por primera. Presiona el botón deseado, que terminó la ronda.."
                        FrmFinRondaRemoto.ShowDialog()
                        SubProximaRondaRemoto()
                    End If
                ElseIf DatoObtenido = "GanoLocalM1M2CadaUnoM3Gano" Then
                    ' Third-hand win by the sender after the first two were split.
                    TexMano3.Text = EqtPC.Text
                    SubPuntosTrucoRemoto(TexComputadora)
                    If FinJuego = False Then
                        FrmFinRondaRemoto.EqtMensaje.Text = "Je Je!! " & Trim(EqtPC.Text) & " te ganó el truco. Presiona el botón deseado, que terminó la ronda.."
                        FrmFinRondaRemoto.ShowDialog()
                        SubProximaRondaRemoto()
                    End If
                ElseIf DatoObtenido = "GanoRemotoCantoTrucoNoQuerido" Then
                    ' A refused truco changes no hand label; only the points are credited.
                    SubPuntosTrucoRemoto(TexJugador)
                    If FinJuego = False Then
                        FrmFinRondaRemoto.EqtMensaje.Text = "Je Je!! " & Trim(EqtPC.Text) & " no aceptó el canto. Presiona el botón deseado, que terminó la ronda.."
                        FrmFinRondaRemoto.ShowDialog()
                        SubProximaRondaRemoto()
                    End If
                ElseIf DatoObtenido = "JugadorSeFueAlMazo" Then
                    ' Unlike the other result branches, the dialog here is shown before FinJuego
                    ' is tested, and ValorTruco is added to TexJugador afterwards. Str puts a
                    ' leading space before non-negative numbers, and Val ignores that space when
                    ' the box is read back.
                    SubPuntosTrucoMazoRemoto(ValorTruco)
                    FrmFinRondaRemoto.EqtMensaje.Text = Trim(EqtPC.Text) & " se fue al mazo!! Parece que no puede jugar sin cartas. Je Je!!" & Chr(13) & Chr(10) & " Presiona el botón deseado, que terminó la ronda.."
                    FrmFinRondaRemoto.ShowDialog()

                    TexJugador.Text = Str(Val(TexJugador.Text) + ValorTruco)
                    If FinJuego = False Then
                        SubProximaRondaRemoto()
                    End If

                    'Se realizó la jugada remota de la primera mano
                ElseIf DatoObtenido = "JugarRemotoMano1" Then
                    ' The first-hand follow-up is matched only as the whole message, while the
                    ' second- and third-hand ones below match a prefix and pass the full text on,
                    ' extra characters included.
                    SubJugarRemotoMano1(DatoObtenido)
                    'Se realizó la jugada remota de la segunda mano
                ElseIf Microsoft.VisualBasic.Left(DatoObtenido, 16) = "JugarRemotoMano2" Then
                    SubJugarRemotoMano2(DatoObtenido)
                    'Se realizó la jugada remota de la tercera mano
                ElseIf Microsoft.VisualBasic.Left(DatoObtenido, 16) = "JugarRemotoMano3" Then
                    SubJugarRemotoMano3(DatoObtenido)

                ElseIf DatoObtenido = "CantoTrucoAlRemoto" Then
                    ' Each truco level reaches the same prompt and differs only in the text shown.
                    SubCantoTrucoRemoto("¡Truco!")

                ElseIf DatoObtenido = "CantoReTrucoAlRemoto" Then
                    SubCantoTrucoRemoto("¡Re-Truco!")

                ElseIf DatoObtenido = "CantoVale4AlRemoto" Then
                    SubCantoTrucoRemoto("¡Vale 4!")

                ElseIf DatoObtenido = "Querer¡¡Truco!!" Then
                    ' The other player accepted. Retruque decides who moves next. If it is False,
                    ' this side continues, and the status depends on whether BtnMazo is enabled.
                    ' If it is True, the flag is cleared and "LuegoTrucoActivarCartas" tells the
                    ' other side to enable its cards; that message is handled at 418.
                    SubMensajeSonoro("menu")
                    CantoTruco = "Truco"
                    QuienCantaTruco = EqtPC.Text
                    BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
                    SubLlamarMensaje("¡¡" & Trim(EqtPC.Text) & " aceptó el Truco!!", "E")
                    If Retruque = False Then
                        'Habilitamos sólo lo que se puede realizar
                        If BtnMazo.Enabled Then
                            BarraEstado.Items.Item(0).Text = "Tienes que cantar o jugar una carta, haciendo click sobre ella, o con los Btnes habilitados"
                        Else
                            SubMensajeEstadoEsperarMensaje()
                        End If
                    Else
                        BarraEstado.Items(0).Text = "Debes esperar que " & Trim(EqtPC.Text) & " haga su jugada"
                        Retruque = False
                        SubEnviarRemoto("LuegoTrucoActivarCartas")
                    End If

                ElseIf DatoObtenido = "Querer¡¡Re-Truco!!" Then
                    SubMensajeSonoro("menu")
                    ' Same flow as the accepted Truco, one level higher.
                    CantoTruco = "Re-Truco"
                    QuienCantaTruco = EqtPC.Text
                    BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
                    SubLlamarMensaje(Trim(EqtPC.Text) & " aceptó el Re-Truco!!", "E")
                    If Retruque = False Then
                        'Habilitamos sólo lo que se puede realizar
                        If BtnMazo.Enabled Then
                            BarraEstado.Items.Item(0).Text = "Tienes que cantar o jugar una carta, haciendo click sobre ella, o con los Btnes habilitados"
                        Else
                            SubMensajeEstadoEsperarMensaje()
                        End If
                    Else
                        BarraEstado.Items(0).Text = "Debes esperar que " & Trim(EqtPC.Text) & " haga su jugada"
                        Retruque = False
                        SubEnviarRemoto("LuegoTrucoActivarCartas")
                    End If

                ElseIf DatoObtenido = "Querer¡¡Vale 4!!" Then
                    SubMensajeSonoro("menu")
                    ' This level stores the Vale4 value, while the two lower levels store literal
                    ' text.
                    CantoTruco = Vale4
                    QuienCantaTruco = EqtPC.Text
                    BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
                    SubLlamarMensaje(Trim(EqtPC.Text) & " aceptó el Vale 4!!", "E")
                    If Retruque = False Then
                        'Habilitamos sólo lo que se puede realizar
                        If BtnMazo.Enabled Then
                            BarraEstado.Items.Item(0).Text = "Tienes que cantar o jugar una carta, haciendo click sobre ella, o con los Btnes habilitados"
                        Else
                            SubMensajeEstadoEsperarMensaje()
                        End If
                    Else
                        BarraEstado.Items(0).Text = "Debes esperar que " & Trim(EqtPC.Text) & " haga su jugada"
                        Retruque = False
                        SubEnviarRemoto("LuegoTrucoActivarCartas")
                    End If

                ElseIf DatoObtenido = "RetrucaReTruco" Then
                    ' The other player answered a call with a raise. CantoTruco is set to the
                    ' level being raised from, and Retruque is flipped, so two raises in a row
                    ' leave it False again.
                    CantoTruco = "Truco"
                    If Retruque = True Then
                        Retruque = False
                    Else
                        Retruque = True
                    End If
                    SubCantoTrucoRemoto("¡Re-Truco!")

                ElseIf DatoObtenido = "RetrucaVale4" Then
                    ' Same toggling as RetrucaReTruco, one level higher.
                    CantoTruco = "Re-Truco"
                    If Retruque = True Then
                        Retruque = False
                    Else
                        Retruque = True
                    End If
                    SubCantoTrucoRemoto("¡Vale 4!")

                ElseIf DatoObtenido = "LuegoTrucoActivarCartas" Then
                    ' Sent by a player whose raise was accepted at 359; this side's cards and
                    ' truco buttons become active again.
                    SubActivarCartas()
                    BarraEstado.Items.Item(0).Text = "Tienes que cantar o jugar una carta, haciendo click sobre ella, o con los Btnes habilitados"
                    SubActivarBtnTruco()

                ElseIf Microsoft.VisualBasic.Left(DatoObtenido, 19) = "CantoEnvidoAlRemoto" Then
                    ' Any text after the 19-character prefix marks the call as taking priority.
                    ' TextoPrimero then adds "Primero está " to the prompt, and
                    ' CantoTantoPrimeroJugador is set. A bare prefix shows just "¡Envido!",
                    ' because TextoPrimero starts empty.
                    ComoSeCantoTanto = "Envido"
                    If Len(DatoObtenido) > 19 Then
                        TextoPrimero = "Primero está "
                        CantoTantoPrimeroJugador = True
                    End If
                    SubCantoTantoRemoto(TextoPrimero & "¡Envido!")

                ElseIf Microsoft.VisualBasic.Left(DatoObtenido, 23) = "CantoRealEnvidoAlRemoto" Then
                    ' Same priority marker as Envido, tested after the 23-character prefix.
                    ComoSeCantoTanto = "Real Envido"
                    If Len(DatoObtenido) > 23 Then
                        TextoPrimero = "Primero está "
                        CantoTantoPrimeroJugador = True
                    End If
                    SubCantoTantoRemoto(TextoPrimero & "¡Real Envido!")

                ElseIf Microsoft.VisualBasic.Left(DatoObtenido, 24) = "CantoFaltaEnvidoAlRemoto" Then
                    ' Same priority marker, tested after the 24-character prefix.
                    ComoSeCantoTanto = "Falta Envido"
                    If Len(DatoObtenido) > 24 Then
                        TextoPrimero = "Primero está "
                        CantoTantoPrimeroJugador = True
                    End If
                    SubCantoTantoRemoto(TextoPrimero & "¡Falta Envido!")

                ElseIf DatoObtenido = "AceptoTantoCantaLocal" Then
                    ' The other player accepted and this player is mano, so this player must state
                    ' a tanto first.
                    SubQueCantoTanto()
                    SubIngresarTantoJugadorRemoto("Aceptó. Eres mano, debes cantar primero.")

                ElseIf Microsoft.VisualBasic.Left(DatoObtenido, 5) = "Tanto" Then
                    ' Two forms: a long one, where the number starts after character 10, and a
                    ' short one, where it starts after character 5. Worked example: "Tanto27" has
                    ' length 7, so Desde is 5 and Right returns "27". A 12-character message gives
                    ' Desde 10 and the last 2 characters. The form also picks the wording below:
                    ' only the short one says "Aceptó". A number above 255 or any non-digit ends
                    ' in the Catch.
                    SubQueCantoTanto()
                    If Len(DatoObtenido) > 9 Then
                        Desde = 10
                    Else
                        Desde = 5
                    End If
                    ValorTantoCompuDicho = CByte(Microsoft.VisualBasic.Right(DatoObtenido, Len(DatoObtenido) - Desde))
                    ' Singular "punto" only for 0 or 1.
                    If ValorTantoCompuDicho = 0 Or ValorTantoCompuDicho = 1 Then
                        StrOpcFlor = " punto"
                    Else
                        StrOpcFlor = " puntos"
                    End If

                    If Len(DatoObtenido) > 9 Then
                        StrNombreConPuntos = Trim(EqtPC.Text) & " dijo tener: " & ValorTantoCompuDicho & StrOpcFlor & ". ¿Son buenas?"
                    Else
                        StrNombreConPuntos = Trim(EqtPC.Text) & " Aceptó. dijo tener: " & ValorTantoCompuDicho & StrOpcFlor & ". ¿Son buenas?"
                    End If

                    ' If the player concedes, the other side is told it won; there this message is
                    ' handled at 478, and this side shows the other player as winner. Otherwise
                    ' the player enters their own tanto to compare.
                    If FnLlamarPregunta(StrNombreConPuntos) = True Then
                        SubEnviarRemoto("GanoTantoRemoto")
                        SubAvisoGanadorCompuRemoto("")
                    Else
                        SubIngresarTantoJugadorRemoto("Bien!! Ingresa tu tanto.")
                    End If

                ElseIf DatoObtenido = "GanoTantoRemoto" Then
                    ' Sent by a player who conceded at 472; this side shows itself as tanto
                    ' winner.
                    SubAvisoGanadorJugadorRemoto("")

                ElseIf Microsoft.VisualBasic.Left(DatoObtenido, 22) = "GanoTantoLocalNoBuenas" Then
                    ' The sender won. Its tanto value follows the 22-character prefix and is kept
                    ' so the winner notice can show it.
                    ValorTantoCompuDicho = CByte(Microsoft.VisualBasic.Right(DatoObtenido, Len(DatoObtenido) - 22))
                    SubAvisoGanadorCompuRemoto("")

                ElseIf Microsoft.VisualBasic.Left(DatoObtenido, 26) = "GanoTantoLocalManoNoBuenas" Then
                    ' Same as the previous branch, but won by being mano; the notice adds " por
                    ' mano".
                    ValorTantoCompuDicho = CByte(Microsoft.VisualBasic.Right(DatoObtenido, Len(DatoObtenido) - 26))
                    SubAvisoGanadorCompuRemoto(" por mano")

                ElseIf Microsoft.VisualBasic.Left(DatoObtenido, 23) = "GanoTantoRemotoNoBuenas" Then
                    ' The receiver won. The number after the prefix is stored the same way before
                    ' the notice.
                    ValorTantoCompuDicho = CByte(Microsoft.VisualBasic.Right(DatoObtenido, Len(DatoObtenido) - 23))
                    SubAvisoGanadorJugadorRemoto("")

                ElseIf Microsoft.VisualBasic.Left(DatoObtenido, 27) = "GanoTantoRemotoManoNoBuenas" Then
                    ' The receiver won by being mano.
                    ValorTantoCompuDicho = CByte(Microsoft.VisualBasic.Right(DatoObtenido, Len(DatoObtenido) - 27))
                    SubAvisoGanadorJugadorRemoto(" por mano")

                ElseIf DatoObtenido = "NoQuisoTanto" Then
                    ' The tanto form is hidden with MensajeCerrar cleared before the message.
                    ' SubQueNoCantoTanto then credits the declined tanto through TexJugador, and
                    ' play resumes.
                    MensajeCerrar = False : FrmTantoRemoto.Visible = False
                    SubLlamarMensaje("Tuviste suerte!? " & Trim(EqtPC.Text) & " no quiso el tanto en juego.", "E")
                    SubQueNoCantoTanto(TexJugador)
                    SubContinuarJuego()

                ElseIf DatoObtenido = "ReTantoEnvidoEnvido" Then
                    ' An Envido Envido recall replaces the stored call. Real Envido and Falta
                    ' Envido append to it instead, so the text grows, for example "Envido" becomes
                    ' "Envido Real Envido".
                    ComoSeCantoTanto = "Envido Envido"
                    SubCantoTantoRemoto("Jua Jua!! " & Trim(EqtPC.Text) & " te recanta Envido. ¿Aceptas?")

                ElseIf DatoObtenido = "ReTantoRealEnvido" Then
                    ComoSeCantoTanto = ComoSeCantoTanto & " Real Envido"
                    SubCantoTantoRemoto("Je Je!! " & Trim(EqtPC.Text) & " te recanta Real Envido. ¿Aceptas?")

                ElseIf DatoObtenido = "ReTantoFaltaEnvido" Then
                    ComoSeCantoTanto = ComoSeCantoTanto & " Falta Envido"
                    SubCantoTantoRemoto("Upp!! " & Trim(EqtPC.Text) & " te recanta Falta Envido. ¿Aceptas?")

                ElseIf DatoObtenido = "ActivarBtnesFinRondaRemoto" Then
                    ' The end-of-round form's buttons are enabled only while that form is flagged
                    ' open.
                    If MensajeCerrar = True Then
                        With FrmFinRondaRemoto
                            .BtnMesa.Enabled = True
                            .BtnMostrarCarta.Enabled = True
                            .EqtEsperarTanto.Visible = False
                        End With
                    End If

                ElseIf Microsoft.VisualBasic.Left(DatoObtenido, 18) = "CorrectoCantoTanto" Then
                    ' The saved Top is restored after the cards and the message have been shown,
                    ' so the end-of-round form ends where it was. The other player's slots 4-6 are
                    ' then hidden again. The points follow the 18-character prefix:
                    ' "CorrectoCantoTanto4" adds 4 to TexComputadora, but only while the match is
                    ' still running.
                    NoActivarCartasPorTantoOFlor = False
                    If MensajeCerrar = True Then
                        PosicionActivada = FrmFinRondaRemoto.Top
                    End If
                    SubMostrarCartasTantoRemoto()
                    SubLlamarMensaje("Excelente!! " & Trim(EqtPC.Text) & " cantó correctamente el tanto.", "E")
                    If MensajeCerrar = True Then
                        FrmFinRondaRemoto.Top = PosicionActivada
                    End If
                    Carta(CartasRepartidas(4)).Visible = False
                    Carta(CartasRepartidas(5)).Visible = False
                    Carta(CartasRepartidas(6)).Visible = False

                    If FinJuego = False Then
                        TexComputadora.Text = Str(Val(TexComputadora.Text) + Val(Microsoft.VisualBasic.Right(DatoObtenido, Len(DatoObtenido) - 18)))
                    End If

                ElseIf Microsoft.VisualBasic.Left(DatoObtenido, 22) = "MintioCantoTantoNoMesa" Then
                    'Mintió con el tanto cantado: no mostró las cartas
                    NoActivarCartasPorTantoOFlor = False
                    SubLlamarMensaje("Búscate a otro!! " & Trim(EqtPC.Text) & " no mostró las cartas, por lo tanto no certifica el tanto." _
                                    & Chr(13) & Chr(10) & "Ganaste los puntos jugados por el tanto mas 5 puntos mas.", "E")

                    ' The points are read from character 29 on: Right keeps Len - 28 characters,
                    ' so the six characters after the 22-character prefix are skipped.
                    TexJugador.Text = Str(Val(TexJugador.Text) + Val(Microsoft.VisualBasic.Right(DatoObtenido, Len(DatoObtenido) - 28)))

                ElseIf Microsoft.VisualBasic.Left(DatoObtenido, 16) = "MintioCantoTanto" Then
                    ' Layout: the value said sits at 22-24 and the real value at 29-31, both with
                    ' 100 added; for example "127" becomes 27. The points run from character 38.
                    NoActivarCartasPorTantoOFlor = False
                    'Valor dicho del tanto
                    ValorTantoJugadorDicho = CByte(Mid(DatoObtenido, 22, 3)) - 100
                    'Valor verdadero del tanto
                    ValorTantoJugadorLocal = CByte(Mid(DatoObtenido, 29, 3)) - 100
                    ' Singular/plural wording is chosen separately for each of the two values.
                    If ValorTantoJugadorDicho = 0 Or ValorTantoJugadorDicho = 1 Then
                        StrPuntosDicho = " punto"
                    Else
                        StrPuntosDicho = " puntos"
                    End If

                    If ValorTantoJugadorLocal = 0 Or ValorTantoJugadorLocal = 1 Then
                        StrNumeroCartas = " punto!!"
                    Else
                        StrNumeroCartas = " puntos!!"
                    End If

                    SubLlamarMensaje("Búscate a otro!! " & Trim(EqtPC.Text) & " se equivocó en el tanto: Tiene " _
                                    & ValorTantoJugadorDicho & StrPuntosDicho & ", en vez de " & ValorTantoJugadorLocal & StrNumeroCartas & Chr(13) & Chr(10) & "Ganaste los puntos jugados por el tanto mas 5 puntos mas.", "E")

                    TexJugador.Text = Str(Val(TexJugador.Text) + Val(Microsoft.VisualBasic.Right(DatoObtenido, Len(DatoObtenido) - 37)))

                ElseIf DatoObtenido = "ActivarCartas" Then
                    ' A bare request to enable this player's cards once the tanto check is over.
                    SubActivarCartasPorVerificacionTanto()

                ElseIf Microsoft.VisualBasic.Left(DatoObtenido, 21) = "EvitarNoActivarCartas" Then
                    ' Both hold-back flags are cleared. Local cards are enabled only if they were
                    ' held back. The text after the 21-character prefix then picks one follow-up:
                    ' a "CierreConexion" ending closes the link, a "FinalizoJuego" ending ends the
                    ' match without a new game, and "C4" at 22 starts a deal handled like the C4
                    ' branch above. A bare prefix does nothing more.
                    NoActivarCartasPorTantoOFlor = False
                    NoActivarCartasNoAceptoJugadorRemoto = False
                    If NoActivoCartasJugadorLocal = True Then
                        'Activar cartas del jugador local
                        NoActivoCartasJugadorLocal = False
                        SubActivarCartasPorVerificacionTanto()
                    End If

                    'Opción avisar y cerrar
                    If (Len(DatoObtenido) > 21 And Microsoft.VisualBasic.Right(DatoObtenido, 14) = "CierreConexion") Then
                        SubCerrarConexion()

                        'Opción avisar pero no cerrar
                    ElseIf (Len(DatoObtenido) > 21 And Microsoft.VisualBasic.Right(DatoObtenido, 13) = "FinalizoJuego") Then
                        SubFinPartido(False)

                        'Opción continuar el juego
                    ElseIf (Len(DatoObtenido) > 21 And Mid(DatoObtenido, 22, 2) = "C4") Then
                        ' Everything from character 22 is the full C4 deal message, stored exactly
                        ' as the C4 branch would store it.
                        DatoGlobal = Microsoft.VisualBasic.Right(DatoObtenido, Len(DatoObtenido) - 21)
                        If EsperarVerificacion = False Then
                            SubRepartirCartasPendiente()
                        Else
                            RepartirCartasPendiente = True
                        End If
                    End If

                ElseIf Microsoft.VisualBasic.Left(DatoObtenido, 17) = "CantoFlorAlRemoto" Then
                    ' Records the flor call and its caller, with the same priority marker as the
                    ' envido calls when text follows the 17-character prefix.
                    CantoFlor = "Flor"
                    QuienCantoFlor = EqtPC.Text
                    If Len(DatoObtenido) > 17 Then
                        TextoPrimero = "Primero está "
                        CantoTantoPrimeroJugador = True
                    End If
                    SubCantoFloresRemoto(TextoPrimero & "¡¡Flor!!")

                ElseIf DatoObtenido = "FlorAceptada" Then
                    ' The other player accepted this player's flor; no points are handled here and
                    ' play resumes.
                    SubLlamarMensaje(Trim(EqtPC.Text) & " aceptó tu Flor.", "E")
                    SubContinuarJuego()

                ElseIf DatoObtenido = "AceptoFlorCantaLocal" Then
                    ' This player is mano and must state the flor value first.
                    SubCantoTantoFlorRemoto("Aceptó. Eres mano, debes cantar primero.")

                ElseIf Microsoft.VisualBasic.Left(DatoObtenido, 4) = "Flor" Then
                    ' Long form: the number starts after character 9. Short form: after the
                    ' 4-character prefix. Worked example: "Flor32" has length 6, so Desde is 4 and
                    ' the value is 32. As in the tanto branch, the form decides whether the text
                    ' includes "Aceptó".
                    If Len(DatoObtenido) > 9 Then
                        Desde = 9
                    Else
                        Desde = 4
                    End If
                    ValorFlorCompuDicho = CByte(Microsoft.VisualBasic.Right(DatoObtenido, Len(DatoObtenido) - Desde))

                    If Len(DatoObtenido) > 9 Then
                        StrNombreConPuntos = Trim(EqtPC.Text) & " dijo tener: " & ValorFlorCompuDicho & " puntos. ¿Son buenas?"
                    Else
                        StrNombreConPuntos = Trim(EqtPC.Text) & " Aceptó. dijo tener: " & ValorFlorCompuDicho & StrOpcFlor & " puntos. ¿Son buenas?"
                    End If

                    ' On a concession, the reply carries no number; the receiving branch at 647
                    ' reads one only when text follows the prefix.
                    If FnLlamarPregunta(StrNombreConPuntos) = True Then
                        SubEnviarRemoto("GanoFlorRemotoNoBuenas")
                        SubAvisoGanadorCompuRemotoFlor("")
                    Else
                        SubCantoTantoFlorRemoto("Bien!! Ingresa tu tanto.")
                    End If

                ElseIf DatoObtenido = "GeneraFinFlor" Then
                    ' The flor outcome can end the match, so play continues only if FinJuego is
                    ' still False.
                    SubTantoFlorGeneroFinRemoto()

                    If FinJuego = False Then
                        SubContinuarJuego()
                    End If

                ElseIf Microsoft.VisualBasic.Left(DatoObtenido, 22) = "GanoFlorRemotoNoBuenas" Then
                    ' The number is optional here, because the concession reply sent at 634 has
                    ' none.
                    If Len(DatoObtenido) > 22 Then
                        ValorFlorCompuDicho = CByte(Microsoft.VisualBasic.Right(DatoObtenido, Len(DatoObtenido) - 22))
                    End If
                    SubAvisoGanadorJugadorRemotoFlor("")

                ElseIf Microsoft.VisualBasic.Left(DatoObtenido, 26) = "GanoFlorRemotoManoNoBuenas" Then
                    ' Won by being mano; the number after the 26-character prefix is stored for
                    ' the notice.
                    ValorFlorCompuDicho = CByte(Microsoft.VisualBasic.Right(DatoObtenido, Len(DatoObtenido) - 26))
                    SubAvisoGanadorJugadorRemotoFlor(" por mano")

                ElseIf Microsoft.VisualBasic.Left(DatoObtenido, 25) = "GanoFlorLocalManoNoBuenas" Then
                    'Ganador de flor por mano por el local
                    ValorFlorCompuDicho = CByte(Microsoft.VisualBasic.Right(DatoObtenido, Len(DatoObtenido) - 25))
                    SubAvisoGanadorCompuRemotoFlor(" por mano")

                ElseIf Microsoft.VisualBasic.Left(DatoObtenido, 21) = "GanoFlorLocalNoBuenas" Then
                    'Ganador de flor por el local
                    ValorFlorCompuDicho = CByte(Microsoft.VisualBasic.Right(DatoObtenido, Len(DatoObtenido) - 21))
                    SubAvisoGanadorCompuRemotoFlor("")

                ElseIf DatoObtenido = "ReCantoFlorJuegoAlRemoto" Then
                    ' The flor re-calls store the level and caller, then reuse the flor prompt
                    ' with their own text.
                    CantoFlor = "FlorJuego"
                    QuienCantoFlor = EqtPC.Text
                    SubCantoFloresRemoto("Con Flor juego.")

                ElseIf DatoObtenido = "ReCantoFlorContraAlRemoto" Then
                    CantoFlor = "FlorContra"
                    QuienCantoFlor = EqtPC.Text
                    SubCantoFloresRemoto("Contra Flor al juego.")

                ElseIf DatoObtenido = "CantoFlorAchico" Then
                    ' The other player declines the flor. The end-of-match check adds 4 to this
                    ' player's score: with CantidadPuntos 30, a score of 26 gives 30 ≥ 30, so
                    ' SubTantoFlorGeneroFin runs. The flor form is then hidden and the main form
                    ' activated before play resumes.
                    CantoFlor = "FlorAchico"
                    SubLlamarMensaje("Te salvaste!? " & Trim(EqtPC.Text) & " no juega la Flor.", "E")

                    If Val(TexJugador.Text) + 4 >= CantidadPuntos Then
                        SubTantoFlorGeneroFin()
                    End If

                    FrmFloresRemoto.Visible = False
                    Activate()
                    SubContinuarJuego()

                ElseIf Microsoft.VisualBasic.Left(DatoObtenido, 15) = "MintioTantoFlor" Then
                    NoActivarCartasPorTantoOFlor = False
                    ' Same plus-100 layout as the tanto check. The value said is at 21-23, the
                    ' real value at 28-30, and the points run from character 37. Short keeps a
                    ' field below 100 from overflowing when 100 is taken off.
                    ValorFlorJugadorDicho = CShort(Mid(DatoObtenido, 21, 3)) - 100
                    ValorFlorJugadorLocal = CShort(Mid(DatoObtenido, 28, 3)) - 100
                    SubLlamarMensaje("Búscate a otro!! " & Trim(EqtPC.Text) & " se equivocó en la flor: Tiene " & ValorFlorJugadorDicho & " puntos, en vez de " & ValorFlorJugadorLocal & " puntos!!" & Chr(13) & Chr(10) & "Ganaste los puntos jugados por el tanto de la flor mas 5 puntos mas.", "E")
                    TexJugador.Text = Str(Val(TexJugador.Text) + Val(Microsoft.VisualBasic.Right(DatoObtenido, Len(DatoObtenido) - 36)))

                ElseIf Microsoft.VisualBasic.Left(DatoObtenido, 14) = "MintioPaloFlor" Then
                    ' Points are added only when text follows character 20, that is, the
                    ' 14-character prefix plus six more characters.
                    SubLlamarMensaje("Búscate a otro!! " & Trim(EqtPC.Text) & " se equivocó en la flor: No mostró las cartas, o no tiene las tres cartas del mismo palo." & Chr(13) & Chr(10) & "Ganaste los puntos jugados por el tanto de la flor mas 5 puntos mas.", "E")
                    If Len(DatoObtenido) > 20 Then
                        TexJugador.Text = Str(Val(TexJugador.Text) + Val(Microsoft.VisualBasic.Right(DatoObtenido, Len(DatoObtenido) - 20)))
                    End If

                ElseIf Microsoft.VisualBasic.Left(DatoObtenido, 17) = "CorrectoCantoFlor" Then
                    NoActivarCartasPorTantoOFlor = False
                    ' With MostrarCartaFlorRemoto set, the other player's three cards are shown at
                    ' left 17, 191 and 367, top 65. An open end-of-round form is moved down by a
                    ' factor of 1.3, for example Top 200 becomes 260, and put back after the
                    ' message.
                    If MostrarCartaFlorRemoto = True Then
                        'Mostrar las cartas de la flor del otro jugador
                        SubOcultarCartasTantoFlor()
                        If MensajeCerrar = True Then
                            PosicionActivada = FrmFinRondaRemoto.Top
                            FrmFinRondaRemoto.Top = FrmFinRondaRemoto.Top * 1.3
                        End If

                        Carta(CartasRepartidas(4)).Left = 17
                        Carta(CartasRepartidas(4)).Top = 65
                        Carta(CartasRepartidas(4)).Visible = True

                        Carta(CartasRepartidas(5)).Left = 191
                        Carta(CartasRepartidas(5)).Top = 65
                        Carta(CartasRepartidas(5)).Visible = True

                        Carta(CartasRepartidas(6)).Left = 367
                        Carta(CartasRepartidas(6)).Top = 65
                        Carta(CartasRepartidas(6)).Visible = True
                    End If

                    SubLlamarMensaje("Buenisimo!! " & Trim(EqtPC.Text) & " cantó correctamente la flor.", "E")

                    'Restaurar la ventana y ocultar las cartas mostradas
                    If MostrarCartaFlorRemoto = True Then
                        If MensajeCerrar = True Then
                            FrmFinRondaRemoto.Top = PosicionActivada
                        End If
                        Carta(CartasRepartidas(4)).Visible = False
                        Carta(CartasRepartidas(5)).Visible = False
                        Carta(CartasRepartidas(6)).Visible = False
                    End If

                    If Len(DatoObtenido) > 17 And FinJuego = False Then
                        ' The points after the 17-character prefix are optional and are added only
                        ' while the match is still running.
                        TexComputadora.Text = Str(Val(TexComputadora.Text) + Val(Microsoft.VisualBasic.Right(DatoObtenido, Len(DatoObtenido) - 17)))
                    End If

                ElseIf DatoObtenido = "ActivarBtnCartaDespuesTantoFlor" Then
                    ' Gives this player back the cards and the truco and mazo buttons after a
                    ' tanto or flor exchange.
                    SubActivarCartas()
                    BtnTruco.Enabled = True
                    BtnMazo.Enabled = True
                    'Habilitamos sólo lo que se puede realizar
                    BarraEstado.Items.Item(0).Text = "Tienes que cantar o jugar una carta, haciendo click sobre ella, o con los Btnes habilitados"

                ElseIf DatoObtenido = "PuedeComenzarPartido" Then
                    ' The other side reports the settings match, so this player may start with F5
                    ' or the menu.
                    MenuNuevoJuego.Enabled = True
                    BtnNuevoJuego.Enabled = True
                    BarraEstado.Items.Item(0).Text = "Presiona F5, o la opcion ""Nuevo juego"" del menú, si quieres comenzar el juego"

                ElseIf Microsoft.VisualBasic.Left(DatoObtenido, 20) = "PuedeIntentarPartido" Then
                    ' The controls are re-enabled only when EvaluacionActivo or EstadoExperto is
                    ' set. Any text after the 20-character prefix selects the ready message; a
                    ' bare prefix selects the mismatch message.
                    If EvaluacionActivo = True Or EstadoExperto = True Then
                        MenuNuevoJuego.Enabled = True
                        BtnNuevoJuego.Enabled = True
                    End If

                    If Len(DatoObtenido) > 20 Then
                        BarraEstado.Items.Item(0).Text = "Presiona F5, o la opcion ""Nuevo juego"" del menú, si quieres comenzar el juego"
                    Else
                        BarraEstado.Items.Item(0).Text = "Alguno de los datos iniciales del partido no son correctos"
                    End If

                ElseIf DatoObtenido = "DeshabilitarMenuNuevo" Then
                    ' The other player opened the new-player menu, so starting a game here is
                    ' blocked until a later message enables it again.
                    MenuNuevoJuego.Enabled = False
                    BtnNuevoJuego.Enabled = False
                    BarraEstado.Items.Item(0).Text = "El otro jugador ingresó al menú ""Nuevo Jugador"". Espera para comenzar un nuevo juego.."

                ElseIf Microsoft.VisualBasic.Left(DatoObtenido, 13) = "FinalizoJuego" Then
                    ' Any text after the prefix asks SubFinPartido to begin a new game; a bare
                    ' "FinalizoJuego" does not.
                    If Len(DatoObtenido) > 13 Then
                        ComenzarNuevoJuego = True
                    Else
                        ComenzarNuevoJuego = False
                    End If

                    SubFinPartido(ComenzarNuevoJuego)

                ElseIf DatoObtenido = "CierreConexion" Then
                    ' The other player is closing the connection, so this side closes its end.
                    SubCerrarConexion()
                End If
            End If
        End If

        Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException OrElse TypeOf ex Is IndexOutOfRangeException OrElse TypeOf ex Is ArgumentException
            'Error de envio
            SubLlamarMensaje(CmtErrorFatal, "C")
            ' The filter catches only the four parsing-related exception types, so any other
            ' exception is not handled here and leaves this event handler. A caught error is
            ' treated like the transmission-error branches above: the fatal message is shown and
            ' the game ends.
            SubMenuFinJuego(True)
        End Try

    End Sub

End Class
