''' <summary>
''' Modal message dialog shown by SubLlamarMensaje; it loads its window icon from the program folder
''' and closes on Aceptar.
''' </summary>
Friend Class Mensaje
    Private Sub Mensaje_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Icon = New Icon(Application.StartupPath & "\ma_smile 002.ico")
    End Sub


    Private Sub BtnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAceptar.Click
        Me.Close()
    End Sub
End Class
