Partial Class Jugador
#Region "Código generado por el Diseñador de Windows Forms "
    Public Sub New()
        MyBase.New()
        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
    End Sub
    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Public WithEvents TexNuevoJugador As System.Windows.Forms.TextBox
    Public WithEvents ListaJugadores As System.Windows.Forms.ListBox
    Public WithEvents EtqSeleccionJugador As System.Windows.Forms.Label
    Public WithEvents EtqNuevoJugador As System.Windows.Forms.Label
    Public WithEvents BtnRegistrar As System.Windows.Forms.Button
    Public WithEvents BtnJugar As System.Windows.Forms.Button
    Public WithEvents BtnEliminar As System.Windows.Forms.Button
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents Image4 As System.Windows.Forms.PictureBox
    Friend WithEvents TexURL As System.Windows.Forms.TextBox
    Public WithEvents BtnTTVolver As System.Windows.Forms.Button
    Public WithEvents WebPropaganda As AxSHDocVw.AxWebBrowser
    Public WithEvents EtqListaJugador As System.Windows.Forms.Label
    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Jugador))
        Me.TexSeleccionJugador = New System.Windows.Forms.TextBox()
        Me.TexNuevoJugador = New System.Windows.Forms.TextBox()
        Me.ListaJugadores = New System.Windows.Forms.ListBox()
        Me.EtqSeleccionJugador = New System.Windows.Forms.Label()
        Me.EtqNuevoJugador = New System.Windows.Forms.Label()
        Me.EtqListaJugador = New System.Windows.Forms.Label()
        Me.BtnRegistrar = New System.Windows.Forms.Button()
        Me.BtnJugar = New System.Windows.Forms.Button()
        Me.BtnEliminar = New System.Windows.Forms.Button()
        Me.Image2 = New System.Windows.Forms.PictureBox()
        Me.Image1 = New System.Windows.Forms.PictureBox()
        Me.Image4 = New System.Windows.Forms.PictureBox()
        Me.TexURL = New System.Windows.Forms.TextBox()
        Me.BtnTTVolver = New System.Windows.Forms.Button()
        Me.WebPropaganda = New AxSHDocVw.AxWebBrowser()
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WebPropaganda, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TexSeleccionJugador
        '
        Me.TexSeleccionJugador.AcceptsReturn = True
        Me.TexSeleccionJugador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TexSeleccionJugador.BackColor = System.Drawing.SystemColors.Control
        Me.TexSeleccionJugador.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexSeleccionJugador.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexSeleccionJugador.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexSeleccionJugador.Location = New System.Drawing.Point(32, 144)
        Me.TexSeleccionJugador.MaxLength = 0
        Me.TexSeleccionJugador.Name = "TexSeleccionJugador"
        Me.TexSeleccionJugador.ReadOnly = True
        Me.TexSeleccionJugador.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexSeleccionJugador.Size = New System.Drawing.Size(185, 20)
        Me.TexSeleccionJugador.TabIndex = 4
        '
        'TexNuevoJugador
        '
        Me.TexNuevoJugador.AcceptsReturn = True
        Me.TexNuevoJugador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TexNuevoJugador.BackColor = System.Drawing.SystemColors.Window
        Me.TexNuevoJugador.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexNuevoJugador.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexNuevoJugador.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexNuevoJugador.Location = New System.Drawing.Point(32, 96)
        Me.TexNuevoJugador.MaxLength = 9
        Me.TexNuevoJugador.Name = "TexNuevoJugador"
        Me.TexNuevoJugador.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexNuevoJugador.Size = New System.Drawing.Size(185, 20)
        Me.TexNuevoJugador.TabIndex = 1
        '
        'ListaJugadores
        '
        Me.ListaJugadores.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListaJugadores.BackColor = System.Drawing.SystemColors.Window
        Me.ListaJugadores.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListaJugadores.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaJugadores.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListaJugadores.ItemHeight = 14
        Me.ListaJugadores.Location = New System.Drawing.Point(32, 191)
        Me.ListaJugadores.Name = "ListaJugadores"
        Me.ListaJugadores.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListaJugadores.Size = New System.Drawing.Size(185, 200)
        Me.ListaJugadores.TabIndex = 0
        '
        'EtqSeleccionJugador
        '
        Me.EtqSeleccionJugador.BackColor = System.Drawing.Color.Transparent
        Me.EtqSeleccionJugador.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtqSeleccionJugador.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtqSeleccionJugador.ForeColor = System.Drawing.Color.White
        Me.EtqSeleccionJugador.Location = New System.Drawing.Point(32, 128)
        Me.EtqSeleccionJugador.Name = "EtqSeleccionJugador"
        Me.EtqSeleccionJugador.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtqSeleccionJugador.Size = New System.Drawing.Size(113, 17)
        Me.EtqSeleccionJugador.TabIndex = 5
        Me.EtqSeleccionJugador.Text = "Jugador seleccionado :"
        '
        'EtqNuevoJugador
        '
        Me.EtqNuevoJugador.BackColor = System.Drawing.Color.Transparent
        Me.EtqNuevoJugador.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtqNuevoJugador.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtqNuevoJugador.ForeColor = System.Drawing.Color.White
        Me.EtqNuevoJugador.Location = New System.Drawing.Point(32, 80)
        Me.EtqNuevoJugador.Name = "EtqNuevoJugador"
        Me.EtqNuevoJugador.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtqNuevoJugador.Size = New System.Drawing.Size(81, 17)
        Me.EtqNuevoJugador.TabIndex = 3
        Me.EtqNuevoJugador.Text = "Nuevo Jugador :"
        '
        'EtqListaJugador
        '
        Me.EtqListaJugador.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.EtqListaJugador.BackColor = System.Drawing.Color.Transparent
        Me.EtqListaJugador.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtqListaJugador.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtqListaJugador.ForeColor = System.Drawing.Color.White
        Me.EtqListaJugador.Location = New System.Drawing.Point(32, 176)
        Me.EtqListaJugador.Name = "EtqListaJugador"
        Me.EtqListaJugador.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtqListaJugador.Size = New System.Drawing.Size(153, 17)
        Me.EtqListaJugador.TabIndex = 2
        Me.EtqListaJugador.Text = "Lista de Jugadores registrados :"
        '
        'BtnRegistrar
        '
        Me.BtnRegistrar.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnRegistrar.BackColor = System.Drawing.SystemColors.Control
        Me.BtnRegistrar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnRegistrar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRegistrar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnRegistrar.Location = New System.Drawing.Point(287, 215)
        Me.BtnRegistrar.Name = "BtnRegistrar"
        Me.BtnRegistrar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnRegistrar.Size = New System.Drawing.Size(137, 25)
        Me.BtnRegistrar.TabIndex = 15
        Me.BtnRegistrar.Text = "&Nuevo jugador BT2010"
        Me.BtnRegistrar.UseVisualStyleBackColor = False
        '
        'BtnJugar
        '
        Me.BtnJugar.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnJugar.BackColor = System.Drawing.SystemColors.Control
        Me.BtnJugar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnJugar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnJugar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnJugar.Location = New System.Drawing.Point(287, 135)
        Me.BtnJugar.Name = "BtnJugar"
        Me.BtnJugar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnJugar.Size = New System.Drawing.Size(137, 25)
        Me.BtnJugar.TabIndex = 14
        Me.BtnJugar.Text = "&Jugar RenraNex 2010"
        Me.BtnJugar.UseVisualStyleBackColor = False
        '
        'BtnEliminar
        '
        Me.BtnEliminar.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnEliminar.BackColor = System.Drawing.SystemColors.Control
        Me.BtnEliminar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnEliminar.Enabled = False
        Me.BtnEliminar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEliminar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnEliminar.Location = New System.Drawing.Point(287, 303)
        Me.BtnEliminar.Name = "BtnEliminar"
        Me.BtnEliminar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnEliminar.Size = New System.Drawing.Size(137, 25)
        Me.BtnEliminar.TabIndex = 13
        Me.BtnEliminar.Text = "&Eliminar"
        Me.BtnEliminar.UseVisualStyleBackColor = False
        '
        'Image2
        '
        Me.Image2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Image2.BackColor = System.Drawing.Color.Transparent
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Location = New System.Drawing.Point(339, 96)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(32, 32)
        Me.Image2.TabIndex = 16
        Me.Image2.TabStop = False
        '
        'Image1
        '
        Me.Image1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Image1.BackColor = System.Drawing.Color.Transparent
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(339, 176)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(32, 32)
        Me.Image1.TabIndex = 17
        Me.Image1.TabStop = False
        '
        'Image4
        '
        Me.Image4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Image4.BackColor = System.Drawing.Color.Transparent
        Me.Image4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image4.Image = CType(resources.GetObject("Image4.Image"), System.Drawing.Image)
        Me.Image4.Location = New System.Drawing.Point(339, 264)
        Me.Image4.Name = "Image4"
        Me.Image4.Size = New System.Drawing.Size(32, 32)
        Me.Image4.TabIndex = 18
        Me.Image4.TabStop = False
        '
        'TexURL
        '
        Me.TexURL.Location = New System.Drawing.Point(140, 395)
        Me.TexURL.Name = "TexURL"
        Me.TexURL.ReadOnly = True
        Me.TexURL.Size = New System.Drawing.Size(386, 20)
        Me.TexURL.TabIndex = 408
        Me.TexURL.Visible = False
        '
        'BtnTTVolver
        '
        Me.BtnTTVolver.BackColor = System.Drawing.SystemColors.Control
        Me.BtnTTVolver.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnTTVolver.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTTVolver.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnTTVolver.Location = New System.Drawing.Point(6, 392)
        Me.BtnTTVolver.Name = "BtnTTVolver"
        Me.BtnTTVolver.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnTTVolver.Size = New System.Drawing.Size(89, 25)
        Me.BtnTTVolver.TabIndex = 407
        Me.BtnTTVolver.Text = "V&olver al juego"
        Me.BtnTTVolver.UseVisualStyleBackColor = False
        Me.BtnTTVolver.Visible = False
        '
        'WebPropaganda
        '
        Me.WebPropaganda.Enabled = True
        Me.WebPropaganda.Location = New System.Drawing.Point(8, 0)
        Me.WebPropaganda.OcxState = CType(resources.GetObject("WebPropaganda.OcxState"), System.Windows.Forms.AxHost.State)
        Me.WebPropaganda.Size = New System.Drawing.Size(500, 64)
        Me.WebPropaganda.TabIndex = 409
        '
        'Jugador
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(538, 423)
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
        Me.Controls.Add(Me.TexNuevoJugador)
        Me.Controls.Add(Me.ListaJugadores)
        Me.Controls.Add(Me.EtqSeleccionJugador)
        Me.Controls.Add(Me.EtqNuevoJugador)
        Me.Controls.Add(Me.EtqListaJugador)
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
        Me.Text = "Nuevo jugador BT2010"
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WebPropaganda, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
