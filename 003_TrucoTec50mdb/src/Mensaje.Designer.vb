<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Mensaje
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Public WithEvents TiempoEspera As System.Windows.Forms.Timer
    Public WithEvents EqtMensaje As System.Windows.Forms.Label
    Public WithEvents BtnAceptar As System.Windows.Forms.Button
    Public WithEvents EqtEspera As System.Windows.Forms.Label
    Public WithEvents Imagen As System.Windows.Forms.PictureBox
    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.TiempoEspera = New System.Windows.Forms.Timer(Me.components)
        Me.EqtMensaje = New System.Windows.Forms.Label
        Me.Imagen = New System.Windows.Forms.PictureBox
        Me.BtnAceptar = New System.Windows.Forms.Button
        Me.EqtEspera = New System.Windows.Forms.Label
        CType(Me.Imagen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TiempoEspera
        '
        Me.TiempoEspera.Interval = 1
        '
        'EqtMensaje
        '
        Me.EqtMensaje.AutoSize = True
        Me.EqtMensaje.BackColor = System.Drawing.Color.Transparent
        Me.EqtMensaje.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtMensaje.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtMensaje.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtMensaje.Location = New System.Drawing.Point(72, 20)
        Me.EqtMensaje.Name = "EqtMensaje"
        Me.EqtMensaje.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtMensaje.Size = New System.Drawing.Size(0, 14)
        Me.EqtMensaje.TabIndex = 2
        '
        'Imagen
        '
        Me.Imagen.BackColor = System.Drawing.Color.Transparent
        Me.Imagen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Imagen.Cursor = System.Windows.Forms.Cursors.Default
        Me.Imagen.Location = New System.Drawing.Point(16, 24)
        Me.Imagen.Name = "Imagen"
        Me.Imagen.Size = New System.Drawing.Size(33, 33)
        Me.Imagen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Imagen.TabIndex = 3
        Me.Imagen.TabStop = False
        '
        'BtnAceptar
        '
        Me.BtnAceptar.BackColor = System.Drawing.SystemColors.Control
        Me.BtnAceptar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnAceptar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAceptar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnAceptar.Location = New System.Drawing.Point(115, 62)
        Me.BtnAceptar.Name = "BtnAceptar"
        Me.BtnAceptar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnAceptar.Size = New System.Drawing.Size(89, 33)
        Me.BtnAceptar.TabIndex = 4
        Me.BtnAceptar.Text = "&Aceptar"
        Me.BtnAceptar.UseVisualStyleBackColor = False
        '
        'EqtEspera
        '
        Me.EqtEspera.BackColor = System.Drawing.Color.Transparent
        Me.EqtEspera.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtEspera.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtEspera.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtEspera.Location = New System.Drawing.Point(115, 96)
        Me.EqtEspera.Name = "EqtEspera"
        Me.EqtEspera.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtEspera.Size = New System.Drawing.Size(89, 13)
        Me.EqtEspera.TabIndex = 5
        Me.EqtEspera.Text = "Esperar"
        Me.EqtEspera.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.EqtEspera.Visible = False
        '
        'Mensaje
        '
        Me.AcceptButton = Me.BtnAceptar
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(312, 122)
        Me.Controls.Add(Me.BtnAceptar)
        Me.Controls.Add(Me.EqtEspera)
        Me.Controls.Add(Me.EqtMensaje)
        Me.Controls.Add(Me.Imagen)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(255, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Mensaje"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mensaje TrucoTec® 2011"
        CType(Me.Imagen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
