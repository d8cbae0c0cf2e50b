' Decides how the computer answers when the human player calls Re-Truco, or forwards the call when
' the game is networked. In a networked game the call is sent to the remote side and the player's
' cards are locked until it answers. Otherwise the answer depends on which hand is being played
' and on which of the computer's cards, dealt at CartasRepartidas(4) to (6), are still unplayed.
' It also depends on their ValoresCartas values, where the comparisons treat a lower value as a
' stronger card, and on limits chosen per opponent name in JugadorActivoPC. Every path not cut
' short ends in SubCantoQuieroTruco, SubRecantoVale4, SubNoCantoCuatro or
' SubVerificarTodoTrucoPorPuntos.
Partial Friend Class TrucoTec
	Inherits System.Windows.Forms.Form
	
	
    Private Sub BtnRetruco_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRetruco.Click
        ' AuxCartaMasPoderosa and AuxCartas45 are per-opponent value limits for the strongest card
        ' and a second card. NumeroCartaAdivinar1/2 hold the slots (4 to 6) of the computer's
        ' cards still in hand. JugaPerdio stays False unless a branch sets it.
        Dim AuxCartaMasPoderosa, AuxCartas45, NumeroCartaAdivinar1, NumeroCartaAdivinar2 As Integer
        Dim JugaPerdio As Boolean
        ' In remote play the local decision logic is skipped entirely. The call is forwarded, and
        ' dragging and clicking the player's cards are disabled until the other side answers.
        If Conexion = True Then
            SubEnviarRemoto("CantoReTrucoAlRemoto")
            BarraEstado.Items(0).Text = "Debes esperar la contestación de " & Trim(EqtPC.Text) & ".."
            DesactivarArrastrarCarta = True
            SubHabilitarMouseCarta(Cursors.Default)
            SubDesactivarCarta()
            Exit Sub
        Else
            BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
        End If
        ' First hand: all three computer cards, slots 4, 5 and 6, are still candidates.
        If NumeroMano = 1 Then
            If ValorCartaMano1JugadaJugador <> 40 Then
                ' Limits per opponent. Any name not listed leaves both limits at their default of
                ' zero.
                Select Case JugadorActivoPC
                    Case "Los Dinosaurios", "El Abuelo"
                        AuxCartaMasPoderosa = 4
                        AuxCartas45 = 6
                    Case "El Bulldog"
                        AuxCartaMasPoderosa = 5
                        AuxCartas45 = 6
                End Select
                ' Accepts when one computer card ties or beats the player's first card and another
                ' card is within AuxCartaMasPoderosa. For example, El Bulldog with the player's
                ' card at 8 and computer values 7, 3 and 12 accepts, since 7 <= 8 and 3 <= 5.
                ' Opponents other than Los Dinosaurios also get a 50% roll with the wider
                ' AuxCartas45 limit. VB And/Or do not short-circuit, so Rnd() is drawn on every
                ' evaluation.
                If _
                    (((ValoresCartas(CartasRepartidas(4)) <= ValorCartaMano1JugadaJugador) And (ValoresCartas(CartasRepartidas(5)) <= AuxCartaMasPoderosa Or ValoresCartas(CartasRepartidas(6)) <= AuxCartaMasPoderosa)) Or _
                    ((ValoresCartas(CartasRepartidas(5)) <= ValorCartaMano1JugadaJugador) And (ValoresCartas(CartasRepartidas(4)) <= AuxCartaMasPoderosa Or ValoresCartas(CartasRepartidas(6)) <= AuxCartaMasPoderosa)) Or _
                     ((ValoresCartas(CartasRepartidas(6)) <= ValorCartaMano1JugadaJugador) And (ValoresCartas(CartasRepartidas(4)) <= AuxCartaMasPoderosa Or ValoresCartas(CartasRepartidas(5)) <= AuxCartaMasPoderosa))) Or _
                    (JugadorActivoPC <> "Los Dinosaurios" And Rnd() < 0.5 And _
                    (((ValoresCartas(CartasRepartidas(4)) <= ValorCartaMano1JugadaJugador) And _
                    (ValoresCartas(CartasRepartidas(5)) <= AuxCartas45 Or _
                    ValoresCartas(CartasRepartidas(6)) <= AuxCartas45)) Or _
                    ((ValoresCartas(CartasRepartidas(5)) <= ValorCartaMano1JugadaJugador) And _
                    (ValoresCartas(CartasRepartidas(4)) <= AuxCartas45 Or _
                    ValoresCartas(CartasRepartidas(6)) <= AuxCartas45)) Or _
                    ((ValoresCartas(CartasRepartidas(6)) <= ValorCartaMano1JugadaJugador) And _
                    (ValoresCartas(CartasRepartidas(4)) <= AuxCartas45 Or _
                    ValoresCartas(CartasRepartidas(5)) <= AuxCartas45)))) Then
                    ' Here JugaPerdio is always passed as False, even when only the random part of
                    ' the test was met.
                    SubCantoQuieroTruco("Re-Truco", False)
                Else
                    SubVerificarTodoTrucoPorPuntos()
                End If
            Else
                ' When ValorCartaMano1JugadaJugador is 40, the limits are tighter, since the
                ' player's card can't be used for comparison.
                Select Case JugadorActivoPC
                    Case "Los Dinosaurios", "El Abuelo"
                        AuxCartaMasPoderosa = 3
                        AuxCartas45 = 5
                    Case "El Bulldog"
                        AuxCartaMasPoderosa = 4
                        AuxCartas45 = 5
                End Select
                ' Accepts when any ordered pair of computer cards has one within
                ' AuxCartaMasPoderosa and the other within AuxCartas45. For El Bulldog, values 3,
                ' 5 and 20 pass, since 3 <= 4 and 5 <= 5. Otherwise, 40% of the time a looser pair
                ' test applies, with limits AuxCartas45 + 4 and AuxCartaMasPoderosa + 1, for
                ' example 9 and 5.
                If (ValoresCartas(CartasRepartidas(4)) <= AuxCartaMasPoderosa And ValoresCartas(CartasRepartidas(5)) <= AuxCartas45) Or _
                 (ValoresCartas(CartasRepartidas(4)) <= AuxCartaMasPoderosa And ValoresCartas(CartasRepartidas(6)) <= AuxCartas45) Or _
                 (ValoresCartas(CartasRepartidas(5)) <= AuxCartaMasPoderosa And ValoresCartas(CartasRepartidas(6)) <= AuxCartas45) Or _
                  (ValoresCartas(CartasRepartidas(5)) <= AuxCartaMasPoderosa And ValoresCartas(CartasRepartidas(4)) <= AuxCartas45 Or _
                  ValoresCartas(CartasRepartidas(6)) <= AuxCartaMasPoderosa And ValoresCartas(CartasRepartidas(4)) <= AuxCartas45 Or _
                  ValoresCartas(CartasRepartidas(6)) <= AuxCartaMasPoderosa And ValoresCartas(CartasRepartidas(5)) <= AuxCartas45) Or _
                    JugadorActivoPC <> "Los Dinosaurios" And Rnd() < 0.4 And _
                    ((ValoresCartas(CartasRepartidas(4)) <= (AuxCartas45 + 4)) And _
                    (ValoresCartas(CartasRepartidas(5)) <= (AuxCartaMasPoderosa + 1)) Or _
                     ValoresCartas(CartasRepartidas(4)) <= (AuxCartas45 + 4) And (ValoresCartas(CartasRepartidas(6)) <= (AuxCartaMasPoderosa + 1)) Or _
                     ValoresCartas(CartasRepartidas(5)) <= (AuxCartas45 + 4) And (ValoresCartas(CartasRepartidas(6)) <= (AuxCartaMasPoderosa + 1)) Or _
                     ((ValoresCartas(CartasRepartidas(5)) <= (AuxCartas45 + 4)) And _
                     (ValoresCartas(CartasRepartidas(4)) <= (AuxCartaMasPoderosa + 1)) Or _
                     ValoresCartas(CartasRepartidas(6)) <= (AuxCartas45 + 4) And _
                     ValoresCartas(CartasRepartidas(4)) <= (AuxCartaMasPoderosa + 1) Or _
                     ValoresCartas(CartasRepartidas(6)) <= (AuxCartas45 + 4) And _
                     ValoresCartas(CartasRepartidas(5)) <= (AuxCartaMasPoderosa + 1))) Then
                    ' Recomputes the strict pair test alone, so JugaPerdio is True exactly when
                    ' the acceptance came only from the random, looser test.
                    JugaPerdio = Not ((ValoresCartas(CartasRepartidas(4)) <= AuxCartaMasPoderosa And ValoresCartas(CartasRepartidas(5)) <= AuxCartas45) Or _
             (ValoresCartas(CartasRepartidas(4)) <= AuxCartaMasPoderosa And ValoresCartas(CartasRepartidas(6)) <= AuxCartas45) Or _
             (ValoresCartas(CartasRepartidas(5)) <= AuxCartaMasPoderosa And ValoresCartas(CartasRepartidas(6)) <= AuxCartas45) Or _
             (ValoresCartas(CartasRepartidas(5)) <= AuxCartaMasPoderosa And ValoresCartas(CartasRepartidas(4)) <= AuxCartas45) Or _
             (ValoresCartas(CartasRepartidas(6)) <= AuxCartaMasPoderosa And ValoresCartas(CartasRepartidas(4)) <= AuxCartas45) Or _
             (ValoresCartas(CartasRepartidas(6)) <= AuxCartaMasPoderosa And ValoresCartas(CartasRepartidas(5)) <= AuxCartas45))
                    SubCantoQuieroTruco("Re-Truco", JugaPerdio)
                Else
                    SubVerificarTodoTrucoPorPuntos()
                End If
            End If
        ElseIf NumeroMano = 2 Then
            ' Second hand: the two slots other than the one the computer played in the first hand
            ' are the cards still in hand.
            If NumeroCartaMano1JugadaCompu = 4 Then
                NumeroCartaAdivinar1 = 5 : NumeroCartaAdivinar2 = 6
            ElseIf NumeroCartaMano1JugadaCompu = 5 Then
                NumeroCartaAdivinar1 = 4 : NumeroCartaAdivinar2 = 6
            Else
                NumeroCartaAdivinar1 = 4 : NumeroCartaAdivinar2 = 5
            End If
            ' Applies only when the player has a second-hand card valued other than 40 and the
            ' first hand was tied (TexMano1 shows Iguales).
            If ValorCartaMano2JugadaJugador <> 40 And TexMano1.Text = Iguales Then
                If ValorCartaMano2JugadaJugador > ValoresCartas(CartasRepartidas(NumeroCartaAdivinar1)) Or _
                ValorCartaMano2JugadaJugador > ValoresCartas(CartasRepartidas(NumeroCartaAdivinar2)) Then
                    ' A computer card beats the player's, so it raises to Vale 4, but only if both
                    ' scores leave room. With CantidadPuntos 30, the computer must be under 27 and
                    ' the player under 26. A player card valued 13 never triggers the raise.
                    If _
                        JugadorActivoPC <> "Los Dinosaurios" And Val(TexComputadora.Text) < CantidadPuntos - 3 And _
                         Val(TexJugador.Text) < CantidadPuntos - 4 And ValorCartaMano2JugadaJugador <> 13 Then
                        SubRecantoVale4()
                    Else
                        SubCantoQuieroTruco("Re-Truco", False)
                    End If
                ElseIf _
                    ValorCartaMano2JugadaJugador = ValoresCartas(CartasRepartidas(NumeroCartaAdivinar1)) Or _
                    ValorCartaMano2JugadaJugador = ValoresCartas(CartasRepartidas(NumeroCartaAdivinar2)) Then
                    ' A card that only ties the player's is answered with a plain acceptance.
                    SubCantoQuieroTruco("Re-Truco", False)
                Else
                    ' Both computer cards lose to the player's. A player card at or above this
                    ' limit may still be met with Vale 4.
                    Select Case JugadorActivoPC
                        Case "Los Dinosaurios"
                            AuxCartaMasPoderosa = 7
                        Case "El Abuelo"
                            AuxCartaMasPoderosa = 8
                        Case "El Bulldog"
                            AuxCartaMasPoderosa = 9
                    End Select
                    ' Unlike the earlier raise, this one has no Los Dinosaurios exclusion and no
                    ' check against the value 13.
                    If ValorCartaMano2JugadaJugador >= AuxCartaMasPoderosa And _
                     Val(TexComputadora.Text) < CantidadPuntos - 3 And Val(TexJugador.Text) < CantidadPuntos - 4 Then
                        SubRecantoVale4()
                    Else
                        SubVerificarTodoTrucoPorPuntos()
                    End If
                End If
            Else
                SubCartasPorTanto(0) 'Para este procedimiento 0 quiere decir que se va a tomar la mejor carta de la computadora.
                ' If NumeroCartaAdivinar1 comes back as 7, the handler stops here and the final
                ' status-bar message is not written.
                SubCartasPorTantoDecision(NumeroCartaAdivinar1, NumeroCartaAdivinar2)
                If NumeroCartaAdivinar1 = 7 Then Exit Sub
                ' First hand tied and the computer has no second-hand card recorded (value 40).
                ' Either remaining card within AuxCartaMasPoderosa is enough to accept. Otherwise
                ' a 40% roll applies with AuxCartas45, for opponents other than Los Dinosaurios.
                If TexMano1.Text = Iguales And ValorCartaMano2JugadaCompu = 40 Then
                    Select Case JugadorActivoPC
                        Case "Los Dinosaurios", "El Abuelo"
                            AuxCartaMasPoderosa = 5
                            AuxCartas45 = 6
                        Case "El Bulldog"
                            AuxCartaMasPoderosa = 5
                            AuxCartas45 = 7
                    End Select
                    If _
                     (ValoresCartas(CartasRepartidas(NumeroCartaAdivinar1)) <= AuxCartaMasPoderosa Or _
                     ValoresCartas(CartasRepartidas(NumeroCartaAdivinar2)) <= AuxCartaMasPoderosa) Or _
                     ((JugadorActivoPC <> "Los Dinosaurios") And Rnd() < 0.4 And _
                       (ValoresCartas(CartasRepartidas(NumeroCartaAdivinar1)) <= AuxCartas45 Or _
                       ValoresCartas(CartasRepartidas(NumeroCartaAdivinar2)) <= AuxCartas45)) Then
                        ' JugaPerdio turns True only when neither card met the strong limit, so
                        ' the acceptance rests on the roll.
                        If Not _
                         ((ValoresCartas(CartasRepartidas(NumeroCartaAdivinar1)) <= AuxCartaMasPoderosa) Or _
                           ValoresCartas(CartasRepartidas(NumeroCartaAdivinar2)) <= AuxCartaMasPoderosa) Then _
                         JugaPerdio = True
                        SubCantoQuieroTruco("Re-Truco", JugaPerdio)
                    Else
                        SubVerificarTodoTrucoPorPuntos()
                    End If
                ElseIf TexMano1.Text = "Computadora" Or (TexMano1.Text = Iguales And ValorCartaMano2JugadaCompu <> 40) Then
                    'En estas 2 ocaciones se puede tomar como mentira
                    If ValorCartaMano2JugadaCompu = 13 Then
                        ' A second-hand computer card valued 13 sends the answer to
                        ' SubNoCantoCuatro instead of any threshold test.
                        SubNoCantoCuatro()
                    Else
                        Select Case JugadorActivoPC
                            Case "Los Dinosaurios", "El Abuelo"
                                AuxCartaMasPoderosa = 4
                                AuxCartas45 = 9
                            Case "El Bulldog"
                                AuxCartaMasPoderosa = 5
                                AuxCartas45 = 10
                        End Select
                        ' Wide second limit (9 or 10), but only on a 30% roll, for opponents other
                        ' than Los Dinosaurios. With El Abuelo and remaining values 8 and 12,
                        ' acceptance needs the roll, since 8 <= 9, and JugaPerdio becomes True.
                        If _
                            (ValoresCartas(CartasRepartidas(NumeroCartaAdivinar1)) <= AuxCartaMasPoderosa Or _
                          ValoresCartas(CartasRepartidas(NumeroCartaAdivinar2)) <= AuxCartaMasPoderosa) Or _
                          ((JugadorActivoPC <> "Los Dinosaurios") And Rnd() < 0.3 And (ValoresCartas(CartasRepartidas(NumeroCartaAdivinar1)) <= AuxCartas45 Or ValoresCartas(CartasRepartidas(NumeroCartaAdivinar2)) <= AuxCartas45)) Then
                            If Not (ValoresCartas(CartasRepartidas(NumeroCartaAdivinar1)) <= AuxCartaMasPoderosa Or ValoresCartas(CartasRepartidas(NumeroCartaAdivinar2)) <= AuxCartaMasPoderosa) Then JugaPerdio = True
                            SubCantoQuieroTruco("Re-Truco", JugaPerdio)
                        Else
                            SubVerificarTodoTrucoPorPuntos()
                        End If
                    End If
                Else
                    ' The remaining branch covers a first hand not won by the computer. It
                    ' requires both remaining cards to be strong, one within AuxCartaMasPoderosa
                    ' and the other within AuxCartas45.
                    Select Case JugadorActivoPC
                        Case "Los Dinosaurios", "El Abuelo"
                            AuxCartaMasPoderosa = 4
                            AuxCartas45 = 4
                        Case "El Bulldog"
                            AuxCartaMasPoderosa = 4
                            AuxCartas45 = 5
                    End Select
                    If _
                        (ValoresCartas(CartasRepartidas(NumeroCartaAdivinar1)) <= AuxCartaMasPoderosa And _
                         ValoresCartas(CartasRepartidas(NumeroCartaAdivinar2)) <= AuxCartas45) Or _
                        (ValoresCartas(CartasRepartidas(NumeroCartaAdivinar2)) <= AuxCartaMasPoderosa And _
                        ValoresCartas(CartasRepartidas(NumeroCartaAdivinar1)) <= AuxCartas45) Or _
                        (JugadorActivoPC <> "Los Dinosaurios" And Rnd() < 0.3 And _
                        ((ValoresCartas(CartasRepartidas(NumeroCartaAdivinar1)) <= AuxCartaMasPoderosa - 1) And _
                         (ValoresCartas(CartasRepartidas(NumeroCartaAdivinar2)) <= AuxCartas45 - 1) Or _
                         (ValoresCartas(CartasRepartidas(NumeroCartaAdivinar2)) <= AuxCartaMasPoderosa - 1) And _
                         (ValoresCartas(CartasRepartidas(NumeroCartaAdivinar1)) <= AuxCartas45 - 1))) Then
                        If Not _
                         ((ValoresCartas(CartasRepartidas(NumeroCartaAdivinar1)) <= AuxCartaMasPoderosa) And _
                          (ValoresCartas(CartasRepartidas(NumeroCartaAdivinar2)) <= AuxCartas45) Or _
                          (ValoresCartas(CartasRepartidas(NumeroCartaAdivinar2)) <= AuxCartaMasPoderosa) And _
                          (ValoresCartas(CartasRepartidas(NumeroCartaAdivinar1)) <= AuxCartas45)) Then _
                         JugaPerdio = True
                        SubCantoQuieroTruco("Re-Truco", JugaPerdio)
                    Else
                        SubVerificarTodoTrucoPorPuntos()
                    End If
                End If
            End If
        Else
            ' Third hand: the single unplayed slot is the one not named by the first two computer
            ' plays. For example, plays 4 then 6 leave slot 5.
            If (NumeroCartaMano1JugadaCompu = 4 And NumeroCartaMano2JugadaCompu = 5) Or _
            (NumeroCartaMano1JugadaCompu = 5 And NumeroCartaMano2JugadaCompu = 4) Then
                NumeroCartaAdivinar1 = 6
            ElseIf (NumeroCartaMano1JugadaCompu = 4 And NumeroCartaMano2JugadaCompu = 6) Or _
            (NumeroCartaMano1JugadaCompu = 6 And NumeroCartaMano2JugadaCompu = 4) Then
                NumeroCartaAdivinar1 = 5
            ElseIf (NumeroCartaMano1JugadaCompu = 5 And NumeroCartaMano2JugadaCompu = 6) Or _
            (NumeroCartaMano1JugadaCompu = 6 And NumeroCartaMano2JugadaCompu = 5) Then
                NumeroCartaAdivinar1 = 4
            End If
            ' A third-hand computer card valued 13 goes straight to SubNoCantoCuatro.
            If ValorCartaMano3JugadaCompu = 13 And ValorCartaMano3JugadaCompu <> 40 Then
                SubNoCantoCuatro()
            ElseIf ValorCartaMano3JugadaJugador <> 40 Then
                ' The computer's last card beats the player's third card. A tie also counts when
                ' TexMano1 shows the computer won the first hand.
                If ValorCartaMano3JugadaJugador > ValoresCartas(CartasRepartidas(NumeroCartaAdivinar1)) Or _
               (ValorCartaMano3JugadaJugador = ValoresCartas(CartasRepartidas(NumeroCartaAdivinar1)) And _
                TexMano1.Text = "Computadora") Then
                    If Val(TexComputadora.Text) < CantidadPuntos - 3 And _
                    ((Val(TexJugador.Text) < CantidadPuntos - 4)) Then
                        ' Raises only with the same score margins as in the second hand: computer
                        ' below CantidadPuntos - 3 and player below CantidadPuntos - 4.
                        SubRecantoVale4()
                    Else
                        SubCantoQuieroTruco("Re-Truco", False)
                    End If
                Else
                    Select Case JugadorActivoPC
                        Case "Los Dinosaurios", "El Abuelo"
                            AuxCartaMasPoderosa = 8
                        Case "El Bulldog"
                            AuxCartaMasPoderosa = 9
                    End Select
                    ' Only opponents other than Los Dinosaurios may raise against a weak player
                    ' card, one at or above 8 or 9.
                    If (JugadorActivoPC <> "Los Dinosaurios") And ValorCartaMano3JugadaJugador >= AuxCartaMasPoderosa And _
                         Val(TexComputadora.Text) < CantidadPuntos - 3 And Val(TexJugador.Text) < CantidadPuntos - 4 Then
                        SubRecantoVale4()
                    Else
                        SubVerificarTodoTrucoPorPuntos()
                    End If
                End If
            Else
                ' The last card's slot is passed to both helpers. The 7 check below ends the
                ' handler early, as in the second hand.
                SubCartasPorTanto(NumeroCartaAdivinar1)
                SubCartasPorTantoDecision(NumeroCartaAdivinar1, 0)
                If NumeroCartaAdivinar1 = 7 Then Exit Sub
                ' When FnTerceraJugadorMejor reports True for the computer's last card value, the
                ' answer goes to SubVerificarTodoTrucoPorPuntos without any threshold test.
                If FnTerceraJugadorMejor(ValoresCartas(CartasRepartidas(NumeroCartaAdivinar1))) = True Then
                    SubVerificarTodoTrucoPorPuntos()
                ElseIf ValorCartaMano3JugadaCompu <> 40 Then
                    Select Case JugadorActivoPC
                        Case "Los Dinosaurios"
                            AuxCartaMasPoderosa = 4
                            AuxCartas45 = 6
                        Case "El Abuelo"
                            AuxCartaMasPoderosa = 5
                            AuxCartas45 = 7
                        Case "El Bulldog"
                            AuxCartaMasPoderosa = 5
                            AuxCartas45 = 8
                    End Select
                    ' The computer has played its third card. The card within AuxCartaMasPoderosa
                    ' accepts outright, and one within AuxCartas45 accepts on a 50% roll. This
                    ' roll has no opponent-name check, so Los Dinosaurios can also reach it.
                    If _
                        ValoresCartas(CartasRepartidas(NumeroCartaAdivinar1)) <= AuxCartaMasPoderosa Or _
                        (Rnd() < 0.5 And ValoresCartas(CartasRepartidas(NumeroCartaAdivinar1)) <= AuxCartas45) Then
                        ' A card above the strong limit could only pass through the roll, so
                        ' JugaPerdio marks it.
                        If ValoresCartas(CartasRepartidas(NumeroCartaAdivinar1)) > AuxCartaMasPoderosa _
                        Then JugaPerdio = True
                        SubCantoQuieroTruco("Re-Truco", JugaPerdio)
                    Else
                        SubVerificarTodoTrucoPorPuntos()
                    End If
                Else
                    Select Case JugadorActivoPC
                        Case "Los Dinosaurios"
                            AuxCartaMasPoderosa = 3
                            AuxCartas45 = 4
                        Case "El Abuelo"
                            AuxCartaMasPoderosa = 4
                            AuxCartas45 = 4
                        Case "El Bulldog"
                            AuxCartaMasPoderosa = 4
                            AuxCartas45 = 5
                    End Select
                    ' Same test with tighter limits but a 60% roll. For Los Dinosaurios, a value
                    ' of 4 accepts only on the roll, with JugaPerdio True.
                    If _
                        ValoresCartas(CartasRepartidas(NumeroCartaAdivinar1)) <= AuxCartaMasPoderosa Or _
                         (Rnd() < 0.6 And ValoresCartas(CartasRepartidas(NumeroCartaAdivinar1)) <= AuxCartas45) Then
                        If ValoresCartas(CartasRepartidas(NumeroCartaAdivinar1)) > AuxCartaMasPoderosa _
                        Then JugaPerdio = True
                        SubCantoQuieroTruco("Re-Truco", JugaPerdio)
                    Else
                        SubVerificarTodoTrucoPorPuntos()
                    End If
                End If
            End If
        End If
        ' Reached after every decision path, but not after the remote-play exit or either early
        ' exit on 7.
        BarraEstado.Items(0).Text = "Tienes que cantar o jugar una carta, haciendo click sobre ella, o con los Btnes habilitados"
    End Sub
	
End Class
