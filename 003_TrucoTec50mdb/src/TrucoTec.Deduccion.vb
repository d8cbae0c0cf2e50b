' Game form logic that turns the human player's declared tanto and the cards already on the table
' into a guess of an unseen card, then uses that guess to decide whether the computer accepts a
' truco. SubDeducirCarta2Cartas or SubValorTrucoPosible1Carta fill the shared field
' ValorTrucoPosible. SubCartasPorTantoDecision then compares it with the computer's remaining
' cards through ValoresCartas and either accepts through SubAceptarTrucoDeduccion or refuses and
' ends the round. The same form also handles card clicks and right-button dragging of hand cards,
' chat over the remote connection, the computer's flor and envido songs shown in modal dialogs,
' and the truco escalation state kept in CantoTruco and QuienCantaTruco.
Partial Friend Class TrucoTec
	Inherits System.Windows.Forms.Form

	'DECLARACIÓN DE VARIABLES

    Public WithEvents ListaChat As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Together with TexChat and ListaChat it forms the chat panel: BtnChat sends TexChat's text
    ''' and is disabled after each send.
    ''' </summary>
    Public WithEvents BtnChat As System.Windows.Forms.Button
    Public WithEvents TexChat As System.Windows.Forms.TextBox

	''' <summary>
	''' Deduces the human's unseen card from the declared tanto and the two cards already played in
	''' hands 1 and 2. The result goes to ValorTrucoPosible, which is left unchanged when no case
	''' applies. PrimeraCartaRestante indexes a computer card in CartasRepartidas and is only read
	''' in the third hand.
	''' </summary>
	Private Sub SubDeducirCarta2Cartas(Optional ByRef PrimeraCartaRestante As Integer = 0)

		'<Segunda>

		'<TantoJugador>

		'REENVIO
		Dim NumeroCartaLibre1 As Integer
		' Each NumeroCartaLibre holds the tanto value that an unseen card of the same suit as one
		' shown card would need to reach the declared tanto.
		Dim NumeroCartaLibre2 As Integer
		' Receives the candidate for the second shown card, so both candidates can be compared
		' against the same computer card.
		Dim ReinicioTrucoPosible2Cartas As Integer
		'</TantoJugador>

		'</Segunda>

		'<TantoJugador>

		If ValorTantoJugadorDicho >= 20 Then
			' Only runs when the two shown cards differ in suit and do not make the declared tanto
			' themselves, so the tanto must pair one shown card with an unseen card.
			If PaloCartasTanto(CartasRepartidas(NumeroCartaMano1JugadaJugador)) <> PaloCartasTanto(CartasRepartidas(NumeroCartaMano2JugadaJugador)) And _
				ValoresCartasTanto(CartasRepartidas(NumeroCartaMano1JugadaJugador)) + ValoresCartasTanto(CartasRepartidas(NumeroCartaMano2JugadaJugador)) + 20 <> ValorTantoJugadorDicho Then
				' Example: declared 27 with shown tanto values 5 and 3 gives candidates 27-20-5 =
				' 2 and 27-20-3 = 4. Both fall in 0..7, so both are kept.
				NumeroCartaLibre1 = ValorTantoJugadorDicho - 20 - ValoresCartasTanto(CartasRepartidas(NumeroCartaMano1JugadaJugador))
				NumeroCartaLibre2 = ValorTantoJugadorDicho - 20 - ValoresCartasTanto(CartasRepartidas(NumeroCartaMano2JugadaJugador))

				' A candidate outside 0..7, or equal to its own shown card's value, is treated as
				' impossible.
				If 0 > NumeroCartaLibre1 Or NumeroCartaLibre1 > 7 _
					Or NumeroCartaLibre1 = ValoresCartasTanto(CartasRepartidas(NumeroCartaMano1JugadaJugador)) Then
					If 0 > NumeroCartaLibre2 Or NumeroCartaLibre2 > 7 _
						Or NumeroCartaLibre2 = ValoresCartasTanto(CartasRepartidas(NumeroCartaMano2JugadaJugador)) Then
						' Neither shown card can produce the declared tanto, so the computer
						' reports the inconsistency and ValorTrucoPosible stays as it was.
						SubMensajeSonoro("Ehh")
						SubLlamarMensaje(Exclamacion & "Ehh!! Según tus cartas en la mesa no se cumple tu tanto, lo probable es que te confundiste o mentiste.", "I")
					Else
                        ' Only the second pairing is possible, so the candidate's value is mapped
                        ' using that shown card's suit.
                        SubValorTrucoPosible2Cartas(NumeroCartaLibre2, ValorTrucoPosible, NumeroCartaMano2JugadaJugador)
					End If
				Else
					' In this branch, if the second candidate is impossible, only the first
					' card's pairing is used.
					If 0 > NumeroCartaLibre2 Or NumeroCartaLibre2 > 7 _
						Or NumeroCartaLibre2 = ValoresCartasTanto(CartasRepartidas(NumeroCartaMano2JugadaJugador)) Then
						' Example: declared 33, shown values 7 and 2, gives candidates 6 and 11.
						' Only 6 is possible, and it maps to 11.
						SubValorTrucoPosible2Cartas(NumeroCartaLibre1, ValorTrucoPosible, NumeroCartaMano1JugadaJugador)
					Else
						' With both candidates possible, a value is resolved only in the third
						' hand; in other hands ValorTrucoPosible is left untouched.
						If NumeroMano = 3 Then
                            SubValorTrucoPosible2Cartas(NumeroCartaLibre1, ValorTrucoPosible, NumeroCartaMano1JugadaJugador)
                            SubValorTrucoPosible2Cartas(NumeroCartaLibre2, ReinicioTrucoPosible2Cartas, NumeroCartaMano2JugadaJugador)
                            ' And binds tighter than Or, so each "A Or B And C" reads A Or (B And
                            ' C): a tie counts for whoever TexMano1 names. The test asks whether
                            ' both candidates beat, or both lose to, the computer's remaining
                            ' card. If they disagree, the outcome is ambiguous.
                            If Not (((ValorTrucoPosible > ValoresCartas(CartasRepartidas(PrimeraCartaRestante)) Or ValorTrucoPosible = ValoresCartas(CartasRepartidas(PrimeraCartaRestante)) And TexMano1.Text = "Computadora") And (ReinicioTrucoPosible2Cartas > ValoresCartas(CartasRepartidas(PrimeraCartaRestante)) Or ReinicioTrucoPosible2Cartas = ValoresCartas(CartasRepartidas(PrimeraCartaRestante)) And TexMano1.Text = "Computadora")) Or (ValorTrucoPosible < ValoresCartas(CartasRepartidas(PrimeraCartaRestante)) Or ValorTrucoPosible = ValoresCartas(CartasRepartidas(PrimeraCartaRestante)) And TexMano1.Text = JugadorActivo) And (ReinicioTrucoPosible2Cartas < ValoresCartas(CartasRepartidas(PrimeraCartaRestante)) Or ReinicioTrucoPosible2Cartas = ValoresCartas(CartasRepartidas(PrimeraCartaRestante)) And TexMano1.Text = JugadorActivo)) Then
                                ' 14 marks an unresolved deduction; SubCartasPorTantoDecision
                                ' exits immediately on it.
                                ValorTrucoPosible = 14
                            End If
						End If
					End If
				End If
			End If
		ElseIf ValorTantoJugadorDicho <> ValoresCartasTanto(CartasRepartidas(NumeroCartaMano1JugadaJugador)) And ValorTantoJugadorDicho <> ValoresCartasTanto(CartasRepartidas(NumeroCartaMano2JugadaJugador)) Then
			' Declared tanto under 20 that matches neither shown card can only come from the
			' third, unseen card, so its value alone is mapped.
			SubValorTrucoPosible1Carta()
		End If
		'</TantoJugador>

	End Sub

	''' <summary>
	''' Maps a tanto value of the single unseen card to a comparison value. Values 1, 7 and anything
	''' else outside the listed cases leave ValorTrucoPosible unchanged.
	''' </summary>
	Private Sub SubValorTrucoPosible1Carta()
		Select Case ValorTantoJugadorDicho
			Case 0 'NUNCA PUEDE SER LIBRE?
				ValorTrucoPosible = 8
			Case 2
				ValorTrucoPosible = 5
			Case 3
				ValorTrucoPosible = 4
			Case 4
				ValorTrucoPosible = 13
			Case 5
				ValorTrucoPosible = 12
			Case 6
				ValorTrucoPosible = 11
		End Select
	End Sub

    ''' <summary>
    ''' Acts on the deduced ValorTrucoPosible against the computer's remaining cards. Setting
    ''' PrimeraCartaRestante to 7 through ByRef tells the caller that a decision was made here.
    ''' </summary>
    Private Sub SubCartasPorTantoDecision(ByRef PrimeraCartaRestante As Integer, Optional ByRef SegundaCartaRestante As Integer = 0)

        If ValorTrucoPosible = 14 Then Exit Sub 'NADA MAS QUE HACER CON EL 14

        ' In the second hand a decision is only taken when TexMano1 shows "Computadora"; otherwise
        ' nothing changes.
        If NumeroMano = 2 Then  'NO MIRO QUIEN LO DIJO PORQUE EN EL CASO DE QUE SEA LA COMPUTADORA... SI SABE EL TANTO QUE VALE USO EL DEPURADO SINO IGUAL...
            If TexMano1.Text = "Computadora" Then  'DEJE Q PIENSE EN TODAS PARA 2 CARTAS
                If ValorTrucoPosible <= 8 Then
                    If (ValorTrucoPosible > ValoresCartas(CartasRepartidas(PrimeraCartaRestante)) Or ValorTrucoPosible > ValoresCartas(CartasRepartidas(SegundaCartaRestante))) Then
                        SubAceptarTrucoDeduccion()
                        PrimeraCartaRestante = 7
                    End If
                Else
                    If (ValorTrucoPosible > ValoresCartas(CartasRepartidas(PrimeraCartaRestante)) And ValorTrucoPosible > ValoresCartas(CartasRepartidas(SegundaCartaRestante))) Then
                        SubAceptarTrucoDeduccion()
                        PrimeraCartaRestante = 7
                    End If
                End If
            End If

        ElseIf NumeroMano = 3 Then   'La PC es re picante le falta y/o sabe 2... o las minimas deduccimas...
            ' Third hand: accept when the deduced value beats the last card, or ties it and
            ' TexMano1 is the computer. Otherwise refuse.
            If ValorTrucoPosible > ValoresCartas(CartasRepartidas(PrimeraCartaRestante)) Or ValorTrucoPosible = ValoresCartas(CartasRepartidas(PrimeraCartaRestante)) And TexMano1.Text = "Computadora" Then
                SubAceptarTrucoDeduccion()
            Else
                SubMensajeSonoro("No quiero")
                ' The modal end-of-round dialog blocks here. FinJuego is checked afterwards
                ' because the dialog's buttons can end the game, and in that case no points or new
                ' round follow.
                With FrmFinRonda
                    .EqtMensaje.Text = "No quiero lo cantado. Presiona el botón deseado, que terminó la ronda.."
                    .ShowDialog()
                End With
                If FinJuego Then Exit Sub
                SubPuntosTrucoJugador()

                SubProximaRonda()
            End If
            PrimeraCartaRestante = 7
        End If
    End Sub

    ''' <summary>
    ''' Accepts the current truco call and raises CantoTruco one level, disabling the matching
    ''' button so it cannot be sung again. A CantoTruco value other than the three listed is left
    ''' unchanged, though the message and QuienCantaTruco still update.
    ''' </summary>
    Private Sub SubAceptarTrucoDeduccion()
        SubMensajeSonoro("Quiero")
        SubLlamarMensaje(Exclamacion & "Quiero lo cantado.", "E")
        QuienCantaTruco = "Computadora"
        Select Case CantoTruco
            Case "Nada"
                CantoTruco = "Truco"
                BtnTruco.Enabled = False
            Case "Truco"
                CantoTruco = "Re-Truco"
                BtnRetruco.Enabled = False
            Case "Re-Truco"
                CantoTruco = Vale4
                BtnVale4.Enabled = False
        End Select
        BarraEstado.Items(0).Text = "Tienes que cantar o jugar una carta, haciendo click sobre ella, o con los Btnes habilitados"
    End Sub

    ''' <summary>
    ''' Maps a candidate tanto value to a comparison value. The ByRef parameter shadows the field
    ''' ValorTrucoPosible, so results go to whichever variable the caller passes. For 1 and 7 the
    ''' result depends on the suit letter of the paired shown card. Values outside 0..7 leave the
    ''' target unchanged.
    ''' </summary>
    Private Sub SubValorTrucoPosible2Cartas(ByRef ValorTantoFalta As Integer, ByRef ValorTrucoPosible As Integer, ByRef NumeroCartaManoJugadaJugador As Integer)
        Select Case ValorTantoFalta
            Case 0
                ValorTrucoPosible = 8
            Case 1
                If PaloCartasTanto(CartasRepartidas(NumeroCartaManoJugadaJugador)) = "E" Then
                    ValorTrucoPosible = 0
                ElseIf PaloCartasTanto(CartasRepartidas(NumeroCartaManoJugadaJugador)) = "B" Then
                    ValorTrucoPosible = 1
                Else
                    ValorTrucoPosible = 6
                End If
            Case 2
                ValorTrucoPosible = 5
            Case 3
                ValorTrucoPosible = 4
            Case 4
                ValorTrucoPosible = 13
            Case 5
                ValorTrucoPosible = 12
            Case 6
                ValorTrucoPosible = 11
            Case 7
                If PaloCartasTanto(CartasRepartidas(NumeroCartaManoJugadaJugador)) = "E" Then
                    ValorTrucoPosible = 2
                ElseIf PaloCartasTanto(CartasRepartidas(NumeroCartaManoJugadaJugador)) = "O" Then
                    ValorTrucoPosible = 3
                Else
                    ValorTrucoPosible = 10
                End If
        End Select
	End Sub

	'**********************************************
	'**********************************************
    'JUEGO CARTAS
    Private Sub BtnCarta_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnCarta.Click
        ' The control-array index 1..3 selects the player's slot in CartasRepartidas.
        Dim index As Integer = BtnCarta.GetIndex(eventSender)
        SubSonidoMovimientoCarta()

        If NumeroMano = 1 Then
            ' The hand number picks the table column: 66, 243 or 418.
            SubMoverCarta(CartasRepartidas(index), 66)
            ValorCartaMano1JugadaJugador = ValoresCartas(CartasRepartidas(index))
            NumeroCartaMano1JugadaJugador = index
            SubDesactivarBtnTanto()
            ' The remote message adds 3 to the slot, so slot 2 sends "Mano15".
            If Conexion Then SubEnviarRemoto("Mano1" & CStr(index + 3))
        ElseIf NumeroMano = 2 Then
            SubMoverCarta(CartasRepartidas(index), 243)
            ValorCartaMano2JugadaJugador = ValoresCartas(CartasRepartidas(index))
            NumeroCartaMano2JugadaJugador = index
            If Conexion Then SubEnviarRemoto("Mano2" & CStr(index + 3))
        Else
            SubMoverCarta(CartasRepartidas(index), 418)
            ValorCartaMano3JugadaJugador = ValoresCartas(CartasRepartidas(index))
            NumeroCartaMano3JugadaJugador = index
            If Conexion Then
                SubEnviarRemoto("Mano3" & CStr(index + 3))
            Else
                ' Offline, the table tanto is checked once all three cards have been played.
                SubValorTantoMesa()
            End If
        End If

        ' Online, further clicks are blocked until SubArbitroConexion hands back the turn.
        ' Offline, SubCerebro plays the computer's reply right away.
        If Conexion Then
            SubDesactivarMouseCarta()
            SubDesactivarCarta()

            SubArbitroConexion()
        Else
            SubDesactivarCarta()
            SubCerebro()
        End If
    End Sub

	''' <summary>
	''' Applies the cursor only to cards whose button is still enabled, i.e. cards not yet played.
	''' Any failure just beeps.
	''' </summary>
	Public Sub SubHabilitarMouseCarta(ByRef Valor As System.Windows.Forms.Cursor)
		Try
			If BtnCarta.Item(1).Enabled = True Then Carta.Item(CartasRepartidas(1)).Cursor = Valor
			If BtnCarta.Item(2).Enabled = True Then Carta.Item(CartasRepartidas(2)).Cursor = Valor
			If BtnCarta.Item(3).Enabled = True Then Carta.Item(CartasRepartidas(3)).Cursor = Valor
		Catch ex As Exception
			System.Media.SystemSounds.Beep.Play()
		End Try
	End Sub

	''' <summary>
	''' Reacts when the player sang tanto (CantoTanto still "Nada") but the cards show less than 20.
	''' It does nothing for JugadorActivoPC "Los Dinosaurios". NoMesa forces the message; otherwise
	''' it appears with 70% probability. CantidadCantoTanto counts every such case, shown or not.
	''' </summary>
	Public Sub SubValorTantoMesa(Optional ByRef NoMesa As Boolean = False)
		Dim Frase As String
        If QuienCantoTanto = JugadorActivo And CantoTanto = "Nada" And JugadorActivoPC <> "Los Dinosaurios" Then
            If ValorTantoJugador < 20 Then
                CantidadCantoTanto = CantidadCantoTanto + 1
                If Rnd() < 0.7 Or NoMesa Then
                    SubMensajeSonoro("Ehh")
                    If NoMesa Then
                        ' 0 and 1 take the singular "punto".
                        If ValorTantoJugador = 0 Or ValorTantoJugador = 1 Then
                            Frase = " punto. Gracias por mostrar las cartas!!"
                        Else
                            Frase = " puntos. Gracias por mostrar las cartas!!"
                        End If
                    Else
                        If ValorTantoJugador = 0 Or ValorTantoJugador = 1 Then
                            Frase = " punto en mesa, lo tendré en cuenta.."
                        Else
                            Frase = " puntos en mesa, lo tendré en cuenta.."
                        End If
                    End If
                    ' Str puts a leading space before non-negative numbers, which separates them
                    ' from "tienes".
                    SubLlamarMensaje(Exclamacion & "Ehh!! Cantaste tanto, y tienes " & Str(ValorTantoJugador) & Frase, "E")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' With 15% probability the Florcita dialog is shown first, and then the Flor dialog always
    ''' follows. Because of that order, CantoFlor ends as "Flor".
    ''' </summary>
    Private Sub SubCantoFlor()
        If Rnd() < 0.15 Then
            SubCantoFlorcita()
        End If
        SubMensajeSonoro("Flor")
        With FrmFlores
            .BtnAceptar.Enabled = True
            .BtnAchico.Enabled = True
            .BtnContra.Enabled = True
            .BtnJuego.Enabled = True
            .BtnAnda.Enabled = True
            .BtnQueCantaste.Enabled = True
            ' The alternative voice line only appears when MenuVozPCSi is checked, with 30%
            ' probability.
            If Rnd() < 0.3 And MenuVozPCSi.Checked Then
                .EqtFlor.Text = Exclamacion & "¡Lo qué escuchaste!"
            Else
                .EqtFlor.Text = Exclamacion & "Esta vez la suerte está de mi lado ¡¡Flor!!"
            End If
            CantoFlor = "Flor"
            QuienCantoFlor = "Computadora"
            .ShowDialog()
        End With
    End Sub
	''' <summary>
	''' The escalation buttons are enabled only when ValorCartaMano1JugadaJugador equals 40.
	''' QuienCantoFlor is not set here.
	''' </summary>
	Private Sub SubCantoFlorcita()
        SubMensajeSonoro("Florcita")
        With FrmFlores
            .BtnAceptar.Enabled = True
            .BtnAnda.Enabled = True
            .BtnQueCantaste.Enabled = True

            If ValorCartaMano1JugadaJugador = 40 Then
                .BtnAchico.Enabled = True
                .BtnContra.Enabled = True
                .BtnJuego.Enabled = True
            Else
                .BtnAchico.Enabled = False
                .BtnContra.Enabled = False
                .BtnJuego.Enabled = False

            End If

            If Rnd() < 0.3 And MenuVozPCSi.Checked Then
                .EqtFlor.Text = Exclamacion & "¡Lo qué escuchaste!"
            Else
                .EqtFlor.Text = Exclamacion & "Florcita!!"
            End If
            CantoFlor = "Florcita"
            .ShowDialog()
        End With
	End Sub

	Private Sub BtnChat_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnChat.Click
		' Empty input is ignored. The same "name:text" line is sent with a "Chat" prefix and
		' echoed locally.
		If TexChat.Text <> "" Then
			SubEnviarRemoto("Chat" & Trim(JugadorActivo) & ":" & TexChat.Text)
			SubEscribirChat(Trim(JugadorActivo) & ":" & TexChat.Text)
			TexChat.Text = ""
			BtnChat.Enabled = False
		End If
	End Sub

    ''' <summary>
    ''' If appending fails, the log is cleared and the append is retried once outside the Try, so a
    ''' second failure propagates.
    ''' </summary>
    Private Sub SubEscribirChat(ByRef Dato As String)
        Try
            ListaChat.Text = ListaChat.Text & Dato & vbCrLf
            TexChat.Focus()
        Catch ex As Exception
            ListaChat.Text = ""
            ListaChat.Text = ListaChat.Text & Dato & vbCrLf
        End Try
    End Sub
	'**********************************************
	'**********************************************
	'CANTO TANTO

	Private Sub SubDesactivarBtnTanto()
        ' Called once the first card is played, which closes tanto singing.
        BtnEnvido.Enabled = False
        BtnRealEnvido.Enabled = False
        BtnFaltaEnvido.Enabled = False
        BtnFlor.Enabled = False
    End Sub

    ''' <summary>
    ''' Records who sang and how before the dialog opens, because the modal FrmTanto reads that
    ''' state. The image is restored only after the dialog closes. Falta Envido stays available as a
    ''' reply.
    ''' </summary>
    Private Sub SubCantoRealEnvido(ByRef ComoTanto As String, Optional ByRef Mensaje As String = "")
        SubMensajeSonoro(CmtArchivoRealEnvido)
        ComoSeCantoTanto = ComoTanto
        QuienCantoTanto = "Computadora"
        SubCambioImagenTantoE()
        With FrmTanto
            If Rnd() < 0.3 And MenuVozPCSi.Checked Then
                .EqtTanto.Text = Exclamacion & Mensaje & "¡Lo qué escuchaste!"
            Else
                .EqtTanto.Text = Exclamacion & Mensaje & "¡Real Envido!"
            End If
            .BtnQuiero.Enabled = True
            .BtnNoQuiero.Enabled = True
            .BtnFaltaEnvido.Enabled = True
            .BtnAnda.Enabled = True
            .BtnQueCantaste.Enabled = True
            .ShowDialog()
        End With
		SubCambioImagenTantoS()
	End Sub

    Private Sub SubAbrirBaseTanto(ByRef TipoTanto As String)
        Try
            ErrorBaseDatos = False
            ' Single quotes are doubled so the values fit inside SQL string literals.
            ' ErrorBaseDatos is reset first and set only on failure, so callers check it
            ' afterwards.
            SubAbrirTblBD("SELECT * FROM TantoJugador WHERE Tipo = '" & Replace(TipoTanto, "'", "''") & "' AND Jugador = '" & Replace(JugadorActivo, "'", "''") & "'")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ErrorBaseDatos = True
        End Try

    End Sub

    ''' <summary>
    ''' Envido and Real Envido replies are disabled because Falta Envido cannot be raised further.
    ''' Any exception is shown in a message box.
    ''' </summary>
    Public Sub SubCantoFaltaEnvido(ByRef ComoTanto As String, Optional ByRef Mensaje As String = "")
        Try
            SubMensajeSonoro("Falta Envido")
            ComoSeCantoTanto = ComoTanto
            QuienCantoTanto = "Computadora"
            SubCambioImagenTantoE()
            With FrmTanto
                If Rnd() < 0.3 And MenuVozPCSi.Checked Then
                    .EqtTanto.Text = Exclamacion & Mensaje & "¡Lo qué escuchaste!"
                Else
                    .EqtTanto.Text = Exclamacion & Mensaje & "¡Falta Envido!"
                End If
                .BtnQuiero.Enabled = True
                .BtnNoQuiero.Enabled = True
                .BtnEnvido.Enabled = False
                .BtnRealEnvido.Enabled = False
                .BtnFaltaEnvido.Enabled = False
                .BtnAnda.Enabled = True
                .BtnQueCantaste.Enabled = True
                .ShowDialog()
            End With
            SubCambioImagenTantoS()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '**********************************************
    '**********************************************
    'TRUCO

    Private Sub SubRecantoVale4()
        ' CantoTruco is set to "Re-Truco" before the Vale4 song, as if the Re-Truco level had been
        ' reached.
        CantoTruco = "Re-Truco"
        QuienCantaTruco = "Computadora"
        BtnRetruco.Enabled = False
        SubCantoSoloVale4()
    End Sub

    Private Sub SubNoCantoCuatro()
        SubMensajeSonoro("Ehh")
        SubLlamarMensaje(Exclamacion & "Ehh, Le cantás a un cuatro, no se puede!!", "E")
    End Sub

    ''' <summary>
    ''' When TrucoJugado is set and the player is within the call's points of CantidadPuntos,
    ''' SubVerificarTodoTrucoPorPuntos takes over and no "Quiero" is sung. Example: with
    ''' CantidadPuntos 30 and the player at 28, a Truco delegates because 28 &gt;= 30-2.
    ''' </summary>
    Private Sub SubCantoQuieroTruco(ByRef ValorTruco As String, Optional ByRef TrucoJugado As Boolean = False)
        If JugadorActivoPC <> "Los Dinosaurios" Then
            If TrucoJugado Then
                If (ValorTruco = "Truco" And Val(TexJugador.Text) >= CantidadPuntos - 2) Or (ValorTruco = "Re-Truco" And Val(TexJugador.Text) >= CantidadPuntos - 3) Or (ValorTruco = Vale4 And Val(TexJugador.Text) >= CantidadPuntos - 4) Then
                    SubVerificarTodoTrucoPorPuntos()
                    Exit Sub
                End If
            End If
        End If
        SubMensajeSonoro("Quiero")

        CantoTruco = ValorTruco
        QuienCantaTruco = "Computadora"
        Select Case CantoTruco
            Case "Truco"
                SubLlamarMensaje(Exclamacion & "Y ahora? ¡¡Truco Querido!!", "E")
                BtnTruco.Enabled = False
            Case "Re-Truco"
                SubLlamarMensaje(Exclamacion & "¡¡Quiero!! Ahora que harás?", "E")
                BtnRetruco.Enabled = False
            Case Vale4
                SubLlamarMensaje(Exclamacion & "¡¡Quiero!! Ahora que harás?", "E")
                BtnVale4.Enabled = False
        End Select

    End Sub

	'**********************************************
	'**********************************************
    'RESTO

    Private Sub SubMoverCarta(ByRef IndiceCarta As Short, ByRef Posicion As Integer)
        ' The card is hidden while it moves and shown again at Top 65, and its cursor is reset so
        ' it no longer looks clickable.
        Carta.Item(IndiceCarta).Visible = False
        Carta.Item(IndiceCarta).Left = Posicion
        Carta.Item(IndiceCarta).Top = 65
        Carta.Item(IndiceCarta).Visible = True
        Carta.Item(IndiceCarta).Cursor = Cursors.Default
    End Sub

    Private Sub SubDesactivarCarta()

        ' Blocks all three cards plus the truco and mazo buttons until the turn returns.
        BtnCarta.Item(1).Enabled = False
        BtnCarta.Item(2).Enabled = False
        BtnCarta.Item(3).Enabled = False
        BtnTruco.Enabled = False
        BtnRetruco.Enabled = False
        BtnVale4.Enabled = False
        BtnMazo.Enabled = False
    End Sub
	'**********************************************
	'**********************************************
    Private Sub Carta_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Carta.MouseDown
        Dim index As Short = Carta.GetIndex(eventSender)
        ' No dragging while CantoTantoPrimeroJugador is set.
        If CantoTantoPrimeroJugador Then Exit Sub
        CartaSeleccionadaIzq = Carta.Item(index).Left
        With Carta.Item(index)
            If DesactivarArrastrarCarta = False Then
                If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                    ' Only a right-button press on a card resting in one of the three hand slots
                    ' (Top 226, Left 214/317/421) starts a drag. Cards already on the table are
                    ' excluded.
                    If .Top = 226 And (.Left = 214 Or .Left = 317 Or .Left = 421) Then
                        SubSonidoMovimientoCarta()
                        CartaSeleccionada = True
                        ' Zero marks "anchor not yet taken"; the first MouseMove records it.
                        PosicionCartaX = 0
                        PosicionCartaY = 0
                    End If
                End If
            End If
        End With

    End Sub

    Private Sub Carta_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Carta.MouseMove
        Dim index As Short = Carta.GetIndex(eventSender)
        Dim Xpos As Single = eventArgs.Location.X
        Dim Ypos As Single = eventArgs.Location.Y
        If CantoTantoPrimeroJugador Then Exit Sub
        If CartaSeleccionada Then
            With Carta.Item(index)
                ' The first move stores the grab point inside the card. Later moves shift the card
                ' by the cursor's offset from that point, so the card stays under the same spot of
                ' the cursor.
                If PosicionCartaX = 0 And PosicionCartaY = 0 Then
                    PosicionCartaX = Xpos
                    PosicionCartaY = Ypos
                End If
                .Top = .Top - PosicionCartaY + Ypos
                .Left = .Left - PosicionCartaX + Xpos
            End With
        End If
    End Sub
End Class
