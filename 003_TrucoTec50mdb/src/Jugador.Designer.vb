<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Jugador
#Region "Código generado por el Diseñador de Windows Forms "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
    End Sub
    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer
    Public WithEvents TexSeleccionJugador As System.Windows.Forms.TextBox
    Public WithEvents EqtComentario As System.Windows.Forms.Label
    Public WithEvents Dis As System.Windows.Forms.GroupBox
    Public WithEvents TexNuevoJugador As System.Windows.Forms.TextBox
    Public WithEvents ListaJugadores As System.Windows.Forms.ListBox
    Public WithEvents EqtSeleccionJugador As System.Windows.Forms.Label
    Public WithEvents EqtNuevoJugador As System.Windows.Forms.Label
    Public WithEvents BtnRegistrar As System.Windows.Forms.Button
    Public WithEvents BtnJugar As System.Windows.Forms.Button
    Public WithEvents BtnEliminar As System.Windows.Forms.Button
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents Image4 As System.Windows.Forms.PictureBox
    Friend WithEvents TexURL As System.Windows.Forms.TextBox
    Public WithEvents BtnTTVolver As System.Windows.Forms.Button
    Public WithEvents WebPropaganda As AxSHDocVw.AxWebBrowser
    Public WithEvents EqtListaJugador As System.Windows.Forms.Label
    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede ser modificado usando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Jugador))
		Me.TexSeleccionJugador = New System.Windows.Forms.TextBox
		Me.Dis = New System.Windows.Forms.GroupBox
		Me.EqtComentario = New System.Windows.Forms.Label
		Me.TexNuevoJugador = New System.Windows.Forms.TextBox
		Me.ListaJugadores = New System.Windows.Forms.ListBox
		Me.EqtSeleccionJugador = New System.Windows.Forms.Label
		Me.EqtNuevoJugador = New System.Windows.Forms.Label
		Me.EqtListaJugador = New System.Windows.Forms.Label
		Me.BtnRegistrar = New System.Windows.Forms.Button
		Me.BtnJugar = New System.Windows.Forms.Button
		Me.BtnEliminar = New System.Windows.Forms.Button
		Me.Image2 = New System.Windows.Forms.PictureBox
		Me.Image1 = New System.Windows.Forms.PictureBox
		Me.Image4 = New System.Windows.Forms.PictureBox
		Me.TexURL = New System.Windows.Forms.TextBox
		Me.BtnTTVolver = New System.Windows.Forms.Button
		Me.WebPropaganda = New AxSHDocVw.AxWebBrowser
		Me.Dis.SuspendLayout()
		CType(Me.Image2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.WebPropaganda, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'TexSeleccionJugador
		'
		Me.TexSeleccionJugador.AcceptsReturn = True
		Me.TexSeleccionJugador.BackColor = System.Drawing.SystemColors.Control
		Me.TexSeleccionJugador.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TexSeleccionJugador.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TexSeleccionJugador.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TexSeleccionJugador.Location = New System.Drawing.Point(184, 117)
		Me.TexSeleccionJugador.MaxLength = 0
		Me.TexSeleccionJugador.Name = "TexSeleccionJugador"
		Me.TexSeleccionJugador.ReadOnly = True
		Me.TexSeleccionJugador.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TexSeleccionJugador.Size = New System.Drawing.Size(225, 20)
		Me.TexSeleccionJugador.TabIndex = 6
		'
		'Dis
		'
		Me.Dis.BackColor = System.Drawing.Color.Transparent
		Me.Dis.Controls.Add(Me.EqtComentario)
		Me.Dis.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Dis.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Dis.Location = New System.Drawing.Point(184, 143)
		Me.Dis.Name = "Dis"
		Me.Dis.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Dis.Size = New System.Drawing.Size(225, 252)
		Me.Dis.TabIndex = 3
		Me.Dis.TabStop = False
		'
		'EqtComentario
		'
		Me.EqtComentario.BackColor = System.Drawing.Color.Transparent
		Me.EqtComentario.Cursor = System.Windows.Forms.Cursors.Default
		Me.EqtComentario.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EqtComentario.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EqtComentario.Location = New System.Drawing.Point(8, 20)
		Me.EqtComentario.Name = "EqtComentario"
		Me.EqtComentario.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EqtComentario.Size = New System.Drawing.Size(209, 227)
		Me.EqtComentario.TabIndex = 4
		Me.EqtComentario.Text = resources.GetString("EqtComentario.Text")
		'
		'TexNuevoJugador
		'
		Me.TexNuevoJugador.AcceptsReturn = True
		Me.TexNuevoJugador.BackColor = System.Drawing.SystemColors.Window
		Me.TexNuevoJugador.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TexNuevoJugador.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TexNuevoJugador.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TexNuevoJugador.Location = New System.Drawing.Point(184, 80)
		Me.TexNuevoJugador.MaxLength = 29
		Me.TexNuevoJugador.Name = "TexNuevoJugador"
		Me.TexNuevoJugador.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TexNuevoJugador.Size = New System.Drawing.Size(225, 20)
		Me.TexNuevoJugador.TabIndex = 1
		'
		'ListaJugadores
		'
		Me.ListaJugadores.BackColor = System.Drawing.SystemColors.Window
		Me.ListaJugadores.Cursor = System.Windows.Forms.Cursors.Default
		Me.ListaJugadores.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ListaJugadores.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ListaJugadores.ItemHeight = 14
		Me.ListaJugadores.Location = New System.Drawing.Point(8, 80)
		Me.ListaJugadores.Name = "ListaJugadores"
		Me.ListaJugadores.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ListaJugadores.Size = New System.Drawing.Size(161, 312)
		Me.ListaJugadores.TabIndex = 0
		'
		'EqtSeleccionJugador
		'
		Me.EqtSeleccionJugador.BackColor = System.Drawing.Color.Transparent
		Me.EqtSeleccionJugador.Cursor = System.Windows.Forms.Cursors.Default
		Me.EqtSeleccionJugador.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EqtSeleccionJugador.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EqtSeleccionJugador.Location = New System.Drawing.Point(184, 101)
		Me.EqtSeleccionJugador.Name = "EqtSeleccionJugador"
		Me.EqtSeleccionJugador.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EqtSeleccionJugador.Size = New System.Drawing.Size(113, 17)
		Me.EqtSeleccionJugador.TabIndex = 7
		Me.EqtSeleccionJugador.Text = "Jugador seleccionado :"
		'
		'EqtNuevoJugador
		'
		Me.EqtNuevoJugador.BackColor = System.Drawing.Color.Transparent
		Me.EqtNuevoJugador.Cursor = System.Windows.Forms.Cursors.Default
		Me.EqtNuevoJugador.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EqtNuevoJugador.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EqtNuevoJugador.Location = New System.Drawing.Point(184, 64)
		Me.EqtNuevoJugador.Name = "EqtNuevoJugador"
		Me.EqtNuevoJugador.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EqtNuevoJugador.Size = New System.Drawing.Size(81, 17)
		Me.EqtNuevoJugador.TabIndex = 5
		Me.EqtNuevoJugador.Text = "Nuevo Jugador :"
		'
		'EqtListaJugador
		'
		Me.EqtListaJugador.BackColor = System.Drawing.Color.Transparent
		Me.EqtListaJugador.Cursor = System.Windows.Forms.Cursors.Default
		Me.EqtListaJugador.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EqtListaJugador.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EqtListaJugador.Location = New System.Drawing.Point(16, 64)
		Me.EqtListaJugador.Name = "EqtListaJugador"
		Me.EqtListaJugador.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EqtListaJugador.Size = New System.Drawing.Size(153, 17)
		Me.EqtListaJugador.TabIndex = 2
		Me.EqtListaJugador.Text = "Lista de Jugadores registrados :"
		'
		'BtnRegistrar
		'
		Me.BtnRegistrar.BackColor = System.Drawing.SystemColors.Control
		Me.BtnRegistrar.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnRegistrar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnRegistrar.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnRegistrar.Location = New System.Drawing.Point(425, 192)
		Me.BtnRegistrar.Name = "BtnRegistrar"
		Me.BtnRegistrar.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnRegistrar.Size = New System.Drawing.Size(137, 25)
		Me.BtnRegistrar.TabIndex = 17
		Me.BtnRegistrar.Text = "&Nuevo jugador TT2011"
		Me.BtnRegistrar.UseVisualStyleBackColor = False
		'
		'BtnJugar
		'
		Me.BtnJugar.BackColor = System.Drawing.SystemColors.Control
		Me.BtnJugar.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnJugar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnJugar.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnJugar.Location = New System.Drawing.Point(425, 112)
		Me.BtnJugar.Name = "BtnJugar"
		Me.BtnJugar.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnJugar.Size = New System.Drawing.Size(137, 25)
		Me.BtnJugar.TabIndex = 16
		Me.BtnJugar.Text = "&Jugar TrucoTec® 2011"
		Me.BtnJugar.UseVisualStyleBackColor = False
		'
		'BtnEliminar
		'
		Me.BtnEliminar.BackColor = System.Drawing.SystemColors.Control
		Me.BtnEliminar.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnEliminar.Enabled = False
		Me.BtnEliminar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnEliminar.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnEliminar.Location = New System.Drawing.Point(425, 280)
		Me.BtnEliminar.Name = "BtnEliminar"
		Me.BtnEliminar.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnEliminar.Size = New System.Drawing.Size(137, 25)
		Me.BtnEliminar.TabIndex = 15
		Me.BtnEliminar.Text = "&Eliminar"
		Me.BtnEliminar.UseVisualStyleBackColor = False
		'
		'Image2
		'
		Me.Image2.BackColor = System.Drawing.Color.Transparent
		Me.Image2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image2.Location = New System.Drawing.Point(481, 72)
		Me.Image2.Name = "Image2"
		Me.Image2.Size = New System.Drawing.Size(32, 32)
		Me.Image2.TabIndex = 18
		Me.Image2.TabStop = False
		'
		'Image1
		'
		Me.Image1.BackColor = System.Drawing.Color.Transparent
		Me.Image1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
		Me.Image1.Location = New System.Drawing.Point(481, 152)
		Me.Image1.Name = "Image1"
		Me.Image1.Size = New System.Drawing.Size(32, 32)
		Me.Image1.TabIndex = 19
		Me.Image1.TabStop = False
		'
		'Image4
		'
		Me.Image4.BackColor = System.Drawing.Color.Transparent
		Me.Image4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.Image4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image4.Image = CType(resources.GetObject("Image4.Image"), System.Drawing.Image)
		Me.Image4.Location = New System.Drawing.Point(481, 240)
		Me.Image4.Name = "Image4"
		Me.Image4.Size = New System.Drawing.Size(32, 32)
		Me.Image4.TabIndex = 20
		Me.Image4.TabStop = False
		'
		'TexURL
		'
		Me.TexURL.Location = New System.Drawing.Point(174, 436)
		Me.TexURL.Name = "TexURL"
		Me.TexURL.ReadOnly = True
		Me.TexURL.Size = New System.Drawing.Size(388, 20)
		Me.TexURL.TabIndex = 406
		Me.TexURL.Visible = False
		'
		'BtnTTVolver
		'
		Me.BtnTTVolver.BackColor = System.Drawing.SystemColors.Control
		Me.BtnTTVolver.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnTTVolver.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnTTVolver.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnTTVolver.Location = New System.Drawing.Point(6, 432)
		Me.BtnTTVolver.Name = "BtnTTVolver"
		Me.BtnTTVolver.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnTTVolver.Size = New System.Drawing.Size(99, 25)
		Me.BtnTTVolver.TabIndex = 405
		Me.BtnTTVolver.Text = "V&olver al juego"
		Me.BtnTTVolver.UseVisualStyleBackColor = False
		Me.BtnTTVolver.Visible = False
		'
		'WebPropaganda
		'
		Me.WebPropaganda.Enabled = True
		Me.WebPropaganda.Location = New System.Drawing.Point(34, 0)
		Me.WebPropaganda.OcxState = CType(resources.GetObject("WebPropaganda.OcxState"), System.Windows.Forms.AxHost.State)
		Me.WebPropaganda.Size = New System.Drawing.Size(500, 64)
		Me.WebPropaganda.TabIndex = 407
		'
		'Jugador
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.ClientSize = New System.Drawing.Size(574, 469)
		Me.Controls.Add(Me.WebPropaganda)
		Me.Controls.Add(Me.TexURL)
		Me.Controls.Add(Me.BtnTTVolver)
		Me.Controls.Add(Me.BtnRegistrar)
		Me.Controls.Add(Me.BtnJugar)
		Me.Controls.Add(Me.BtnEliminar)
		Me.Controls.Add(Me.Image2)
		Me.Controls.Add(Me.Image1)
		Me.Controls.Add(Me.Image4)
		Me.Controls.Add(Me.TexSeleccionJugador)
		Me.Controls.Add(Me.Dis)
		Me.Controls.Add(Me.TexNuevoJugador)
		Me.Controls.Add(Me.ListaJugadores)
		Me.Controls.Add(Me.EqtSeleccionJugador)
		Me.Controls.Add(Me.EqtNuevoJugador)
		Me.Controls.Add(Me.EqtListaJugador)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Jugador"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Nuevo jugador TT2011"
		Me.Dis.ResumeLayout(False)
		CType(Me.Image2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.WebPropaganda, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
