' An about dialog that fills its labels on load from the application's assembly metadata (company,
' product, version) and from fixed text, and lets each link label open a web page or a new mail
' message through the system's default handler. The two mail links build a mailto URI from their
' own label text, so that text must stay a bare address, as the Load handler sets it. Any launch
' failure is caught and shown in an error box so the program keeps running; the accept button only
' closes the form.
Partial Friend Class Version
    Inherits System.Windows.Forms.Form
	Private Sub aceptar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles aceptar.Click
		Me.Close()
	End Sub
	
	Private Sub version_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' These three values come from the assembly's attributes, so changing them means editing
		' project metadata, not this form.
		EtqEmpresa.Text = Application.CompanyName
		EtqPrograma.Text = Application.ProductName
		EtqCopy.Text = "Licencia: GNU - 2010"
		VnlCFuenteMT.Text = "Código fuente software"
		EtqVersion.Text = " Versión " & Application.ProductVersion
		EtqNombre.Text = "Autor: Ing. Juan Pérez"
		VnlEmailTelteRix.Text = "info@softhouse.example"
		VnlEmailHotmail.Text = "autor@softhouse.example"
		VnlURL.Text = "http://www.softhouse.example"
		VnlMTJuegos.Text = "Mas Juegos en SoftHouse.example"
		EtqDerecho.Text = "En ningún evento el autor es responsable por daños o perjuicios que se origine del uso de este software"
		EtqLugar.Text = "Buenos Aires - Argentina"
		
	End Sub
	
	Private Sub VnlCFuenteMT_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles VnlCFuenteMT.LinkClicked
		Try
			' Process.Start passes the URL to the shell, which resolves it to the default browser;
			' if no handler exists it throws, and the catch below reports it.
			System.Diagnostics.Process.Start("http://www.softhouse.example/descargas.htm")
		Catch ex As Exception
			' Only the exception message is shown, and the dialog stays open.
			MessageBox.Show(ex.Message, "SoftHouse RenraNex 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub
	
	Private Sub VnlURL_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles VnlURL.LinkClicked
		Try
			System.Diagnostics.Process.Start("http://www.softhouse.example/")
		Catch ex As Exception
			MessageBox.Show(ex.Message, "SoftHouse RenraNex 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub
	
	Private Sub VnlEmailHotmail_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles VnlEmailHotmail.LinkClicked
		Try
			' The label text set in Load, prefixed with "mailto:", becomes a URI for the default
			' mail client.
			System.Diagnostics.Process.Start("mailto:" & VnlEmailHotmail.Text)
		Catch ex As Exception
			MessageBox.Show(ex.Message, "SoftHouse RenraNex 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub
	
	Private Sub VnlEmailTelteRix_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles VnlEmailTelteRix.LinkClicked
		Try
			System.Diagnostics.Process.Start("mailto:" & VnlEmailTelteRix.Text)
		Catch ex As Exception
			MessageBox.Show(ex.Message, "SoftHouse RenraNex 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub
	
	Private Sub VnlMTJuegos_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles VnlMTJuegos.LinkClicked
		Try
			System.Diagnostics.Process.Start("http://www.softhouse.example/entretenimiento.htm")
		Catch ex As Exception
			MessageBox.Show(ex.Message, "SoftHouse RenraNex 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub
End Class
