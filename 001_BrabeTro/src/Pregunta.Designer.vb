<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Pregunta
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

    Public WithEvents Imagen As System.Windows.Forms.PictureBox
    Public WithEvents BtnNo As System.Windows.Forms.Button
    Public WithEvents BtnSi As System.Windows.Forms.Button
    Public WithEvents EtqMensaje As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Pregunta))
        Me.Imagen = New System.Windows.Forms.PictureBox
        Me.EtqMensaje = New System.Windows.Forms.Label
        Me.BtnNo = New System.Windows.Forms.Button
        Me.BtnSi = New System.Windows.Forms.Button
        CType(Me.Imagen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Imagen
        '
        Me.Imagen.BackColor = System.Drawing.Color.Transparent
        Me.Imagen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Imagen.Cursor = System.Windows.Forms.Cursors.Default
        Me.Imagen.Image = CType(resources.GetObject("Imagen.Image"), System.Drawing.Image)
        Me.Imagen.Location = New System.Drawing.Point(16, 24)
        Me.Imagen.Name = "Imagen"
        Me.Imagen.Size = New System.Drawing.Size(32, 32)
        Me.Imagen.TabIndex = 2
        Me.Imagen.TabStop = False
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
        Me.EtqMensaje.TabIndex = 3
        '
        'BtnNo
        '
        Me.BtnNo.BackColor = System.Drawing.SystemColors.Control
        Me.BtnNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnNo.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnNo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnNo.Location = New System.Drawing.Point(167, 77)
        Me.BtnNo.Name = "BtnNo"
        Me.BtnNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnNo.Size = New System.Drawing.Size(81, 33)
        Me.BtnNo.TabIndex = 4
        Me.BtnNo.Text = "&No"
        Me.BtnNo.UseVisualStyleBackColor = False
        '
        'BtnSi
        '
        Me.BtnSi.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSi.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnSi.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSi.Location = New System.Drawing.Point(63, 77)
        Me.BtnSi.Name = "BtnSi"
        Me.BtnSi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnSi.Size = New System.Drawing.Size(81, 33)
        Me.BtnSi.TabIndex = 5
        Me.BtnSi.Text = "&Sí"
        Me.BtnSi.UseVisualStyleBackColor = False
        '
        'Pregunta
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(321, 144)
        Me.Controls.Add(Me.BtnNo)
        Me.Controls.Add(Me.BtnSi)
        Me.Controls.Add(Me.Imagen)
        Me.Controls.Add(Me.EtqMensaje)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Pregunta"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pregunta BlackcTec 2010"
        CType(Me.Imagen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
