' Decides the computer's move in a Truco round: whether to go to the deck, which calls to make
' (Flor, Envido, Truco, Retruco, Vale 4), and which of its three cards to play. SubCerebro
' branches on NumeroMano, and acts in each hand only while the computer's card number for that
' hand is still 0. Its inputs are the player's card value, the shared Operacion state (call
' strings, who called, the dealt cards, the active profile) and the hand-1 result shown in
' TexMano1. Most calls that can end the round or the game are followed by a check of
' CancelarTruco, CancelarTruco2 or FinJuego, which returns before a card is played. When the
' routine finishes without returning early, it calls SubArbitro.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class TrucoTec
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Returns nothing. Every decision is left in Operacion fields and form controls. Hands 1 and 2
	''' play through Operacion.SubJugarPrimera and SubJugarSegunda, while hand 3 moves the card
	''' itself.
	''' </summary>
	Private Sub SubCerebro()
		
		' Counters for how many computer cards compare below or equal to the player's card value.
		' A Byte is enough because at most three cards are compared.
		Dim CuentaCartasMayores As Byte
		Dim CuentaCartasIguales As Byte
		' BolCuentaCartasMayores is the slot-4 flag, paired with Carta2Mayor and Carta3Mayor for
		' slots 5 and 6.
		Dim BolCuentaCartasMayores As Boolean
		Dim Carta2Mayor As Boolean
		Dim Carta3Mayor As Boolean
		Dim Carta1Igual As Boolean
		Dim Carta2Igual As Boolean
		Dim Carta3Igual As Boolean
		' Slot numbers (4 to 6) of the computer's cards still in hand for hands 2 and 3. In hand
		' 1, PosicionJugadorSalir is reused as the loop counter.
		Dim PosicionJugadorMano As Byte
		Dim PosicionJugadorSalir As Byte
		
		' The code below only ever sets these flags to True, so each starts False.
		Carta2Mayor = False
		Carta3Mayor = False
		Carta1Igual = False
		Carta2Igual = False
		Carta3Igual = False
		
		' Seeds VB.Rnd from the current millisecond (0 to 999), so the random thresholds used
		' below for optional calls vary between runs.
		VB.Randomize(DateTime.Now.Millisecond)
		
		' NumeroMano 1 and 2 have their own branches. Any other value falls through to the
		' third-hand branch.
		If NumeroMano = 1 Then
			
			'*****************************************
			'***************** 1º MANO ***************
			'*****************************************
			
			If Operacion.NumeroCartaMano1JugadaCompu = 0 Then
				
				' With IrMazo set, the computer goes to the deck before any call or card, and the
				' status bar prompts the player. Exit Sub also skips SubArbitro.
				If IrMazo Then
					SubIrMazo()
					BarraEstado.Items(0).Text = "Tienes que cantar o jugar una carta, haciendo click sobre ella, o con los Btnes habilitados"
					Exit Sub
				End If
				
				' Flor needs the menu option on, no Flor or Tanto yet, and slots 4, 5 and 6 of
				' CartasRepartidas sharing one PaloCartasTanto value. This routine treats those
				' slots as the computer's hand throughout.
				If MenuFlorSi.Checked And Operacion.CantoFlor = "Nada" And Operacion.CantoTanto = "Nada" And Operacion.QuienCantoTanto = "Nada" And Operacion.PaloCartasTanto(Operacion.CartasRepartidas(4)) = Operacion.PaloCartasTanto(Operacion.CartasRepartidas(5)) And Operacion.PaloCartasTanto(Operacion.CartasRepartidas(6)) = Operacion.PaloCartasTanto(Operacion.CartasRepartidas(5)) Then
					' When the player's hand-1 value is 40, Flor goes through SubCantoFlor.
					' Otherwise the computer announces it, records itself as caller, and calls
					' SubTantoFlorGeneroFin if its score plus 3 reaches CantidadPuntos. Example:
					' score 28 with CantidadPuntos 30 gives 31 >= 30.
					If Operacion.ValorCartaMano1JugadaJugador = 40 Then
						SubCantoFlor()
					Else
                        Operacion.SubMensajeSonoro("Flor")
                        Operacion.SubLlamarMensaje((Operacion.Exclamacion & "Esta vez la suerte está de mi lado ¡¡Flor!!"), "E")
                        Operacion.QuienCantoFlor = "Computadora"
                        Operacion.CantoFlor = "Flor"
                        If Val(TexComputadora.Text) + 3 >= Operacion.CantidadPuntos Then
                            Operacion.SubTantoFlorGeneroFin()
                        End If
					End If
					' The Tanto buttons are disabled only while the game continues.
					If Not Operacion.FinJuego Then
						Operacion.SubDesactivarBtnTantoTrucoTec()
					End If
				ElseIf Operacion.CantoFlor = "Nada" And Operacion.CantoTanto = "Nada" And Operacion.QuienCantoTanto = "Nada" And Operacion.CantoTruco = "Nada" Then 
					'haces tu Envido
					Call SubCerebroEnvido(False)
				End If
				
				' Runs after the Flor/Envido block, so it fires only if that block left all four
				' call states at "Nada".
				If Operacion.CantoFlor = "Nada" And Operacion.CantoTanto = "Nada" And Operacion.QuienCantoTanto = "Nada" And Operacion.CantoTruco = "Nada" And MenuFlorSi.Checked Then
					'hace la florcita
					Call SubCantoFlorcita()
				End If
				
				' A Flor or Envido may have ended the game, in which case no card is played.
				If Operacion.FinJuego Then
					Exit Sub
				End If
				
				'primera carta
				
				If Operacion.CantoTruco = "Nada" And Operacion.QuienCantaTruco = "" And ((Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) >= 10 And Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) >= 10 And Operacion.ValoresCartas(Operacion.CartasRepartidas(6)) >= 10 And VB.Rnd() < 0.5) Or (VB.Rnd() < 0.85 And Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) <= 3 And Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) <= 3 Or Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) <= 3 And Operacion.ValoresCartas(Operacion.CartasRepartidas(6)) <= 3 Or Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) <= 3 And Operacion.ValoresCartas(Operacion.CartasRepartidas(6)) <= 3)) Or Operacion.CantoTantoPrimeroJugador Then
					
					
					' The enclosing test passes when no Truco is under way and either all three
					' cards have value 10 or more (50% chance), or two cards have value 3 or less.
					' Because And binds tighter than Or, the 85% chance applies only to the slot 4
					' and 5 pair. CantoTantoPrimeroJugador alone also passes, whatever the Truco
					' state. At player value 40, the Truco is offered through
					' FrmTrucoTantoPrimero.
					If Operacion.ValorCartaMano1JugadaJugador = 40 And Operacion.QuienCantoTanto = "Nada" And Operacion.CantoFlor = "Nada" Then
						Operacion.SubMensajeSonoro("Truco")
						Operacion.IngresoInicialTruco = True
						Operacion.FrmTrucoTantoPrimero.ShowDialog()
						' After the dialog, CancelarReCantoTruco leads to recording the player's
						' acceptance and running the Retruco button handler directly, as if it had
						' been clicked.
						If Operacion.CancelarReCantoTruco Then 'se convirtio en retruco
							Call Operacion.SubQuiereJugadorTruco()
							Call Me.BtnRetruco_Click(Me.BtnRetruco, New System.EventArgs())
							Operacion.IngresoInicialTruco = False
							If Operacion.CancelarTruco2 Then
								Exit Sub
							End If
						ElseIf Not Operacion.FinJuego And Operacion.CancelarTruco2 Then 
							' Refused Truco: the computer gains 1 point and the next round starts.
							' Str pads positive numbers with a leading space, so "12" becomes "
							' 13"; Val reads it back unchanged.
							Operacion.IngresoInicialTruco = False
							Call SubTrucoNoQueridoJugador()
							TexComputadora.Text = Str(Val(TexComputadora.Text) + 1)
							Call SubProximaRonda()
							Exit Sub
						End If
						
						' Leaves without playing a hand-1 card when the player put a Tanto first,
						' the Truco was cancelled, or the game ended.
						If Operacion.CantoTantoPrimeroJugador Or Operacion.CancelarTruco2 Or Operacion.FinJuego Then
							Exit Sub
						End If
					Else 
						' Clearing the flag stops it from forcing the Truco branch above on its
						' own.
						If Operacion.CantoTantoPrimeroJugador Then
							Operacion.CantoTantoPrimeroJugador = False
						End If
                        ' IngresoInicialTruco is raised only for the duration of
                        ' SubCantoSoloTruco, so anything reading it sees True only during that
                        ' call.
                        Operacion.IngresoInicialTruco = True
						Call SubCantoSoloTruco()
                        Operacion.IngresoInicialTruco = False
                        If Operacion.CancelarTruco2 Or Operacion.FinJuego Then
                            Exit Sub
                        End If
					End If
				End If
				
				' With a player card value other than 40, the computer answers it. A computer card
				' counts as "mayor" when its value is below the player's. Example: player 7
				' against 3, 7, 11 gives one mayor (slot 4) and one igual (slot 5).
				If Operacion.ValorCartaMano1JugadaJugador <> 40 Then
					CuentaCartasMayores = 0
					If Operacion.ValorCartaMano1JugadaJugador > Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) Then
						CuentaCartasMayores = CuentaCartasMayores + 1
						BolCuentaCartasMayores = True
					End If
					If Operacion.ValorCartaMano1JugadaJugador > Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) Then
						CuentaCartasMayores = CuentaCartasMayores + 1
						Carta2Mayor = True
					End If
					If Operacion.ValorCartaMano1JugadaJugador > Operacion.ValoresCartas(Operacion.CartasRepartidas(6)) Then
						CuentaCartasMayores = CuentaCartasMayores + 1
						Carta3Mayor = True
					End If
					
					CuentaCartasIguales = 0
					If Operacion.ValorCartaMano1JugadaJugador = Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) Then
						CuentaCartasIguales = CuentaCartasIguales + 1
						Carta1Igual = True
					End If
					If Operacion.ValorCartaMano1JugadaJugador = Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) Then
						CuentaCartasIguales = CuentaCartasIguales + 1
						Carta2Igual = True
					End If
					If Operacion.ValorCartaMano1JugadaJugador = Operacion.ValoresCartas(Operacion.CartasRepartidas(6)) Then
						CuentaCartasIguales = CuentaCartasIguales + 1
						Carta3Igual = True
					End If
					
					' Case 1 means exactly one computer card is below the player's value, Case 2
					' means two, and Case 0, 3 means none or all.
					Select Case CuentaCartasMayores
						'ESTUDIA QUE CARTA TIRAR BASADO EN QUE CARTAS SON MAYORES
						Case 1
							' A tying card is played if one exists and the other cards meet these
							' value limits. Otherwise the single lower card is played, unless its
							' limits or the "Los Dinosaurios" profile rule it out. The fallback
							' throws the highest value.
							If CuentaCartasIguales >= 1 And (Carta1Igual And (Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) <= 2 Or Operacion.ValoresCartas(Operacion.CartasRepartidas(6)) >= 2) Or Carta2Igual And (Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) <= 5 Or Operacion.ValoresCartas(Operacion.CartasRepartidas(6)) >= 2) Or Carta3Igual And (Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) <= 5 Or Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) >= 2)) Then
								' When more than one card ties, slot order 4, 5, 6 decides.
								If Carta1Igual Then
									Call Operacion.SubJugarPrimera(4)
								ElseIf Carta2Igual Then 
									Call Operacion.SubJugarPrimera(5)
								Else
									Call Operacion.SubJugarPrimera(6)
								End If
							ElseIf (BolCuentaCartasMayores And Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) > 1 And (Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) < 9 Or Operacion.ValoresCartas(Operacion.CartasRepartidas(6)) < 9) Or Carta2Mayor And Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) > 1 And (Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) < 9 Or Operacion.ValoresCartas(Operacion.CartasRepartidas(6)) < 9) Or Carta3Mayor And Operacion.ValoresCartas(Operacion.CartasRepartidas(6)) > 1 And (Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) < 9 Or Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) < 9)) And Operacion.JugadorActivoPC <> "Los Dinosaurios" Then
								If BolCuentaCartasMayores Then
									Call Operacion.SubJugarPrimera(4)
								ElseIf Carta2Mayor Then 
									Call Operacion.SubJugarPrimera(5)
								Else
									Call Operacion.SubJugarPrimera(6)
								End If
							Else
								'Tira la mas chica
								If Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) >= Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) And Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) >= Operacion.ValoresCartas(Operacion.CartasRepartidas(6)) Then
									' Throws the highest value. Each test uses >=, so ties go to
									' the lower slot. Example: values 9, 12, 12 play slot 5.
									Call Operacion.SubJugarPrimera(4)
								ElseIf Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) >= Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) And Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) >= Operacion.ValoresCartas(Operacion.CartasRepartidas(6)) Then 
									Call Operacion.SubJugarPrimera(5)
								Else
									Call Operacion.SubJugarPrimera(6)
								End If
							End If
						Case 2
							' Of the two cards below the player's value, plays the one with the
							' greater value. Example: player 10 against 2, 6, 11: slots 4 and 5
							' qualify, 2 >= 6 fails here, and the next test picks slot 5.
							If (BolCuentaCartasMayores And Carta2Mayor And Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) >= Operacion.ValoresCartas(Operacion.CartasRepartidas(5))) Or (BolCuentaCartasMayores And Carta3Mayor And Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) >= Operacion.ValoresCartas(Operacion.CartasRepartidas(6))) Then
								Call Operacion.SubJugarPrimera(4)
							ElseIf (BolCuentaCartasMayores And Carta2Mayor And Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) >= Operacion.ValoresCartas(Operacion.CartasRepartidas(4))) Or (Carta2Mayor And Carta3Mayor And Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) >= Operacion.ValoresCartas(Operacion.CartasRepartidas(6))) Then 
								Call Operacion.SubJugarPrimera(5)
							Else
								Call Operacion.SubJugarPrimera(6)
							End If
						Case 0, 3
							' When all three cards are below the player's value and any has value
							' 4 or less, Truco is called with a 60% chance if none is under way.
							If VB.Rnd() < 0.6 And CuentaCartasMayores = 3 And Operacion.CantoTruco = "Nada" And Operacion.QuienCantaTruco = "" And (Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) <= 4 Or Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) <= 4 Or Operacion.ValoresCartas(Operacion.CartasRepartidas(6)) <= 4) Then
								Call SubCantoSoloTruco() 'canta Truco
								If Operacion.CancelarTruco Or Operacion.FinJuego Then
									Exit Sub
								End If
							End If
							' Plays a tie when no card is below the player's value, one of the
							' other two has value 5 or less, and the other has 10 or more. In Case
							' 3 the CuentaCartasMayores = 0 test fails, so the highest value is
							' thrown.
							If CuentaCartasIguales >= 1 And CuentaCartasMayores = 0 And (Carta1Igual And (Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) <= 5 And Operacion.ValoresCartas(Operacion.CartasRepartidas(6)) >= 10 Or Operacion.ValoresCartas(Operacion.CartasRepartidas(6)) <= 5 And Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) >= 10) Or Carta2Igual And (Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) <= 5 And Operacion.ValoresCartas(Operacion.CartasRepartidas(6)) >= 10 Or Operacion.ValoresCartas(Operacion.CartasRepartidas(6)) <= 5 And Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) >= 10) Or Carta3Igual And (Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) <= 5 And Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) >= 10 Or Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) <= 5 And Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) >= 10)) Then
								If Carta1Igual Then
									Call Operacion.SubJugarPrimera(4)
								ElseIf Carta2Igual Then 
									Call Operacion.SubJugarPrimera(5)
								Else
									Call Operacion.SubJugarPrimera(6)
								End If
							Else
								'Tira la mas chica
								If Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) >= Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) And Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) >= Operacion.ValoresCartas(Operacion.CartasRepartidas(6)) Then
									Call Operacion.SubJugarPrimera(4)
								ElseIf Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) >= Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) And Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) >= Operacion.ValoresCartas(Operacion.CartasRepartidas(6)) Then 
									Call Operacion.SubJugarPrimera(5)
								Else
									Call Operacion.SubJugarPrimera(6)
								End If
							End If
					End Select
				Else 
					'Tira la carta mas grande
					If (Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) <= 4 And Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) >= 2 Or Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) <= 4 And Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) >= 2 Or Operacion.ValoresCartas(Operacion.CartasRepartidas(6)) <= 4 And Operacion.ValoresCartas(Operacion.CartasRepartidas(6)) >= 2) And (Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) >= 10 And Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) >= 10 Or Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) >= 10 And Operacion.ValoresCartas(Operacion.CartasRepartidas(6)) >= 10 Or Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) >= 10 And Operacion.ValoresCartas(Operacion.CartasRepartidas(6)) >= 10) And Operacion.JugadorActivoPC <> "Los Dinosaurios" Then
						' Reached at player value 40. Requires one card valued 2 to 4 plus a pair
						' valued 10 or more. The pair cannot include the 2-to-4 card, so it is the
						' only card at 4 or less, and this loop always finds it.
						For PosicionJugadorSalir = 4 To 6
							If Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorSalir)) <= 4 Then
								Call Operacion.SubJugarPrimera(PosicionJugadorSalir)
								Exit For
							End If
						Next 
					'Busca en las bajas y el Abuelo saca en facil o media
					ElseIf (Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) <= 3 And Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) <= 3 Or Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) <= 3 And Operacion.ValoresCartas(Operacion.CartasRepartidas(6)) <= 3 Or Operacion.ValoresCartas(Operacion.CartasRepartidas(6)) <= 3 And Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) <= 3) And Operacion.JugadorActivoPC <> "Los Dinosaurios" Then 
						' When two cards have value 3 or less and the profile is not "Los
						' Dinosaurios", SubJugarPrimeraMenor makes the choice.
						Call Operacion.SubJugarPrimeraMenor()
					Else
						'Tira la mas chica
						If Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) <= Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) And Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) <= Operacion.ValoresCartas(Operacion.CartasRepartidas(6)) Or Operacion.ValoresCartas(Operacion.CartasRepartidas(6)) <= Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) And Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) <= Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) Then
							If Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) <= 5 Or Operacion.JugadorActivoPC = "Los Dinosaurios" Then
								Call Operacion.SubJugarPrimera(4)
							Else
								Call Operacion.SubJugarPrimeraMenor()
							End If
						ElseIf Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) <= Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) And Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) <= Operacion.ValoresCartas(Operacion.CartasRepartidas(6)) Or Operacion.ValoresCartas(Operacion.CartasRepartidas(6)) <= Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) And Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) <= Operacion.ValoresCartas(Operacion.CartasRepartidas(4)) Then 
							If Operacion.ValoresCartas(Operacion.CartasRepartidas(5)) <= 5 Or Operacion.JugadorActivoPC = "Los Dinosaurios" Then
								Call Operacion.SubJugarPrimera(5)
							Else
								Call Operacion.SubJugarPrimeraMenor()
							End If
						Else
							If Operacion.ValoresCartas(Operacion.CartasRepartidas(6)) <= 5 Or Operacion.JugadorActivoPC = "Los Dinosaurios" Then
								Call Operacion.SubJugarPrimera(6)
							Else
								Call Operacion.SubJugarPrimeraMenor()
							End If
						End If
					End If
				End If
			End If
			
		ElseIf NumeroMano = 2 Then 
			
			'*****************************************
			'***************** 2º MANO ***************
			'*****************************************
			
			If Operacion.NumeroCartaMano2JugadaCompu = 0 Then
				
				' Maps the slot played in hand 1 to the two remaining slots. Any value other than
				' 4 or 5 is handled as slot 6.
				If Operacion.NumeroCartaMano1JugadaCompu = 4 Then
					PosicionJugadorMano = 5
					PosicionJugadorSalir = 6
				ElseIf Operacion.NumeroCartaMano1JugadaCompu = 5 Then 
					PosicionJugadorMano = 4
					PosicionJugadorSalir = 6
				Else
					PosicionJugadorMano = 4
					PosicionJugadorSalir = 5
				End If
				
				' At player value 40, the choice instead depends on the hand-1 result shown in
				' TexMano1 (the ElseIf and Else branches further down).
				If Operacion.ValorCartaMano2JugadaJugador <> 40 Then
					CuentaCartasMayores = 0
					' Hand 1 was tied. Here a card counts when the player's value is greater than
					' or equal to it, unlike the strict test used after a player win.
					If TexMano1.Text = Iguales Then 'Segunda carta y la primera esta empatada
						'estudia si son mayores
						If Operacion.ValorCartaMano2JugadaJugador >= Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorMano)) Then
							CuentaCartasMayores = CuentaCartasMayores + 1
						End If
						If Operacion.ValorCartaMano2JugadaJugador >= Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorSalir)) Then
							CuentaCartasMayores = CuentaCartasMayores + 1
						End If
						' Player value 13 skips every call here. Otherwise, when either remaining
						' card is below the player's value, the computer raises one level: Truco
						' if none, Retruco over its own Truco, or Vale 4 over its own Re-Truco.
						If Operacion.ValorCartaMano2JugadaJugador <> 13 Then
							If Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorMano)) < Operacion.ValorCartaMano2JugadaJugador Or Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorSalir)) < Operacion.ValorCartaMano2JugadaJugador Then
								If Operacion.CantoTruco = "Nada" And Operacion.QuienCantaTruco = "" Then
									Call SubCantoSoloTruco() 'canta Truco
									If Operacion.CancelarTruco Or Operacion.FinJuego Then
										Exit Sub
									End If
								ElseIf Operacion.CantoTruco = "Truco" And Operacion.QuienCantaTruco = "Computadora" Then 
									Call SubCantoSoloRetruco()
									If Operacion.CancelarTruco Or Operacion.FinJuego Then
										Exit Sub
									End If
								ElseIf Operacion.CantoTruco = "Re-Truco" And Operacion.QuienCantaTruco = "Computadora" Then 
									Call SubCantoSoloVale4()
									If Operacion.CancelarTruco Or Operacion.FinJuego Then
										Exit Sub
									End If
								End If
							ElseIf VB.Rnd() < 0.8 And Operacion.CantoTruco = "Nada" And Operacion.QuienCantaTruco = "" And Operacion.ValorCartaMano2JugadaJugador >= 9 Then 
								' With neither card below the player's value, Truco is still
								' called 80% of the time when the player's value is 9 or more.
								Call SubCantoSoloTruco()
								If Operacion.CancelarTruco Or Operacion.FinJuego Then
									Exit Sub
								End If
							ElseIf VB.Rnd() < 0.8 And Operacion.CantoTruco = "Truco" And Operacion.QuienCantaTruco = "Computadora" And Operacion.ValorCartaMano2JugadaJugador >= 8 Then 
								' Same 80% chance for Retruco over the computer's own Truco, at
								' player value 8 or more.
								Call SubCantoSoloRetruco()
								If Operacion.CancelarTruco Or Operacion.FinJuego Then
									Exit Sub
								End If
							End If
						End If
						
						' When no card is at or below the player's value, the computer goes to the
						' deck half the time. Otherwise it plays the lower-valued card, with
						' PosicionJugadorSalir on a tie.
						If CuentaCartasMayores = 0 And VB.Rnd() < 0.5 Then
							Call SubIrMazo()
							BarraEstado.Items(0).Text = "Tienes que cantar o jugar una carta, haciendo click sobre ella, o con los Btnes habilitados"
							Exit Sub
						Else
							If Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorSalir)) > Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorMano)) Then
								Call Operacion.SubJugarSegunda(PosicionJugadorMano)
							Else
								Call Operacion.SubJugarSegunda(PosicionJugadorSalir)
							End If
						End If
					Else 'Segunda carta y la primera paro el jugador
						
						' Player won hand 1. ValorTrucoPosible is read right after
						' SubCartasPorTanto(0), and the value 14 skips these calls.
						Call SubCartasPorTanto(0)
						If ValorTrucoPosible <> 14 Then
							' Raises one level when one remaining card is below the player's
							' hand-2 value and the other is below ValorTrucoPosible.
							If Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorMano)) < Operacion.ValorCartaMano2JugadaJugador And Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorSalir)) < ValorTrucoPosible Or Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorSalir)) < Operacion.ValorCartaMano2JugadaJugador And Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorMano)) < ValorTrucoPosible Then
								If Operacion.CantoTruco = "Nada" And Operacion.QuienCantaTruco = "" Then
									Call SubCantoSoloTruco() 'canta Truco
									If Operacion.CancelarTruco Or Operacion.FinJuego Then
										Exit Sub
									End If
								ElseIf Operacion.CantoTruco = "Truco" And Operacion.QuienCantaTruco = "Computadora" Then 
									Call SubCantoSoloRetruco()
									If Operacion.CancelarTruco Or Operacion.FinJuego Then
										Exit Sub
									End If
								ElseIf Operacion.CantoTruco = "Re-Truco" And Operacion.QuienCantaTruco = "Computadora" Then 
									Call SubCantoSoloVale4()
									If Operacion.CancelarTruco Or Operacion.FinJuego Then
										Exit Sub
									End If
								End If
							End If
						End If
						
						' Counts the remaining cards strictly below the player's value. With
						' exactly one, that card is played; otherwise the greater value is thrown,
						' with PosicionJugadorSalir on a tie.
						If Operacion.ValorCartaMano2JugadaJugador > Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorMano)) Then
							CuentaCartasMayores = CuentaCartasMayores + 1
						End If
						If Operacion.ValorCartaMano2JugadaJugador > Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorSalir)) Then
							CuentaCartasMayores = CuentaCartasMayores + 1
						End If
						Select Case CuentaCartasMayores
							Case 1
								If Operacion.ValorCartaMano2JugadaJugador > Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorMano)) Then
									Call Operacion.SubJugarSegunda(PosicionJugadorMano)
								Else
									Call Operacion.SubJugarSegunda(PosicionJugadorSalir)
								End If
							Case Else
								If Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorMano)) > Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorSalir)) Then
									Call Operacion.SubJugarSegunda(PosicionJugadorMano)
								Else
									Call Operacion.SubJugarSegunda(PosicionJugadorSalir)
								End If
						End Select
					End If
					
				ElseIf TexMano1.Text = "Computadora" Then 
					'La computadora gano la primera: estudia si es necesario Cantar Truco
					If Operacion.CantoTruco = "Nada" And Operacion.QuienCantaTruco = "" And (Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorMano)) <= 4 Or Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorSalir)) <= 4 Or Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorMano)) >= 10 Or Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorSalir)) >= 10) Then
						' Computer won hand 1. It calls Truco when no Truco is under way and
						' either remaining card has value 4 or less, or 10 or more.
						Call SubCantoSoloTruco() 'canta Truco
						If Operacion.CancelarTruco Or Operacion.FinJuego Then
							Exit Sub
						End If
					End If
					
					' Under Truco, if the lower value of the two remaining cards is above 3, that
					' card is played. Otherwise the higher value is played. PosicionJugadorMano
					' wins ties in both cases.
					If Operacion.CantoTruco = "Truco" And (Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorMano)) <= Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorSalir)) And Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorMano)) > 3 Or Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorSalir)) <= Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorMano)) And Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorSalir)) > 3) Then
						If Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorMano)) <= Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorSalir)) Then
							Call Operacion.SubJugarSegunda(PosicionJugadorMano)
						Else
							Call Operacion.SubJugarSegunda(PosicionJugadorSalir)
						End If
					Else
						If Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorMano)) >= Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorSalir)) Then
							Call Operacion.SubJugarSegunda(PosicionJugadorMano)
						Else
							Call Operacion.SubJugarSegunda(PosicionJugadorSalir)
						End If
					End If
					
				Else
					'El resto de lo casos ( Primera Mano Jugador - Primera Mano Empate - Primera Mano Dinosaurios)
					If Operacion.CantoTruco = "Nada" And Operacion.QuienCantaTruco = "" And (Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorMano)) <= 5 Or Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorSalir)) <= 5) Then
						'Evaluar si es necesario un truco
						Call SubCantoSoloTruco() 'canta Truco
						' Any other hand-1 result: Truco is called when either remaining card has
						' value 5 or less. Then the lower-valued card is played, with
						' PosicionJugadorMano on a tie.
						If Operacion.CancelarTruco Or Operacion.FinJuego Then
							Exit Sub
						End If
					End If
					If Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorMano)) <= Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorSalir)) Then
						Call Operacion.SubJugarSegunda(PosicionJugadorMano)
					Else
						Call Operacion.SubJugarSegunda(PosicionJugadorSalir)
					End If
				End If
				
			End If
			
		Else
			
			'*****************************************
			'***************** 3º MANO ***************
			'*****************************************
			
			If Operacion.NumeroCartaMano3JugadaCompu = 0 Then
				
				' Picks the one slot not used in hands 1 and 2, whichever order they were played
				' in.
				If Operacion.NumeroCartaMano1JugadaCompu = 4 And Operacion.NumeroCartaMano2JugadaCompu = 5 Or Operacion.NumeroCartaMano1JugadaCompu = 5 And Operacion.NumeroCartaMano2JugadaCompu = 4 Then
					PosicionJugadorMano = 6
				ElseIf Operacion.NumeroCartaMano1JugadaCompu = 4 And Operacion.NumeroCartaMano2JugadaCompu = 6 Or Operacion.NumeroCartaMano1JugadaCompu = 6 And Operacion.NumeroCartaMano2JugadaCompu = 4 Then 
					PosicionJugadorMano = 5
				ElseIf Operacion.NumeroCartaMano1JugadaCompu = 5 And Operacion.NumeroCartaMano2JugadaCompu = 6 Or Operacion.NumeroCartaMano1JugadaCompu = 6 And Operacion.NumeroCartaMano2JugadaCompu = 5 Then 
					PosicionJugadorMano = 4
				End If
				
				' Setting 14 here makes every ValorTrucoPosible clause in the final deck test
				' false on this path.
				If Operacion.ValorCartaMano3JugadaJugador <> 40 Then
					ValorTrucoPosible = 14
					' Calls are skipped at player value 13, or when FnTerceraJugadorMejor returns
					' True for the last card's value. The computer raises one level when the
					' player's value is greater, or equal with TexMano1 showing "Computadora".
					If Operacion.ValorCartaMano3JugadaJugador <> 13 And Not Operacion.FnTerceraJugadorMejor(Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorMano))) Then
						If Operacion.ValorCartaMano3JugadaJugador > Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorMano)) Or (Operacion.ValorCartaMano3JugadaJugador = Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorMano)) And TexMano1.Text = "Computadora") Then
							If Operacion.CantoTruco = "Nada" And Operacion.QuienCantaTruco = "" Then
								Call SubCantoSoloTruco() 'canta Truco
								If Operacion.CancelarTruco Or Operacion.FinJuego Then
									Exit Sub
								End If
							ElseIf Operacion.CantoTruco = "Truco" And Operacion.QuienCantaTruco = "Computadora" Then 
								Call SubCantoSoloRetruco()
								If Operacion.CancelarTruco Or Operacion.FinJuego Then
									Exit Sub
								End If
							ElseIf Operacion.CantoTruco = "Re-Truco" And Operacion.QuienCantaTruco = "Computadora" Then 
								Call SubCantoSoloVale4()
								If Operacion.CancelarTruco Or Operacion.FinJuego Then
									Exit Sub
								End If
							End If
						ElseIf Operacion.CantoTruco = "Nada" And Operacion.QuienCantaTruco = "" And ((VB.Rnd() < 0.5 And Operacion.ValorCartaMano3JugadaJugador >= 6) Or Operacion.ValorCartaMano3JugadaJugador >= 8) Then 
							' Otherwise Truco is called always at player value 8 or more, and half
							' the time at 6 or 7.
							Call SubCantoSoloTruco()
							If Operacion.CancelarTruco Or Operacion.FinJuego Then
								Exit Sub
							End If
						ElseIf Operacion.CantoTruco = "Truco" And Operacion.QuienCantaTruco = "Computadora" And ((VB.Rnd() < 0.7 And Operacion.ValorCartaMano3JugadaJugador >= 6) Or Operacion.ValorCartaMano3JugadaJugador >= 7) Then 
							' Retruco over the computer's own Truco: always at 7 or more, 70% of
							' the time at 6.
							Call SubCantoSoloRetruco()
							If Operacion.CancelarTruco Or Operacion.FinJuego Then
								Exit Sub
							End If
						ElseIf Operacion.CantoTruco = "Re-Truco" And Operacion.QuienCantaTruco = "Computadora" And ((VB.Rnd() < 0.4 And Operacion.ValorCartaMano3JugadaJugador >= 5) Or Operacion.ValorCartaMano3JugadaJugador >= 6) Then 
							' Vale 4 over the computer's own Re-Truco: always at 6 or more, 40% of
							' the time at 5.
							Call SubCantoSoloVale4()
							If Operacion.CancelarTruco Or Operacion.FinJuego Then
								Exit Sub
							End If
						End If
					End If
				Else 
					' Player value 40. After SubCartasPorTanto runs for the last slot,
					' ValorTrucoPosible is compared against the last card just as the player's
					' value is in the other branch.
					Call SubCartasPorTanto(PosicionJugadorMano)
					If ValorTrucoPosible <> 14 Then
						If ValorTrucoPosible > Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorMano)) Or (ValorTrucoPosible = Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorMano)) And TexMano1.Text = "Computadora") Then
							If Operacion.CantoTruco = "Nada" And Operacion.QuienCantaTruco = "" Then
								Call SubCantoSoloTruco() 'canta Truco
								If Operacion.CancelarTruco Or Operacion.FinJuego Then
									Exit Sub
								End If
							ElseIf Operacion.CantoTruco = "Truco" And Operacion.QuienCantaTruco = "Computadora" Then 
								Call SubCantoSoloRetruco()
								If Operacion.CancelarTruco Or Operacion.FinJuego Then
									Exit Sub
								End If
							ElseIf Operacion.CantoTruco = "Re-Truco" And Operacion.QuienCantaTruco = "Computadora" Then 
								Call SubCantoSoloVale4()
								If Operacion.CancelarTruco Or Operacion.FinJuego Then
									Exit Sub
								End If
							End If
						ElseIf ValorTrucoPosible >= 9 And Operacion.CantoTruco = "Nada" And Operacion.QuienCantaTruco = "" And Operacion.JugadorActivoPC <> "Los Dinosaurios" Then 
							' Without a winning comparison, Truco is called at ValorTrucoPosible 9
							' or more, and Retruco 50% of the time at 8 or more. Neither is called
							' for "Los Dinosaurios".
							Call SubCantoSoloTruco()
							If Operacion.CancelarTruco Or Operacion.FinJuego Then
								Exit Sub
							End If
						ElseIf VB.Rnd() < 0.5 And ValorTrucoPosible >= 8 And Operacion.CantoTruco = "Truco" And Operacion.QuienCantaTruco = "Computadora" And Operacion.JugadorActivoPC <> "Los Dinosaurios" Then 
							Call SubCantoSoloRetruco()
							If Operacion.CancelarTruco Or Operacion.FinJuego Then
								Exit Sub
							End If
						End If
					ElseIf Not Operacion.FnTerceraJugadorMejor(Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorMano))) And Operacion.CantoTruco = "Nada" And Operacion.QuienCantaTruco = "" And Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorMano)) <= 5 And Operacion.JugadorActivoPC <> "Los Dinosaurios" Then 
						' With ValorTrucoPosible at 14, calls depend only on the last card's
						' value: Truco at 5 or less, Retruco at 4 or less, Vale 4 at 2 or less.
						' Vale 4 is also barred for "El Abuelo".
						Call SubCantoSoloTruco()
						If Operacion.CancelarTruco Or Operacion.FinJuego Then
							Exit Sub
						End If
					ElseIf Not Operacion.FnTerceraJugadorMejor(Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorMano))) And Operacion.CantoTruco = "Truco" And Operacion.QuienCantaTruco = "Computadora" And Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorMano)) <= 4 And Operacion.JugadorActivoPC <> "Los Dinosaurios" Then 
						Call SubCantoSoloRetruco()
						If Operacion.CancelarTruco Or Operacion.FinJuego Then
							Exit Sub
						End If
					ElseIf Not Operacion.FnTerceraJugadorMejor(Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorMano))) And Operacion.CantoTruco = "Re-Truco" And Operacion.QuienCantaTruco = "Computadora" And Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorMano)) <= 2 And Operacion.JugadorActivoPC <> "Los Dinosaurios" And Operacion.JugadorActivoPC <> "El Abuelo" Then 
						Call SubCantoSoloVale4()
						If Operacion.CancelarTruco Or Operacion.FinJuego Then
							Exit Sub
						End If
					End If
				End If
				
				' Goes to the deck when the last card's value is above the player's or
				' ValorTrucoPosible. It also goes when the values tie and TexMano1 equals
				' JugadorActivo (75% chance for a tie with the player's card), or when the card's
				' value is 13 and TexMano1 equals JugadorActivo. "Los Dinosaurios" and "El Abuelo"
				' never go to the deck here.
				If (Operacion.ValorCartaMano3JugadaJugador <> 40 And Operacion.ValorCartaMano3JugadaJugador < Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorMano)) Or (Operacion.ValorCartaMano3JugadaJugador = Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorMano)) And TexMano1.Text = Operacion.JugadorActivo And VB.Rnd() < 0.75) Or ValorTrucoPosible <> 14 And (ValorTrucoPosible < Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorMano)) Or ValorTrucoPosible = Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorMano)) And TexMano1.Text = Operacion.JugadorActivo) Or TexMano1.Text = Operacion.JugadorActivo And Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorMano)) = 13) And (Operacion.JugadorActivoPC <> "Los Dinosaurios" And Operacion.JugadorActivoPC <> "El Abuelo") Then
					Call SubIrMazo()
					Exit Sub
				Else
					' Otherwise the last card is moved to pixel position (367, 33) and made
					' visible, the CartaFondo control for its slot is hidden, and its value and
					' slot are stored as the computer's hand-3 play.
					Call Operacion.SubSonidoMovimientoCarta()
					Carta(Operacion.CartasRepartidas(PosicionJugadorMano)).Left = (367)
					Carta(Operacion.CartasRepartidas(PosicionJugadorMano)).Top = (33)
					Select Case PosicionJugadorMano
						Case 4
							CartaFondo4.Visible = False
						Case 5
							CartaFondo5.Visible = False
						Case 6
							CartaFondo6.Visible = False
					End Select
					Carta(Operacion.CartasRepartidas(PosicionJugadorMano)).Visible = True
					Operacion.ValorCartaMano3JugadaCompu = Operacion.ValoresCartas(Operacion.CartasRepartidas(PosicionJugadorMano))
					' The hand-3 branch runs only while this field is 0, so a non-zero slot here
					' makes that test fail on a later call.
					Operacion.NumeroCartaMano3JugadaCompu = PosicionJugadorMano
				End If
			End If
		End If
		
		' Reached after a card is played, or when the current hand's card was already played.
		' Every Exit Sub above skips it.
		Call SubArbitro()
		
	End Sub
End Class
