' Runs the dialog in which the player answers a tanto (envido) call from the computer, and in
' which the computer decides how to answer the player's raises. Button clicks and the Enter key in
' TexCanto lead to the same handlers. These handlers read and write module-level state shared with
' the main TrucoTec form: the call chain in ComoSeCantoTanto, the answer in CantoTanto, the
' computer's tanto in ValorTantoCompu, and running counts of hands, calls and window openings.
' Accepted chains go on to SubCantarTanto, while a declared tanto number goes through
' SubQuienGana, which registers the result and closes the window. On close, the buttons and the
' open flag are reset.
Option Strict Off
Option Explicit On
''' <summary>
''' VentanaTantoAbierta is set on Load and cleared on FormClosed, so it is true only while this
''' window is open.
''' </summary>
Friend Class Tanto
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Called when the player's declared tanto beats the computer's. Each chain checks whether the
    ''' player's score box plus what the chain is worth reaches CantidadPuntos, and if so ends the
    ''' game through SubTantoFlorGeneroFin. No score box is changed here.
    ''' </summary>
    Private Sub SubAvisoGanadorJugador()
        SubLlamarMensaje(Exclamacion & "Por esta vez, Son buenas.", "I")
        QuienGanoTanto = JugadorActivo
        With TrucoTec
            Select Case ComoSeCantoTanto
                Case "Falta Envido", "Envido Falta Envido", "Real Envido Falta Envido", "Envido Real Envido Falta Envido"
                    ' The falta chains add CantidadPuntos minus the computer's score, so the test
                    ' reduces to the player's score being at least the computer's: with
                    ' CantidadPuntos 30, player 22 and computer 25, 22 + 30 - 25 = 27, below 30,
                    ' so the game goes on.
                    If Val(.TexJugador.Text) + CantidadPuntos - Val(.TexComputadora.Text) >= CantidadPuntos Then SubTantoFlorGeneroFin()
                Case "Envido Real Envido"
                    ' Envido Real Envido counts 5, Envido Envido 4, Real Envido 3 and Envido 2.
                    ' With CantidadPuntos 15 and the player on 12, Envido Envido gives 16 and ends
                    ' the game, while Envido gives 14 and does not.
                    If Val(.TexJugador.Text) + 5 >= CantidadPuntos Then SubTantoFlorGeneroFin()
                Case "Envido Envido"
                    If Val(.TexJugador.Text) + 4 >= CantidadPuntos Then SubTantoFlorGeneroFin()
                Case "Real Envido"
                    If Val(.TexJugador.Text) + 3 >= CantidadPuntos Then SubTantoFlorGeneroFin()
                Case "Envido"
                    If Val(.TexJugador.Text) + 2 >= CantidadPuntos Then SubTantoFlorGeneroFin()
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Accepts on the computer's behalf. It records the active player as the one who sang the tanto
    ''' and stores the accepted value in CantoTanto, then hands over to SubCantarTanto, which
    ''' carries the tanto on.
    ''' </summary>
    Private Sub SubCantarQuiero(ByRef ValorCantoTanto As String)
        SubMensajeSonoro("Quiero")
        SubLlamarMensaje(Exclamacion & "¡¡Quiero!! Ahora que harás?", "E")
        QuienCantoTanto = JugadorActivo
        CantoTanto = ValorCantoTanto
        SubCantarTanto()
    End Sub
    ''' <summary>
    ''' Texto must be a whole number, or CInt raises an error. Only a lower number loses outright.
    ''' On a tie the computer wins only when QuienEsMano is "Computadora", so a tie with the player
    ''' as mano goes to the player. The tanto is registered and the window closed whichever branch
    ''' ran.
    ''' </summary>
    Private Sub SubQuienGana(ByRef Texto As String)
        ValorTantoJugadorDicho = CInt(Texto)
        If ValorTantoJugadorDicho < ValorTantoCompu Then
            SubAvisoGanadorCompu("")
        ElseIf ValorTantoJugadorDicho = ValorTantoCompu And QuienEsMano = "Computadora" Then
            SubAvisoGanadorCompu("Por mano ")
        Else
            SubAvisoGanadorJugador()
        End If
        SubRegistroTanto()
        Me.Close()
    End Sub

    Private Sub Tanto_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        VentanaTantoAbierta = True
        ' Offsets the window from the main form's top-left corner by 5% of its size, e.g. a
        ' 1000×600 main form at (100, 50) gives Top 80 and Left 150.
        Me.Top = (TrucoTec.Location.Y + (TrucoTec.Size.Height * 0.05))
        Me.Left = (TrucoTec.Location.X + (TrucoTec.Size.Width * 0.05))
        TrucoTec.BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
        ' Counts openings of this window; BtnFaltaEnvido_Click divides by it in its rush check.
        CantidadEntradaTanto += 1
        ' Flor is offered only when ValorCartaMano1JugadaJugador is 40, flor is switched on in the
        ' menu, nobody has sung flor and the chain is shorter than 13 characters. Single calls
        ' such as "Falta Envido" (12) pass, while any two-call chain such as "Envido Envido" (13)
        ' does not.
        If ValorCartaMano1JugadaJugador = 40 And TrucoTec.MenuFlorSi.Checked = True And QuienCantoFlor = "Nada" And Len(ComoSeCantoTanto) < 13 Then
            BtnFlor.Enabled = True
        Else
            BtnFlor.Enabled = False
        End If
    End Sub

    Private Sub Tanto_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        SubDesactivarBtnTanto()
        ' Height returns to 203 so that on the next opening TexCanto_KeyPress treats the window as
        ' not enlarged and refuses typed numbers until the height exceeds 205 again.
        Me.Height = 203
        SubDesactivarBtnTantoTrucoTec()
        VentanaTantoAbierta = False
    End Sub
    Private Sub TexCanto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TexCanto.KeyPress
        Dim ESinVerReglas As Boolean
        ' Only Enter (character 13) acts. The typed text is trimmed, lowercased and matched
        ' against the answers the buttons offer, and the box is cleared after every Enter whatever
        ' matched.
        If Asc(e.KeyChar) = 13 Then
            ESinVerReglas = True
            ' Typed tanto numbers count only while the window is taller than 205; at the default
            ' 203 each number gets the same reply as a disabled call.
            If Me.Height > 205 Then ESinVerReglas = False
            Select Case Me.TexCanto.Text.ToLower.Trim
                Case "que cantaste?", "¿que cantaste?", "¡¿que cantaste?!", "qué cantaste?!"
                    ' Each typed call reaches its button's handler only when that button is
                    ' enabled, so typing allows no move the buttons would refuse.
                    If BtnQueCantaste.Enabled = True Then
                        BtnQueCantaste_Click(BtnQueCantaste, New System.EventArgs())
                    Else
                        SubTuCantoDesactivado()
                    End If
                Case "quiero"
                    If BtnQuiero.Enabled = True Then
                        BtnQuiero_Click(BtnQuiero, New System.EventArgs())
                    Else
                        SubTuCantoDesactivado()
                    End If
                Case "no quiero"
                    If BtnNoQuiero.Enabled = True Then
                        BtnNoQuiero_Click(BtnNoQuiero, New System.EventArgs())
                    Else
                        SubTuCantoDesactivado()
                    End If
                Case "envido".ToLower
                    If BtnEnvido.Enabled = True Then
                        BtnEnvido_Click(BtnEnvido, New System.EventArgs())
                    Else
                        SubTuCantoDesactivado()
                    End If
                Case "real envido".ToLower
                    If BtnRealEnvido.Enabled = True Then
                        BtnRealEnvido_Click(BtnRealEnvido, New System.EventArgs())
                    Else
                        SubTuCantoDesactivado()
                    End If
                Case "falta envido".ToLower
                    If BtnFaltaEnvido.Enabled = True Then
                        BtnFaltaEnvido_Click(BtnFaltaEnvido, New System.EventArgs())
                    Else
                        SubTuCantoDesactivado()
                    End If
                Case "flor".ToLower
                    If BtnFlor.Enabled = True Then
                        BtnFlor_Click(BtnFlor, New System.EventArgs())
                    Else
                        SubTuCantoDesactivado()
                    End If
                ' These bluff-calling phrases go straight to BtnAnda_Click without checking
                ' whether BtnAnda is enabled.
                Case "anda", "¡anda!", "¡¡anda!!", "anda!", "anda!!", "andá", "¡andá!", "¡¡andá!!", "andá!", "andá!!", "es mentira", "es mentira!", "¡¡es mentira!!", "es mentira!", "es mentira!!"
                    BtnAnda_Click(BtnAnda, New System.EventArgs())
                ' Flor replies, truco calls and plain acknowledgements always get the
                ' disabled-call reply in this window.
                Case "con flor me achico", "con flor juego", "contra flor al juego", "aceptar", "ok", "bien", "truco", "re-truco", "vale 4"
                    SubTuCantoDesactivado()
                Case "0"
                    If ESinVerReglas = True Then
                        SubTuCantoDesactivado()
                    Else
                        ' The specific button is passed as sender because the number handlers take
                        ' the value from the end of sender.ToString(), which for a Button ends
                        ' with its Text.
                        BtnNumeroTanto0_Click(BtnNumeroTanto0, New System.EventArgs())
                    End If
                Case "1"
                    If ESinVerReglas = True Then
                        SubTuCantoDesactivado()
                    Else
                        BtnNumeroTanto0_Click(BtnNumeroTanto1, New System.EventArgs())
                    End If
                Case "2"
                    If ESinVerReglas = True Then
                        SubTuCantoDesactivado()
                    Else
                        BtnNumeroTanto0_Click(BtnNumeroTanto2, New System.EventArgs())
                    End If
                Case "3"
                    If ESinVerReglas = True Then
                        SubTuCantoDesactivado()
                    Else
                        BtnNumeroTanto0_Click(BtnNumeroTanto3, New System.EventArgs())
                    End If
                Case "4"
                    If ESinVerReglas = True Then
                        SubTuCantoDesactivado()
                    Else
                        BtnNumeroTanto0_Click(BtnNumeroTanto4, New System.EventArgs())
                    End If
                Case "5"
                    If ESinVerReglas = True Then
                        SubTuCantoDesactivado()
                    Else
                        BtnNumeroTanto0_Click(BtnNumeroTanto5, New System.EventArgs())
                    End If
                Case "6"
                    If ESinVerReglas = True Then
                        SubTuCantoDesactivado()
                    Else
                        BtnNumeroTanto0_Click(BtnNumeroTanto6, New System.EventArgs())
                    End If
                Case "7"
                    If ESinVerReglas = True Then
                        SubTuCantoDesactivado()
                    Else
                        BtnNumeroTanto0_Click(BtnNumeroTanto7, New System.EventArgs())
                    End If
                Case "20"
                    If ESinVerReglas = True Then
                        SubTuCantoDesactivado()
                    Else
                        BtnNumeroTanto20_Click(BtnNumeroTanto20, New System.EventArgs())
                    End If
                Case "21"
                    If ESinVerReglas = True Then
                        SubTuCantoDesactivado()
                    Else
                        BtnNumeroTanto20_Click(BtnNumeroTanto21, New System.EventArgs())
                    End If
                Case "22"
                    If ESinVerReglas = True Then
                        SubTuCantoDesactivado()
                    Else
                        BtnNumeroTanto20_Click(BtnNumeroTanto22, New System.EventArgs())
                    End If
                Case "23"
                    If ESinVerReglas = True Then
                        SubTuCantoDesactivado()
                    Else
                        BtnNumeroTanto20_Click(BtnNumeroTanto23, New System.EventArgs())
                    End If
                Case "24"
                    If ESinVerReglas = True Then
                        SubTuCantoDesactivado()
                    Else
                        BtnNumeroTanto20_Click(BtnNumeroTanto24, New System.EventArgs())
                    End If
                Case "25"
                    If ESinVerReglas = True Then
                        SubTuCantoDesactivado()
                    Else
                        BtnNumeroTanto20_Click(BtnNumeroTanto25, New System.EventArgs())
                    End If
                Case "26"
                    If ESinVerReglas = True Then
                        SubTuCantoDesactivado()
                    Else
                        BtnNumeroTanto20_Click(BtnNumeroTanto26, New System.EventArgs())
                    End If
                Case "27"
                    If ESinVerReglas = True Then
                        SubTuCantoDesactivado()
                    Else
                        BtnNumeroTanto20_Click(BtnNumeroTanto27, New System.EventArgs())
                    End If
                Case "28"
                    If ESinVerReglas = True Then
                        SubTuCantoDesactivado()
                    Else
                        BtnNumeroTanto20_Click(BtnNumeroTanto28, New System.EventArgs())
                    End If
                Case "29"
                    If ESinVerReglas = True Then
                        SubTuCantoDesactivado()
                    Else
                        BtnNumeroTanto29_Click(BtnNumeroTanto29, New System.EventArgs())
                    End If
                Case "30"
                    If ESinVerReglas = True Then
                        SubTuCantoDesactivado()
                    Else
                        BtnNumeroTanto29_Click(BtnNumeroTanto30, New System.EventArgs())
                    End If
                Case "31"
                    If ESinVerReglas = True Then
                        SubTuCantoDesactivado()
                    Else
                        BtnNumeroTanto29_Click(BtnNumeroTanto31, New System.EventArgs())
                    End If
                Case "32"
                    If ESinVerReglas = True Then
                        SubTuCantoDesactivado()
                    Else
                        BtnNumeroTanto29_Click(BtnNumeroTanto32, New System.EventArgs())
                    End If
                Case "33"
                    If ESinVerReglas = True Then
                        SubTuCantoDesactivado()
                    Else
                        BtnNumeroTanto29_Click(BtnNumeroTanto33, New System.EventArgs())
                    End If
                Case Else
                    ' Any other text goes to SubLecturaEscritura, already lowercased and trimmed.
                    SubLecturaEscritura(Me.TexCanto.Text.ToLower.Trim)
            End Select
            Me.TexCanto.Clear()
        End If
    End Sub

    Private Sub BtnAnda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAnda.Click
        ' Calling the bluff only matters against "Envidito": the computer marks it as detected and
        ' the window closes. Against a real call the window stays open for another answer.
        If ComoSeCantoTanto = "Envidito" Then
            CantoTanto = "EnviditoSeDioCuenta"
            SubLlamarMensaje(Exclamacion & "No te agarro mas!! ¿O si?", "E")
            Me.Close()
        Else
            SubMensajeSonoro("Ehh")
            SubLlamarMensaje(Exclamacion & "Ehh!! Estoy hablando en serio.", "E")
        End If
    End Sub
    Private Sub BtnQuiero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQuiero.Click
        ' Maps the chain on the table to the value being accepted: every chain ending in Falta
        ' Envido is accepted as "Falta Envido", and both real envido chains as "Real Envido".
        Select Case ComoSeCantoTanto
            Case "Falta Envido", "Envido Falta Envido", "Real Envido Falta Envido", "Envido Real Envido Falta Envido"
                CantoTanto = "Falta Envido"
            Case "Real Envido", "Envido Real Envido"
                CantoTanto = "Real Envido"
            Case "Envido"
                CantoTanto = "Envido"
            Case "Envidito"
                ' Accepting the computer's "Envidito" records it as wanted, answers with a remark
                ' and closes the window.
                CantoTanto = "EnviditoQuerido"
                SubMensajeSonoro("Ehh")
                SubLlamarMensaje(Exclamacion & "Ehh!! Estás cargado, solo era envidito!! Lo tendré en cuenta. ¿Mientes?", "E")
                Me.Close()
        End Select
        SubCantarTanto()
    End Sub
    Private Sub BtnNoQuiero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNoQuiero.Click
        With TrucoTec
            ' The chain decides how close to CantidadPuntos the computer's score must be for the
            ' refusal to end the game.
            Select Case ComoSeCantoTanto
                Case "Falta Envido", "Real Envido", "Envido"
                    ' Refusal gives the computer 1, 2, 3 or 5 points depending on the chain, and
                    ' only checks for game end.
                    If Val(.TexComputadora.Text) + 1 >= CantidadPuntos Then SubTantoFlorGeneroFin()
                Case "Envido Real Envido", "Envido Falta Envido", "Envido Envido"
                    If Val(.TexComputadora.Text) + 2 >= CantidadPuntos Then SubTantoFlorGeneroFin()
                Case "Real Envido Falta Envido"
                    If Val(.TexComputadora.Text) + 3 >= CantidadPuntos Then SubTantoFlorGeneroFin()
                Case "Envido Real Envido Falta Envido"
                    If Val(.TexComputadora.Text) + 5 >= CantidadPuntos Then SubTantoFlorGeneroFin()
                Case "Envidito"
                    ' Refusing an Envidito triggers no game-end check; it is only recorded in
                    ' CantoTanto with a remark.
                    CantoTanto = "EnviditoNoQuerido"
                    SubLlamarMensaje(Exclamacion & "Gracias!! Era solo envidito. Lo tendré en cuenta!! Mientes?", "E")
            End Select
        End With
        ' The window closes after every refusal, whatever the chain.
        Me.Close()
    End Sub
    Private Sub BtnEnvido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEnvido.Click
        ' Any raise over "Envidito" records the bluff as answered with that raise and closes the
        ' window without a counter-decision.
        If ComoSeCantoTanto = "Envidito" Then
            CantoTanto = "EnviditoQueridoEnvido"
            SubMensajeSonoro("Ehh")
            SubLlamarMensaje(Exclamacion & "Ehh!! Estás cargado, solo era envidito!! Lo tendré en cuenta. ¿Mientes?", "E")
            Me.Close()
        Else
            ' The raise is recorded as the two-call chain "Envido Envido", which
            ' SubAvisoGanadorJugador counts as 4. For the same reason, the tests below require the
            ' player to be more than 4 points short of CantidadPuntos.
            ComoSeCantoTanto = "Envido Envido"
            ' First tier, for a player who has called tanto in at least 90% of hands over at least
            ' four hands. With 10 hands and 9 calls, 9 >= 10 * 0.9 holds, and the computer accepts
            ' any tanto from 7 to 26 after a remark. The last comparison is evaluated as
            ' (CantidadPuntos - 4 > score) = True.
            If ValorTantoCompu > 6 And ValorTantoCompu < 27 And CantidadManos >= 4 And CantidadCantoTanto >= CantidadManos * 0.9 And CantidadPuntos - 4 > Val(TrucoTec.TexJugador.Text) = True Then
                SubCantoApure()
                SubCantarQuiero("Envido Envido")
            Else
                ' Second tier at 60%, e.g. 6 calls in 10 hands. The computer accepts outright from
                ' 25; below that, Rnd() gives a 50% chance to accept, and otherwise
                ' SubVerificarTantoPorPuntos decides.
                If CantidadManos >= 4 And CantidadCantoTanto >= CantidadManos * 0.6 And CantidadPuntos - 4 > Val(TrucoTec.TexJugador.Text) = True Then
                    SubCantoFacil()
                    Select Case ValorTantoCompu
                        Case Is < 25
                            If Rnd() < 0.5 And Val(TrucoTec.TexJugador.Text) < CantidadPuntos - 4 Then
                                SubCantarQuiero("Envido Envido")
                            Else
                                SubVerificarTantoPorPuntos()
                            End If
                        Case 25 To 33
                            SubCantarQuiero("Envido Envido")
                    End Select
                Else
                    ' Against a player who calls less often, a tanto under 27 is accepted only 40%
                    ' of the time, and 27 to 33 always.
                    Select Case ValorTantoCompu
                        Case Is < 27
                            If Rnd() < 0.4 And Val(TrucoTec.TexJugador.Text) < CantidadPuntos - 4 Then
                                SubCantarQuiero("Envido Envido")
                            Else
                                SubVerificarTantoPorPuntos()
                            End If
                        Case 27 To 33
                            SubCantarQuiero("Envido Envido")
                    End Select
                End If
            End If
        End If
    End Sub
    Private Sub BtnRealEnvido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRealEnvido.Click
        If ComoSeCantoTanto = "Envidito" Then
            CantoTanto = "EnviditoQueridoRealEnvido"
            SubMensajeSonoro("Ehh")
            SubLlamarMensaje(Exclamacion & "Ehh!! Estás cargado, solo era envidito!! Lo tendré en cuenta. ¿Mientes?", "E")
            Me.Close()
        Else
            ' Same three tiers as BtnEnvido_Click, shifted for a chain worth 5. The player must be
            ' more than 5 short of CantidadPuntos, and the first tier covers tanto 7 to 27. The
            ' lower tiers accept outright from 26 and 28, and below that accept at random 60% and
            ' 30% of the time. Acceptance is recorded as "Real Envido".
            ComoSeCantoTanto = "Envido Real Envido"
            If ValorTantoCompu > 6 And ValorTantoCompu < 28 And CantidadManos >= 4 And CantidadCantoTanto >= CantidadManos * 0.9 And CantidadPuntos - 5 > Val(TrucoTec.TexJugador.Text) = True Then
                SubCantoApure()
                SubCantarQuiero("Real Envido")
            Else
                If CantidadManos >= 4 And CantidadCantoTanto >= CantidadManos * 0.6 And CantidadPuntos - 5 > Val(TrucoTec.TexJugador.Text) = True Then
                    SubCantoFacil()
                    Select Case ValorTantoCompu
                        Case Is < 26
                            If Rnd() < 0.6 And Val(TrucoTec.TexJugador.Text) < CantidadPuntos - 5 Then
                                SubCantarQuiero("Real Envido")
                            Else
                                SubVerificarTantoPorPuntos()
                            End If
                        Case 26 To 33
                            SubCantarQuiero("Real Envido")
                    End Select
                Else
                    Select Case ValorTantoCompu
                        Case Is < 28
                            If Rnd() < 0.3 And Val(TrucoTec.TexJugador.Text) < CantidadPuntos - 5 Then
                                SubCantarQuiero("Real Envido")
                            Else
                                SubVerificarTantoPorPuntos()
                            End If
                        Case 28 To 33
                            SubCantarQuiero("Real Envido")
                    End Select
                End If
            End If
        End If
    End Sub
    Private Sub BtnFaltaEnvido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFaltaEnvido.Click
        Dim LimiteApuroFalta As Byte
        ' Counted before the Envidito check, so a falta raised over an Envidito also counts
        ' towards the rush ratio below.
        CantidadFaltaEnvido += 1
        If ComoSeCantoTanto = "Envidito" Then
            CantoTanto = "EnviditoQueridoFaltaEnvido"
            SubMensajeSonoro("Ehh")
            SubLlamarMensaje(Exclamacion & "Ehh!! Estás cargado, solo era envidito!! Lo tendré en cuenta. ¿Mientes?", "E")
            Me.Close()
        Else
            ' The falta is appended to the chain on the table, e.g. "Envido" becomes "Envido Falta
            ' Envido" and "Real Envido" becomes "Real Envido Falta Envido". These are the forms
            ' that BtnQuiero_Click, BtnNoQuiero_Click and SubAvisoGanadorJugador match.
            ComoSeCantoTanto = ComoSeCantoTanto & " Falta Envido"
            ' Rush check: after more than four openings of this window, a falta rate above 35%
            ' makes the computer accept regardless of its tanto. With 10 openings and 4 faltas, 4
            ' / 10 = 0.4 passes; "/" gives a fractional result, so 3 of 10 (0.3) does not.
            If CantidadEntradaTanto > 4 And (CantidadFaltaEnvido / CantidadEntradaTanto) > 0.35 Then
                SubMensajeSonoro("Quiero")
                SubLlamarMensaje(Exclamacion & "Estás apurando?..¡¡Quiero!!", "I")
                ' Accepts inline rather than through SubCantarQuiero, so the buttons are disabled
                ' and EqtTanto's text cleared before SubCantarTanto runs.
                SubDesactivarBtnTanto()
                QuienCantoTanto = JugadorActivo
                CantoTanto = "Falta Envido"
                EqtTanto.Text = ""
                SubCantarTanto()
            Else
                ' Against a frequent caller the computer accepts from 25, otherwise only from 29.
                ' Below the threshold, SubVerificarTantoPorPuntos decides, with no random element.
                If CantidadManos >= 4 And CantidadCantoTanto >= CantidadManos * 0.6 Then
                    SubCantoFacil()
                    LimiteApuroFalta = 25
                Else
                    LimiteApuroFalta = 29
                End If
                Select Case ValorTantoCompu
                    Case Is < LimiteApuroFalta
                        SubVerificarTantoPorPuntos()
                    Case Is >= LimiteApuroFalta
                        SubCantarQuiero("Falta Envido")
                End Select
            End If
        End If
    End Sub
    Private Sub BtnFlor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFlor.Click
        ' Over an Envidito the flor is only answered with a remark; otherwise the main form's own
        ' flor handler takes the call. The window closes in both cases.
        If ComoSeCantoTanto = "Envidito" Then
            CantoTanto = "EnviditoQueridoFlor"
            SubMensajeSonoro("Ehh")
            SubLlamarMensaje(Exclamacion & "Ehh!! Era envidito, cualquier cosa cantas en su momento. Si puedes y te animas!", "E")
        Else
            TrucoTec.BtnFlor_Click(TrucoTec.BtnFlor, New System.EventArgs())
        End If
        Me.Close()
    End Sub
    Private Sub BtnQueCantaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQueCantaste.Click
        Dim Texto As String
        Dim Tiempo As Date
        SubMensajeSonoro("Ehh")
        ' The last four characters of EqtTanto show whether the computer's line is still the
        ' question ending "ste!"; only then is the call's sound replayed. EqtTanto must hold at
        ' least four characters, or Substring raises an error.
        Texto = Me.EqtTanto.Text.Substring(Me.EqtTanto.Text.Length - 4)
        If Texto = "ste!" Then
            ' This waits on the UI thread until the clock has moved on by two seconds.
            ' The window does not repaint meanwhile.
            Tiempo = Now
            Do Until DateDiff(DateInterval.Second, Tiempo, Now) > 1
            Loop
            ' Chains such as "Envido Envido" or "Real Envido Falta Envido" have no case here and
            ' replay nothing.
            Select Case ComoSeCantoTanto
                Case "Falta Envido", "Envido Falta Envido"
                    SubMensajeSonoro("Falta Envido")
                Case "Real Envido", "Envido Real Envido"
                    SubMensajeSonoro("Real Envido")
                Case "Envido"
                    SubMensajeSonoro("Envido")
                Case "Envidito"
                    SubMensajeSonoro("Envidito")
            End Select
        Else
            SubLlamarMensaje(Exclamacion & "Ehh!! Lo que está en pantalla.", "E")
        End If
    End Sub

    '    Subrutina de los botones numéricos para indicar que tanto tenés
    Private Sub BtnNumeroTanto0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNumeroTanto0.Click, BtnNumeroTanto1.Click, BtnNumeroTanto2.Click, BtnNumeroTanto3.Click, BtnNumeroTanto4.Click, BtnNumeroTanto5.Click, BtnNumeroTanto6.Click, BtnNumeroTanto7.Click
        Dim Texto, Mensaje As String

        ' The digit is the last character of sender.ToString(); 0 and 1 take the singular "punto",
        ' every other digit the plural.
        If CInt(sender.ToString.Substring(sender.ToString.Length - 1)) = 0 Or CInt(sender.ToString.Substring(sender.ToString.Length - 1)) = 1 Then
            Mensaje = " punto?"
        Else
            Mensaje = " puntos?"
        End If
        ' The confirmation depends on the position of "Confirmar tanto/flor" (index 2, sub-item 7).
        ' Reordering the main menu changes which item is read.
        If TrucoTec.MainMenu1.MenuItems.Item(2).MenuItems.Item(7).Checked Then
            Texto = "¿Seguro? ¿Tienes " & sender.ToString.Substring(sender.ToString.Length - 1) & Mensaje
            ' If the player declines the confirmation, nothing is resolved and the window stays
            ' open for another choice.
            If FnLlamarPregunta(Texto) Then SubQuienGana(sender.ToString.Substring(sender.ToString.Length - 1))
        Else
            SubQuienGana(sender.ToString.Substring(sender.ToString.Length - 1))
        End If
    End Sub
    ''' <summary>
    ''' Works like the one-digit handler but reads the last two characters, so each button's text
    ''' must end in two digits.
    ''' </summary>
    Private Sub BtnNumeroTanto20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNumeroTanto20.Click, BtnNumeroTanto21.Click, BtnNumeroTanto22.Click, BtnNumeroTanto23.Click, BtnNumeroTanto24.Click, BtnNumeroTanto25.Click, BtnNumeroTanto26.Click, BtnNumeroTanto27.Click, BtnNumeroTanto28.Click
        Dim Texto As String
        If TrucoTec.MainMenu1.MenuItems.Item(2).MenuItems.Item(7).Checked Then
            Texto = "¿Seguro? ¿Tienes " & sender.ToString.Substring(sender.ToString.Length - 2) & " puntos?"
            If FnLlamarPregunta(Texto) Then SubQuienGana(sender.ToString.Substring(sender.ToString.Length - 2))
        Else
            SubQuienGana(sender.ToString.Substring(sender.ToString.Length - 2))
        End If
    End Sub
    ''' <summary>
    ''' Same as the 20 to 28 handler, covering 29 to 33.
    ''' </summary>
    Private Sub BtnNumeroTanto29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNumeroTanto29.Click, BtnNumeroTanto30.Click, BtnNumeroTanto31.Click, BtnNumeroTanto32.Click, BtnNumeroTanto33.Click
        Dim Texto As String
        If TrucoTec.MainMenu1.MenuItems.Item(2).MenuItems.Item(7).Checked Then
            Texto = "¿Seguro? ¿Tienes " & sender.ToString.Substring(sender.ToString.Length - 2) & " puntos?"
            If FnLlamarPregunta(Texto) Then SubQuienGana(sender.ToString.Substring(sender.ToString.Length - 2))
        Else
            SubQuienGana(sender.ToString.Substring(sender.ToString.Length - 2))
        End If

    End Sub
End Class
