' Runs the computer opponent's calls in a Truco card game and deals each new round.
' SubCerebroEnvido weighs the computer's tanto value, random draws, scores, history counters and
' the active opponent persona to choose an Envidito, Envido, Real Envido or Falta Envido call. The
' call and truco routines swap the persona image, show a modal window from Operacion, then read
' the flags left on Operacion to raise, score or move on. Dealing resets the per-hand state, draws
' six distinct cards, places the player's three and computes both tanto values that the next
' envido decision reads. All shared state lives on Operacion and in the two score text boxes.
Partial Friend Class TrucoTec
    Inherits System.Windows.Forms.Form

    Private Const Vale4 As String = "Vale 4"

    Public WithEvents EqtMensaje As System.Windows.Forms.Label
    Public WithEvents TexMano3 As System.Windows.Forms.TextBox
    Public WithEvents TexMano2 As System.Windows.Forms.TextBox
    Public WithEvents TexMano1 As System.Windows.Forms.TextBox
    Public WithEvents TexComputadora As System.Windows.Forms.TextBox
    Public WithEvents TexJugador As System.Windows.Forms.TextBox

#Region "Homogeniza Rutinas que Controlan Canto de Tanto-Flor-Truco Computadora"
    ''' <summary>
    ''' EnvidoAntes is only read, to put a prefix on the call message. Tanto values outside 5 to 33
    ''' match no case, so only the fallback at the end can call. One pass can make two calls: for
    ''' example, an Envidito the player turns down can be followed by an Envido.
    ''' </summary>
    Private Sub SubCerebroEnvido(Optional ByRef EnvidoAntes As Boolean = False)
        Dim MensajeEnvido As String

        If EnvidoAntes = True Then
            MensajeEnvido = "Antes está el tanto: "
        Else
            MensajeEnvido = ""
        End If

        Select Case Operacion.ValorTantoCompu
            Case 5 To 25
                ' 40 is the value written at each deal, so this branch runs while that first-hand
                ' value is still unset.
                If Operacion.ValorCartaMano1JugadaJugador = 40 Then
                    If Operacion.ValorTantoCompu <= 19 Then
                        ' Occasional bluff with a weak tanto. It needs a 30% draw, at least 4
                        ' hands dealt, tanto calls in at least 60% of those hands, and the player
                        ' more than 2 below CantidadPuntos. With 30 as the target, a player on 27
                        ' allows it (28 > 27) and a player on 28 does not.
                        If Rnd() < 0.3 And Operacion.CantidadManos >= 4 And Operacion.CantidadCantoTanto >= Operacion.CantidadManos * 0.6 And Operacion.CantidadPuntos - 2 > Val(Me.TexJugador.Text) Then
                            SubCantoEnvido(MensajeEnvido)
                        End If
                    Else
                        If Rnd() < 0.5 Then
                            SubCantoEnvido(MensajeEnvido)
                        Else
                            ' Only the "El Bulldog" persona uses Envidito, and only when there is
                            ' no "Antes" prefix.
                            If MensajeEnvido = "" And Operacion.JugadorActivoPC = "El Bulldog" Then
                                SubCantoEnvidito()
                            End If
                            ' If the player turned the Envidito down, there is a 30% chance of
                            ' following with a full Envido.
                            If Operacion.CantoTanto = "EnviditoNoQuerido" And Rnd() < 0.3 Then
                                SubCantoEnvido(MensajeEnvido)
                            End If
                        End If
                    End If
                Else
                    If Rnd() < 0.6 Then
                        ' With no recorded tanto entries the ratio below would divide by zero, so
                        ' Falta Envido is chosen outright.
                        If Operacion.CantidadEntradaTanto = 0 Then
                            SubCantoFaltaEnvido("Falta Envido", MensajeEnvido)
                        Else
                            ' Falta Envido if, over more than 4 entries, more than 35% were Falta
                            ' Envido (for example 4 of 10 gives 0.4). Otherwise it needs a 50%
                            ' draw, the player more than 1 below CantidadPuntos, and a persona
                            ' other than "Los Dinosaurios". Anything else gets Real Envido.
                            If (Operacion.CantidadEntradaTanto > 4 And Operacion.CantidadFaltaEnvido / Operacion.CantidadEntradaTanto > 0.35) Or (Rnd() < 0.5 And Val(Me.TexJugador.Text) < Operacion.CantidadPuntos - 1 And Operacion.JugadorActivoPC <> "Los Dinosaurios") Then
                                SubCantoFaltaEnvido("Falta Envido", MensajeEnvido)
                            Else
                                SubCantoRealEnvido("Real Envido", MensajeEnvido)
                            End If
                        End If
                    End If
                End If
            Case 26
                ' With 26, a 70% draw is enough to sing Envido, and it always sings once the
                ' first-hand value differs from 40.
                If Rnd() < 0.7 Or Operacion.ValorCartaMano1JugadaJugador <> 40 Then
                    SubCantoEnvido(MensajeEnvido)
                End If
            Case 27 To 28
                ' With 27 or 28 it sings Envido unless a 20% draw hits while the computer is mano.
                ' In that case it may first try an Envidito.
                If Not (Rnd() < 0.2 And Operacion.QuienEsMano = "Computadora") Then
                    SubCantoEnvido(MensajeEnvido)
                Else
                    If Operacion.QuienEsMano = "Computadora" Then
                        If MensajeEnvido = "" And Operacion.JugadorActivoPC = "El Bulldog" Then
                            SubCantoEnvidito()
                        End If
                        ' Envido follows a rejected Envidito, or an accepted one on a 60% draw.
                        If Operacion.CantoTanto = "EnviditoNoQuerido" Or (Operacion.CantoTanto = "EnviditoQuerido" And Rnd() < 0.6) Then
                            SubCantoEnvido(MensajeEnvido)
                        End If
                    End If
                End If
            Case 29 To 30
                SubCantoRealEnvido("Real Envido", MensajeEnvido)
            Case 31 To 33
                If Rnd() < 0.7 Then
                    ' Falta Envido only when the player is more than 3 below CantidadPuntos. With
                    ' 30, a player on 26 gives 4 > 3. "Los Dinosaurios" never take this path.
                    If (Operacion.CantidadPuntos - Val(Me.TexJugador.Text) > 3) And Operacion.JugadorActivoPC <> "Los Dinosaurios" Then
                        SubCantoFaltaEnvido("Falta Envido", MensajeEnvido)
                    Else
                        SubCantoRealEnvido("Real Envido", MensajeEnvido)
                    End If
                Else
                    If Rnd() < 0.3 Then
                        If MensajeEnvido = "" And Operacion.JugadorActivoPC = "El Bulldog" Then
                            SubCantoEnvidito()
                        End If
                    End If
                    ' Runs even after an Envidito, whatever the player answered to it.
                    SubCantoEnvido(MensajeEnvido)
                End If
        End Select

        ' Fallback when nothing has been sung this hand. Any SubCantoEnvido call above set
        ' QuienCantoTanto, so it skips this. The draw is 40% with a tanto above 4, or 60% once the
        ' player has a first-hand card number (0 at the deal). It never fires for "Los
        ' Dinosaurios" or "El Abuelo".
        If Operacion.QuienCantoTanto = "Nada" And Operacion.CantoTanto = "Nada" And ((Rnd() < 0.4 And Operacion.ValorTantoCompu > 4) Or (Operacion.NumeroCartaMano1JugadaJugador <> 0 And Rnd() < 0.6)) And (Operacion.JugadorActivoPC <> "Los Dinosaurios" And Operacion.JugadorActivoPC <> "El Abuelo") Then
            If Operacion.CantidadEntradaTanto = 0 Then
                SubCantoFaltaEnvido("Falta Envido", MensajeEnvido)
            Else
                If Operacion.CantidadEntradaTanto > 4 And Operacion.CantidadFaltaEnvido / Operacion.CantidadEntradaTanto > 0.35 Then
                    SubCantoFaltaEnvido("Falta Envido", MensajeEnvido)
                Else
                    SubCantoRealEnvido("Real Envido", MensajeEnvido)
                End If
            End If
        ElseIf Operacion.ValorTantoCompu < 5 And Operacion.NumeroCartaMano1JugadaJugador <> 0 And Rnd() < 0.5 And Operacion.JugadorActivoPC <> "Los Dinosaurios" And Operacion.JugadorActivoPC <> "El Abuelo" Then
            ' With a tanto below 5, after the player's first card, a 50% draw lets "El Bulldog"
            ' try an Envidito.
            If MensajeEnvido = "" And Operacion.JugadorActivoPC = "El Bulldog" Then
                SubCantoEnvidito()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Image shown while the computer sings a tanto. A persona not listed leaves the image as it
    ''' was.
    ''' </summary>
    Private Sub SubCambioImagenTantoE()
        Select Case Operacion.JugadorActivoPC
            Case "Los Dinosaurios"
                Operacion.SubGifJugadorPC("trexBgCLR", 3, 570)
            Case "El Abuelo"
                Operacion.SubGifJugadorPC("man_head_spinning_md_wht", 5, 587)
            Case "El Bulldog"
                Operacion.SubGifJugadorPC("smokguy2", 0, 566)
        End Select
    End Sub

    ''' <summary>
    ''' Same as the tanto entry image except for "Los Dinosaurios", who get a different animation
    ''' for truco.
    ''' </summary>
    Private Sub SubCambioImagenTrucoE()
        Select Case Operacion.JugadorActivoPC
            Case "Los Dinosaurios"
                Operacion.SubGifJugadorPC("brachiohop150120CLR", 10, 610)
            Case "El Abuelo"
                Operacion.SubGifJugadorPC("man_head_spinning_md_wht", 5, 587)
            Case "El Bulldog"
                Operacion.SubGifJugadorPC("smokguy2", 0, 566)
        End Select
    End Sub

    ''' <summary>
    ''' Unlike SubCantoEnvido, this sets only ComoSeCantoTanto, not QuienCantoTanto. A lone Envidito
    ''' therefore does not block the fallback at the end of SubCerebroEnvido.
    ''' </summary>
    Private Sub SubCantoEnvidito()
        Operacion.SubMensajeSonoro("Envidito")
        Operacion.ComoSeCantoTanto = "Envidito"
        Call SubCambioImagenTantoE()
        With Operacion.FrmTanto
            ' On a 30% draw, with the PC voice menu checked, a taunt replaces the call text.
            If Rnd() < 0.3 And Me.MenuVozPCSi.Checked = True Then
                .EqtTanto.Text = Operacion.Exclamacion & "¡Lo qué escuchaste!"
            Else
                .EqtTanto.Text = Operacion.Exclamacion & "Envidito!!"
            End If
            .BtnQuiero.Enabled = True
            .BtnNoQuiero.Enabled = True
            .BtnEnvido.Enabled = True
            .BtnRealEnvido.Enabled = True
            .BtnFaltaEnvido.Enabled = True
            .BtnAnda.Enabled = True
            .BtnQueCantaste.Enabled = True
            ' ShowDialog blocks until the player answers, so the exit image and any checks on
            ' CantoTanto run only after the answer.
            .ShowDialog()
        End With
        Call SubCambioImagenTantoS()
    End Sub

    ''' <summary>
    ''' Mensaje is only read. It holds either nothing or the "Antes está el tanto: " prefix chosen
    ''' in SubCerebroEnvido.
    ''' </summary>
    Private Sub SubCantoEnvido(ByRef Mensaje As String)
        Operacion.SubMensajeSonoro("Envido")
        Call SubCambioImagenTantoE()
        Operacion.ComoSeCantoTanto = "Envido"
        ' Set before the dialog, so the fallback in SubCerebroEnvido no longer sees "Nada".
        Operacion.QuienCantoTanto = "Computadora"
        With Operacion.FrmTanto
            If Rnd() < 0.3 And Me.MenuVozPCSi.Checked = True Then
                .EqtTanto.Text = Operacion.Exclamacion & Mensaje & "¡Lo qué escuchaste!"
            Else
                .EqtTanto.Text = Operacion.Exclamacion & Mensaje & "¡Envido!"
            End If
            .BtnQuiero.Enabled = True
            .BtnNoQuiero.Enabled = True
            .BtnEnvido.Enabled = True
            .BtnRealEnvido.Enabled = True
            .BtnFaltaEnvido.Enabled = True
            .BtnAnda.Enabled = True
            .BtnQueCantaste.Enabled = True
            .ShowDialog()
        End With
        Call SubCambioImagenTantoS()
    End Sub

    ''' <summary>
    ''' Image restored after a tanto dialog closes. A persona not listed keeps its current image.
    ''' </summary>
    Private Sub SubCambioImagenTantoS()
        Select Case Operacion.JugadorActivoPC
            Case "Los Dinosaurios"
                Operacion.SubGifJugadorPC("dino_08", 17, 559)
            Case "El Abuelo"
                Operacion.SubGifJugadorPC("oldman_happy_md_wht", 3, 601)
            Case "El Bulldog"
                Operacion.SubGifJugadorPC("boss2", 19, 595)
        End Select
    End Sub

    ''' <summary>
    ''' Image restored after a truco dialog. It differs from the tanto version only for "Los
    ''' Dinosaurios".
    ''' </summary>
    Private Sub SubCambioImagenTrucoS()
        Select Case Operacion.JugadorActivoPC
            Case "Los Dinosaurios"
                Operacion.SubGifJugadorPC("gallimimWHT", 27, 603)
            Case "El Abuelo"
                Operacion.SubGifJugadorPC("oldman_happy_md_wht", 3, 601)
            Case "El Bulldog"
                Operacion.SubGifJugadorPC("boss2", 19, 595)
        End Select
    End Sub

    ''' <summary>
    ''' The computer folds the hand. After the end-of-round window, and only if the game is not
    ''' over, the player is scored and a new round is dealt.
    ''' </summary>
    Private Sub SubIrMazo()
        Operacion.SubMensajeSonoro("Perder mano")
        Me.BarraEstado.Items.Item(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
        With Operacion.FrmFinRonda
            .EqtMensaje.Text = Operacion.Exclamacion & "Me voy al mazo. Presiona el botón deseado, que terminó la ronda.."
            .ShowDialog()
        End With
        If Operacion.FinJuego = False Then
            ' With a played first card, or any tanto or truco call, scoring is left to
            ' SubPuntosTrucoJugador. Otherwise the computer folded before playing with nothing
            ' sung, and the player gets 2 (for example 10 becomes 12). Str puts a leading space on
            ' positive numbers, which Val reads back without trouble.
            If Operacion.ValorCartaMano1JugadaCompu <> 40 Or Operacion.CantoTanto <> "Nada" Or Operacion.CantoTruco <> "Nada" Then
                Call SubPuntosTrucoJugador()
            Else
                Select Case Operacion.CantoTruco
                    Case "Nada"
                        Me.TexJugador.Text = Str(Val(Me.TexJugador.Text) + 2)
                    Case "Truco"
                        Me.TexJugador.Text = Str(Val(Me.TexJugador.Text) + 3)
                    Case "Re-Truco"
                        Me.TexJugador.Text = Str(Val(Me.TexJugador.Text) + 4)
                    Case Else
                        Me.TexJugador.Text = Str(Val(Me.TexJugador.Text) + 5)
                End Select
            End If
            Call SubProximaRonda()
        End If
    End Sub

    ''' <summary>
    ''' The computer sings Truco only while its own score is below CantidadPuntos - 1, or always for
    ''' "Los Dinosaurios". Otherwise the cancel flags are reset and nothing is sung.
    ''' </summary>
    Private Sub SubCantoSoloTruco()
        If Val(Me.TexComputadora.Text) < Operacion.CantidadPuntos - 1 Or Operacion.JugadorActivoPC = "Los Dinosaurios" Then
            Operacion.SubMensajeSonoro("Truco")
            Call SubCambioImagenTrucoE()
            Operacion.CantoVale4 = False
            With Operacion.FrmCantoTrucos
                .EqtMensaje.Text = Operacion.Exclamacion & "¡Truco!"
                ' The same window serves every level. The raise button is relabelled to offer the
                ' next call above Truco.
                .BtnReCanto.Text = "&Re-Truco"
                .ShowDialog()
            End With
            Call SubCambioImagenTrucoS()
            ' CancelarReCantoTruco means the player raised. The code calls SubQuiereJugadorTruco,
            ' then runs the Re-Truco button handler directly with a fresh EventArgs.
            If Operacion.CancelarReCantoTruco Then
                Call Operacion.SubQuiereJugadorTruco()
                Call Me.BtnRetruco_Click(Me.BtnRetruco, New System.EventArgs())
            Else
                ' IngresoInicialTruco selects which cancel flag counts as a rejection. A rejected
                ' Truco gives the computer 1 point, for example 14 becomes 15.
                If (Operacion.IngresoInicialTruco = False And Operacion.CancelarTruco) Or (Operacion.IngresoInicialTruco And Operacion.CancelarTruco2) Then
                    Call SubTrucoNoQueridoJugador()
                    If Operacion.FinJuego = False Then
                        Me.TexComputadora.Text = Str(Val(Me.TexComputadora.Text) + 1)
                        Call SubProximaRonda()
                    End If
                End If
            End If
        Else
            Call Operacion.SubInicializarCancelar()
        End If
    End Sub

    Private Sub SubCantoSoloRetruco()
        ' Re-Truco needs the computer below CantidadPuntos - 2. A rejection pays 2, and a raise
        ' goes straight to the Vale 4 handler.
        If Val(Me.TexComputadora.Text) < Operacion.CantidadPuntos - 2 Then
            Operacion.SubMensajeSonoro("Re-Truco")
            Call SubCambioImagenTrucoE()
            Operacion.CantoVale4 = False
            With Operacion.FrmCantoTrucos
                .EqtMensaje.Text = Operacion.Exclamacion & "¡Re-Truco!"
                .BtnReCanto.Text = "&Vale 4"
                .ShowDialog()
            End With
            Call SubCambioImagenTrucoS()
            If Operacion.CancelarReCantoTruco Then
                Call Operacion.SubQuiereJugadorReTruco()
                Call Me.BtnVale4_Click(Me.BtnVale4, New System.EventArgs())
            ElseIf Operacion.CancelarTruco Or (Operacion.IngresoInicialTruco And Operacion.CancelarTruco2) Then
                Call SubTrucoNoQueridoJugador()
                If Operacion.FinJuego = False Then
                    Me.TexComputadora.Text = Str(Val(Me.TexComputadora.Text) + 2)
                    Call SubProximaRonda()
                End If
            End If
        Else
            Call Operacion.SubInicializarCancelar()
        End If
    End Sub

    Private Sub SubCantoSoloVale4()
        ' Vale 4 needs the computer below CantidadPuntos - 3 and pays 3 if rejected. CantoVale4 is
        ' True only on this path.
        If Val(Me.TexComputadora.Text) < Operacion.CantidadPuntos - 3 Then
            Operacion.SubMensajeSonoro(Vale4)
            Call SubCambioImagenTrucoE()
            Operacion.CantoVale4 = True
            With Operacion.FrmCantoTrucos
                .EqtMensaje.Text = Operacion.Exclamacion & "¡Vale 4!"
                ' No call sits above Vale 4, so the raise button is hidden during the dialog. It
                ' is shown again afterwards so later Truco and Re-Truco windows still offer it.
                .BtnReCanto.Visible = False
                .ShowDialog()
                .BtnReCanto.Visible = True
            End With
            Call SubCambioImagenTrucoS()
            If Operacion.CancelarTruco Or (Operacion.IngresoInicialTruco And Operacion.CancelarTruco2) Then
                Call SubTrucoNoQueridoJugador()
                If Operacion.FinJuego = False Then
                    Me.TexComputadora.Text = Str(Val(Me.TexComputadora.Text) + 3)
                    Call SubProximaRonda()
                End If
            End If
        Else
            Call Operacion.SubInicializarCancelar()
        End If
    End Sub

    ''' <summary>
    ''' Picks one of five taunts from a single Rnd draw. Select Case takes the first match, so a
    ''' draw of exactly 0.4 falls into the 0.2 To 0.4 case.
    ''' </summary>
    Public Sub SubTrucoNoQueridoJugador()
        Me.BarraEstado.Items.Item(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
        With Operacion.FrmFinRonda
            Select Case Rnd()
                Case Is < 0.2
                    .EqtMensaje.Text = Operacion.Exclamacion & "Te achicaste!! Presiona el botón deseado, que terminó la ronda.."
                Case 0.2 To 0.4
                    .EqtMensaje.Text = Operacion.Exclamacion & "No te gustó?! Presiona el botón deseado, que terminó la ronda.."
                Case 0.4 To 0.6
                    .EqtMensaje.Text = Operacion.Exclamacion & "Te sentis bien?? Presiona el botón deseado, que terminó la ronda.."
                Case 0.6 To 0.8
                    .EqtMensaje.Text = Operacion.Exclamacion & "Te asustaste!! Presiona el botón deseado, que terminó la ronda.."
                Case Else
                    .EqtMensaje.Text = Operacion.Exclamacion & "Es mucho para ti?! Presiona el botón deseado, que terminó la ronda.."
            End Select
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' Deals and starts a round only while the game is not over. Callers that already checked
    ''' FinJuego pass through harmlessly.
    ''' </summary>
    Private Sub SubProximaRonda()
        If Operacion.FinJuego = False Then
            Call SubRepartirCartas()
            Call SubComenzarRonda()
        End If
    End Sub

    ''' <summary>
    ''' Cards 1 to 3 belong to the player and 4 to 6 to the computer. Icons and tanto values are
    ''' computed only after that order is final.
    ''' </summary>
    Public Sub SubRepartirCartas()
        Dim Flag As Boolean
        Dim I As Integer
        Dim CartasTemp(6) As Short
        Dim J As Integer

        Call Operacion.SubOcultarCartas()
        Call SubInicializarRepartirCartas()
        ' Without Conexion the three card-back images are shown.
        If Operacion.Conexion = False Then
            Me.CartaFondo4.Visible = True
            Me.CartaFondo5.Visible = True
            Me.CartaFondo6.Visible = True
        End If

        With System.DateTime.Now
            ' Reseeds Rnd from the current millisecond, 0 to 999, at every deal.
            Randomize(CDbl(.Millisecond))
        End With
        For I = 1 To 6
RepetirCarta:
            ' Int(Rnd() * 100) gives 0 to 99. Dividing and rounding through CShort maps that to 0
            ' to 39, for example 99 gives 39.
            Operacion.CartasRepartidas(I) = CShort(Int(Rnd() * 100) / 2.5384615384615383)
            Flag = False
            For J = CShort(I - 1) To 1 Step -1
                If Operacion.CartasRepartidas(I) = Operacion.CartasRepartidas(J) Then
                    Flag = True
                End If
            Next
            If Flag = False Then
            Else
                GoTo RepetirCarta
            End If
        Next

        ' When the computer is mano, the six are reversed, so the player receives the last three
        ' cards drawn.
        If Operacion.QuienEsMano = "Computadora" Then
            CartasTemp(1) = Operacion.CartasRepartidas(1)
            CartasTemp(2) = Operacion.CartasRepartidas(2)
            CartasTemp(3) = Operacion.CartasRepartidas(3)
            CartasTemp(4) = Operacion.CartasRepartidas(4)
            CartasTemp(5) = Operacion.CartasRepartidas(5)
            CartasTemp(6) = Operacion.CartasRepartidas(6)
            Operacion.CartasRepartidas(1) = CartasTemp(6)
            Operacion.CartasRepartidas(2) = CartasTemp(5)
            Operacion.CartasRepartidas(3) = CartasTemp(4)
            Operacion.CartasRepartidas(4) = CartasTemp(3)
            Operacion.CartasRepartidas(5) = CartasTemp(2)
            Operacion.CartasRepartidas(6) = CartasTemp(1)
        End If

        ' Card dragging is switched back on for the new hand.
        DesactivarArrastrarCarta = False
        ' Places the player's three cards at fixed positions with a hand cursor.
        With Me.Carta.Item(Operacion.CartasRepartidas(1))
            .Left = 214
            .Top = 226
            .Cursor = System.Windows.Forms.Cursors.Hand
            .Visible = True
        End With
        With Me.Carta.Item(Operacion.CartasRepartidas(2))
            .Left = 317
            .Top = 226
            .Cursor = System.Windows.Forms.Cursors.Hand
            .Visible = True
        End With
        With Me.Carta.Item(Operacion.CartasRepartidas(3))
            .Left = 421
            .Top = 226
            .Cursor = System.Windows.Forms.Cursors.Hand
            .Visible = True
        End With

        Call SubColocarIconCarta()
        Call SubValorTanto()
    End Sub

    ''' <summary>
    ''' Resets per-hand state to the sentinels the decision code tests: 40 for the played-card
    ''' values, 0 for the card numbers, "Nada" for the call states and 34 for the announced tanto
    ''' values. It also increments CantidadManos, which the bluff rule in SubCerebroEnvido reads.
    ''' </summary>
    Private Sub SubInicializarRepartirCartas()
        Operacion.CantidadManos = Operacion.CantidadManos + 1
        Operacion.ValorCartaMano1JugadaJugador = 40
        Operacion.ValorCartaMano2JugadaJugador = 40
        Operacion.ValorCartaMano3JugadaJugador = 40
        Operacion.ValorCartaMano1JugadaCompu = 40
        Operacion.ValorCartaMano2JugadaCompu = 40
        Operacion.ValorCartaMano3JugadaCompu = 40
        Operacion.ValorTantoJugadorDicho = 34
        Operacion.ValorTantoCompuDicho = 34
        Operacion.NumeroCartaMano1JugadaJugador = 0
        Operacion.NumeroCartaMano2JugadaJugador = 0
        Operacion.NumeroCartaMano3JugadaJugador = 0
        Operacion.NumeroCartaMano1JugadaCompu = 0
        Operacion.NumeroCartaMano2JugadaCompu = 0
        Operacion.NumeroCartaMano3JugadaCompu = 0
        Operacion.CantoTruco = "Nada"
        Operacion.CantoTanto = "Nada"
        Operacion.CantoFlor = "Nada"
        Operacion.QuienCantoTanto = "Nada"
        Operacion.QuienCantoFlor = "Nada"
        Operacion.QuienCantaTruco = ""
        Operacion.QuienGanoTanto = ""
        Operacion.QuienGanoFlor = ""
        Operacion.ComoSeCantoTanto = ""
        IrMazo = False
        Operacion.JugadorMintioFin = False
        Me.TexMano1.Text = ""
        Me.TexMano2.Text = ""
        Me.TexMano3.Text = ""
        NumeroMano = 1
        Operacion.ValorFlorJugadorDicho = 0
        Operacion.ValorFlorCompuDicho = 0
        Operacion.ValorFlorJugador = 0
        Operacion.ValorFlorCompu = 0
        Operacion.MostrarCartaFlorRemoto = True
    End Sub

    ''' <summary>
    ''' Tanto for each hand is 20 plus the values of the best same-suit pair. With no pair it is the
    ''' highest single value. Ties keep the first of the pairs checked, because of the &gt;=
    ''' ordering.
    ''' </summary>
    Private Sub SubValorTanto()
        Dim TantoC1, TantoC2, TantoC3 As Integer

        If Operacion.PaloCartasTanto(Operacion.CartasRepartidas(1)) = Operacion.PaloCartasTanto(Operacion.CartasRepartidas(2)) Then
            TantoC1 = 20 + Operacion.ValoresCartasTanto(Operacion.CartasRepartidas(1)) + Operacion.ValoresCartasTanto(Operacion.CartasRepartidas(2))
        End If
        If Operacion.PaloCartasTanto(Operacion.CartasRepartidas(1)) = Operacion.PaloCartasTanto(Operacion.CartasRepartidas(3)) Then
            TantoC2 = 20 + Operacion.ValoresCartasTanto(Operacion.CartasRepartidas(1)) + Operacion.ValoresCartasTanto(Operacion.CartasRepartidas(3))
        End If
        If Operacion.PaloCartasTanto(Operacion.CartasRepartidas(2)) = Operacion.PaloCartasTanto(Operacion.CartasRepartidas(3)) Then
            TantoC3 = 20 + Operacion.ValoresCartasTanto(Operacion.CartasRepartidas(2)) + Operacion.ValoresCartasTanto(Operacion.CartasRepartidas(3))
        End If
        If TantoC1 >= TantoC2 And TantoC1 >= TantoC3 Then
            Operacion.ValorTantoJugador = TantoC1
        ElseIf TantoC2 >= TantoC1 And TantoC2 >= TantoC3 Then
            Operacion.ValorTantoJugador = TantoC2
        ElseIf TantoC3 >= TantoC1 And TantoC3 >= TantoC2 Then
            Operacion.ValorTantoJugador = TantoC3
        End If
        ' A pair always adds 20, so 0 here means no pair was found and the single-card rule
        ' applies.
        If Operacion.ValorTantoJugador = 0 Then
            TantoC1 = Operacion.ValoresCartasTanto(Operacion.CartasRepartidas(1))
            TantoC2 = Operacion.ValoresCartasTanto(Operacion.CartasRepartidas(2))
            TantoC3 = Operacion.ValoresCartasTanto(Operacion.CartasRepartidas(3))
            If TantoC1 >= TantoC2 And TantoC1 >= TantoC3 Then
                Operacion.ValorTantoJugador = TantoC1
            ElseIf TantoC2 >= TantoC1 And TantoC2 >= TantoC3 Then
                Operacion.ValorTantoJugador = TantoC2
            ElseIf TantoC3 >= TantoC1 And TantoC3 >= TantoC2 Then
                Operacion.ValorTantoJugador = TantoC3
            End If
        End If
        ' The player's single-card values are still in these variables and must be cleared before
        ' the computer's hand is scored.
        TantoC1 = 0
        TantoC2 = 0
        TantoC3 = 0
        If Operacion.PaloCartasTanto(Operacion.CartasRepartidas(4)) = Operacion.PaloCartasTanto(Operacion.CartasRepartidas(5)) Then
            TantoC1 = 20 + Operacion.ValoresCartasTanto(Operacion.CartasRepartidas(4)) + Operacion.ValoresCartasTanto(Operacion.CartasRepartidas(5))
        End If
        If Operacion.PaloCartasTanto(Operacion.CartasRepartidas(4)) = Operacion.PaloCartasTanto(Operacion.CartasRepartidas(6)) Then
            TantoC2 = 20 + Operacion.ValoresCartasTanto(Operacion.CartasRepartidas(4)) + Operacion.ValoresCartasTanto(Operacion.CartasRepartidas(6))
        End If
        If Operacion.PaloCartasTanto(Operacion.CartasRepartidas(5)) = Operacion.PaloCartasTanto(Operacion.CartasRepartidas(6)) Then
            TantoC3 = 20 + Operacion.ValoresCartasTanto(Operacion.CartasRepartidas(5)) + Operacion.ValoresCartasTanto(Operacion.CartasRepartidas(6))
        End If
        If TantoC1 >= TantoC2 And TantoC1 >= TantoC3 Then
            Operacion.ValorTantoCompu = TantoC1
            ' CartasUsadasTanto records the source of the computer's tanto: 1 for slots 4 and 5, 2
            ' for 4 and 6, 3 for 5 and 6, and 4 to 6 for a single slot. For example, slots 4 and 5
            ' in one suit with values 7 and 5 give 32 and code 1.
            Operacion.CartasUsadasTanto = 1
        ElseIf TantoC2 >= TantoC1 And TantoC2 >= TantoC3 Then
            Operacion.ValorTantoCompu = TantoC2
            Operacion.CartasUsadasTanto = 2
        ElseIf TantoC3 >= TantoC1 And TantoC3 >= TantoC2 Then
            Operacion.ValorTantoCompu = TantoC3
            Operacion.CartasUsadasTanto = 3
        End If
        If Operacion.ValorTantoCompu = 0 Then
            TantoC1 = Operacion.ValoresCartasTanto(Operacion.CartasRepartidas(4))
            TantoC2 = Operacion.ValoresCartasTanto(Operacion.CartasRepartidas(5))
            TantoC3 = Operacion.ValoresCartasTanto(Operacion.CartasRepartidas(6))
            If TantoC1 >= TantoC2 And TantoC1 >= TantoC3 Then
                Operacion.ValorTantoCompu = TantoC1
                Operacion.CartasUsadasTanto = 4
            ElseIf TantoC2 >= TantoC1 And TantoC2 >= TantoC3 Then
                Operacion.ValorTantoCompu = TantoC2
                Operacion.CartasUsadasTanto = 5
            ElseIf TantoC3 >= TantoC1 And TantoC3 >= TantoC2 Then
                Operacion.ValorTantoCompu = TantoC3
                Operacion.CartasUsadasTanto = 6
            End If
        End If
    End Sub
#End Region

End Class
