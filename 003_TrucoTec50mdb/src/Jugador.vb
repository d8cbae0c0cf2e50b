' Lets the user pick a player name from the Jugador database table or register or delete one, and
' keeps the form open until a name is selected. Choosing a list item copies it into
' TexSeleccionJugador, whose TextChanged handler pushes the name into the shared JugadorActivo and
' the main TrucoTec form, and sends it to the remote side when Conexion is set. Register and
' delete both call SubAbrirTblBD, which fills the shared TTbl and BDTbl, and then write the change
' back through BDTbl. An embedded browser shows a small banner that mouse movement can expand to
' cover the form, and BtnTTVolver shrinks it back.
Option Strict Off
Option Explicit On
Friend Class Jugador
	Inherits System.Windows.Forms.Form
    Dim NumeroArchivo As Integer
	
	''' <summary>
	''' Closing is cancelled while no player is selected. This is why BtnJugar_Click can simply call
	''' Close once a name is present.
	''' </summary>
	Private Sub Jugador_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		If TexSeleccionJugador.Text = "" Then
            SubLlamarMensaje("Selecciona un """ & "jugador" & """ de la lista.", "C")
            e.Cancel = True
		End If
	End Sub
	
	
	Private Sub Jugador_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim FilaTbl As DataRow
        Dim I As Integer

        Try
            ' Backslashes become the platform separator so the icon path resolves on systems that
            ' use another separator.
            Image2.BackgroundImage = Image.FromFile((Application.StartupPath & "\ma_smile 006.ico").Replace("\", IO.Path.DirectorySeparatorChar))
            WebPropaganda.Navigate("http://www.publicidad.example/propaganda2.htm")
            WebPropaganda.Left = 34
            WebPropaganda.Top = 0
            WebPropaganda.Width = 500
            WebPropaganda.Height = 64

            ' SubAbrirTblBD loads every player row into TTbl, and the list then shows the Jugador
            ' column in table order.
            SubAbrirTblBD("SELECT * FROM Jugador")
            ListaJugadores.Items.Clear()
            For I = 0 To TTbl.Rows.Count - 1
                FilaTbl = TTbl.Rows(I)
                ListaJugadores.Items.Add(FilaTbl("Jugador").ToString)
            Next

            ' With a remote connection active, the command string DeshabilitarMenuNuevo is sent
            ' while the player choice is open.
            If Conexion Then
                SubEnviarRemoto("DeshabilitarMenuNuevo")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
	End Sub
	
	
	''' <summary>
	''' With a connection active, PuedeIntentarPartidoSalioJugador is sent once the form has
	''' actually closed, after FormClosing allowed it.
	''' </summary>
	Private Sub Jugador_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		If Conexion Then
			Call SubEnviarRemoto("PuedeIntentarPartidoSalioJugador")
		End If
	End Sub
	
	''' <summary>
	''' Writing TexSeleccionJugador fires its TextChanged handler, so selecting an item also makes
	''' that name the active player.
	''' </summary>
	Private Sub ListaJugadores_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListaJugadores.SelectedIndexChanged
		TexSeleccionJugador.Text = ListaJugadores.Text
		BtnEliminar.Enabled = True
	End Sub
	
	''' <summary>
	''' A double-click follows the same path as the Jugar button, including the empty-selection
	''' check.
	''' </summary>
	Private Sub ListaJugadores_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListaJugadores.DoubleClick
		BtnJugar_Click(BtnJugar, New System.EventArgs())
	End Sub
	
	Private Sub ListaJugadores_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles ListaJugadores.KeyPress
		' Character 13 is Enter, so pressing Enter in the list acts like the Jugar button.
		If eventArgs.KeyChar = ChrW(13) Then
			BtnJugar_Click(BtnJugar, New System.EventArgs())
		End If
	End Sub
	
	Private Sub TexSeleccionJugador_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TexSeleccionJugador.TextChanged
        JugadorActivo = TexSeleccionJugador.Text
        With TrucoTec
            .MenuComienzoJugador.Text = "&Mano " & Trim(JugadorActivo)
            .EqtJugador.Text = JugadorActivo
            .EqtMesaJugador1.Text = Trim(JugadorActivo)
            .EqtMesaJugador2.Text = Trim(JugadorActivo)
            .EqtMesaJugador3.Text = Trim(JugadorActivo)
            .EqtJugador.Text = Trim(JugadorActivo)
            If Conexion Then
                .Text = "TelteRix® TrucoTec® 2011""" & Trim(.EqtPC.Text) & """" & " jugando con " & """" & JugadorActivo & """" & " - Estado de software : " & """" & EstadoSoftware & """"
                ' The name is padded with spaces to 30 characters, so "Ana" gets 27 spaces and the
                ' name takes a fixed-width field after the command text.
                SubEnviarRemoto("CambioNombreJugadorRemoto" & TexSeleccionJugador.Text & Space(30 - TexSeleccionJugador.Text.Length))
            Else
                ' Offline, the title names the PC opponent only when JugadorActivoPC is not empty.
                If JugadorActivoPC = "" Then
                    .Text = "TelteRix® TrucoTec® 2011 " & "- Estado de software : " & """" & EstadoSoftware & """"
                Else
                    .Text = "TelteRix® TrucoTec® 2011 " & "- " & """" & JugadorActivoPC & """" & " jugando con " & """" & JugadorActivo & """" & " - Estado de software : " & """" & EstadoSoftware & """"
                End If
            End If
        End With
	End Sub
	
	Private Sub BtnJugar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnJugar.Click
		If TexSeleccionJugador.Text = "" Then
            SubLlamarMensaje("Selecciona un """ & "jugador" & """ de la lista.", "C")
		Else
			Me.Close()
		End If
	End Sub
	
	Private Sub BtnRegistrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRegistrar.Click
        Dim Fila As DataRow

        Try
            If TexNuevoJugador.Text = "" Then
                SubLlamarMensaje("Falta que ingreses tu ""nombre de jugador"" en la caja ""Nuevo Jugador"", si no está en la lista de jugadores." & vbNewLine _
                          & "Recordá que tu nombre solo debe ser usado por vos.", "C")
                Exit Sub
            End If

            ' The table is reloaded before the row is added. Update writes the new row, and
            ' AcceptChanges then marks it as unchanged.
            SubAbrirTblBD("SELECT * FROM Jugador")
            Fila = TTbl.NewRow()
            Fila("Jugador") = TexNuevoJugador.Text
            TTbl.Rows.Add(Fila)
            BDTbl.Update(TTbl)
            TTbl.AcceptChanges()
            ListaJugadores.Items.Add(TexNuevoJugador.Text)
            ' Setting the list text selects the new item, which fires SelectedIndexChanged and
            ' makes the registered name the active player.
            ListaJugadores.Text = TexNuevoJugador.Text
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
	End Sub
	
	Private Sub BtnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEliminar.Click
        Dim Fila As DataRow

        Try
            If FnLlamarPregunta("¿Deseas eliminar los datos del """ & "jugador" & """ " & ListaJugadores.Text.Trim() & "?") Then
                ' Single quotes are doubled so a name such as O'Neil stays inside the SQL literal.
                ' Only the first matching row is deleted.
                SubAbrirTblBD("SELECT * FROM Jugador WHERE Jugador = '" & Replace(ListaJugadores.Text, "'", "''") & "'")
                Fila = TTbl.Rows(0)
                Fila.Delete()
                BDTbl.Update(TTbl)
                TTbl.AcceptChanges()
                ListaJugadores.Items.RemoveAt(ListaJugadores.SelectedIndex)
                BtnEliminar.Enabled = False
                TexNuevoJugador.Text = ""
                ' Clearing the selection box also clears JugadorActivo and the main form labels
                ' through TextChanged.
                TexSeleccionJugador.Text = ""
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
	End Sub
	
	Private Sub TexNuevoJugador_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TexNuevoJugador.KeyPress
		' Enter in the new-name box runs the same registration as the Registrar button.
		If e.KeyChar = ChrW(13) Then
			BtnRegistrar_Click(BtnRegistrar, New System.EventArgs())
		End If
	End Sub
	
    Private Sub Jugador_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles EqtComentario.MouseMove, MyBase.MouseMove
        ' The banner expands only when the browser has left the banner page, the software state is
        ' not "sin publicidad", and GlbPublicidad is still true.
        If (WebPropaganda.LocationURL <> "http://www.publicidad.example/propaganda2.htm") And (EstadoSoftware <> "sin publicidad") And GlbPublicidad Then
            SubWebPropaganda()
        End If
    End Sub

    ''' <summary>
    ''' The browser is resized to fill the form minus small margins, and the return button and a box
    ''' showing the current URL are revealed.
    ''' </summary>
    Private Sub SubWebPropaganda()
        WebPropaganda.Left = 0
        WebPropaganda.Top = 0
        WebPropaganda.Width = Me.Width - 5
        WebPropaganda.Height = Me.Height - 70
        BtnTTVolver.Visible = True
        TexURL.Visible = True
        TexURL.Text = WebPropaganda.LocationURL
    End Sub

    Private Sub BtnTTVolver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTTVolver.Click
        ' Clearing GlbPublicidad stops later mouse moves from expanding the banner again. The
        ' browser then returns to the banner page and size, and the main form's Temporizador is
        ' re-enabled.
        GlbPublicidad = False
        WebPropaganda.Navigate("http://www.publicidad.example/propaganda2.htm")
        WebPropaganda.Left = 34
        WebPropaganda.Top = 0
        WebPropaganda.Width = 500
        WebPropaganda.Height = 64
        BtnTTVolver.Visible = False
        TexURL.Visible = False
        TrucoTec.Temporizador.Enabled = True
    End Sub
End Class
