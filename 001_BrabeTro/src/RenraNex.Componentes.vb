Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class RenraNex
    Inherits System.Windows.Forms.Form
#Region "Código generado por el Diseñador de Windows Forms "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RenraNex))
        Me.DisJuego = New System.Windows.Forms.GroupBox()
        Me.TexPuntaje = New System.Windows.Forms.TextBox()
        Me.TexJugada = New System.Windows.Forms.TextBox()
        Me.TexApuestaSeguro = New System.Windows.Forms.TextBox()
        Me.TexPuntoJugadorPar = New System.Windows.Forms.TextBox()
        Me.TexGanador = New System.Windows.Forms.TextBox()
        Me.TexApuestaPar = New System.Windows.Forms.TextBox()
        Me.TexPuntoBanca = New System.Windows.Forms.TextBox()
        Me.TexPuntoJugador = New System.Windows.Forms.TextBox()
        Me.TexCredito = New System.Windows.Forms.TextBox()
        Me.TexApuesta = New System.Windows.Forms.TextBox()
        Me._EtqApuesta_2 = New System.Windows.Forms.Label()
        Me._EtqApuesta_1 = New System.Windows.Forms.Label()
        Me.EtqPuntaje = New System.Windows.Forms.Label()
        Me.EtqJugada = New System.Windows.Forms.Label()
        Me.EtqGanador = New System.Windows.Forms.Label()
        Me.EtqBanca = New System.Windows.Forms.Label()
        Me.EtqJugador = New System.Windows.Forms.Label()
        Me.EtqCredito = New System.Windows.Forms.Label()
        Me._EtqApuesta_0 = New System.Windows.Forms.Label()
        Me.TexEstado = New System.Windows.Forms.TextBox()
        Me.DisMesa = New System.Windows.Forms.Panel()
        Me._CartaJugada1_12 = New System.Windows.Forms.PictureBox()
        Me._CartaBanca_11 = New System.Windows.Forms.PictureBox()
        Me.EtqMesaJugador2 = New System.Windows.Forms.Label()
        Me.EtqMesaJugador1 = New System.Windows.Forms.Label()
        Me._CartaJugada2_12 = New System.Windows.Forms.PictureBox()
        Me._CartaJugada2_11 = New System.Windows.Forms.PictureBox()
        Me._CartaJugada2_10 = New System.Windows.Forms.PictureBox()
        Me._CartaJugada2_9 = New System.Windows.Forms.PictureBox()
        Me._CartaJugada2_8 = New System.Windows.Forms.PictureBox()
        Me._CartaJugada2_7 = New System.Windows.Forms.PictureBox()
        Me._CartaJugada2_6 = New System.Windows.Forms.PictureBox()
        Me._CartaJugada2_5 = New System.Windows.Forms.PictureBox()
        Me._CartaJugada2_4 = New System.Windows.Forms.PictureBox()
        Me._CartaJugada2_3 = New System.Windows.Forms.PictureBox()
        Me._CartaJugada2_2 = New System.Windows.Forms.PictureBox()
        Me._CartaJugada2_1 = New System.Windows.Forms.PictureBox()
        Me._CartaJugada1_11 = New System.Windows.Forms.PictureBox()
        Me._CartaJugada1_10 = New System.Windows.Forms.PictureBox()
        Me._CartaJugada1_9 = New System.Windows.Forms.PictureBox()
        Me._CartaJugada1_8 = New System.Windows.Forms.PictureBox()
        Me._CartaJugada1_7 = New System.Windows.Forms.PictureBox()
        Me._CartaJugada1_6 = New System.Windows.Forms.PictureBox()
        Me._CartaJugada1_5 = New System.Windows.Forms.PictureBox()
        Me._CartaJugada1_4 = New System.Windows.Forms.PictureBox()
        Me._CartaJugada1_3 = New System.Windows.Forms.PictureBox()
        Me._CartaJugada1_2 = New System.Windows.Forms.PictureBox()
        Me._CartaJugada1_1 = New System.Windows.Forms.PictureBox()
        Me._CartaBanca_12 = New System.Windows.Forms.PictureBox()
        Me._CartaBanca_10 = New System.Windows.Forms.PictureBox()
        Me._CartaBanca_9 = New System.Windows.Forms.PictureBox()
        Me._CartaBanca_8 = New System.Windows.Forms.PictureBox()
        Me._CartaBanca_7 = New System.Windows.Forms.PictureBox()
        Me._CartaBanca_6 = New System.Windows.Forms.PictureBox()
        Me._CartaBanca_5 = New System.Windows.Forms.PictureBox()
        Me._CartaBanca_4 = New System.Windows.Forms.PictureBox()
        Me._CartaBanca_3 = New System.Windows.Forms.PictureBox()
        Me._CartaBanca_2 = New System.Windows.Forms.PictureBox()
        Me._CartaBanca_1 = New System.Windows.Forms.PictureBox()
        Me.CartaFondo = New System.Windows.Forms.PictureBox()
        Me.Imagen2 = New System.Windows.Forms.PictureBox()
        Me.EtqFecha = New System.Windows.Forms.Label()
        Me.EtqEstado = New System.Windows.Forms.Label()
        Me.CartaBanca = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(Me.components)
        Me.CartaJugada1 = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(Me.components)
        Me.CartaJugada2 = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(Me.components)
        Me.MenuCartaSonidoSi = New System.Windows.Forms.MenuItem()
        Me.MenuCartaSonidoNo = New System.Windows.Forms.MenuItem()
        Me.MenuCredito80 = New System.Windows.Forms.MenuItem()
        Me.MenuCredito120 = New System.Windows.Forms.MenuItem()
        Me.MenuCredito180 = New System.Windows.Forms.MenuItem()
        Me.MenuMultimediaVozSi = New System.Windows.Forms.MenuItem()
        Me.MenuMultimediaVozNo = New System.Windows.Forms.MenuItem()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuJuego = New System.Windows.Forms.MenuItem()
        Me.MenuNuevo = New System.Windows.Forms.MenuItem()
        Me.MenuFin = New System.Windows.Forms.MenuItem()
        Me.MenuCreditos = New System.Windows.Forms.MenuItem()
        Me.MenuMultimedia = New System.Windows.Forms.MenuItem()
        Me.MenuCarta = New System.Windows.Forms.MenuItem()
        Me.MenuVoz = New System.Windows.Forms.MenuItem()
        Me.MenuPuntaje = New System.Windows.Forms.MenuItem()
        Me.MenuSalir = New System.Windows.Forms.MenuItem()
        Me.MenuPantalla = New System.Windows.Forms.MenuItem()
        Me.MenuImagenFondo1 = New System.Windows.Forms.MenuItem()
        Me.MenuImagenFondo2 = New System.Windows.Forms.MenuItem()
        Me.MenuImagenFondo3 = New System.Windows.Forms.MenuItem()
        Me.MenuImagenArchivo = New System.Windows.Forms.MenuItem()
        Me.MenuLinea1 = New System.Windows.Forms.MenuItem()
        Me.MenuSinImagenFondo = New System.Windows.Forms.MenuItem()
        Me.MenuPrograma = New System.Windows.Forms.MenuItem()
        Me.MenuAyuda = New System.Windows.Forms.MenuItem()
        Me.MenuTelteRix = New System.Windows.Forms.MenuItem()
        Me.MenuDonacion = New System.Windows.Forms.MenuItem()
        Me.MenuLinea = New System.Windows.Forms.MenuItem()
        Me.MenuAcerca = New System.Windows.Forms.MenuItem()
        Me.BtnPedir = New System.Windows.Forms.Button()
        Me.BtnApostar = New System.Windows.Forms.Button()
        Me.BtnSeguro = New System.Windows.Forms.Button()
        Me.BtnDetener = New System.Windows.Forms.Button()
        Me.BtnApuestaDoble = New System.Windows.Forms.Button()
        Me.BtnPar = New System.Windows.Forms.Button()
        Me.BtnJugador = New System.Windows.Forms.Button()
        Me.ImagenJugadorPC = New System.Windows.Forms.PictureBox()
        Me.Ayuda = New System.Windows.Forms.HelpProvider()
        Me.TexURL = New System.Windows.Forms.TextBox()
        Me.BtnTTVolver = New System.Windows.Forms.Button()
        Me.WebPropaganda = New AxSHDocVw.AxWebBrowser()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.Temporizador = New System.Windows.Forms.Timer(Me.components)
        Me.DisJuego.SuspendLayout()
        Me.DisMesa.SuspendLayout()
        CType(Me._CartaJugada1_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._CartaBanca_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._CartaJugada2_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._CartaJugada2_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._CartaJugada2_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._CartaJugada2_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._CartaJugada2_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._CartaJugada2_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._CartaJugada2_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._CartaJugada2_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._CartaJugada2_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._CartaJugada2_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._CartaJugada2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._CartaJugada2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._CartaJugada1_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._CartaJugada1_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._CartaJugada1_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._CartaJugada1_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._CartaJugada1_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._CartaJugada1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._CartaJugada1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._CartaJugada1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._CartaJugada1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._CartaJugada1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._CartaJugada1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._CartaBanca_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._CartaBanca_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._CartaBanca_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._CartaBanca_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._CartaBanca_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._CartaBanca_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._CartaBanca_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._CartaBanca_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._CartaBanca_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._CartaBanca_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._CartaBanca_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CartaFondo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Imagen2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CartaBanca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CartaJugada1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CartaJugada2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImagenJugadorPC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WebPropaganda, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DisJuego
        '
        Me.DisJuego.BackColor = System.Drawing.Color.Transparent
        Me.DisJuego.Controls.Add(Me.TexPuntaje)
        Me.DisJuego.Controls.Add(Me.TexJugada)
        Me.DisJuego.Controls.Add(Me.TexApuestaSeguro)
        Me.DisJuego.Controls.Add(Me.TexPuntoJugadorPar)
        Me.DisJuego.Controls.Add(Me.TexGanador)
        Me.DisJuego.Controls.Add(Me.TexApuestaPar)
        Me.DisJuego.Controls.Add(Me.TexPuntoBanca)
        Me.DisJuego.Controls.Add(Me.TexPuntoJugador)
        Me.DisJuego.Controls.Add(Me.TexCredito)
        Me.DisJuego.Controls.Add(Me.TexApuesta)
        Me.DisJuego.Controls.Add(Me._EtqApuesta_2)
        Me.DisJuego.Controls.Add(Me._EtqApuesta_1)
        Me.DisJuego.Controls.Add(Me.EtqPuntaje)
        Me.DisJuego.Controls.Add(Me.EtqJugada)
        Me.DisJuego.Controls.Add(Me.EtqGanador)
        Me.DisJuego.Controls.Add(Me.EtqBanca)
        Me.DisJuego.Controls.Add(Me.EtqJugador)
        Me.DisJuego.Controls.Add(Me.EtqCredito)
        Me.DisJuego.Controls.Add(Me._EtqApuesta_0)
        Me.DisJuego.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisJuego.ForeColor = System.Drawing.Color.White
        Me.DisJuego.Location = New System.Drawing.Point(584, 136)
        Me.DisJuego.Name = "DisJuego"
        Me.DisJuego.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisJuego.Size = New System.Drawing.Size(177, 229)
        Me.DisJuego.TabIndex = 2
        Me.DisJuego.TabStop = False
        Me.DisJuego.Text = "Juego"
        '
        'TexPuntaje
        '
        Me.TexPuntaje.AcceptsReturn = True
        Me.TexPuntaje.BackColor = System.Drawing.SystemColors.Window
        Me.TexPuntaje.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexPuntaje.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexPuntaje.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexPuntaje.Location = New System.Drawing.Point(56, 168)
        Me.TexPuntaje.MaxLength = 0
        Me.TexPuntaje.Name = "TexPuntaje"
        Me.TexPuntaje.ReadOnly = True
        Me.TexPuntaje.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexPuntaje.Size = New System.Drawing.Size(113, 20)
        Me.TexPuntaje.TabIndex = 51
        Me.TexPuntaje.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexJugada
        '
        Me.TexJugada.AcceptsReturn = True
        Me.TexJugada.BackColor = System.Drawing.SystemColors.Window
        Me.TexJugada.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexJugada.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexJugada.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TexJugada.Location = New System.Drawing.Point(64, 32)
        Me.TexJugada.MaxLength = 0
        Me.TexJugada.Name = "TexJugada"
        Me.TexJugada.ReadOnly = True
        Me.TexJugada.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexJugada.Size = New System.Drawing.Size(49, 26)
        Me.TexJugada.TabIndex = 49
        Me.TexJugada.Text = "0"
        Me.TexJugada.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TexApuestaSeguro
        '
        Me.TexApuestaSeguro.AcceptsReturn = True
        Me.TexApuestaSeguro.BackColor = System.Drawing.SystemColors.Window
        Me.TexApuestaSeguro.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexApuestaSeguro.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexApuestaSeguro.ForeColor = System.Drawing.Color.Red
        Me.TexApuestaSeguro.Location = New System.Drawing.Point(64, 80)
        Me.TexApuestaSeguro.MaxLength = 0
        Me.TexApuestaSeguro.Name = "TexApuestaSeguro"
        Me.TexApuestaSeguro.ReadOnly = True
        Me.TexApuestaSeguro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexApuestaSeguro.Size = New System.Drawing.Size(49, 26)
        Me.TexApuestaSeguro.TabIndex = 48
        Me.TexApuestaSeguro.Text = "0"
        Me.TexApuestaSeguro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TexPuntoJugadorPar
        '
        Me.TexPuntoJugadorPar.AcceptsReturn = True
        Me.TexPuntoJugadorPar.BackColor = System.Drawing.SystemColors.Window
        Me.TexPuntoJugadorPar.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexPuntoJugadorPar.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexPuntoJugadorPar.ForeColor = System.Drawing.Color.Blue
        Me.TexPuntoJugadorPar.Location = New System.Drawing.Point(112, 128)
        Me.TexPuntoJugadorPar.MaxLength = 0
        Me.TexPuntoJugadorPar.Name = "TexPuntoJugadorPar"
        Me.TexPuntoJugadorPar.ReadOnly = True
        Me.TexPuntoJugadorPar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexPuntoJugadorPar.Size = New System.Drawing.Size(57, 26)
        Me.TexPuntoJugadorPar.TabIndex = 45
        Me.TexPuntoJugadorPar.Text = "0"
        Me.TexPuntoJugadorPar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TexGanador
        '
        Me.TexGanador.AcceptsReturn = True
        Me.TexGanador.BackColor = System.Drawing.SystemColors.Window
        Me.TexGanador.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexGanador.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexGanador.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexGanador.Location = New System.Drawing.Point(64, 200)
        Me.TexGanador.MaxLength = 0
        Me.TexGanador.Name = "TexGanador"
        Me.TexGanador.ReadOnly = True
        Me.TexGanador.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexGanador.Size = New System.Drawing.Size(105, 20)
        Me.TexGanador.TabIndex = 43
        Me.TexGanador.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexApuestaPar
        '
        Me.TexApuestaPar.AcceptsReturn = True
        Me.TexApuestaPar.BackColor = System.Drawing.SystemColors.Window
        Me.TexApuestaPar.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexApuestaPar.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexApuestaPar.ForeColor = System.Drawing.Color.Red
        Me.TexApuestaPar.Location = New System.Drawing.Point(120, 80)
        Me.TexApuestaPar.MaxLength = 0
        Me.TexApuestaPar.Name = "TexApuestaPar"
        Me.TexApuestaPar.ReadOnly = True
        Me.TexApuestaPar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexApuestaPar.Size = New System.Drawing.Size(49, 26)
        Me.TexApuestaPar.TabIndex = 42
        Me.TexApuestaPar.Text = "0"
        Me.TexApuestaPar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TexPuntoBanca
        '
        Me.TexPuntoBanca.AcceptsReturn = True
        Me.TexPuntoBanca.BackColor = System.Drawing.SystemColors.Window
        Me.TexPuntoBanca.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexPuntoBanca.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexPuntoBanca.ForeColor = System.Drawing.Color.Blue
        Me.TexPuntoBanca.Location = New System.Drawing.Point(120, 32)
        Me.TexPuntoBanca.MaxLength = 0
        Me.TexPuntoBanca.Name = "TexPuntoBanca"
        Me.TexPuntoBanca.ReadOnly = True
        Me.TexPuntoBanca.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexPuntoBanca.Size = New System.Drawing.Size(49, 26)
        Me.TexPuntoBanca.TabIndex = 41
        Me.TexPuntoBanca.Text = "0"
        Me.TexPuntoBanca.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TexPuntoJugador
        '
        Me.TexPuntoJugador.AcceptsReturn = True
        Me.TexPuntoJugador.BackColor = System.Drawing.SystemColors.Window
        Me.TexPuntoJugador.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexPuntoJugador.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexPuntoJugador.ForeColor = System.Drawing.Color.Blue
        Me.TexPuntoJugador.Location = New System.Drawing.Point(8, 128)
        Me.TexPuntoJugador.MaxLength = 0
        Me.TexPuntoJugador.Name = "TexPuntoJugador"
        Me.TexPuntoJugador.ReadOnly = True
        Me.TexPuntoJugador.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexPuntoJugador.Size = New System.Drawing.Size(57, 26)
        Me.TexPuntoJugador.TabIndex = 40
        Me.TexPuntoJugador.Text = "0"
        Me.TexPuntoJugador.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TexCredito
        '
        Me.TexCredito.AcceptsReturn = True
        Me.TexCredito.BackColor = System.Drawing.SystemColors.Window
        Me.TexCredito.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexCredito.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexCredito.ForeColor = System.Drawing.Color.Red
        Me.TexCredito.Location = New System.Drawing.Point(8, 32)
        Me.TexCredito.MaxLength = 0
        Me.TexCredito.Name = "TexCredito"
        Me.TexCredito.ReadOnly = True
        Me.TexCredito.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexCredito.Size = New System.Drawing.Size(49, 26)
        Me.TexCredito.TabIndex = 6
        Me.TexCredito.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TexApuesta
        '
        Me.TexApuesta.AcceptsReturn = True
        Me.TexApuesta.BackColor = System.Drawing.SystemColors.Window
        Me.TexApuesta.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexApuesta.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexApuesta.ForeColor = System.Drawing.Color.Red
        Me.TexApuesta.Location = New System.Drawing.Point(8, 80)
        Me.TexApuesta.MaxLength = 0
        Me.TexApuesta.Name = "TexApuesta"
        Me.TexApuesta.ReadOnly = True
        Me.TexApuesta.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexApuesta.Size = New System.Drawing.Size(49, 26)
        Me.TexApuesta.TabIndex = 5
        Me.TexApuesta.Text = "0"
        Me.TexApuesta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_EtqApuesta_2
        '
        Me._EtqApuesta_2.AutoSize = True
        Me._EtqApuesta_2.BackColor = System.Drawing.Color.Transparent
        Me._EtqApuesta_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._EtqApuesta_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._EtqApuesta_2.ForeColor = System.Drawing.Color.White
        Me._EtqApuesta_2.Location = New System.Drawing.Point(136, 64)
        Me._EtqApuesta_2.Name = "_EtqApuesta_2"
        Me._EtqApuesta_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._EtqApuesta_2.Size = New System.Drawing.Size(37, 14)
        Me._EtqApuesta_2.TabIndex = 54
        Me._EtqApuesta_2.Text = "A. Par"
        '
        '_EtqApuesta_1
        '
        Me._EtqApuesta_1.AutoSize = True
        Me._EtqApuesta_1.BackColor = System.Drawing.Color.Transparent
        Me._EtqApuesta_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._EtqApuesta_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._EtqApuesta_1.ForeColor = System.Drawing.Color.White
        Me._EtqApuesta_1.Location = New System.Drawing.Point(64, 64)
        Me._EtqApuesta_1.Name = "_EtqApuesta_1"
        Me._EtqApuesta_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._EtqApuesta_1.Size = New System.Drawing.Size(56, 14)
        Me._EtqApuesta_1.TabIndex = 53
        Me._EtqApuesta_1.Text = "A. Seguro"
        '
        'EtqPuntaje
        '
        Me.EtqPuntaje.AutoSize = True
        Me.EtqPuntaje.BackColor = System.Drawing.Color.Transparent
        Me.EtqPuntaje.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtqPuntaje.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtqPuntaje.ForeColor = System.Drawing.Color.White
        Me.EtqPuntaje.Location = New System.Drawing.Point(8, 168)
        Me.EtqPuntaje.Name = "EtqPuntaje"
        Me.EtqPuntaje.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtqPuntaje.Size = New System.Drawing.Size(48, 14)
        Me.EtqPuntaje.TabIndex = 52
        Me.EtqPuntaje.Text = "Puntaje :"
        '
        'EtqJugada
        '
        Me.EtqJugada.AutoSize = True
        Me.EtqJugada.BackColor = System.Drawing.Color.Transparent
        Me.EtqJugada.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtqJugada.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtqJugada.ForeColor = System.Drawing.Color.White
        Me.EtqJugada.Location = New System.Drawing.Point(64, 16)
        Me.EtqJugada.Name = "EtqJugada"
        Me.EtqJugada.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtqJugada.Size = New System.Drawing.Size(42, 14)
        Me.EtqJugada.TabIndex = 50
        Me.EtqJugada.Text = "Jugada"
        '
        'EtqGanador
        '
        Me.EtqGanador.AutoSize = True
        Me.EtqGanador.BackColor = System.Drawing.Color.Transparent
        Me.EtqGanador.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtqGanador.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtqGanador.ForeColor = System.Drawing.Color.White
        Me.EtqGanador.Location = New System.Drawing.Point(8, 200)
        Me.EtqGanador.Name = "EtqGanador"
        Me.EtqGanador.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtqGanador.Size = New System.Drawing.Size(55, 14)
        Me.EtqGanador.TabIndex = 44
        Me.EtqGanador.Text = "Ganador :"
        '
        'EtqBanca
        '
        Me.EtqBanca.AutoSize = True
        Me.EtqBanca.BackColor = System.Drawing.Color.Transparent
        Me.EtqBanca.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtqBanca.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtqBanca.ForeColor = System.Drawing.Color.White
        Me.EtqBanca.Location = New System.Drawing.Point(120, 16)
        Me.EtqBanca.Name = "EtqBanca"
        Me.EtqBanca.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtqBanca.Size = New System.Drawing.Size(49, 14)
        Me.EtqBanca.TabIndex = 9
        Me.EtqBanca.Text = "T. Banca"
        '
        'EtqJugador
        '
        Me.EtqJugador.AutoSize = True
        Me.EtqJugador.BackColor = System.Drawing.Color.Transparent
        Me.EtqJugador.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtqJugador.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtqJugador.ForeColor = System.Drawing.Color.White
        Me.EtqJugador.Location = New System.Drawing.Point(8, 112)
        Me.EtqJugador.Name = "EtqJugador"
        Me.EtqJugador.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtqJugador.Size = New System.Drawing.Size(0, 14)
        Me.EtqJugador.TabIndex = 7
        '
        'EtqCredito
        '
        Me.EtqCredito.AutoSize = True
        Me.EtqCredito.BackColor = System.Drawing.Color.Transparent
        Me.EtqCredito.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtqCredito.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtqCredito.ForeColor = System.Drawing.Color.White
        Me.EtqCredito.Location = New System.Drawing.Point(8, 16)
        Me.EtqCredito.Name = "EtqCredito"
        Me.EtqCredito.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtqCredito.Size = New System.Drawing.Size(41, 14)
        Me.EtqCredito.TabIndex = 4
        Me.EtqCredito.Text = "Crédito"
        '
        '_EtqApuesta_0
        '
        Me._EtqApuesta_0.AutoSize = True
        Me._EtqApuesta_0.BackColor = System.Drawing.Color.Transparent
        Me._EtqApuesta_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._EtqApuesta_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._EtqApuesta_0.ForeColor = System.Drawing.Color.White
        Me._EtqApuesta_0.Location = New System.Drawing.Point(8, 64)
        Me._EtqApuesta_0.Name = "_EtqApuesta_0"
        Me._EtqApuesta_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._EtqApuesta_0.Size = New System.Drawing.Size(48, 14)
        Me._EtqApuesta_0.TabIndex = 3
        Me._EtqApuesta_0.Text = "Apuesta"
        '
        'TexEstado
        '
        Me.TexEstado.AcceptsReturn = True
        Me.TexEstado.BackColor = System.Drawing.SystemColors.Window
        Me.TexEstado.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexEstado.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexEstado.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexEstado.Location = New System.Drawing.Point(16, 472)
        Me.TexEstado.MaxLength = 0
        Me.TexEstado.Name = "TexEstado"
        Me.TexEstado.ReadOnly = True
        Me.TexEstado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexEstado.Size = New System.Drawing.Size(537, 20)
        Me.TexEstado.TabIndex = 100
        '
        'DisMesa
        '
        Me.DisMesa.BackColor = System.Drawing.Color.Transparent
        Me.DisMesa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DisMesa.Controls.Add(Me._CartaJugada1_12)
        Me.DisMesa.Controls.Add(Me._CartaBanca_11)
        Me.DisMesa.Controls.Add(Me.EtqMesaJugador2)
        Me.DisMesa.Controls.Add(Me.EtqMesaJugador1)
        Me.DisMesa.Controls.Add(Me._CartaJugada2_12)
        Me.DisMesa.Controls.Add(Me._CartaJugada2_11)
        Me.DisMesa.Controls.Add(Me._CartaJugada2_10)
        Me.DisMesa.Controls.Add(Me._CartaJugada2_9)
        Me.DisMesa.Controls.Add(Me._CartaJugada2_8)
        Me.DisMesa.Controls.Add(Me._CartaJugada2_7)
        Me.DisMesa.Controls.Add(Me._CartaJugada2_6)
        Me.DisMesa.Controls.Add(Me._CartaJugada2_5)
        Me.DisMesa.Controls.Add(Me._CartaJugada2_4)
        Me.DisMesa.Controls.Add(Me._CartaJugada2_3)
        Me.DisMesa.Controls.Add(Me._CartaJugada2_2)
        Me.DisMesa.Controls.Add(Me._CartaJugada2_1)
        Me.DisMesa.Controls.Add(Me._CartaJugada1_11)
        Me.DisMesa.Controls.Add(Me._CartaJugada1_10)
        Me.DisMesa.Controls.Add(Me._CartaJugada1_9)
        Me.DisMesa.Controls.Add(Me._CartaJugada1_8)
        Me.DisMesa.Controls.Add(Me._CartaJugada1_7)
        Me.DisMesa.Controls.Add(Me._CartaJugada1_6)
        Me.DisMesa.Controls.Add(Me._CartaJugada1_5)
        Me.DisMesa.Controls.Add(Me._CartaJugada1_4)
        Me.DisMesa.Controls.Add(Me._CartaJugada1_3)
        Me.DisMesa.Controls.Add(Me._CartaJugada1_2)
        Me.DisMesa.Controls.Add(Me._CartaJugada1_1)
        Me.DisMesa.Controls.Add(Me._CartaBanca_12)
        Me.DisMesa.Controls.Add(Me._CartaBanca_10)
        Me.DisMesa.Controls.Add(Me._CartaBanca_9)
        Me.DisMesa.Controls.Add(Me._CartaBanca_8)
        Me.DisMesa.Controls.Add(Me._CartaBanca_7)
        Me.DisMesa.Controls.Add(Me._CartaBanca_6)
        Me.DisMesa.Controls.Add(Me._CartaBanca_5)
        Me.DisMesa.Controls.Add(Me._CartaBanca_4)
        Me.DisMesa.Controls.Add(Me._CartaBanca_3)
        Me.DisMesa.Controls.Add(Me._CartaBanca_2)
        Me.DisMesa.Controls.Add(Me._CartaBanca_1)
        Me.DisMesa.Controls.Add(Me.CartaFondo)
        Me.DisMesa.Controls.Add(Me.Imagen2)
        Me.DisMesa.Cursor = System.Windows.Forms.Cursors.Default
        Me.DisMesa.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisMesa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisMesa.Location = New System.Drawing.Point(8, 64)
        Me.DisMesa.Name = "DisMesa"
        Me.DisMesa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisMesa.Size = New System.Drawing.Size(569, 377)
        Me.DisMesa.TabIndex = 0
        '
        '_CartaJugada1_12
        '
        Me._CartaJugada1_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaJugada1.SetIndex(Me._CartaJugada1_12, CType(12, Short))
        Me._CartaJugada1_12.Location = New System.Drawing.Point(184, 232)
        Me._CartaJugada1_12.Name = "_CartaJugada1_12"
        Me._CartaJugada1_12.Size = New System.Drawing.Size(94, 131)
        Me._CartaJugada1_12.TabIndex = 0
        Me._CartaJugada1_12.TabStop = False
        Me._CartaJugada1_12.Visible = False
        '
        '_CartaBanca_11
        '
        Me._CartaBanca_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaBanca.SetIndex(Me._CartaBanca_11, CType(11, Short))
        Me._CartaBanca_11.Location = New System.Drawing.Point(384, 56)
        Me._CartaBanca_11.Name = "_CartaBanca_11"
        Me._CartaBanca_11.Size = New System.Drawing.Size(94, 131)
        Me._CartaBanca_11.TabIndex = 1
        Me._CartaBanca_11.TabStop = False
        Me._CartaBanca_11.Visible = False
        '
        'EtqMesaJugador2
        '
        Me.EtqMesaJugador2.AutoSize = True
        Me.EtqMesaJugador2.BackColor = System.Drawing.Color.Transparent
        Me.EtqMesaJugador2.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtqMesaJugador2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtqMesaJugador2.ForeColor = System.Drawing.Color.Green
        Me.EtqMesaJugador2.Location = New System.Drawing.Point(347, 214)
        Me.EtqMesaJugador2.Name = "EtqMesaJugador2"
        Me.EtqMesaJugador2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtqMesaJugador2.Size = New System.Drawing.Size(0, 14)
        Me.EtqMesaJugador2.TabIndex = 47
        '
        'EtqMesaJugador1
        '
        Me.EtqMesaJugador1.AutoSize = True
        Me.EtqMesaJugador1.BackColor = System.Drawing.Color.Green
        Me.EtqMesaJugador1.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtqMesaJugador1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtqMesaJugador1.ForeColor = System.Drawing.Color.LawnGreen
        Me.EtqMesaJugador1.Location = New System.Drawing.Point(64, 213)
        Me.EtqMesaJugador1.Name = "EtqMesaJugador1"
        Me.EtqMesaJugador1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtqMesaJugador1.Size = New System.Drawing.Size(0, 14)
        Me.EtqMesaJugador1.TabIndex = 46
        '
        '_CartaJugada2_12
        '
        Me._CartaJugada2_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaJugada2.SetIndex(Me._CartaJugada2_12, CType(12, Short))
        Me._CartaJugada2_12.Location = New System.Drawing.Point(464, 232)
        Me._CartaJugada2_12.Name = "_CartaJugada2_12"
        Me._CartaJugada2_12.Size = New System.Drawing.Size(94, 131)
        Me._CartaJugada2_12.TabIndex = 48
        Me._CartaJugada2_12.TabStop = False
        Me._CartaJugada2_12.Visible = False
        '
        '_CartaJugada2_11
        '
        Me._CartaJugada2_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaJugada2.SetIndex(Me._CartaJugada2_11, CType(11, Short))
        Me._CartaJugada2_11.Location = New System.Drawing.Point(448, 232)
        Me._CartaJugada2_11.Name = "_CartaJugada2_11"
        Me._CartaJugada2_11.Size = New System.Drawing.Size(94, 131)
        Me._CartaJugada2_11.TabIndex = 49
        Me._CartaJugada2_11.TabStop = False
        Me._CartaJugada2_11.Visible = False
        '
        '_CartaJugada2_10
        '
        Me._CartaJugada2_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaJugada2.SetIndex(Me._CartaJugada2_10, CType(10, Short))
        Me._CartaJugada2_10.Location = New System.Drawing.Point(432, 232)
        Me._CartaJugada2_10.Name = "_CartaJugada2_10"
        Me._CartaJugada2_10.Size = New System.Drawing.Size(94, 131)
        Me._CartaJugada2_10.TabIndex = 50
        Me._CartaJugada2_10.TabStop = False
        Me._CartaJugada2_10.Visible = False
        '
        '_CartaJugada2_9
        '
        Me._CartaJugada2_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaJugada2.SetIndex(Me._CartaJugada2_9, CType(9, Short))
        Me._CartaJugada2_9.Location = New System.Drawing.Point(416, 232)
        Me._CartaJugada2_9.Name = "_CartaJugada2_9"
        Me._CartaJugada2_9.Size = New System.Drawing.Size(94, 131)
        Me._CartaJugada2_9.TabIndex = 51
        Me._CartaJugada2_9.TabStop = False
        Me._CartaJugada2_9.Visible = False
        '
        '_CartaJugada2_8
        '
        Me._CartaJugada2_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaJugada2.SetIndex(Me._CartaJugada2_8, CType(8, Short))
        Me._CartaJugada2_8.Location = New System.Drawing.Point(400, 232)
        Me._CartaJugada2_8.Name = "_CartaJugada2_8"
        Me._CartaJugada2_8.Size = New System.Drawing.Size(94, 131)
        Me._CartaJugada2_8.TabIndex = 52
        Me._CartaJugada2_8.TabStop = False
        Me._CartaJugada2_8.Visible = False
        '
        '_CartaJugada2_7
        '
        Me._CartaJugada2_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaJugada2.SetIndex(Me._CartaJugada2_7, CType(7, Short))
        Me._CartaJugada2_7.Location = New System.Drawing.Point(384, 232)
        Me._CartaJugada2_7.Name = "_CartaJugada2_7"
        Me._CartaJugada2_7.Size = New System.Drawing.Size(94, 131)
        Me._CartaJugada2_7.TabIndex = 53
        Me._CartaJugada2_7.TabStop = False
        Me._CartaJugada2_7.Visible = False
        '
        '_CartaJugada2_6
        '
        Me._CartaJugada2_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaJugada2.SetIndex(Me._CartaJugada2_6, CType(6, Short))
        Me._CartaJugada2_6.Location = New System.Drawing.Point(368, 232)
        Me._CartaJugada2_6.Name = "_CartaJugada2_6"
        Me._CartaJugada2_6.Size = New System.Drawing.Size(94, 131)
        Me._CartaJugada2_6.TabIndex = 54
        Me._CartaJugada2_6.TabStop = False
        Me._CartaJugada2_6.Visible = False
        '
        '_CartaJugada2_5
        '
        Me._CartaJugada2_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaJugada2.SetIndex(Me._CartaJugada2_5, CType(5, Short))
        Me._CartaJugada2_5.Location = New System.Drawing.Point(352, 232)
        Me._CartaJugada2_5.Name = "_CartaJugada2_5"
        Me._CartaJugada2_5.Size = New System.Drawing.Size(94, 131)
        Me._CartaJugada2_5.TabIndex = 55
        Me._CartaJugada2_5.TabStop = False
        Me._CartaJugada2_5.Visible = False
        '
        '_CartaJugada2_4
        '
        Me._CartaJugada2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaJugada2.SetIndex(Me._CartaJugada2_4, CType(4, Short))
        Me._CartaJugada2_4.Location = New System.Drawing.Point(336, 232)
        Me._CartaJugada2_4.Name = "_CartaJugada2_4"
        Me._CartaJugada2_4.Size = New System.Drawing.Size(94, 131)
        Me._CartaJugada2_4.TabIndex = 56
        Me._CartaJugada2_4.TabStop = False
        Me._CartaJugada2_4.Visible = False
        '
        '_CartaJugada2_3
        '
        Me._CartaJugada2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaJugada2.SetIndex(Me._CartaJugada2_3, CType(3, Short))
        Me._CartaJugada2_3.Location = New System.Drawing.Point(320, 232)
        Me._CartaJugada2_3.Name = "_CartaJugada2_3"
        Me._CartaJugada2_3.Size = New System.Drawing.Size(94, 131)
        Me._CartaJugada2_3.TabIndex = 57
        Me._CartaJugada2_3.TabStop = False
        Me._CartaJugada2_3.Visible = False
        '
        '_CartaJugada2_2
        '
        Me._CartaJugada2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaJugada2.SetIndex(Me._CartaJugada2_2, CType(2, Short))
        Me._CartaJugada2_2.Location = New System.Drawing.Point(304, 232)
        Me._CartaJugada2_2.Name = "_CartaJugada2_2"
        Me._CartaJugada2_2.Size = New System.Drawing.Size(94, 131)
        Me._CartaJugada2_2.TabIndex = 58
        Me._CartaJugada2_2.TabStop = False
        Me._CartaJugada2_2.Visible = False
        '
        '_CartaJugada2_1
        '
        Me._CartaJugada2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaJugada2.SetIndex(Me._CartaJugada2_1, CType(1, Short))
        Me._CartaJugada2_1.Location = New System.Drawing.Point(288, 232)
        Me._CartaJugada2_1.Name = "_CartaJugada2_1"
        Me._CartaJugada2_1.Size = New System.Drawing.Size(94, 131)
        Me._CartaJugada2_1.TabIndex = 59
        Me._CartaJugada2_1.TabStop = False
        Me._CartaJugada2_1.Visible = False
        '
        '_CartaJugada1_11
        '
        Me._CartaJugada1_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaJugada1.SetIndex(Me._CartaJugada1_11, CType(11, Short))
        Me._CartaJugada1_11.Location = New System.Drawing.Point(168, 232)
        Me._CartaJugada1_11.Name = "_CartaJugada1_11"
        Me._CartaJugada1_11.Size = New System.Drawing.Size(94, 131)
        Me._CartaJugada1_11.TabIndex = 60
        Me._CartaJugada1_11.TabStop = False
        Me._CartaJugada1_11.Visible = False
        '
        '_CartaJugada1_10
        '
        Me._CartaJugada1_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaJugada1.SetIndex(Me._CartaJugada1_10, CType(10, Short))
        Me._CartaJugada1_10.Location = New System.Drawing.Point(152, 232)
        Me._CartaJugada1_10.Name = "_CartaJugada1_10"
        Me._CartaJugada1_10.Size = New System.Drawing.Size(94, 131)
        Me._CartaJugada1_10.TabIndex = 61
        Me._CartaJugada1_10.TabStop = False
        Me._CartaJugada1_10.Visible = False
        '
        '_CartaJugada1_9
        '
        Me._CartaJugada1_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaJugada1.SetIndex(Me._CartaJugada1_9, CType(9, Short))
        Me._CartaJugada1_9.Location = New System.Drawing.Point(136, 232)
        Me._CartaJugada1_9.Name = "_CartaJugada1_9"
        Me._CartaJugada1_9.Size = New System.Drawing.Size(94, 131)
        Me._CartaJugada1_9.TabIndex = 62
        Me._CartaJugada1_9.TabStop = False
        Me._CartaJugada1_9.Visible = False
        '
        '_CartaJugada1_8
        '
        Me._CartaJugada1_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaJugada1.SetIndex(Me._CartaJugada1_8, CType(8, Short))
        Me._CartaJugada1_8.Location = New System.Drawing.Point(120, 232)
        Me._CartaJugada1_8.Name = "_CartaJugada1_8"
        Me._CartaJugada1_8.Size = New System.Drawing.Size(94, 131)
        Me._CartaJugada1_8.TabIndex = 63
        Me._CartaJugada1_8.TabStop = False
        Me._CartaJugada1_8.Visible = False
        '
        '_CartaJugada1_7
        '
        Me._CartaJugada1_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaJugada1.SetIndex(Me._CartaJugada1_7, CType(7, Short))
        Me._CartaJugada1_7.Location = New System.Drawing.Point(104, 232)
        Me._CartaJugada1_7.Name = "_CartaJugada1_7"
        Me._CartaJugada1_7.Size = New System.Drawing.Size(94, 131)
        Me._CartaJugada1_7.TabIndex = 64
        Me._CartaJugada1_7.TabStop = False
        Me._CartaJugada1_7.Visible = False
        '
        '_CartaJugada1_6
        '
        Me._CartaJugada1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaJugada1.SetIndex(Me._CartaJugada1_6, CType(6, Short))
        Me._CartaJugada1_6.Location = New System.Drawing.Point(88, 232)
        Me._CartaJugada1_6.Name = "_CartaJugada1_6"
        Me._CartaJugada1_6.Size = New System.Drawing.Size(94, 131)
        Me._CartaJugada1_6.TabIndex = 65
        Me._CartaJugada1_6.TabStop = False
        Me._CartaJugada1_6.Visible = False
        '
        '_CartaJugada1_5
        '
        Me._CartaJugada1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaJugada1.SetIndex(Me._CartaJugada1_5, CType(5, Short))
        Me._CartaJugada1_5.Location = New System.Drawing.Point(72, 232)
        Me._CartaJugada1_5.Name = "_CartaJugada1_5"
        Me._CartaJugada1_5.Size = New System.Drawing.Size(94, 131)
        Me._CartaJugada1_5.TabIndex = 66
        Me._CartaJugada1_5.TabStop = False
        Me._CartaJugada1_5.Visible = False
        '
        '_CartaJugada1_4
        '
        Me._CartaJugada1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaJugada1.SetIndex(Me._CartaJugada1_4, CType(4, Short))
        Me._CartaJugada1_4.Location = New System.Drawing.Point(56, 232)
        Me._CartaJugada1_4.Name = "_CartaJugada1_4"
        Me._CartaJugada1_4.Size = New System.Drawing.Size(94, 131)
        Me._CartaJugada1_4.TabIndex = 67
        Me._CartaJugada1_4.TabStop = False
        Me._CartaJugada1_4.Visible = False
        '
        '_CartaJugada1_3
        '
        Me._CartaJugada1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaJugada1.SetIndex(Me._CartaJugada1_3, CType(3, Short))
        Me._CartaJugada1_3.Location = New System.Drawing.Point(40, 232)
        Me._CartaJugada1_3.Name = "_CartaJugada1_3"
        Me._CartaJugada1_3.Size = New System.Drawing.Size(94, 131)
        Me._CartaJugada1_3.TabIndex = 68
        Me._CartaJugada1_3.TabStop = False
        Me._CartaJugada1_3.Visible = False
        '
        '_CartaJugada1_2
        '
        Me._CartaJugada1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaJugada1.SetIndex(Me._CartaJugada1_2, CType(2, Short))
        Me._CartaJugada1_2.Location = New System.Drawing.Point(24, 232)
        Me._CartaJugada1_2.Name = "_CartaJugada1_2"
        Me._CartaJugada1_2.Size = New System.Drawing.Size(94, 131)
        Me._CartaJugada1_2.TabIndex = 69
        Me._CartaJugada1_2.TabStop = False
        Me._CartaJugada1_2.Visible = False
        '
        '_CartaJugada1_1
        '
        Me._CartaJugada1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaJugada1.SetIndex(Me._CartaJugada1_1, CType(1, Short))
        Me._CartaJugada1_1.Location = New System.Drawing.Point(8, 232)
        Me._CartaJugada1_1.Name = "_CartaJugada1_1"
        Me._CartaJugada1_1.Size = New System.Drawing.Size(94, 131)
        Me._CartaJugada1_1.TabIndex = 70
        Me._CartaJugada1_1.TabStop = False
        Me._CartaJugada1_1.Visible = False
        '
        '_CartaBanca_12
        '
        Me._CartaBanca_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaBanca.SetIndex(Me._CartaBanca_12, CType(12, Short))
        Me._CartaBanca_12.Location = New System.Drawing.Point(408, 56)
        Me._CartaBanca_12.Name = "_CartaBanca_12"
        Me._CartaBanca_12.Size = New System.Drawing.Size(94, 131)
        Me._CartaBanca_12.TabIndex = 71
        Me._CartaBanca_12.TabStop = False
        Me._CartaBanca_12.Visible = False
        '
        '_CartaBanca_10
        '
        Me._CartaBanca_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaBanca.SetIndex(Me._CartaBanca_10, CType(10, Short))
        Me._CartaBanca_10.Location = New System.Drawing.Point(360, 56)
        Me._CartaBanca_10.Name = "_CartaBanca_10"
        Me._CartaBanca_10.Size = New System.Drawing.Size(94, 131)
        Me._CartaBanca_10.TabIndex = 72
        Me._CartaBanca_10.TabStop = False
        Me._CartaBanca_10.Visible = False
        '
        '_CartaBanca_9
        '
        Me._CartaBanca_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaBanca.SetIndex(Me._CartaBanca_9, CType(9, Short))
        Me._CartaBanca_9.Location = New System.Drawing.Point(336, 56)
        Me._CartaBanca_9.Name = "_CartaBanca_9"
        Me._CartaBanca_9.Size = New System.Drawing.Size(94, 131)
        Me._CartaBanca_9.TabIndex = 73
        Me._CartaBanca_9.TabStop = False
        Me._CartaBanca_9.Visible = False
        '
        '_CartaBanca_8
        '
        Me._CartaBanca_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaBanca.SetIndex(Me._CartaBanca_8, CType(8, Short))
        Me._CartaBanca_8.Location = New System.Drawing.Point(312, 56)
        Me._CartaBanca_8.Name = "_CartaBanca_8"
        Me._CartaBanca_8.Size = New System.Drawing.Size(94, 131)
        Me._CartaBanca_8.TabIndex = 74
        Me._CartaBanca_8.TabStop = False
        Me._CartaBanca_8.Visible = False
        '
        '_CartaBanca_7
        '
        Me._CartaBanca_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaBanca.SetIndex(Me._CartaBanca_7, CType(7, Short))
        Me._CartaBanca_7.Location = New System.Drawing.Point(288, 56)
        Me._CartaBanca_7.Name = "_CartaBanca_7"
        Me._CartaBanca_7.Size = New System.Drawing.Size(94, 131)
        Me._CartaBanca_7.TabIndex = 75
        Me._CartaBanca_7.TabStop = False
        Me._CartaBanca_7.Visible = False
        '
        '_CartaBanca_6
        '
        Me._CartaBanca_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaBanca.SetIndex(Me._CartaBanca_6, CType(6, Short))
        Me._CartaBanca_6.Location = New System.Drawing.Point(264, 56)
        Me._CartaBanca_6.Name = "_CartaBanca_6"
        Me._CartaBanca_6.Size = New System.Drawing.Size(94, 131)
        Me._CartaBanca_6.TabIndex = 76
        Me._CartaBanca_6.TabStop = False
        Me._CartaBanca_6.Visible = False
        '
        '_CartaBanca_5
        '
        Me._CartaBanca_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaBanca.SetIndex(Me._CartaBanca_5, CType(5, Short))
        Me._CartaBanca_5.Location = New System.Drawing.Point(240, 56)
        Me._CartaBanca_5.Name = "_CartaBanca_5"
        Me._CartaBanca_5.Size = New System.Drawing.Size(94, 131)
        Me._CartaBanca_5.TabIndex = 77
        Me._CartaBanca_5.TabStop = False
        Me._CartaBanca_5.Visible = False
        '
        '_CartaBanca_4
        '
        Me._CartaBanca_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaBanca.SetIndex(Me._CartaBanca_4, CType(4, Short))
        Me._CartaBanca_4.Location = New System.Drawing.Point(216, 56)
        Me._CartaBanca_4.Name = "_CartaBanca_4"
        Me._CartaBanca_4.Size = New System.Drawing.Size(94, 131)
        Me._CartaBanca_4.TabIndex = 78
        Me._CartaBanca_4.TabStop = False
        Me._CartaBanca_4.Visible = False
        '
        '_CartaBanca_3
        '
        Me._CartaBanca_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaBanca.SetIndex(Me._CartaBanca_3, CType(3, Short))
        Me._CartaBanca_3.Location = New System.Drawing.Point(192, 56)
        Me._CartaBanca_3.Name = "_CartaBanca_3"
        Me._CartaBanca_3.Size = New System.Drawing.Size(94, 131)
        Me._CartaBanca_3.TabIndex = 79
        Me._CartaBanca_3.TabStop = False
        Me._CartaBanca_3.Visible = False
        '
        '_CartaBanca_2
        '
        Me._CartaBanca_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaBanca.SetIndex(Me._CartaBanca_2, CType(2, Short))
        Me._CartaBanca_2.Location = New System.Drawing.Point(168, 56)
        Me._CartaBanca_2.Name = "_CartaBanca_2"
        Me._CartaBanca_2.Size = New System.Drawing.Size(94, 131)
        Me._CartaBanca_2.TabIndex = 80
        Me._CartaBanca_2.TabStop = False
        Me._CartaBanca_2.Visible = False
        '
        '_CartaBanca_1
        '
        Me._CartaBanca_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaBanca.SetIndex(Me._CartaBanca_1, CType(1, Short))
        Me._CartaBanca_1.Location = New System.Drawing.Point(144, 56)
        Me._CartaBanca_1.Name = "_CartaBanca_1"
        Me._CartaBanca_1.Size = New System.Drawing.Size(94, 131)
        Me._CartaBanca_1.TabIndex = 81
        Me._CartaBanca_1.TabStop = False
        Me._CartaBanca_1.Visible = False
        '
        'CartaFondo
        '
        Me.CartaFondo.BackColor = System.Drawing.Color.Transparent
        Me.CartaFondo.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaFondo.Image = CType(resources.GetObject("CartaFondo.Image"), System.Drawing.Image)
        Me.CartaFondo.Location = New System.Drawing.Point(16, 56)
        Me.CartaFondo.Name = "CartaFondo"
        Me.CartaFondo.Size = New System.Drawing.Size(94, 131)
        Me.CartaFondo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CartaFondo.TabIndex = 82
        Me.CartaFondo.TabStop = False
        Me.CartaFondo.Visible = False
        '
        'Imagen2
        '
        Me.Imagen2.BackgroundImage = CType(resources.GetObject("Imagen2.BackgroundImage"), System.Drawing.Image)
        Me.Imagen2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Imagen2.ErrorImage = Nothing
        Me.Imagen2.Location = New System.Drawing.Point(0, 0)
        Me.Imagen2.Name = "Imagen2"
        Me.Imagen2.Size = New System.Drawing.Size(564, 375)
        Me.Imagen2.TabIndex = 83
        Me.Imagen2.TabStop = False
        '
        'EtqFecha
        '
        Me.EtqFecha.AutoSize = True
        Me.EtqFecha.BackColor = System.Drawing.Color.Transparent
        Me.EtqFecha.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtqFecha.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtqFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtqFecha.Location = New System.Drawing.Point(728, 13)
        Me.EtqFecha.Name = "EtqFecha"
        Me.EtqFecha.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtqFecha.Size = New System.Drawing.Size(0, 14)
        Me.EtqFecha.TabIndex = 12
        Me.EtqFecha.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EtqEstado
        '
        Me.EtqEstado.AutoSize = True
        Me.EtqEstado.BackColor = System.Drawing.Color.Transparent
        Me.EtqEstado.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtqEstado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtqEstado.ForeColor = System.Drawing.Color.White
        Me.EtqEstado.Location = New System.Drawing.Point(16, 456)
        Me.EtqEstado.Name = "EtqEstado"
        Me.EtqEstado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtqEstado.Size = New System.Drawing.Size(89, 14)
        Me.EtqEstado.TabIndex = 8
        Me.EtqEstado.Text = "Estado del Juego"
        '
        'MenuCartaSonidoSi
        '
        Me.MenuCartaSonidoSi.Index = 0
        Me.MenuCartaSonidoSi.Shortcut = System.Windows.Forms.Shortcut.CtrlD
        Me.MenuCartaSonidoSi.Text = "&Sí"
        '
        'MenuCartaSonidoNo
        '
        Me.MenuCartaSonidoNo.Checked = True
        Me.MenuCartaSonidoNo.Index = 1
        Me.MenuCartaSonidoNo.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Me.MenuCartaSonidoNo.Text = "&No"
        '
        'MenuCredito80
        '
        Me.MenuCredito80.Checked = True
        Me.MenuCredito80.Index = 0
        Me.MenuCredito80.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.MenuCredito80.Text = "&80 créditos"
        '
        'MenuCredito120
        '
        Me.MenuCredito120.Index = 1
        Me.MenuCredito120.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        Me.MenuCredito120.Text = "&120 créditos"
        '
        'MenuCredito180
        '
        Me.MenuCredito180.Index = 2
        Me.MenuCredito180.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        Me.MenuCredito180.Text = "18&0 créditos"
        '
        'MenuMultimediaVozSi
        '
        Me.MenuMultimediaVozSi.Index = 0
        Me.MenuMultimediaVozSi.Shortcut = System.Windows.Forms.Shortcut.CtrlF
        Me.MenuMultimediaVozSi.Text = "&Sí"
        '
        'MenuMultimediaVozNo
        '
        Me.MenuMultimediaVozNo.Index = 1
        Me.MenuMultimediaVozNo.Shortcut = System.Windows.Forms.Shortcut.CtrlG
        Me.MenuMultimediaVozNo.Text = "&No"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuJuego, Me.MenuPantalla, Me.MenuPrograma})
        '
        'MenuJuego
        '
        Me.MenuJuego.Index = 0
        Me.MenuJuego.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuNuevo, Me.MenuFin, Me.MenuCreditos, Me.MenuMultimedia, Me.MenuPuntaje, Me.MenuSalir})
        Me.MenuJuego.Text = "&Juego"
        '
        'MenuNuevo
        '
        Me.MenuNuevo.Index = 0
        Me.MenuNuevo.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.MenuNuevo.Text = "&Nuevo juego"
        '
        'MenuFin
        '
        Me.MenuFin.Enabled = False
        Me.MenuFin.Index = 1
        Me.MenuFin.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.MenuFin.Text = "&Finalizar juego"
        '
        'MenuCreditos
        '
        Me.MenuCreditos.Index = 2
        Me.MenuCreditos.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuCredito80, Me.MenuCredito120, Me.MenuCredito180})
        Me.MenuCreditos.Text = "&Crédito inicial"
        '
        'MenuMultimedia
        '
        Me.MenuMultimedia.Index = 3
        Me.MenuMultimedia.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuCarta, Me.MenuVoz})
        Me.MenuMultimedia.Text = "&Multimedia"
        '
        'MenuCarta
        '
        Me.MenuCarta.Index = 0
        Me.MenuCarta.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuCartaSonidoSi, Me.MenuCartaSonidoNo})
        Me.MenuCarta.Text = "Movimiento &Carta"
        '
        'MenuVoz
        '
        Me.MenuVoz.Index = 1
        Me.MenuVoz.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuMultimediaVozSi, Me.MenuMultimediaVozNo})
        Me.MenuVoz.Text = "&Voz"
        '
        'MenuPuntaje
        '
        Me.MenuPuntaje.Index = 4
        Me.MenuPuntaje.Shortcut = System.Windows.Forms.Shortcut.F6
        Me.MenuPuntaje.Text = "M&ejores jugadores"
        '
        'MenuSalir
        '
        Me.MenuSalir.Index = 5
        Me.MenuSalir.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.MenuSalir.Text = "&Salir"
        '
        'MenuPantalla
        '
        Me.MenuPantalla.Index = 1
        Me.MenuPantalla.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuImagenFondo1, Me.MenuImagenFondo2, Me.MenuImagenFondo3, Me.MenuImagenArchivo, Me.MenuLinea1, Me.MenuSinImagenFondo})
        Me.MenuPantalla.Text = "P&antalla"
        '
        'MenuImagenFondo1
        '
        Me.MenuImagenFondo1.Index = 0
        Me.MenuImagenFondo1.Text = "Imagen de fondo Azul"
        '
        'MenuImagenFondo2
        '
        Me.MenuImagenFondo2.Index = 1
        Me.MenuImagenFondo2.Text = "Imagen de fondo Colores"
        '
        'MenuImagenFondo3
        '
        Me.MenuImagenFondo3.Index = 2
        Me.MenuImagenFondo3.Text = "Imagen de fondo Azul y negro"
        '
        'MenuImagenArchivo
        '
        Me.MenuImagenArchivo.Index = 3
        Me.MenuImagenArchivo.Text = "Imagen desde archivo"
        '
        'MenuLinea1
        '
        Me.MenuLinea1.Index = 4
        Me.MenuLinea1.Text = "-"
        '
        'MenuSinImagenFondo
        '
        Me.MenuSinImagenFondo.Index = 5
        Me.MenuSinImagenFondo.Text = "Sin imagen de fondo"
        '
        'MenuPrograma
        '
        Me.MenuPrograma.Index = 2
        Me.MenuPrograma.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuAyuda, Me.MenuTelteRix, Me.MenuDonacion, Me.MenuLinea, Me.MenuAcerca})
        Me.MenuPrograma.Text = "&Programa"
        '
        'MenuAyuda
        '
        Me.MenuAyuda.Index = 0
        Me.MenuAyuda.Shortcut = System.Windows.Forms.Shortcut.F1
        Me.MenuAyuda.Text = "&Ayuda"
        '
        'MenuTelteRix
        '
        Me.MenuTelteRix.Index = 1
        Me.MenuTelteRix.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.MenuTelteRix.Text = "&TelteRix Sitio web"
        '
        'MenuDonacion
        '
        Me.MenuDonacion.Index = 2
        Me.MenuDonacion.Text = "Donación de dinero.."
        '
        'MenuLinea
        '
        Me.MenuLinea.Index = 3
        Me.MenuLinea.Text = "-"
        '
        'MenuAcerca
        '
        Me.MenuAcerca.Index = 4
        Me.MenuAcerca.Shortcut = System.Windows.Forms.Shortcut.CtrlT
        Me.MenuAcerca.Text = "Acerca de Black&Tec.."
        '
        'BtnPedir
        '
        Me.BtnPedir.BackColor = System.Drawing.SystemColors.Control
        Me.BtnPedir.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnPedir.Enabled = False
        Me.BtnPedir.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPedir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnPedir.Location = New System.Drawing.Point(584, 435)
        Me.BtnPedir.Name = "BtnPedir"
        Me.BtnPedir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnPedir.Size = New System.Drawing.Size(84, 25)
        Me.BtnPedir.TabIndex = 62
        Me.BtnPedir.Text = "&Pedir"
        Me.BtnPedir.UseVisualStyleBackColor = False
        '
        'BtnApostar
        '
        Me.BtnApostar.BackColor = System.Drawing.SystemColors.Control
        Me.BtnApostar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnApostar.Enabled = False
        Me.BtnApostar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnApostar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnApostar.Location = New System.Drawing.Point(584, 371)
        Me.BtnApostar.Name = "BtnApostar"
        Me.BtnApostar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnApostar.Size = New System.Drawing.Size(84, 25)
        Me.BtnApostar.TabIndex = 0
        Me.BtnApostar.Text = "&Apostar"
        Me.BtnApostar.UseVisualStyleBackColor = False
        '
        'BtnSeguro
        '
        Me.BtnSeguro.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSeguro.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnSeguro.Enabled = False
        Me.BtnSeguro.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSeguro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSeguro.Location = New System.Drawing.Point(584, 403)
        Me.BtnSeguro.Name = "BtnSeguro"
        Me.BtnSeguro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnSeguro.Size = New System.Drawing.Size(84, 25)
        Me.BtnSeguro.TabIndex = 60
        Me.BtnSeguro.Text = "&Seguro"
        Me.BtnSeguro.UseVisualStyleBackColor = False
        '
        'BtnDetener
        '
        Me.BtnDetener.BackColor = System.Drawing.SystemColors.Control
        Me.BtnDetener.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnDetener.Enabled = False
        Me.BtnDetener.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDetener.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDetener.Location = New System.Drawing.Point(674, 435)
        Me.BtnDetener.Name = "BtnDetener"
        Me.BtnDetener.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnDetener.Size = New System.Drawing.Size(84, 25)
        Me.BtnDetener.TabIndex = 59
        Me.BtnDetener.Text = "&Detener"
        Me.BtnDetener.UseVisualStyleBackColor = False
        '
        'BtnApuestaDoble
        '
        Me.BtnApuestaDoble.BackColor = System.Drawing.SystemColors.Control
        Me.BtnApuestaDoble.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnApuestaDoble.Enabled = False
        Me.BtnApuestaDoble.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnApuestaDoble.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnApuestaDoble.Location = New System.Drawing.Point(674, 371)
        Me.BtnApuestaDoble.Name = "BtnApuestaDoble"
        Me.BtnApuestaDoble.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnApuestaDoble.Size = New System.Drawing.Size(84, 25)
        Me.BtnApuestaDoble.TabIndex = 58
        Me.BtnApuestaDoble.Text = "Apuesta &Doble"
        Me.BtnApuestaDoble.UseVisualStyleBackColor = False
        '
        'BtnPar
        '
        Me.BtnPar.BackColor = System.Drawing.SystemColors.Control
        Me.BtnPar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnPar.Enabled = False
        Me.BtnPar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnPar.Location = New System.Drawing.Point(674, 403)
        Me.BtnPar.Name = "BtnPar"
        Me.BtnPar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnPar.Size = New System.Drawing.Size(84, 25)
        Me.BtnPar.TabIndex = 57
        Me.BtnPar.Text = "&Par"
        Me.BtnPar.UseVisualStyleBackColor = False
        '
        'BtnJugador
        '
        Me.BtnJugador.BackColor = System.Drawing.SystemColors.Control
        Me.BtnJugador.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnJugador.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnJugador.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnJugador.Location = New System.Drawing.Point(584, 464)
        Me.BtnJugador.Name = "BtnJugador"
        Me.BtnJugador.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnJugador.Size = New System.Drawing.Size(174, 25)
        Me.BtnJugador.TabIndex = 56
        Me.BtnJugador.Text = "&Nuevo jugador BT2010"
        Me.BtnJugador.UseVisualStyleBackColor = False
        '
        'ImagenJugadorPC
        '
        Me.ImagenJugadorPC.BackColor = System.Drawing.Color.Transparent
        Me.ImagenJugadorPC.Location = New System.Drawing.Point(579, 13)
        Me.ImagenJugadorPC.Name = "ImagenJugadorPC"
        Me.ImagenJugadorPC.Size = New System.Drawing.Size(186, 98)
        Me.ImagenJugadorPC.TabIndex = 121
        Me.ImagenJugadorPC.TabStop = False
        '
        'TexURL
        '
        Me.TexURL.Location = New System.Drawing.Point(176, 483)
        Me.TexURL.Name = "TexURL"
        Me.TexURL.ReadOnly = True
        Me.TexURL.Size = New System.Drawing.Size(568, 20)
        Me.TexURL.TabIndex = 406
        Me.TexURL.Visible = False
        '
        'BtnTTVolver
        '
        Me.BtnTTVolver.BackColor = System.Drawing.SystemColors.Control
        Me.BtnTTVolver.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnTTVolver.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTTVolver.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnTTVolver.Location = New System.Drawing.Point(8, 481)
        Me.BtnTTVolver.Name = "BtnTTVolver"
        Me.BtnTTVolver.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnTTVolver.Size = New System.Drawing.Size(89, 25)
        Me.BtnTTVolver.TabIndex = 405
        Me.BtnTTVolver.Text = "V&olver al juego"
        Me.BtnTTVolver.UseVisualStyleBackColor = False
        Me.BtnTTVolver.Visible = False
        '
        'WebPropaganda
        '
        Me.WebPropaganda.Enabled = True
        Me.WebPropaganda.Location = New System.Drawing.Point(40, 0)
        Me.WebPropaganda.OcxState = CType(resources.GetObject("WebPropaganda.OcxState"), System.Windows.Forms.AxHost.State)
        Me.WebPropaganda.Size = New System.Drawing.Size(500, 64)
        Me.WebPropaganda.TabIndex = 407
        '
        'Temporizador
        '
        Me.Temporizador.Interval = 1000
        '
        'RenraNex
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(777, 508)
        Me.Controls.Add(Me.WebPropaganda)
        Me.Controls.Add(Me.TexURL)
        Me.Controls.Add(Me.BtnTTVolver)
        Me.Controls.Add(Me.ImagenJugadorPC)
        Me.Controls.Add(Me.BtnPedir)
        Me.Controls.Add(Me.BtnApostar)
        Me.Controls.Add(Me.BtnSeguro)
        Me.Controls.Add(Me.BtnDetener)
        Me.Controls.Add(Me.BtnApuestaDoble)
        Me.Controls.Add(Me.BtnPar)
        Me.Controls.Add(Me.BtnJugador)
        Me.Controls.Add(Me.DisJuego)
        Me.Controls.Add(Me.TexEstado)
        Me.Controls.Add(Me.DisMesa)
        Me.Controls.Add(Me.EtqFecha)
        Me.Controls.Add(Me.EtqEstado)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 42)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "RenraNex"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelteRix RenraNex 2010"
        Me.DisJuego.ResumeLayout(False)
        Me.DisJuego.PerformLayout()
        Me.DisMesa.ResumeLayout(False)
        Me.DisMesa.PerformLayout()
        CType(Me._CartaJugada1_12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._CartaBanca_11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._CartaJugada2_12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._CartaJugada2_11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._CartaJugada2_10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._CartaJugada2_9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._CartaJugada2_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._CartaJugada2_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._CartaJugada2_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._CartaJugada2_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._CartaJugada2_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._CartaJugada2_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._CartaJugada2_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._CartaJugada2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._CartaJugada1_11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._CartaJugada1_10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._CartaJugada1_9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._CartaJugada1_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._CartaJugada1_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._CartaJugada1_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._CartaJugada1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._CartaJugada1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._CartaJugada1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._CartaJugada1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._CartaJugada1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._CartaBanca_12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._CartaBanca_10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._CartaBanca_9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._CartaBanca_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._CartaBanca_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._CartaBanca_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._CartaBanca_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._CartaBanca_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._CartaBanca_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._CartaBanca_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._CartaBanca_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CartaFondo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Imagen2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CartaBanca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CartaJugada1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CartaJugada2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImagenJugadorPC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WebPropaganda, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
