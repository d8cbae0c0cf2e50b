''' <summary>
''' An about box that fills its labels on load with the application's company, product name and
''' version, plus fixed credit text. Its link labels open a web page or a new mail message through
''' the shell. EstadoExperto, a flag kept outside this form, picks which state phrase goes into the
''' version line. Each link handler wraps the launch in Try and shows any exception's message in an
''' error box, so a failed launch never escapes the form.
''' </summary>
Friend Class Version
    Inherits System.Windows.Forms.Form

    Private Sub aceptar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnAceptar.Click
        Me.Close()
    End Sub


    Private Sub version_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        EqtEmpresa.Text = System.Windows.Forms.Application.CompanyName
        EqtPrograma.Text = System.Windows.Forms.Application.ProductName
        Dim estadoex As String
        ' A True flag yields "sin publicidad" and any other value "con publicidad"; only this
        ' local string carries the choice into the version label.
        If EstadoExperto = True Then
            estadoex = "sin publicidad"
        Else
            estadoex = "con publicidad"
        End If
        EqtCopy.Text = "Copyright 2010 TelteRix®"
        VnlMasVersiones.Text = "Mas versiones de TrucoTec"
        ' Chr(34) is the double-quote character, so the state phrase appears quoted, followed by
        ' ProductVersion from the assembly's metadata.
        EqtVersion.Text = "TrucoTec 2011 - actual " & Chr(34) & "estado " & estadoex & Chr(34) & " - Versión " & System.Windows.Forms.Application.ProductVersion
        EqtNombre.Text = "Ing. Juan Pérez"
        VnlEmailTelteRix.Text = "info@telterix.example"
        VnlEmailPropio.Text = "autor@correo.example"
        VnlURLTelteRix.Text = "http://www.telterix.example"
        VnlURLMTEntretenimiento.Text = "Mas Juegos de TelteRix.example"
        EqtDerecho.Text = "Reservados todos los derechos"
        EqtLugar.Text = "Buenos Aires - Argentina"
    End Sub


    Private Sub VnlURLTelteRix_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles VnlURLTelteRix.LinkClicked
        Try
            ' Process.Start hands the URL to the shell's default handler; if no handler is
            ' registered, the exception lands in the Catch below.
            System.Diagnostics.Process.Start("http://www.telterix.example")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
	End Sub

	Private Sub VnlEmailTelteRix_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles VnlEmailTelteRix.LinkClicked
		Try
            ' The mailto target is built from the label's current text, so changing the text set
            ' on load also changes where mail goes.
            System.Diagnostics.Process.Start("mailto:" + VnlEmailTelteRix.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
	End Sub

	Private Sub VnlEmailPropio_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles VnlEmailPropio.LinkClicked
		Try
            System.Diagnostics.Process.Start("mailto:" + VnlEmailPropio.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
	End Sub

	Private Sub VnlURLMTEntetenimiento_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles VnlURLMTEntretenimiento.LinkClicked
		Try
            ' This URL is fixed here and does not follow the label's text, unlike the mail links.
            System.Diagnostics.Process.Start("http://www.telterix.example/entretenimiento.htm")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
	End Sub

	''' <summary>
	''' This handler uses the general Click event rather than LinkClicked like the other links.
	''' </summary>
	Private Sub VnlMasVersiones_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VnlMasVersiones.Click
		Try
			System.Diagnostics.Process.Start("http://www.telterix.example/descargas.htm")
		Catch ex As Exception
			MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub
End Class
