''' <summary>
''' Form for activating the software by hand: it shows a status code, takes an activation number and
''' stores it both in the Configuracion table and in the per-user settings. The register handler
''' depends on shared state set elsewhere (the data error flag, the TTbl and BDTbl table and
''' adapter, EstadoExperto, the player names) and updates the main window's title and status bar.
''' The link handlers open a prefilled mail message or the website.
''' </summary>
Friend Class Activar
  Inherits System.Windows.Forms.Form

  Private Sub Activar_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
    Try
      Image3.Image = Image.FromFile((Application.StartupPath & "\Shut Down.ico").Replace("\", IO.Path.DirectorySeparatorChar))

      ' The same code from FnCodigoEstadoVisual also goes into the body of the activation mail in
      ' VnlTT2011_LinkClicked.
      TexCodigo.Text = FnCodigoEstadoVisual()

    Catch ex As Exception
      MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  Private Sub TexVersion_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TexVersion.TextChanged

    ' Keeps registration from running on an empty box. Whitespace or non-numeric text still
    ' enables the button, and CInt then throws into the handler's Catch.
    If TexVersion.Text = "" Then
      BtnRegistrar.Enabled = False
    Else
      BtnRegistrar.Enabled = True
    End If
  End Sub

  Private Sub BtnRegistrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRegistrar.Click

    Dim rTbl As DataRow

    Try

      If MessageBox.Show("ATENCION: Si continúa con el procedimiento puede afectar el adecuado funcionamiento del software TrucoTec 2011. ¿Desea continuar?", "TelteRix TrucoTec 2010", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then

        ' When the shared data error flag is set, nothing is written and only a warning is shown.
        If ErrorDriverDatos Then
          SubLlamarMensaje("ATENCION: Ha ocurrido un error de datos que no permitiría la ""activación"" del software TrucoTec, que permite no mostrar publicidad." & vbNewLine & "El software se ejecutara con limitaciones.", "C")
        Else

          SubAbrirTblBD("SELECT * FROM Configuracion")

          ' Only the first row of Configuracion is updated. An empty table makes Rows(0) throw,
          ' which is reported by the Catch below.
          rTbl = TTbl.Rows(0)

          rTbl.Item("Valor") = CInt(TexVersion.Text)

          ' Stores the number minus its first digit, for example "1234" becomes 1234 - 1 = 1233.
          SaveSetting("Cotru50", "Clave", "Serie", CStr(CDbl(TexVersion.Text) - Val(Strings.Left(Trim(TexVersion.Text), 1))))

          ' Update writes the edited row through the adapter before AcceptChanges marks it
          ' unchanged. Running these in the reverse order would leave nothing for Update to send.
          BDTbl.Update(TTbl)

          TTbl.AcceptChanges()

          If JugadorActivoPC = "" Then
            TrucoTec.Text = "TelteRix® TrucoTec® 2011 - Estado de software : """ & EstadoSoftware & """"
          Else
            TrucoTec.Text = "TelteRix® TrucoTec® 2011 - """ & JugadorActivoPC & """ jugando con """ & JugadorActivo & """ - Estado de software : """ & EstadoSoftware & """"
          End If

          SubExpansionExperto(False)
          ' The form closes only if EstadoExperto is True after SubExpansionExperto(False) runs.
          ' Otherwise it stays open.
          If EstadoExperto Then
            If Conexion Then
              TrucoTec.BarraEstado.Items(0).Text = "Presiona F5, o la opcion ""Nuevo juego"" del menú, si quieres comenzar el juego"
            Else
              TrucoTec.BarraEstado.Items(0).Text = "Presiona F5, F9, ""Nuevo juego"" o ""Conexión jugador remoto"" del menú, si quieres comenzar"
            End If

            Me.Close()
          End If

        End If

      End If

    Catch ex As Exception
      MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try

  End Sub

  Private Sub BtnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSalir.Click
    Me.Close()
  End Sub

  Private Sub VnlTT2011_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles VnlTT2011.LinkClicked

    Try

      ' Builds one of four mail bodies, chosen by the expert state and the newsletter checkbox.
      ' The status code is included only when the software is not yet in the expert state.
      If EstadoExperto Then
        If CheckEmail.Checked Then
          System.Diagnostics.Process.Start("mailto:info@telterix.com.ar?subject=TrucoTec® 2011&body=Deseo recibir Newsletter.")
        Else
          System.Diagnostics.Process.Start("mailto:info@telterix.com.ar?subject=TrucoTec® 2011&body=No deseo recibir Newsletter.")
        End If

      Else
        If CheckEmail.Checked Then
          System.Diagnostics.Process.Start("mailto:info@telterix.com.ar?subject=Activar software TrucoTec® 2011&body=Código estado : " & FnCodigoEstadoVisual() & " - Deseo recibir Newsletter.")

        Else
          System.Diagnostics.Process.Start("mailto:info@telterix.com.ar?subject=Activar software TrucoTec® 2011&body=Código estado : " & FnCodigoEstadoVisual() & " - No deseo recibir Newsletter.")

        End If

      End If

    Catch ex As Exception
      MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try

  End Sub

  Private Sub VnlWebMT_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles VnlWebMT.LinkClicked

    Try
      System.Diagnostics.Process.Start("http://www.telterix.com.ar")

    Catch ex As Exception
      MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try

  End Sub

End Class
