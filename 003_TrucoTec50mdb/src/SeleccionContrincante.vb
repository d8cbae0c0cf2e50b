' Lets the player pick an opponent with three option buttons and stores the choice as a numeric
' code in the shared Operacion.ContrincanteSeleccionInicio, which the load handler also reads. On
' load, a stored value of 4 leaves only one option enabled. Any other value is replaced by the
' code 2, and its matching option is checked. Each option's CheckedChanged handler writes its own
' code. The form closes from the play button or from a double click on an option.
Option Strict Off
Option Explicit On
Friend Class SeleccionContrincante
	Inherits System.Windows.Forms.Form

	Private Sub SeleccionContrincante_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Try

			' A failure loading the image or icon is caught below and shown in a message box, and
			' the form still opens with whatever was set before the failure.
			Image2.BackgroundImage = System.Drawing.Image.FromFile((System.Windows.Forms.Application.StartupPath & "\ma_smile 006.ico").Replace("\", IO.Path.DirectorySeparatorChar))
			Icon = New System.Drawing.Icon(System.Windows.Forms.Application.StartupPath & "\ma_smile 006.ico")
			' With 4, checking the only enabled option raises its CheckedChanged handler if it was
			' unchecked, and that handler overwrites the 4 with 0.
			If Operacion.ContrincanteSeleccionInicio = 4 Then
				OpnContrincanteBulldog.Enabled = False
				OpnContrincanteAbuelo.Enabled = False
				OpnContrincanteDinosaurio.Checked = True
			Else
				Operacion.ContrincanteSeleccionInicio = 2
				OpnContrincanteBulldog.Checked = True
			End If

		Catch ex As System.Exception
			System.Windows.Forms.MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
		End Try

	End Sub

	Private Sub SeleccionContrincante_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		' The image is detached before it is disposed, so the control never paints a disposed
		' image.
		If Image2.BackgroundImage IsNot Nothing Then
			Dim Imagen As System.Drawing.Image = Image2.BackgroundImage
			Image2.BackgroundImage = Nothing
			Imagen.Dispose()
		End If
	End Sub

	Private Sub BtnJugar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnJugar.Click

		' Closing is refused only while the shared code is negative.
		If Operacion.ContrincanteSeleccionInicio < 0 Then
			System.Windows.Forms.MessageBox.Show("Falta dato/s requerido/s.", "TelteRix TrucoTec 2010", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
		Else
			Me.Close()
		End If

	End Sub

	''' <summary>
	''' CheckedChanged fires both when an option is checked and when it is unchecked, so each
	''' handler writes its code on either change.
	''' </summary>
	Private Sub OpnContrincanteBulldog_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpnContrincanteBulldog.CheckedChanged
		Operacion.ContrincanteSeleccionInicio = 2
	End Sub

	Private Sub OpnContrincanteAbuelo_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpnContrincanteAbuelo.CheckedChanged
		Operacion.ContrincanteSeleccionInicio = 1
	End Sub

	Private Sub OpnContrincanteDinosaurio_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpnContrincanteDinosaurio.CheckedChanged
		Operacion.ContrincanteSeleccionInicio = 0
	End Sub


	Private Sub OpnContrincanteAbuelo_MouseClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles OpnContrincanteAbuelo.MouseClick

		Dim Clicks As Integer = eventArgs.Clicks

		' A double click closes the form directly and skips the negative-code test in
		' BtnJugar_Click.
		If Clicks = 2 Then
			Me.Close()
		End If

	End Sub

	Private Sub OpnContrincanteBulldog_MouseClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles OpnContrincanteBulldog.MouseClick

		Dim Clicks As Integer = eventArgs.Clicks

		If Clicks = 2 Then
			Me.Close()
		End If

	End Sub

	Private Sub OpnContrincanteDinosaurio_MouseClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles OpnContrincanteDinosaurio.MouseClick

		Dim Clicks As Integer = eventArgs.Clicks

		If Clicks = 2 Then
			Me.Close()
		End If

	End Sub
End Class
