' Yes/no dialog: each button stores its answer in the shared RespuestaPregunta flag and closes the
' form, so callers read that flag afterwards.
Option Strict Off
Option Explicit On
Friend Class Pregunta
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub BtnNo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnNo.Click
        RespuestaPregunta = False
        Me.Close()
    End Sub

    Private Sub BtnSi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnSi.Click
        RespuestaPregunta = True
        Me.Close()
    End Sub
End Class
