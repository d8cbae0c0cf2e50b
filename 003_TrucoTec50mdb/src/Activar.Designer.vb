<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Activar
  Inherits System.Windows.Forms.Form

  'Form overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
    If Disposing Then
      If Not (components Is Nothing) Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(Disposing)
  End Sub

  'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public WithEvents TexCodigo As System.Windows.Forms.TextBox
    Public WithEvents TexVersion As System.Windows.Forms.TextBox
    Public WithEvents EqtCodigo As System.Windows.Forms.Label
    Public WithEvents BtnRegistrar As System.Windows.Forms.Button
    Public WithEvents BtnSalir As System.Windows.Forms.Button
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents Image3 As System.Windows.Forms.PictureBox
    Friend WithEvents VnlTT2011 As System.Windows.Forms.LinkLabel
    Friend WithEvents VnlWebMT As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents CheckEmail As System.Windows.Forms.CheckBox
    Public WithEvents EqtClave As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Activar))
    Me.TexCodigo = New System.Windows.Forms.TextBox()
    Me.TexVersion = New System.Windows.Forms.TextBox()
    Me.EqtCodigo = New System.Windows.Forms.Label()
    Me.EqtClave = New System.Windows.Forms.Label()
    Me.BtnRegistrar = New System.Windows.Forms.Button()
    Me.BtnSalir = New System.Windows.Forms.Button()
    Me.Image2 = New System.Windows.Forms.PictureBox()
    Me.Image3 = New System.Windows.Forms.PictureBox()
    Me.VnlTT2011 = New System.Windows.Forms.LinkLabel()
    Me.VnlWebMT = New System.Windows.Forms.LinkLabel()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.CheckEmail = New System.Windows.Forms.CheckBox()
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TexCodigo
        '
        Me.TexCodigo.AcceptsReturn = True
        Me.TexCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.TexCodigo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexCodigo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexCodigo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexCodigo.Location = New System.Drawing.Point(140, 26)
        Me.TexCodigo.MaxLength = 0
        Me.TexCodigo.Name = "TexCodigo"
        Me.TexCodigo.ReadOnly = True
        Me.TexCodigo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexCodigo.Size = New System.Drawing.Size(161, 20)
        Me.TexCodigo.TabIndex = 1
        '
        'TexVersion
        '
        Me.TexVersion.AcceptsReturn = True
        Me.TexVersion.BackColor = System.Drawing.SystemColors.Window
        Me.TexVersion.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexVersion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexVersion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexVersion.Location = New System.Drawing.Point(140, 66)
        Me.TexVersion.MaxLength = 0
        Me.TexVersion.Name = "TexVersion"
        Me.TexVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexVersion.Size = New System.Drawing.Size(161, 20)
        Me.TexVersion.TabIndex = 0
        '
        'EqtCodigo
        '
        Me.EqtCodigo.AutoSize = True
        Me.EqtCodigo.BackColor = System.Drawing.Color.Transparent
        Me.EqtCodigo.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtCodigo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtCodigo.Location = New System.Drawing.Point(12, 26)
        Me.EqtCodigo.Name = "EqtCodigo"
        Me.EqtCodigo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtCodigo.Size = New System.Drawing.Size(97, 14)
        Me.EqtCodigo.TabIndex = 3
        Me.EqtCodigo.Text = "Código de estado :"
        '
        'EqtClave
        '
        Me.EqtClave.AutoSize = True
        Me.EqtClave.BackColor = System.Drawing.Color.Transparent
        Me.EqtClave.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtClave.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtClave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtClave.Location = New System.Drawing.Point(12, 66)
        Me.EqtClave.Name = "EqtClave"
        Me.EqtClave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtClave.Size = New System.Drawing.Size(91, 14)
        Me.EqtClave.TabIndex = 2
        Me.EqtClave.Text = "Clave de estado :"
        '
        'BtnRegistrar
        '
        Me.BtnRegistrar.BackColor = System.Drawing.SystemColors.Control
        Me.BtnRegistrar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnRegistrar.Enabled = False
        Me.BtnRegistrar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRegistrar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnRegistrar.Location = New System.Drawing.Point(326, 48)
        Me.BtnRegistrar.Name = "BtnRegistrar"
        Me.BtnRegistrar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnRegistrar.Size = New System.Drawing.Size(137, 25)
        Me.BtnRegistrar.TabIndex = 10
        Me.BtnRegistrar.Text = "&Aceptar"
        Me.BtnRegistrar.UseVisualStyleBackColor = False
        '
        'BtnSalir
        '
        Me.BtnSalir.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSalir.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnSalir.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSalir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSalir.Location = New System.Drawing.Point(326, 120)
        Me.BtnSalir.Name = "BtnSalir"
        Me.BtnSalir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnSalir.Size = New System.Drawing.Size(137, 25)
        Me.BtnSalir.TabIndex = 9
        Me.BtnSalir.Text = "&Cancelar"
        Me.BtnSalir.UseVisualStyleBackColor = False
        '
        'Image2
        '
        Me.Image2.BackColor = System.Drawing.Color.Transparent
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Image = CType(resources.GetObject("Image2.Image"), System.Drawing.Image)
        Me.Image2.Location = New System.Drawing.Point(382, 8)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(32, 32)
        Me.Image2.TabIndex = 11
        Me.Image2.TabStop = False
        '
        'Image3
        '
        Me.Image3.BackColor = System.Drawing.Color.Transparent
        Me.Image3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image3.Location = New System.Drawing.Point(382, 80)
        Me.Image3.Name = "Image3"
        Me.Image3.Size = New System.Drawing.Size(32, 32)
        Me.Image3.TabIndex = 12
        Me.Image3.TabStop = False
        '
        'VnlTT2011
        '
        Me.VnlTT2011.AutoSize = True
        Me.VnlTT2011.BackColor = System.Drawing.Color.Transparent
        Me.VnlTT2011.Location = New System.Drawing.Point(48, 98)
        Me.VnlTT2011.Name = "VnlTT2011"
        Me.VnlTT2011.Size = New System.Drawing.Size(253, 14)
        Me.VnlTT2011.TabIndex = 13
        Me.VnlTT2011.TabStop = True
        Me.VnlTT2011.Text = "Enviar email de activación software TrucoTec 2011"
        '
        'VnlWebMT
        '
        Me.VnlWebMT.AutoSize = True
        Me.VnlWebMT.BackColor = System.Drawing.Color.Transparent
        Me.VnlWebMT.Location = New System.Drawing.Point(35, 145)
        Me.VnlWebMT.Name = "VnlWebMT"
        Me.VnlWebMT.Size = New System.Drawing.Size(276, 14)
        Me.VnlWebMT.TabIndex = 14
        Me.VnlWebMT.TabStop = True
        Me.VnlWebMT.Text = "Mas información de TrucoTec 2011 en telterix.com.ar"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(12, 173)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(402, 36)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Si quieres seguir jugando con TrucoTec® 2011 sin publicidad, es necesario ""activa" & _
            "r"" el software TrucoTec® 2011 con el envío de la ""Clave de estado""."
        '
        'CheckEmail
        '
        Me.CheckEmail.AutoSize = True
        Me.CheckEmail.BackColor = System.Drawing.Color.Transparent
        Me.CheckEmail.Checked = True
        Me.CheckEmail.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckEmail.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckEmail.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckEmail.Location = New System.Drawing.Point(82, 114)
        Me.CheckEmail.Name = "CheckEmail"
        Me.CheckEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckEmail.Size = New System.Drawing.Size(145, 18)
        Me.CheckEmail.TabIndex = 16
        Me.CheckEmail.Text = "Recibir Newsletter gratis"
        Me.CheckEmail.UseVisualStyleBackColor = False
        '
        'Activar
        '
        Me.AcceptButton = Me.BtnRegistrar
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CancelButton = Me.BtnSalir
        Me.ClientSize = New System.Drawing.Size(486, 218)
        Me.Controls.Add(Me.CheckEmail)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.VnlWebMT)
        Me.Controls.Add(Me.VnlTT2011)
        Me.Controls.Add(Me.BtnRegistrar)
        Me.Controls.Add(Me.BtnSalir)
        Me.Controls.Add(Me.Image2)
        Me.Controls.Add(Me.Image3)
        Me.Controls.Add(Me.TexCodigo)
        Me.Controls.Add(Me.TexVersion)
        Me.Controls.Add(Me.EqtCodigo)
        Me.Controls.Add(Me.EqtClave)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Activar"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Activación software TrucoTec 2011"
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

  End Sub
End Class
