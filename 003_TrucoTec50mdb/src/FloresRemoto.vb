' Runs the flor exchange of a networked hand in a dialog placed over the main TrucoTec window. On
' load it works out both hands' flor values from the dealt cards. Its buttons answer, raise or
' concede a flor call, or declare a number, and each choice is sent to the other side through
' SubEnviarRemoto. MensajeCerrar must be cleared before a deliberate Close so the closing handler
' skips its prompt.
Option Strict Off
Option Explicit On
Friend Class FloresRemoto
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Stores the local number and, if the opponent has not declared yet (zero), sends it and
	''' waits. Otherwise it settles the flor at once: the lower value loses and a tie goes to the
	''' mano. For example 33 against 35 sends GanoFlorRemotoNoBuenas33, while 30 against 30 with the
	''' PC mano sends the remote-wins-by-mano message.
	''' </summary>
	Private Sub SubEvaluacionFlor(ByRef Valor As Object)
		
		ValorFlorJugadorDicho = CInt(Valor)
		If ValorFlorCompuDicho = 0 Then
			' The prefix tells the receiver whether the local side sang tanto.
			If QuienCantoTanto = TrucoTec.EqtJugador.Text Then
				SubEnviarRemoto("FlorCanto" & CStr(Valor))
			Else
				SubEnviarRemoto("Flor" & CStr(Valor))
			End If
			EqtFlor.Text = "Debes esperar si son buenas.."
			Me.Height = 203
		Else
			If ValorFlorJugadorDicho < ValorFlorCompuDicho Then
				SubEnviarRemoto("GanoFlorRemotoNoBuenas" & ValorFlorJugadorDicho)
				SubAvisoGanadorCompuRemotoFlor("")
			Else
				If ValorFlorJugadorDicho = ValorFlorCompuDicho And QuienEsMano = TrucoTec.EqtPC.Text Then
					SubEnviarRemoto("GanoFlorRemotoManoNoBuenas" & ValorFlorJugadorDicho)
					SubAvisoGanadorCompuRemotoFlor(" por mano")
				Else
					If ValorFlorJugadorDicho = ValorFlorCompuDicho And QuienEsMano = TrucoTec.EqtJugador.Text Then
						SubEnviarRemoto("GanoFlorLocalManoNoBuenas" & ValorFlorJugadorDicho)
						SubAvisoGanadorJugadorRemotoFlor(" por mano")
					Else
						SubEnviarRemoto("GanoFlorLocalNoBuenas" & ValorFlorJugadorDicho)
						SubAvisoGanadorJugadorRemotoFlor("")
					End If
				End If
			End If
		End If
	End Sub
	
	Private Sub FloresRemoto_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Places the dialog 10% of the main window's width and 5% of its height in from that
		' window's top-left corner.
		Me.Top = CInt(TrucoTec.Location.Y + TrucoTec.Size.Height * 0.05)
		
		Me.Left = CInt(TrucoTec.Location.X + TrucoTec.Size.Width * 0.1)
		
		MensajeCerrar = True
		TrucoTec.BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
		
		' Indices 1 to 3 are the local hand and 4 to 6 the opponent's. Three cards of one suit
		' score 20 plus their tanto values; otherwise the value is 39, outside the 20–38 offered
		' by the number buttons.
		If PaloCartasTanto(CartasRepartidas(1)) = PaloCartasTanto(CartasRepartidas(2)) And PaloCartasTanto(CartasRepartidas(2)) = PaloCartasTanto(CartasRepartidas(3)) Then
			ValorFlorJugador = 20 + ValoresCartasTanto(CartasRepartidas(1)) + ValoresCartasTanto(CartasRepartidas(2)) + ValoresCartasTanto(CartasRepartidas(3))
		Else
			ValorFlorJugador = 39
		End If
		If PaloCartasTanto(CartasRepartidas(4)) = PaloCartasTanto(CartasRepartidas(5)) And PaloCartasTanto(CartasRepartidas(5)) = PaloCartasTanto(CartasRepartidas(6)) Then
			ValorFlorCompu = 20 + ValoresCartasTanto(CartasRepartidas(4)) + ValoresCartasTanto(CartasRepartidas(5)) + ValoresCartasTanto(CartasRepartidas(6))
		Else
			ValorFlorCompu = 39
		End If
		Me.Visible = True
	End Sub
	
	Private Sub SubEsperarContestacion()
		BtnAceptar.Enabled = False
		BtnJuego.Enabled = False
		BtnAchico.Enabled = False
		BtnContra.Enabled = False
		EqtFlor.Text = "Debes esperar la contestación.."
	End Sub
	
	Private Sub FloresRemoto_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
		' Prompts only when no button handler has cleared MensajeCerrar first.
		If MensajeCerrar = True Then
			If FnLlamarPregunta("ATENCION: Salir de la ventana por el botón cerrar, puede alterar el transcurrir de la partida." & vbCrLf & "¿Deseas continuar?") = False Then
				e.Cancel = True
			End If
		End If
	End Sub
	
	Private Sub BtnAceptar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnAceptar.Click
		
		' The label text marks the state: this branch accepts a flor the opponent already called.
		If EqtFlor.Text = "Cantó: ¡¡Flor!!" Then
			With TrucoTec
				' If the opponent's score plus the flor's 3 points reaches the target, the game
				' ends instead of continuing.
				If Val(.TexComputadora.Text) + 3 >= CantidadPuntos Then
					SubEnviarRemoto("GeneraFinFlor")
					SubTantoFlorGeneroFinRemoto()
				Else
					SubEnviarRemoto("FlorAceptada")
				End If
			End With
			SubContinuarJuego()
			MensajeCerrar = False
			Me.Close()
		Else
			' The mano must sing first: wait when the PC is mano, otherwise prompt the local
			' player.
			If Trim(QuienEsMano) = Trim(TrucoTec.EqtPC.Text) Then
				SubEnviarRemoto("AceptoFlorCantaLocal")
				BtnAceptar.Enabled = False
				BtnJuego.Enabled = False
				BtnAchico.Enabled = False
				BtnContra.Enabled = False
				EqtFlor.Text = "Es mano " & Trim(TrucoTec.EqtPC.Text) & ", espera su canto.."
			Else
				SubCantoTantoFlorRemoto("Eres mano, debes cantar primero.")
			End If
		End If
	End Sub
	
	Private Sub BtnAchico_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnAchico.Click
		MensajeCerrar = False
		EqtFlor.Text = ""
		CantoFlor = "FlorAchico"
		SubEnviarRemoto("CantoFlorAchico")
		SubContinuarJuego()
		MensajeCerrar = False
		' Checked against 4 points: with CantidadPuntos 30, an opponent at 26 ends the game.
		If Val(TrucoTec.TexComputadora.Text) + 4 >= CantidadPuntos Then
			SubTantoFlorGeneroFinRemoto()
		End If
		Me.Close()
	End Sub
	
	Private Sub BtnJuego_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnJuego.Click
		
		CantoFlor = "FlorJuego"
		QuienCantoFlor = JugadorActivo
		SubEsperarContestacion()
		SubEnviarRemoto("ReCantoFlorJuegoAlRemoto")
	End Sub
	
	Private Sub BtnContra_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnContra.Click
		CantoFlor = "FlorContra"
		QuienCantoFlor = JugadorActivo
		SubEsperarContestacion()
		SubEnviarRemoto("ReCantoFlorContraAlRemoto")
		
	End Sub
	
	Private Sub BtnNumeroTanto20_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnNumeroTanto20.Click, BtnNumeroTanto21.Click, BtnNumeroTanto22.Click, BtnNumeroTanto23.Click, BtnNumeroTanto24.Click, BtnNumeroTanto25.Click, BtnNumeroTanto26.Click, BtnNumeroTanto27.Click, BtnNumeroTanto28.Click, BtnNumeroTanto29.Click, BtnNumeroTanto30.Click, BtnNumeroTanto31.Click, BtnNumeroTanto32.Click, BtnNumeroTanto33.Click, BtnNumeroTanto34.Click, BtnNumeroTanto35.Click, BtnNumeroTanto36.Click, BtnNumeroTanto37.Click, BtnNumeroTanto38.Click
		' The button caption is the declared number, so one handler covers 20 through 38.
		Dim Numero As Object = DirectCast(eventSender, System.Windows.Forms.Button).Text
		If TrucoTec.MainMenu1.MenuItems(2).MenuItems(4).Checked Then
			If FnLlamarPregunta("¿Seguro? ¿Tienes " & Numero.ToString & " puntos?") = False Then
				Exit Sub
			End If
		End If
		
		SubEvaluacionFlor(Numero)
	End Sub
End Class
