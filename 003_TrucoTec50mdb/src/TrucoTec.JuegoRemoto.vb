' Runs the local side of a networked game of cards: it enables the local player's cards and call
' buttons for each of the three tricks, opens modal dialogs when the remote player makes a call,
' lays out a deal received as text, and resets the form when a game ends or the link closes.
' CartasRepartidas holds card indexes into Carta, with slots 1–3 for the local hand and slots 4–6
' for the remote hand. NumeroCartaMano1JugadaJugador and NumeroCartaMano2JugadaJugador record
' which local slot went out in each trick, and the enabling logic reads them to offer only the
' cards still in hand. DesactivarArrastrarCarta is cleared whenever the local player may act and
' set again whenever play is locked.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class TrucoTec
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Opens the first trick for the local player. All three cards become clickable, and the call
	''' buttons depend on what has already been sung.
	''' </summary>
	Private Sub SubJugarRemotoMano1(ByRef Dato As String)
		
		BtnCarta(1).Enabled = True
		BtnCarta(2).Enabled = True
		BtnCarta(3).Enabled = True
		Carta(CartasRepartidas(1)).Cursor = System.Windows.Forms.Cursors.Hand
		Carta(CartasRepartidas(2)).Cursor = System.Windows.Forms.Cursors.Hand
		Carta(CartasRepartidas(3)).Cursor = System.Windows.Forms.Cursors.Hand
		
		If CantoTruco = "Nada" Then
			' Envido, Real Envido and Falta Envido, plus Flor when the Flor menu option is
			' checked, are offered only while no tanto and no flor call exists yet.
			If QuienCantoTanto = "Nada" And CantoFlor = "Nada" Then
				BtnEnvido.Enabled = True
				BtnRealEnvido.Enabled = True
				BtnFaltaEnvido.Enabled = True
				If MenuFlorSi.Checked = True Then
					BtnFlor.Enabled = True
				End If
			End If
			BtnTruco.Enabled = True
		ElseIf CantoTruco = "Truco" And QuienCantaTruco = JugadorActivo Then 
			BtnRetruco.Enabled = True
		ElseIf CantoTruco = "Re-Truco" And QuienCantaTruco = JugadorActivo Then 
			BtnVale4.Enabled = True
		End If
		BtnMazo.Enabled = True
		
		DesactivarArrastrarCarta = False
		
		BarraEstado.Items(0).Text = "Tienes que cantar o jugar una carta, haciendo click sobre ella, o con los Btnes habilitados"
	End Sub
	
	''' <summary>
	''' Opens the second trick. The two cards not used in trick one are enabled; for example, if
	''' slot 2 went out first, slots 1 and 3 are offered.
	''' </summary>
	Private Sub SubJugarRemotoMano2(ByRef Dato As String)
		
		' The characters after the first 28 of Dato are shown as the trick-one text. For example,
		' a 35-character Dato puts its last 7 characters in TexMano1, while exactly 28 characters
		' give an empty string.
		If VB.Len(Dato) > 27 Then
			TexMano1.Text = VB.Right(Dato, VB.Len(Dato) - 28)
		End If
		
		NumeroMano = 2
		
		If NumeroCartaMano1JugadaJugador = 1 Then
			BtnCarta(2).Enabled = True
			BtnCarta(3).Enabled = True
			Carta(CartasRepartidas(2)).Cursor = System.Windows.Forms.Cursors.Hand
			Carta(CartasRepartidas(3)).Cursor = System.Windows.Forms.Cursors.Hand
		ElseIf NumeroCartaMano1JugadaJugador = 2 Then 
			BtnCarta(1).Enabled = True
			BtnCarta(3).Enabled = True
			Carta(CartasRepartidas(1)).Cursor = System.Windows.Forms.Cursors.Hand
			Carta(CartasRepartidas(3)).Cursor = System.Windows.Forms.Cursors.Hand
		Else
			BtnCarta(1).Enabled = True
			BtnCarta(2).Enabled = True
			Carta(CartasRepartidas(1)).Cursor = System.Windows.Forms.Cursors.Hand
			Carta(CartasRepartidas(2)).Cursor = System.Windows.Forms.Cursors.Hand
		End If
		SubActivarBtnTruco()
		
		DesactivarArrastrarCarta = False
		
		BarraEstado.Items(0).Text = "Tienes que cantar o jugar una carta, haciendo click sobre ella, o con los Btnes habilitados"
	End Sub
	
	''' <summary>
	''' Opens the third trick, enabling only the slot that is in neither of the first two tricks.
	''' </summary>
	Private Sub SubJugarRemotoMano3(ByRef Dato As String)
		
		If VB.Len(Dato) > 27 Then
			TexMano2.Text = VB.Right(Dato, VB.Len(Dato) - 28)
		End If
		
		NumeroMano = 3
		
		If (NumeroCartaMano1JugadaJugador = 1 And NumeroCartaMano2JugadaJugador = 2) Or (NumeroCartaMano1JugadaJugador = 2 And NumeroCartaMano2JugadaJugador = 1) Then 
			BtnCarta(3).Enabled = True
			Carta(CartasRepartidas(3)).Cursor = System.Windows.Forms.Cursors.Hand
		ElseIf (NumeroCartaMano1JugadaJugador = 1 And NumeroCartaMano2JugadaJugador = 3) Or (NumeroCartaMano1JugadaJugador = 3 And NumeroCartaMano2JugadaJugador = 1) Then 
			BtnCarta(2).Enabled = True
			Carta(CartasRepartidas(2)).Cursor = System.Windows.Forms.Cursors.Hand
		Else
			BtnCarta(1).Enabled = True
			Carta(CartasRepartidas(1)).Cursor = System.Windows.Forms.Cursors.Hand
		End If
		SubActivarBtnTruco()
		
		DesactivarArrastrarCarta = False
		
		BarraEstado.Items(0).Text = "Tienes que cantar o jugar una carta, haciendo click sobre ella, o con los Btnes habilitados"
	End Sub
	
	
	''' <summary>
	''' Ends a match by resetting the board. Only while OpnServidor is disabled does it also tell
	''' the player why and send "PuedeComenzarPartido" to the peer.
	''' </summary>
	Private Sub SubFinPartido(ByRef Forzado As Boolean)
		Dim Respuesta As String
		Dim Tipo As String
		
		BarraEstado.Items(0).Text = "Presiona F5, o la opcion ""Nuevo juego"" del menú, si quieres comenzar el juego"
		
		SubFinalizarJuego()
		
		If Not OpnServidor.Enabled Then
			' When Forzado is set, the fixed fatal-error text goes out with type "C"; otherwise
			' the text names the remote player with type "I". In both calls the message comes
			' first and the type second, even though the variable names swap roles.
			If Forzado = True Then
				Respuesta = CmtErrorFatal
				Tipo = "C"
				SubLlamarMensaje(Respuesta, Tipo)
			Else
				
				Tipo = "Lástima!! " & Trim(EqtPC.Text) & " decidió terminar el juego.."
				Respuesta = "I"
				SubLlamarMensaje(Tipo, Respuesta)
				
			End If
			
			ConexionIP.SendData("PuedeComenzarPartido")
			' Pumps pending window messages right after the send, before control returns.
			System.Windows.Forms.Application.DoEvents()
			
		End If
	End Sub
	
	''' <summary>
	''' Tears down the link after the remote side closes it: closes the socket, clears Conexion,
	''' blanks the remote labels and restores the connection controls so a new server or client role
	''' can be chosen. It then resets the board through SubFinalizarJuego.
	''' </summary>
	Private Sub SubCerrarConexion()
		
		ConexionIP.Close()
		
		Conexion = False
		
		TexCanto.Enabled = True
		
		SubOcultarCartas()
		
		EqtPC.Text = ""
		EqtMesaCompu1.Text = ""
		EqtMesaCompu2.Text = ""
		EqtMesaCompu3.Text = ""
		
		Me.Text = "TelteRix® TrucoTec® 2011 - """ & JugadorActivoPC & """ jugando con """ & JugadorActivo & """ - Estado de software : """ & EstadoSoftware & """"
		
		ImagenTrucoTec.Visible = False
		BtnConectar.Enabled = False
		BtnCerrarConexion.Enabled = False
		BtnAbrir.Enabled = False
		BtnCerrarPuerto.Enabled = False
		
		EqtEstadoConexion.Text = "Estado: Sin conexión"
		
		TexIPLocal.Enabled = False
		TexIPRemota.Enabled = False
		
		EqtServidor.Enabled = True
		EqtCliente.Enabled = True
		
		OpnServidor.Enabled = True
		OpnServidor.Checked = False
		OpnCliente.Enabled = True
		OpnCliente.Checked = False
		
		SubHabilitacionChat(False)
		
		BarraEstado.Items(0).Text = "Presiona F5, F9, ""Nuevo juego"" o ""Conexión jugador remoto"" del menú, si quieres comenzar"
		
		MainMenu1.MenuItems(0).MenuItems(2).Enabled = True
		
		SubFinalizarJuego()
		
		SubLlamarMensaje("ATENCION: El jugador remoto ha cerrado la conexión.", "I")
	End Sub
	
	''' <summary>
	''' Shared reset for the end of a game: closes every remote dialog, locks the cards, clears the
	''' trick texts, zeroes both scores and re-enables the game setup menus. The new-game entries
	''' are re-enabled only when EvaluacionActivo or EstadoExperto is true.
	''' </summary>
	Private Sub SubFinalizarJuego()
		
		MensajeCerrar = False
		
		FrmTrucoTantoRemoto.Visible = False
		FrmFinJuegosRemoto.Visible = False
		FrmFinRondaRemoto.Visible = False
		FrmMensaje.Visible = False
		FrmPregunta.Visible = False
		FrmTantoRemoto.Visible = False
		FrmFloresRemoto.Visible = False
		Me.Activate()
		
		DesactivarArrastrarCarta = True
		SubHabilitarMouseCarta(System.Windows.Forms.Cursors.Default)
		
		SubDesactivarCarta()
		
		SubOcultarCartas()
		
		TexMano1.Text = ""
		TexMano2.Text = ""
		TexMano3.Text = ""
		
		TexComputadora.Text = VB.Str(0)
		TexJugador.Text = VB.Str(0)
		
		SubDesactivarBtnTanto()
		
		BtnJugador.Enabled = True
		MainMenu1.MenuItems(0).MenuItems(0).Enabled = True
		If EvaluacionActivo Or EstadoExperto Then
			MenuNuevoJuego.Enabled = True
			BtnNuevoJuego.Enabled = True
		End If
		MenuFinJuego.Enabled = False
		BtnFinJuego.Enabled = False
		MenuFlorSi.Enabled = True
		MenuFlorNo.Enabled = True
		MenuPuntaje15.Enabled = True
		MenuPuntaje30.Enabled = True
	End Sub
	
	''' <summary>
	''' Performs the same reset as SubFinalizarJuego, but re-enables MenuConexion instead of the
	''' new-game entries. When ActivarMenuNuevoRemoto is true, it also sends "PuedeIntentarPartido"
	''' to the peer.
	''' </summary>
	Private Sub SubFinalizarJuegoNoCoincide(ByRef ActivarMenuNuevoRemoto As Boolean)
		
		MensajeCerrar = False
		
		FrmTrucoTantoRemoto.Visible = False
		FrmFinJuegosRemoto.Visible = False
		FrmFinRondaRemoto.Visible = False
		FrmMensaje.Visible = False
		FrmPregunta.Visible = False
		FrmTantoRemoto.Visible = False
		FrmFloresRemoto.Visible = False
		Me.Activate()
		
		DesactivarArrastrarCarta = True
		SubHabilitarMouseCarta(System.Windows.Forms.Cursors.Default)
		
		SubDesactivarCarta()
		
		SubOcultarCartas()
		
		TexMano1.Text = ""
		TexMano2.Text = ""
		TexMano3.Text = ""
		
		TexComputadora.Text = VB.Str(0)
		TexJugador.Text = VB.Str(0)
		
		SubDesactivarBtnTanto()
		
		BtnJugador.Enabled = True
		MenuConexion.Enabled = True
		If ActivarMenuNuevoRemoto Then
			SubEnviarRemoto("PuedeIntentarPartido")
		End If
		MenuFinJuego.Enabled = False
		BtnFinJuego.Enabled = False
		MenuFlorSi.Enabled = True
		MenuFlorNo.Enabled = True
		MenuPuntaje15.Enabled = True
		MenuPuntaje30.Enabled = True
	End Sub
	
	
	''' <summary>
	''' Fully reopens the local turn at the start of a round: all three cards, every tanto button,
	''' Flor when it is enabled in the menu, and Truco. Re-Truco and Vale 4 are forced off.
	''' </summary>
	Private Sub SubActivarCartasPorVerificacionTanto()
		
		BtnCarta(1).Enabled = True
		BtnCarta(2).Enabled = True
		BtnCarta(3).Enabled = True
		Carta(CartasRepartidas(1)).Cursor = System.Windows.Forms.Cursors.Hand
		Carta(CartasRepartidas(2)).Cursor = System.Windows.Forms.Cursors.Hand
		Carta(CartasRepartidas(3)).Cursor = System.Windows.Forms.Cursors.Hand
		
		BtnEnvido.Enabled = True
		BtnRealEnvido.Enabled = True
		BtnFaltaEnvido.Enabled = True
		If MenuFlorSi.Checked = True Then
			BtnFlor.Enabled = True
		End If
		BtnTruco.Enabled = True
		BtnRetruco.Enabled = False
		BtnVale4.Enabled = False
		BtnMazo.Enabled = True
		
		' Pending window messages are processed before dragging is unlocked.
		System.Windows.Forms.Application.DoEvents()
		
		DesactivarArrastrarCarta = False
		
		BarraEstado.Items(0).Text = "Tienes que cantar o jugar una carta, haciendo click sobre ella, o con los Btnes habilitados"
	End Sub
	
	
	
	''' <summary>
	''' Lays out a deal received from the peer in DatoGlobal. The string is read as six 3-digit
	''' numbers at positions 3, 8, 13, 18, 23 and 28, each offset by 100.
	''' </summary>
	Public Sub SubRepartirCartasPendiente()
		Dim Mensaje As String
		
		Mensaje = "Debes esperar que " & Trim(EqtPC.Text) & " haga su jugada en "
		SubOcultarCartas()
		
		SubInicializarRepartirCartas()
		
		' Each number is sent with 100 added, so card 7 travels as "107" and is restored here. The
		' 5-character spacing matches the "C4xxxC5xxx…" string built in SubProximaRondaRemoto,
		' where the sender's slots 4–6 come first and therefore land in this side's slots 1–3.
		CartasRepartidas(1) = CShort(VB.Mid(DatoGlobal, 3, 3)) - 100
		With Carta(CartasRepartidas(1))
			.Left = 214
			.Top = 226
			.Cursor = System.Windows.Forms.Cursors.Hand
			.Visible = True
		End With
		
		CartasRepartidas(2) = CShort(VB.Mid(DatoGlobal, 8, 3)) - 100
		With Carta(CartasRepartidas(2))
			.Left = 317
			.Top = 226
			.Cursor = System.Windows.Forms.Cursors.Hand
			.Visible = True
		End With
		
		CartasRepartidas(3) = CShort(VB.Mid(DatoGlobal, 13, 3)) - 100
		With Carta(CartasRepartidas(3))
			.Left = 421
			.Top = 226
			.Cursor = System.Windows.Forms.Cursors.Hand
			.Visible = True
		End With
		
		CartasRepartidas(4) = CShort(VB.Mid(DatoGlobal, 18, 3)) - 100
		CartasRepartidas(5) = CShort(VB.Mid(DatoGlobal, 23, 3)) - 100
		CartasRepartidas(6) = CShort(VB.Mid(DatoGlobal, 28, 3)) - 100
		
		' The remote player leads this round. The cards are shown but their cursors are reset and
		' dragging stays locked until play is handed over.
		ValorQuienMano = EqtPC.Text
		BarraEstado.Items(0).Text = Mensaje & """primera mano"""
		SubColocarIconCarta()
		SubDesactivarMouseCarta()
		SubValorTanto()
	End Sub
	
	
	
	''' <summary>
	''' Re-enables the cards still in hand. The first of the three trick values equal to 40 picks
	''' the trick, and the slots already played are then excluded exactly as in SubJugarRemotoMano2
	''' and SubJugarRemotoMano3.
	''' </summary>
	Public Sub SubActivarCartas()
		
		If ValorCartaMano1JugadaJugador = 40 Then
			BtnCarta(1).Enabled = True
			BtnCarta(2).Enabled = True
			BtnCarta(3).Enabled = True
			Carta(CartasRepartidas(1)).Cursor = System.Windows.Forms.Cursors.Hand
			Carta(CartasRepartidas(2)).Cursor = System.Windows.Forms.Cursors.Hand
			Carta(CartasRepartidas(3)).Cursor = System.Windows.Forms.Cursors.Hand
			' Tanto buttons are offered again only in the first-trick branch, and only when
			' nothing at all has been sung.
			If QuienCantoTanto = "Nada" And CantoFlor = "Nada" And CantoTruco = "Nada" Then
				BtnEnvido.Enabled = True
				BtnRealEnvido.Enabled = True
				BtnFaltaEnvido.Enabled = True
				If MenuFlorSi.Checked = True Then
					BtnFlor.Enabled = True
				End If
			End If
		ElseIf ValorCartaMano2JugadaJugador = 40 Then 
			If NumeroCartaMano1JugadaJugador = 1 Then
				BtnCarta(2).Enabled = True
				BtnCarta(3).Enabled = True
				Carta(CartasRepartidas(2)).Cursor = System.Windows.Forms.Cursors.Hand
				Carta(CartasRepartidas(3)).Cursor = System.Windows.Forms.Cursors.Hand
			ElseIf NumeroCartaMano1JugadaJugador = 2 Then 
				BtnCarta(1).Enabled = True
				BtnCarta(3).Enabled = True
				Carta(CartasRepartidas(1)).Cursor = System.Windows.Forms.Cursors.Hand
				Carta(CartasRepartidas(3)).Cursor = System.Windows.Forms.Cursors.Hand
			Else
				BtnCarta(1).Enabled = True
				BtnCarta(2).Enabled = True
				Carta(CartasRepartidas(1)).Cursor = System.Windows.Forms.Cursors.Hand
				Carta(CartasRepartidas(2)).Cursor = System.Windows.Forms.Cursors.Hand
			End If
		ElseIf ValorCartaMano3JugadaJugador = 40 Then 
			If (NumeroCartaMano1JugadaJugador = 1 And NumeroCartaMano2JugadaJugador = 2) Or (NumeroCartaMano1JugadaJugador = 2 And NumeroCartaMano2JugadaJugador = 1) Then 
				BtnCarta(3).Enabled = True
				Carta(CartasRepartidas(3)).Cursor = System.Windows.Forms.Cursors.Hand
			ElseIf (NumeroCartaMano1JugadaJugador = 1 And NumeroCartaMano2JugadaJugador = 3) Or (NumeroCartaMano1JugadaJugador = 3 And NumeroCartaMano2JugadaJugador = 1) Then 
				BtnCarta(2).Enabled = True
				Carta(CartasRepartidas(2)).Cursor = System.Windows.Forms.Cursors.Hand
			Else
				BtnCarta(1).Enabled = True
				Carta(CartasRepartidas(1)).Cursor = System.Windows.Forms.Cursors.Hand
			End If
		End If
		
		DesactivarArrastrarCarta = False
	End Sub
	
	''' <summary>
	''' Shows the remote player's truco call in a modal dialog. The counter-call button reads
	''' "Re-Truco" after a Truco and "Vale 4" after a Re-Truco; any other message leaves the button
	''' label unchanged.
	''' </summary>
	Public Sub SubCantoTrucoRemoto(ByRef Mensaje As String)
		SubMensajeSonoro("menu")
		With FrmTrucoTantoRemoto
			.EqtTruco.Text = "Cantó: " & Mensaje
			Select Case Mensaje
				Case "¡Truco!"
					.BtnReCanto.Text = "&Re-Truco"
				Case "¡Re-Truco!"
					.BtnReCanto.Text = "&Vale 4"
			End Select
			' ShowDialog blocks this method until the dialog is closed.
			.ShowDialog()
		End With
	End Sub
	
	''' <summary>
	''' Records the remote player as the tanto caller, then opens the answer dialog. The
	''' counter-calls offered shrink as the call rises: after Envido, all three can be raised; after
	''' Real Envido, only Falta Envido; after Falta Envido, none.
	''' </summary>
	Private Sub SubCantoTantoRemoto(ByRef Mensaje As String)
		
		SubMensajeSonoro("menu")
		
		QuienCantoTanto = EqtPC.Text
		
		With FrmTantoRemoto
			
			.BtnQuiero.Enabled = True
			.BtnNoQuiero.Enabled = True
			
			Select Case Mensaje
				Case "¡Envido!", "Primero está ¡Envido!"
					.EqtTanto.Text = "Cantó: " & Mensaje
					.BtnEnvido.Enabled = True
					.BtnRealEnvido.Enabled = True
					.BtnFaltaEnvido.Enabled = True
				Case "¡Real Envido!", "Primero está ¡Real Envido!"
					.EqtTanto.Text = "Cantó: " & Mensaje
					.BtnFaltaEnvido.Enabled = True
				Case "¡Falta Envido!", "Primero está ¡Falta Envido!"
					.EqtTanto.Text = "Cantó: " & Mensaje
				' These case strings are built from the remote player's name at run time, so they
				' match only when the received text is identical, including spacing. A message
				' that matches no case leaves EqtTanto unchanged, but Quiero and No Quiero are
				' still enabled.
				Case "Jua Jua!! " & Trim(EqtPC.Text) & " te recanta Envido. ¿Aceptas?"
					.EqtTanto.Text = Mensaje
					.BtnRealEnvido.Enabled = True
					.BtnFaltaEnvido.Enabled = True
				Case "Je Je!! " & Trim(EqtPC.Text) & " te recanta Real Envido. ¿Aceptas?"
					.EqtTanto.Text = Mensaje
					.BtnFaltaEnvido.Enabled = True
				Case "Upp!! " & Trim(EqtPC.Text) & " te recanta Falta Envido. ¿Aceptas?"
					.EqtTanto.Text = Mensaje
			End Select
			
			.ShowDialog()
		End With
	End Sub
	
	
	''' <summary>
	''' Shows the remote player's flor call. "Con Flor juego." and "Contra Flor al juego." enable
	''' Achico and disable Juego, and the second one also disables Contra.
	''' </summary>
	Private Sub SubCantoFloresRemoto(ByRef Mensaje As String)
		
		SubMensajeSonoro("menu")
		
		
		With FrmFloresRemoto
			.EqtFlor.Text = "Cantó: " & Mensaje
			Select Case Mensaje
				Case "Con Flor juego."
					.BtnAchico.Enabled = True
					.BtnJuego.Enabled = False
				Case "Contra Flor al juego."
					.BtnAchico.Enabled = True
					.BtnJuego.Enabled = False
					.BtnContra.Enabled = False
			End Select
			.ShowDialog()
		End With
		
	End Sub
	
	''' <summary>
	''' Locks the local hand. Any exception, such as an index outside Carta, is reported in a
	''' message box instead of propagating; in that case DesactivarArrastrarCarta keeps its previous
	''' value.
	''' </summary>
	Private Sub SubDesactivarMouseCarta()
		
		Try
			Carta(CartasRepartidas(1)).Cursor = System.Windows.Forms.Cursors.Default
			Carta(CartasRepartidas(2)).Cursor = System.Windows.Forms.Cursors.Default
			Carta(CartasRepartidas(3)).Cursor = System.Windows.Forms.Cursors.Default
			
			DesactivarArrastrarCarta = True
		Catch ex As Exception
			MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Hand)
		End Try
	End Sub
	
	Private Sub SubColocarIconCarta()
		
		Try
			Carta(CartasRepartidas(1)).Cursor = System.Windows.Forms.Cursors.Hand
			Carta(CartasRepartidas(2)).Cursor = System.Windows.Forms.Cursors.Hand
			Carta(CartasRepartidas(3)).Cursor = System.Windows.Forms.Cursors.Hand
		Catch ex As Exception
			MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Hand)
		End Try
	End Sub
	
	''' <summary>
	''' Alternates the lead between rounds. When the remote player led, this side deals, sends the
	''' six cards as "C4xxx…C3xxx" with 100 added to each, and takes the lead. Otherwise it hands
	''' the lead to the remote player and locks the hand until the peer's deal arrives.
	''' </summary>
	Public Sub SubProximaRondaRemoto()
		
		If QuienEsMano = EqtPC.Text Then
			SubRepartirCartas()
			
			SubEnviarRemoto("C4" & CStr(CartasRepartidas(4) + 100) & "C5" & CStr(CartasRepartidas(5) + 100) & "C6" & CStr(CartasRepartidas(6) + 100) & "C1" & CStr(CartasRepartidas(1) + 100) & "C2" & CStr(CartasRepartidas(2) + 100) & "C3" & CStr(CartasRepartidas(3) + 100))
			
			QuienEsMano = JugadorActivo
			ValorQuienMano = JugadorActivo
			
			' The two NoActivar flags hold back the hand for one round only: both are cleared
			' here. When the remote player declined, NoActivoCartasJugadorLocal records that the
			' hand was held back.
			If Not NoActivarCartasPorTantoOFlor And Not NoActivarCartasNoAceptoJugadorRemoto Then
				SubActivarCartasPorVerificacionTanto()
			Else
				If NoActivarCartasNoAceptoJugadorRemoto Then
					NoActivoCartasJugadorLocal = True
				End If
				NoActivarCartasPorTantoOFlor = False
				NoActivarCartasNoAceptoJugadorRemoto = False
				SubDesactivarMouseCarta()
				BarraEstado.Items(0).Text = "Debes esperar la verificación de tanto de " & Trim(EqtPC.Text) & ", o la aceptación de la ronda"
			End If
		Else
			QuienEsMano = EqtPC.Text
			SubDesactivarMouseCarta()
		End If
	End Sub
	
	''' <summary>
	''' Decides whether to reveal the remote cards that made up its tanto, based on the first remote
	''' trick value equal to 40. CartasUsadasTanto values 1, 2 and 3 stand for the slot pairs 4–5,
	''' 4–6 and 5–6; any other value is a single slot index.
	''' </summary>
	Private Sub SubMostrarCartasTantoRemoto()
		
		If ValorCartaMano1JugadaCompu = 40 Then
			SubMostrarCartaTantoJugadorRemoto()
		ElseIf ValorCartaMano2JugadaCompu = 40 Then 
			' Below 20, the single card is revealed only if it was not already played in trick
			' one; from 20 up, the reveal always happens.
			If ValorTantoCompu < 20 Then
				If NumeroCartaMano1JugadaCompu <> CartasUsadasTanto Then
					SubMostrarCartaTantoJugadorRemoto()
				End If
			Else
				SubMostrarCartaTantoJugadorRemoto()
			End If
		ElseIf ValorCartaMano3JugadaCompu = 40 Then 
			Select Case CartasUsadasTanto
				Case 1
					' The pair is made visible at once, but it is moved into the reveal row only
					' when it was not exactly the two cards already played. For example, with
					' CartasUsadasTanto = 1 and remote plays 5 then 4, the layout is skipped.
					SubCartasUsadasTantoRemoto(4, 5)
					If Not ((NumeroCartaMano1JugadaCompu = 4 And NumeroCartaMano2JugadaCompu = 5) Or (NumeroCartaMano1JugadaCompu = 5 And NumeroCartaMano2JugadaCompu = 4)) Then
						SubMostrarCartaTantoJugadorRemoto()
					End If
				Case 2
					SubCartasUsadasTantoRemoto(4, 6)
					If Not ((NumeroCartaMano1JugadaCompu = 4 And NumeroCartaMano2JugadaCompu = 6) Or (NumeroCartaMano1JugadaCompu = 6 And NumeroCartaMano2JugadaCompu = 4)) Then
						SubMostrarCartaTantoJugadorRemoto()
					End If
				Case 3
					SubCartasUsadasTantoRemoto(5, 6)
					If Not ((NumeroCartaMano1JugadaCompu = 5 And NumeroCartaMano2JugadaCompu = 6) Or (NumeroCartaMano1JugadaCompu = 6 And NumeroCartaMano2JugadaCompu = 5)) Then
						SubMostrarCartaTantoJugadorRemoto()
					End If
				Case Else
					If NumeroCartaMano1JugadaCompu <> CartasUsadasTanto And NumeroCartaMano2JugadaCompu <> CartasUsadasTanto Then
						SubMostrarCartaTantoJugadorRemoto()
					End If
			End Select
		End If
	End Sub
	
	''' <summary>
	''' Lays out the remote hand in a row at Top 65 (Left 17, 191 and 367) after hiding earlier
	''' tanto or flor cards, then shows only the pair or single card given by CartasUsadasTanto.
	''' </summary>
	Private Sub SubMostrarCartaTantoJugadorRemoto()
		
		SubOcultarCartasTantoFlor()
		If MensajeCerrar Then
			' When MensajeCerrar is set, the round-end dialog is pushed down by 30% so it does not
			' cover the row. For example, Top 200 becomes 260.
			FrmFinRondaRemoto.Top = FrmFinRondaRemoto.Top * 1.3
		End If
		
		Carta(CartasRepartidas(4)).Left = 17
		Carta(CartasRepartidas(4)).Top = 65
		Carta(CartasRepartidas(5)).Left = 191
		Carta(CartasRepartidas(5)).Top = 65
		Carta(CartasRepartidas(6)).Left = 367
		Carta(CartasRepartidas(6)).Top = 65
		
		Select Case CartasUsadasTanto
			Case 1
				SubCartasUsadasTantoRemoto(4, 5)
			Case 2
				SubCartasUsadasTantoRemoto(4, 6)
			Case 3
				SubCartasUsadasTantoRemoto(5, 6)
			Case Else
				Carta(CartasRepartidas(CartasUsadasTanto)).Visible = True
		End Select
	End Sub
	
	''' <summary>
	''' Makes the cards in two remote slots visible. The arguments are slot numbers in
	''' CartasRepartidas, not card indexes.
	''' </summary>
	Private Sub SubCartasUsadasTantoRemoto(ByRef Carta1 As Integer, ByRef Carta2 As Integer)
		Carta(CartasRepartidas(Carta1)).Visible = True
		Carta(CartasRepartidas(Carta2)).Visible = True
	End Sub
End Class
