<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TrucoTantoRemoto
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

    Public WithEvents EqtTruco As System.Windows.Forms.Label
    Public WithEvents BtnSi As System.Windows.Forms.Button
    Public WithEvents BtnNo As System.Windows.Forms.Button
    Public WithEvents BtnPrimeroTanto As System.Windows.Forms.Button
    Public WithEvents BtnReCanto As System.Windows.Forms.Button
    Public WithEvents Imagen As System.Windows.Forms.PictureBox
    'REQUERIDO POR EL DISEÑADOR DE WINDOWS FORMS
    'Se puede modificar usando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TrucoTantoRemoto))
        Me.EqtTruco = New System.Windows.Forms.Label
        Me.Imagen = New System.Windows.Forms.PictureBox
        Me.BtnSi = New System.Windows.Forms.Button
        Me.BtnNo = New System.Windows.Forms.Button
        Me.BtnPrimeroTanto = New System.Windows.Forms.Button
        Me.BtnReCanto = New System.Windows.Forms.Button
        CType(Me.Imagen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EqtTruco
        '
        Me.EqtTruco.AutoSize = True
        Me.EqtTruco.BackColor = System.Drawing.Color.Transparent
        Me.EqtTruco.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtTruco.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtTruco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtTruco.Location = New System.Drawing.Point(88, 24)
        Me.EqtTruco.Name = "EqtTruco"
        Me.EqtTruco.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtTruco.Size = New System.Drawing.Size(0, 14)
        Me.EqtTruco.TabIndex = 4
        '
        'Imagen
        '
        Me.Imagen.BackColor = System.Drawing.Color.Transparent
        Me.Imagen.Cursor = System.Windows.Forms.Cursors.Default
        Me.Imagen.Image = CType(resources.GetObject("Imagen.Image"), System.Drawing.Image)
        Me.Imagen.Location = New System.Drawing.Point(40, 16)
        Me.Imagen.Name = "Imagen"
        Me.Imagen.Size = New System.Drawing.Size(32, 32)
        Me.Imagen.TabIndex = 6
        Me.Imagen.TabStop = False
        '
        'BtnSi
        '
        Me.BtnSi.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSi.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnSi.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSi.Location = New System.Drawing.Point(8, 61)
        Me.BtnSi.Name = "BtnSi"
        Me.BtnSi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnSi.Size = New System.Drawing.Size(89, 25)
        Me.BtnSi.TabIndex = 7
        Me.BtnSi.Text = "&Quiero"
        Me.BtnSi.UseVisualStyleBackColor = False
        '
        'BtnNo
        '
        Me.BtnNo.BackColor = System.Drawing.SystemColors.Control
        Me.BtnNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnNo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnNo.Location = New System.Drawing.Point(104, 61)
        Me.BtnNo.Name = "BtnNo"
        Me.BtnNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnNo.Size = New System.Drawing.Size(89, 25)
        Me.BtnNo.TabIndex = 8
        Me.BtnNo.Text = "&No Quiero"
        Me.BtnNo.UseVisualStyleBackColor = False
        '
        'BtnPrimeroTanto
        '
        Me.BtnPrimeroTanto.BackColor = System.Drawing.SystemColors.Control
        Me.BtnPrimeroTanto.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnPrimeroTanto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrimeroTanto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnPrimeroTanto.Location = New System.Drawing.Point(320, 61)
        Me.BtnPrimeroTanto.Name = "BtnPrimeroTanto"
        Me.BtnPrimeroTanto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnPrimeroTanto.Size = New System.Drawing.Size(121, 25)
        Me.BtnPrimeroTanto.TabIndex = 10
        Me.BtnPrimeroTanto.Text = "&Primero está el tanto"
        Me.BtnPrimeroTanto.UseVisualStyleBackColor = False
        '
        'BtnReCanto
        '
        Me.BtnReCanto.BackColor = System.Drawing.SystemColors.Control
        Me.BtnReCanto.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnReCanto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReCanto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnReCanto.Location = New System.Drawing.Point(208, 61)
        Me.BtnReCanto.Name = "BtnReCanto"
        Me.BtnReCanto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnReCanto.Size = New System.Drawing.Size(89, 25)
        Me.BtnReCanto.TabIndex = 9
        Me.BtnReCanto.UseVisualStyleBackColor = False
        '
        'TrucoTantoRemoto
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(450, 98)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtnSi)
        Me.Controls.Add(Me.BtnNo)
        Me.Controls.Add(Me.BtnPrimeroTanto)
        Me.Controls.Add(Me.BtnReCanto)
        Me.Controls.Add(Me.EqtTruco)
        Me.Controls.Add(Me.Imagen)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TrucoTantoRemoto"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TrucoTec® 2011 - J. Remoto"
        CType(Me.Imagen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
