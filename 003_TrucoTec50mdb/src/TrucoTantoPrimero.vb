Friend Class TrucoTantoPrimero

    'El TrucoTantoPrimero contesta el Truco que canta la computadora en la primera mano,
    'antes de que se cante el tanto: Quiero, No Quiero, Re-Truco o Primero está el tanto

    Private Sub TrucoTantoPrimero_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        SubInicializarCancelar()
    End Sub

    Private Sub BtnSi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSi.Click
        SubQuiereJugadorTruco()
        Close()
    End Sub

    Private Sub BtnNo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNo.Click
        ' Refusing only sets a flag, and IngresoInicialTruco decides which one.
        If IngresoInicialTruco Then
            CancelarTruco2 = True
        Else
            CancelarTruco = True
        End If
        Close()
    End Sub

    Private Sub BtnReCanto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnReCanto.Click
        CancelarReCantoTruco = True
        Close()
    End Sub

    Private Sub BtnPrimeroTanto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPrimeroTanto.Click
        'Primero se habla el tanto, y el Truco queda para después
        CantoTantoPrimeroJugador = True
        With TrucoTec
            .BtnEnvido.Enabled = True
            .BtnRealEnvido.Enabled = True
            .BtnFaltaEnvido.Enabled = True
            If .MenuFlorSi.Checked = True Then .BtnFlor.Enabled = True
        End With
        Close()
    End Sub
End Class
