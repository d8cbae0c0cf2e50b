''' <summary>
''' Shows an advertising page in a browser control, centred over the TrucoTec form, and keeps the
''' return button disabled until a five-second countdown driven by TiempoEspera ends. If the browser
''' has left the starting page and GlbPublicidad is set, a mouse move over the form enlarges the
''' window and shows the current address. Returning from that enlarged state clears GlbPublicidad,
''' reloads the starting page, restores the size and re-enables TrucoTec's Temporizador before
''' closing.
''' </summary>
Public Class Publicidad
    Dim Espera As Integer

    Private Sub Publicidad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Centres the form by offsetting from TrucoTec's left by half the width difference; for
        ' example, widths 800 and 600 give Left = TrucoTec.Left + 100.
        Left = CInt(TrucoTec.Left + ((TrucoTec.Width / 2) - (Me.Width / 2)))
        Top = CInt(TrucoTec.Top + ((TrucoTec.Height / 2) - (Me.Height / 2)))
        Espera = 5
        BtnTTVolver.Enabled = False
        EtqEspera.Text = "5 segundos"
        WebPublicidad.Navigate("http://www.publicidad.example/propaganda2.htm")
        TiempoEspera.Enabled = True
    End Sub

    Private Sub Publicidad_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        If WebPublicidad.LocationURL <> "http://www.publicidad.example/propaganda2.htm" And GlbPublicidad = True Then
            SubWebPropaganda()
        End If
    End Sub

    Private Sub Publicidad_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Left = CInt(TrucoTec.Left + ((TrucoTec.Width / 2) - (Me.Width / 2)))
        Top = CInt(TrucoTec.Top + ((TrucoTec.Height / 2) - (Me.Height / 2)))
    End Sub

    Private Sub BtnTTVolver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTTVolver.Click
        If Me.Height > 300 Then
            GlbPublicidad = False
            WebPublicidad.Navigate("http://www.publicidad.example/propaganda2.htm")
            Me.Height = 253
            Me.Width = 709
            TexURL.Visible = False
            TrucoTec.Temporizador.Enabled = True
        End If
        Me.Close()
    End Sub

    Private Sub SubWebPropaganda()
        Me.Height = 600
        Me.Width = 600
        TexURL.Visible = True
        TexURL.Text = WebPublicidad.LocationURL
    End Sub

    Private Sub EtqSPublicidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EtqSPublicidad.Click
        FrmActivar.ShowDialog()
    End Sub

    Private Sub TiempoEspera_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TiempoEspera.Tick
        ' Starting from 5, ticks show 4, 3 and 2 "segundos", then 1 "segundo"; at 0 the label
        ' clears, the button enables and the timer stops.
        Espera = Espera - 1
        If Espera <> 0 Then
            If Espera <> 1 Then
                EtqEspera.Text = Espera & " segundos"
            Else
                EtqEspera.Text = Espera & " segundo"
            End If
        Else
            EtqEspera.Text = ""
            BtnTTVolver.Enabled = True
            TiempoEspera.Enabled = False
        End If
    End Sub

End Class
