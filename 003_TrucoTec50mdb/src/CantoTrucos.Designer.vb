<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CantoTrucos
    Inherits System.Windows.Forms.Form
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
    Public WithEvents EqtMensaje As System.Windows.Forms.Label
    Public WithEvents BtnReCanto As System.Windows.Forms.Button
    Public WithEvents BtnNoQuiero As System.Windows.Forms.Button
    Public WithEvents BtnQuiero As System.Windows.Forms.Button
	'PictureBox puede duplicarse si se utiliza en la matriz de control.
    Public WithEvents Imagen As System.Windows.Forms.PictureBox
	'Requerido por el Diseñador de Windows Forms
	Private components As System.ComponentModel.IContainer
	
	'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
	'Puede modificarse utilizando el Diseñador de Windows Forms. 
	'No lo modifique con el editor de código.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CantoTrucos))
        Me.EqtMensaje = New System.Windows.Forms.Label()
        Me.Imagen = New System.Windows.Forms.PictureBox()
        Me.BtnReCanto = New System.Windows.Forms.Button()
        Me.BtnNoQuiero = New System.Windows.Forms.Button()
        Me.BtnQuiero = New System.Windows.Forms.Button()
        CType(Me.Imagen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EqtMensaje
        '
        Me.EqtMensaje.AutoSize = True
        Me.EqtMensaje.BackColor = System.Drawing.Color.Transparent
        Me.EqtMensaje.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtMensaje.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtMensaje.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtMensaje.Location = New System.Drawing.Point(104, 24)
        Me.EqtMensaje.Name = "EqtMensaje"
        Me.EqtMensaje.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtMensaje.Size = New System.Drawing.Size(0, 14)
        Me.EqtMensaje.TabIndex = 0
        '
        'Imagen
        '
        Me.Imagen.BackColor = System.Drawing.Color.Transparent
        Me.Imagen.Cursor = System.Windows.Forms.Cursors.Default
        Me.Imagen.Image = CType(resources.GetObject("Imagen.Image"), System.Drawing.Image)
        Me.Imagen.Location = New System.Drawing.Point(40, 16)
        Me.Imagen.Name = "Imagen"
        Me.Imagen.Size = New System.Drawing.Size(32, 32)
        Me.Imagen.TabIndex = 2
        Me.Imagen.TabStop = False
        '
        'BtnReCanto
        '
        Me.BtnReCanto.BackColor = System.Drawing.SystemColors.Control
        Me.BtnReCanto.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnReCanto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReCanto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnReCanto.Location = New System.Drawing.Point(235, 73)
        Me.BtnReCanto.Name = "BtnReCanto"
        Me.BtnReCanto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnReCanto.Size = New System.Drawing.Size(105, 25)
        Me.BtnReCanto.TabIndex = 7
        Me.BtnReCanto.UseVisualStyleBackColor = False
        '
        'BtnNoQuiero
        '
        Me.BtnNoQuiero.BackColor = System.Drawing.SystemColors.Control
        Me.BtnNoQuiero.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnNoQuiero.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNoQuiero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnNoQuiero.Location = New System.Drawing.Point(107, 73)
        Me.BtnNoQuiero.Name = "BtnNoQuiero"
        Me.BtnNoQuiero.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnNoQuiero.Size = New System.Drawing.Size(89, 25)
        Me.BtnNoQuiero.TabIndex = 6
        Me.BtnNoQuiero.Text = "&No quiero"
        Me.BtnNoQuiero.UseVisualStyleBackColor = False
        '
        'BtnQuiero
        '
        Me.BtnQuiero.BackColor = System.Drawing.SystemColors.Control
        Me.BtnQuiero.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnQuiero.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQuiero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnQuiero.Location = New System.Drawing.Point(11, 73)
        Me.BtnQuiero.Name = "BtnQuiero"
        Me.BtnQuiero.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnQuiero.Size = New System.Drawing.Size(89, 25)
        Me.BtnQuiero.TabIndex = 5
        Me.BtnQuiero.Text = "&Quiero"
        Me.BtnQuiero.UseVisualStyleBackColor = False
        '
        'CantoTrucos
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(362, 110)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtnReCanto)
        Me.Controls.Add(Me.BtnNoQuiero)
        Me.Controls.Add(Me.BtnQuiero)
        Me.Controls.Add(Me.EqtMensaje)
        Me.Controls.Add(Me.Imagen)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CantoTrucos"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TrucoTec® 2011"
        CType(Me.Imagen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
