' Menu handlers for the main game form: each click keeps a group of mutually exclusive menu items
' with exactly one checked and, for the settings that are saved, writes the choice to the first
' row of the Configuracion table. Saving always follows the same order: SubAbrirTblBD reloads
' TTbl, one column of Rows(0) is changed, BDTbl.Update writes it, and AcceptChanges follows; it is
' skipped when ErrorDriverDatos is True. MenuNuevoJuego_Click and MenuFinJuego_Click branch on
' Conexion, so a networked game deals and sends cards to the remote side, while a local game picks
' an opponent and decides who is mano. These handlers share form-level state such as
' CantidadPuntos, QuienEsMano and BtnFinalizarJuego with the game routines they call.
Imports System.IO


Imports AxSHDocVw

Partial Friend Class TrucoTec
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filled by MenuConexion_Click with ConexionIP.LocalIP, so the player can read the local
    ''' address to give to the remote side.
    ''' </summary>
    Public WithEvents TexIPLocal As System.Windows.Forms.TextBox

#Region "Menu"

    ''' <summary>
    ''' The check marks are set inside the database branch, so when ErrorDriverDatos is True neither
    ''' the menu nor the saved ConFlor value changes; any exception, including a database failure,
    ''' is shown in a message box.
    ''' </summary>
    Private Sub MenuFlorSi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuFlorSi.Click
        Try
            If ErrorDriverDatos = False Then
                ' Rows(0) is read straight after this reload, so Configuracion must hold at least
                ' one row; with none, the indexer throws and the Catch reports it.
                SubAbrirTblBD("SELECT * FROM Configuracion")
                With TTbl.Rows(0)
                    MenuFlorSi.Checked = True
                    MenuFlorNo.Checked = False
                    .Item("ConFlor") = True
                    ' Update sends the changed ConFlor value to the database; AcceptChanges then
                    ' leaves the row Unchanged, so a later Update on TTbl does not send it again.
                    BDTbl.Update(TTbl)
                    TTbl.AcceptChanges()
                End With
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of MenuFlorSi_Click: stores False in ConFlor and swaps the two check marks, again
    ''' only when the database is usable.
    ''' </summary>
    Private Sub MenuFlorNo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuFlorNo.Click
        Try
            If ErrorDriverDatos = False Then
                SubAbrirTblBD("SELECT * FROM Configuracion")
                With TTbl.Rows(0)
                    MenuFlorSi.Checked = False
                    MenuFlorNo.Checked = True
                    .Item("ConFlor") = False
                    BDTbl.Update(TTbl)
                    TTbl.AcceptChanges()
                End With
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same save pattern as the flor handlers, applied to the Recuerdo column.
    ''' </summary>
    Private Sub MenuRecuerdoSi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuRecuerdoSi.Click
        Try
            If ErrorDriverDatos = False Then
                SubAbrirTblBD("SELECT * FROM Configuracion")
                With TTbl.Rows(0)
                    MenuRecuerdoSi.Checked = True
                    MenuRecuerdoNo.Checked = False
                    .Item("Recuerdo") = True
                    BDTbl.Update(TTbl)
                    TTbl.AcceptChanges()
                End With
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Stores False in Recuerdo; like its pair, the menu is left untouched if ErrorDriverDatos is
    ''' True.
    ''' </summary>
    Private Sub MenuRecuerdoNo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuRecuerdoNo.Click
        Try
            If ErrorDriverDatos = False Then
                SubAbrirTblBD("SELECT * FROM Configuracion")
                With TTbl.Rows(0)
                    MenuRecuerdoSi.Checked = False
                    MenuRecuerdoNo.Checked = True
                    .Item("Recuerdo") = False
                    BDTbl.Update(TTbl)
                    TTbl.AcceptChanges()
                End With
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The card-sound choice exists only in these two check marks; nothing is written to
    ''' Configuracion, so it is not saved by this handler.
    ''' </summary>
    Private Sub MenuSonidoCartaSi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuSonidoCartaSi.Click
        MenuSonidoCartaSi.Checked = True
        MenuSonidoCartaNo.Checked = False
    End Sub

    Private Sub MenuSonidoCartaNo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuSonidoCartaNo.Click
        MenuSonidoCartaSi.Checked = False
        MenuSonidoCartaNo.Checked = True
    End Sub

    ''' <summary>
    ''' Unlike the flor and recuerdo handlers, the check marks and CantidadPuntos change before the
    ''' database test, so the game limit becomes 15 even when saving is skipped.
    ''' </summary>
    Private Sub MenuPuntaje15_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuPuntaje15.Click
        Try
            MenuPuntaje15.Checked = True
            MenuPuntaje30.Checked = False
            CantidadPuntos = 15
            If ErrorDriverDatos = False Then
                SubAbrirTblBD("SELECT * FROM Configuracion")
                With TTbl.Rows(0)
                    ' The column stores the choice as a Boolean, so False here means a 15-point
                    ' game and True means 30.
                    .Item("30Puntos") = False
                    BDTbl.Update(TTbl)
                    TTbl.AcceptChanges()
                End With
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same as MenuPuntaje15_Click with 30 points; CantidadPuntos is also sent to the remote player
    ''' when a networked game starts.
    ''' </summary>
    Private Sub MenuPuntaje30_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuPuntaje30.Click
        Try
            MenuPuntaje15.Checked = False
            MenuPuntaje30.Checked = True
            CantidadPuntos = 30
            If ErrorDriverDatos = False Then
                SubAbrirTblBD("SELECT * FROM Configuracion")
                With TTbl.Rows(0)
                    .Item("30Puntos") = True
                    BDTbl.Update(TTbl)
                    TTbl.AcceptChanges()
                End With
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub



    ''' <summary>
    ''' The PC-voice menu pair is saved in the Multimedia column.
    ''' </summary>
    Private Sub MenuVozPCSi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuVozPCSi.Click
        Try
            If ErrorDriverDatos = False Then
                SubAbrirTblBD("SELECT * FROM Configuracion")
                With TTbl.Rows(0)
                    MenuVozPCSi.Checked = True
                    MenuVozPCNo.Checked = False
                    .Item("Multimedia") = True
                    BDTbl.Update(TTbl)
                    TTbl.AcceptChanges()
                End With
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Stores False in Multimedia and swaps the voice check marks, only when the database is
    ''' usable.
    ''' </summary>
    Private Sub MenuVozPCNo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuVozPCNo.Click
        Try
            If ErrorDriverDatos = False Then
                SubAbrirTblBD("SELECT * FROM Configuracion")
                With TTbl.Rows(0)
                    MenuVozPCSi.Checked = False
                    MenuVozPCNo.Checked = True
                    .Item("Multimedia") = False
                    BDTbl.Update(TTbl)
                    TTbl.AcceptChanges()
                End With
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Modal, so the game form is blocked until the dialog closes.
    ''' </summary>
    Private Sub MenuAcerca_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuAcerca.Click
        FrmVersion.ShowDialog()
    End Sub

    ''' <summary>
    ''' Starts a game. Networked: the local player is always mano and the deal is pushed to the
    ''' remote side. Local: the opponent is chosen if needed and the start menu decides who is mano.
    ''' </summary>
    Private Sub MenuNuevoJuego_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuNuevoJuego.Click
        If Conexion = True Then
            ' The new-game menu and buttons are turned off so a second deal cannot start while
            ' this one is sent.
            MenuNuevoJuego.Enabled = False
            BtnNuevoJuego.Enabled = False
            BtnJugador.Enabled = False
            QuienEsMano = JugadorActivo
            ValorQuienMano = QuienEsMano
            SubInicializarVariablesComienzo()
            SubRepartirCartas()
            SubInicializarControles()
            BarraEstado.Items.Item(0).Text = "Tienes que cantar o jugar una carta, haciendo click sobre ella, o con los Btnes habilitados"
            ' Each dealt value goes out with 100 added, so a CartasRepartidas value of 7 is sent
            ' as 107, in the order 4, 5, 6, then 1, 2, 3. The name is padded to 30 characters, so
            ' a 5-character name gets 25 spaces; a name longer than 30 makes Space throw. Flor
            ' goes out as the text True or False.
            SubEnviarRemoto("Carta4" & (CartasRepartidas(4) + 100) & "Carta5" & (CartasRepartidas(5) + 100) & "Carta6" & (CartasRepartidas(6) + 100) & "Carta1" & (CartasRepartidas(1) + 100) & "Carta2" & (CartasRepartidas(2) + 100) & "Carta3" & (CartasRepartidas(3) + 100) & "NombreJugadorRemotoQuienEsMano" & JugadorActivo & Space(30 - JugadorActivo.Length) & "CantidadPuntos" & CantidadPuntos & "Flor" & MenuFlorSi.Checked)
        ElseIf Conexion = False Then
            ' When ContrincanteSeleccionInicio is 3, the selection dialog runs first; after it, 0
            ' and 1 pick the first two opponents, and any other value, 3 included, falls to the
            ' last case.
            If ContrincanteSeleccionInicio = 3 Then
                FrmSeleccionContrincante.ShowDialog()
                Select Case ContrincanteSeleccionInicio
                    Case 0
                        MenuDinosaurio_Click(MenuDinosaurio, New EventArgs)
                    Case 1
                        MenuAbuelo_Click(MenuAbuelo, New EventArgs)
                    Case Else
                        MenuBulldog_Click(MenuBulldog, New EventArgs)
                End Select
            End If
            CartaFondo4.Top = 277 : CartaFondo5.Top = 277 : CartaFondo6.Top = 277
            EqtMesaCompu1.Text = JugadorActivoPC : EqtMesaCompu2.Text = JugadorActivoPC : EqtMesaCompu3.Text = JugadorActivoPC : EqtPC.Text = JugadorActivoPC
            ' Chr(34) wraps both player names and EstadoSoftware in double quotes in the window
            ' title.
            Me.Text = "TelteRix® TrucoTec® 2011 - " & Chr(34) & JugadorActivoPC & Chr(34) & " jugando con " & Chr(34) & JugadorActivo & Chr(34) & " - Estado de software : " & Chr(34) & EstadoSoftware & Chr(34)
            ImagenJugadorPC.Visible = True : SubInicializarVariablesComienzo()
            ' Variables are reset before the deal, so SubRepartirCartas starts from a fresh state.
            SubDeterminarMentiraJugador()
            FinJuego = False
            DesactivarBtn(Me)
            SubRepartirCartas()

            Me.ImagenJugadorPC.Visible = True
            ' Or, not OrElse, so Rnd() is drawn on every call. The player is mano when
            ' MenuComienzoJugador is checked, or when random start is checked and the draw is
            ' below 0.5; with MenuComienzoPC checked, the computer is mano.
            If (MenuComienzoJugador.Checked Or (Rnd() < 0.5 And MenuComienzoAleatorio.Checked)) Then
                QuienEsMano = JugadorActivo
                ValorQuienMano = JugadorActivo
                SubInicializarControles()
            Else
                ' When the computer is mano, SubCerebro runs so it makes the first move, and
                ' SubInicializarControles is not called on this path.
                QuienEsMano = "Computadora"
                ValorQuienMano = QuienEsMano
                Call SubCerebro()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both branches ask for confirmation first; a No answer only puts the play prompt back in the
    ''' status bar.
    ''' </summary>
    Private Sub MenuFinJuego_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuFinJuego.Click
        BarraEstado.Items.Item(0).Text = "Has decidido finalizar el juego en curso. Selecciona la opción deseada."
        If Conexion = True Then
            Dim TextoBuffer As String = "¿Deseas Finalizar el juego en curso?"
            If FnLlamarPregunta(TextoBuffer) = True Then
                MenuFinJuego.Enabled = False
                BtnFinJuego.Enabled = False
                With FrmFinRondaRemoto
                    .EqtMensaje.Text = "Has decidido finalizar el juego en curso. Selecciona la opción deseada."
                    ' BtnFinalizarJuego is True only while the dialog is open, so the dialog can
                    ' tell a player-requested end from a normal round end.
                    BtnFinalizarJuego = True
                    .ShowDialog()
                    BtnFinalizarJuego = False
                End With
                ' In a networked game the reset is handed to SubMenuFinJuego, while the local
                ' branch below does it step by step.
                SubMenuFinJuego(False)
            Else
                BarraEstado.Items.Item(0).Text = "Tienes que cantar o jugar una carta, haciendo click sobre ella, o con los Btnes habilitados"
            End If
        Else
            ' The local branch puts Exclamacion in front of both the question and the dialog
            ' message.
            Dim TextoBuffer As String = Exclamacion & "¿Deseas Finalizar el juego en curso?"
            If FnLlamarPregunta(TextoBuffer) = True Then
                MenuFinJuego.Enabled = False
                BtnFinJuego.Enabled = False
                With FrmFinRonda
                    .EqtMensaje.Text = Exclamacion & "Has decidido finalizar el juego en curso. Selecciona la opción deseada."
                    BtnFinalizarJuego = True
                    .ShowDialog()
                    BtnFinalizarJuego = False
                End With
                SubOcultarCartas()
                SubInicializarVariablesFin()
                ImagenJugadorPC.Visible = False
                ' Str(0) gives " 0" with a leading space kept for the sign, so both score boxes
                ' show that text after the reset.
                TexComputadora.Text = Str(0)
                TexJugador.Text = Str(0)
                BarraEstado.Items.Item(0).Text = "Presiona F5, F9, " & Chr(34) & "Nuevo juego" & Chr(34) & " o " & Chr(34) & "Conexión jugador remoto" & Chr(34) & " del menú, si quieres comenzar"
                ' Runs last, after the scores and variables have been cleared.
                SubRegistroRegistros()
            Else
                BarraEstado.Items.Item(0).Text = "Tienes que cantar o jugar una carta, haciendo click sobre ella, o con los Btnes habilitados"
            End If
        End If
    End Sub

    ''' <summary>
    ''' End stops the process at once, without raising the form's closing events.
    ''' </summary>
    Private Sub MenuSalir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuSalir.Click
        End
    End Sub

    ''' <summary>
    ''' Process.Start hands the address to the system's default handler; if none is available, the
    ''' exception is shown in a message box.
    ''' </summary>
    Private Sub MenuTelteRix_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuTelteRix.Click
        Try
            Process.Start("http://www.telterix.example")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuAyuda_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuAyuda.Click
        Try
            ' The help file is looked for in the application's startup folder, so it must sit
            ' beside the executable.
            Help.ShowHelp(Me, "file://" & Application.StartupPath & "\Ayuda.chm")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuActivacion_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuActivacion.Click
        FrmActivar.ShowDialog()
    End Sub

    ''' <summary>
    ''' Only switches the form into connection mode by hiding the ad browser, the game buttons and
    ''' the three card buttons, and showing DisConexion; no connection is made here.
    ''' </summary>
    Private Sub MenuConexion_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuConexion.Click
        Try
            WebPublicidad.Visible = False
            BtnNuevoJuego.Visible = False
            BtnFinJuego.Visible = False
            BtnVozPC.Visible = False
            BtnSonidoCarta.Visible = False
            DisConexion.Visible = True
            BtnCarta(1).Visible = False
            BtnCarta(2).Visible = False
            BtnCarta(3).Visible = False
            TexIPLocal.Text = ConexionIP.LocalIP
            BarraEstado.Items.Item(0).Text = "Realiza la conexión remota con el recuadro " & Chr(34) & "Conexión jugador remoto" & Chr(34)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' A plain on/off toggle; it is not written to Configuracion.
    ''' </summary>
    Private Sub MenuConfirmarTantoFlor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuConfirmarTantoFlor.Click
        MenuConfirmarTantoFlor.Checked = Not MenuConfirmarTantoFlor.Checked
    End Sub

    Private Sub MenuVozConfiguracion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuVozConfiguracion.Click
        FrmConfiguracionVoz.ShowDialog()
    End Sub

    ''' <summary>
    ''' The three start options act like radio buttons; MenuNuevoJuego_Click reads them to choose
    ''' who is mano in a local game.
    ''' </summary>
    Private Sub MenuComienzoJugador_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuComienzoJugador.Click
        MenuComienzoJugador.Checked = True
        MenuComienzoPC.Checked = False
        MenuComienzoAleatorio.Checked = False
    End Sub

    Private Sub MenuComienzoPC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuComienzoPC.Click
        MenuComienzoJugador.Checked = False
        MenuComienzoPC.Checked = True
        MenuComienzoAleatorio.Checked = False
    End Sub

    Private Sub MenuComienzoAleatorio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuComienzoAleatorio.Click
        MenuComienzoJugador.Checked = False
        MenuComienzoPC.Checked = False
        MenuComienzoAleatorio.Checked = True
    End Sub

    ''' <summary>
    ''' The wait cursor stays until both the background is drawn and its code is saved;
    ''' SubGuardarFondo gets 1 for bubbles, 2 for focus, 3 for lines and 0 for no background.
    ''' </summary>
    Private Sub MenuFondoBurbuja_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuFondoBurbuja.Click
        Me.Cursor = Cursors.WaitCursor
        SubConfiguracionFondo("Burbujas")
        MenuFondoBurbuja.Checked = True
        MenuFondoFoco.Checked = False
        MenuFondoRectas.Checked = False
        MenuFondoSin.Checked = False
        SubGuardarFondo(1)
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Same steps as MenuFondoBurbuja_Click, with the "Foco" background and code 2.
    ''' </summary>
    Private Sub MenuFondoFoco_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuFondoFoco.Click
        Me.Cursor = Cursors.WaitCursor
        SubConfiguracionFondo("Foco")
        MenuFondoBurbuja.Checked = False
        MenuFondoFoco.Checked = True
        MenuFondoRectas.Checked = False
        MenuFondoSin.Checked = False
        SubGuardarFondo(2)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same steps with the "Rectas" background and code 3.
    ''' </summary>
    Private Sub MenuFondoRectas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuFondoRectas.Click
        Me.Cursor = Cursors.WaitCursor
        SubConfiguracionFondo("Rectas")
        MenuFondoBurbuja.Checked = False
        MenuFondoFoco.Checked = False
        MenuFondoRectas.Checked = True
        MenuFondoSin.Checked = False
        SubGuardarFondo(3)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' No background uses SubConfiguracionSinFondo instead of SubConfiguracionFondo, and saves code
    ''' 0.
    ''' </summary>
    Private Sub MenuFondoSin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuFondoSin.Click
        Me.Cursor = Cursors.WaitCursor
        SubConfiguracionSinFondo()
        MenuFondoBurbuja.Checked = False
        MenuFondoFoco.Checked = False
        MenuFondoRectas.Checked = False
        MenuFondoSin.Checked = True
        SubGuardarFondo(0)
        Me.Cursor = Cursors.Default
    End Sub

#End Region

End Class
