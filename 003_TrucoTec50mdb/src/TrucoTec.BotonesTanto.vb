' Handles the human player's Real Envido, Falta Envido and Flor calls. In a networked game each
' handler records the call in the shared Operacion state, sends a text command to the remote side,
' and locks the player's cards and tanto buttons until the reply arrives. Against the computer,
' each handler picks the computer's answer instead. That answer is flor if its three cards share a
' suit, statistics-based play when enough stored records exist, or thresholds on ValorTantoCompu
' mixed with random choices. SubCerebro runs afterwards when CantoTantoPrimeroJugador is set.
Imports VB = Microsoft.VisualBasic
Partial Friend Class TrucoTec
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	''' <summary>
	''' Its Text is stored as QuienCantoTanto when the player sings in a networked game.
	''' </summary>
	Public WithEvents EqtJugador As System.Windows.Forms.Label
#End Region

	Private Sub BtnRealEnvido_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles BtnRealEnvido.Click
		Dim CuentaTanto As Integer
		Dim Cadena As String
		' In a networked game the call is only forwarded and the local side waits; all the
		' decision logic below runs only against the computer.
		If Operacion.Conexion Then
			Operacion.ComoSeCantoTanto = "Real Envido"
			Operacion.QuienCantoTanto = EqtJugador.Text
			' The command name carries whether CantoTantoPrimeroJugador is set, so the remote side
			' receives that flag as well.
			If Operacion.CantoTantoPrimeroJugador Then
				Cadena = "CantoRealEnvidoAlRemotoPrimero"
				Operacion.SubEnviarRemoto(Cadena)
			Else
				Cadena = "CantoRealEnvidoAlRemoto"
				Operacion.SubEnviarRemoto(Cadena)
			End If
			BarraEstado.Items.Item(0).Text = "Debes esperar la contestación de " & VB.Trim(EqtPC.Text) & ".."
			' Dragging, the cards and the tanto buttons are all disabled so the player cannot act
			' again before the remote answer arrives.
			DesactivarArrastrarCarta = True
			Call SubHabilitarMouseCarta(System.Windows.Forms.Cursors.Default)
			SubDesactivarCarta()
			SubDesactivarBtnTanto()
		Else

			Cursor = System.Windows.Forms.Cursors.WaitCursor
			BarraEstado.Items.Item(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"

			' Counts the player's tanto calls; compared below with CantidadManos to detect a
			' player who sings often.
			Operacion.CantidadCantoTanto += 1

			' CuentaTanto stays 0 when the data driver failed, which keeps the statistics branch
			' from being chosen.
			If Not Operacion.ErrorDriverDatos Then
				' "RE" selects Real Envido records; the row count of Operacion.TTbl is the number
				' of past cases available.
				Call SubAbrirBaseTanto("RE")
				CuentaTanto = Operacion.TTbl.Rows.Count
			End If

			VB.Randomize(System.DateTime.Now.Millisecond)
			' Flor takes precedence when flor is enabled, nothing has been sung yet, and the
			' computer's cards in slots 4, 5 and 6 share a suit.
			If MenuFlorSi.Checked And Operacion.CantoFlor = "Nada" And Operacion.CantoTanto = "Nada" And Operacion.QuienCantoTanto = "Nada" And Operacion.PaloCartasTanto(Operacion.CartasRepartidas(4)) = Operacion.PaloCartasTanto(Operacion.CartasRepartidas(5)) And Operacion.PaloCartasTanto(Operacion.CartasRepartidas(6)) = Operacion.PaloCartasTanto(Operacion.CartasRepartidas(5)) Then
				SubCantoFlor()
				Operacion.SubDesactivarBtnTantoTrucoTec()
				Cursor = System.Windows.Forms.Cursors.Default
			ElseIf CuentaTanto >= 5 And MenuRecuerdoSi.Checked And Not Operacion.ErrorBaseDatos Then
				Call SubPensamientoEstadistico()
			ElseIf Operacion.JugadorActivoPC <> "Los Dinosaurios" And Operacion.CantidadManos >= 4 And Operacion.CantidadCantoTanto >= Operacion.CantidadManos * 0.5 And Operacion.CantidadPuntos - 3 > VB.Val(TexJugador.Text) Then
				' Called before ValorTantoCompu is read by the Select below.
				Operacion.SubCantoFacil()
				' A higher computer tanto means more readiness to accept. Below the lowest band,
				' ComoSeCantoTanto is recorded and SubVerificarTantoPorPuntos settles the call.
				' The middle band accepts at random, and higher bands accept outright.
				Select Case Operacion.ValorTantoCompu
					Case Is < 20
						Operacion.ComoSeCantoTanto = "Real Envido"
						Operacion.SubVerificarTantoPorPuntos()
					Case 20 To 22
						If VB.Rnd() < 0.7 And VB.Val(TexJugador.Text) < Operacion.CantidadPuntos - 3 Then
							Call Operacion.SubCantoQuieroTanto("Real Envido")
						Else
							Operacion.ComoSeCantoTanto = "Real Envido"
							Operacion.SubVerificarTantoPorPuntos()
						End If
					Case 23 To 30
						Call Operacion.SubCantoQuieroTanto("Real Envido")
					' With 31 to 33 the computer raises to Falta Envido only while the player is
					' more than 3 points from CantidadPuntos. For example, a target of 30 against
					' a player on 25 gives 5 > 3.
					Case 31 To 33
						If Operacion.CantidadPuntos - VB.Val(TexJugador.Text) > 3 Then
							Call SubCantoFaltaEnvido("Real Envido Falta Envido", "")
						Else
							Call Operacion.SubCantoQuieroTanto("Real Envido")
						End If
				End Select
			Else
				' The default thresholds are stricter: direct acceptance starts at 25, and the 25
				' to 27 band accepts only 30% of the time.
				Select Case Operacion.ValorTantoCompu
					Case Is < 25
						Operacion.ComoSeCantoTanto = "Real Envido"
						Operacion.SubVerificarTantoPorPuntos()
					Case 25 To 27
						If VB.Rnd() < 0.3 Then
							Call Operacion.SubCantoQuieroTanto("Real Envido")
						Else
							Operacion.ComoSeCantoTanto = "Real Envido"
							Operacion.SubVerificarTantoPorPuntos()
						End If
					Case 28 To 30
						Call Operacion.SubCantoQuieroTanto("Real Envido")
					Case 31 To 33
						If Operacion.CantidadPuntos - VB.Val(TexJugador.Text) > 3 Then
							Call SubCantoFaltaEnvido("Real Envido Falta Envido", "")
						Else
							Call Operacion.SubCantoQuieroTanto("Real Envido")
						End If
				End Select
			End If
			Cursor = System.Windows.Forms.Cursors.Default
			' Continues play with SubCerebro only when the tanto came first and the game has not
			' ended.
			If Operacion.CantoTantoPrimeroJugador And Not Operacion.FinJuego Then Call SubCerebro()
		End If
	End Sub
	Private Sub BtnFaltaEnvido_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles BtnFaltaEnvido.Click
		Dim CuentaTanto As Integer
		Dim Cadena As String
		If Operacion.Conexion Then
			Operacion.ComoSeCantoTanto = "Falta Envido"
			Operacion.QuienCantoTanto = EqtJugador.Text
			If Operacion.CantoTantoPrimeroJugador Then
				Cadena = "CantoFaltaEnvidoAlRemotoPrimero"
				Operacion.SubEnviarRemoto(Cadena)
			Else
				Cadena = "CantoFaltaEnvidoAlRemoto"
				Operacion.SubEnviarRemoto(Cadena)
			End If
			BarraEstado.Items.Item(0).Text = "Debes esperar la contestación de " & VB.Trim(EqtPC.Text) & ".."
			DesactivarArrastrarCarta = True
			Call SubHabilitarMouseCarta(System.Windows.Forms.Cursors.Default)
			SubDesactivarCarta()
			SubDesactivarBtnTanto()
		Else
			Cursor = System.Windows.Forms.Cursors.WaitCursor
			BarraEstado.Items.Item(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"

			Operacion.CantidadCantoTanto += 1

			If Not Operacion.ErrorDriverDatos Then
				' "FE" selects the Falta Envido records, counted the same way as for Real Envido.
				Call SubAbrirBaseTanto("FE")
				CuentaTanto = Operacion.TTbl.Rows.Count
			End If

			VB.Randomize(System.DateTime.Now.Millisecond)
			If MenuFlorSi.Checked And Operacion.CantoFlor = "Nada" And Operacion.CantoTanto = "Nada" And Operacion.QuienCantoTanto = "Nada" And Operacion.PaloCartasTanto(Operacion.CartasRepartidas(4)) = Operacion.PaloCartasTanto(Operacion.CartasRepartidas(5)) And Operacion.PaloCartasTanto(Operacion.CartasRepartidas(6)) = Operacion.PaloCartasTanto(Operacion.CartasRepartidas(5)) Then
				SubCantoFlor()
				Operacion.SubDesactivarBtnTantoTrucoTec()
				Cursor = System.Windows.Forms.Cursors.Default
			ElseIf CuentaTanto >= 5 And MenuRecuerdoSi.Checked And Not Operacion.ErrorBaseDatos Then
				Call SubPensamientoEstadistico()
			ElseIf Operacion.JugadorActivoPC <> "Los Dinosaurios" And Operacion.CantidadManos >= 4 And Operacion.CantidadCantoTanto >= Operacion.CantidadManos * 0.5 Then
				Operacion.SubCantoFacil()
				Select Case Operacion.ValorTantoCompu
					Case Is < 20
						Operacion.ComoSeCantoTanto = "Falta Envido"
						Operacion.SubVerificarTantoPorPuntos()
					Case 20 To 26
						If VB.Rnd() < 0.7 Then
							Call Operacion.SubCantoQuieroTanto("Falta Envido")
						Else
							Operacion.ComoSeCantoTanto = "Falta Envido"
							Operacion.SubVerificarTantoPorPuntos()
						End If
					Case 27 To 33
						Call Operacion.SubCantoQuieroTanto("Falta Envido")
				End Select
			Else
				' Default Falta Envido answer: below 26 goes to SubVerificarTantoPorPuntos, 26 to
				' 29 accepts half the time, and 30 or more accepts.
				Select Case Operacion.ValorTantoCompu
					Case Is < 26
						Operacion.ComoSeCantoTanto = "Falta Envido"
						Operacion.SubVerificarTantoPorPuntos()
					Case 26 To 29
						If VB.Rnd() < 0.5 Then
							Call Operacion.SubCantoQuieroTanto("Falta Envido")
						Else
							Operacion.ComoSeCantoTanto = "Falta Envido"
							Operacion.SubVerificarTantoPorPuntos()
						End If
					Case 30 To 33
						Call Operacion.SubCantoQuieroTanto("Falta Envido")
				End Select
			End If
			Cursor = System.Windows.Forms.Cursors.Default
			If Operacion.CantoTantoPrimeroJugador And Not Operacion.FinJuego Then Call SubCerebro()
		End If
	End Sub

	Public Sub BtnFlor_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles BtnFlor.Click
		Dim Num As Integer
		Dim Cadena As String
		Dim Msje As String
		If Operacion.Conexion Then
			Operacion.CantoFlor = "Flor"
			' The flor is attributed to the active player, not read from EqtJugador as the envido
			' handlers do.
			Operacion.QuienCantoFlor = Operacion.JugadorActivo
			If Operacion.CantoTantoPrimeroJugador Then
				Cadena = "CantoFlorAlRemotoPrimero"
				Operacion.SubEnviarRemoto(Cadena)
			Else
				Cadena = "CantoFlorAlRemoto"
				Operacion.SubEnviarRemoto(Cadena)
			End If
			BarraEstado.Items.Item(0).Text = "Debes esperar la contestación de " & VB.Trim(EqtPC.Text) & ".."
			DesactivarArrastrarCarta = True
			Call SubHabilitarMouseCarta(System.Windows.Forms.Cursors.Default)
			SubDesactivarCarta()
			SubDesactivarBtnTanto()
		Else
			' The computer also holds flor only when its three cards share a suit.
			If Operacion.PaloCartasTanto(Operacion.CartasRepartidas(4)) = Operacion.PaloCartasTanto(Operacion.CartasRepartidas(5)) And Operacion.PaloCartasTanto(Operacion.CartasRepartidas(5)) = Operacion.PaloCartasTanto(Operacion.CartasRepartidas(6)) Then
				' Num is the computer's flor total: its three tanto values plus 20. For example, 7
				' + 6 + 5 + 20 = 38, which falls in the contra flor branch.
				Num = Operacion.ValoresCartasTanto(Operacion.CartasRepartidas(4)) + Operacion.ValoresCartasTanto(Operacion.CartasRepartidas(5)) + Operacion.ValoresCartasTanto(Operacion.CartasRepartidas(6)) + 20
				If Num < 23 Then
					'Hay tres cartas buenas
					If Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) >= 10 And Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) >= 10 And Operacion.ValoresCartas(Operacion.CartasRepartidas(6)) >= 10 And VB.Val(TexJugador.Text) <= Operacion.CantidadPuntos - 5 Then
						' With a weak flor whose three cards all have ValoresCartas of 10 or more,
						' and the player at least 5 points from the target, IrMazo is set and the
						' player's flor is recorded.
						IrMazo = True
						Msje = Operacion.Exclamacion & "Con suerte, cualquiera."
						Operacion.SubLlamarMensaje(Msje, "I")
						Operacion.CantoFlor = "Flor"
						Operacion.QuienCantoFlor = Operacion.JugadorActivo
						' Ends the game through SubTantoFlorGeneroFin if the flor's 3 points reach
						' the target. For example, a player on 27 against a target of 30 gives 27
						' + 3 >= 30.
						If VB.Val(TexJugador.Text) + 3 >= Operacion.CantidadPuntos Then Operacion.SubTantoFlorGeneroFin()
					Else
						Call SubCantoAchicoFlor()
					End If
				ElseIf Num >= 23 And Num <= 24 Then
					' Answer bands by strength: 23 to 24 raises 30% of the time, 25 to 29 raises
					' 80% of the time, 30 to 35 chooses between raising and contra flor, and 36 or
					' more always plays contra flor.
					If VB.Rnd() < 0.3 Then
						Call SubCantoTantoFlor()
					Else
						Call SubCantoAchicoFlor()
					End If
				ElseIf Num >= 25 And Num <= 29 Then
					If VB.Rnd() < 0.8 Then
						SubCantoTantoFlor()
					Else
						SubCantoAchicoFlor()
					End If
				ElseIf Num >= 30 And Num <= 35 Then
					If VB.Rnd() < 0.7 Then
						Call SubCantoTantoFlor()
					Else
						Call SubCantoContraFlor()
					End If
				ElseIf Num >= 36 Then
					Call SubCantoContraFlor()
				End If
			Else
				' The computer has no flor, so the player's flor is simply recorded, with the same
				' end-of-game check.
				Msje = Operacion.Exclamacion & "Si tú lo dices." & vbNewLine & "Con suerte, cualquiera."
				Operacion.SubLlamarMensaje(Msje, "I")
				Operacion.CantoFlor = "Flor"
				Operacion.QuienCantoFlor = Operacion.JugadorActivo
				If VB.Val(TexJugador.Text) + 3 >= Operacion.CantidadPuntos Then Operacion.SubTantoFlorGeneroFin()
			End If
			' Disables the tanto buttons only while the game is still running.
			If Not Operacion.FinJuego Then Operacion.SubDesactivarBtnTantoTrucoTec()
			If Operacion.CantoTantoPrimeroJugador Then Call SubCerebro()
		End If
	End Sub
End Class
