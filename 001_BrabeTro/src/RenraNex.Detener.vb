' Runs the stand and split steps of a blackjack round on a Windows Forms form. The stand handler
' does one of two things. Right after a split, it only ends the first hand. Otherwise the dealer
' draws until the total exceeds 16, then the code settles hand 1 and, after a split, hand 2
' against that one dealer total, and calls SubNuevaJugada. The split handler moves the second card
' into a new hand, takes a second stake from credit and resets the totals and counters that the
' stand handler later reads. The handlers share form fields (the Cartas deck, ValoresCartas,
' NumeroCartaRepartida, the per-hand card counters) and use text boxes as numeric storage, writing
' with Str and reading back with Val.
Partial Friend Class RenraNex
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stand handler. The first If picks between two paths: switching to the split second hand, or
    ''' playing out the dealer and paying out.
    ''' </summary>
    Private Sub BtnDetener_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDetener.Click
        Dim Res As Integer
        Dim resp1 As String
        'Detener el juego sin Black Jack y sin haberme pasado
        'Miro si estoy en "Jugada 2", para ver si el jugador juega después del otro
        If NumeroCartaJugada2 = 2 And NumeroCartaJugada1 <> 34 Then
            ' Reached when a second hand exists (NumeroCartaJugada2 is 2 after BtnPar) and hand 1
            ' has not yet been marked with 34. Only hand 1 ends here; the dealer draws nothing and
            ' no payout happens.
            resp1 = "Ok! Seguimos con ""Jugada 2""."
            SubLlamarMensaje(resp1, "I")
            ' Doubling on hand 2 is offered only for totals 9, 10 or 11. For example, a total of
            ' 10 enables the button and 12 disables it.
            If Val(TexPuntoJugadorPar.Text) = 9 Or Val(TexPuntoJugadorPar.Text) = 10 Or Val(TexPuntoJugadorPar.Text) = 11 Then
                BtnApuestaDoble.Enabled = True
            Else
                BtnApuestaDoble.Enabled = False
            End If
            ' After this marker the outer If no longer matches, so the next stand plays out the
            ' dealer. The hand-2 settlement further down runs only when this value is present.
            NumeroCartaJugada1 = 34
        Else
            ' Once the dealer plays, insurance, split and double are no longer available this
            ' round.
            BtnSeguro.Enabled = False
            BtnPar.Enabled = False
            BtnApuestaDoble.Enabled = False

            ' The loop has no entry test, so the dealer always takes at least one card.
            Do
                ' The newly generated card is then read as Cartas(NumeroCartaRepartida).
                SubGenerarCartas()

                NumeroCartaBanca = NumeroCartaBanca + 1
                ' The image path is built with backslashes and then converted to the platform
                ' separator. Image.FromFile throws if the card file is missing.
                CartaBanca(NumeroCartaBanca).Image = System.Drawing.Image.FromFile((Application.StartupPath & "\" & "Cartas" & "\" & Cartas(NumeroCartaRepartida) & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar))
                CartaBanca(NumeroCartaBanca).Visible = True
                ' The dealer total is rebuilt from scratch on each pass: the card at index 2 plus
                ' every card dealt after CartaUltimaJugador. For example, 10 at index 2 then draws
                ' of 4 and 5 gives 19.
                TexPuntoBanca.Text = Str(ValoresCartas(Cartas(2)))
                For Res = (CartaUltimaJugador + 1) To NumeroCartaRepartida
                    TexPuntoBanca.Text = Str(Val(TexPuntoBanca.Text) + ValoresCartas(Cartas(Res)))
                Next
                ' Aces count 11 until the total passes 21. The card at index 2 is reduced first.
                ' For example, an ace, 9 and 5 make 25, which becomes 15.
                If Val(TexPuntoBanca.Text) > 21 Then
                    If ValoresCartas(Cartas(2)) = 11 Then
                        TexPuntoBanca.Text = Str(Val(TexPuntoBanca.Text) - 10)
                    End If
                    If Val(TexPuntoBanca.Text) > 21 Then
                        ' Drawn aces are reduced one at a time, stopping as soon as the total is
                        ' 21 or less, so any later ace stays at 11. For example, 11 + 11 + 5 = 27,
                        ' which drops to 17 after the first reduction.
                        For Res = (CartaUltimaJugador + 1) To NumeroCartaRepartida
                            If ValoresCartas(Cartas(Res)) = 11 Then
                                TexPuntoBanca.Text = Str(Val(TexPuntoBanca.Text) - 10)
                                If Val(TexPuntoBanca.Text) <= 21 Then
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                End If
                ' The dealer stops at 17 or more, including a total that still counts an ace as 11
                ' (ace + 6 = 17 stops).
                If Val(TexPuntoBanca.Text) > 16 Then
                    Exit Do
                End If
            Loop
            ' Hand 1 is settled only when its total is nonzero.
            If Val(TexPuntoJugador.Text) <> 0 Then
                If Val(TexPuntoBanca.Text) = 21 Then
                    ' The dealer total is card 2 plus draws, so exactly one draw means a two-card
                    ' 21.
                    If CartaUltimaJugador + 1 = NumeroCartaRepartida Then ' Black Jack
                        SubMensajeSonoro("Black Jack")
                        ' The graphic argument follows the dealer's side throughout: "Ganar" when
                        ' the dealer wins or ties, "Perder" when the player wins.
                        SubColocarGrafico("Ganar")
                        If ApuestaSeguro = True Then
                            ' NumeroCartaJugada1 = 2 with 21 means hand 1 is a two-card 21.
                            ' Against the dealer's blackjack the result is a push.
                            If NumeroCartaJugada1 = 2 And Val(TexPuntoJugador.Text) = 21 Then
                                If NumeroCartaJugada1 = 34 Then
                                    TexGanador.Text = "Banca"
                                    resp1 = "Uh! Black Jack! de los dos en ""Jugada 1"", hay ""Par"", pierdes la apuesta y tienes ""Seguro""."
                                    SubLlamarMensaje(resp1, "E")
                                Else
                                    TexGanador.Text = "Empate, con Seguro"
                                    resp1 = "Uh! Black Jack! de los dos en ""Jugada 1"". Tienes Seguro."
                                    SubLlamarMensaje(resp1, "I")
                                    ' A push returns the stake only. Across this method, credit
                                    ' rises by 1x the stake for a push, 2x for a win and 2.5x for
                                    ' a two-card 21, so a bet of 10 adds 10, 20 or 25.
                                    TexCredito.Text = Str(Val(TexCredito.Text) + Val(TexApuesta.Text))
                                End If
                            Else
                                If Val(TexPuntoJugador.Text) > 21 Then
                                    TexGanador.Text = "Banca, con Seguro"
                                    resp1 = "Tengo Black Jack!, y te pasaste en ""Jugada 1"", tienes seguro."
                                    SubLlamarMensaje(resp1, "E")
                                Else
                                    TexGanador.Text = "Banca, con Seguro"
                                    resp1 = "¡Bien! Gané por Black Jack! ""Jugada 1"", tienes seguro."
                                    SubLlamarMensaje(resp1, "E")
                                End If
                            End If
                            ' Every insured path pays twice the insurance stake on top of its own
                            ' result. For example, an insurance stake of 5 adds 10.
                            TexCredito.Text = Str(Val(TexCredito.Text) + Val(TexApuestaSeguro.Text) * 2)
                        Else
                            ' Without insurance, only a two-card 21 avoids losing to the dealer's
                            ' blackjack. Every other case leaves credit unchanged.
                            If NumeroCartaJugada1 = 2 And Val(TexPuntoJugador.Text) = 21 Then
                                If NumeroCartaJugada1 = 34 Then
                                    TexGanador.Text = "Banca"
                                    resp1 = "Uh! Black Jack! de los dos en ""Jugada 1"", hay ""Par"", pierdes la apuesta."
                                    SubLlamarMensaje(resp1, "E")
                                Else
                                    TexGanador.Text = "Empate"
                                    resp1 = "Uh! Black Jack! de los dos en ""Jugada 1"". ¡Que casualidad!"
                                    SubLlamarMensaje(resp1, "I")
                                    TexCredito.Text = Str(Val(TexCredito.Text) + Val(TexApuesta.Text))
                                End If
                            Else
                                If Val(TexPuntoJugador.Text) < 22 Then
                                    TexGanador.Text = "Banca"
                                    resp1 = "Gané! por Black Jack! ""Jugada 1""."
                                    SubLlamarMensaje(resp1, "E")
                                End If
                            End If
                        End If
                    Else
                        ' The dealer has 21 with three or more cards.
                        If Val(TexPuntoJugador.Text) < 22 Then
                            If Val(TexPuntoBanca.Text) = Val(TexPuntoJugador.Text) Then ' Empate a 21
                                ' A player two-card 21 that ties a multi-card dealer 21 is paid as
                                ' a blackjack at 2.5x.
                                If NumeroCartaJugada1 = 2 Then
                                    If NumeroCartaJugada1 = 34 Then
                                        TexGanador.Text = "Empate"
                                        resp1 = "Uh! tienes Black Jack!, hay par, es empate."
                                        SubLlamarMensaje(resp1, "I")
                                        TexCredito.Text = Str(Val(TexCredito.Text) + Val(TexApuesta.Text))
                                    Else
                                        SubMensajeSonoro("Black Jack")
                                        SubColocarGrafico("Perder")
                                        TexGanador.Text = JugadorActivo
                                        resp1 = "Ganaste! por Black Jack! ""Jugada 1""."
                                        SubLlamarMensaje(resp1, "I")
                                        TexCredito.Text = Str(Val(TexCredito.Text) + (Val(TexApuesta.Text) * 2.5))
                                    End If
                                Else
                                    ' Rnd returns a value in [0, 1), so this sound plays on about
                                    ' half the tie outcomes.
                                    If Rnd() > 0.5 Then
                                        SubMensajeSonoro("Empate")
                                    End If
                                    SubColocarGrafico("Ganar")
                                    TexGanador.Text = "Empate"
                                    resp1 = "Uh! ¡21 para los dos! Empate en ""Jugada 1""."
                                    SubLlamarMensaje(resp1, "I")
                                    TexCredito.Text = Str(Val(TexCredito.Text) + Val(TexApuesta.Text))
                                End If
                            Else
                                If Rnd() > 0.5 Then
                                    SubMensajeSonoro("Perder")
                                End If
                                SubColocarGrafico("Ganar") ' Me Ganó al tener 21
                                TexGanador.Text = "Banca"
                                resp1 = "Ja! Ja! Gané! en ""Jugada 1""."
                                SubLlamarMensaje(resp1, "E")
                            End If
                        Else
                            ' With hand 1 over 21, only a message is shown and credit does not
                            ' change.
                            resp1 = "Ja! Ja! te pasaste en ""Jugada 1"", tienes seguro y no tengo Black Jack!"
                            SubLlamarMensaje(resp1, "E")
                        End If
                    End If
                Else
                    ' The dealer busted while hand 1 stayed at 21 or less, so the player wins.
                    If Val(TexPuntoBanca.Text) > 21 And Val(TexPuntoJugador.Text) < 22 Then
                        SubColocarGrafico("Perder")
                        TexGanador.Text = JugadorActivo
                        resp1 = "Uh! Me pasé. Ganaste ""Jugada 1"". Tuviste suerte."
                        SubLlamarMensaje(resp1, "I")
                        ' A two-card 21 earns the 2.5x bonus. Any other winning total gets 2x.
                        If NumeroCartaJugada1 = 2 And Val(TexPuntoJugador.Text) = 21 Then
                            If NumeroCartaJugada1 = 34 Then
                                TexGanador.Text = JugadorActivo
                                If Rnd() > 0.5 Then
                                    SubMensajeSonoro("Ganar")
                                End If
                                resp1 = "Uh! tienes Black Jack!, hay par, es empate."
                                SubLlamarMensaje(resp1, "I")
                                TexCredito.Text = Str(Val(TexCredito.Text) + (Val(TexApuesta.Text) * 2))
                            Else
                                SubMensajeSonoro("Black Jack")
                                TexCredito.Text = Str(Val(TexCredito.Text) + (Val(TexApuesta.Text) * 2.5))
                            End If
                        Else
                            If Rnd() > 0.5 Then
                                SubMensajeSonoro("Ganar")
                            End If
                            TexCredito.Text = Str(Val(TexCredito.Text) + (Val(TexApuesta.Text) * 2))
                        End If
                    Else
                        If Val(TexPuntoJugador.Text) < 22 Then
                            ' Neither side has 21 here, so a plain comparison of totals decides
                            ' the result.
                            If Val(TexPuntoBanca.Text) = Val(TexPuntoJugador.Text) Then ' Empate
                                If Rnd() > 0.5 Then
                                    SubMensajeSonoro("Empate")
                                End If
                                SubColocarGrafico("Ganar")
                                TexGanador.Text = "Empate"
                                resp1 = "Uh! Empate en ""Jugada 1"". ¿Será la próxima?"
                                SubLlamarMensaje(resp1, "I")
                                TexCredito.Text = Str(Val(TexCredito.Text) + Val(TexApuesta.Text))
                            Else
                                If Val(TexPuntoBanca.Text) > Val(TexPuntoJugador.Text) Then
                                    If Rnd() > 0.5 Then
                                        SubMensajeSonoro("Perder")
                                    End If
                                    ', La Banca tiene Más punto que yo
                                    SubColocarGrafico("Ganar")
                                    TexGanador.Text = "Banca"
                                    resp1 = "Ja! Ja! Gané! en ""Jugada 1""."
                                    SubLlamarMensaje(resp1, "E")
                                Else
                                    ', Yo tengo más puntos que la Banca
                                    If Rnd() > 0.5 Then
                                        SubMensajeSonoro("Ganar")
                                    End If
                                    SubColocarGrafico("Perder")
                                    TexGanador.Text = JugadorActivo
                                    ' The same two-card-21 bonus as in the dealer-bust case
                                    ' applies when the player outscores the dealer.
                                    If NumeroCartaJugada1 = 2 And Val(TexPuntoJugador.Text) = 21 Then
                                        If NumeroCartaJugada1 = 34 Then
                                            TexGanador.Text = JugadorActivo
                                            If Rnd() > 0.5 Then
                                                SubMensajeSonoro("Ganar")
                                            End If
                                            resp1 = "Uh! tienes Black Jack!, hay par, ganaste! sin tener en cuenta el Black Jack!"
                                            SubLlamarMensaje(resp1, "I")
                                            TexCredito.Text = Str(Val(TexCredito.Text) + (Val(TexApuesta.Text) * 2))
                                        Else
                                            TexGanador.Text = JugadorActivo
                                            SubMensajeSonoro("Black Jack")
                                            resp1 = "Ganaste! por Black Jack! ""Jugada 1""."
                                            SubLlamarMensaje(resp1, "I")
                                            TexCredito.Text = Str(Val(TexCredito.Text) + (Val(TexApuesta.Text) * 2.5))
                                        End If
                                    Else
                                        resp1 = "Uh! Uh! Ganaste ""Jugada 1""."
                                        SubLlamarMensaje(resp1, "I")
                                        TexCredito.Text = Str(Val(TexCredito.Text) + (Val(TexApuesta.Text) * 2))
                                    End If
                                End If
                            End If
                        Else
                            ' A busted hand 1 changes no credit.
                            resp1 = "Ja! Ja! ¡Te pasaste en ""Jugada 1"", tienes seguro y no tengo Black Jack!"
                            SubLlamarMensaje(resp1, "E")
                        End If
                    End If
                End If
            End If

            ' Para obtener los valores de la segunda jugada con "Par"
            If NumeroCartaJugada1 = 34 And Val(TexPuntoJugadorPar.Text) < 22 Then
                ' Hand 2 is settled in the same click, against the same dealer total as hand 1. If
                ' hand 2 is over 21 this block is skipped, and its stake, already taken by BtnPar,
                ' stays lost.
                If Val(TexPuntoBanca.Text) = 21 Then
                    If CartaUltimaJugador + 1 = NumeroCartaRepartida Then ' Black Jack
                        SubMensajeSonoro("Black Jack")
                        SubColocarGrafico("Ganar", True)
                        ' Both branches leave credit unchanged. The check that CartaUltimaJugador
                        ' equals 4 only changes the message.
                        If CartaUltimaJugador - 2 = 2 And Val(TexPuntoJugadorPar.Text) = 21 Then
                            TexGanador.Text = "Banca"
                            resp1 = "Uh! Black Jack! de los dos en ""Jugada 2"", hubo ""Par"", pierdes igual."
                            SubLlamarMensaje(resp1, "I")
                        Else
                            TexGanador.Text = "Banca"
                            resp1 = "Gané! por Black Jack! ""Jugada 2""."
                            SubLlamarMensaje(resp1, "E")
                        End If
                    Else
                        ' Both tie branches return the split stake (TexApuestaPar) and differ only
                        ' in message.
                        If Val(TexPuntoBanca.Text) = Val(TexPuntoJugadorPar.Text) Then ' Empate a 2 partidas
                            If CartaUltimaJugador - 2 = 2 Then
                                SubColocarGrafico("Ganar", True) ' Ganar al tener por Black Jack y el otro también
                                TexGanador.Text = "Empate"
                                resp1 = "Tienes Black Jack! en ""Jugada 2"", hubo ""Par"", es empate."
                                SubLlamarMensaje(resp1, "I")
                                TexCredito.Text = Str(Val(TexCredito.Text) + Val(TexApuestaPar.Text))
                            Else
                                If Rnd() > 0.5 Then
                                    SubMensajeSonoro("Empate")
                                End If
                                SubColocarGrafico("Ganar", True) ' Ganar al tenerr el mismo puntaje
                                TexGanador.Text = "Empate"
                                resp1 = "Uh! 21 los dos! Empate en ""Jugada 2""."
                                SubLlamarMensaje(resp1, "I")
                                TexCredito.Text = Str(Val(TexCredito.Text) + Val(TexApuestaPar.Text))
                            End If
                        Else
                            If Rnd() > 0.5 Then
                                SubMensajeSonoro("Perder") 'Me gana al tener 21
                            End If
                            SubColocarGrafico("Ganar", True) ' Me Ganó al tener 21
                            TexGanador.Text = "Banca"
                            resp1 = "Ja! Ja! Gané! en ""Jugada 2""."
                            SubLlamarMensaje(resp1, "E")
                        End If

                    End If
                Else
                    ' A dealer bust pays twice the split stake, so 15 adds 30.
                    If Val(TexPuntoBanca.Text) > 21 Then
                        If Rnd() > 0.5 Then
                            SubMensajeSonoro("Ganar")
                        End If
                        SubColocarGrafico("Perder", True)
                        TexGanador.Text = JugadorActivo
                        resp1 = "Uh! Uh! Me pasé. Ganaste! ""Jugada 2""."
                        SubLlamarMensaje(resp1, "I")
                        TexCredito.Text = Str(Val(TexCredito.Text) + (Val(TexApuestaPar.Text) * 2))
                    Else
                        If Val(TexPuntoBanca.Text) = Val(TexPuntoJugadorPar.Text) Then ' Empate a 1 partidas
                            If Rnd() > 0.5 Then
                                SubMensajeSonoro("Empate")
                            End If
                            SubColocarGrafico("Ganar", True)
                            TexGanador.Text = "Empate"
                            resp1 = "Uh! Empate en ""Jugada 2"". No perdiste la apuesta."
                            SubLlamarMensaje(resp1, "I")
                            TexCredito.Text = Str(Val(TexCredito.Text) + Val(TexApuestaPar.Text))
                        Else
                            If Val(TexPuntoBanca.Text) > Val(TexPuntoJugadorPar.Text) Then
                                If Rnd() > 0.5 Then
                                    SubMensajeSonoro("Perder")
                                End If
                                SubColocarGrafico("Ganar", True)
                                TexGanador.Text = "Banca"
                                resp1 = "Je! Je! Gané! en ""Jugada 2""."
                                SubLlamarMensaje(resp1, "E")
                            Else
                                SubColocarGrafico("Perder", True)
                                TexGanador.Text = JugadorActivo
                                ' This branch changes only the message and sound. The payout below
                                ' is 2x either way, so a 21 on a split hand gets no blackjack
                                ' bonus.
                                If NumeroCartaJugada2 = 3 And Val(TexPuntoJugadorPar.Text) = 21 Then
                                    SubMensajeSonoro("Black Jack")
                                    resp1 = "Ganaste! tienes Black Jack! en ""Jugada 2"", no cuenta ya que hay ""Par""."
                                    SubLlamarMensaje(resp1, "I")

                                Else
                                    If Rnd() > 0.5 Then
                                        SubMensajeSonoro("Ganar")
                                    End If
                                    resp1 = "Ganaste!, ¿Seguiras así?"
                                    SubLlamarMensaje(resp1, "I")
                                End If
                                TexCredito.Text = Str(Val(TexCredito.Text) + Val(TexApuestaPar.Text) * 2)

                            End If
                        End If
                    End If
                End If
            End If
            ' A new round starts only after the dealer path. Switching to hand 2 above does not
            ' start one.
            SubNuevaJugada()
        End If
    End Sub

    ''' <summary>
    ''' Shows the player form as a modal dialog, so this handler returns only after it closes.
    ''' </summary>
    Private Sub BtnJugador_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnJugador.Click
        frmJugador.ShowDialog()
    End Sub
    ''' <summary>
    ''' Split handler. It expects hand 1 to hold two cards, the second being the last card dealt,
    ''' Cartas(NumeroCartaRepartida).
    ''' </summary>
    Private Sub BtnPar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPar.Click
        'Partir en dos las jugadas
        CartaJugada1(NumeroCartaJugada1).Image = Nothing
        ' The freed slot drops hand 1 back to its first card.
        NumeroCartaJugada1 = NumeroCartaJugada1 - 1

        ' The last dealt card moves into the current hand-2 slot.
        CartaJugada2(NumeroCartaJugada2).Image = System.Drawing.Image.FromFile((Application.StartupPath & "\" & "Cartas" & "\" & Cartas(NumeroCartaRepartida) & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar))
        CartaJugada2(NumeroCartaJugada2).Visible = True
        ' Hand 2 counts its hits from the cards dealt after this one.
        CartaUltimaJugador1 = NumeroCartaRepartida
        ' The counter now points at hand 2's next free slot.
        NumeroCartaJugada2 = NumeroCartaJugada2 + 1

        EtqJugador.Text = "Tanto con par " & JugadorActivo

        ' Each hand's total restarts from a single card. Two 8s give 8 and 8; two aces give 11 and
        ' 11.
        TexPuntoJugadorPar.Text = Str(ValoresCartas(Cartas(NumeroCartaRepartida)))
        TexPuntoJugador.Text = Str(ValoresCartas(Cartas(NumeroCartaRepartida - 1)))

        ' The split stake matches TexApuesta when credit covers it. Otherwise all remaining credit
        ' goes in. For example, credit 50 with bet 20 leaves 30, while credit 15 with bet 20 makes
        ' a stake of 15 and credit 0.
        If Val(TexCredito.Text) - Val(TexApuesta.Text) >= 0 Then
            TexApuestaPar.Text = TexApuesta.Text
            TexCredito.Text = Str(Val(TexCredito.Text) - Val(TexApuestaPar.Text))
        Else
            TexApuestaPar.Text = TexCredito.Text
            TexCredito.Text = "0"
        End If
        EtqMesaJugador2.Text = JugadorActivo

        ' This method never re-enables the button, which prevents a second split.
        BtnPar.Enabled = False
        ' Doubling hand 1 needs credit left and a total of 9 to 11. Split 5s give 5, so the button
        ' is disabled; split aces give 11, so it is enabled if credit remains.
        If Val(TexCredito.Text) <> 0 And (Val(TexPuntoJugador.Text) = 9 Or Val(TexPuntoJugador.Text) = 10 Or _
            Val(TexPuntoJugador.Text) = 11) Then
            BtnApuestaDoble.Enabled = True
        Else
            BtnApuestaDoble.Enabled = False
        End If
        SubMensajeSonoro("Par")
    End Sub

End Class
