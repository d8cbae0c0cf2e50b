' Stand-in for the microphone, a sound device that is not here: while it records it yields
' silence, as 8-bit mono PCM samples at 11025 per second, for as long as it ran.
Namespace Dispositivo

    Public Class Microfono
        Public Const MuestrasPorSegundo As Integer = 11025
        Public Const BitsPorMuestra As Short = 8
        Private Inicio As Date

        Public Sub Iniciar()
            Inicio = Date.Now
        End Sub

        Public Function Detener() As Byte()
            Dim Muestras(CInt((Date.Now - Inicio).TotalSeconds * MuestrasPorSegundo) - 1) As Byte
            For i As Integer = 0 To Muestras.Length - 1
                Muestras(i) = 128
            Next
            Return Muestras
        End Function
    End Class

End Namespace
