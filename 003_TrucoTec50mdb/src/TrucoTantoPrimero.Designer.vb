<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TrucoTantoPrimero
    Inherits System.Windows.Forms.Form

    Public WithEvents EqtTruco As System.Windows.Forms.Label
    Public WithEvents BtnSi As System.Windows.Forms.Button
    Public WithEvents BtnNo As System.Windows.Forms.Button
    Public WithEvents BtnPrimeroTanto As System.Windows.Forms.Button
    Public WithEvents BtnReCanto As System.Windows.Forms.Button
    Public WithEvents Imagen As System.Windows.Forms.PictureBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TrucoTantoPrimero))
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
        Me.EqtTruco.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtTruco.Location = New System.Drawing.Point(88, 24)
        Me.EqtTruco.Name = "EqtTruco"
        Me.EqtTruco.Text = "Cantó: ¡¡Truco!!"
        '
        'Imagen
        '
        Me.Imagen.BackColor = System.Drawing.Color.Transparent
        Me.Imagen.Image = CType(resources.GetObject("Imagen.Image"), System.Drawing.Image)
        Me.Imagen.Location = New System.Drawing.Point(40, 16)
        Me.Imagen.Name = "Imagen"
        Me.Imagen.Size = New System.Drawing.Size(32, 32)
        Me.Imagen.TabStop = False
        '
        'BtnSi
        '
        Me.BtnSi.Location = New System.Drawing.Point(8, 61)
        Me.BtnSi.Name = "BtnSi"
        Me.BtnSi.Size = New System.Drawing.Size(89, 25)
        Me.BtnSi.TabIndex = 7
        Me.BtnSi.Text = "&Quiero"
        '
        'BtnNo
        '
        Me.BtnNo.Location = New System.Drawing.Point(104, 61)
        Me.BtnNo.Name = "BtnNo"
        Me.BtnNo.Size = New System.Drawing.Size(89, 25)
        Me.BtnNo.TabIndex = 8
        Me.BtnNo.Text = "&No Quiero"
        '
        'BtnReCanto
        '
        Me.BtnReCanto.Location = New System.Drawing.Point(208, 61)
        Me.BtnReCanto.Name = "BtnReCanto"
        Me.BtnReCanto.Size = New System.Drawing.Size(89, 25)
        Me.BtnReCanto.TabIndex = 9
        Me.BtnReCanto.Text = "&Re-Truco"
        '
        'BtnPrimeroTanto
        '
        Me.BtnPrimeroTanto.Location = New System.Drawing.Point(320, 61)
        Me.BtnPrimeroTanto.Name = "BtnPrimeroTanto"
        Me.BtnPrimeroTanto.Size = New System.Drawing.Size(121, 25)
        Me.BtnPrimeroTanto.TabIndex = 10
        Me.BtnPrimeroTanto.Text = "&Primero está el tanto"
        '
        'TrucoTantoPrimero
        '
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(450, 98)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtnSi)
        Me.Controls.Add(Me.BtnNo)
        Me.Controls.Add(Me.BtnReCanto)
        Me.Controls.Add(Me.BtnPrimeroTanto)
        Me.Controls.Add(Me.EqtTruco)
        Me.Controls.Add(Me.Imagen)
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TrucoTantoPrimero"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TrucoTec® 2011"
        CType(Me.Imagen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
