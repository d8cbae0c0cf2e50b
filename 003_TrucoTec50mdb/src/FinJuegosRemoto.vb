''' <summary>
''' Shows the end-of-match verdict of a remote game, naming the opponent from the main form's EqtPC
''' label, then readies the main form for another match. Loading uses the same score rules as the
''' local end dialog but one fixed icon for every outcome. Accepting clears the scores and cards,
''' passes "PuedeComenzarPartido" to SubEnviarRemoto and sets the menu, buttons and status bar.
''' Closing the form disposes the icon.
''' </summary>
Friend Class FinJuegosRemoto
	Inherits System.Windows.Forms.Form
	
    Private Sub FinJuegosRemoto_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            With TrucoTec
                .BarraEstado.Items(0).Text = "¡¡¡Se ha llegado al final del Juego!!!"
                ' The icon loads before any score check, so if the file is missing the exception
                ' skips the message text and only the error box appears.
                Me.Imagen.BackgroundImage = Drawing.Image.FromFile((Application.StartupPath & "\SueldoTec 32x32.ico").Replace("\", IO.Path.DirectorySeparatorChar))
                ' Below CantidadPuntos the player is treated as the winner; margins of 8 or more
                ' and of 5 or more pick the wording, for example 30 to 22 gives 8 and the first
                ' branch.
                If Val(.TexComputadora.Text) >= CantidadPuntos Then
                    If Val(.TexComputadora.Text) - Val(.TexJugador.Text) >= 8 Then
                        ' Trim strips padding around the opponent's name before it is placed in
                        ' the sentence.
                        Me.EqtMensaje.Text = "Terminó el juego! ¡¡" & Trim(TrucoTec.EqtPC.Text) & " DIO CATEDRA!! Te ganó!"
                    ElseIf Val(.TexComputadora.Text) - Val(.TexJugador.Text) >= 5 Then
                        ' A 5-to-7 point win gets each of the two wordings about half the time,
                        ' since Rnd falls below 0.5 half the time.
                        If Rnd() < 0.5 Then
                            Me.EqtMensaje.Text = "Terminó el juego! Seguí intentando... " & Trim(TrucoTec.EqtPC.Text) & " Te ganó!"
                        Else
                            Me.EqtMensaje.Text = "Terminó el juego! " & Trim(TrucoTec.EqtPC.Text) & " Te ganó!" & Chr(13) & Chr(10) & "¡Búscate uno peor! ¡¡Ja Ja!!"
                        End If
                    Else
                        Me.EqtMensaje.Text = "Terminó el juego! " & Trim(TrucoTec.EqtPC.Text) & " Te ganó!" & Chr(13) & Chr(10) & "Fue parejo! La próxima tal vez ganes .."
                    End If
                Else
                    If Val(.TexJugador.Text) - Val(.TexComputadora.Text) >= 8 Then
                        Me.EqtMensaje.Text = "Terminó el juego! Aplastaste a " & Trim(TrucoTec.EqtPC.Text) & "!! Le ganaste!!" & Chr(13) & Chr(10) & "Seguí avanzando!"
                    ElseIf Val(.TexJugador.Text) - Val(.TexComputadora.Text) >= 5 Then
                        If Rnd() < 0.5 Then
                            Me.EqtMensaje.Text = "Terminó el juego! Bien!! Le ganaste!!" & Chr(13) & Chr(10) & "Prueba con otro contrincante!"
                        Else
                            Me.EqtMensaje.Text = "Terminó el juego! Sos mejor que " & Trim(TrucoTec.EqtPC.Text) & ". Le ganaste!!" & Chr(13) & Chr(10) & "Vienes bien, sigue adelante!"
                        End If
                    Else
                        Me.EqtMensaje.Text = "Terminó el juego! Qué final!! Le ganaste!!" & Chr(13) & Chr(10) & "Viene peleado! Sigue practicando!"
                    End If

                End If
            End With

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
	End Sub
	
    Private Sub BtnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAceptar.Click
        With TrucoTec
            .TexJugador.Text = Str(0)
            .TexComputadora.Text = Str(0)
            .TiempoBaile.Enabled = False
            .CartaFondo4.Visible = False
            .CartaFondo5.Visible = False
            .CartaFondo6.Visible = False
            .Carta(0).Visible = False
            .Carta(1).Visible = False
            .Carta(2).Visible = False
            .Carta(37).Visible = False
            .Carta(38).Visible = False
            .Carta(39).Visible = False
            ' The fixed text is handed to SubEnviarRemoto before the local menu and buttons are
            ' switched.
            SubEnviarRemoto("PuedeComenzarPartido")
            .MainMenu1.MenuItems(0).MenuItems(4).Enabled = False
            .BtnFinJuego.Enabled = False
            .BtnJugador.Enabled = True
            ' With the fourth menu item enabled, the status bar tells this side how to start the
            ' game; otherwise SubMensajeEstadoEsperarMensaje sets the status instead.
            If .MainMenu1.MenuItems(0).MenuItems(3).Enabled = True Then
                .BarraEstado.Items(0).Text = "Presiona F5, o la opcion ""Nuevo juego"" del menú, si quieres comenzar el juego"
            Else
                SubMensajeEstadoEsperarMensaje()
            End If
        End With
        Me.Close()
    End Sub
	

    ''' <summary>
    ''' Disposing the image releases the icon file that FromFile keeps open, and clearing the
    ''' reference stops the disposed image from being drawn.
    ''' </summary>
    Private Sub FinJuegosRemoto_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Me.Imagen.BackgroundImage IsNot Nothing Then
            Me.Imagen.BackgroundImage.Dispose()
            Me.Imagen.BackgroundImage = Nothing
        End If
    End Sub

    Private Sub EqtMensaje_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EqtMensaje.SizeChanged
        ' Same sizing as the local end dialog: the form is 130 pixels wider than the label,
        ' centred on the primary screen, with BtnAceptar 40 pixels left of the form's centre.
        Me.Width = EqtMensaje.Width + 130
        Me.Left = (System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width - Me.Width) / 2
        BtnAceptar.Left = Me.Width / 2 - 40
    End Sub

End Class
