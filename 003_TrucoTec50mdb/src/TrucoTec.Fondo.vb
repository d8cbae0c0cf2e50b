' Applies and stores the window skin for the main game form and runs its advertising banner.
' SubConfiguracionFondo loads one named JPEG from the Imagen folder as the background of this form
' and of each other form it lists, then sets black or white label text to contrast with it.
' SubConfiguracionSinFondo removes those images and returns the same labels to the system text
' color. SubGuardarFondo writes the chosen skin number to the Configuracion table. Toolbar buttons
' reuse menu handlers or flip paired Si/No menu checks, and the embedded browser grows on mouse
' movement and shrinks on BtnTTVolver, with GlbPublicidad and Temporizador forming a short lockout
' between the two.
Partial Friend Class TrucoTec
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Visible only while the browser is expanded by SubWebPublicidad; its click restores the
    ''' compact banner layout.
    ''' </summary>
    Public WithEvents BtnTTVolver As System.Windows.Forms.Button
    ''' <summary>
    ''' EqtLocal, EqtRemoto and DisJuego are recolored by both skin methods together with the other
    ''' labels, so their text stays readable on each background.
    ''' </summary>
    Public WithEvents EqtRemoto As System.Windows.Forms.Label
    Public WithEvents EqtLocal As System.Windows.Forms.Label
    Public WithEvents DisJuego As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' FondoVentana is a bare file name without extension, so "Burbujas" resolves to
    ''' StartupPath\Imagen\Burbujas.jpg. Each form loads its own Image from disk. There is no Try
    ''' here, so a missing or unreadable file makes Image.FromFile throw to the caller. Forms
    ''' assigned before the failing line keep the new image, and no label colors are changed.
    ''' </summary>
    Private Sub SubConfiguracionFondo(ByVal FondoVentana As String)
        ' Frm is only a shorter local name for FrmConfiguracionVoz; it is used exactly like the
        ' other forms below.
        Dim Frm As ConfiguracionVoz = FrmConfiguracionVoz
        ' The Replace runs on the whole concatenated path, so every backslash, including any
        ' inside FondoVentana, becomes the platform separator; on a system whose separator is
        ' already a backslash the call changes nothing.
        Me.BackgroundImage = Image.FromFile((Application.StartupPath & "\Imagen\" & FondoVentana & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar))
        FrmPublicidad.BackgroundImage = Image.FromFile((Application.StartupPath & "\Imagen\" & FondoVentana & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar))
        FrmActivar.BackgroundImage = Image.FromFile((Application.StartupPath & "\Imagen\" & FondoVentana & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar))
        FrmActualizacion.BackgroundImage = Image.FromFile((Application.StartupPath & "\Imagen\" & FondoVentana & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar))
        FrmMensaje.BackgroundImage = Image.FromFile((Application.StartupPath & "\Imagen\" & FondoVentana & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar))
        FrmPregunta.BackgroundImage = Image.FromFile((Application.StartupPath & "\Imagen\" & FondoVentana & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar))
        FrmCantoTrucos.BackgroundImage = Image.FromFile((Application.StartupPath & "\Imagen\" & FondoVentana & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar))
        FrmFinRonda.BackgroundImage = Image.FromFile((Application.StartupPath & "\Imagen\" & FondoVentana & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar))
        FrmFinRondaRemoto.BackgroundImage = Image.FromFile((Application.StartupPath & "\Imagen\" & FondoVentana & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar))
        FrmFinJuegos.BackgroundImage = Image.FromFile((Application.StartupPath & "\Imagen\" & FondoVentana & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar))
        FrmFinJuegosRemoto.BackgroundImage = Image.FromFile((Application.StartupPath & "\Imagen\" & FondoVentana & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar))
        FrmFlores.BackgroundImage = Image.FromFile((Application.StartupPath & "\Imagen\" & FondoVentana & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar))
        FrmFloresRemoto.BackgroundImage = Image.FromFile((Application.StartupPath & "\Imagen\" & FondoVentana & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar))
        FrmTanto.BackgroundImage = Image.FromFile((Application.StartupPath & "\Imagen\" & FondoVentana & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar))
        FrmTrucoTantoPrimero.BackgroundImage = Image.FromFile((Application.StartupPath & "\Imagen\" & FondoVentana & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar))
        FrmTrucoTantoRemoto.BackgroundImage = Image.FromFile((Application.StartupPath & "\Imagen\" & FondoVentana & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar))
        FrmTantoRemoto.BackgroundImage = Image.FromFile((Application.StartupPath & "\Imagen\" & FondoVentana & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar))
        FrmJugador.BackgroundImage = Image.FromFile((Application.StartupPath & "\Imagen\" & FondoVentana & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar))
        Frm.BackgroundImage = Image.FromFile((Application.StartupPath & "\Imagen\" & FondoVentana & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar))
        FrmEstadistica.BackgroundImage = Image.FromFile((Application.StartupPath & "\Imagen\" & FondoVentana & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar))
        FrmSeleccionContrincante.BackgroundImage = Image.FromFile((Application.StartupPath & "\Imagen\" & FondoVentana & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar))

        ' Only the name Burbujas selects black text; every other background name falls to the Else
        ' branch and gets white. The label list here, the one in the Else branch and the one in
        ' SubConfiguracionSinFondo must name the same controls, or a label added to only one list
        ' keeps a color that may not match the current background.
        If FondoVentana = "Burbujas" Then
            EqtCanto.ForeColor = Color.Black
            EqtJugador.ForeColor = Color.Black
            EqtPC.ForeColor = Color.Black
            TexMano1.ForeColor = Color.Black
            TexMano2.ForeColor = Color.Black
            TexMano3.ForeColor = Color.Black
            EqtLocal.ForeColor = Color.Black
            EqtRemoto.ForeColor = Color.Black
            DisJuego.ForeColor = Color.Black
            FrmActivar.EqtClave.ForeColor = Color.Black
            FrmActivar.EqtCodigo.ForeColor = Color.Black
            FrmActualizacion.EqtAutomatica.ForeColor = Color.Black
            FrmActualizacion.EqtComentario.ForeColor = Color.Black
            FrmMensaje.EqtEspera.ForeColor = Color.Black
            FrmMensaje.EqtMensaje.ForeColor = Color.Black
            FrmPregunta.EqtMensaje.ForeColor = Color.Black
            FrmCantoTrucos.EqtMensaje.ForeColor = Color.Black
            FrmFinRonda.EqtMensaje.ForeColor = Color.Black
            FrmFinRondaRemoto.EqtEsperarTanto.ForeColor = Color.Black
            FrmFinRondaRemoto.EqtMensaje.ForeColor = Color.Black
            FrmFinJuegos.EqtMensaje.ForeColor = Color.Black
            FrmFinJuegosRemoto.EqtMensaje.ForeColor = Color.Black
            FrmFlores.EqtCanto.ForeColor = Color.Black
            FrmFlores.EqtFlor.ForeColor = Color.Black
            FrmFlores.EqtNumero.ForeColor = Color.Black
            FrmFloresRemoto.EqtFlor.ForeColor = Color.Black
            FrmFloresRemoto.EqtNumero.ForeColor = Color.Black
            FrmTanto.EqtCanto.ForeColor = Color.Black
            FrmTanto.EqtNumero.ForeColor = Color.Black
            FrmTanto.EqtTanto.ForeColor = Color.Black
            FrmTrucoTantoPrimero.EqtTruco.ForeColor = Color.Black
            FrmTrucoTantoRemoto.EqtTruco.ForeColor = Color.Black
            FrmTantoRemoto.EqtNumero.ForeColor = Color.Black
            FrmTantoRemoto.EqtTanto.ForeColor = Color.Black
            FrmJugador.EqtComentario.ForeColor = Color.Black
            FrmJugador.EqtListaJugador.ForeColor = Color.Black
            FrmJugador.EqtNuevoJugador.ForeColor = Color.Black
            FrmJugador.EqtSeleccionJugador.ForeColor = Color.Black
            Frm.EqtEstado.ForeColor = Color.Black
            Frm.EqtTrabajo.ForeColor = Color.Black
            Frm.EqtTrabajo2.ForeColor = Color.Black
            Frm.DisConfiguracion.ForeColor = Color.Black
            FrmEstadistica.EqtDecision.ForeColor = Color.Black
            FrmEstadistica.EqtGanados.ForeColor = Color.Black
            FrmEstadistica.EqtHistorial.ForeColor = Color.Black
            FrmEstadistica.EqtJugado.ForeColor = Color.Black
            FrmEstadistica.EqtMentira.ForeColor = Color.Black
            FrmEstadistica.EqtPromedio.ForeColor = Color.Black
            FrmEstadistica.EqtTanto.ForeColor = Color.Black
            FrmSeleccionContrincante.DisJugadorPC.ForeColor = Color.Black
        Else
            EqtCanto.ForeColor = Color.White
            EqtJugador.ForeColor = Color.White
            EqtPC.ForeColor = Color.White
            TexMano1.ForeColor = Color.White
            TexMano2.ForeColor = Color.White
            TexMano3.ForeColor = Color.White
            EqtLocal.ForeColor = Color.White
            EqtRemoto.ForeColor = Color.White
            DisJuego.ForeColor = Color.White
            FrmActivar.EqtClave.ForeColor = Color.White
            FrmActivar.EqtCodigo.ForeColor = Color.White
            FrmActualizacion.EqtAutomatica.ForeColor = Color.White
            FrmActualizacion.EqtComentario.ForeColor = Color.White
            FrmMensaje.EqtEspera.ForeColor = Color.White
            FrmMensaje.EqtMensaje.ForeColor = Color.White
            FrmPregunta.EqtMensaje.ForeColor = Color.White
            FrmCantoTrucos.EqtMensaje.ForeColor = Color.White
            FrmFinRonda.EqtMensaje.ForeColor = Color.White
            FrmFinRondaRemoto.EqtEsperarTanto.ForeColor = Color.White
            FrmFinRondaRemoto.EqtMensaje.ForeColor = Color.White
            FrmFinJuegos.EqtMensaje.ForeColor = Color.White
            FrmFinJuegosRemoto.EqtMensaje.ForeColor = Color.White
            FrmFlores.EqtCanto.ForeColor = Color.White
            FrmFlores.EqtFlor.ForeColor = Color.White
            FrmFlores.EqtNumero.ForeColor = Color.White
            FrmFloresRemoto.EqtFlor.ForeColor = Color.White
            FrmFloresRemoto.EqtNumero.ForeColor = Color.White
            FrmTanto.EqtCanto.ForeColor = Color.White
            FrmTanto.EqtNumero.ForeColor = Color.White
            FrmTanto.EqtTanto.ForeColor = Color.White
            FrmTrucoTantoPrimero.EqtTruco.ForeColor = Color.White
            FrmTrucoTantoRemoto.EqtTruco.ForeColor = Color.White
            FrmTantoRemoto.EqtNumero.ForeColor = Color.White
            FrmTantoRemoto.EqtTanto.ForeColor = Color.White
            FrmJugador.EqtComentario.ForeColor = Color.White
            FrmJugador.EqtListaJugador.ForeColor = Color.White
            FrmJugador.EqtNuevoJugador.ForeColor = Color.White
            FrmJugador.EqtSeleccionJugador.ForeColor = Color.White
            Frm.EqtEstado.ForeColor = Color.White
            Frm.EqtTrabajo.ForeColor = Color.White
            Frm.EqtTrabajo2.ForeColor = Color.White
            Frm.DisConfiguracion.ForeColor = Color.White
            FrmEstadistica.EqtDecision.ForeColor = Color.White
            FrmEstadistica.EqtGanados.ForeColor = Color.White
            FrmEstadistica.EqtHistorial.ForeColor = Color.White
            FrmEstadistica.EqtJugado.ForeColor = Color.White
            FrmEstadistica.EqtMentira.ForeColor = Color.White
            FrmEstadistica.EqtPromedio.ForeColor = Color.White
            FrmEstadistica.EqtTanto.ForeColor = Color.White
            FrmSeleccionContrincante.DisJugadorPC.ForeColor = Color.White
        End If
        ' Clearing the local variable drops only this method's reference; the configuration form
        ' itself is untouched and keeps the image and colors just set.
        Frm = Nothing
    End Sub

    ''' <summary>
    ''' Reverses SubConfiguracionFondo for the same set of forms: every background image is set to
    ''' Nothing so each form shows its plain BackColor again.
    ''' </summary>
    Private Sub SubConfiguracionSinFondo()
        Dim Frm As ConfiguracionVoz = FrmConfiguracionVoz
        Me.BackgroundImage = Nothing
        FrmPublicidad.BackgroundImage = Nothing
        FrmActivar.BackgroundImage = Nothing
        FrmActualizacion.BackgroundImage = Nothing
        FrmMensaje.BackgroundImage = Nothing
        FrmPregunta.BackgroundImage = Nothing
        FrmCantoTrucos.BackgroundImage = Nothing
        FrmFinRonda.BackgroundImage = Nothing
        FrmFinRondaRemoto.BackgroundImage = Nothing
        FrmFinJuegos.BackgroundImage = Nothing
        FrmFinJuegosRemoto.BackgroundImage = Nothing
        FrmFlores.BackgroundImage = Nothing
        FrmFloresRemoto.BackgroundImage = Nothing
        FrmTanto.BackgroundImage = Nothing
        FrmTrucoTantoPrimero.BackgroundImage = Nothing
        FrmTrucoTantoRemoto.BackgroundImage = Nothing
        FrmTantoRemoto.BackgroundImage = Nothing
        FrmJugador.BackgroundImage = Nothing
        Frm.BackgroundImage = Nothing
        FrmEstadistica.BackgroundImage = Nothing
        FrmSeleccionContrincante.BackgroundImage = Nothing
        ' SystemColors.WindowText follows the operating system's color scheme rather than a fixed
        ' value, so without a picture the labels match the default window text. The controls
        ' listed must stay in step with the two lists in SubConfiguracionFondo.
        EqtCanto.ForeColor = SystemColors.WindowText
        EqtJugador.ForeColor = SystemColors.WindowText
        EqtPC.ForeColor = SystemColors.WindowText
        TexMano1.ForeColor = SystemColors.WindowText
        TexMano2.ForeColor = SystemColors.WindowText
        TexMano3.ForeColor = SystemColors.WindowText
        EqtLocal.ForeColor = SystemColors.WindowText
        EqtRemoto.ForeColor = SystemColors.WindowText
        DisJuego.ForeColor = SystemColors.WindowText
        FrmActivar.EqtClave.ForeColor = SystemColors.WindowText
        FrmActivar.EqtCodigo.ForeColor = SystemColors.WindowText
        FrmActualizacion.EqtAutomatica.ForeColor = SystemColors.WindowText
        FrmActualizacion.EqtComentario.ForeColor = SystemColors.WindowText
        FrmMensaje.EqtEspera.ForeColor = SystemColors.WindowText
        FrmMensaje.EqtMensaje.ForeColor = SystemColors.WindowText
        FrmPregunta.EqtMensaje.ForeColor = SystemColors.WindowText
        FrmCantoTrucos.EqtMensaje.ForeColor = SystemColors.WindowText
        FrmFinRonda.EqtMensaje.ForeColor = SystemColors.WindowText
        FrmFinRondaRemoto.EqtEsperarTanto.ForeColor = SystemColors.WindowText
        FrmFinRondaRemoto.EqtMensaje.ForeColor = SystemColors.WindowText
        FrmFinJuegos.EqtMensaje.ForeColor = SystemColors.WindowText
        FrmFinJuegosRemoto.EqtMensaje.ForeColor = SystemColors.WindowText
        FrmFlores.EqtCanto.ForeColor = SystemColors.WindowText
        FrmFlores.EqtFlor.ForeColor = SystemColors.WindowText
        FrmFlores.EqtNumero.ForeColor = SystemColors.WindowText
        FrmFloresRemoto.EqtFlor.ForeColor = SystemColors.WindowText
        FrmFloresRemoto.EqtNumero.ForeColor = SystemColors.WindowText
        FrmTanto.EqtCanto.ForeColor = SystemColors.WindowText
        FrmTanto.EqtNumero.ForeColor = SystemColors.WindowText
        FrmTanto.EqtTanto.ForeColor = SystemColors.WindowText
        FrmTrucoTantoPrimero.EqtTruco.ForeColor = SystemColors.WindowText
        FrmTrucoTantoRemoto.EqtTruco.ForeColor = SystemColors.WindowText
        FrmTantoRemoto.EqtNumero.ForeColor = SystemColors.WindowText
        FrmTantoRemoto.EqtTanto.ForeColor = SystemColors.WindowText
        FrmJugador.EqtComentario.ForeColor = SystemColors.WindowText
        FrmJugador.EqtListaJugador.ForeColor = SystemColors.WindowText
        FrmJugador.EqtNuevoJugador.ForeColor = SystemColors.WindowText
        FrmJugador.EqtSeleccionJugador.ForeColor = SystemColors.WindowText
        Frm.EqtEstado.ForeColor = SystemColors.WindowText
        Frm.EqtTrabajo.ForeColor = SystemColors.WindowText
        Frm.EqtTrabajo2.ForeColor = SystemColors.WindowText
        Frm.DisConfiguracion.ForeColor = SystemColors.WindowText
        FrmEstadistica.EqtDecision.ForeColor = SystemColors.WindowText
        FrmEstadistica.EqtGanados.ForeColor = SystemColors.WindowText
        FrmEstadistica.EqtHistorial.ForeColor = SystemColors.WindowText
        FrmEstadistica.EqtJugado.ForeColor = SystemColors.WindowText
        FrmEstadistica.EqtMentira.ForeColor = SystemColors.WindowText
        FrmEstadistica.EqtPromedio.ForeColor = SystemColors.WindowText
        FrmEstadistica.EqtTanto.ForeColor = SystemColors.WindowText
        FrmSeleccionContrincante.DisJugadorPC.ForeColor = SystemColors.WindowText
        Frm = Nothing
    End Sub

    ''' <summary>
    ''' Fondo is stored as a number in the Skin column of the first Configuracion row. When
    ''' ErrorDriverDatos is True the method does nothing and reports nothing, so the choice is
    ''' simply not saved.
    ''' </summary>
    Private Sub SubGuardarFondo(ByVal Fondo As Integer)
        Try
            Dim Dat As DataRow
            If ErrorDriverDatos = False Then
                ' SubAbrirTblBD must run first, because the next lines read TTbl and update
                ' through BDTbl, which the code here never fills.
                SubAbrirTblBD("SELECT * FROM Configuracion")
                ' Only row 0 is edited. If Configuracion has no rows, Rows(0) throws, and the
                ' Catch below reports it in a message box instead of ending the program.
                Dat = TTbl.Rows(0)
                Dat("Skin") = Fondo
                ' Update sends the modified Skin value to the database; the following
                ' AcceptChanges marks the row unchanged so a later Update on the same table does
                ' not send it again.
                BDTbl.Update(TTbl)
                TTbl.AcceptChanges()
            End If
        Catch ex As System.Exception
            ' Any failure, from opening the table to writing the row, is shown to the user and
            ' swallowed, so callers cannot tell whether the skin was stored.
            MessageBox.Show(ex.Message, "Ejemplo TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' ShowDialog opens the update form modally, so the game form waits until it is closed.
    ''' </summary>
    Private Sub MenuActualizacion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuActualizacion.Click
        FrmActualizacion.ShowDialog()
    End Sub
    ''' <summary>
    ''' The toolbar button calls the menu handler directly, passing the menu item as sender, so the
    ''' button and the menu share one code path for starting a game.
    ''' </summary>
    Private Sub BtnNuevoJuego_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNuevoJuego.Click
        MenuNuevoJuego_Click(MenuNuevoJuego, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Same forwarding as the new-game button, so ending a game from the toolbar and from the menu
    ''' behaves identically.
    ''' </summary>
    Private Sub BtnFinJuego_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnFinJuego.Click
        MenuFinJuego_Click(MenuFinJuego, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Flips the Si/No pair so exactly one item is checked after the click, whichever was checked
    ''' before; the beep plays in both branches as click feedback.
    ''' </summary>
    Private Sub BtnSonidoCarta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSonidoCarta.Click
        If MenuSonidoCartaSi.Checked = True Then
            MenuSonidoCartaSi.Checked = False
            MenuSonidoCartaNo.Checked = True
            System.Media.SystemSounds.Beep.Play()
        Else
            MenuSonidoCartaSi.Checked = True
            MenuSonidoCartaNo.Checked = False
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub
    ''' <summary>
    ''' Same toggle as the card-sound button, applied to the MenuVozPCSi/MenuVozPCNo pair, again
    ''' leaving exactly one of them checked.
    ''' </summary>
    Private Sub BtnVozPC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnVozPC.Click
        If MenuVozPCSi.Checked = True Then
            MenuVozPCSi.Checked = False
            MenuVozPCNo.Checked = True
            System.Media.SystemSounds.Beep.Play()
        Else
            MenuVozPCSi.Checked = True
            MenuVozPCNo.Checked = False
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub
    ''' <summary>
    ''' Clicking this label opens the activation form modally over the game.
    ''' </summary>
    Private Sub EtqSPublicidad_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtqSPublicidad.Click
        FrmActivar.ShowDialog()
    End Sub
    Private Sub MenuMasVersiones_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMasVersiones.Click
        Try
            ' Process.Start with a web address asks the system to open it with the default
            ' handler; if that fails, the exception text is shown instead of propagating.
            Process.Start("http://www.juegos.example/descargas.htm")
        Catch ex As System.Exception
            MessageBox.Show(ex.Message, "Ejemplo TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Expands the advertising browser to cover the form: for an 800 x 600 form it becomes 795 x
    ''' 500 at the top-left corner. It shows the back button and the address box and hides the
    ''' controls the enlarged browser would cover. The address box receives the page the browser is
    ''' currently on.
    ''' </summary>
    Private Sub SubWebPublicidad()
        WebPublicidad.Left = 0
        WebPublicidad.Top = 0
        WebPublicidad.Width = Me.Width - 5
        WebPublicidad.Height = Me.Height - 100

        BtnTTVolver.Visible = True
        TexURL.Visible = True

        TexCanto.Visible = False
        EtqSPublicidad.Visible = False
        BtnJugador.Visible = False
        TexURL.Text = WebPublicidad.LocationURL
    End Sub
    ''' <summary>
    ''' Clearing GlbPublicidad before anything else stops TrucoTec_MouseMove from expanding the
    ''' browser again during this restore. The browser returns to the fixed 500 x 64 banner at (27,
    ''' 0) and is sent back to the banner page. The hidden controls reappear.
    ''' </summary>
    Private Sub BtnTTVolver_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnTTVolver.Click
        GlbPublicidad = False
        WebPublicidad.Navigate("http://www.juegos.example/propaganda2.htm")
        WebPublicidad.Left = 27
        WebPublicidad.Top = 0
        WebPublicidad.Width = 500
        WebPublicidad.Height = 64

        BtnTTVolver.Visible = False
        TexURL.Visible = False

        TexCanto.Visible = True
        EtqSPublicidad.Visible = True
        BtnJugador.Visible = True

        ' Temporizador ends the lockout: its first tick sets GlbPublicidad back to True. Until
        ' then mouse movement cannot re-expand the browser, even if Navigate has not yet finished
        ' and LocationURL still shows the previous page.
        Temporizador.Enabled = True
    End Sub
    Private Sub TrucoTec_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove, Image2.MouseMove
        ' All three conditions must hold: the browser is away from the banner page (typically
        ' after a link in the banner was followed), EstadoSoftware is not "sin publicidad", and no
        ' lockout is running. Movement over the form or over Image2 both trigger the check.
        If WebPublicidad.LocationURL <> "http://www.juegos.example/propaganda2.htm" And EstadoSoftware <> "sin publicidad" And GlbPublicidad = True Then SubWebPublicidad()
    End Sub

    ''' <summary>
    ''' Acts as a one-shot delay: the first tick reopens expansion and the timer disables itself, so
    ''' it runs again only when BtnTTVolver_Click re-enables it.
    ''' </summary>
    Private Sub Temporizador_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Temporizador.Tick
        GlbPublicidad = True
        Temporizador.Enabled = False
    End Sub

    Private Sub TiempoPublicidad_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TiempoPublicidad.Tick
        ' ShowDialog runs its own message loop, so a still-enabled Windows Forms timer could tick
        ' again and open a second advertising dialog. Disabling it first prevents that.
        ' Re-enabling after the dialog closes starts a full new interval, so the next showing is
        ' measured from when the user dismissed this one.
        TiempoPublicidad.Enabled = False
        FrmPublicidad.ShowDialog()
        TiempoPublicidad.Enabled = True
    End Sub
End Class
