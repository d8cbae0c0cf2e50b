<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FinJuegosRemoto
#Region "Windows Form Designer generated code "
	Public Sub New() 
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
	Public WithEvents EqtMensaje As System.Windows.Forms.Label
	Public WithEvents BtnAceptar As System.Windows.Forms.Button
	Public WithEvents Imagen As System.Windows.Forms.PictureBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.EqtMensaje = New System.Windows.Forms.Label
        Me.Imagen = New System.Windows.Forms.PictureBox
        Me.BtnAceptar = New System.Windows.Forms.Button
        CType(Me.Imagen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EqtMensaje
        '
        Me.EqtMensaje.AutoSize = True
        Me.EqtMensaje.BackColor = System.Drawing.Color.Transparent
        Me.EqtMensaje.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtMensaje.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtMensaje.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtMensaje.Location = New System.Drawing.Point(72, 32)
        Me.EqtMensaje.Name = "EqtMensaje"
        Me.EqtMensaje.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtMensaje.Size = New System.Drawing.Size(0, 14)
        Me.EqtMensaje.TabIndex = 0
        '
        'Imagen
        '
        Me.Imagen.BackColor = System.Drawing.Color.Transparent
        Me.Imagen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Imagen.Cursor = System.Windows.Forms.Cursors.Default
        Me.Imagen.Location = New System.Drawing.Point(24, 24)
        Me.Imagen.Name = "Imagen"
        Me.Imagen.Size = New System.Drawing.Size(32, 32)
        Me.Imagen.TabIndex = 2
        Me.Imagen.TabStop = False
        '
        'BtnAceptar
        '
        Me.BtnAceptar.BackColor = System.Drawing.SystemColors.Control
        Me.BtnAceptar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnAceptar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAceptar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnAceptar.Location = New System.Drawing.Point(75, 72)
        Me.BtnAceptar.Name = "BtnAceptar"
        Me.BtnAceptar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnAceptar.Size = New System.Drawing.Size(81, 25)
        Me.BtnAceptar.TabIndex = 3
        Me.BtnAceptar.Text = "&Aceptar"
        Me.BtnAceptar.UseVisualStyleBackColor = False
        '
        'FinJuegosRemoto
        '
        Me.AcceptButton = Me.BtnAceptar
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(232, 109)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtnAceptar)
        Me.Controls.Add(Me.EqtMensaje)
        Me.Controls.Add(Me.Imagen)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FinJuegosRemoto"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TrucoTec® 2011 - J. Remoto"
        CType(Me.Imagen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

	End Sub
#End Region 
End Class
