' Runs the main game form's startup, shutdown and several shared routines. At startup it loads the
' Configuracion table into menu checks and game variables, fills the card value tables, and falls
' back to a limited mode if loading fails. The score boxes end the game: their TextChanged
' handlers call SubFinJuego once a score reaches CantidadPuntos. A pair of routines reads and
' writes each player's bluff ratios through SubAbrirTblBD, which leaves its results in the shared
' TTbl and BDTbl. Other handlers keep the connection controls, chat input and flor calls
' consistent, and a timer bounces cards between two vertical bounds.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class TrucoTec
	Inherits System.Windows.Forms.Form
	
	Private Sub SubOcultarCartasTantoFlor()
		'Se ocultan las cartas designadas, salvo que ambos hayan dicho 34 de tanto y no se cantó flor.
		If Not (ValorTantoJugadorDicho = 34 And ValorTantoCompuDicho = 34 And CantoFlor = "Nada") Then
			Carta(CartasRepartidas(1)).Visible = False
			Carta(CartasRepartidas(2)).Visible = False
			Carta(CartasRepartidas(3)).Visible = False
		End If
		' Cards 4 to 6 are hidden in every case; only cards 1 to 3 depend on the 34 and flor
		' condition above.
		Carta(CartasRepartidas(4)).Visible = False
		Carta(CartasRepartidas(5)).Visible = False
		Carta(CartasRepartidas(6)).Visible = False
	End Sub
	
	Private Sub EqtCliente_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EqtCliente.Click
		OpnCliente.Checked = True
	End Sub
	
	Private Sub EqtServidor_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EqtServidor.Click
		OpnServidor.Checked = True
	End Sub
	
	Private Sub TrucoTec_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		' Any exception here is reported in a message box and the close still goes ahead, but
		' Sonido.Cerrar is then skipped.
		Try
			' An enabled end-game menu means a game is still running, so the player is asked how
			' to finish it before the form goes away.
			If MenuFinJuego.Enabled Then 'Termina antes del fin del juego.
				If Conexion Then
					' The flag is true only while the modal dialog is open, so the dialog can tell
					' it was opened by closing the form rather than by the end of a round.
					BtnFinalizarJuego = True
					FrmFinRondaRemoto.EqtMensaje.Text = "Has decidido finalizar el juego en curso. Selecciona la opción deseada."
					Call FrmFinRondaRemoto.ShowDialog()
					BtnFinalizarJuego = False
					' Pending window messages are processed before and after the close notice is
					' sent, so the dialog's effects settle first and the send has a chance to go
					' out before the form is torn down.
					System.Windows.Forms.Application.DoEvents()
					Call ConexionIP.SendData("CierreConexion")
					System.Windows.Forms.Application.DoEvents()
				Else
					BtnFinalizarJuego = True
					FrmFinRonda.EqtMensaje.Text = "Has decidido finalizar el juego en curso. Selecciona la opción deseada."
					Call FrmFinRonda.ShowDialog()
					BtnFinalizarJuego = False
				End If
			Else
				If Conexion Then
					' Cleared before the close notice is sent, in the same way as when a score
					' ends a connected game.
					MensajeCerrar = False
					Call ConexionIP.SendData("CierreConexion")
					System.Windows.Forms.Application.DoEvents()
				End If
			End If
			Call Sonido.Cerrar()
		Catch ex As Exception
			System.Windows.Forms.MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
		End Try
	End Sub
	
	Private Sub TrucoTec_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		'Propósito: Arranca el juego y actualiza valores predeterminados de las configuraciones.
		'Solicita datos del jugado si no se encuentran grabados previamente.
		
		Try
			Dim TFila As DataRow
			
			Me.Cursor = Cursors.WaitCursor
			' Registers the same visibility handler on all ten dialogs, so SubDialogoOculto runs
			' whenever any of them is shown or hidden.
			For Each Dialogo As Form In New Form() {FrmTanto, FrmFlores, FrmTantoRemoto, FrmFloresRemoto, FrmFinRonda, FrmFinRondaRemoto, FrmTrucoTantoRemoto, FrmFinJuegosRemoto, FrmMensaje, FrmPregunta}
				AddHandler Dialogo.VisibleChanged, AddressOf SubDialogoOculto
			Next
			ContrincanteSeleccionInicio = 3
			IrMazo = False
			
			' The same image file is loaded three times, once for each back-of-card control that
			' TiempoBaile_Tick animates.
			CartaFondo4.BackgroundImage = System.Drawing.Image.FromFile((System.Windows.Forms.Application.StartupPath & "\Fondo.png").Replace("\", IO.Path.DirectorySeparatorChar))
			CartaFondo5.BackgroundImage = System.Drawing.Image.FromFile((System.Windows.Forms.Application.StartupPath & "\Fondo.png").Replace("\", IO.Path.DirectorySeparatorChar))
			CartaFondo6.BackgroundImage = System.Drawing.Image.FromFile((System.Windows.Forms.Application.StartupPath & "\Fondo.png").Replace("\", IO.Path.DirectorySeparatorChar))
			
			'Inicializar la ayuda
			Ayuda.HelpNamespace = System.Windows.Forms.Application.StartupPath() & "\Ayuda.chm"
			Call Ayuda.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
			
			'Randomize
			Dim Ahora As Date
			Ahora = System.DateTime.Now
			' The seed is only the current millisecond, so it is a value from 0 to 999.
			Call VB.Randomize(Ahora.Millisecond)
			
			'PASO 1: Abrir conexión y tabla de configuración inicial.
			Call SubAbrirTblBD("SELECT * FROM Configuracion")
			
			'PASO 2: Obtenemos los valores iniciales de las variables del juego.
			'Ahora obtener los valores actuales de la BD.
			TFila = TTbl.Rows.Item(0)
			' Val returns 0 for non-numeric text, so a blank Skin gives the first background. A
			' value outside 0 to 3 applies no background here.
			Select Case Val(TFila.Item("Skin").ToString)
				Case 0
					Call MenuFondoSin_Click(MenuFondoSin, New System.EventArgs())
				Case 1
					Call MenuFondoBurbuja_Click(MenuFondoBurbuja, New System.EventArgs())
				Case 2
					Call MenuFondoFoco_Click(MenuFondoFoco, New System.EventArgs())
				Case 3
					Call MenuFondoRectas_Click(MenuFondoRectas, New System.EventArgs())
			End Select
			Call SubResolucionPantalla()
			' CBool on the text works for both "True"/"False" and numeric strings. Text that fits
			' neither throws and sends control to the limited-mode catch block.
			SonidoPorDefecto = CBool(TFila.Item("SonidoPorDefecto").ToString)
			' The game target is 30 when the 30Puntos column is true and 15 otherwise. The two
			' puntaje menu items are then checked as opposites so exactly one shows as chosen.
			CantidadPuntos = IIf(CBool(TFila.Item("30Puntos").ToString), 30, 15)
			MenuPuntaje15.Checked = Not CBool(TFila.Item("30Puntos").ToString)
			MenuPuntaje30.Checked = CBool(TFila.Item("30Puntos").ToString)
			MenuVozPCSi.Checked = CBool(TFila.Item("Multimedia").ToString)
			MenuVozPCNo.Checked = Not CBool(TFila.Item("Multimedia").ToString)
			MenuRecuerdoSi.Checked = CBool(TFila.Item("Recuerdo").ToString)
			MenuRecuerdoNo.Checked = Not CBool(TFila.Item("Recuerdo").ToString)
			MenuFlorSi.Checked = CBool(TFila.Item("ConFlor").ToString)
			MenuFlorNo.Checked = Not CBool(TFila.Item("ConFlor").ToString)
			
			' Has to run before the update check below, which reads EstadoExperto.
			Call SubExpansionExperto(True)
			
			'PASO 3: Comenzar el juego con las opciones iniciales.
			Me.Show()
			
			'PASO 4: Encarar otros asuntos secundarios pero necesarios.
			
			'Término de Licencia
			If Not CBool(TFila.Item("ActualizacionSoftware").ToString) Then ActualizacionSoftwareSi = False
			' A false column can only switch these flags off; a true column leaves them as they
			' already were.
			If Not CBool(TFila.Item("ActualizacionVersion").ToString) Then ActualizacionVersionSi = False
			
			' No stored date means the check is run whenever either update flag and EstadoExperto
			' are set.
			If TFila.Item("FechaActualizacion").ToString & "" = "" Then
				'Fecha nula. Graba por primera vez.
				If (ActualizacionSoftwareSi Or ActualizacionVersionSi) And EstadoExperto Then
					Call SubVerificarActualizacion(False)
				End If
			Else
				' Counts whole days from the stored date to today. For example, a date 200 days
				' ago gives 200, which is at least 180, so the check runs if either flag is set.
				If VB.DateDiff(Microsoft.VisualBasic.DateInterval.Day, CDate(TFila.Item("FechaActualizacion").ToString), Today) >= 180 And EstadoExperto Then
					'Licencia de Actualización vencida.
					If ActualizacionSoftwareSi Or ActualizacionVersionSi Then Call SubVerificarActualizacion(False)
				End If
			End If
			
			'Mostrar pantalla de inicio para ingresar jugador
			FrmJugador.ShowDialog()
			' Runs only after the modal player dialog closes, so any player data entered there is
			' already in place.
			Call SubMensajeInicial()
			
			'Valor de las cartas
			ValoresCartas(0) = 0
			' Fills 40 entries, indices 0 to 39, with values that never fall, from 0 up to 13, so
			' several indices share a value. These tables are filled only when every earlier step
			' in the Try succeeds.
			ValoresCartas(1) = 1
			ValoresCartas(2) = 2
			ValoresCartas(3) = 3
			ValoresCartas(4) = 4
			ValoresCartas(5) = 4
			ValoresCartas(6) = 4
			ValoresCartas(7) = 4
			ValoresCartas(8) = 5
			ValoresCartas(9) = 5
			ValoresCartas(10) = 5
			ValoresCartas(11) = 5
			ValoresCartas(12) = 6
			ValoresCartas(13) = 6
			ValoresCartas(14) = 7
			ValoresCartas(15) = 7
			ValoresCartas(16) = 7
			ValoresCartas(17) = 7
			ValoresCartas(18) = 8
			ValoresCartas(19) = 8
			ValoresCartas(20) = 8
			ValoresCartas(21) = 8
			ValoresCartas(22) = 9
			ValoresCartas(23) = 9
			ValoresCartas(24) = 9
			ValoresCartas(25) = 9
			ValoresCartas(26) = 10
			ValoresCartas(27) = 10
			ValoresCartas(28) = 11
			ValoresCartas(29) = 11
			ValoresCartas(30) = 11
			ValoresCartas(31) = 11
			ValoresCartas(32) = 12
			ValoresCartas(33) = 12
			ValoresCartas(34) = 12
			ValoresCartas(35) = 12
			ValoresCartas(36) = 13
			ValoresCartas(37) = 13
			ValoresCartas(38) = 13
			ValoresCartas(39) = 13
			
			'Orden de las cartas para Tanto
			ValoresCartasTanto(0) = 1
			' A second 40-entry table over the same indices, holding values from 0 to 7. Indices
			' 14 to 25 all hold 0.
			ValoresCartasTanto(1) = 1
			ValoresCartasTanto(2) = 7
			ValoresCartasTanto(3) = 7
			ValoresCartasTanto(4) = 3
			ValoresCartasTanto(5) = 3
			ValoresCartasTanto(6) = 3
			ValoresCartasTanto(7) = 3
			ValoresCartasTanto(8) = 2
			ValoresCartasTanto(9) = 2
			ValoresCartasTanto(10) = 2
			ValoresCartasTanto(11) = 2
			ValoresCartasTanto(12) = 1
			ValoresCartasTanto(13) = 1
			ValoresCartasTanto(14) = 0
			ValoresCartasTanto(15) = 0
			ValoresCartasTanto(16) = 0
			ValoresCartasTanto(17) = 0
			ValoresCartasTanto(18) = 0
			ValoresCartasTanto(19) = 0
			ValoresCartasTanto(20) = 0
			ValoresCartasTanto(21) = 0
			ValoresCartasTanto(22) = 0
			ValoresCartasTanto(23) = 0
			ValoresCartasTanto(24) = 0
			ValoresCartasTanto(25) = 0
			ValoresCartasTanto(26) = 7
			ValoresCartasTanto(27) = 7
			ValoresCartasTanto(28) = 6
			ValoresCartasTanto(29) = 6
			ValoresCartasTanto(30) = 6
			ValoresCartasTanto(31) = 6
			ValoresCartasTanto(32) = 5
			ValoresCartasTanto(33) = 5
			ValoresCartasTanto(34) = 5
			ValoresCartasTanto(35) = 5
			ValoresCartasTanto(36) = 4
			ValoresCartasTanto(37) = 4
			ValoresCartasTanto(38) = 4
			ValoresCartasTanto(39) = 4
			
			'Palo para el valor de las cartas tanto
			PaloCartasTanto(0) = "E"
			' Each of the 40 indices gets one of four letters; other code can compare these
			' letters to decide which cards match.
			PaloCartasTanto(1) = "B"
			PaloCartasTanto(2) = "E"
			PaloCartasTanto(3) = "O"
			PaloCartasTanto(4) = "O"
			PaloCartasTanto(5) = "E"
			PaloCartasTanto(6) = "C"
			PaloCartasTanto(7) = "B"
			PaloCartasTanto(8) = "O"
			PaloCartasTanto(9) = "E"
			PaloCartasTanto(10) = "C"
			PaloCartasTanto(11) = "B"
			PaloCartasTanto(12) = "O"
			PaloCartasTanto(13) = "C"
			PaloCartasTanto(14) = "O"
			PaloCartasTanto(15) = "E"
			PaloCartasTanto(16) = "C"
			PaloCartasTanto(17) = "B"
			PaloCartasTanto(18) = "O"
			PaloCartasTanto(19) = "E"
			PaloCartasTanto(20) = "C"
			PaloCartasTanto(21) = "B"
			PaloCartasTanto(22) = "E"
			PaloCartasTanto(23) = "O"
			PaloCartasTanto(24) = "B"
			PaloCartasTanto(25) = "C"
			PaloCartasTanto(26) = "C"
			PaloCartasTanto(27) = "B"
			PaloCartasTanto(28) = "O"
			PaloCartasTanto(29) = "E"
			PaloCartasTanto(30) = "C"
			PaloCartasTanto(31) = "B"
			PaloCartasTanto(32) = "O"
			PaloCartasTanto(33) = "E"
			PaloCartasTanto(34) = "C"
			PaloCartasTanto(35) = "B"
			PaloCartasTanto(36) = "E"
			PaloCartasTanto(37) = "C"
			PaloCartasTanto(38) = "B"
			PaloCartasTanto(39) = "O"
			
			Me.Cursor = Cursors.Default
		Catch ex As Exception
			Me.Cursor = Cursors.Default
			System.Windows.Forms.MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
			
			' Limited mode: a fixed background, 15 points, no voice, recuerdo or flor, and the
			' connection menu and two opponent menus switched off.
			ErrorDriverDatos = True
			
			Call MenuFondoBurbuja_Click(MenuFondoBurbuja, New System.EventArgs())
			Call SubResolucionPantalla()
			
			MenuRecuerdo.Enabled = False
			CantidadPuntos = 15
			MenuPuntaje15.Checked = True
			MenuPuntaje30.Checked = False
			MenuVozPCSi.Checked = False
			MenuVozPCNo.Checked = True
			MenuRecuerdoSi.Checked = False 'No
			MenuRecuerdoNo.Checked = True
			MenuFlorSi.Checked = False 'No
			MenuFlorNo.Checked = True
			MenuConexion.Enabled = False
			MenuAbuelo.Enabled = False
			MenuBulldog.Enabled = False
			
			' Set to 0 here, while a normal load sets it to 3.
			ContrincanteSeleccionInicio = 0
			Call SubLlamarMensaje("ATENCION: Ha ocurrido un error de datos que no permitiría la ""activación"" del software TrucoTec, que permite no mostrar publicidad." & vbNewLine & "El software se ejecutara con limitaciones.", "C")
			
			' Called last, after the warning message, so this opponent is selected with the
			' limited settings already applied.
			Call MenuDinosaurio_Click(MenuDinosaurio, New System.EventArgs())
			
			Me.Cursor = Cursors.Default
		End Try
	End Sub
	
	Private Sub SubResolucionPantalla()
		'Propósito: Mensaje si la resolución de pantalla no es de 800x600
		Dim ResolucionPc As System.Drawing.Rectangle
		
		ResolucionPc = System.Windows.Forms.Screen.PrimaryScreen.Bounds
		' Either dimension alone is enough for the warning. For example, 1024x576 passes the width
		' test but fails the height test, so the message is shown.
		If ResolucionPc.Width < 800 Or System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height < 600 Then Call SubLlamarMensaje("ATENCION: La resolución de pantalla de la PC se encuentra en un valor menor a 800x600." & vbNewLine & vbNewLine & "El programa se diseño con una resolución mínima de 800x600. Un mejor funcionamiento se lograría cambiando la resolución a un valor conveniente.", "C")
	End Sub
	
	Private Sub ListaChat_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListaChat.TextChanged
        ' Puts the caret after the last character each time text is added, so the newest chat line
        ' is where the caret sits.
        ListaChat.SelectionStart = Len(ListaChat.Text)
	End Sub
	
	Private Sub SubMenuFinJuego(Optional ByRef Forzado As Boolean = False)
		'Propósito: Mostrar el fin del juego.
		
		BtnJugador.Enabled = True
		Call SubOcultarCartas()
		' Resetting the score boxes below fires their TextChanged handlers. Str(0) gives " 0", Val
		' reads it as 0, and that stays below CantidadPuntos, so the reset does not end the game
		' again.
		Call SubInicializarVariablesFin()
		
		Me.ImagenJugadorPC.Visible = False
		Me.TexComputadora.Text = Str(0)
		Me.TexJugador.Text = Str(0)
		Call SubMensajeEstadoEsperarMensaje()
		
		' The remote side gets a different message depending on whether the game was cut short or
		' reached its end normally.
		If Forzado Then
            SubEnviarRemoto("FinalizoJuegoForzado")
		Else
            SubEnviarRemoto("FinalizoJuego")
		End If
		
	End Sub
	
	Private Sub SubInicializarVariablesComienzo()
		'Propósito: Optimizar los controles y variables al comenzar el juego. Pasar Código a Visible.
		MenuFinJuego.Enabled = True
		BtnFinJuego.Enabled = True
		' The new-game item and the flor and puntaje items are disabled so these rules cannot
		' change while a game is running.
		MainMenu1.MenuItems(0).MenuItems(0).Enabled = False
		MenuFlorSi.Enabled = False
		MenuFlorNo.Enabled = False
		MenuPuntaje15.Enabled = False
		MenuPuntaje30.Enabled = False
		' Stops the timer whose tick starts a new game, so one start does not trigger another.
		TiempoComienzo.Enabled = False
		
		'Porque comienza la mano
		CantoTantoPrimeroJugador = False
		EsteJugadorCantoTantoPrimero = False
		FinJuego = False
		
		Me.TexComputadora.Text = Str(0)
		Me.TexJugador.Text = Str(0)
		
		'Baile del comienzo del juego
		Diferencia4 = 0
		Diferencia5 = 0
		Diferencia6 = 0
		DiferenciaA = 0
		DiferenciaB = 0
		DiferenciaC = 0
		
	End Sub
	
	Private Sub SubInicializarControles()
		'Propósito: Optimizar los controles. Pasar Controles a enable
		BarraEstado.Items(0).Text = "Tienes que cantar o jugar una carta, haciendo click sobre ella, o con los Btnes habilitados"
		BtnCarta(1).Enabled = True
		BtnCarta(2).Enabled = True
		BtnCarta(3).Enabled = True
		BtnEnvido.Enabled = True
		BtnRealEnvido.Enabled = True
		BtnFaltaEnvido.Enabled = True
		' BtnFlor is enabled only when flor play is on; otherwise it keeps whatever state it had
		' before.
		If MenuFlorSi.Checked Then BtnFlor.Enabled = True
		BtnTruco.Enabled = True
		BtnMazo.Enabled = True
		
		'Si es opción de contra información sobre canto estará enable
		If Conexion Then
			EqtCanto.Enabled = False
			TexCanto.Enabled = False
		Else
			EqtCanto.Enabled = True
			TexCanto.Enabled = True
		End If
	End Sub
	
	Private Sub SubDeterminarMentiraJugador()
		'Propósito: Recoge los datos de Mentiras que ha dado un jugador. Para darle algo de vida a la PC,
		'y evitar que el jugador siempre gane.
		Dim cantoTanto, faltaEnvido As Single
		Dim tRow As DataRow
		Try
			'PASO 1: Determinar valores
			Call SubAbrirTblBD("SELECT * FROM Jugador WHERE Jugador = '" & Replace(JugadorActivo, "'", "''") & "'")
			
			'PASO 3: Obtener los valores que anteriormente se han grabado.
			'Ahora inicializar los controles
			tRow = TTbl.Rows.Item(0)
			' If the player has no row, Rows.Item(0) throws and the catch sets all four counters
			' to zero.
			cantoTanto = CSng(tRow.Item("NivelCanto").ToString)
			faltaEnvido = CSng(tRow.Item("NivelFaltaEnvido").ToString)
			
			'PASO 4: Inicializar el último paso, de optimización de PC.
			If cantoTanto >= 0.5 Then
				CantidadManos = 4
                CantidadCantoTanto = CByte(4 * cantoTanto)
			Else 'No debe hacer mentiras
				CantidadManos = 0
				CantidadCantoTanto = 0
			End If
			
			' This test is strict, so exactly 0.35 gives no bluffing. For example, 0.75 gives 4 *
			' 0.75 = 3.
			If faltaEnvido > 0.35 Then
				CantidadEntradaTanto = 4
                CantidadFaltaEnvido = CByte(4 * faltaEnvido)
			Else 'No debe hacer mentiras
				CantidadEntradaTanto = 0
				CantidadFaltaEnvido = 0
			End If
			
		Catch ex As Exception
			System.Windows.Forms.MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
			
			CantidadManos = 0
			CantidadCantoTanto = 0
			CantidadEntradaTanto = 0
			CantidadFaltaEnvido = 0
			
		End Try
	End Sub
	
	Private Sub SubGuardarMentiraJugador()
		'Propósito: Recoge los datos de Mentiras que ha dado un jugador. Para darle algo de vida a la PC,
		'y evitar que el jugador siempre gane.
		Dim tRow As DataRow
		Try
			'PASO 1: Actualizar Valores
			Call SubAbrirTblBD("SELECT * FROM Jugador WHERE Jugador = '" & Replace(JugadorActivo, "'", "''") & "'")
			
			'PASO 2: Obtener los valores que anteriormente se han grabado.
			tRow = TTbl.Rows.Item(0)
			' Writes the counts back as ratios, the reverse of SubDeterminarMentiraJugador. For
			' example, 2 out of 4 hands stores 0.5. The "/" operator gives a floating-point
			' result.
			tRow.Item("NivelCanto") = CantidadCantoTanto / CantidadManos
			tRow.Item("NivelFaltaEnvido") = CantidadFaltaEnvido / CantidadEntradaTanto
			' BDTbl is the adapter that SubAbrirTblBD prepared for this same query. AcceptChanges
			' afterwards marks the saved row as unchanged.
			BDTbl.Update(TTbl)
			TTbl.AcceptChanges()
			
		Catch ex As Exception
			System.Windows.Forms.MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
			
		End Try
	End Sub
	
	Private Sub OpnCliente_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpnCliente.CheckedChanged
		'Propósito: Mostrar los eventos necesarios para que se llene el formulario de datos remotos
		'Mostrar que cambiamos a botón de cliente
		If OpnCliente.Checked Then
			'Opciones Servidor
			EqtIPLocal.Enabled = False
			TexIPLocal.Enabled = False
			BtnAbrir.Enabled = False
			
			EqtIPRemota.Enabled = True
			TexIPRemota.Enabled = True
			TexIPRemota.Focus()
			
			' Re-runs the IP check straight away, so BtnConectar matches whatever address is
			' already typed.
			Call TexIPRemota_TextChanged(TexIPRemota, New System.EventArgs())
			
		End If
	End Sub
	
	Private Sub OpnServidor_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpnServidor.CheckedChanged
		'Propósito: Mostrar los eventos necesarios para que se llene el formulario de datos remotos
		'Mostrar que cambiamos a botón de servidor y no está Conectado
		If OpnServidor.Checked Then
			
			'Mostrar el botón que corresponde
			If EqtEstadoConexion.Text = "Estado: ¡CONECTADO!" Then
				BtnCerrarPuerto.Enabled = True
			ElseIf EqtEstadoConexion.Text = "Estado: Sin conexión" Then 
				BtnAbrir.Enabled = True
			End If
			BtnConectar.Enabled = False
			
			'Cargar IP Local
			EqtIPLocal.Enabled = True
			TexIPLocal.Enabled = True
			
			EqtIPRemota.Enabled = False
			TexIPRemota.Enabled = False
		End If
	End Sub
	
	Private Sub TexChat_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles TexChat.KeyUp
		If TexChat.Text = "" Then
			BtnChat.Enabled = False
		Else
			BtnChat.Enabled = True
		End If
		
		' Key value 13 is Enter. It sends the message only when the box is not empty, because
		' BtnChat was just enabled or disabled to match.
		If (eventArgs.KeyValue = 13) And BtnChat.Enabled Then BtnChat_Click(BtnChat, New System.EventArgs())
	End Sub
	
	Private Sub TexIPRemota_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TexIPRemota.TextChanged
		'Propósito: Revisa si hay cambios en los carácteres del texto.
		If EqtEstadoConexion.Text = "Estado: Sin conexión" Then 
			If TexIPRemota.Text = "" Then
				BtnConectar.Enabled = False
			Else
				BtnConectar.Enabled = True
			End If
		End If
	End Sub
	
	Private Sub TexIPRemota_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TexIPRemota.KeyPress
		Dim KeyAscii As Integer = AscW(eventArgs.KeyChar)
		
		' Dots, digits, backspace and escape are let through. Enter tries to connect and is not
		' suppressed. Any other key shows a hint and is discarded by marking the event handled.
		Select Case KeyAscii
			Case 46 '. (punto)
			Case 48 To 57 '0 a 9
			Case 8, 27 'Tecla de borrar o escape
			Case 13 'Precionó Enter
				BtnConectar_Click(BtnConectar, New System.EventArgs())
			Case Else
				Call SubLlamarMensaje("Recuerde que los caracteres permitidos son solo numéricos, además del punto.", "C")
                KeyAscii = 0
		End Select
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	Private Sub TiempoComienzo_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TiempoComienzo.Tick
		' Each tick acts as if the new-game menu item had been chosen.
		Call MenuNuevoJuego_Click(MenuNuevoJuego, New System.EventArgs())
	End Sub
	
	Private Sub TexComputadora_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TexComputadora.TextChanged
		' Any change to the computer's score ends the game once it reaches the target. For
		' example, in a 30-point game, text "30" or more calls SubFinJuego.
		If Val(TexComputadora.Text) >= CantidadPuntos Then
			' Against the computer, open dialogs are hidden and the records and bluff ratios are
			' saved before the end message. In a connected game, the remote dialogs are hidden and
			' MensajeCerrar is cleared instead.
			If Not Conexion Then
				FrmTanto.Visible = False
				FrmFlores.Visible = False
				Me.Activate()
				Call SubRegistroRegistros()
				Call SubGuardarMentiraJugador()
				Call SubLlamarMensaje(CmtFinJuego, "E")
			Else
				FrmTantoRemoto.Visible = False
				FrmFloresRemoto.Visible = False
				MensajeCerrar = False
				FrmFinRondaRemoto.Visible = False
				Me.Activate()
			End If
			Call SubFinJuego()
		End If
	End Sub
	
	Private Sub TexJugador_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TexJugador.TextChanged
		' Mirrors the computer's score handler, but for the player's score box.
		If Val(TexJugador.Text) >= CantidadPuntos Then
			If Not Conexion Then
				FrmTanto.Visible = False
				FrmFlores.Visible = False
				Me.Activate()
				Call SubRegistroRegistros()
				Call SubGuardarMentiraJugador()
				Call SubLlamarMensaje(CmtFinJuego, "E")
			Else
				FrmTantoRemoto.Visible = False
				FrmFloresRemoto.Visible = False
				MensajeCerrar = False
				FrmFinRondaRemoto.Visible = False
				Me.Activate()
			End If
			Call SubFinJuego()
		End If
	End Sub
	
	Private Sub SubCantoAchicoFlor()
		Dim Mensaje As String
		
		Call SubMensajeSonoro("Flor achico")
		
		Mensaje = Exclamacion & "Con flor me achico."
		Call SubLlamarMensaje(Mensaje, "I")
		
		' The active player is recorded as both the one who called flor and the one who won it.
		CantoFlor = "FlorAchico"
		QuienCantoFlor = JugadorActivo
		QuienGanoFlor = JugadorActivo
		' Adds the 4 points at stake to check for the game's end. For example, at 15 points with a
		' score of 12, 12 + 4 = 16 reaches the target, so SubTantoFlorGeneroFin runs.
		If Val(TexJugador.Text) + 4 >= CantidadPuntos Then Call SubTantoFlorGeneroFin()
		
	End Sub
	
	Private Sub SubCantoTantoFlor()
		Call SubMensajeSonoro("Flor juego")
		With FrmFlores
			.BtnAceptar.Enabled = True
			.BtnAchico.Enabled = True
			.BtnContra.Enabled = True
			.BtnJuego.Enabled = False
			.EqtFlor.Text = Exclamacion & "¡Con flor juego!"
			' The state is set before the modal dialog opens, so code running while it is shown
			' already sees this call. Contra stays available as an answer here.
			CantoFlor = "FlorJuego"
			QuienCantoFlor = JugadorActivo
			Call .ShowDialog()
		End With
	End Sub
	
	Private Sub SubCantoContraFlor()
		Call SubMensajeSonoro("Flor contra")
		With FrmFlores
			.BtnAceptar.Enabled = True
			.BtnAchico.Enabled = True
			' Both BtnContra and BtnJuego are off here, so only accepting or backing down remain
			' as answers.
			.BtnContra.Enabled = False
			.BtnJuego.Enabled = False
			.EqtFlor.Text = Exclamacion & "¡¡Contra flor al resto!!"
			CantoFlor = "FlorContra"
			QuienCantoFlor = JugadorActivo
			Call .ShowDialog()
		End With
	End Sub
	
	Private Sub TiempoBaile_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TiempoBaile.Tick
        Dim IndiceA As Short
        Dim IndiceB As Short
        Dim IndiceC As Short
		'IDCarta4, IDCarta5, IDCarta6
		CartaFondo4.Top = CartaFondo4.Top - Diferencia4
		' The three back cards bounce between Top 9 and Top 226 in steps of 5. The step is
		' subtracted, so -5 moves a card down. For example, Top 224 with step -5 becomes 229,
		' which is at least 226, so the step turns to 5 and the next tick gives 224.
		If CartaFondo4.Top <= 9 Then
			Diferencia4 = -5
		ElseIf CartaFondo4.Top >= 226 
			Diferencia4 = 5
		End If
		CartaFondo5.Top = CartaFondo5.Top - Diferencia5
		If CartaFondo5.Top <= 9 Then
			Diferencia5 = -5
		ElseIf CartaFondo5.Top >= 226 
			Diferencia5 = 5
		End If
		CartaFondo6.Top = CartaFondo6.Top - Diferencia6
		If CartaFondo6.Top <= 9 Then
			Diferencia6 = -5
		ElseIf CartaFondo6.Top >= 226 
			Diferencia6 = 5
		End If
		
		'Variables
		If Val(TexComputadora.Text) >= CantidadPuntos Then
			If Conexion Then
				IndiceA = 37
				IndiceB = 38
				IndiceC = 39
			Else
				IndiceA = 0
				IndiceB = 1
                IndiceC = 2
			End If
		ElseIf Conexion 
			IndiceA = 0
			IndiceB = 1
            IndiceC = 2
		Else
			IndiceA = 37
			IndiceB = 38
			IndiceC = 39
		End If
		
		'IDCarta(0), IDCarta(1), IDCarta(2)
		Carta(IndiceA).Top = Carta(IndiceA).Top - DiferenciaA
		If Carta(IndiceA).Top <= 9 Then
			DiferenciaA = -5
		ElseIf CartaFondo4.Top >= 226 And Diferencia4 = 5 
			DiferenciaA = 5
		End If
		Carta(IndiceB).Top = Carta(IndiceB).Top - DiferenciaB
		If Carta(IndiceB).Top  <= 9 Then
			DiferenciaB = -5
		ElseIf CartaFondo4.Top >= 226 And Diferencia4 = 5 
			DiferenciaB = 5
		End If
		Carta(IndiceC).Top = Carta(IndiceC).Top - DiferenciaC
		If Carta(IndiceC).Top <= 9 Then
			DiferenciaC = -5
		ElseIf CartaFondo4.Top >= 226 And Diferencia4 = 5 
			DiferenciaC = 5
		End If
	End Sub
End Class
