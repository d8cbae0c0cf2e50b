<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Mensaje
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public WithEvents EtqMensaje As System.Windows.Forms.Label
    Public WithEvents BtnAceptar As System.Windows.Forms.Button
    Public WithEvents Imagen As System.Windows.Forms.PictureBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.EtqMensaje = New System.Windows.Forms.Label
        Me.Imagen = New System.Windows.Forms.PictureBox
        Me.BtnAceptar = New System.Windows.Forms.Button
        CType(Me.Imagen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EtqMensaje
        '
        Me.EtqMensaje.AutoSize = True
        Me.EtqMensaje.BackColor = System.Drawing.Color.Transparent
        Me.EtqMensaje.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtqMensaje.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtqMensaje.ForeColor = System.Drawing.Color.White
        Me.EtqMensaje.Location = New System.Drawing.Point(72, 32)
        Me.EtqMensaje.Name = "EtqMensaje"
        Me.EtqMensaje.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtqMensaje.Size = New System.Drawing.Size(0, 14)
        Me.EtqMensaje.TabIndex = 2
        '
        'Imagen
        '
        Me.Imagen.BackColor = System.Drawing.Color.Transparent
        Me.Imagen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Imagen.Cursor = System.Windows.Forms.Cursors.Default
        Me.Imagen.Location = New System.Drawing.Point(16, 24)
        Me.Imagen.Name = "Imagen"
        Me.Imagen.Size = New System.Drawing.Size(33, 33)
        Me.Imagen.TabIndex = 3
        Me.Imagen.TabStop = False
        '
        'BtnAceptar
        '
        Me.BtnAceptar.BackColor = System.Drawing.SystemColors.Control
        Me.BtnAceptar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnAceptar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAceptar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnAceptar.Location = New System.Drawing.Point(112, 77)
        Me.BtnAceptar.Name = "BtnAceptar"
        Me.BtnAceptar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnAceptar.Size = New System.Drawing.Size(89, 33)
        Me.BtnAceptar.TabIndex = 4
        Me.BtnAceptar.Text = "&Aceptar"
        Me.BtnAceptar.UseVisualStyleBackColor = False
        '
        'Mensaje
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(312, 122)
        Me.Controls.Add(Me.BtnAceptar)
        Me.Controls.Add(Me.EtqMensaje)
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
        Me.Text = "Mensaje RenraNex 2010"
        CType(Me.Imagen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
