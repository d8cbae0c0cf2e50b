<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FinRonda
#Region "Código generado por el Diseñador de Windows Forms "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
        'Llamada requerida por el Diseñador de Windows Forms.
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
	Public WithEvents EqtMensaje As System.Windows.Forms.Label
	Public WithEvents BtnMostrarCarta As System.Windows.Forms.Button
	Public WithEvents BtnMesa As System.Windows.Forms.Button
	Public WithEvents Imagen As System.Windows.Forms.PictureBox
	'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
	'Se puede modificar usando el Diseñador de Windows Forms.
	'No lo modifique con el editor de código.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FinRonda))
        Me.EqtMensaje = New System.Windows.Forms.Label()
        Me.Imagen = New System.Windows.Forms.PictureBox()
        Me.BtnMostrarCarta = New System.Windows.Forms.Button()
        Me.BtnMesa = New System.Windows.Forms.Button()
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
        Me.EqtMensaje.Location = New System.Drawing.Point(96, 24)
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
        'BtnMostrarCarta
        '
        Me.BtnMostrarCarta.BackColor = System.Drawing.SystemColors.Control
        Me.BtnMostrarCarta.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnMostrarCarta.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMostrarCarta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnMostrarCarta.Location = New System.Drawing.Point(136, 72)
        Me.BtnMostrarCarta.Name = "BtnMostrarCarta"
        Me.BtnMostrarCarta.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnMostrarCarta.Size = New System.Drawing.Size(121, 25)
        Me.BtnMostrarCarta.TabIndex = 5
        Me.BtnMostrarCarta.Text = "&Mostrar cartas"
        Me.BtnMostrarCarta.UseVisualStyleBackColor = False
        '
        'BtnMesa
        '
        Me.BtnMesa.BackColor = System.Drawing.SystemColors.Control
        Me.BtnMesa.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnMesa.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMesa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnMesa.Location = New System.Drawing.Point(264, 72)
        Me.BtnMesa.Name = "BtnMesa"
        Me.BtnMesa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnMesa.Size = New System.Drawing.Size(105, 25)
        Me.BtnMesa.TabIndex = 4
        Me.BtnMesa.Text = "&Próxima ronda"
        Me.BtnMesa.UseVisualStyleBackColor = False
        '
        'FinRonda
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(381, 127)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtnMostrarCarta)
        Me.Controls.Add(Me.BtnMesa)
        Me.Controls.Add(Me.EqtMensaje)
        Me.Controls.Add(Me.Imagen)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FinRonda"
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
