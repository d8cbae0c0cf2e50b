Friend Class Mensaje
    Inherits System.Windows.Forms.Form

    Dim Espera As Integer

    '==== ENTRADA ====\ - \/ Rutina de Inicio de la Ventana. - \/ ===-\ Inicio \-=========================================== 18.07.07 \
    Private Sub Mensaje_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Try
            ' Espera and VentanaBaja come after this line, so if the icon fails to load, Espera
            ' stays 0 and the window is not moved.
            Me.Icon = New System.Drawing.Icon(Application.StartupPath & "\ma_smile 006.ico")

            ' Places the window at 58% of the main window's height. For Y = 100 and Height = 600,
            ' Top is 448.
            Espera = 5

            ' Utilizamos el Switche de Ventana Location Baja = True, para Abrirla exactamente bajo la Tarea Imcompleta
            If VentanaBaja Then Me.Top = (TrucoTec.Location.Y + (TrucoTec.Size.Height * 0.58))

        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    '==== FINAL ====\ - \/ Rutina de Inicio de la Ventana. - \/ ===-\ Inicio \-=========================================== 18.07.07 /

    '==== ENTRADA ====\ - \/ Rutina de Tiempo de Espera de Aceptar o Continuar. - \/ ===-\ Inicio \-==================== 18.07.07 \
    Private Sub TiempoEspera_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TiempoEspera.Tick

        ' Ends the countdown on the tick where Espera is 1. Espera must start at 1 or more: from
        ' 0, CByte(-1) throws OverflowException. Starting at 5, the label shows 4, 3, 2 and 1, and
        ' the fifth tick ends it.
        If Espera = 1 Then
            TiempoEspera.Enabled = False
            EqtEspera.Visible = False
            BtnAceptar.Enabled = True
        Else
            Espera = CByte(Espera - 1)
            EqtEspera.Text = "Esperar " & Espera & " seg."
        End If

    End Sub
    '==== FINAL ====\ - \/ Rutina de Tiempo de Espera de Aceptar o Continuar. - \/ ===-\ Inicio \-===================== 18.07.07 /

    '==== ENTRADA ====\ - \/ Rutina del Boton ACEPTAR. - \/ ===-\ Inicio \-================================================ 18.07.07 \
    Private Sub BtnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAceptar.Click
        Me.Close()
    End Sub
    '==== FINAL ====\ - \/ Rutina del Boton ACEPTAR. - \/ ===-\ Final \-================================================== 18.07.07 /

End Class
