' Referees a round of truco on the main form. SubArbitro reads from Operacion the card number and
' value each side played in the current hand and records the hand's winner in TexMano1 to
' TexMano3. It then either hands the turn to the computer through SubCerebro, re-enables the
' player's unplayed cards and truco buttons, or ends the round. A finished round shows
' Operacion.FrmFinRonda as a modal dialog and, unless Operacion.FinJuego is set afterwards, adds
' truco points through SubPuntosTrucoJugador or SubPuntosTrucoCompu before calling
' SubProximaRonda. NumeroMano is the shared state that walks from 1 to 3, the hand labels written
' here are read back in later hands to decide the round, and SubComenzarRonda alternates who leads
' a new round.
Option Strict Off
Option Explicit On

Partial Friend Class TrucoTec
	Inherits System.Windows.Forms.Form
	
#Region "INICIO SUBPROGRAMAS PROPIOS DEL FORMULARIO"
#End Region
	
	''' <summary>
	''' Dispatches on NumeroMano. A card number of 0 means that side has not played in the hand yet,
	''' so a hand is judged only when both numbers are nonzero; otherwise the player's buttons are
	''' prepared for their move. A higher value on the player's card gives the hand to the computer,
	''' so lower values rank stronger here: a player value of 7 against a computer value of 3 writes
	''' "Computadora" into the hand label.
	''' </summary>
	Private Sub SubArbitro()
		
		
		If NumeroMano = 1 Then
			
			If (Operacion.NumeroCartaMano1JugadaJugador <> 0) And (Operacion.NumeroCartaMano1JugadaCompu <> 0) Then
				If Operacion.ValorCartaMano1JugadaJugador > Operacion.ValorCartaMano1JugadaCompu Then
					TexMano1.Text = "Computadora"
					' Whoever wins a hand leads the next, so after a computer win NumeroMano
					' advances and SubCerebro plays at once.
					NumeroMano = 2
					SubCerebro()
				Else
					' On a tie the mano of the round leads the second hand: the player if
					' QuienEsMano equals JugadorActivo, otherwise the computer through SubCerebro.
					If Operacion.ValorCartaMano1JugadaJugador = Operacion.ValorCartaMano1JugadaCompu Then
						TexMano1.Text = Iguales
						NumeroMano = 2
						
						If Operacion.QuienEsMano = Operacion.JugadorActivo Then
							' Card numbers 1 to 3 index BtnCarta, and the two buttons other than
							' the one played in hand 1 are re-enabled; for example, card 2 played
							' leaves buttons 1 and 3.
							If Operacion.NumeroCartaMano1JugadaJugador = 1 Then
								BtnCarta.Item(2).Enabled = True
								BtnCarta.Item(3).Enabled = True
							Else
								If Operacion.NumeroCartaMano1JugadaJugador = 2 Then
									BtnCarta.Item(1).Enabled = True
									BtnCarta.Item(3).Enabled = True
								Else
									BtnCarta.Item(1).Enabled = True
									BtnCarta.Item(2).Enabled = True
								End If
							End If
							
							Operacion.SubActivarBtnTruco()
						Else
							SubCerebro()
						End If
					Else
						' The player won the first hand, so they lead the second and get their two
						' unplayed cards back.
						TexMano1.Text = Operacion.JugadorActivo
						NumeroMano = 2
						
						If Operacion.NumeroCartaMano1JugadaJugador = 1 Then
							BtnCarta.Item(2).Enabled = True
							BtnCarta.Item(3).Enabled = True
						Else
							If Operacion.NumeroCartaMano1JugadaJugador = 2 Then
								BtnCarta.Item(1).Enabled = True
								BtnCarta.Item(3).Enabled = True
							Else
								BtnCarta.Item(1).Enabled = True
								BtnCarta.Item(2).Enabled = True
							End If
						End If
						
						Operacion.SubActivarBtnTruco()
					End If
				End If
				
			Else
				' When the player has not played yet, all three cards are offered; when only the
				' computer's card is missing, nothing is enabled here.
				If Operacion.NumeroCartaMano1JugadaJugador = 0 Then
					BtnCarta.Item(1).Enabled = True
					BtnCarta.Item(2).Enabled = True
					BtnCarta.Item(3).Enabled = True
					
					' Tanto buttons open only if nobody has started a tanto or flor, the tanto
					' state is Nada or one of the listed settled values, and truco has not been
					' sung. Flor also requires the MenuFlorSi option to be checked.
					If ((Operacion.CantoTanto = "Nada") Or (Operacion.CantoTanto = "EnviditoQuerido") Or (Operacion.CantoTanto = "EnviditoNoQuerido") Or (Operacion.CantoTanto = "EnviditoQueridoEnvido") Or (Operacion.CantoTanto = "EnviditoQueridoRealEnvido") Or (Operacion.CantoTanto = "EnviditoQueridoFaltaEnvido") Or (Operacion.CantoTanto = "EnviditoQueridoFlor") Or (Operacion.CantoTanto = "EnviditoSeDioCuenta")) And (Operacion.QuienCantoTanto = "Nada") And ((Operacion.CantoFlor = "Nada") Or (Operacion.CantoFlor = "Florcita") Or (Operacion.CantoFlor = "FlorcitaSeDioCuenta")) And (Operacion.QuienCantoFlor = "Nada") And (Operacion.CantoTruco = "Nada") Then
						BtnEnvido.Enabled = True
						BtnRealEnvido.Enabled = True
						BtnFaltaEnvido.Enabled = True
						If MenuFlorSi.Checked = True Then
							BtnFlor.Enabled = True
						End If
					End If
					
					Operacion.SubActivarBtnTruco()
				End If
			End If
			
		Else
			If NumeroMano = 2 Then
				
				' The second hand is judged only when both sides have played, and its result is
				' combined with the label already in TexMano1.
				If (Operacion.NumeroCartaMano2JugadaJugador <> 0) And (Operacion.NumeroCartaMano2JugadaCompu <> 0) Then
					If Operacion.ValorCartaMano2JugadaJugador > Operacion.ValorCartaMano2JugadaCompu Then
						
						TexMano2.Text = "Computadora"
						' The computer takes the round by winning hand 2 after winning or tying
						' hand 1. If the player won hand 1, the hands are split and a third is
						' played, led by the computer.
						If TexMano1.Text = "Computadora" Or TexMano1.Text = Iguales Then
							Operacion.SubMensajeSonoro("Ganar mano")
							BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
							If TexMano1.Text = "Computadora" Then
								Operacion.FrmFinRonda.EqtMensaje.Text = Operacion.Exclamacion & "Esta vez ni llegaste a la tercera mano! Te gané el truco!! Presiona el botón deseado, que terminó la ronda.."
							Else
								Operacion.FrmFinRonda.EqtMensaje.Text = Operacion.Exclamacion & "Que jugada, Te gané el truco!! Presiona el botón deseado, que terminó la ronda.."
							End If
							
							Operacion.FrmFinRonda.ShowDialog()
							' FinJuego is checked after the modal dialog closes, so the choice
							' made there can prevent the points and the next round from being
							' applied.
							If Not Operacion.FinJuego Then
								SubPuntosTrucoCompu()
								SubProximaRonda()
							End If
						Else
							NumeroMano = 3
							SubCerebro()
						End If
						
					Else
						If Operacion.ValorCartaMano2JugadaJugador = Operacion.ValorCartaMano2JugadaCompu Then
							
							TexMano2.Text = Iguales
							' A tied second hand goes to whoever won the first. If hand 1 was also
							' tied, the round moves to hand 3; otherwise the player won hand 1 and
							' takes the round.
							If TexMano1.Text = "Computadora" Then
								Operacion.SubMensajeSonoro("Ganar mano")
								BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
								Operacion.FrmFinRonda.EqtMensaje.Text = Operacion.Exclamacion & "No necesité tres manos. Te gané el truco!! Presiona el botón deseado, que terminó la ronda.."
								Operacion.FrmFinRonda.ShowDialog()
								If Not Operacion.FinJuego Then
									SubPuntosTrucoCompu()
									SubProximaRonda()
								End If
								
							Else
								If TexMano1.Text = Iguales Then
									NumeroMano = 3
									
									If Operacion.QuienEsMano = Operacion.JugadorActivo Then
										' The third card is the one number not used in hands 1 and
										' 2: 1 and 2 leave 3, 1 and 3 leave 2, and any other pair
										' leaves 1.
										If ((Operacion.NumeroCartaMano1JugadaJugador = 1) And (Operacion.NumeroCartaMano2JugadaJugador = 2)) Or ((Operacion.NumeroCartaMano1JugadaJugador = 2) And (Operacion.NumeroCartaMano2JugadaJugador = 1)) Then
											BtnCarta.Item(3).Enabled = True
										Else
											If ((Operacion.NumeroCartaMano1JugadaJugador = 1) And (Operacion.NumeroCartaMano2JugadaJugador = 3)) Or ((Operacion.NumeroCartaMano1JugadaJugador = 3) And (Operacion.NumeroCartaMano2JugadaJugador = 1)) Then
												BtnCarta.Item(2).Enabled = True
											Else
												BtnCarta.Item(1).Enabled = True
											End If
										End If
										
										Operacion.SubActivarBtnTruco()
									Else
										SubCerebro()
									End If
									
								Else
									Operacion.SubMensajeSonoro("Perder mano")
									BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
									Operacion.FrmFinRonda.EqtMensaje.Text = Operacion.Exclamacion & "Tuviste suerte. Me ganaste esta ronda, pero ya veremos la próxima. Presiona el botón deseado, que terminó la ronda.."
									Operacion.FrmFinRonda.ShowDialog()
									If Not Operacion.FinJuego Then
										SubPuntosTrucoJugador()
										SubProximaRonda()
									End If
								End If
							End If
							
						Else
							
							TexMano2.Text = Operacion.JugadorActivo
							' The player takes the round by winning hand 2 after winning or tying
							' hand 1. If the computer won hand 1, the hands are split and the
							' player leads the third.
							If TexMano1.Text = Operacion.JugadorActivo Or TexMano1.Text = Iguales Then
								
								Operacion.SubMensajeSonoro("Perder mano")
								BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
								With Operacion.FrmFinRonda
									If TexMano1.Text = Operacion.JugadorActivo Then
										.EqtMensaje.Text = Operacion.Exclamacion & "Con mejores cartas cualquiera. Ya veremos la próxima. Presiona el botón deseado, que terminó la ronda.."
									Else
										.EqtMensaje.Text = Operacion.Exclamacion & "Esta bien. Me ganaste esta ronda, pero ya veremos la próxima. Presiona el botón deseado, que terminó la ronda.."
									End If
									
									.ShowDialog()
								End With
								If Not Operacion.FinJuego Then
									SubPuntosTrucoJugador()
									SubProximaRonda()
								End If
								
								
							Else
								NumeroMano = 3
								If ((Operacion.NumeroCartaMano1JugadaJugador = 1) And (Operacion.NumeroCartaMano2JugadaJugador = 2)) Or ((Operacion.NumeroCartaMano1JugadaJugador = 2) And (Operacion.NumeroCartaMano2JugadaJugador = 1)) Then
									BtnCarta.Item(3).Enabled = True
								Else
									If ((Operacion.NumeroCartaMano1JugadaJugador = 1) And (Operacion.NumeroCartaMano2JugadaJugador = 3)) Or ((Operacion.NumeroCartaMano1JugadaJugador = 3) And (Operacion.NumeroCartaMano2JugadaJugador = 1)) Then
										BtnCarta.Item(2).Enabled = True
									Else
										BtnCarta.Item(1).Enabled = True
									End If
								End If
								
								
								Operacion.SubActivarBtnTruco()
							End If
							
						End If
						
					End If
					
				Else
					' The second hand is incomplete. If the player still owes a card, the two
					' cards not used in hand 1 are offered; for example, card 3 in hand 1 leaves
					' buttons 1 and 2.
					If Operacion.NumeroCartaMano2JugadaJugador = 0 Then
						If Operacion.NumeroCartaMano1JugadaJugador = 1 Then
							BtnCarta.Item(2).Enabled = True
							BtnCarta.Item(3).Enabled = True
						Else
							If Operacion.NumeroCartaMano1JugadaJugador = 2 Then
								BtnCarta.Item(1).Enabled = True
								BtnCarta.Item(3).Enabled = True
							Else
								BtnCarta.Item(1).Enabled = True
								BtnCarta.Item(2).Enabled = True
							End If
						End If
						
						Operacion.SubActivarBtnTruco()
					End If
				End If
				
			Else
				If NumeroMano = 3 Then
					
					If (Operacion.NumeroCartaMano3JugadaJugador <> 0) And (Operacion.NumeroCartaMano3JugadaCompu <> 0) Then
						' The third hand settles the round outright when one card ranks stronger.
						If Operacion.ValorCartaMano3JugadaJugador > Operacion.ValorCartaMano3JugadaCompu Then
							
							TexMano3.Text = "Computadora"
							Operacion.SubMensajeSonoro("Ganar mano")
							BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
							Operacion.FrmFinRonda.EqtMensaje.Text = Operacion.Exclamacion & "Te gané el truco. Presiona el botón deseado, que terminó la ronda.."
							Operacion.FrmFinRonda.ShowDialog()
							If Not Operacion.FinJuego Then
								SubPuntosTrucoCompu()
								SubProximaRonda()
							End If
							
						Else
							If Operacion.ValorCartaMano3JugadaJugador = Operacion.ValorCartaMano3JugadaCompu Then
								
								TexMano3.Text = Iguales
								' A tied third hand goes to the first-hand winner. If hand 1 was
								' also tied, ValorQuienMano, set in SubComenzarRonda, picks the
								' side that was mano.
								If TexMano1.Text = "Computadora" Then
									Operacion.SubMensajeSonoro("Ganar mano")
									BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
									Operacion.FrmFinRonda.EqtMensaje.Text = Operacion.Exclamacion & "Te gané el truco por primera. Presiona el botón deseado, que terminó la ronda.."
									Operacion.FrmFinRonda.ShowDialog()
									If Not Operacion.FinJuego Then
										SubPuntosTrucoCompu()
										SubProximaRonda()
									End If
									
								Else
									If TexMano1.Text = Iguales Then
										If Operacion.ValorQuienMano = "Computadora" Then
											Operacion.SubMensajeSonoro("Ganar mano")
											Operacion.FrmFinRonda.EqtMensaje.Text = Operacion.Exclamacion & "Las tres manos fueron empate!! Te gané el truco por mano. Presiona el botón deseado, que terminó la ronda.."
										Else
											Operacion.SubMensajeSonoro("Perder mano")
											Operacion.FrmFinRonda.EqtMensaje.Text = Operacion.Exclamacion & "Las tres manos fueron empate!! Con suerte cualquiera. Me ganaste esta ronda por mano. Presiona el botón deseado, que terminó la ronda.."
										End If
										
										
										BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
										Operacion.FrmFinRonda.ShowDialog()
										If Not Operacion.FinJuego Then
											If Operacion.ValorQuienMano = "Computadora" Then
												SubPuntosTrucoCompu()
											Else
												SubPuntosTrucoJugador()
											End If
											
											SubProximaRonda()
										End If
										
										
									Else
										Operacion.SubMensajeSonoro("Perder mano")
										BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
										Operacion.FrmFinRonda.EqtMensaje.Text = Operacion.Exclamacion & "Con suerte cualquiera. Me ganaste esta vez. Presiona el botón deseado, que terminó la ronda.."
										Operacion.FrmFinRonda.ShowDialog()
										If Not Operacion.FinJuego Then
											SubPuntosTrucoJugador()
											SubProximaRonda()
										End If
									End If
								End If
								
							Else
								
								TexMano3.Text = Operacion.JugadorActivo
								Operacion.SubMensajeSonoro("Perder mano")
								BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
								Operacion.FrmFinRonda.EqtMensaje.Text = Operacion.Exclamacion & "Me ganaste esta rueda, pero ya veremos la próxima. Presiona el botón deseado, que terminó la ronda.."
								Operacion.FrmFinRonda.ShowDialog()
								If Not Operacion.FinJuego Then
									SubPuntosTrucoJugador()
									SubProximaRonda()
								End If
							End If
						End If
					Else
						' The third hand is incomplete and the player still owes a card, so only
						' their remaining card is enabled, using the same mapping as after a tied
						' second hand.
						If Operacion.NumeroCartaMano3JugadaJugador = 0 Then
							If ((Operacion.NumeroCartaMano1JugadaJugador = 1) And (Operacion.NumeroCartaMano2JugadaJugador = 2)) Or ((Operacion.NumeroCartaMano1JugadaJugador = 2) And (Operacion.NumeroCartaMano2JugadaJugador = 1)) Then
								BtnCarta.Item(3).Enabled = True
							Else
								If ((Operacion.NumeroCartaMano1JugadaJugador = 1) And (Operacion.NumeroCartaMano2JugadaJugador = 3)) Or ((Operacion.NumeroCartaMano1JugadaJugador = 3) And (Operacion.NumeroCartaMano2JugadaJugador = 1)) Then
									BtnCarta.Item(2).Enabled = True
								Else
									BtnCarta.Item(1).Enabled = True
								End If
							End If
							
							Operacion.SubActivarBtnTruco()
						End If
					End If
					
				End If
			End If
		End If
		
		' Runs after every branch, including those that end a round, so this is the last status
		' text this method leaves.
		BarraEstado.Items(0).Text = "Tienes que cantar o jugar una carta, haciendo click sobre ella, o con los Btnes habilitados"
	End Sub
	
	''' <summary>
	''' Returns through the ByRef argument how many points retiring to the mazo is worth at the
	''' current truco level: 2, 3 or 4 after Truco, Re-Truco or any other sung value. With no truco
	''' it is 1, raised to 2 only when no tanto or flor was sung and both first-hand card values are
	''' exactly 40.
	''' </summary>
	Private Sub SubPuntosTrucoMazoRemoto(ByRef CantidadPuntosMazo As Integer)
		Select Case Operacion.CantoTruco
			Case "Nada"
				If Operacion.QuienCantoTanto = "Nada" And Operacion.CantoFlor = "Nada" And Operacion.ValorCartaMano1JugadaCompu = 40 And Operacion.ValorCartaMano1JugadaJugador = 40 Then
					CantidadPuntosMazo = 2
				Else
					CantidadPuntosMazo = 1
				End If
			Case "Truco"
				CantidadPuntosMazo = 2
			Case "Re-Truco"
				CantidadPuntosMazo = 3
			Case Else
				CantidadPuntosMazo = 4
		End Select
	End Sub
	
	''' <summary>
	''' Adds 1, 2, 3 or 4 to the number shown in the TextBox passed in, for no truco, Truco,
	''' Re-Truco or any other value. Str puts a leading space on non-negative numbers, which CInt
	''' reads back, but the text must stay numeric or CInt throws.
	''' </summary>
	Public Sub SubPuntosTrucoRemoto(ByRef Control As System.Windows.Forms.TextBox)
		Select Case Operacion.CantoTruco
			Case "Nada"
				Control.Text = Str(CInt(Control.Text) + 1)
			Case "Truco"
				Control.Text = Str(CInt(Control.Text) + 2)
			Case "Re-Truco"
				Control.Text = Str(CInt(Control.Text) + 3)
			Case Else
				Control.Text = Str(CInt(Control.Text) + 4)
		End Select
	End Sub
	
	''' <summary>
	''' Applies the same scale to TexJugador; for example, after Re-Truco a score of " 10" becomes "
	''' 13".
	''' </summary>
	Private Sub SubPuntosTrucoJugador()
		Select Case Operacion.CantoTruco
			Case "Nada"
				TexJugador.Text = Str(CInt(TexJugador.Text) + 1)
			Case "Truco"
				TexJugador.Text = Str(CInt(TexJugador.Text) + 2)
			Case "Re-Truco"
				TexJugador.Text = Str(CInt(TexJugador.Text) + 3)
			Case Else
				TexJugador.Text = Str(CInt(TexJugador.Text) + 4)
		End Select
	End Sub
	
	''' <summary>
	''' Computer counterpart, adding the truco points to TexComputadora.
	''' </summary>
	Private Sub SubPuntosTrucoCompu()
		
		Select Case Operacion.CantoTruco
			Case "Nada"
				TexComputadora.Text = Str(CInt(TexComputadora.Text) + 1)
			Case "Truco"
				TexComputadora.Text = Str(CInt(TexComputadora.Text) + 2)
			Case "Re-Truco"
				TexComputadora.Text = Str(CInt(TexComputadora.Text) + 3)
			Case Else
				TexComputadora.Text = Str(CInt(TexComputadora.Text) + 4)
		End Select
		
	End Sub
	
	''' <summary>
	''' Alternates the mano each round. If the player was mano, the computer takes it, the form's
	''' buttons are disabled and SubCerebro moves first; otherwise the player becomes mano with
	''' cards, tanto, truco and mazo enabled.
	''' </summary>
	Public Sub SubComenzarRonda()
		
		If Operacion.QuienEsMano = Operacion.JugadorActivo Then
			Operacion.QuienEsMano = "Computadora"
			' ValorQuienMano keeps a copy of the mano that SubArbitro reads to break a third-hand
			' tie when the first hand was also tied.
			Operacion.ValorQuienMano = Operacion.QuienEsMano
			Operacion.DesactivarBtn(Me)
			SubCerebro()
		Else
			Operacion.QuienEsMano = Operacion.JugadorActivo
			Operacion.ValorQuienMano = Operacion.JugadorActivo
			BarraEstado.Items(0).Text = "Tienes que cantar o jugar una carta, haciendo click sobre ella, o con los Btnes habilitados"
			BtnCarta.Item(1).Enabled = True
			BtnCarta.Item(2).Enabled = True
			BtnCarta.Item(3).Enabled = True
			BtnEnvido.Enabled = True
			BtnRealEnvido.Enabled = True
			BtnFaltaEnvido.Enabled = True
			If MenuFlorSi.Checked = True Then
				BtnFlor.Enabled = True
			End If
			BtnTruco.Enabled = True
			' Re-truco and Vale 4 start disabled, leaving Truco as the only truco call available
			' at the start of the round.
			BtnRetruco.Enabled = False
			BtnVale4.Enabled = False
			BtnMazo.Enabled = True
		End If
	End Sub

End Class
