Partial Friend Class TrucoTec
    Inherits System.Windows.Forms.Form
#Region "Código generado por el Diseñador de Windows Forms "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TrucoTec))
        Me.ConexionIP = New AxMSWinsockLib.AxWinsock()
        Me.TiempoBaile = New System.Windows.Forms.Timer(Me.components)
        Me.TiempoCarta = New System.Windows.Forms.Timer(Me.components)
        Me.TiempoComienzo = New System.Windows.Forms.Timer(Me.components)
        Me.DisJuego = New System.Windows.Forms.GroupBox()
        Me.TexMano3 = New System.Windows.Forms.TextBox()
        Me.TexMano2 = New System.Windows.Forms.TextBox()
        Me.TexMano1 = New System.Windows.Forms.TextBox()
        Me.TexComputadora = New System.Windows.Forms.TextBox()
        Me.TexJugador = New System.Windows.Forms.TextBox()
        Me.EqtRemoto = New System.Windows.Forms.Label()
        Me.EqtLocal = New System.Windows.Forms.Label()
        Me.EqtMano3 = New System.Windows.Forms.Label()
        Me.EqtMano2 = New System.Windows.Forms.Label()
        Me.EqtMano1 = New System.Windows.Forms.Label()
        Me.EqtPC = New System.Windows.Forms.Label()
        Me.EqtJugador = New System.Windows.Forms.Label()
        Me.DisConexion = New System.Windows.Forms.GroupBox()
        Me.BtnCerrar = New System.Windows.Forms.Button()
        Me.TexPuerto = New System.Windows.Forms.TextBox()
        Me.DisServidor = New System.Windows.Forms.GroupBox()
        Me.BtnAbrir = New System.Windows.Forms.Button()
        Me.BtnCerrarPuerto = New System.Windows.Forms.Button()
        Me.Imagen7 = New System.Windows.Forms.PictureBox()
        Me.Imagen8 = New System.Windows.Forms.PictureBox()
        Me.TexIPLocal = New System.Windows.Forms.TextBox()
        Me.EqtDisServidor = New System.Windows.Forms.Label()
        Me.EqtIPLocal = New System.Windows.Forms.Label()
        Me.EqtMensaje2 = New System.Windows.Forms.Label()
        Me.OpnServidor = New System.Windows.Forms.RadioButton()
        Me.OpnCliente = New System.Windows.Forms.RadioButton()
        Me.DisCliente = New System.Windows.Forms.GroupBox()
        Me.BtnCerrarConexion = New System.Windows.Forms.Button()
        Me.BtnConectar = New System.Windows.Forms.Button()
        Me.Imagen6 = New System.Windows.Forms.PictureBox()
        Me.Imagen5 = New System.Windows.Forms.PictureBox()
        Me.TexIPRemota = New System.Windows.Forms.TextBox()
        Me.EqtDisCliente = New System.Windows.Forms.Label()
        Me.EqtMensaje = New System.Windows.Forms.Label()
        Me.EqtIPRemota = New System.Windows.Forms.Label()
        Me.EqtEstadoConexion = New System.Windows.Forms.Label()
        Me.EqtExplicar = New System.Windows.Forms.Label()
        Me.EqtPuerto = New System.Windows.Forms.Label()
        Me.EqtServidor = New System.Windows.Forms.Label()
        Me.EqtCliente = New System.Windows.Forms.Label()
        Me.TexCanto = New System.Windows.Forms.TextBox()
        Me.DisMesa = New System.Windows.Forms.Panel()
        Me.ListaChat = New System.Windows.Forms.TextBox()
        Me.DisChat = New System.Windows.Forms.Panel()
        Me.BtnChat = New System.Windows.Forms.Button()
        Me.TexChat = New System.Windows.Forms.TextBox()
        Me.EqtMesaJugador3 = New System.Windows.Forms.Label()
        Me.EqtMesaCompu3 = New System.Windows.Forms.Label()
        Me.EqtMesaJugador2 = New System.Windows.Forms.Label()
        Me.EqtMesaCompu2 = New System.Windows.Forms.Label()
        Me.EqtMesaJugador1 = New System.Windows.Forms.Label()
        Me.EqtMesaCompu1 = New System.Windows.Forms.Label()
        Me._Carta_0 = New System.Windows.Forms.PictureBox()
        Me._Carta_1 = New System.Windows.Forms.PictureBox()
        Me._Carta_2 = New System.Windows.Forms.PictureBox()
        Me._Carta_3 = New System.Windows.Forms.PictureBox()
        Me._Carta_4 = New System.Windows.Forms.PictureBox()
        Me._Carta_5 = New System.Windows.Forms.PictureBox()
        Me._Carta_6 = New System.Windows.Forms.PictureBox()
        Me._Carta_7 = New System.Windows.Forms.PictureBox()
        Me._Carta_8 = New System.Windows.Forms.PictureBox()
        Me._Carta_9 = New System.Windows.Forms.PictureBox()
        Me._Carta_10 = New System.Windows.Forms.PictureBox()
        Me._Carta_11 = New System.Windows.Forms.PictureBox()
        Me._Carta_12 = New System.Windows.Forms.PictureBox()
        Me._Carta_13 = New System.Windows.Forms.PictureBox()
        Me._Carta_14 = New System.Windows.Forms.PictureBox()
        Me._Carta_15 = New System.Windows.Forms.PictureBox()
        Me._Carta_16 = New System.Windows.Forms.PictureBox()
        Me._Carta_17 = New System.Windows.Forms.PictureBox()
        Me._Carta_18 = New System.Windows.Forms.PictureBox()
        Me._Carta_19 = New System.Windows.Forms.PictureBox()
        Me._Carta_20 = New System.Windows.Forms.PictureBox()
        Me._Carta_21 = New System.Windows.Forms.PictureBox()
        Me._Carta_22 = New System.Windows.Forms.PictureBox()
        Me._Carta_23 = New System.Windows.Forms.PictureBox()
        Me._Carta_24 = New System.Windows.Forms.PictureBox()
        Me._Carta_25 = New System.Windows.Forms.PictureBox()
        Me._Carta_26 = New System.Windows.Forms.PictureBox()
        Me._Carta_27 = New System.Windows.Forms.PictureBox()
        Me._Carta_28 = New System.Windows.Forms.PictureBox()
        Me._Carta_29 = New System.Windows.Forms.PictureBox()
        Me._Carta_30 = New System.Windows.Forms.PictureBox()
        Me._Carta_31 = New System.Windows.Forms.PictureBox()
        Me._Carta_32 = New System.Windows.Forms.PictureBox()
        Me._Carta_33 = New System.Windows.Forms.PictureBox()
        Me._Carta_34 = New System.Windows.Forms.PictureBox()
        Me._Carta_35 = New System.Windows.Forms.PictureBox()
        Me._Carta_36 = New System.Windows.Forms.PictureBox()
        Me._Carta_37 = New System.Windows.Forms.PictureBox()
        Me._Carta_38 = New System.Windows.Forms.PictureBox()
        Me._Carta_39 = New System.Windows.Forms.PictureBox()
        Me.CartaFondo4 = New System.Windows.Forms.PictureBox()
        Me.CartaFondo5 = New System.Windows.Forms.PictureBox()
        Me.CartaFondo6 = New System.Windows.Forms.PictureBox()
        Me.Image2 = New System.Windows.Forms.PictureBox()
        Me.ImagenTrucoTec = New System.Windows.Forms.PictureBox()
        Me.EqtFecha = New System.Windows.Forms.Label()
        Me.EqtCanto = New System.Windows.Forms.Label()
        Me.BtnCarta = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me._BtnCarta_1 = New System.Windows.Forms.Button()
        Me._BtnCarta_2 = New System.Windows.Forms.Button()
        Me._BtnCarta_3 = New System.Windows.Forms.Button()
        Me.Carta = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuJuego = New System.Windows.Forms.MenuItem()
        Me.MenuConexion = New System.Windows.Forms.MenuItem()
        Me.MenuLinea1 = New System.Windows.Forms.MenuItem()
        Me.MenuContrincante = New System.Windows.Forms.MenuItem()
        Me.MenuDinosaurio = New System.Windows.Forms.MenuItem()
        Me.MenuAbuelo = New System.Windows.Forms.MenuItem()
        Me.MenuBulldog = New System.Windows.Forms.MenuItem()
        Me.MenuNuevoJuego = New System.Windows.Forms.MenuItem()
        Me.MenuFinJuego = New System.Windows.Forms.MenuItem()
        Me.MenuRecuerdo = New System.Windows.Forms.MenuItem()
        Me.MenuRecuerdoSi = New System.Windows.Forms.MenuItem()
        Me.MenuRecuerdoNo = New System.Windows.Forms.MenuItem()
        Me.MenuFlor = New System.Windows.Forms.MenuItem()
        Me.MenuFlorSi = New System.Windows.Forms.MenuItem()
        Me.MenuFlorNo = New System.Windows.Forms.MenuItem()
        Me.MenuComienzo = New System.Windows.Forms.MenuItem()
        Me.MenuComienzoJugador = New System.Windows.Forms.MenuItem()
        Me.MenuComienzoPC = New System.Windows.Forms.MenuItem()
        Me.MenuComienzoAleatorio = New System.Windows.Forms.MenuItem()
        Me.MenuPuntaje = New System.Windows.Forms.MenuItem()
        Me.MenuPuntaje15 = New System.Windows.Forms.MenuItem()
        Me.MenuPuntaje30 = New System.Windows.Forms.MenuItem()
        Me.MenuMultimedia = New System.Windows.Forms.MenuItem()
        Me.MenuSonidoCarta = New System.Windows.Forms.MenuItem()
        Me.MenuSonidoCartaSi = New System.Windows.Forms.MenuItem()
        Me.MenuSonidoCartaNo = New System.Windows.Forms.MenuItem()
        Me.MenuVozPC = New System.Windows.Forms.MenuItem()
        Me.MenuVozPCSi = New System.Windows.Forms.MenuItem()
        Me.MenuVozPCNo = New System.Windows.Forms.MenuItem()
        Me.MenuItem30 = New System.Windows.Forms.MenuItem()
        Me.MenuVozConfiguracion = New System.Windows.Forms.MenuItem()
        Me.MenuSalir = New System.Windows.Forms.MenuItem()
        Me.MenuPantalla = New System.Windows.Forms.MenuItem()
        Me.MenuFondoBurbuja = New System.Windows.Forms.MenuItem()
        Me.MenuFondoFoco = New System.Windows.Forms.MenuItem()
        Me.MenuFondoRectas = New System.Windows.Forms.MenuItem()
        Me.MenuLinea2 = New System.Windows.Forms.MenuItem()
        Me.MenuFondoSin = New System.Windows.Forms.MenuItem()
        Me.MenuPrograma = New System.Windows.Forms.MenuItem()
        Me.MenuAyuda = New System.Windows.Forms.MenuItem()
        Me.MenuActualizacion = New System.Windows.Forms.MenuItem()
        Me.MenuTelteRix = New System.Windows.Forms.MenuItem()
        Me.MenuLinea3 = New System.Windows.Forms.MenuItem()
        Me.MenuMasVersiones = New System.Windows.Forms.MenuItem()
        Me.MenuActivacion = New System.Windows.Forms.MenuItem()
        Me.MenuLinea4 = New System.Windows.Forms.MenuItem()
        Me.MenuConfirmarTantoFlor = New System.Windows.Forms.MenuItem()
        Me.MenuAcerca = New System.Windows.Forms.MenuItem()
        Me.BtnEnvido = New System.Windows.Forms.Button()
        Me.BtnRealEnvido = New System.Windows.Forms.Button()
        Me.BtnFaltaEnvido = New System.Windows.Forms.Button()
        Me.BtnTruco = New System.Windows.Forms.Button()
        Me.BtnRetruco = New System.Windows.Forms.Button()
        Me.BtnVale4 = New System.Windows.Forms.Button()
        Me.BtnJugador = New System.Windows.Forms.Button()
        Me.BtnFlor = New System.Windows.Forms.Button()
        Me.BtnMazo = New System.Windows.Forms.Button()
        Me.BarraEstado = New System.Windows.Forms.StatusStrip()
        Me.BarraEstadoEqt = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Ayuda = New System.Windows.Forms.HelpProvider()
        Me.ImagenJugadorPC = New System.Windows.Forms.PictureBox()
        Me.BtnSonidoCarta = New System.Windows.Forms.Button()
        Me.BtnVozPC = New System.Windows.Forms.Button()
        Me.BtnFinJuego = New System.Windows.Forms.Button()
        Me.BtnNuevoJuego = New System.Windows.Forms.Button()
        Me.WebPublicidad = New AxSHDocVw.AxWebBrowser()
        Me.EtqSPublicidad = New System.Windows.Forms.Label()
        Me.BtnTTVolver = New System.Windows.Forms.Button()
        Me.TexURL = New System.Windows.Forms.TextBox()
        Me.Temporizador = New System.Windows.Forms.Timer(Me.components)
        Me.TiempoPublicidad = New System.Windows.Forms.Timer(Me.components)
        CType(Me.ConexionIP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DisJuego.SuspendLayout()
        Me.DisConexion.SuspendLayout()
        Me.DisServidor.SuspendLayout()
        CType(Me.Imagen7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Imagen8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DisCliente.SuspendLayout()
        CType(Me.Imagen6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Imagen5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DisMesa.SuspendLayout()
        Me.DisChat.SuspendLayout()
        CType(Me._Carta_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Carta_39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CartaFondo4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CartaFondo5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CartaFondo6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImagenTrucoTec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnCarta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Carta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BarraEstado.SuspendLayout()
        CType(Me.ImagenJugadorPC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WebPublicidad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ConexionIP
        '
        Me.ConexionIP.Enabled = True
        Me.ConexionIP.Location = New System.Drawing.Point(592, 104)
        Me.ConexionIP.Name = "ConexionIP"
        Me.ConexionIP.OcxState = CType(resources.GetObject("ConexionIP.OcxState"), System.Windows.Forms.AxHost.State)
        Me.ConexionIP.Size = New System.Drawing.Size(28, 28)
        Me.ConexionIP.TabIndex = 71
        '
        'TiempoBaile
        '
        Me.TiempoBaile.Interval = 50
        '
        'TiempoCarta
        '
        Me.TiempoCarta.Interval = 10
        '
        'TiempoComienzo
        '
        Me.TiempoComienzo.Interval = 10
        '
        'DisJuego
        '
        Me.DisJuego.BackColor = System.Drawing.Color.Transparent
        Me.DisJuego.Controls.Add(Me.TexMano3)
        Me.DisJuego.Controls.Add(Me.TexMano2)
        Me.DisJuego.Controls.Add(Me.TexMano1)
        Me.DisJuego.Controls.Add(Me.TexComputadora)
        Me.DisJuego.Controls.Add(Me.TexJugador)
        Me.DisJuego.Controls.Add(Me.EqtRemoto)
        Me.DisJuego.Controls.Add(Me.EqtLocal)
        Me.DisJuego.Controls.Add(Me.EqtMano3)
        Me.DisJuego.Controls.Add(Me.EqtMano2)
        Me.DisJuego.Controls.Add(Me.EqtMano1)
        Me.DisJuego.Controls.Add(Me.EqtPC)
        Me.DisJuego.Controls.Add(Me.EqtJugador)
        Me.DisJuego.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisJuego.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisJuego.Location = New System.Drawing.Point(558, 132)
        Me.DisJuego.Name = "DisJuego"
        Me.DisJuego.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisJuego.Size = New System.Drawing.Size(177, 197)
        Me.DisJuego.TabIndex = 2
        Me.DisJuego.TabStop = False
        Me.DisJuego.Text = "Juego"
        '
        'TexMano3
        '
        Me.TexMano3.AcceptsReturn = True
        Me.TexMano3.BackColor = System.Drawing.SystemColors.Window
        Me.TexMano3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexMano3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexMano3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexMano3.Location = New System.Drawing.Point(43, 164)
        Me.TexMano3.MaxLength = 0
        Me.TexMano3.Name = "TexMano3"
        Me.TexMano3.ReadOnly = True
        Me.TexMano3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexMano3.Size = New System.Drawing.Size(118, 20)
        Me.TexMano3.TabIndex = 15
        '
        'TexMano2
        '
        Me.TexMano2.AcceptsReturn = True
        Me.TexMano2.BackColor = System.Drawing.SystemColors.Window
        Me.TexMano2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexMano2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexMano2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexMano2.Location = New System.Drawing.Point(43, 128)
        Me.TexMano2.MaxLength = 0
        Me.TexMano2.Name = "TexMano2"
        Me.TexMano2.ReadOnly = True
        Me.TexMano2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexMano2.Size = New System.Drawing.Size(118, 20)
        Me.TexMano2.TabIndex = 14
        '
        'TexMano1
        '
        Me.TexMano1.AcceptsReturn = True
        Me.TexMano1.BackColor = System.Drawing.SystemColors.Window
        Me.TexMano1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexMano1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexMano1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexMano1.Location = New System.Drawing.Point(43, 92)
        Me.TexMano1.MaxLength = 0
        Me.TexMano1.Name = "TexMano1"
        Me.TexMano1.ReadOnly = True
        Me.TexMano1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexMano1.Size = New System.Drawing.Size(118, 20)
        Me.TexMano1.TabIndex = 13
        '
        'TexComputadora
        '
        Me.TexComputadora.AcceptsReturn = True
        Me.TexComputadora.BackColor = System.Drawing.SystemColors.Window
        Me.TexComputadora.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexComputadora.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexComputadora.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexComputadora.Location = New System.Drawing.Point(8, 32)
        Me.TexComputadora.MaxLength = 0
        Me.TexComputadora.Name = "TexComputadora"
        Me.TexComputadora.ReadOnly = True
        Me.TexComputadora.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexComputadora.Size = New System.Drawing.Size(49, 26)
        Me.TexComputadora.TabIndex = 6
        Me.TexComputadora.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TexJugador
        '
        Me.TexJugador.AcceptsReturn = True
        Me.TexJugador.BackColor = System.Drawing.SystemColors.Window
        Me.TexJugador.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexJugador.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexJugador.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexJugador.Location = New System.Drawing.Point(112, 32)
        Me.TexJugador.MaxLength = 0
        Me.TexJugador.Name = "TexJugador"
        Me.TexJugador.ReadOnly = True
        Me.TexJugador.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexJugador.Size = New System.Drawing.Size(49, 26)
        Me.TexJugador.TabIndex = 5
        Me.TexJugador.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EqtRemoto
        '
        Me.EqtRemoto.AutoSize = True
        Me.EqtRemoto.BackColor = System.Drawing.Color.Transparent
        Me.EqtRemoto.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtRemoto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtRemoto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtRemoto.Location = New System.Drawing.Point(8, 59)
        Me.EqtRemoto.Name = "EqtRemoto"
        Me.EqtRemoto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtRemoto.Size = New System.Drawing.Size(50, 14)
        Me.EqtRemoto.TabIndex = 101
        Me.EqtRemoto.Text = "Remoto"
        Me.EqtRemoto.Visible = False
        '
        'EqtLocal
        '
        Me.EqtLocal.AutoSize = True
        Me.EqtLocal.BackColor = System.Drawing.Color.Transparent
        Me.EqtLocal.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtLocal.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtLocal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtLocal.Location = New System.Drawing.Point(134, 59)
        Me.EqtLocal.Name = "EqtLocal"
        Me.EqtLocal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtLocal.Size = New System.Drawing.Size(36, 14)
        Me.EqtLocal.TabIndex = 100
        Me.EqtLocal.Text = "Local"
        Me.EqtLocal.Visible = False
        '
        'EqtMano3
        '
        Me.EqtMano3.AutoSize = True
        Me.EqtMano3.BackColor = System.Drawing.Color.Transparent
        Me.EqtMano3.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtMano3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtMano3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtMano3.Location = New System.Drawing.Point(8, 164)
        Me.EqtMano3.Name = "EqtMano3"
        Me.EqtMano3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtMano3.Size = New System.Drawing.Size(17, 14)
        Me.EqtMano3.TabIndex = 12
        Me.EqtMano3.Text = "3ª"
        '
        'EqtMano2
        '
        Me.EqtMano2.AutoSize = True
        Me.EqtMano2.BackColor = System.Drawing.Color.Transparent
        Me.EqtMano2.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtMano2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtMano2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtMano2.Location = New System.Drawing.Point(8, 128)
        Me.EqtMano2.Name = "EqtMano2"
        Me.EqtMano2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtMano2.Size = New System.Drawing.Size(17, 14)
        Me.EqtMano2.TabIndex = 11
        Me.EqtMano2.Text = "2ª"
        '
        'EqtMano1
        '
        Me.EqtMano1.AutoSize = True
        Me.EqtMano1.BackColor = System.Drawing.Color.Transparent
        Me.EqtMano1.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtMano1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtMano1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtMano1.Location = New System.Drawing.Point(8, 92)
        Me.EqtMano1.Name = "EqtMano1"
        Me.EqtMano1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtMano1.Size = New System.Drawing.Size(17, 14)
        Me.EqtMano1.TabIndex = 10
        Me.EqtMano1.Text = "1ª"
        '
        'EqtPC
        '
        Me.EqtPC.AutoSize = True
        Me.EqtPC.BackColor = System.Drawing.Color.Transparent
        Me.EqtPC.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtPC.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtPC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtPC.Location = New System.Drawing.Point(8, 14)
        Me.EqtPC.Name = "EqtPC"
        Me.EqtPC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtPC.Size = New System.Drawing.Size(0, 14)
        Me.EqtPC.TabIndex = 4
        '
        'EqtJugador
        '
        Me.EqtJugador.BackColor = System.Drawing.Color.Transparent
        Me.EqtJugador.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtJugador.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtJugador.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtJugador.Location = New System.Drawing.Point(82, 14)
        Me.EqtJugador.Name = "EqtJugador"
        Me.EqtJugador.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtJugador.Size = New System.Drawing.Size(78, 13)
        Me.EqtJugador.TabIndex = 3
        Me.EqtJugador.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DisConexion
        '
        Me.DisConexion.BackColor = System.Drawing.SystemColors.Control
        Me.DisConexion.Controls.Add(Me.BtnCerrar)
        Me.DisConexion.Controls.Add(Me.TexPuerto)
        Me.DisConexion.Controls.Add(Me.DisServidor)
        Me.DisConexion.Controls.Add(Me.OpnServidor)
        Me.DisConexion.Controls.Add(Me.OpnCliente)
        Me.DisConexion.Controls.Add(Me.DisCliente)
        Me.DisConexion.Controls.Add(Me.EqtEstadoConexion)
        Me.DisConexion.Controls.Add(Me.EqtExplicar)
        Me.DisConexion.Controls.Add(Me.EqtPuerto)
        Me.DisConexion.Controls.Add(Me.EqtServidor)
        Me.DisConexion.Controls.Add(Me.EqtCliente)
        Me.DisConexion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisConexion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisConexion.Location = New System.Drawing.Point(0, 0)
        Me.DisConexion.Name = "DisConexion"
        Me.DisConexion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisConexion.Size = New System.Drawing.Size(553, 457)
        Me.DisConexion.TabIndex = 70
        Me.DisConexion.TabStop = False
        Me.DisConexion.Text = "Conexión jugador remoto"
        Me.DisConexion.Visible = False
        '
        'BtnCerrar
        '
        Me.BtnCerrar.BackColor = System.Drawing.SystemColors.Control
        Me.BtnCerrar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnCerrar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCerrar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnCerrar.Location = New System.Drawing.Point(343, 12)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnCerrar.Size = New System.Drawing.Size(200, 25)
        Me.BtnCerrar.TabIndex = 95
        Me.BtnCerrar.Text = "C&errar recuadro ""jugador remoto"""
        Me.BtnCerrar.UseVisualStyleBackColor = False
        '
        'TexPuerto
        '
        Me.TexPuerto.AcceptsReturn = True
        Me.TexPuerto.BackColor = System.Drawing.SystemColors.Window
        Me.TexPuerto.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexPuerto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexPuerto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexPuerto.Location = New System.Drawing.Point(292, 14)
        Me.TexPuerto.MaxLength = 4
        Me.TexPuerto.Name = "TexPuerto"
        Me.TexPuerto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexPuerto.Size = New System.Drawing.Size(49, 20)
        Me.TexPuerto.TabIndex = 87
        Me.TexPuerto.Text = "777"
        '
        'DisServidor
        '
        Me.DisServidor.BackColor = System.Drawing.SystemColors.Control
        Me.DisServidor.Controls.Add(Me.BtnAbrir)
        Me.DisServidor.Controls.Add(Me.BtnCerrarPuerto)
        Me.DisServidor.Controls.Add(Me.Imagen7)
        Me.DisServidor.Controls.Add(Me.Imagen8)
        Me.DisServidor.Controls.Add(Me.TexIPLocal)
        Me.DisServidor.Controls.Add(Me.EqtDisServidor)
        Me.DisServidor.Controls.Add(Me.EqtIPLocal)
        Me.DisServidor.Controls.Add(Me.EqtMensaje2)
        Me.DisServidor.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisServidor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisServidor.Location = New System.Drawing.Point(16, 336)
        Me.DisServidor.Name = "DisServidor"
        Me.DisServidor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisServidor.Size = New System.Drawing.Size(521, 113)
        Me.DisServidor.TabIndex = 80
        Me.DisServidor.TabStop = False
        '
        'BtnAbrir
        '
        Me.BtnAbrir.BackColor = System.Drawing.SystemColors.Control
        Me.BtnAbrir.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnAbrir.Enabled = False
        Me.BtnAbrir.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAbrir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnAbrir.Location = New System.Drawing.Point(250, 55)
        Me.BtnAbrir.Name = "BtnAbrir"
        Me.BtnAbrir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnAbrir.Size = New System.Drawing.Size(113, 33)
        Me.BtnAbrir.TabIndex = 98
        Me.BtnAbrir.Text = "&Abrir puerto"
        Me.BtnAbrir.UseVisualStyleBackColor = False
        '
        'BtnCerrarPuerto
        '
        Me.BtnCerrarPuerto.BackColor = System.Drawing.SystemColors.Control
        Me.BtnCerrarPuerto.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnCerrarPuerto.Enabled = False
        Me.BtnCerrarPuerto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCerrarPuerto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnCerrarPuerto.Location = New System.Drawing.Point(378, 55)
        Me.BtnCerrarPuerto.Name = "BtnCerrarPuerto"
        Me.BtnCerrarPuerto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnCerrarPuerto.Size = New System.Drawing.Size(113, 33)
        Me.BtnCerrarPuerto.TabIndex = 97
        Me.BtnCerrarPuerto.Text = "&Cerrar puerto"
        Me.BtnCerrarPuerto.UseVisualStyleBackColor = False
        '
        'Imagen7
        '
        Me.Imagen7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Imagen7.Image = CType(resources.GetObject("Imagen7.Image"), System.Drawing.Image)
        Me.Imagen7.Location = New System.Drawing.Point(290, 15)
        Me.Imagen7.Name = "Imagen7"
        Me.Imagen7.Size = New System.Drawing.Size(32, 32)
        Me.Imagen7.TabIndex = 99
        Me.Imagen7.TabStop = False
        '
        'Imagen8
        '
        Me.Imagen8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Imagen8.Location = New System.Drawing.Point(418, 15)
        Me.Imagen8.Name = "Imagen8"
        Me.Imagen8.Size = New System.Drawing.Size(32, 32)
        Me.Imagen8.TabIndex = 100
        Me.Imagen8.TabStop = False
        '
        'TexIPLocal
        '
        Me.TexIPLocal.AcceptsReturn = True
        Me.TexIPLocal.BackColor = System.Drawing.SystemColors.Control
        Me.TexIPLocal.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexIPLocal.Enabled = False
        Me.TexIPLocal.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexIPLocal.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexIPLocal.Location = New System.Drawing.Point(32, 40)
        Me.TexIPLocal.MaxLength = 15
        Me.TexIPLocal.Name = "TexIPLocal"
        Me.TexIPLocal.ReadOnly = True
        Me.TexIPLocal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexIPLocal.Size = New System.Drawing.Size(153, 20)
        Me.TexIPLocal.TabIndex = 81
        '
        'EqtDisServidor
        '
        Me.EqtDisServidor.AutoSize = True
        Me.EqtDisServidor.BackColor = System.Drawing.SystemColors.Control
        Me.EqtDisServidor.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtDisServidor.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtDisServidor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtDisServidor.Location = New System.Drawing.Point(8, 0)
        Me.EqtDisServidor.Name = "EqtDisServidor"
        Me.EqtDisServidor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtDisServidor.Size = New System.Drawing.Size(96, 14)
        Me.EqtDisServidor.TabIndex = 96
        Me.EqtDisServidor.Text = "Conexión Servidor"
        '
        'EqtIPLocal
        '
        Me.EqtIPLocal.AutoSize = True
        Me.EqtIPLocal.BackColor = System.Drawing.Color.Transparent
        Me.EqtIPLocal.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtIPLocal.Enabled = False
        Me.EqtIPLocal.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtIPLocal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtIPLocal.Location = New System.Drawing.Point(40, 24)
        Me.EqtIPLocal.Name = "EqtIPLocal"
        Me.EqtIPLocal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtIPLocal.Size = New System.Drawing.Size(69, 14)
        Me.EqtIPLocal.TabIndex = 86
        Me.EqtIPLocal.Text = "Dirección IP :"
        '
        'EqtMensaje2
        '
        Me.EqtMensaje2.BackColor = System.Drawing.Color.Transparent
        Me.EqtMensaje2.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtMensaje2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtMensaje2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtMensaje2.Location = New System.Drawing.Point(32, 64)
        Me.EqtMensaje2.Name = "EqtMensaje2"
        Me.EqtMensaje2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtMensaje2.Size = New System.Drawing.Size(161, 41)
        Me.EqtMensaje2.TabIndex = 85
        Me.EqtMensaje2.Text = "La IP es el valor que debe saber el jugador ""Cliente"". Puede ser Local o Externa."
        '
        'OpnServidor
        '
        Me.OpnServidor.BackColor = System.Drawing.SystemColors.Control
        Me.OpnServidor.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpnServidor.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpnServidor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpnServidor.Location = New System.Drawing.Point(136, 16)
        Me.OpnServidor.Name = "OpnServidor"
        Me.OpnServidor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpnServidor.Size = New System.Drawing.Size(17, 17)
        Me.OpnServidor.TabIndex = 79
        Me.OpnServidor.TabStop = True
        Me.OpnServidor.UseVisualStyleBackColor = False
        '
        'OpnCliente
        '
        Me.OpnCliente.BackColor = System.Drawing.SystemColors.Control
        Me.OpnCliente.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpnCliente.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpnCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpnCliente.Location = New System.Drawing.Point(16, 16)
        Me.OpnCliente.Name = "OpnCliente"
        Me.OpnCliente.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpnCliente.Size = New System.Drawing.Size(17, 17)
        Me.OpnCliente.TabIndex = 78
        Me.OpnCliente.TabStop = True
        Me.OpnCliente.UseVisualStyleBackColor = False
        '
        'DisCliente
        '
        Me.DisCliente.BackColor = System.Drawing.SystemColors.Control
        Me.DisCliente.Controls.Add(Me.BtnCerrarConexion)
        Me.DisCliente.Controls.Add(Me.BtnConectar)
        Me.DisCliente.Controls.Add(Me.Imagen6)
        Me.DisCliente.Controls.Add(Me.Imagen5)
        Me.DisCliente.Controls.Add(Me.TexIPRemota)
        Me.DisCliente.Controls.Add(Me.EqtDisCliente)
        Me.DisCliente.Controls.Add(Me.EqtMensaje)
        Me.DisCliente.Controls.Add(Me.EqtIPRemota)
        Me.DisCliente.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DisCliente.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisCliente.Location = New System.Drawing.Point(16, 128)
        Me.DisCliente.Name = "DisCliente"
        Me.DisCliente.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisCliente.Size = New System.Drawing.Size(521, 185)
        Me.DisCliente.TabIndex = 71
        Me.DisCliente.TabStop = False
        '
        'BtnCerrarConexion
        '
        Me.BtnCerrarConexion.BackColor = System.Drawing.SystemColors.Control
        Me.BtnCerrarConexion.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnCerrarConexion.Enabled = False
        Me.BtnCerrarConexion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCerrarConexion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnCerrarConexion.Location = New System.Drawing.Point(368, 136)
        Me.BtnCerrarConexion.Name = "BtnCerrarConexion"
        Me.BtnCerrarConexion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnCerrarConexion.Size = New System.Drawing.Size(113, 33)
        Me.BtnCerrarConexion.TabIndex = 97
        Me.BtnCerrarConexion.Text = "Cerrar cone&xión"
        Me.BtnCerrarConexion.UseVisualStyleBackColor = False
        '
        'BtnConectar
        '
        Me.BtnConectar.BackColor = System.Drawing.SystemColors.Control
        Me.BtnConectar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnConectar.Enabled = False
        Me.BtnConectar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnConectar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnConectar.Location = New System.Drawing.Point(368, 56)
        Me.BtnConectar.Name = "BtnConectar"
        Me.BtnConectar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnConectar.Size = New System.Drawing.Size(113, 33)
        Me.BtnConectar.TabIndex = 96
        Me.BtnConectar.Text = "C&onectar"
        Me.BtnConectar.UseVisualStyleBackColor = False
        '
        'Imagen6
        '
        Me.Imagen6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Imagen6.Location = New System.Drawing.Point(408, 96)
        Me.Imagen6.Name = "Imagen6"
        Me.Imagen6.Size = New System.Drawing.Size(32, 32)
        Me.Imagen6.TabIndex = 98
        Me.Imagen6.TabStop = False
        '
        'Imagen5
        '
        Me.Imagen5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Imagen5.Image = CType(resources.GetObject("Imagen5.Image"), System.Drawing.Image)
        Me.Imagen5.Location = New System.Drawing.Point(408, 16)
        Me.Imagen5.Name = "Imagen5"
        Me.Imagen5.Size = New System.Drawing.Size(32, 32)
        Me.Imagen5.TabIndex = 99
        Me.Imagen5.TabStop = False
        '
        'TexIPRemota
        '
        Me.TexIPRemota.AcceptsReturn = True
        Me.TexIPRemota.BackColor = System.Drawing.SystemColors.Window
        Me.TexIPRemota.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexIPRemota.Enabled = False
        Me.TexIPRemota.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexIPRemota.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexIPRemota.Location = New System.Drawing.Point(144, 120)
        Me.TexIPRemota.MaxLength = 15
        Me.TexIPRemota.Name = "TexIPRemota"
        Me.TexIPRemota.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexIPRemota.Size = New System.Drawing.Size(161, 20)
        Me.TexIPRemota.TabIndex = 75
        '
        'EqtDisCliente
        '
        Me.EqtDisCliente.AutoSize = True
        Me.EqtDisCliente.BackColor = System.Drawing.SystemColors.Control
        Me.EqtDisCliente.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtDisCliente.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtDisCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtDisCliente.Location = New System.Drawing.Point(8, 0)
        Me.EqtDisCliente.Name = "EqtDisCliente"
        Me.EqtDisCliente.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtDisCliente.Size = New System.Drawing.Size(87, 14)
        Me.EqtDisCliente.TabIndex = 95
        Me.EqtDisCliente.Text = "Conexión Cliente"
        '
        'EqtMensaje
        '
        Me.EqtMensaje.BackColor = System.Drawing.Color.Transparent
        Me.EqtMensaje.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtMensaje.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtMensaje.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtMensaje.Location = New System.Drawing.Point(16, 40)
        Me.EqtMensaje.Name = "EqtMensaje"
        Me.EqtMensaje.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtMensaje.Size = New System.Drawing.Size(329, 57)
        Me.EqtMensaje.TabIndex = 77
        Me.EqtMensaje.Text = "Ingresar la IP remota, y luego presionar el botón ""Conectar"". La comunicación ent" & _
            "re los jugadores, antes de conectarse por TrucoTec® 2011, puede ser por Chat, ema" & _
            "il, o cualquier medio de comunicación."
        '
        'EqtIPRemota
        '
        Me.EqtIPRemota.AutoSize = True
        Me.EqtIPRemota.BackColor = System.Drawing.Color.Transparent
        Me.EqtIPRemota.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtIPRemota.Enabled = False
        Me.EqtIPRemota.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtIPRemota.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtIPRemota.Location = New System.Drawing.Point(16, 120)
        Me.EqtIPRemota.Name = "EqtIPRemota"
        Me.EqtIPRemota.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtIPRemota.Size = New System.Drawing.Size(124, 14)
        Me.EqtIPRemota.TabIndex = 76
        Me.EqtIPRemota.Text = "Dirección IP PC Remota :"
        '
        'EqtEstadoConexion
        '
        Me.EqtEstadoConexion.AutoSize = True
        Me.EqtEstadoConexion.BackColor = System.Drawing.Color.Transparent
        Me.EqtEstadoConexion.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtEstadoConexion.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtEstadoConexion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtEstadoConexion.Location = New System.Drawing.Point(24, 317)
        Me.EqtEstadoConexion.Name = "EqtEstadoConexion"
        Me.EqtEstadoConexion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtEstadoConexion.Size = New System.Drawing.Size(142, 16)
        Me.EqtEstadoConexion.TabIndex = 92
        Me.EqtEstadoConexion.Text = "Estado: Sin conexión"
        '
        'EqtExplicar
        '
        Me.EqtExplicar.BackColor = System.Drawing.Color.Transparent
        Me.EqtExplicar.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtExplicar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtExplicar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtExplicar.Location = New System.Drawing.Point(16, 40)
        Me.EqtExplicar.Name = "EqtExplicar"
        Me.EqtExplicar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtExplicar.Size = New System.Drawing.Size(521, 85)
        Me.EqtExplicar.TabIndex = 91
        Me.EqtExplicar.Text = resources.GetString("EqtExplicar.Text")
        '
        'EqtPuerto
        '
        Me.EqtPuerto.AutoSize = True
        Me.EqtPuerto.BackColor = System.Drawing.Color.Transparent
        Me.EqtPuerto.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtPuerto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtPuerto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtPuerto.Location = New System.Drawing.Point(250, 16)
        Me.EqtPuerto.Name = "EqtPuerto"
        Me.EqtPuerto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtPuerto.Size = New System.Drawing.Size(44, 14)
        Me.EqtPuerto.TabIndex = 90
        Me.EqtPuerto.Text = "Puerto :"
        '
        'EqtServidor
        '
        Me.EqtServidor.AutoSize = True
        Me.EqtServidor.BackColor = System.Drawing.Color.Transparent
        Me.EqtServidor.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtServidor.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtServidor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtServidor.Location = New System.Drawing.Point(152, 17)
        Me.EqtServidor.Name = "EqtServidor"
        Me.EqtServidor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtServidor.Size = New System.Drawing.Size(96, 14)
        Me.EqtServidor.TabIndex = 89
        Me.EqtServidor.Text = "Conexión Servidor"
        '
        'EqtCliente
        '
        Me.EqtCliente.AutoSize = True
        Me.EqtCliente.BackColor = System.Drawing.Color.Transparent
        Me.EqtCliente.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtCliente.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtCliente.Location = New System.Drawing.Point(32, 17)
        Me.EqtCliente.Name = "EqtCliente"
        Me.EqtCliente.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtCliente.Size = New System.Drawing.Size(87, 14)
        Me.EqtCliente.TabIndex = 88
        Me.EqtCliente.Text = "Conexión Cliente"
        '
        'TexCanto
        '
        Me.TexCanto.AcceptsReturn = True
        Me.TexCanto.BackColor = System.Drawing.SystemColors.Window
        Me.TexCanto.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexCanto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexCanto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexCanto.Location = New System.Drawing.Point(16, 480)
        Me.TexCanto.MaxLength = 0
        Me.TexCanto.Name = "TexCanto"
        Me.TexCanto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexCanto.Size = New System.Drawing.Size(537, 20)
        Me.TexCanto.TabIndex = 1
        '
        'DisMesa
        '
        Me.DisMesa.BackColor = System.Drawing.Color.Transparent
        Me.DisMesa.Controls.Add(Me.ListaChat)
        Me.DisMesa.Controls.Add(Me.DisChat)
        Me.DisMesa.Controls.Add(Me.TexChat)
        Me.DisMesa.Controls.Add(Me.EqtMesaJugador3)
        Me.DisMesa.Controls.Add(Me.EqtMesaCompu3)
        Me.DisMesa.Controls.Add(Me.EqtMesaJugador2)
        Me.DisMesa.Controls.Add(Me.EqtMesaCompu2)
        Me.DisMesa.Controls.Add(Me.EqtMesaJugador1)
        Me.DisMesa.Controls.Add(Me.EqtMesaCompu1)
        Me.DisMesa.Controls.Add(Me._Carta_0)
        Me.DisMesa.Controls.Add(Me._Carta_1)
        Me.DisMesa.Controls.Add(Me._Carta_2)
        Me.DisMesa.Controls.Add(Me._Carta_3)
        Me.DisMesa.Controls.Add(Me._Carta_4)
        Me.DisMesa.Controls.Add(Me._Carta_5)
        Me.DisMesa.Controls.Add(Me._Carta_6)
        Me.DisMesa.Controls.Add(Me._Carta_7)
        Me.DisMesa.Controls.Add(Me._Carta_8)
        Me.DisMesa.Controls.Add(Me._Carta_9)
        Me.DisMesa.Controls.Add(Me._Carta_10)
        Me.DisMesa.Controls.Add(Me._Carta_11)
        Me.DisMesa.Controls.Add(Me._Carta_12)
        Me.DisMesa.Controls.Add(Me._Carta_13)
        Me.DisMesa.Controls.Add(Me._Carta_14)
        Me.DisMesa.Controls.Add(Me._Carta_15)
        Me.DisMesa.Controls.Add(Me._Carta_16)
        Me.DisMesa.Controls.Add(Me._Carta_17)
        Me.DisMesa.Controls.Add(Me._Carta_18)
        Me.DisMesa.Controls.Add(Me._Carta_19)
        Me.DisMesa.Controls.Add(Me._Carta_20)
        Me.DisMesa.Controls.Add(Me._Carta_21)
        Me.DisMesa.Controls.Add(Me._Carta_22)
        Me.DisMesa.Controls.Add(Me._Carta_23)
        Me.DisMesa.Controls.Add(Me._Carta_24)
        Me.DisMesa.Controls.Add(Me._Carta_25)
        Me.DisMesa.Controls.Add(Me._Carta_26)
        Me.DisMesa.Controls.Add(Me._Carta_27)
        Me.DisMesa.Controls.Add(Me._Carta_28)
        Me.DisMesa.Controls.Add(Me._Carta_29)
        Me.DisMesa.Controls.Add(Me._Carta_30)
        Me.DisMesa.Controls.Add(Me._Carta_31)
        Me.DisMesa.Controls.Add(Me._Carta_32)
        Me.DisMesa.Controls.Add(Me._Carta_33)
        Me.DisMesa.Controls.Add(Me._Carta_34)
        Me.DisMesa.Controls.Add(Me._Carta_35)
        Me.DisMesa.Controls.Add(Me._Carta_36)
        Me.DisMesa.Controls.Add(Me._Carta_37)
        Me.DisMesa.Controls.Add(Me._Carta_38)
        Me.DisMesa.Controls.Add(Me._Carta_39)
        Me.DisMesa.Controls.Add(Me.CartaFondo4)
        Me.DisMesa.Controls.Add(Me.CartaFondo5)
        Me.DisMesa.Controls.Add(Me.CartaFondo6)
        Me.DisMesa.Controls.Add(Me.Image2)
        Me.DisMesa.Cursor = System.Windows.Forms.Cursors.Default
        Me.DisMesa.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisMesa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisMesa.Location = New System.Drawing.Point(16, 64)
        Me.DisMesa.Name = "DisMesa"
        Me.DisMesa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisMesa.Size = New System.Drawing.Size(537, 377)
        Me.DisMesa.TabIndex = 0
        '
        'ListaChat
        '
        Me.ListaChat.AcceptsReturn = True
        Me.ListaChat.BackColor = System.Drawing.SystemColors.Window
        Me.ListaChat.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ListaChat.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaChat.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListaChat.Location = New System.Drawing.Point(8, 224)
        Me.ListaChat.MaxLength = 0
        Me.ListaChat.Multiline = True
        Me.ListaChat.Name = "ListaChat"
        Me.ListaChat.ReadOnly = True
        Me.ListaChat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListaChat.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ListaChat.Size = New System.Drawing.Size(177, 113)
        Me.ListaChat.TabIndex = 104
        Me.ListaChat.Visible = False
        '
        'DisChat
        '
        Me.DisChat.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DisChat.Controls.Add(Me.BtnChat)
        Me.DisChat.Cursor = System.Windows.Forms.Cursors.Default
        Me.DisChat.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisChat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisChat.Location = New System.Drawing.Point(144, 336)
        Me.DisChat.Name = "DisChat"
        Me.DisChat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisChat.Size = New System.Drawing.Size(49, 33)
        Me.DisChat.TabIndex = 98
        Me.DisChat.Visible = False
        '
        'BtnChat
        '
        Me.BtnChat.BackColor = System.Drawing.SystemColors.Control
        Me.BtnChat.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnChat.Enabled = False
        Me.BtnChat.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnChat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnChat.Location = New System.Drawing.Point(0, 4)
        Me.BtnChat.Name = "BtnChat"
        Me.BtnChat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnChat.Size = New System.Drawing.Size(41, 25)
        Me.BtnChat.TabIndex = 99
        Me.BtnChat.Text = "&Enviar"
        Me.BtnChat.UseVisualStyleBackColor = False
        Me.BtnChat.Visible = False
        '
        'TexChat
        '
        Me.TexChat.AcceptsReturn = True
        Me.TexChat.BackColor = System.Drawing.SystemColors.Window
        Me.TexChat.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexChat.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexChat.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexChat.Location = New System.Drawing.Point(8, 344)
        Me.TexChat.MaxLength = 100
        Me.TexChat.Name = "TexChat"
        Me.TexChat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexChat.Size = New System.Drawing.Size(129, 20)
        Me.TexChat.TabIndex = 97
        Me.TexChat.Visible = False
        '
        'EqtMesaJugador3
        '
        Me.EqtMesaJugador3.AutoSize = True
        Me.EqtMesaJugador3.BackColor = System.Drawing.Color.Green
        Me.EqtMesaJugador3.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtMesaJugador3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtMesaJugador3.ForeColor = System.Drawing.Color.Chartreuse
        Me.EqtMesaJugador3.Location = New System.Drawing.Point(464, 48)
        Me.EqtMesaJugador3.Name = "EqtMesaJugador3"
        Me.EqtMesaJugador3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtMesaJugador3.Size = New System.Drawing.Size(0, 14)
        Me.EqtMesaJugador3.TabIndex = 62
        '
        'EqtMesaCompu3
        '
        Me.EqtMesaCompu3.AutoSize = True
        Me.EqtMesaCompu3.BackColor = System.Drawing.Color.Green
        Me.EqtMesaCompu3.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtMesaCompu3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtMesaCompu3.ForeColor = System.Drawing.Color.LawnGreen
        Me.EqtMesaCompu3.Location = New System.Drawing.Point(384, 16)
        Me.EqtMesaCompu3.Name = "EqtMesaCompu3"
        Me.EqtMesaCompu3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtMesaCompu3.Size = New System.Drawing.Size(71, 14)
        Me.EqtMesaCompu3.TabIndex = 61
        Me.EqtMesaCompu3.Text = "Computadora"
        '
        'EqtMesaJugador2
        '
        Me.EqtMesaJugador2.AutoSize = True
        Me.EqtMesaJugador2.BackColor = System.Drawing.Color.Green
        Me.EqtMesaJugador2.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtMesaJugador2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtMesaJugador2.ForeColor = System.Drawing.Color.Chartreuse
        Me.EqtMesaJugador2.Location = New System.Drawing.Point(288, 48)
        Me.EqtMesaJugador2.Name = "EqtMesaJugador2"
        Me.EqtMesaJugador2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtMesaJugador2.Size = New System.Drawing.Size(0, 14)
        Me.EqtMesaJugador2.TabIndex = 60
        '
        'EqtMesaCompu2
        '
        Me.EqtMesaCompu2.AutoSize = True
        Me.EqtMesaCompu2.BackColor = System.Drawing.Color.Green
        Me.EqtMesaCompu2.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtMesaCompu2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtMesaCompu2.ForeColor = System.Drawing.Color.Chartreuse
        Me.EqtMesaCompu2.Location = New System.Drawing.Point(208, 16)
        Me.EqtMesaCompu2.Name = "EqtMesaCompu2"
        Me.EqtMesaCompu2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtMesaCompu2.Size = New System.Drawing.Size(71, 14)
        Me.EqtMesaCompu2.TabIndex = 59
        Me.EqtMesaCompu2.Text = "Computadora"
        '
        'EqtMesaJugador1
        '
        Me.EqtMesaJugador1.AutoSize = True
        Me.EqtMesaJugador1.BackColor = System.Drawing.Color.Green
        Me.EqtMesaJugador1.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtMesaJugador1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtMesaJugador1.ForeColor = System.Drawing.Color.Chartreuse
        Me.EqtMesaJugador1.Location = New System.Drawing.Point(113, 48)
        Me.EqtMesaJugador1.Name = "EqtMesaJugador1"
        Me.EqtMesaJugador1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtMesaJugador1.Size = New System.Drawing.Size(0, 14)
        Me.EqtMesaJugador1.TabIndex = 58
        '
        'EqtMesaCompu1
        '
        Me.EqtMesaCompu1.AutoSize = True
        Me.EqtMesaCompu1.BackColor = System.Drawing.Color.Green
        Me.EqtMesaCompu1.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtMesaCompu1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtMesaCompu1.ForeColor = System.Drawing.Color.Chartreuse
        Me.EqtMesaCompu1.Location = New System.Drawing.Point(32, 16)
        Me.EqtMesaCompu1.Name = "EqtMesaCompu1"
        Me.EqtMesaCompu1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtMesaCompu1.Size = New System.Drawing.Size(71, 14)
        Me.EqtMesaCompu1.TabIndex = 57
        Me.EqtMesaCompu1.Text = "Computadora"
        '
        '_Carta_0
        '
        Me._Carta_0.BackColor = System.Drawing.Color.White
        Me._Carta_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_0.Image = CType(resources.GetObject("_Carta_0.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_0, CType(0, Short))
        Me._Carta_0.Location = New System.Drawing.Point(176, 72)
        Me._Carta_0.Name = "_Carta_0"
        Me._Carta_0.Size = New System.Drawing.Size(91, 143)
        Me._Carta_0.TabIndex = 105
        Me._Carta_0.TabStop = False
        Me._Carta_0.Visible = False
        '
        '_Carta_1
        '
        Me._Carta_1.BackColor = System.Drawing.Color.White
        Me._Carta_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_1.Image = CType(resources.GetObject("_Carta_1.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_1, CType(1, Short))
        Me._Carta_1.Location = New System.Drawing.Point(152, 72)
        Me._Carta_1.Name = "_Carta_1"
        Me._Carta_1.Size = New System.Drawing.Size(91, 143)
        Me._Carta_1.TabIndex = 106
        Me._Carta_1.TabStop = False
        Me._Carta_1.Visible = False
        '
        '_Carta_2
        '
        Me._Carta_2.BackColor = System.Drawing.Color.White
        Me._Carta_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_2.Image = CType(resources.GetObject("_Carta_2.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_2, CType(2, Short))
        Me._Carta_2.Location = New System.Drawing.Point(272, 192)
        Me._Carta_2.Name = "_Carta_2"
        Me._Carta_2.Size = New System.Drawing.Size(91, 143)
        Me._Carta_2.TabIndex = 107
        Me._Carta_2.TabStop = False
        Me._Carta_2.Visible = False
        '
        '_Carta_3
        '
        Me._Carta_3.BackColor = System.Drawing.Color.White
        Me._Carta_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_3.Image = CType(resources.GetObject("_Carta_3.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_3, CType(3, Short))
        Me._Carta_3.Location = New System.Drawing.Point(248, 192)
        Me._Carta_3.Name = "_Carta_3"
        Me._Carta_3.Size = New System.Drawing.Size(91, 143)
        Me._Carta_3.TabIndex = 108
        Me._Carta_3.TabStop = False
        Me._Carta_3.Visible = False
        '
        '_Carta_4
        '
        Me._Carta_4.BackColor = System.Drawing.Color.Transparent
        Me._Carta_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_4.Image = CType(resources.GetObject("_Carta_4.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_4, CType(4, Short))
        Me._Carta_4.Location = New System.Drawing.Point(424, 32)
        Me._Carta_4.Name = "_Carta_4"
        Me._Carta_4.Size = New System.Drawing.Size(91, 143)
        Me._Carta_4.TabIndex = 109
        Me._Carta_4.TabStop = False
        Me._Carta_4.Visible = False
        '
        '_Carta_5
        '
        Me._Carta_5.BackColor = System.Drawing.Color.White
        Me._Carta_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_5.Image = CType(resources.GetObject("_Carta_5.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_5, CType(5, Short))
        Me._Carta_5.Location = New System.Drawing.Point(408, 32)
        Me._Carta_5.Name = "_Carta_5"
        Me._Carta_5.Size = New System.Drawing.Size(91, 143)
        Me._Carta_5.TabIndex = 110
        Me._Carta_5.TabStop = False
        Me._Carta_5.Visible = False
        '
        '_Carta_6
        '
        Me._Carta_6.BackColor = System.Drawing.Color.White
        Me._Carta_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_6.Image = CType(resources.GetObject("_Carta_6.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_6, CType(6, Short))
        Me._Carta_6.Location = New System.Drawing.Point(392, 32)
        Me._Carta_6.Name = "_Carta_6"
        Me._Carta_6.Size = New System.Drawing.Size(91, 143)
        Me._Carta_6.TabIndex = 111
        Me._Carta_6.TabStop = False
        Me._Carta_6.Visible = False
        '
        '_Carta_7
        '
        Me._Carta_7.BackColor = System.Drawing.Color.White
        Me._Carta_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_7.Image = CType(resources.GetObject("_Carta_7.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_7, CType(7, Short))
        Me._Carta_7.Location = New System.Drawing.Point(368, 32)
        Me._Carta_7.Name = "_Carta_7"
        Me._Carta_7.Size = New System.Drawing.Size(91, 143)
        Me._Carta_7.TabIndex = 112
        Me._Carta_7.TabStop = False
        Me._Carta_7.Visible = False
        '
        '_Carta_8
        '
        Me._Carta_8.BackColor = System.Drawing.Color.White
        Me._Carta_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_8.Image = CType(resources.GetObject("_Carta_8.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_8, CType(8, Short))
        Me._Carta_8.Location = New System.Drawing.Point(120, 72)
        Me._Carta_8.Name = "_Carta_8"
        Me._Carta_8.Size = New System.Drawing.Size(91, 143)
        Me._Carta_8.TabIndex = 113
        Me._Carta_8.TabStop = False
        Me._Carta_8.Visible = False
        '
        '_Carta_9
        '
        Me._Carta_9.BackColor = System.Drawing.Color.White
        Me._Carta_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_9.Image = CType(resources.GetObject("_Carta_9.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_9, CType(9, Short))
        Me._Carta_9.Location = New System.Drawing.Point(104, 72)
        Me._Carta_9.Name = "_Carta_9"
        Me._Carta_9.Size = New System.Drawing.Size(91, 143)
        Me._Carta_9.TabIndex = 114
        Me._Carta_9.TabStop = False
        Me._Carta_9.Visible = False
        '
        '_Carta_10
        '
        Me._Carta_10.BackColor = System.Drawing.Color.White
        Me._Carta_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_10.Image = CType(resources.GetObject("_Carta_10.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_10, CType(10, Short))
        Me._Carta_10.Location = New System.Drawing.Point(88, 72)
        Me._Carta_10.Name = "_Carta_10"
        Me._Carta_10.Size = New System.Drawing.Size(91, 143)
        Me._Carta_10.TabIndex = 115
        Me._Carta_10.TabStop = False
        Me._Carta_10.Visible = False
        '
        '_Carta_11
        '
        Me._Carta_11.BackColor = System.Drawing.Color.White
        Me._Carta_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_11.Image = CType(resources.GetObject("_Carta_11.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_11, CType(11, Short))
        Me._Carta_11.Location = New System.Drawing.Point(72, 72)
        Me._Carta_11.Name = "_Carta_11"
        Me._Carta_11.Size = New System.Drawing.Size(91, 143)
        Me._Carta_11.TabIndex = 116
        Me._Carta_11.TabStop = False
        Me._Carta_11.Visible = False
        '
        '_Carta_12
        '
        Me._Carta_12.BackColor = System.Drawing.Color.White
        Me._Carta_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_12.Image = CType(resources.GetObject("_Carta_12.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_12, CType(12, Short))
        Me._Carta_12.Location = New System.Drawing.Point(440, 160)
        Me._Carta_12.Name = "_Carta_12"
        Me._Carta_12.Size = New System.Drawing.Size(91, 143)
        Me._Carta_12.TabIndex = 117
        Me._Carta_12.TabStop = False
        Me._Carta_12.Visible = False
        '
        '_Carta_13
        '
        Me._Carta_13.BackColor = System.Drawing.Color.White
        Me._Carta_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_13.Image = CType(resources.GetObject("_Carta_13.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_13, CType(13, Short))
        Me._Carta_13.Location = New System.Drawing.Point(424, 160)
        Me._Carta_13.Name = "_Carta_13"
        Me._Carta_13.Size = New System.Drawing.Size(91, 143)
        Me._Carta_13.TabIndex = 118
        Me._Carta_13.TabStop = False
        Me._Carta_13.Visible = False
        '
        '_Carta_14
        '
        Me._Carta_14.BackColor = System.Drawing.Color.White
        Me._Carta_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_14.Image = CType(resources.GetObject("_Carta_14.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_14, CType(14, Short))
        Me._Carta_14.Location = New System.Drawing.Point(320, 168)
        Me._Carta_14.Name = "_Carta_14"
        Me._Carta_14.Size = New System.Drawing.Size(91, 143)
        Me._Carta_14.TabIndex = 119
        Me._Carta_14.TabStop = False
        Me._Carta_14.Visible = False
        '
        '_Carta_15
        '
        Me._Carta_15.BackColor = System.Drawing.Color.White
        Me._Carta_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_15.Image = CType(resources.GetObject("_Carta_15.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_15, CType(15, Short))
        Me._Carta_15.Location = New System.Drawing.Point(304, 168)
        Me._Carta_15.Name = "_Carta_15"
        Me._Carta_15.Size = New System.Drawing.Size(91, 143)
        Me._Carta_15.TabIndex = 120
        Me._Carta_15.TabStop = False
        Me._Carta_15.Visible = False
        '
        '_Carta_16
        '
        Me._Carta_16.BackColor = System.Drawing.Color.White
        Me._Carta_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_16.Image = CType(resources.GetObject("_Carta_16.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_16, CType(16, Short))
        Me._Carta_16.Location = New System.Drawing.Point(288, 168)
        Me._Carta_16.Name = "_Carta_16"
        Me._Carta_16.Size = New System.Drawing.Size(91, 143)
        Me._Carta_16.TabIndex = 121
        Me._Carta_16.TabStop = False
        Me._Carta_16.Visible = False
        '
        '_Carta_17
        '
        Me._Carta_17.BackColor = System.Drawing.Color.White
        Me._Carta_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_17.Image = CType(resources.GetObject("_Carta_17.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_17, CType(17, Short))
        Me._Carta_17.Location = New System.Drawing.Point(272, 168)
        Me._Carta_17.Name = "_Carta_17"
        Me._Carta_17.Size = New System.Drawing.Size(91, 143)
        Me._Carta_17.TabIndex = 122
        Me._Carta_17.TabStop = False
        Me._Carta_17.Visible = False
        '
        '_Carta_18
        '
        Me._Carta_18.BackColor = System.Drawing.Color.White
        Me._Carta_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_18.Image = CType(resources.GetObject("_Carta_18.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_18, CType(18, Short))
        Me._Carta_18.Location = New System.Drawing.Point(56, 72)
        Me._Carta_18.Name = "_Carta_18"
        Me._Carta_18.Size = New System.Drawing.Size(91, 143)
        Me._Carta_18.TabIndex = 123
        Me._Carta_18.TabStop = False
        Me._Carta_18.Visible = False
        '
        '_Carta_19
        '
        Me._Carta_19.BackColor = System.Drawing.Color.White
        Me._Carta_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_19.Image = CType(resources.GetObject("_Carta_19.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_19, CType(19, Short))
        Me._Carta_19.Location = New System.Drawing.Point(40, 72)
        Me._Carta_19.Name = "_Carta_19"
        Me._Carta_19.Size = New System.Drawing.Size(91, 143)
        Me._Carta_19.TabIndex = 124
        Me._Carta_19.TabStop = False
        Me._Carta_19.Visible = False
        '
        '_Carta_20
        '
        Me._Carta_20.BackColor = System.Drawing.Color.White
        Me._Carta_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_20.Image = CType(resources.GetObject("_Carta_20.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_20, CType(20, Short))
        Me._Carta_20.Location = New System.Drawing.Point(24, 72)
        Me._Carta_20.Name = "_Carta_20"
        Me._Carta_20.Size = New System.Drawing.Size(91, 143)
        Me._Carta_20.TabIndex = 125
        Me._Carta_20.TabStop = False
        Me._Carta_20.Visible = False
        '
        '_Carta_21
        '
        Me._Carta_21.BackColor = System.Drawing.Color.White
        Me._Carta_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_21.Image = CType(resources.GetObject("_Carta_21.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_21, CType(21, Short))
        Me._Carta_21.Location = New System.Drawing.Point(8, 72)
        Me._Carta_21.Name = "_Carta_21"
        Me._Carta_21.Size = New System.Drawing.Size(91, 143)
        Me._Carta_21.TabIndex = 126
        Me._Carta_21.TabStop = False
        Me._Carta_21.Visible = False
        '
        '_Carta_22
        '
        Me._Carta_22.BackColor = System.Drawing.Color.White
        Me._Carta_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_22.Image = CType(resources.GetObject("_Carta_22.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_22, CType(22, Short))
        Me._Carta_22.Location = New System.Drawing.Point(48, 32)
        Me._Carta_22.Name = "_Carta_22"
        Me._Carta_22.Size = New System.Drawing.Size(91, 143)
        Me._Carta_22.TabIndex = 127
        Me._Carta_22.TabStop = False
        Me._Carta_22.Visible = False
        '
        '_Carta_23
        '
        Me._Carta_23.BackColor = System.Drawing.Color.White
        Me._Carta_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_23.Image = CType(resources.GetObject("_Carta_23.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_23, CType(23, Short))
        Me._Carta_23.Location = New System.Drawing.Point(32, 32)
        Me._Carta_23.Name = "_Carta_23"
        Me._Carta_23.Size = New System.Drawing.Size(91, 143)
        Me._Carta_23.TabIndex = 128
        Me._Carta_23.TabStop = False
        Me._Carta_23.Visible = False
        '
        '_Carta_24
        '
        Me._Carta_24.BackColor = System.Drawing.Color.White
        Me._Carta_24.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_24.Image = CType(resources.GetObject("_Carta_24.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_24, CType(24, Short))
        Me._Carta_24.Location = New System.Drawing.Point(16, 32)
        Me._Carta_24.Name = "_Carta_24"
        Me._Carta_24.Size = New System.Drawing.Size(91, 143)
        Me._Carta_24.TabIndex = 129
        Me._Carta_24.TabStop = False
        Me._Carta_24.Visible = False
        '
        '_Carta_25
        '
        Me._Carta_25.BackColor = System.Drawing.Color.White
        Me._Carta_25.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_25.Image = CType(resources.GetObject("_Carta_25.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_25, CType(25, Short))
        Me._Carta_25.Location = New System.Drawing.Point(0, 32)
        Me._Carta_25.Name = "_Carta_25"
        Me._Carta_25.Size = New System.Drawing.Size(91, 143)
        Me._Carta_25.TabIndex = 130
        Me._Carta_25.TabStop = False
        Me._Carta_25.Visible = False
        '
        '_Carta_26
        '
        Me._Carta_26.BackColor = System.Drawing.Color.White
        Me._Carta_26.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_26.Image = CType(resources.GetObject("_Carta_26.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_26, CType(26, Short))
        Me._Carta_26.Location = New System.Drawing.Point(224, 192)
        Me._Carta_26.Name = "_Carta_26"
        Me._Carta_26.Size = New System.Drawing.Size(91, 143)
        Me._Carta_26.TabIndex = 131
        Me._Carta_26.TabStop = False
        Me._Carta_26.Visible = False
        '
        '_Carta_27
        '
        Me._Carta_27.BackColor = System.Drawing.Color.White
        Me._Carta_27.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_27.Image = CType(resources.GetObject("_Carta_27.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_27, CType(27, Short))
        Me._Carta_27.Location = New System.Drawing.Point(200, 192)
        Me._Carta_27.Name = "_Carta_27"
        Me._Carta_27.Size = New System.Drawing.Size(91, 143)
        Me._Carta_27.TabIndex = 132
        Me._Carta_27.TabStop = False
        Me._Carta_27.Visible = False
        '
        '_Carta_28
        '
        Me._Carta_28.BackColor = System.Drawing.Color.White
        Me._Carta_28.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_28.Image = CType(resources.GetObject("_Carta_28.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_28, CType(28, Short))
        Me._Carta_28.Location = New System.Drawing.Point(192, 32)
        Me._Carta_28.Name = "_Carta_28"
        Me._Carta_28.Size = New System.Drawing.Size(91, 143)
        Me._Carta_28.TabIndex = 133
        Me._Carta_28.TabStop = False
        Me._Carta_28.Visible = False
        '
        '_Carta_29
        '
        Me._Carta_29.BackColor = System.Drawing.Color.White
        Me._Carta_29.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_29.Image = CType(resources.GetObject("_Carta_29.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_29, CType(29, Short))
        Me._Carta_29.Location = New System.Drawing.Point(176, 32)
        Me._Carta_29.Name = "_Carta_29"
        Me._Carta_29.Size = New System.Drawing.Size(91, 143)
        Me._Carta_29.TabIndex = 134
        Me._Carta_29.TabStop = False
        Me._Carta_29.Visible = False
        '
        '_Carta_30
        '
        Me._Carta_30.BackColor = System.Drawing.Color.White
        Me._Carta_30.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_30.Image = CType(resources.GetObject("_Carta_30.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_30, CType(30, Short))
        Me._Carta_30.Location = New System.Drawing.Point(160, 32)
        Me._Carta_30.Name = "_Carta_30"
        Me._Carta_30.Size = New System.Drawing.Size(91, 143)
        Me._Carta_30.TabIndex = 135
        Me._Carta_30.TabStop = False
        Me._Carta_30.Visible = False
        '
        '_Carta_31
        '
        Me._Carta_31.BackColor = System.Drawing.Color.White
        Me._Carta_31.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_31.Image = CType(resources.GetObject("_Carta_31.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_31, CType(31, Short))
        Me._Carta_31.Location = New System.Drawing.Point(144, 32)
        Me._Carta_31.Name = "_Carta_31"
        Me._Carta_31.Size = New System.Drawing.Size(91, 143)
        Me._Carta_31.TabIndex = 136
        Me._Carta_31.TabStop = False
        Me._Carta_31.Visible = False
        '
        '_Carta_32
        '
        Me._Carta_32.BackColor = System.Drawing.Color.White
        Me._Carta_32.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_32.Image = CType(resources.GetObject("_Carta_32.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_32, CType(32, Short))
        Me._Carta_32.Location = New System.Drawing.Point(344, 32)
        Me._Carta_32.Name = "_Carta_32"
        Me._Carta_32.Size = New System.Drawing.Size(91, 143)
        Me._Carta_32.TabIndex = 137
        Me._Carta_32.TabStop = False
        Me._Carta_32.Visible = False
        '
        '_Carta_33
        '
        Me._Carta_33.BackColor = System.Drawing.Color.White
        Me._Carta_33.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_33.Image = CType(resources.GetObject("_Carta_33.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_33, CType(33, Short))
        Me._Carta_33.Location = New System.Drawing.Point(320, 32)
        Me._Carta_33.Name = "_Carta_33"
        Me._Carta_33.Size = New System.Drawing.Size(91, 143)
        Me._Carta_33.TabIndex = 138
        Me._Carta_33.TabStop = False
        Me._Carta_33.Visible = False
        '
        '_Carta_34
        '
        Me._Carta_34.BackColor = System.Drawing.Color.White
        Me._Carta_34.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_34.Image = CType(resources.GetObject("_Carta_34.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_34, CType(34, Short))
        Me._Carta_34.Location = New System.Drawing.Point(304, 32)
        Me._Carta_34.Name = "_Carta_34"
        Me._Carta_34.Size = New System.Drawing.Size(91, 143)
        Me._Carta_34.TabIndex = 139
        Me._Carta_34.TabStop = False
        Me._Carta_34.Visible = False
        '
        '_Carta_35
        '
        Me._Carta_35.BackColor = System.Drawing.Color.White
        Me._Carta_35.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_35.Image = CType(resources.GetObject("_Carta_35.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_35, CType(35, Short))
        Me._Carta_35.Location = New System.Drawing.Point(288, 32)
        Me._Carta_35.Name = "_Carta_35"
        Me._Carta_35.Size = New System.Drawing.Size(91, 143)
        Me._Carta_35.TabIndex = 140
        Me._Carta_35.TabStop = False
        Me._Carta_35.Visible = False
        '
        '_Carta_36
        '
        Me._Carta_36.BackColor = System.Drawing.Color.White
        Me._Carta_36.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_36.Image = CType(resources.GetObject("_Carta_36.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_36, CType(36, Short))
        Me._Carta_36.Location = New System.Drawing.Point(320, 232)
        Me._Carta_36.Name = "_Carta_36"
        Me._Carta_36.Size = New System.Drawing.Size(91, 143)
        Me._Carta_36.TabIndex = 141
        Me._Carta_36.TabStop = False
        Me._Carta_36.Visible = False
        '
        '_Carta_37
        '
        Me._Carta_37.BackColor = System.Drawing.Color.White
        Me._Carta_37.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_37.Image = CType(resources.GetObject("_Carta_37.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_37, CType(37, Short))
        Me._Carta_37.Location = New System.Drawing.Point(352, 232)
        Me._Carta_37.Name = "_Carta_37"
        Me._Carta_37.Size = New System.Drawing.Size(91, 143)
        Me._Carta_37.TabIndex = 142
        Me._Carta_37.TabStop = False
        Me._Carta_37.Visible = False
        '
        '_Carta_38
        '
        Me._Carta_38.BackColor = System.Drawing.Color.White
        Me._Carta_38.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_38.Image = CType(resources.GetObject("_Carta_38.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_38, CType(38, Short))
        Me._Carta_38.Location = New System.Drawing.Point(384, 232)
        Me._Carta_38.Name = "_Carta_38"
        Me._Carta_38.Size = New System.Drawing.Size(91, 143)
        Me._Carta_38.TabIndex = 143
        Me._Carta_38.TabStop = False
        Me._Carta_38.Visible = False
        '
        '_Carta_39
        '
        Me._Carta_39.BackColor = System.Drawing.Color.White
        Me._Carta_39.Cursor = System.Windows.Forms.Cursors.Default
        Me._Carta_39.Image = CType(resources.GetObject("_Carta_39.Image"), System.Drawing.Image)
        Me.Carta.SetIndex(Me._Carta_39, CType(39, Short))
        Me._Carta_39.Location = New System.Drawing.Point(416, 232)
        Me._Carta_39.Name = "_Carta_39"
        Me._Carta_39.Size = New System.Drawing.Size(91, 143)
        Me._Carta_39.TabIndex = 144
        Me._Carta_39.TabStop = False
        Me._Carta_39.Visible = False
        '
        'CartaFondo4
        '
        Me.CartaFondo4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CartaFondo4.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaFondo4.Location = New System.Drawing.Point(8, 278)
        Me.CartaFondo4.Name = "CartaFondo4"
        Me.CartaFondo4.Size = New System.Drawing.Size(57, 92)
        Me.CartaFondo4.TabIndex = 145
        Me.CartaFondo4.TabStop = False
        Me.CartaFondo4.Visible = False
        '
        'CartaFondo5
        '
        Me.CartaFondo5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CartaFondo5.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaFondo5.Location = New System.Drawing.Point(73, 278)
        Me.CartaFondo5.Name = "CartaFondo5"
        Me.CartaFondo5.Size = New System.Drawing.Size(57, 92)
        Me.CartaFondo5.TabIndex = 146
        Me.CartaFondo5.TabStop = False
        Me.CartaFondo5.Visible = False
        '
        'CartaFondo6
        '
        Me.CartaFondo6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CartaFondo6.Cursor = System.Windows.Forms.Cursors.Default
        Me.CartaFondo6.Location = New System.Drawing.Point(139, 278)
        Me.CartaFondo6.Name = "CartaFondo6"
        Me.CartaFondo6.Size = New System.Drawing.Size(57, 92)
        Me.CartaFondo6.TabIndex = 147
        Me.CartaFondo6.TabStop = False
        Me.CartaFondo6.Visible = False
        '
        'Image2
        '
        Me.Image2.BackgroundImage = CType(resources.GetObject("Image2.BackgroundImage"), System.Drawing.Image)
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Location = New System.Drawing.Point(0, 1)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(537, 376)
        Me.Image2.TabIndex = 148
        Me.Image2.TabStop = False
        '
        'ImagenTrucoTec
        '
        Me.ImagenTrucoTec.Cursor = System.Windows.Forms.Cursors.Default
        Me.ImagenTrucoTec.Image = CType(resources.GetObject("ImagenTrucoTec.Image"), System.Drawing.Image)
        Me.ImagenTrucoTec.Location = New System.Drawing.Point(564, 8)
        Me.ImagenTrucoTec.Name = "ImagenTrucoTec"
        Me.ImagenTrucoTec.Size = New System.Drawing.Size(164, 111)
        Me.ImagenTrucoTec.TabIndex = 73
        Me.ImagenTrucoTec.TabStop = False
        Me.ImagenTrucoTec.Visible = False
        '
        'EqtFecha
        '
        Me.EqtFecha.AutoSize = True
        Me.EqtFecha.BackColor = System.Drawing.Color.Transparent
        Me.EqtFecha.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtFecha.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtFecha.Location = New System.Drawing.Point(728, 13)
        Me.EqtFecha.Name = "EqtFecha"
        Me.EqtFecha.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtFecha.Size = New System.Drawing.Size(0, 14)
        Me.EqtFecha.TabIndex = 19
        Me.EqtFecha.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EqtCanto
        '
        Me.EqtCanto.AutoSize = True
        Me.EqtCanto.BackColor = System.Drawing.Color.Transparent
        Me.EqtCanto.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtCanto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtCanto.ForeColor = System.Drawing.Color.Black
        Me.EqtCanto.Location = New System.Drawing.Point(16, 464)
        Me.EqtCanto.Name = "EqtCanto"
        Me.EqtCanto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtCanto.Size = New System.Drawing.Size(59, 14)
        Me.EqtCanto.TabIndex = 9
        Me.EqtCanto.Text = "Tu canto :"
        '
        '_BtnCarta_1
        '
        Me._BtnCarta_1.BackColor = System.Drawing.SystemColors.Control
        Me._BtnCarta_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._BtnCarta_1.Enabled = False
        Me._BtnCarta_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._BtnCarta_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnCarta.SetIndex(Me._BtnCarta_1, CType(1, Short))
        Me._BtnCarta_1.Location = New System.Drawing.Point(239, 447)
        Me._BtnCarta_1.Name = "_BtnCarta_1"
        Me._BtnCarta_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._BtnCarta_1.Size = New System.Drawing.Size(73, 25)
        Me._BtnCarta_1.TabIndex = 119
        Me._BtnCarta_1.Text = "Carta &1"
        Me._BtnCarta_1.UseVisualStyleBackColor = False
        '
        '_BtnCarta_2
        '
        Me._BtnCarta_2.BackColor = System.Drawing.SystemColors.Control
        Me._BtnCarta_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._BtnCarta_2.Enabled = False
        Me._BtnCarta_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._BtnCarta_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnCarta.SetIndex(Me._BtnCarta_2, CType(2, Short))
        Me._BtnCarta_2.Location = New System.Drawing.Point(343, 447)
        Me._BtnCarta_2.Name = "_BtnCarta_2"
        Me._BtnCarta_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._BtnCarta_2.Size = New System.Drawing.Size(73, 25)
        Me._BtnCarta_2.TabIndex = 118
        Me._BtnCarta_2.Text = "Carta &2"
        Me._BtnCarta_2.UseVisualStyleBackColor = False
        '
        '_BtnCarta_3
        '
        Me._BtnCarta_3.BackColor = System.Drawing.SystemColors.Control
        Me._BtnCarta_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._BtnCarta_3.Enabled = False
        Me._BtnCarta_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._BtnCarta_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnCarta.SetIndex(Me._BtnCarta_3, CType(3, Short))
        Me._BtnCarta_3.Location = New System.Drawing.Point(447, 447)
        Me._BtnCarta_3.Name = "_BtnCarta_3"
        Me._BtnCarta_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._BtnCarta_3.Size = New System.Drawing.Size(73, 25)
        Me._BtnCarta_3.TabIndex = 117
        Me._BtnCarta_3.Text = "Carta &3"
        Me._BtnCarta_3.UseVisualStyleBackColor = False
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuJuego, Me.MenuPantalla, Me.MenuPrograma})
        '
        'MenuJuego
        '
        Me.MenuJuego.Index = 0
        Me.MenuJuego.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuConexion, Me.MenuLinea1, Me.MenuContrincante, Me.MenuNuevoJuego, Me.MenuFinJuego, Me.MenuRecuerdo, Me.MenuFlor, Me.MenuComienzo, Me.MenuPuntaje, Me.MenuMultimedia, Me.MenuSalir})
        Me.MenuJuego.Text = "Juego"
        '
        'MenuConexion
        '
        Me.MenuConexion.Index = 0
        Me.MenuConexion.Shortcut = System.Windows.Forms.Shortcut.F9
        Me.MenuConexion.Text = "Conexión ""jugador remoto"""
        '
        'MenuLinea1
        '
        Me.MenuLinea1.Index = 1
        Me.MenuLinea1.Text = "-"
        '
        'MenuContrincante
        '
        Me.MenuContrincante.Index = 2
        Me.MenuContrincante.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuDinosaurio, Me.MenuAbuelo, Me.MenuBulldog})
        Me.MenuContrincante.Text = "Contrincante PC"
        '
        'MenuDinosaurio
        '
        Me.MenuDinosaurio.Index = 0
        Me.MenuDinosaurio.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.MenuDinosaurio.Text = "Los Dinosaurios : Nivel bajo"
        '
        'MenuAbuelo
        '
        Me.MenuAbuelo.Index = 1
        Me.MenuAbuelo.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        Me.MenuAbuelo.Text = "El Abuelo : Nivel medio"
        '
        'MenuBulldog
        '
        Me.MenuBulldog.Index = 2
        Me.MenuBulldog.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        Me.MenuBulldog.Text = "El Bulldog : Nivel alto"
        '
        'MenuNuevoJuego
        '
        Me.MenuNuevoJuego.Index = 3
        Me.MenuNuevoJuego.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.MenuNuevoJuego.Text = "Nuevo juego"
        '
        'MenuFinJuego
        '
        Me.MenuFinJuego.Enabled = False
        Me.MenuFinJuego.Index = 4
        Me.MenuFinJuego.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.MenuFinJuego.Text = "Finalizar juego"
        '
        'MenuRecuerdo
        '
        Me.MenuRecuerdo.Index = 5
        Me.MenuRecuerdo.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuRecuerdoSi, Me.MenuRecuerdoNo})
        Me.MenuRecuerdo.Text = """Recuerdos"" contra PC"
        '
        'MenuRecuerdoSi
        '
        Me.MenuRecuerdoSi.Index = 0
        Me.MenuRecuerdoSi.Shortcut = System.Windows.Forms.Shortcut.F6
        Me.MenuRecuerdoSi.Text = "Sí"
        '
        'MenuRecuerdoNo
        '
        Me.MenuRecuerdoNo.Index = 1
        Me.MenuRecuerdoNo.Shortcut = System.Windows.Forms.Shortcut.F7
        Me.MenuRecuerdoNo.Text = "No"
        '
        'MenuFlor
        '
        Me.MenuFlor.Index = 6
        Me.MenuFlor.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuFlorSi, Me.MenuFlorNo})
        Me.MenuFlor.Text = "Flor"
        '
        'MenuFlorSi
        '
        Me.MenuFlorSi.Index = 0
        Me.MenuFlorSi.Shortcut = System.Windows.Forms.Shortcut.F11
        Me.MenuFlorSi.Text = "Sí"
        '
        'MenuFlorNo
        '
        Me.MenuFlorNo.Index = 1
        Me.MenuFlorNo.Shortcut = System.Windows.Forms.Shortcut.F12
        Me.MenuFlorNo.Text = "No"
        '
        'MenuComienzo
        '
        Me.MenuComienzo.Index = 7
        Me.MenuComienzo.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuComienzoJugador, Me.MenuComienzoPC, Me.MenuComienzoAleatorio})
        Me.MenuComienzo.Text = "Comienzo contra PC"
        '
        'MenuComienzoJugador
        '
        Me.MenuComienzoJugador.Index = 0
        Me.MenuComienzoJugador.Shortcut = System.Windows.Forms.Shortcut.CtrlD
        Me.MenuComienzoJugador.Text = "Mano"
        '
        'MenuComienzoPC
        '
        Me.MenuComienzoPC.Index = 1
        Me.MenuComienzoPC.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Me.MenuComienzoPC.Text = "Mano Computadora"
        '
        'MenuComienzoAleatorio
        '
        Me.MenuComienzoAleatorio.Checked = True
        Me.MenuComienzoAleatorio.Index = 2
        Me.MenuComienzoAleatorio.Shortcut = System.Windows.Forms.Shortcut.CtrlF
        Me.MenuComienzoAleatorio.Text = "Mano Aleatorio"
        '
        'MenuPuntaje
        '
        Me.MenuPuntaje.Index = 8
        Me.MenuPuntaje.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuPuntaje15, Me.MenuPuntaje30})
        Me.MenuPuntaje.Text = "Puntaje"
        '
        'MenuPuntaje15
        '
        Me.MenuPuntaje15.Index = 0
        Me.MenuPuntaje15.Shortcut = System.Windows.Forms.Shortcut.CtrlQ
        Me.MenuPuntaje15.Text = "15 puntos"
        '
        'MenuPuntaje30
        '
        Me.MenuPuntaje30.Index = 1
        Me.MenuPuntaje30.Shortcut = System.Windows.Forms.Shortcut.CtrlW
        Me.MenuPuntaje30.Text = "30 puntos"
        '
        'MenuMultimedia
        '
        Me.MenuMultimedia.Index = 9
        Me.MenuMultimedia.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuSonidoCarta, Me.MenuVozPC})
        Me.MenuMultimedia.Text = "Multiemdia"
        '
        'MenuSonidoCarta
        '
        Me.MenuSonidoCarta.Index = 0
        Me.MenuSonidoCarta.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuSonidoCartaSi, Me.MenuSonidoCartaNo})
        Me.MenuSonidoCarta.Text = "Movimiento carta"
        '
        'MenuSonidoCartaSi
        '
        Me.MenuSonidoCartaSi.Index = 0
        Me.MenuSonidoCartaSi.Shortcut = System.Windows.Forms.Shortcut.CtrlM
        Me.MenuSonidoCartaSi.Text = "Sí"
        '
        'MenuSonidoCartaNo
        '
        Me.MenuSonidoCartaNo.Checked = True
        Me.MenuSonidoCartaNo.Index = 1
        Me.MenuSonidoCartaNo.Shortcut = System.Windows.Forms.Shortcut.CtrlN
        Me.MenuSonidoCartaNo.Text = "No"
        '
        'MenuVozPC
        '
        Me.MenuVozPC.Index = 1
        Me.MenuVozPC.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuVozPCSi, Me.MenuVozPCNo, Me.MenuItem30, Me.MenuVozConfiguracion})
        Me.MenuVozPC.Text = "Voz contra PC"
        '
        'MenuVozPCSi
        '
        Me.MenuVozPCSi.Index = 0
        Me.MenuVozPCSi.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Me.MenuVozPCSi.Text = "Sí"
        '
        'MenuVozPCNo
        '
        Me.MenuVozPCNo.Index = 1
        Me.MenuVozPCNo.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.MenuVozPCNo.Text = "No"
        '
        'MenuItem30
        '
        Me.MenuItem30.Index = 2
        Me.MenuItem30.Text = "-"
        '
        'MenuVozConfiguracion
        '
        Me.MenuVozConfiguracion.Index = 3
        Me.MenuVozConfiguracion.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        Me.MenuVozConfiguracion.Text = "Configuración de voz"
        '
        'MenuSalir
        '
        Me.MenuSalir.Index = 10
        Me.MenuSalir.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.MenuSalir.Text = "Salir"
        '
        'MenuPantalla
        '
        Me.MenuPantalla.Index = 1
        Me.MenuPantalla.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuFondoBurbuja, Me.MenuFondoFoco, Me.MenuFondoRectas, Me.MenuLinea2, Me.MenuFondoSin})
        Me.MenuPantalla.Text = "Ventana"
        '
        'MenuFondoBurbuja
        '
        Me.MenuFondoBurbuja.Index = 0
        Me.MenuFondoBurbuja.Shortcut = System.Windows.Forms.Shortcut.CtrlG
        Me.MenuFondoBurbuja.Text = "Imagen de fondo Burbujas"
        '
        'MenuFondoFoco
        '
        Me.MenuFondoFoco.Index = 1
        Me.MenuFondoFoco.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        Me.MenuFondoFoco.Text = "Imagen de fondo  Foco"
        '
        'MenuFondoRectas
        '
        Me.MenuFondoRectas.Index = 2
        Me.MenuFondoRectas.Shortcut = System.Windows.Forms.Shortcut.CtrlI
        Me.MenuFondoRectas.Text = "Imagen de fondo Rectas"
        '
        'MenuLinea2
        '
        Me.MenuLinea2.Index = 3
        Me.MenuLinea2.Text = "-"
        '
        'MenuFondoSin
        '
        Me.MenuFondoSin.Index = 4
        Me.MenuFondoSin.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.MenuFondoSin.Text = "Sin imagen de fondo"
        '
        'MenuPrograma
        '
        Me.MenuPrograma.Index = 2
        Me.MenuPrograma.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuAyuda, Me.MenuActualizacion, Me.MenuTelteRix, Me.MenuLinea3, Me.MenuMasVersiones, Me.MenuActivacion, Me.MenuLinea4, Me.MenuConfirmarTantoFlor, Me.MenuAcerca})
        Me.MenuPrograma.Text = "Programa"
        '
        'MenuAyuda
        '
        Me.MenuAyuda.Index = 0
        Me.MenuAyuda.Shortcut = System.Windows.Forms.Shortcut.F1
        Me.MenuAyuda.Text = "Ayuda"
        '
        'MenuActualizacion
        '
        Me.MenuActualizacion.Index = 1
        Me.MenuActualizacion.Shortcut = System.Windows.Forms.Shortcut.CtrlZ
        Me.MenuActualizacion.Text = "Actualizaciones TrucoTec® 2011"
        '
        'MenuTelteRix
        '
        Me.MenuTelteRix.Index = 2
        Me.MenuTelteRix.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.MenuTelteRix.Text = "TelteRix Web"
        '
        'MenuLinea3
        '
        Me.MenuLinea3.Index = 3
        Me.MenuLinea3.Text = "-"
        '
        'MenuMasVersiones
        '
        Me.MenuMasVersiones.Index = 4
        Me.MenuMasVersiones.Text = "Mas versiones de TrucoTec..."
        '
        'MenuActivacion
        '
        Me.MenuActivacion.Index = 5
        Me.MenuActivacion.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.MenuActivacion.Text = "Activación software TrucoTec® 2011"
        '
        'MenuLinea4
        '
        Me.MenuLinea4.Index = 6
        Me.MenuLinea4.Text = "-"
        '
        'MenuConfirmarTantoFlor
        '
        Me.MenuConfirmarTantoFlor.Index = 7
        Me.MenuConfirmarTantoFlor.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        Me.MenuConfirmarTantoFlor.Text = "Confirmar Tanto y Flor"
        '
        'MenuAcerca
        '
        Me.MenuAcerca.Index = 8
        Me.MenuAcerca.Shortcut = System.Windows.Forms.Shortcut.CtrlT
        Me.MenuAcerca.Text = "Acerca de TrucoTec.."
        '
        'BtnEnvido
        '
        Me.BtnEnvido.BackColor = System.Drawing.SystemColors.Control
        Me.BtnEnvido.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnEnvido.Enabled = False
        Me.BtnEnvido.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnEnvido.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEnvido.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnEnvido.Location = New System.Drawing.Point(564, 335)
        Me.BtnEnvido.Name = "BtnEnvido"
        Me.BtnEnvido.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnEnvido.Size = New System.Drawing.Size(81, 25)
        Me.BtnEnvido.TabIndex = 112
        Me.BtnEnvido.Text = "&Envido"
        Me.BtnEnvido.UseVisualStyleBackColor = False
        '
        'BtnRealEnvido
        '
        Me.BtnRealEnvido.BackColor = System.Drawing.SystemColors.Control
        Me.BtnRealEnvido.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnRealEnvido.Enabled = False
        Me.BtnRealEnvido.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnRealEnvido.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRealEnvido.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnRealEnvido.Location = New System.Drawing.Point(564, 367)
        Me.BtnRealEnvido.Name = "BtnRealEnvido"
        Me.BtnRealEnvido.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnRealEnvido.Size = New System.Drawing.Size(81, 25)
        Me.BtnRealEnvido.TabIndex = 111
        Me.BtnRealEnvido.Text = "Re&al Envido"
        Me.BtnRealEnvido.UseVisualStyleBackColor = False
        '
        'BtnFaltaEnvido
        '
        Me.BtnFaltaEnvido.BackColor = System.Drawing.SystemColors.Control
        Me.BtnFaltaEnvido.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnFaltaEnvido.Enabled = False
        Me.BtnFaltaEnvido.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnFaltaEnvido.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFaltaEnvido.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnFaltaEnvido.Location = New System.Drawing.Point(564, 399)
        Me.BtnFaltaEnvido.Name = "BtnFaltaEnvido"
        Me.BtnFaltaEnvido.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnFaltaEnvido.Size = New System.Drawing.Size(81, 25)
        Me.BtnFaltaEnvido.TabIndex = 110
        Me.BtnFaltaEnvido.Text = "&Falta Envido"
        Me.BtnFaltaEnvido.UseVisualStyleBackColor = False
        '
        'BtnTruco
        '
        Me.BtnTruco.BackColor = System.Drawing.SystemColors.Control
        Me.BtnTruco.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnTruco.Enabled = False
        Me.BtnTruco.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnTruco.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTruco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnTruco.Location = New System.Drawing.Point(648, 335)
        Me.BtnTruco.Name = "BtnTruco"
        Me.BtnTruco.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnTruco.Size = New System.Drawing.Size(81, 25)
        Me.BtnTruco.TabIndex = 109
        Me.BtnTruco.Text = "&Truco"
        Me.BtnTruco.UseVisualStyleBackColor = False
        '
        'BtnRetruco
        '
        Me.BtnRetruco.BackColor = System.Drawing.SystemColors.Control
        Me.BtnRetruco.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnRetruco.Enabled = False
        Me.BtnRetruco.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnRetruco.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRetruco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnRetruco.Location = New System.Drawing.Point(648, 367)
        Me.BtnRetruco.Name = "BtnRetruco"
        Me.BtnRetruco.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnRetruco.Size = New System.Drawing.Size(81, 25)
        Me.BtnRetruco.TabIndex = 108
        Me.BtnRetruco.Text = "&Re-Truco"
        Me.BtnRetruco.UseVisualStyleBackColor = False
        '
        'BtnVale4
        '
        Me.BtnVale4.BackColor = System.Drawing.SystemColors.Control
        Me.BtnVale4.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnVale4.Enabled = False
        Me.BtnVale4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnVale4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnVale4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnVale4.Location = New System.Drawing.Point(648, 399)
        Me.BtnVale4.Name = "BtnVale4"
        Me.BtnVale4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnVale4.Size = New System.Drawing.Size(81, 25)
        Me.BtnVale4.TabIndex = 107
        Me.BtnVale4.Text = "&Vale 4"
        Me.BtnVale4.UseVisualStyleBackColor = False
        '
        'BtnJugador
        '
        Me.BtnJugador.BackColor = System.Drawing.SystemColors.Control
        Me.BtnJugador.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnJugador.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnJugador.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnJugador.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnJugador.Location = New System.Drawing.Point(564, 461)
        Me.BtnJugador.Name = "BtnJugador"
        Me.BtnJugador.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnJugador.Size = New System.Drawing.Size(164, 25)
        Me.BtnJugador.TabIndex = 106
        Me.BtnJugador.Text = "&Nuevo jugador TT2011"
        Me.BtnJugador.UseVisualStyleBackColor = False
        '
        'BtnFlor
        '
        Me.BtnFlor.BackColor = System.Drawing.SystemColors.Control
        Me.BtnFlor.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnFlor.Enabled = False
        Me.BtnFlor.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnFlor.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFlor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnFlor.Location = New System.Drawing.Point(564, 431)
        Me.BtnFlor.Name = "BtnFlor"
        Me.BtnFlor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnFlor.Size = New System.Drawing.Size(81, 25)
        Me.BtnFlor.TabIndex = 105
        Me.BtnFlor.Text = "&Flor"
        Me.BtnFlor.UseVisualStyleBackColor = False
        '
        'BtnMazo
        '
        Me.BtnMazo.BackColor = System.Drawing.SystemColors.Control
        Me.BtnMazo.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnMazo.Enabled = False
        Me.BtnMazo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnMazo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMazo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnMazo.Location = New System.Drawing.Point(648, 431)
        Me.BtnMazo.Name = "BtnMazo"
        Me.BtnMazo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnMazo.Size = New System.Drawing.Size(81, 25)
        Me.BtnMazo.TabIndex = 104
        Me.BtnMazo.Text = "&Mazo"
        Me.BtnMazo.UseVisualStyleBackColor = False
        '
        'BarraEstado
        '
        Me.BarraEstado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BarraEstadoEqt})
        Me.BarraEstado.Location = New System.Drawing.Point(0, 509)
        Me.BarraEstado.Name = "BarraEstado"
        Me.BarraEstado.Size = New System.Drawing.Size(748, 22)
        Me.BarraEstado.TabIndex = 116
        Me.BarraEstado.Text = "StatusStrip1"
        '
        'BarraEstadoEqt
        '
        Me.BarraEstadoEqt.Name = "BarraEstadoEqt"
        Me.BarraEstadoEqt.Size = New System.Drawing.Size(0, 17)
        '
        'ImagenJugadorPC
        '
        Me.ImagenJugadorPC.BackColor = System.Drawing.Color.Transparent
        Me.ImagenJugadorPC.Location = New System.Drawing.Point(558, 0)
        Me.ImagenJugadorPC.Name = "ImagenJugadorPC"
        Me.ImagenJugadorPC.Size = New System.Drawing.Size(186, 98)
        Me.ImagenJugadorPC.TabIndex = 120
        Me.ImagenJugadorPC.TabStop = False
        Me.ImagenJugadorPC.Visible = False
        '
        'BtnSonidoCarta
        '
        Me.BtnSonidoCarta.Location = New System.Drawing.Point(424, 15)
        Me.BtnSonidoCarta.Name = "BtnSonidoCarta"
        Me.BtnSonidoCarta.Size = New System.Drawing.Size(123, 28)
        Me.BtnSonidoCarta.TabIndex = 132
        Me.BtnSonidoCarta.Text = "Sonidos del juego"
        Me.BtnSonidoCarta.UseVisualStyleBackColor = True
        Me.BtnSonidoCarta.Visible = False
        '
        'BtnVozPC
        '
        Me.BtnVozPC.Location = New System.Drawing.Point(249, 15)
        Me.BtnVozPC.Name = "BtnVozPC"
        Me.BtnVozPC.Size = New System.Drawing.Size(162, 28)
        Me.BtnVozPC.TabIndex = 131
        Me.BtnVozPC.Text = "Comentarios ""contrincante PC"""
        Me.BtnVozPC.UseVisualStyleBackColor = True
        Me.BtnVozPC.Visible = False
        '
        'BtnFinJuego
        '
        Me.BtnFinJuego.Enabled = False
        Me.BtnFinJuego.Location = New System.Drawing.Point(136, 15)
        Me.BtnFinJuego.Name = "BtnFinJuego"
        Me.BtnFinJuego.Size = New System.Drawing.Size(103, 28)
        Me.BtnFinJuego.TabIndex = 130
        Me.BtnFinJuego.Text = "Finalizar juego"
        Me.BtnFinJuego.UseVisualStyleBackColor = True
        Me.BtnFinJuego.Visible = False
        '
        'BtnNuevoJuego
        '
        Me.BtnNuevoJuego.Location = New System.Drawing.Point(12, 15)
        Me.BtnNuevoJuego.Name = "BtnNuevoJuego"
        Me.BtnNuevoJuego.Size = New System.Drawing.Size(107, 28)
        Me.BtnNuevoJuego.TabIndex = 129
        Me.BtnNuevoJuego.Text = "Nuevo juego"
        Me.BtnNuevoJuego.UseVisualStyleBackColor = True
        Me.BtnNuevoJuego.Visible = False
        '
        'WebPublicidad
        '
        Me.WebPublicidad.Enabled = True
        Me.WebPublicidad.Location = New System.Drawing.Point(27, 0)
        Me.WebPublicidad.Name = "WebPublicidad"
        Me.WebPublicidad.OcxState = CType(resources.GetObject("WebPublicidad.OcxState"), System.Windows.Forms.AxHost.State)
        Me.WebPublicidad.Size = New System.Drawing.Size(500, 64)
        Me.WebPublicidad.TabIndex = 401
        '
        'EtqSPublicidad
        '
        Me.EtqSPublicidad.AutoSize = True
        Me.EtqSPublicidad.BackColor = System.Drawing.Color.Transparent
        Me.EtqSPublicidad.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EtqSPublicidad.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtqSPublicidad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtqSPublicidad.Location = New System.Drawing.Point(560, 0)
        Me.EtqSPublicidad.Name = "EtqSPublicidad"
        Me.EtqSPublicidad.Size = New System.Drawing.Size(128, 14)
        Me.EtqSPublicidad.TabIndex = 402
        Me.EtqSPublicidad.Text = "No mostrar publicidad"
        '
        'BtnTTVolver
        '
        Me.BtnTTVolver.BackColor = System.Drawing.SystemColors.Control
        Me.BtnTTVolver.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnTTVolver.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTTVolver.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnTTVolver.Location = New System.Drawing.Point(0, 481)
        Me.BtnTTVolver.Name = "BtnTTVolver"
        Me.BtnTTVolver.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnTTVolver.Size = New System.Drawing.Size(89, 25)
        Me.BtnTTVolver.TabIndex = 403
        Me.BtnTTVolver.Text = "V&olver al juego"
        Me.BtnTTVolver.UseVisualStyleBackColor = False
        Me.BtnTTVolver.Visible = False
        '
        'TexURL
        '
        Me.TexURL.Location = New System.Drawing.Point(168, 483)
        Me.TexURL.Name = "TexURL"
        Me.TexURL.ReadOnly = True
        Me.TexURL.Size = New System.Drawing.Size(568, 20)
        Me.TexURL.TabIndex = 404
        Me.TexURL.Visible = False
        '
        'Temporizador
        '
        Me.Temporizador.Interval = 1000
        '
        'TiempoPublicidad
        '
        Me.TiempoPublicidad.Enabled = True
        Me.TiempoPublicidad.Interval = 180000
        '
        'TrucoTec
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(748, 531)
        Me.Controls.Add(Me.TexURL)
        Me.Controls.Add(Me.BtnTTVolver)
        Me.Controls.Add(Me.EtqSPublicidad)
        Me.Controls.Add(Me.WebPublicidad)
        Me.Controls.Add(Me.BtnSonidoCarta)
        Me.Controls.Add(Me.BtnVozPC)
        Me.Controls.Add(Me.BtnFinJuego)
        Me.Controls.Add(Me.BtnNuevoJuego)
        Me.Controls.Add(Me.ImagenJugadorPC)
        Me.Controls.Add(Me._BtnCarta_1)
        Me.Controls.Add(Me.BarraEstado)
        Me.Controls.Add(Me._BtnCarta_2)
        Me.Controls.Add(Me.BtnEnvido)
        Me.Controls.Add(Me.BtnRealEnvido)
        Me.Controls.Add(Me._BtnCarta_3)
        Me.Controls.Add(Me.BtnFaltaEnvido)
        Me.Controls.Add(Me.DisConexion)
        Me.Controls.Add(Me.BtnTruco)
        Me.Controls.Add(Me.BtnRetruco)
        Me.Controls.Add(Me.BtnVale4)
        Me.Controls.Add(Me.BtnJugador)
        Me.Controls.Add(Me.BtnFlor)
        Me.Controls.Add(Me.BtnMazo)
        Me.Controls.Add(Me.ConexionIP)
        Me.Controls.Add(Me.DisJuego)
        Me.Controls.Add(Me.TexCanto)
        Me.Controls.Add(Me.EqtCanto)
        Me.Controls.Add(Me.DisMesa)
        Me.Controls.Add(Me.ImagenTrucoTec)
        Me.Controls.Add(Me.EqtFecha)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 42)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "TrucoTec"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.ConexionIP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DisJuego.ResumeLayout(False)
        Me.DisJuego.PerformLayout()
        Me.DisConexion.ResumeLayout(False)
        Me.DisConexion.PerformLayout()
        Me.DisServidor.ResumeLayout(False)
        Me.DisServidor.PerformLayout()
        CType(Me.Imagen7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Imagen8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DisCliente.ResumeLayout(False)
        Me.DisCliente.PerformLayout()
        CType(Me.Imagen6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Imagen5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DisMesa.ResumeLayout(False)
        Me.DisMesa.PerformLayout()
        Me.DisChat.ResumeLayout(False)
        CType(Me._Carta_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Carta_39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CartaFondo4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CartaFondo5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CartaFondo6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImagenTrucoTec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnCarta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Carta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BarraEstado.ResumeLayout(False)
        Me.BarraEstado.PerformLayout()
        CType(Me.ImagenJugadorPC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WebPublicidad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
