''' <summary>
''' Shows the end-of-game verdict after a game against the computer, then resets the main TrucoTec
''' form when the user accepts. On load it reads both scores from the main form's text boxes. It
''' decides the winner by whether the computer has reached CantidadPuntos. It then picks a message
''' and icon from the winning margin. Accepting clears the scores and the dealt cards and may offer
''' a new game. Resizing the message label sets the dialog's width and centring.
''' </summary>
Friend Class FinJuegos
    Inherits System.Windows.Forms.Form


    Private Sub FinJuegos_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Any failure, such as a missing icon file, is reported in a message box; the message text
        ' may already be shown by then, because each branch sets the text before loading the
        ' image.
        Try

            With TrucoTec
                .BarraEstado.Items(0).Text = "Se ha llegado al final del Juego!!."
                ' Scores are read with Val, so the leading space that Str writes is ignored. If
                ' the computer is below CantidadPuntos, the player is taken as the winner.
                If Val(.TexComputadora.Text) >= CantidadPuntos Then
                    ' The margin picks the tone: computer 30 and player 21 give 9, this branch; 30
                    ' and 24 give 6, the random middle branch; 30 and 27 give 3, the last branch.
                    If Val(.TexComputadora.Text) - Val(.TexJugador.Text) >= 8 Then
                        Me.EqtMensaje.Text = Exclamacion & "DI CATEDRA!! TE GANE EL JUEGO!!." & Chr(13) & Chr(10) & "Piensa dos veces antes de jugar en forma remota!"
                        ' The path is built with backslashes and then converted to the platform's
                        ' directory separator, so the same string works outside Windows; FromFile
                        ' throws if the file is absent.
                        Me.Imagen.BackgroundImage = Drawing.Image.FromFile((Application.StartupPath & "\1839.ico").Replace("\", IO.Path.DirectorySeparatorChar))
                    ElseIf Val(.TexComputadora.Text) - Val(.TexJugador.Text) >= 5 Then
                        ' Rnd returns a value in [0, 1), so each of the two messages appears about
                        ' half the time.
                        If Rnd() < 0.5 Then
                            Me.EqtMensaje.Text = Exclamacion & "La próxima vez te dejo ganar.. TE GANE EL JUEGO!!."
                            Imagen.BackgroundImage = Drawing.Image.FromFile((Application.StartupPath & "\ma_smile 011.ico").Replace("\", IO.Path.DirectorySeparatorChar))
                        Else
                            Me.EqtMensaje.Text = " TE GANE EL JUEGO!!." & Chr(13) & Chr(10) & "Cuidado! No vienes bien para el juego remoto."
                            Imagen.BackgroundImage = Drawing.Image.FromFile((Application.StartupPath & "\ma_smile 006.ico").Replace("\", IO.Path.DirectorySeparatorChar))
                        End If
                    Else
                        Me.EqtMensaje.Text = Exclamacion & "JE!! TE GANE EL JUEGO!!." & Chr(13) & Chr(10) & "Fue parejo! En juego remoto la vas a pelear."
                        Imagen.BackgroundImage = Drawing.Image.FromFile((Application.StartupPath & "\ma_smile 004.ico").Replace("\", IO.Path.DirectorySeparatorChar))
                    End If
                Else
                    ' Same thresholds of 8 and 5 as the computer's side, with the margin taken as
                    ' player minus computer.
                    If Val(.TexJugador.Text) - Val(.TexComputadora.Text) >= 8 Then
                        Me.EqtMensaje.Text = Exclamacion & "Me aplastaste!! Me ganaste el juego!!." & Chr(13) & Chr(10) & "Juega en forma remota, vas a ganar!"
                        Imagen.BackgroundImage = Drawing.Image.FromFile((Application.StartupPath & "\ma_smile 001.ico").Replace("\", IO.Path.DirectorySeparatorChar))
                    ElseIf Val(.TexJugador.Text) - Val(.TexComputadora.Text) >= 5 Then
                        If Rnd() < 0.5 Then
                            Me.EqtMensaje.Text = Exclamacion & "Ok!! Me ganaste el juego!!."
                            Imagen.BackgroundImage = Drawing.Image.FromFile((Application.StartupPath & "\ma_smile 005.ico").Replace("\", IO.Path.DirectorySeparatorChar))
                        Else
                            Me.EqtMensaje.Text = Exclamacion & "Quiero llorar. Me ganaste el juego!!." & Chr(13) & Chr(10) & "¡Vienes bien! En el juego remoto puedes ganar."
                            Imagen.BackgroundImage = Drawing.Image.FromFile((Application.StartupPath & "\ma_smile 010.ico").Replace("\", IO.Path.DirectorySeparatorChar))
                        End If
                    Else
                        Me.EqtMensaje.Text = Exclamacion & "No puedo perder así!! Me ganaste el juego!!." & Chr(13) & Chr(10) & "¡Viene peleado! Con suerte ganas en el juego remoto."
                        Imagen.BackgroundImage = Drawing.Image.FromFile((Application.StartupPath & "\ma_smile 007.ico").Replace("\", IO.Path.DirectorySeparatorChar))
                    End If
                End If
            End With
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BtnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAceptar.Click
        With TrucoTec
            ' Str(0) yields a zero preceded by a space reserved for the sign; Val later reads it
            ' back as zero.
            .TexJugador.Text = Str(0)
            .TexComputadora.Text = Str(0)
            .TiempoBaile.Enabled = False
            .CartaFondo4.Visible = False
            .CartaFondo5.Visible = False
            .CartaFondo6.Visible = False
            ' Hides the card slots at indices 0 to 2 and 37 to 39 along with the three card backs,
            ' leaving the table empty for the next game.
            .Carta(0).Visible = False
            .Carta(1).Visible = False
            .Carta(2).Visible = False
            .Carta(37).Visible = False
            .Carta(38).Visible = False
            .Carta(39).Visible = False
            ' A new game is offered only while the fifth item of the first menu is enabled;
            ' otherwise the dialog just closes without touching the timers.
            If .MainMenu1.MenuItems(0).MenuItems(4).Enabled = True Then
                If FnLlamarPregunta("¿Comenzar un nuevo juego?") Then
                    ' On a yes, this dialog only enables TiempoComienzo and starts nothing else
                    ' itself.
                    .TiempoComienzo.Enabled = True
                Else
                    .BarraEstado.Items(0).Text = "Presiona F5, F9, ""Nuevo juego"" o ""Conexión jugador remoto"" del menú, si quieres comenzar"
                    .MainMenu1.MenuItems(0).MenuItems(4).Enabled = False
                    .BtnFinJuego.Enabled = False
                End If
            End If
        End With
        Me.Close()
    End Sub


    Private Sub EqtMensaje_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EqtMensaje.SizeChanged
        ' Keeps a 130-pixel margin around the label and recentres the form on the primary screen:
        ' a 300-pixel label gives a 430-pixel form, and BtnAceptar's left edge lands at 175, 40
        ' pixels left of the centre.
        Me.Width = EqtMensaje.Width + 130
        Me.Left = (System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width - Me.Width) / 2
        BtnAceptar.Left = Me.Width / 2 - 40
    End Sub
End Class
