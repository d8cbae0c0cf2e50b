''' <summary>
''' A window for manual update checks and for turning the automatic checks on or off. Each manual
''' button sets the two global update flags so that only one kind of check is enabled, calls
''' SubVerificarActualizacion(True), and then restores the flags. After five clicks of the same
''' button within 15 minutes of the first manual check, that button is disabled. The check boxes
''' write their state to the first row of Configuracion and to the matching global flag. On load,
''' the window reads that row to set the boxes and describe when the next automatic check will run.
''' </summary>
Public Class Actualizacion

    Private Sub BtnSoftware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSoftware.Click
        ' The current flags are saved here and restored after the check, so a manual check does
        ' not change the user's automatic-check settings.
        Dim AS1 As Boolean = ActualizacionSoftwareSi
        Dim AV1 As Boolean = ActualizacionVersionSi
        TrucoTec.Cursor = Cursors.WaitCursor
        ' Inicio holds the time of the first manual check from either button, so both limits count
        ' from one start.
        If Inicio = Date.MinValue Then Inicio = Now

        ActualizacionSoftwareSi = True
        ActualizacionVersionSi = False

        SubVerificarActualizacion(True)

        ActualizacionSoftwareSi = AS1
        ActualizacionVersionSi = AV1

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        CantidadUpdateSoftware = CantidadUpdateSoftware + 1

        ' This fires only on exactly the fifth click. The elapsed time is counted from Inicio,
        ' so it does not wrap with the hour.
        If CantidadUpdateSoftware = 5 And ((Now - Inicio).TotalMinutes < 15) Then
            MessageBox.Show("Demasiadas consultas de actualización de archivo de ""Ayuda"" en un corto plazo de tiempo.", "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The counter is never reset, so the button stays disabled until the window is
            ' reopened.
            BtnSoftware.Enabled = False
        End If

        TrucoTec.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Counters and start time belong to this window instance and start over when it is reopened.
    ''' </summary>
    Private CantidadUpdateSoftware As Integer = 0
    Private CantidadUpdateVersion As Integer = 0
    Private Inicio As Date = Date.MinValue

    Private Sub BtnVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnVersion.Click
        Dim AS1 As Boolean = ActualizacionSoftwareSi
        Dim AV1 As Boolean = ActualizacionVersionSi
        TrucoTec.Cursor = Cursors.WaitCursor

        If Inicio = Date.MinValue Then Inicio = Now

        ActualizacionVersionSi = True
        ActualizacionSoftwareSi = False

        SubVerificarActualizacion(True)

        ActualizacionVersionSi = AV1
        ActualizacionSoftwareSi = AS1

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        CantidadUpdateVersion = CantidadUpdateVersion + 1

        ' Inicio is shared with the software button. If software was clicked at minute 0 and this
        ' fifth click comes at minute 16, the elapsed time is 16 minutes and nothing is blocked.
        If CantidadUpdateVersion = 5 And ((Now - Inicio).TotalMinutes < 15) Then
            MessageBox.Show("Demasiadas consultas de actualización de archivo de ""Ayuda"" en un corto plazo de tiempo.", "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Information)
            BtnVersion.Enabled = False
        End If
        TrucoTec.Cursor = Cursors.Default
    End Sub

    Private Sub ChcSoftware_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChcSoftware.CheckStateChanged
        '===========================================================================================================================
        SubAbrirTblBD("SELECT * FROM Configuracion")
        ' Rows(0) requires Configuracion to have at least one row. Unlike Load, this handler has
        ' no Try, so an empty table raises an exception here.
        Dim fila As DataRow = TTbl.Rows(0)

        fila("ActualizacionSoftware") = ChcSoftware.Checked
        ' The global flag is set along with the stored column, so the change takes effect in this
        ' session without reloading.
        ActualizacionSoftwareSi = ChcSoftware.Checked

        ' Update writes the edited row back through BDTbl. AcceptChanges then marks it unchanged,
        ' so a later Update does not send it again.
        BDTbl.Update(TTbl)
        TTbl.AcceptChanges()

        '===========================================================================================================================

    End Sub

    Private Sub ChcVersion_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChcVersion.CheckStateChanged
        '===========================================================================================================================
        SubAbrirTblBD("SELECT * FROM Configuracion")
        Dim fila As DataRow = TTbl.Rows(0)

        fila("ActualizacionVersion") = ChcVersion.Checked
        ActualizacionVersionSi = ChcVersion.Checked

        BDTbl.Update(TTbl)
        TTbl.AcceptChanges()
    End Sub

    Private Sub Actualizacion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SubAbrirTblBD("SELECT * FROM Configuracion")
            Dim fila As DataRow = TTbl.Rows(0)

            ' Setting Checked to a value different from the box's current state raises
            ' CheckStateChanged. The stored value is then written back and the global flag is set
            ' from it.
            ChcSoftware.Checked = CBool(fila("ActualizacionSoftware").ToString)
            ChcVersion.Checked = CBool(fila("ActualizacionVersion").ToString)
            If (ActualizacionSoftwareSi = True Or ActualizacionVersionSi = True) Then
                If EstadoExperto = True Then
                    ' The next check is six calendar months after the stored FechaActualizacion.
                    ' CStr formats it with the current culture.
                    EqtAutomatica.Text = "Próxima comprobación automática de actualizaciones: " & CStr(DateAdd(DateInterval.Month, 6, CDate(fila("FechaActualizacion").ToString)))
                Else
                    EqtAutomatica.Text = "Las comprobaciones automáticas de actualizaciones se habilitan si TrucoTec 2011 se encuentra en estado ""Experto"". No hay comprobaciones automáticas de actualizaciones configuradas."
                End If
            Else
                EqtAutomatica.Text = "No hay comprobaciones automáticas de actualizaciones configuradas."
            End If
        Catch ex As Exception
            ' This catches an empty table, or stored values that CBool or CDate cannot convert.
            MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
