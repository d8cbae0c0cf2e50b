Partial Class Version
#Region "Código generado por el Diseñador de Windows Forms "
	Public Sub New()
		MyBase.New()
		'Llamada necesaria para el Diseñador de Windows Forms.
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
	Public WithEvents BtnAceptar As System.Windows.Forms.Button
	Public WithEvents EqtEmpresa As System.Windows.Forms.Label
	Public WithEvents EqtEstado As System.Windows.Forms.Label
	Public WithEvents EqtLugar As System.Windows.Forms.Label
	Public WithEvents EqtVersion As System.Windows.Forms.Label
	Public WithEvents EqtDerecho As System.Windows.Forms.Label
	Public WithEvents EqtNombre As System.Windows.Forms.Label
	Public WithEvents EqtCopy As System.Windows.Forms.Label
	Public WithEvents EqtPrograma As System.Windows.Forms.Label
	'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
	'Se puede modificar usando el Diseñador de Windows Forms.
	'No lo modifique con el editor de código.
	Friend WithEvents VnlURLTelteRix As System.Windows.Forms.LinkLabel
	Friend WithEvents VnlEmailPropio As System.Windows.Forms.LinkLabel
	Friend WithEvents VnlEmailTelteRix As System.Windows.Forms.LinkLabel
	Friend WithEvents VnlMasVersiones As System.Windows.Forms.LinkLabel
	Friend WithEvents VnlURLMTEntretenimiento As System.Windows.Forms.LinkLabel
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Version))
        Me.BtnAceptar = New System.Windows.Forms.Button
        Me.EqtEmpresa = New System.Windows.Forms.Label
        Me.EqtEstado = New System.Windows.Forms.Label
        Me.EqtLugar = New System.Windows.Forms.Label
        Me.EqtVersion = New System.Windows.Forms.Label
        Me.EqtDerecho = New System.Windows.Forms.Label
        Me.EqtNombre = New System.Windows.Forms.Label
        Me.EqtCopy = New System.Windows.Forms.Label
        Me.EqtPrograma = New System.Windows.Forms.Label
        Me.VnlURLTelteRix = New System.Windows.Forms.LinkLabel
        Me.VnlEmailPropio = New System.Windows.Forms.LinkLabel
        Me.VnlEmailTelteRix = New System.Windows.Forms.LinkLabel
        Me.VnlURLMTEntretenimiento = New System.Windows.Forms.LinkLabel
        Me.VnlMasVersiones = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'BtnAceptar
        '
        Me.BtnAceptar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.BtnAceptar.BackColor = System.Drawing.SystemColors.Control
        Me.BtnAceptar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnAceptar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnAceptar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAceptar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnAceptar.Location = New System.Drawing.Point(161, 287)
        Me.BtnAceptar.Name = "BtnAceptar"
        Me.BtnAceptar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnAceptar.Size = New System.Drawing.Size(81, 25)
        Me.BtnAceptar.TabIndex = 0
        Me.BtnAceptar.Text = "&Aceptar"
        Me.BtnAceptar.UseVisualStyleBackColor = False
        '
        'EqtEmpresa
        '
        Me.EqtEmpresa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EqtEmpresa.BackColor = System.Drawing.Color.Transparent
        Me.EqtEmpresa.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtEmpresa.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtEmpresa.ForeColor = System.Drawing.Color.Black
        Me.EqtEmpresa.Location = New System.Drawing.Point(12, 8)
        Me.EqtEmpresa.Name = "EqtEmpresa"
        Me.EqtEmpresa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtEmpresa.Size = New System.Drawing.Size(375, 25)
        Me.EqtEmpresa.TabIndex = 12
        Me.EqtEmpresa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EqtEstado
        '
        Me.EqtEstado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EqtEstado.BackColor = System.Drawing.Color.Transparent
        Me.EqtEstado.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtEstado.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtEstado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtEstado.Location = New System.Drawing.Point(12, 80)
        Me.EqtEstado.Name = "EqtEstado"
        Me.EqtEstado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtEstado.Size = New System.Drawing.Size(375, 14)
        Me.EqtEstado.TabIndex = 9
        Me.EqtEstado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EqtLugar
        '
        Me.EqtLugar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EqtLugar.BackColor = System.Drawing.Color.Transparent
        Me.EqtLugar.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtLugar.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtLugar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtLugar.Location = New System.Drawing.Point(12, 258)
        Me.EqtLugar.Name = "EqtLugar"
        Me.EqtLugar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtLugar.Size = New System.Drawing.Size(375, 14)
        Me.EqtLugar.TabIndex = 7
        Me.EqtLugar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EqtVersion
        '
        Me.EqtVersion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EqtVersion.BackColor = System.Drawing.Color.Transparent
        Me.EqtVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtVersion.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtVersion.Location = New System.Drawing.Point(12, 96)
        Me.EqtVersion.Name = "EqtVersion"
        Me.EqtVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtVersion.Size = New System.Drawing.Size(375, 14)
        Me.EqtVersion.TabIndex = 6
        Me.EqtVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EqtDerecho
        '
        Me.EqtDerecho.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EqtDerecho.BackColor = System.Drawing.Color.Transparent
        Me.EqtDerecho.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtDerecho.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtDerecho.ForeColor = System.Drawing.Color.Black
        Me.EqtDerecho.Location = New System.Drawing.Point(12, 238)
        Me.EqtDerecho.Name = "EqtDerecho"
        Me.EqtDerecho.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtDerecho.Size = New System.Drawing.Size(375, 14)
        Me.EqtDerecho.TabIndex = 5
        Me.EqtDerecho.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EqtNombre
        '
        Me.EqtNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EqtNombre.BackColor = System.Drawing.Color.Transparent
        Me.EqtNombre.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtNombre.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtNombre.ForeColor = System.Drawing.Color.Black
        Me.EqtNombre.Location = New System.Drawing.Point(12, 132)
        Me.EqtNombre.Name = "EqtNombre"
        Me.EqtNombre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtNombre.Size = New System.Drawing.Size(375, 14)
        Me.EqtNombre.TabIndex = 3
        Me.EqtNombre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EqtCopy
        '
        Me.EqtCopy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EqtCopy.BackColor = System.Drawing.Color.Transparent
        Me.EqtCopy.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtCopy.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtCopy.ForeColor = System.Drawing.Color.Black
        Me.EqtCopy.Location = New System.Drawing.Point(12, 115)
        Me.EqtCopy.Name = "EqtCopy"
        Me.EqtCopy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtCopy.Size = New System.Drawing.Size(190, 14)
        Me.EqtCopy.TabIndex = 2
        Me.EqtCopy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EqtPrograma
        '
        Me.EqtPrograma.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EqtPrograma.BackColor = System.Drawing.Color.Transparent
        Me.EqtPrograma.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtPrograma.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtPrograma.ForeColor = System.Drawing.Color.Black
        Me.EqtPrograma.Location = New System.Drawing.Point(12, 48)
        Me.EqtPrograma.Name = "EqtPrograma"
        Me.EqtPrograma.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtPrograma.Size = New System.Drawing.Size(375, 25)
        Me.EqtPrograma.TabIndex = 1
        Me.EqtPrograma.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VnlURLTelteRix
        '
        Me.VnlURLTelteRix.BackColor = System.Drawing.Color.Transparent
        Me.VnlURLTelteRix.Location = New System.Drawing.Point(12, 202)
        Me.VnlURLTelteRix.Name = "VnlURLTelteRix"
        Me.VnlURLTelteRix.Size = New System.Drawing.Size(375, 14)
        Me.VnlURLTelteRix.TabIndex = 15
        Me.VnlURLTelteRix.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VnlEmailPropio
        '
        Me.VnlEmailPropio.BackColor = System.Drawing.Color.Transparent
        Me.VnlEmailPropio.Location = New System.Drawing.Point(12, 170)
        Me.VnlEmailPropio.Name = "VnlEmailPropio"
        Me.VnlEmailPropio.Size = New System.Drawing.Size(375, 14)
        Me.VnlEmailPropio.TabIndex = 16
        Me.VnlEmailPropio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VnlEmailTelteRix
        '
        Me.VnlEmailTelteRix.BackColor = System.Drawing.Color.Transparent
        Me.VnlEmailTelteRix.Location = New System.Drawing.Point(12, 186)
        Me.VnlEmailTelteRix.Name = "VnlEmailTelteRix"
        Me.VnlEmailTelteRix.Size = New System.Drawing.Size(375, 14)
        Me.VnlEmailTelteRix.TabIndex = 17
        Me.VnlEmailTelteRix.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VnlURLMTEntretenimiento
        '
        Me.VnlURLMTEntretenimiento.BackColor = System.Drawing.Color.Transparent
        Me.VnlURLMTEntretenimiento.Location = New System.Drawing.Point(12, 218)
        Me.VnlURLMTEntretenimiento.Name = "VnlURLMTEntretenimiento"
        Me.VnlURLMTEntretenimiento.Size = New System.Drawing.Size(375, 14)
        Me.VnlURLMTEntretenimiento.TabIndex = 18
        Me.VnlURLMTEntretenimiento.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VnlMasVersiones
        '
        Me.VnlMasVersiones.BackColor = System.Drawing.Color.Transparent
        Me.VnlMasVersiones.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VnlMasVersiones.Location = New System.Drawing.Point(205, 115)
        Me.VnlMasVersiones.Name = "VnlMasVersiones"
        Me.VnlMasVersiones.Size = New System.Drawing.Size(175, 14)
        Me.VnlMasVersiones.TabIndex = 19
        Me.VnlMasVersiones.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Version
        '
        Me.AcceptButton = Me.BtnAceptar
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(395, 324)
        Me.ControlBox = False
        Me.Controls.Add(Me.VnlMasVersiones)
        Me.Controls.Add(Me.VnlURLMTEntretenimiento)
        Me.Controls.Add(Me.VnlEmailTelteRix)
        Me.Controls.Add(Me.VnlEmailPropio)
        Me.Controls.Add(Me.VnlURLTelteRix)
        Me.Controls.Add(Me.BtnAceptar)
        Me.Controls.Add(Me.EqtEmpresa)
        Me.Controls.Add(Me.EqtEstado)
        Me.Controls.Add(Me.EqtLugar)
        Me.Controls.Add(Me.EqtVersion)
        Me.Controls.Add(Me.EqtDerecho)
        Me.Controls.Add(Me.EqtNombre)
        Me.Controls.Add(Me.EqtCopy)
        Me.Controls.Add(Me.EqtPrograma)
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
        Me.Text = "Acerca de TrucoTec.."
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
