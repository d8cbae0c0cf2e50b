' A dialog for answering a truco call: accept, refuse, or answer with a counter-call. Each button
' only sets shared game state and closes the dialog.
Option Strict Off
Option Explicit On
Friend Class CantoTrucos
    Private Sub CantoTrucos_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        SubInicializarCancelar()
    End Sub
    Private Sub BtnQuiero_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnQuiero.Click
        Dim AtributoCantoTruco As String = CantoTruco

        ' Accepting at "Re-Truco" raises directly to "Vale 4" and makes the active player the
        ' caller. Other values of CantoTruco only close the dialog.
        Select Case AtributoCantoTruco
            Case "Nada"
                SubQuiereJugadorTruco()
            Case "Truco"
                SubQuiereJugadorReTruco()
            Case "Re-Truco"
                CantoTruco = "Vale 4"
                QuienCantaTruco = JugadorActivo
                TrucoTec.BtnVale4.Enabled = False
        End Select

        Me.Close()
    End Sub
    Private Sub BtnNoQuiero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNoQuiero.Click

        ' Which cancel flag is set depends on IngresoInicialTruco.
        If IngresoInicialTruco Then
            CancelarTruco2 = True
        Else
            CancelarTruco = True
        End If
        Me.Close()

    End Sub

    Private Sub BtnReCanto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReCanto.Click
        CancelarReCantoTruco = True
        Me.Close()
    End Sub
End Class
