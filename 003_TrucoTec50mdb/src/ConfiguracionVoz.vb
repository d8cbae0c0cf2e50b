' Lets the user choose between the stock voice clips and their own recordings, and record
' replacements for each Truco call. The OpnDefecto/OpnConfiguracion pair switches modes, and each
' switch is saved through SubGuardarSonido. Picking a phrase option plays its current clip from
' the Sonido folder and unlocks recording. BtnGrabar and BtnDetener then start and stop a capture
' on the shared Sonido player. At stop time, the checked phrase decides which .wav file the
' capture is written to. BtnRestablecer copies the bundled originals back over the Sonido folder.
Option Strict Off
Option Explicit On

Friend Class ConfiguracionVoz
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Single player shared by preview playback, recording and saving. Each action calls Cerrar
    ''' first so that a new operation never starts on top of an open one.
    ''' </summary>
    Private WithEvents Sonido As New Reproductor
    ''' <summary>
    ''' Only closes the form. Mode and recordings are saved as they happen, so there is nothing to
    ''' commit here.
    ''' </summary>
    Private Sub BtnAceptar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnAceptar.Click
		Me.Close()
	End Sub
	
    Private Sub BtnDetener_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnDetener.Click
        ' The target file name is read from whichever phrase option is checked when Detener is
        ' pressed, not when recording began. If no option is checked, Archivo stays empty and the
        ' path becomes "\Sonido\.wav".
        Dim Archivo As String = ""
        ' Each branch must produce the same name its option's CheckedChanged handler passes to
        ' SubMensajeSonoroPrueba. Otherwise the recording would be saved to a file that the
        ' preview never plays.
        If OpnEnvido.Checked = True Then
            Archivo = "Envido"
        ElseIf OpnRealEnvido.Checked = True Then
            Archivo = "Real Envido"
        ElseIf OpnFaltaenvido.Checked = True Then
            Archivo = "Falta Envido"
        ElseIf OpnTruco.Checked = True Then
            Archivo = "Truco"
        ElseIf OpnRetruco.Checked = True Then
            Archivo = "Re-Truco"
        ElseIf OpnVale4.Checked = True Then
            Archivo = "Vale 4"
        ElseIf OpnFlor.Checked = True Then
            Archivo = "Flor"
        ElseIf OpnContraFlor.Checked = True Then
            Archivo = "Flor contra"
        ElseIf OpnFlorJuego.Checked = True Then
            Archivo = "Flor juego"
        ElseIf OpnFlorAchico.Checked = True Then
            Archivo = "Flor achico"
        ElseIf OpnGanarMano.Checked = True Then
            Archivo = "Ganar mano"
        ElseIf OpnPerderMano.Checked = True Then
            Archivo = "Perder mano"
        ElseIf OpnGanarPartido.Checked = True Then
            Archivo = "Ganar partido"
        ElseIf OpnPerderPartido.Checked = True Then
            Archivo = "Perder partido"
        ElseIf OpnEhh.Checked = True Then
            Archivo = "Ehh"
        ElseIf OpnNoquiero.Checked = True Then
            Archivo = "No quiero"
        ElseIf OpnQuiero.Checked = True Then
            Archivo = "Quiero"
        ElseIf OpnEnvidito.Checked = True Then
            Archivo = "Envidito"
        ElseIf OpnFlorcita.Checked = True Then
            Archivo = "Florcita"
        ElseIf OpnMentira.Checked = True Then
            Archivo = "Mentira"
        End If

        ' For example, with OpnVale4 checked this becomes StartupPath & "\Sonido\Vale 4.wav". The
        ' name is set just before DetenerSalvarCerrar so the capture is written there.
        Sonido.NombreDeArchivo = Application.StartupPath & "\Sonido\" & Archivo & ".wav"
        Sonido.DetenerSalvarCerrar()
        ' Restores the idle button state, the reverse of BtnGrabar_Click: record enabled, stop
        ' disabled, status back to the normal text color.
        BtnGrabar.Enabled = True
        EqtEstado.Text = "Detenido"
        EqtEstado.ForeColor = System.Drawing.SystemColors.WindowText
        BtnDetener.Enabled = False

    End Sub

    Private Sub BtnGrabar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnGrabar.Click

        Try
            ' Closes any preview still open from selecting a phrase before starting to record on
            ' the same player.
            Sonido.Cerrar()
            Sonido.Grabar()
            ' The button swaps happen only after Grabar returns without throwing. If it fails, the
            ' message box shows and the buttons keep their previous state.
            BtnGrabar.Enabled = False
            EqtEstado.Text = "Grabando"
            ' OLE colors keep red in the low byte, so &HFF gives red while recording.
            EqtEstado.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF)
            BtnDetener.Enabled = True
        Catch excepcion As Exception
            MessageBox.Show(excepcion.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites the custom clips in StartupPath\Sonido with the 20 originals kept directly under
    ''' StartupPath. Each name must match the one used by playback and saving.
    ''' </summary>
    Private Sub BtnRestablecer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnRestablecer.Click
        Try
            ' Closes the player first so that no clip is held open by it while its file is
            ' replaced.
            Sonido.Cerrar()
            ' The copies run one by one. If any copy throws, the later files are skipped, the
            ' earlier ones stay replaced, and only the error box is shown.
            FileCopy(Application.StartupPath & "\Envido.wav", Application.StartupPath & "\Sonido\Envido.wav")
            FileCopy(Application.StartupPath & "\Real envido.wav", Application.StartupPath & "\Sonido\Real envido.wav")
            FileCopy(Application.StartupPath & "\Falta envido.wav", Application.StartupPath & "\Sonido\Falta envido.wav")
            FileCopy(Application.StartupPath & "\Envidito.wav", Application.StartupPath & "\Sonido\Envidito.wav")
            FileCopy(Application.StartupPath & "\Truco.wav", Application.StartupPath & "\Sonido\Truco.wav")
            FileCopy(Application.StartupPath & "\Re-Truco.wav", Application.StartupPath & "\Sonido\Re-Truco.wav")
            FileCopy(Application.StartupPath & "\Vale 4.wav", Application.StartupPath & "\Sonido\Vale 4.wav")
            FileCopy(Application.StartupPath & "\Quiero.wav", Application.StartupPath & "\Sonido\Quiero.wav")
            FileCopy(Application.StartupPath & "\No quiero.wav", Application.StartupPath & "\Sonido\No quiero.wav")
            FileCopy(Application.StartupPath & "\Flor.wav", Application.StartupPath & "\Sonido\Flor.wav")
            FileCopy(Application.StartupPath & "\Flor achico.wav", Application.StartupPath & "\Sonido\Flor achico.wav")
            FileCopy(Application.StartupPath & "\Flor contra.wav", Application.StartupPath & "\Sonido\Flor contra.wav")
            FileCopy(Application.StartupPath & "\Flor juego.wav", Application.StartupPath & "\Sonido\Flor juego.wav")
            FileCopy(Application.StartupPath & "\Florcita.wav", Application.StartupPath & "\Sonido\Florcita.wav")
            FileCopy(Application.StartupPath & "\Mentira.wav", Application.StartupPath & "\Sonido\Mentira.wav")
            FileCopy(Application.StartupPath & "\Ganar partido.wav", Application.StartupPath & "\Sonido\Ganar partido.wav")
            FileCopy(Application.StartupPath & "\Ganar mano.wav", Application.StartupPath & "\Sonido\Ganar mano.wav")
            FileCopy(Application.StartupPath & "\Perder partido.wav", Application.StartupPath & "\Sonido\Perder partido.wav")
            FileCopy(Application.StartupPath & "\Perder mano.wav", Application.StartupPath & "\Sonido\Perder mano.wav")
            FileCopy(Application.StartupPath & "\Ehh.wav", Application.StartupPath & "\Sonido\Ehh.wav")
            ' The confirmation is reached only if all 20 copies succeeded.
            Call SubLlamarMensaje("Los archivos ""wav"" se han restablecido.", "E")

        Catch excepcion As Exception
            MessageBox.Show(excepcion.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Setting Checked here raises the matching CheckedChanged handler. That handler sets the
    ''' controls and also calls SubGuardarSonido, so opening the form rewrites the stored value with
    ''' the one it already had.
    ''' </summary>
    Private Sub ConfiguracionVoz_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' When SonidoPorDefecto is True, the first line fires OpnDefecto_CheckedChanged with
        ' Checked True. When it is False, the second line fires OpnConfiguracion_CheckedChanged
        ' with Checked True. Only the handler for the option turning on does any work.
        OpnDefecto.Checked = SonidoPorDefecto
        OpnConfiguracion.Checked = Not SonidoPorDefecto
    End Sub

    ''' <summary>
    ''' Switches into custom mode by enabling the phrase options and the restore button. Record
    ''' stays disabled until a phrase is picked, because SubActivarGrabacion is what enables it.
    ''' </summary>
    Private Sub OpnConfiguracion_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpnConfiguracion.CheckedChanged
        ' Handlers run on both checking and unchecking. This guard makes the unchecked side of the
        ' radio pair do nothing.
        If OpnConfiguracion.Checked = True Then
            OpnEnvido.Enabled = True
            OpnEnvidito.Enabled = True
            OpnRealEnvido.Enabled = True
            OpnFaltaenvido.Enabled = True
            OpnFlor.Enabled = True
            OpnFlorcita.Enabled = True
            OpnFlorAchico.Enabled = True
            OpnFlorJuego.Enabled = True
            OpnContraFlor.Enabled = True
            OpnTruco.Enabled = True
            OpnRetruco.Enabled = True
            OpnVale4.Enabled = True
            OpnQuiero.Enabled = True
            OpnNoquiero.Enabled = True
            OpnGanarMano.Enabled = True
            OpnGanarPartido.Enabled = True
            OpnPerderMano.Enabled = True
            OpnPerderPartido.Enabled = True
            OpnEhh.Enabled = True
            OpnMentira.Enabled = True
            BtnRestablecer.Enabled = True
            ' Persists custom mode (False means not default) and updates the global flag only if
            ' the write succeeds.
            Call SubGuardarSonido(False)
        End If
    End Sub
    ''' <summary>
    ''' Each phrase handler follows the same pattern: on becoming checked, preview the current clip,
    ''' then allow recording. Unchecking, including the resets done by OpnDefecto, triggers nothing.
    ''' </summary>
    Private Sub OpnContraFlor_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpnContraFlor.CheckedChanged
        If OpnContraFlor.Checked = True Then
            Call SubMensajeSonoroPrueba("Flor contra")
            Call SubActivarGrabacion()
        End If
    End Sub
    ''' <summary>
    ''' Switches back to the stock clips. It disables the phrase options and the recording controls
    ''' so nothing can be recorded in this mode.
    ''' </summary>
    Private Sub OpnDefecto_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpnDefecto.CheckedChanged
        If OpnDefecto.Checked = True Then
            OpnEnvido.Enabled = False
            OpnRealEnvido.Enabled = False
            OpnFaltaenvido.Enabled = False
            OpnEnvidito.Enabled = False
            OpnFlor.Enabled = False
            OpnFlorAchico.Enabled = False
            OpnFlorJuego.Enabled = False
            OpnFlorcita.Enabled = False
            OpnContraFlor.Enabled = False
            OpnTruco.Enabled = False
            OpnRetruco.Enabled = False
            OpnVale4.Enabled = False
            OpnQuiero.Enabled = False
            OpnNoquiero.Enabled = False
            OpnGanarMano.Enabled = False
            OpnGanarPartido.Enabled = False
            OpnPerderMano.Enabled = False
            OpnPerderPartido.Enabled = False
            OpnEhh.Enabled = False
            OpnMentira.Enabled = False
            ' Unchecking these does not play anything, because each phrase handler only acts when
            ' Checked becomes True.
            OpnEnvido.Checked = False
            OpnRealEnvido.Checked = False
            OpnFaltaenvido.Checked = False
            OpnFlor.Checked = False
            OpnFlorAchico.Checked = False
            OpnFlorJuego.Checked = False
            OpnContraFlor.Checked = False
            OpnTruco.Checked = False
            OpnRetruco.Checked = False
            OpnVale4.Checked = False
            OpnQuiero.Checked = False
            OpnNoquiero.Checked = False
            OpnGanarMano.Checked = False
            OpnGanarPartido.Checked = False
            OpnPerderMano.Checked = False
            OpnPerderPartido.Checked = False
            OpnEhh.Checked = False
            OpnMentira.Checked = False
            ' Record, stop and status are disabled here. SubActivarGrabacion re-enables record and
            ' status, and BtnGrabar enables stop.
            EqtEstado.Enabled = False
            BtnGrabar.Enabled = False
            BtnDetener.Enabled = False
            BtnRestablecer.Enabled = False
            ' Persists default mode as True, which ConfiguracionVoz_Load reads back through
            ' SonidoPorDefecto on the next opening.
            Call SubGuardarSonido(True)
        End If
    End Sub

    ''' <summary>
    ''' Plays StartupPath\Sonido\&lt;Archivo&gt;.wav so the user hears the current clip before
    ''' re-recording it. Any player error, such as a missing file, is shown in a message box and not
    ''' raised further.
    ''' </summary>
    Private Sub SubMensajeSonoroPrueba(ByRef Archivo As String)
        Try
            ' Closes whatever the player had open, whether an earlier preview or recording, before
            ' pointing it at a new file.
            Sonido.Cerrar()
            Sonido.NombreDeArchivo = Application.StartupPath & "\Sonido\" & Archivo & ".wav"
            Sonido.Reproducir()
        Catch excepcion As Exception
            MessageBox.Show(excepcion.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub OpnEhh_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpnEhh.CheckedChanged
        If OpnEhh.Checked = True Then
            Call SubMensajeSonoroPrueba("Ehh")
            Call SubActivarGrabacion()
        End If
    End Sub
    Private Sub OpnEnvido_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpnEnvido.CheckedChanged
        If OpnEnvido.Checked = True Then
            Call SubMensajeSonoroPrueba("Envido")
            Call SubActivarGrabacion()
        End If
    End Sub
    Private Sub OpnFaltaenvido_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpnFaltaenvido.CheckedChanged
        If OpnFaltaenvido.Checked = True Then
            Call SubMensajeSonoroPrueba("Falta Envido")
            Call SubActivarGrabacion()
        End If
    End Sub
    Private Sub OpnFlor_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpnFlor.CheckedChanged
        If OpnFlor.Checked = True Then
            Call SubMensajeSonoroPrueba("Flor")
            Call SubActivarGrabacion()
        End If
    End Sub
    Private Sub OpnFlorAchico_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpnFlorAchico.CheckedChanged
        If OpnFlorAchico.Checked = True Then
            Call SubMensajeSonoroPrueba("Flor achico")
            Call SubActivarGrabacion()
        End If
    End Sub
    Private Sub OpnFlorJuego_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpnFlorJuego.CheckedChanged
        If OpnFlorJuego.Checked = True Then
            Call SubMensajeSonoroPrueba("Flor juego")
            Call SubActivarGrabacion()
        End If
    End Sub
    Private Sub OpnGanarMano_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpnGanarMano.CheckedChanged
        If OpnGanarMano.Checked = True Then
            Call SubMensajeSonoroPrueba("Ganar mano")
            Call SubActivarGrabacion()
        End If
    End Sub
    Private Sub OpnGanarPartido_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpnGanarPartido.CheckedChanged
        If OpnGanarPartido.Checked = True Then
            Call SubMensajeSonoroPrueba("Ganar partido")
            Call SubActivarGrabacion()
        End If
    End Sub
    Private Sub OpnMentira_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpnMentira.CheckedChanged
        If OpnMentira.Checked = True Then
            Call SubMensajeSonoroPrueba("Mentira")
            Call SubActivarGrabacion()
        End If
    End Sub
    Private Sub OpnNoquiero_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpnNoquiero.CheckedChanged
        If OpnNoquiero.Checked = True Then
            Call SubMensajeSonoroPrueba("No quiero")
            Call SubActivarGrabacion()
        End If
    End Sub
    Private Sub OpnPerderMano_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpnPerderMano.CheckedChanged
        If OpnPerderMano.Checked = True Then
            Call SubMensajeSonoroPrueba("Perder mano")
            Call SubActivarGrabacion()
        End If
    End Sub
    Private Sub OpnPerderPartido_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpnPerderPartido.CheckedChanged
        If OpnPerderPartido.Checked = True Then
            Call SubMensajeSonoroPrueba("Perder partido")
            Call SubActivarGrabacion()
        End If
    End Sub
    Private Sub OpnQuiero_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpnQuiero.CheckedChanged
        If OpnQuiero.Checked = True Then
            Call SubMensajeSonoroPrueba("Quiero")
            Call SubActivarGrabacion()
        End If
    End Sub
    Private Sub OpnRealEnvido_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpnRealEnvido.CheckedChanged
        If OpnRealEnvido.Checked = True Then
            Call SubMensajeSonoroPrueba("Real Envido")
            Call SubActivarGrabacion()
        End If
    End Sub
    Private Sub OpnRetruco_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpnRetruco.CheckedChanged
        If OpnRetruco.Checked = True Then
            Call SubMensajeSonoroPrueba("Re-Truco")
            Call SubActivarGrabacion()
        End If
    End Sub
    Private Sub OpnTruco_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpnTruco.CheckedChanged
        If OpnTruco.Checked = True Then
            Call SubMensajeSonoroPrueba("Truco")
            Call SubActivarGrabacion()
        End If
    End Sub
    Private Sub OpnVale4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpnVale4.CheckedChanged
        If OpnVale4.Checked = True Then
            Call SubMensajeSonoroPrueba("Vale 4")
            Call SubActivarGrabacion()
        End If
    End Sub

    ''' <summary>
    ''' Writes Valor into the SonidoPorDefecto column of the first Configuracion row and mirrors it
    ''' into the global SonidoPorDefecto. The whole write is skipped when ErrorDriverDatos is True,
    ''' leaving both the table and the global untouched.
    ''' </summary>
    Private Sub SubGuardarSonido(ByRef Valor As Boolean)
        Try
            If ErrorDriverDatos = False Then
                ' The query has no filter, and only Rows(0) is edited. The code therefore relies
                ' on the table holding at least one row; with none, Rows(0) throws and the error
                ' box is shown.
                Call SubAbrirTblBD("SELECT * FROM Configuracion")
                With TTbl.Rows(0)
                    .Item("SonidoPorDefecto") = Valor
                End With
                ' Sends the edited row back through BDTbl. AcceptChanges then marks TTbl as
                ' unchanged so the same edit is not seen as pending again.
                BDTbl.Update(TTbl)
                TTbl.AcceptChanges()
                ' The global changes only after Update succeeds. If an exception is raised first,
                ' the in-memory flag keeps its old value, matching what is stored.
                SonidoPorDefecto = Valor
            End If
        Catch excepcion As Exception
            MessageBox.Show(excepcion.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Called after a phrase is selected. It enables the status label and the record button but not
    ''' stop, which only BtnGrabar_Click enables.
    ''' </summary>
    Private Sub SubActivarGrabacion()
        EqtEstado.Enabled = True
        BtnGrabar.Enabled = True
    End Sub

    ''' <summary>
    ''' These two handlers follow the same preview-then-enable pattern as the other phrase options.
    ''' Their names must match the ones in BtnDetener_Click and BtnRestablecer_Click.
    ''' </summary>
    Private Sub OpnEnvidito_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpnEnvidito.CheckedChanged
        If OpnEnvidito.Checked = True Then
            Call SubMensajeSonoroPrueba("Envidito")
            Call SubActivarGrabacion()
        End If
    End Sub

    Private Sub OpnFlorcita_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpnFlorcita.CheckedChanged
        If OpnFlorcita.Checked = True Then
            Call SubMensajeSonoroPrueba("Florcita")
            Call SubActivarGrabacion()
        End If
    End Sub
End Class
