' Lists the names stored in the Jugador table and lets the user pick, add or delete one; picking a
' name copies it into a text box whose change handler sets the active player. Adding and deleting
' go through Operacion's shared table and adapter pairs, and the on-screen list is changed only
' after the database write succeeds. Play closes the dialog only when a name is chosen, and
' double-click and Enter lead to the same check. A browser control shows a small banner that
' expands over the list once it has moved to another page while GlbPublicidad is set, and the
' return button restores it.
Option Strict Off
Option Explicit On
''' <summary>
''' Dialog where players register, pick or delete a name; the chosen name becomes the active player
''' on the RenraNex window.
''' </summary>
Friend Class Jugador
	Inherits System.Windows.Forms.Form
	
	Dim NumeroArchivo As Integer
	''' <summary>
	''' Form-level loop counter used by the load loop.
	''' </summary>
	Dim Ciclo As Integer
	
	
    Private Sub Jugador_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            ' Backslashes are swapped for the platform's directory separator so the icon path also
            ' resolves where the separator differs.
            Image2.Image = Image.FromFile((Application.StartupPath & "\ma_smile 002.ico").Replace("\", IO.Path.DirectorySeparatorChar))
            WebPropaganda.Navigate("http://www.publicidad.example/propaganda2.htm")

            ' SubAbrirTablaBD fills the shared Operacion.TTabla, and the list is cleared before
            ' being rebuilt from it so a second load adds no duplicates.
            Operacion.SubAbrirTablaBD("SELECT * FROM Jugador")
            ListaJugadores.Items.Clear()
            For Ciclo = 0 To Operacion.TTabla.Rows.Count - 1
                Dim Fila As DataRow = Operacion.TTabla.Rows(Ciclo)
                ListaJugadores.Items.Add(Fila.Item("Jugador").ToString)
            Next



        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix RenraNex 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

	Private Sub ListaJugadores_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListaJugadores.SelectedIndexChanged
		
		' Setting this box fires TexSeleccionJugador_TextChanged, so clicking a name updates the
		' active player at once.
		TexSeleccionJugador.Text = ListaJugadores.Text
        BtnEliminar.Enabled = True
		
	End Sub

	Private Sub ListaJugadores_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListaJugadores.DoubleClick
		
		' Double-click and Enter reuse the play button's empty-name check instead of closing the
		' dialog directly.
		BtnJugar_Click(BtnJugar, New System.EventArgs())
	End Sub
	
	Private Sub ListaJugadores_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles ListaJugadores.KeyPress
		If eventArgs.KeyChar = ChrW(System.Windows.Forms.Keys.Return) Then
			BtnJugar_Click(BtnJugar, New System.EventArgs())
		End If
	End Sub
	
	''' <summary>
	''' Runs on every change, including clearing after a delete, so RenraNex's labels and caption
	''' always mirror this box.
	''' </summary>
	Private Sub TexSeleccionJugador_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TexSeleccionJugador.TextChanged
        Operacion.JugadorActivo = TexSeleccionJugador.Text
        With RenraNex
            .EtqMesaJugador1.Text = Operacion.JugadorActivo
            .EtqJugador.Text = "Tanto " & Operacion.JugadorActivo
            .Text = "TelteRix RenraNex 2010 jugando con " & TexSeleccionJugador.Text
        End With
    End Sub
	
	Private Sub BtnJugar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnJugar.Click
        Dim Mensaje As String
        Dim ClaseMensaje As String
        ' An empty box keeps the dialog open with a "C" message; otherwise the active player was
        ' already set by the text box, so closing is enough.
        If TexSeleccionJugador.Text = "" Then
            Mensaje = "Selecciona tu ""nombre de jugador"" de la lista."
            ClaseMensaje = "C"
            Operacion.SubLlamarMensaje(Mensaje, ClaseMensaje)
        Else
            Me.Close()
        End If
    End Sub

	Private Sub BtnRegistrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRegistrar.Click
        Dim Mensaje As String
        Dim ClaseMensaje As String


        Try
            If TexNuevoJugador.Text = "" Then
                Mensaje = "Falta que ingreses tu ""nombre de juegador"" en la caja ""Nuevo Jugador"", si no está en la lista de jugadores. Recordá que tu nombre solo debe ser usado por vos."
                ClaseMensaje = "C"
                Operacion.SubLlamarMensaje(Mensaje, ClaseMensaje)
                Exit Sub
            End If
            ' Reopening the table gives TTabla the schema that NewRow needs; if Update throws, the
            ' catch shows the error and the name is not added to the list.
            Operacion.SubAbrirTablaBD("SELECT * FROM Jugador")

            Dim Fila As DataRow
            Fila = Operacion.TTabla.NewRow
            Fila.Item("Jugador") = TexNuevoJugador.Text
            Operacion.TTabla.Rows.Add(Fila)

            Operacion.BDTabla.Update(Operacion.TTabla)
            ' After Update has written the row, AcceptChanges marks it unchanged so a later Update
            ' on this table does not insert it again.
            Operacion.TTabla.AcceptChanges()
            ListaJugadores.Items.Add(TexNuevoJugador.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix RenraNex 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

	Private Sub BtnEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnEliminar.Click
        Try
            Dim Mensaje = "¿Deseas eliminar los datos del jugador """ & ListaJugadores.Text & """?"
            If Operacion.FnLlamarPregunta(Mensaje) = True Then

                ' The second table and adapter pair leaves TTabla untouched, and single quotes are
                ' doubled so the name stays one SQL string literal; if no row matches, Rows(0)
                ' throws and the catch reports it.
                Operacion.SubAbrirTablaBD2("SELECT * FROM Jugador WHERE Jugador = '" & ListaJugadores.Text.Replace("'", "''") & "'")
                Dim Fila As DataRow
                Fila = Operacion.TTabla2.Rows(0)
                Fila.Delete()
                Operacion.BDTabla2.Update(Operacion.TTabla2)
                Mensaje = "Los datos del jugador """ & ListaJugadores.Text & """ han sido eliminados."
                Operacion.SubLlamarMensaje(Mensaje, "I")

                ' Clearing TexSeleccionJugador below runs its change handler, which empties the
                ' active player and RenraNex's labels.
                ListaJugadores.Items.RemoveAt(ListaJugadores.SelectedIndex)
                BtnEliminar.Enabled = False
                TexNuevoJugador.Text = ""
                TexSeleccionJugador.Text = ""

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix RenraNex 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
		
	End Sub


    Private Sub BtnTTVolver_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnTTVolver.Click
        ' With GlbPublicidad off, MouseMove no longer expands the browser; the banner then returns
        ' to 500 by 64 at left 8.
        Operacion.GlbPublicidad = False
        RenraNex.Temporizador.Enabled = True
        WebPropaganda.Navigate("http://www.publicidad.example/propaganda2.htm")
        WebPropaganda.Left = 8
        WebPropaganda.Top = 0
        WebPropaganda.Width = 500
        WebPropaganda.Height = 64
        BtnTTVolver.Visible = False
        TexURL.Visible = False
        ListaJugadores.Visible = True
    End Sub

    Private Sub Jugador_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseMove
        ' MouseMove fires often, so SubWebPublicidad runs again on each move while the browser is
        ' off the banner page and the flag is set.
        If WebPropaganda.LocationURL <> "http://www.publicidad.example/propaganda2.htm" And Operacion.GlbPublicidad Then
            Call SubWebPublicidad()
        End If
    End Sub

    Private Sub SubWebPublicidad()
        WebPropaganda.Left = 0
        WebPropaganda.Top = 0
        ' The browser fills the form less a margin, so an 800 by 600 form gives a 795 by 520
        ' browser.
        WebPropaganda.Width = Width - 5
        WebPropaganda.Height = Height - 80
        BtnTTVolver.Visible = True
        TexURL.Visible = True
        ListaJugadores.Visible = False
        TexURL.Text = WebPropaganda.LocationURL

    End Sub

End Class
