''' <summary>
''' Yes/no dialog: each button stores its answer in the shared RespuestaPregunta and closes, and
''' FnLlamarPregunta then reads it.
''' </summary>
Friend Class Pregunta
    Private Sub BtnSi_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSi.Click
        RespuestaPregunta = True
        Me.Close()

    End Sub

    Private Sub BtnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNo.Click
        RespuestaPregunta = False
        Me.Close()
    End Sub
End Class
