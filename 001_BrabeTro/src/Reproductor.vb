Imports System.IO
Imports System.Media
Imports Dispositivo

Namespace Sonido
    ''' <summary>
    ''' Plays the .wav file named in NombreDeArchivo, and records one from the microphone into it.
    ''' Shared by RenraNex and TrucoTec.
    ''' </summary>
    Public Class Reproductor
        Public NombreDeArchivo As String
        Private Reproductor As SoundPlayer
        Private Microfono As Microfono

        ''' <summary>
        ''' Stops any current playback, then builds a new SoundPlayer from NombreDeArchivo on each
        ''' call.
        ''' </summary>
        Public Sub Reproducir()
            Cerrar()
            Reproductor = New SoundPlayer(NombreDeArchivo)
            Reproductor.Play()
        End Sub

        Public Sub Cerrar()
            If Reproductor IsNot Nothing Then Reproductor.Stop()
        End Sub

        Public Sub Grabar()
            ' Playback is stopped before a new Microfono starts recording.
            Cerrar()
            Microfono = New Microfono
            Microfono.Iniciar()
        End Sub

        ''' <summary>Stops recording and saves what was recorded as a PCM WAV file.</summary>
        Public Sub DetenerSalvarCerrar()
            ' Needs a prior Grabar, because Microfono is Nothing otherwise.
            Dim Muestras As Byte() = Microfono.Detener()
            ' Integer division, so 16 bits gives 2 bytes.
            Dim BytesPorMuestra As Short = Microfono.BitsPorMuestra \ 8
            Using Archivo As New BinaryWriter(File.Create(NombreDeArchivo))
                ' ToCharArray writes the bare characters, since Write(String) would add a length
                ' prefix.
                Archivo.Write("RIFF".ToCharArray)
                ' 36 counts the header bytes after this field up to the data, so 1000 sample bytes
                ' give 1036.
                Archivo.Write(36 + Muestras.Length)
                Archivo.Write("WAVEfmt ".ToCharArray)
                Archivo.Write(16)
                ' Format 1 (PCM), then 1 channel.
                Archivo.Write(CShort(1))
                Archivo.Write(CShort(1))
                Archivo.Write(Microfono.MuestrasPorSegundo)
                ' Byte rate is only this product because there is one channel, so 8000 × 2 gives
                ' 16000.
                Archivo.Write(Microfono.MuestrasPorSegundo * BytesPorMuestra)
                Archivo.Write(BytesPorMuestra)
                Archivo.Write(Microfono.BitsPorMuestra)
                Archivo.Write("data".ToCharArray)
                Archivo.Write(Muestras.Length)
                Archivo.Write(Muestras)
            End Using
            Microfono = Nothing
        End Sub
    End Class
End Namespace
