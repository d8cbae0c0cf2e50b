<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Version
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents aceptar As System.Windows.Forms.Button
	Public WithEvents EtqEmpresa As System.Windows.Forms.Label
	Public WithEvents EtqEstado As System.Windows.Forms.Label
	Public WithEvents EtqLugar As System.Windows.Forms.Label
	Public WithEvents EtqVersion As System.Windows.Forms.Label
	Public WithEvents EtqDerecho As System.Windows.Forms.Label
	Public WithEvents EtqNombre As System.Windows.Forms.Label
	Public WithEvents EtqCopy As System.Windows.Forms.Label
	Public WithEvents EtqPrograma As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Version))
        Me.aceptar = New System.Windows.Forms.Button
        Me.EtqEmpresa = New System.Windows.Forms.Label
        Me.EtqEstado = New System.Windows.Forms.Label
        Me.EtqLugar = New System.Windows.Forms.Label
        Me.EtqVersion = New System.Windows.Forms.Label
        Me.EtqDerecho = New System.Windows.Forms.Label
        Me.EtqNombre = New System.Windows.Forms.Label
        Me.EtqCopy = New System.Windows.Forms.Label
        Me.EtqPrograma = New System.Windows.Forms.Label
        Me.VnlEmailTelteRix = New System.Windows.Forms.LinkLabel
        Me.VnlEmailHotmail = New System.Windows.Forms.LinkLabel
        Me.VnlURL = New System.Windows.Forms.LinkLabel
        Me.VnlMTJuegos = New System.Windows.Forms.LinkLabel
        Me.VnlCFuenteMT = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'aceptar
        '
        Me.aceptar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.aceptar.BackColor = System.Drawing.SystemColors.Control
        Me.aceptar.Cursor = System.Windows.Forms.Cursors.Default
        Me.aceptar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.aceptar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceptar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.aceptar.Location = New System.Drawing.Point(160, 296)
        Me.aceptar.Name = "aceptar"
        Me.aceptar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.aceptar.Size = New System.Drawing.Size(81, 25)
        Me.aceptar.TabIndex = 0
        Me.aceptar.Text = "&Aceptar"
        Me.aceptar.UseVisualStyleBackColor = False
        '
        'EtqEmpresa
        '
        Me.EtqEmpresa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EtqEmpresa.BackColor = System.Drawing.Color.Transparent
        Me.EtqEmpresa.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtqEmpresa.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtqEmpresa.ForeColor = System.Drawing.Color.Black
        Me.EtqEmpresa.Location = New System.Drawing.Point(12, 8)
        Me.EtqEmpresa.Name = "EtqEmpresa"
        Me.EtqEmpresa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtqEmpresa.Size = New System.Drawing.Size(375, 25)
        Me.EtqEmpresa.TabIndex = 12
        Me.EtqEmpresa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtqEstado
        '
        Me.EtqEstado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EtqEstado.BackColor = System.Drawing.Color.Transparent
        Me.EtqEstado.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtqEstado.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtqEstado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtqEstado.Location = New System.Drawing.Point(12, 80)
        Me.EtqEstado.Name = "EtqEstado"
        Me.EtqEstado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtqEstado.Size = New System.Drawing.Size(375, 14)
        Me.EtqEstado.TabIndex = 9
        Me.EtqEstado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtqLugar
        '
        Me.EtqLugar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EtqLugar.BackColor = System.Drawing.Color.Transparent
        Me.EtqLugar.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtqLugar.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtqLugar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtqLugar.Location = New System.Drawing.Point(12, 272)
        Me.EtqLugar.Name = "EtqLugar"
        Me.EtqLugar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtqLugar.Size = New System.Drawing.Size(375, 14)
        Me.EtqLugar.TabIndex = 7
        Me.EtqLugar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtqVersion
        '
        Me.EtqVersion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EtqVersion.BackColor = System.Drawing.Color.Transparent
        Me.EtqVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtqVersion.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtqVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtqVersion.Location = New System.Drawing.Point(12, 96)
        Me.EtqVersion.Name = "EtqVersion"
        Me.EtqVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtqVersion.Size = New System.Drawing.Size(375, 14)
        Me.EtqVersion.TabIndex = 6
        Me.EtqVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtqDerecho
        '
        Me.EtqDerecho.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EtqDerecho.BackColor = System.Drawing.Color.Transparent
        Me.EtqDerecho.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtqDerecho.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtqDerecho.ForeColor = System.Drawing.Color.Black
        Me.EtqDerecho.Location = New System.Drawing.Point(12, 236)
        Me.EtqDerecho.Name = "EtqDerecho"
        Me.EtqDerecho.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtqDerecho.Size = New System.Drawing.Size(375, 29)
        Me.EtqDerecho.TabIndex = 5
        Me.EtqDerecho.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtqNombre
        '
        Me.EtqNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EtqNombre.BackColor = System.Drawing.Color.Transparent
        Me.EtqNombre.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtqNombre.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtqNombre.ForeColor = System.Drawing.Color.Black
        Me.EtqNombre.Location = New System.Drawing.Point(12, 132)
        Me.EtqNombre.Name = "EtqNombre"
        Me.EtqNombre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtqNombre.Size = New System.Drawing.Size(375, 14)
        Me.EtqNombre.TabIndex = 3
        Me.EtqNombre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtqCopy
        '
        Me.EtqCopy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EtqCopy.BackColor = System.Drawing.Color.Transparent
        Me.EtqCopy.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtqCopy.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtqCopy.ForeColor = System.Drawing.Color.Black
        Me.EtqCopy.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtqCopy.Location = New System.Drawing.Point(12, 115)
        Me.EtqCopy.Name = "EtqCopy"
        Me.EtqCopy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtqCopy.Size = New System.Drawing.Size(220, 14)
        Me.EtqCopy.TabIndex = 2
        Me.EtqCopy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtqPrograma
        '
        Me.EtqPrograma.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EtqPrograma.BackColor = System.Drawing.Color.Transparent
        Me.EtqPrograma.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtqPrograma.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtqPrograma.ForeColor = System.Drawing.Color.Black
        Me.EtqPrograma.Location = New System.Drawing.Point(12, 48)
        Me.EtqPrograma.Name = "EtqPrograma"
        Me.EtqPrograma.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtqPrograma.Size = New System.Drawing.Size(375, 25)
        Me.EtqPrograma.TabIndex = 1
        Me.EtqPrograma.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VnlEmailTelteRix
        '
        Me.VnlEmailTelteRix.BackColor = System.Drawing.Color.Transparent
        Me.VnlEmailTelteRix.Location = New System.Drawing.Point(12, 164)
        Me.VnlEmailTelteRix.Name = "VnlEmailTelteRix"
        Me.VnlEmailTelteRix.Size = New System.Drawing.Size(375, 14)
        Me.VnlEmailTelteRix.TabIndex = 15
        Me.VnlEmailTelteRix.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VnlEmailHotmail
        '
        Me.VnlEmailHotmail.BackColor = System.Drawing.Color.Transparent
        Me.VnlEmailHotmail.Location = New System.Drawing.Point(12, 180)
        Me.VnlEmailHotmail.Name = "VnlEmailHotmail"
        Me.VnlEmailHotmail.Size = New System.Drawing.Size(375, 14)
        Me.VnlEmailHotmail.TabIndex = 16
        Me.VnlEmailHotmail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VnlURL
        '
        Me.VnlURL.BackColor = System.Drawing.Color.Transparent
        Me.VnlURL.Location = New System.Drawing.Point(12, 196)
        Me.VnlURL.Name = "VnlURL"
        Me.VnlURL.Size = New System.Drawing.Size(375, 14)
        Me.VnlURL.TabIndex = 17
        Me.VnlURL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VnlMTJuegos
        '
        Me.VnlMTJuegos.BackColor = System.Drawing.Color.Transparent
        Me.VnlMTJuegos.Location = New System.Drawing.Point(12, 216)
        Me.VnlMTJuegos.Name = "VnlMTJuegos"
        Me.VnlMTJuegos.Size = New System.Drawing.Size(375, 14)
        Me.VnlMTJuegos.TabIndex = 18
        Me.VnlMTJuegos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VnlCFuenteMT
        '
        Me.VnlCFuenteMT.BackColor = System.Drawing.Color.Transparent
        Me.VnlCFuenteMT.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.VnlCFuenteMT.Location = New System.Drawing.Point(238, 115)
        Me.VnlCFuenteMT.Name = "VnlCFuenteMT"
        Me.VnlCFuenteMT.Size = New System.Drawing.Size(125, 14)
        Me.VnlCFuenteMT.TabIndex = 19
        Me.VnlCFuenteMT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Version
        '
        Me.AcceptButton = Me.aceptar
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(395, 324)
        Me.ControlBox = False
        Me.Controls.Add(Me.VnlCFuenteMT)
        Me.Controls.Add(Me.VnlMTJuegos)
        Me.Controls.Add(Me.VnlURL)
        Me.Controls.Add(Me.VnlEmailHotmail)
        Me.Controls.Add(Me.VnlEmailTelteRix)
        Me.Controls.Add(Me.aceptar)
        Me.Controls.Add(Me.EtqEmpresa)
        Me.Controls.Add(Me.EtqEstado)
        Me.Controls.Add(Me.EtqLugar)
        Me.Controls.Add(Me.EtqVersion)
        Me.Controls.Add(Me.EtqDerecho)
        Me.Controls.Add(Me.EtqNombre)
        Me.Controls.Add(Me.EtqCopy)
        Me.Controls.Add(Me.EtqPrograma)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(191, 175)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Version"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Acerca de RenraNex.."
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents VnlEmailTelteRix As System.Windows.Forms.LinkLabel
    Friend WithEvents VnlEmailHotmail As System.Windows.Forms.LinkLabel
    Friend WithEvents VnlMTJuegos As System.Windows.Forms.LinkLabel
    Friend WithEvents VnlCFuenteMT As System.Windows.Forms.LinkLabel
    Friend WithEvents VnlURL As System.Windows.Forms.LinkLabel
#End Region
End Class
