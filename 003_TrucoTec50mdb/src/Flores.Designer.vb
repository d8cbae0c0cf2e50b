<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Flores
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents EqtFlor As System.Windows.Forms.Label
	Public WithEvents Imagen As System.Windows.Forms.PictureBox
	Public WithEvents DisFlor As System.Windows.Forms.GroupBox
	Public WithEvents BtnNumeroTanto20 As System.Windows.Forms.Button
	Public WithEvents BtnNumeroTanto21 As System.Windows.Forms.Button
	Public WithEvents BtnNumeroTanto22 As System.Windows.Forms.Button
	Public WithEvents BtnNumeroTanto23 As System.Windows.Forms.Button
	Public WithEvents BtnNumeroTanto24 As System.Windows.Forms.Button
	Public WithEvents BtnNumeroTanto25 As System.Windows.Forms.Button
	Public WithEvents BtnNumeroTanto26 As System.Windows.Forms.Button
	Public WithEvents BtnNumeroTanto27 As System.Windows.Forms.Button
	Public WithEvents BtnNumeroTanto28 As System.Windows.Forms.Button
	Public WithEvents BtnNumeroTanto29 As System.Windows.Forms.Button
	Public WithEvents BtnNumeroTanto30 As System.Windows.Forms.Button
	Public WithEvents BtnNumeroTanto31 As System.Windows.Forms.Button
	Public WithEvents BtnNumeroTanto32 As System.Windows.Forms.Button
	Public WithEvents BtnNumeroTanto33 As System.Windows.Forms.Button
	Public WithEvents BtnNumeroTanto34 As System.Windows.Forms.Button
	Public WithEvents BtnNumeroTanto35 As System.Windows.Forms.Button
	Public WithEvents BtnNumeroTanto36 As System.Windows.Forms.Button
	Public WithEvents BtnNumeroTanto37 As System.Windows.Forms.Button
	Public WithEvents BtnNumeroTanto38 As System.Windows.Forms.Button
	Public WithEvents BtnAceptar As System.Windows.Forms.Button
	Public WithEvents BtnAchico As System.Windows.Forms.Button
	Public WithEvents BtnJuego As System.Windows.Forms.Button
	Public WithEvents BtnContra As System.Windows.Forms.Button
	Public WithEvents EqtNumero As System.Windows.Forms.Label
	Public WithEvents BtnAnda As System.Windows.Forms.Button
	Friend WithEvents EqtCanto As System.Windows.Forms.Label
	Friend WithEvents TexCanto As System.Windows.Forms.TextBox
	Public WithEvents BtnQueCantaste As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Flores))
		Me.DisFlor = New System.Windows.Forms.GroupBox
		Me.EqtFlor = New System.Windows.Forms.Label
		Me.Imagen = New System.Windows.Forms.PictureBox
		Me.BtnNumeroTanto20 = New System.Windows.Forms.Button
		Me.BtnNumeroTanto21 = New System.Windows.Forms.Button
		Me.BtnNumeroTanto22 = New System.Windows.Forms.Button
		Me.BtnNumeroTanto23 = New System.Windows.Forms.Button
		Me.BtnNumeroTanto24 = New System.Windows.Forms.Button
		Me.BtnNumeroTanto25 = New System.Windows.Forms.Button
		Me.BtnNumeroTanto26 = New System.Windows.Forms.Button
		Me.BtnNumeroTanto27 = New System.Windows.Forms.Button
		Me.BtnNumeroTanto28 = New System.Windows.Forms.Button
		Me.BtnNumeroTanto29 = New System.Windows.Forms.Button
		Me.BtnNumeroTanto30 = New System.Windows.Forms.Button
		Me.BtnNumeroTanto31 = New System.Windows.Forms.Button
		Me.BtnNumeroTanto32 = New System.Windows.Forms.Button
		Me.BtnNumeroTanto33 = New System.Windows.Forms.Button
		Me.BtnNumeroTanto34 = New System.Windows.Forms.Button
		Me.BtnNumeroTanto35 = New System.Windows.Forms.Button
		Me.BtnNumeroTanto36 = New System.Windows.Forms.Button
		Me.BtnNumeroTanto37 = New System.Windows.Forms.Button
		Me.BtnNumeroTanto38 = New System.Windows.Forms.Button
		Me.BtnAceptar = New System.Windows.Forms.Button
		Me.BtnAchico = New System.Windows.Forms.Button
		Me.BtnJuego = New System.Windows.Forms.Button
		Me.BtnContra = New System.Windows.Forms.Button
		Me.EqtNumero = New System.Windows.Forms.Label
		Me.BtnAnda = New System.Windows.Forms.Button
		Me.EqtCanto = New System.Windows.Forms.Label
		Me.TexCanto = New System.Windows.Forms.TextBox
		Me.BtnQueCantaste = New System.Windows.Forms.Button
		Me.DisFlor.SuspendLayout()
		CType(Me.Imagen, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'DisFlor
		'
		Me.DisFlor.BackColor = System.Drawing.Color.Transparent
		Me.DisFlor.Controls.Add(Me.EqtFlor)
		Me.DisFlor.Controls.Add(Me.Imagen)
		Me.DisFlor.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DisFlor.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DisFlor.Location = New System.Drawing.Point(16, 8)
		Me.DisFlor.Name = "DisFlor"
		Me.DisFlor.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DisFlor.Size = New System.Drawing.Size(589, 97)
		Me.DisFlor.TabIndex = 23
		Me.DisFlor.TabStop = False
		'
		'EqtFlor
		'
		Me.EqtFlor.BackColor = System.Drawing.Color.Transparent
		Me.EqtFlor.Cursor = System.Windows.Forms.Cursors.Default
		Me.EqtFlor.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EqtFlor.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EqtFlor.Location = New System.Drawing.Point(104, 32)
		Me.EqtFlor.Name = "EqtFlor"
		Me.EqtFlor.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EqtFlor.Size = New System.Drawing.Size(360, 25)
		Me.EqtFlor.TabIndex = 24
		'
		'Imagen
		'
		Me.Imagen.Cursor = System.Windows.Forms.Cursors.Default
		Me.Imagen.Image = CType(resources.GetObject("Imagen.Image"), System.Drawing.Image)
		Me.Imagen.Location = New System.Drawing.Point(32, 32)
		Me.Imagen.Name = "Imagen"
		Me.Imagen.Size = New System.Drawing.Size(32, 32)
		Me.Imagen.TabIndex = 25
		Me.Imagen.TabStop = False
		'
		'BtnNumeroTanto20
		'
		Me.BtnNumeroTanto20.BackColor = System.Drawing.SystemColors.Control
		Me.BtnNumeroTanto20.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnNumeroTanto20.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnNumeroTanto20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnNumeroTanto20.Location = New System.Drawing.Point(156, 202)
		Me.BtnNumeroTanto20.Name = "BtnNumeroTanto20"
		Me.BtnNumeroTanto20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnNumeroTanto20.Size = New System.Drawing.Size(33, 25)
		Me.BtnNumeroTanto20.TabIndex = 31
		Me.BtnNumeroTanto20.Text = "20"
		Me.BtnNumeroTanto20.UseVisualStyleBackColor = False
		'
		'BtnNumeroTanto21
		'
		Me.BtnNumeroTanto21.BackColor = System.Drawing.SystemColors.Control
		Me.BtnNumeroTanto21.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnNumeroTanto21.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnNumeroTanto21.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnNumeroTanto21.Location = New System.Drawing.Point(188, 202)
		Me.BtnNumeroTanto21.Name = "BtnNumeroTanto21"
		Me.BtnNumeroTanto21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnNumeroTanto21.Size = New System.Drawing.Size(33, 25)
		Me.BtnNumeroTanto21.TabIndex = 32
		Me.BtnNumeroTanto21.Text = "21"
		Me.BtnNumeroTanto21.UseVisualStyleBackColor = False
		'
		'BtnNumeroTanto22
		'
		Me.BtnNumeroTanto22.BackColor = System.Drawing.SystemColors.Control
		Me.BtnNumeroTanto22.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnNumeroTanto22.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnNumeroTanto22.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnNumeroTanto22.Location = New System.Drawing.Point(220, 202)
		Me.BtnNumeroTanto22.Name = "BtnNumeroTanto22"
		Me.BtnNumeroTanto22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnNumeroTanto22.Size = New System.Drawing.Size(33, 25)
		Me.BtnNumeroTanto22.TabIndex = 33
		Me.BtnNumeroTanto22.Text = "22"
		Me.BtnNumeroTanto22.UseVisualStyleBackColor = False
		'
		'BtnNumeroTanto23
		'
		Me.BtnNumeroTanto23.BackColor = System.Drawing.SystemColors.Control
		Me.BtnNumeroTanto23.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnNumeroTanto23.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnNumeroTanto23.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnNumeroTanto23.Location = New System.Drawing.Point(252, 202)
		Me.BtnNumeroTanto23.Name = "BtnNumeroTanto23"
		Me.BtnNumeroTanto23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnNumeroTanto23.Size = New System.Drawing.Size(33, 25)
		Me.BtnNumeroTanto23.TabIndex = 34
		Me.BtnNumeroTanto23.Text = "23"
		Me.BtnNumeroTanto23.UseVisualStyleBackColor = False
		'
		'BtnNumeroTanto24
		'
		Me.BtnNumeroTanto24.BackColor = System.Drawing.SystemColors.Control
		Me.BtnNumeroTanto24.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnNumeroTanto24.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnNumeroTanto24.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnNumeroTanto24.Location = New System.Drawing.Point(284, 202)
		Me.BtnNumeroTanto24.Name = "BtnNumeroTanto24"
		Me.BtnNumeroTanto24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnNumeroTanto24.Size = New System.Drawing.Size(33, 25)
		Me.BtnNumeroTanto24.TabIndex = 35
		Me.BtnNumeroTanto24.Text = "24"
		Me.BtnNumeroTanto24.UseVisualStyleBackColor = False
		'
		'BtnNumeroTanto25
		'
		Me.BtnNumeroTanto25.BackColor = System.Drawing.SystemColors.Control
		Me.BtnNumeroTanto25.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnNumeroTanto25.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnNumeroTanto25.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnNumeroTanto25.Location = New System.Drawing.Point(316, 202)
		Me.BtnNumeroTanto25.Name = "BtnNumeroTanto25"
		Me.BtnNumeroTanto25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnNumeroTanto25.Size = New System.Drawing.Size(33, 25)
		Me.BtnNumeroTanto25.TabIndex = 36
		Me.BtnNumeroTanto25.Text = "25"
		Me.BtnNumeroTanto25.UseVisualStyleBackColor = False
		'
		'BtnNumeroTanto26
		'
		Me.BtnNumeroTanto26.BackColor = System.Drawing.SystemColors.Control
		Me.BtnNumeroTanto26.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnNumeroTanto26.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnNumeroTanto26.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnNumeroTanto26.Location = New System.Drawing.Point(348, 202)
		Me.BtnNumeroTanto26.Name = "BtnNumeroTanto26"
		Me.BtnNumeroTanto26.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnNumeroTanto26.Size = New System.Drawing.Size(33, 25)
		Me.BtnNumeroTanto26.TabIndex = 37
		Me.BtnNumeroTanto26.Text = "26"
		Me.BtnNumeroTanto26.UseVisualStyleBackColor = False
		'
		'BtnNumeroTanto27
		'
		Me.BtnNumeroTanto27.BackColor = System.Drawing.SystemColors.Control
		Me.BtnNumeroTanto27.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnNumeroTanto27.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnNumeroTanto27.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnNumeroTanto27.Location = New System.Drawing.Point(380, 202)
		Me.BtnNumeroTanto27.Name = "BtnNumeroTanto27"
		Me.BtnNumeroTanto27.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnNumeroTanto27.Size = New System.Drawing.Size(33, 25)
		Me.BtnNumeroTanto27.TabIndex = 38
		Me.BtnNumeroTanto27.Text = "27"
		Me.BtnNumeroTanto27.UseVisualStyleBackColor = False
		'
		'BtnNumeroTanto28
		'
		Me.BtnNumeroTanto28.BackColor = System.Drawing.SystemColors.Control
		Me.BtnNumeroTanto28.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnNumeroTanto28.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnNumeroTanto28.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnNumeroTanto28.Location = New System.Drawing.Point(412, 202)
		Me.BtnNumeroTanto28.Name = "BtnNumeroTanto28"
		Me.BtnNumeroTanto28.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnNumeroTanto28.Size = New System.Drawing.Size(33, 25)
		Me.BtnNumeroTanto28.TabIndex = 39
		Me.BtnNumeroTanto28.Text = "28"
		Me.BtnNumeroTanto28.UseVisualStyleBackColor = False
		'
		'BtnNumeroTanto29
		'
		Me.BtnNumeroTanto29.BackColor = System.Drawing.SystemColors.Control
		Me.BtnNumeroTanto29.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnNumeroTanto29.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnNumeroTanto29.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnNumeroTanto29.Location = New System.Drawing.Point(444, 202)
		Me.BtnNumeroTanto29.Name = "BtnNumeroTanto29"
		Me.BtnNumeroTanto29.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnNumeroTanto29.Size = New System.Drawing.Size(33, 25)
		Me.BtnNumeroTanto29.TabIndex = 40
		Me.BtnNumeroTanto29.Text = "29"
		Me.BtnNumeroTanto29.UseVisualStyleBackColor = False
		'
		'BtnNumeroTanto30
		'
		Me.BtnNumeroTanto30.BackColor = System.Drawing.SystemColors.Control
		Me.BtnNumeroTanto30.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnNumeroTanto30.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnNumeroTanto30.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnNumeroTanto30.Location = New System.Drawing.Point(172, 226)
		Me.BtnNumeroTanto30.Name = "BtnNumeroTanto30"
		Me.BtnNumeroTanto30.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnNumeroTanto30.Size = New System.Drawing.Size(33, 25)
		Me.BtnNumeroTanto30.TabIndex = 41
		Me.BtnNumeroTanto30.Text = "30"
		Me.BtnNumeroTanto30.UseVisualStyleBackColor = False
		'
		'BtnNumeroTanto31
		'
		Me.BtnNumeroTanto31.BackColor = System.Drawing.SystemColors.Control
		Me.BtnNumeroTanto31.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnNumeroTanto31.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnNumeroTanto31.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnNumeroTanto31.Location = New System.Drawing.Point(204, 226)
		Me.BtnNumeroTanto31.Name = "BtnNumeroTanto31"
		Me.BtnNumeroTanto31.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnNumeroTanto31.Size = New System.Drawing.Size(33, 25)
		Me.BtnNumeroTanto31.TabIndex = 42
		Me.BtnNumeroTanto31.Text = "31"
		Me.BtnNumeroTanto31.UseVisualStyleBackColor = False
		'
		'BtnNumeroTanto32
		'
		Me.BtnNumeroTanto32.BackColor = System.Drawing.SystemColors.Control
		Me.BtnNumeroTanto32.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnNumeroTanto32.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnNumeroTanto32.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnNumeroTanto32.Location = New System.Drawing.Point(236, 226)
		Me.BtnNumeroTanto32.Name = "BtnNumeroTanto32"
		Me.BtnNumeroTanto32.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnNumeroTanto32.Size = New System.Drawing.Size(33, 25)
		Me.BtnNumeroTanto32.TabIndex = 43
		Me.BtnNumeroTanto32.Text = "32"
		Me.BtnNumeroTanto32.UseVisualStyleBackColor = False
		'
		'BtnNumeroTanto33
		'
		Me.BtnNumeroTanto33.BackColor = System.Drawing.SystemColors.Control
		Me.BtnNumeroTanto33.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnNumeroTanto33.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnNumeroTanto33.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnNumeroTanto33.Location = New System.Drawing.Point(268, 226)
		Me.BtnNumeroTanto33.Name = "BtnNumeroTanto33"
		Me.BtnNumeroTanto33.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnNumeroTanto33.Size = New System.Drawing.Size(33, 25)
		Me.BtnNumeroTanto33.TabIndex = 44
		Me.BtnNumeroTanto33.Text = "33"
		Me.BtnNumeroTanto33.UseVisualStyleBackColor = False
		'
		'BtnNumeroTanto34
		'
		Me.BtnNumeroTanto34.BackColor = System.Drawing.SystemColors.Control
		Me.BtnNumeroTanto34.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnNumeroTanto34.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnNumeroTanto34.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnNumeroTanto34.Location = New System.Drawing.Point(300, 226)
		Me.BtnNumeroTanto34.Name = "BtnNumeroTanto34"
		Me.BtnNumeroTanto34.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnNumeroTanto34.Size = New System.Drawing.Size(33, 25)
		Me.BtnNumeroTanto34.TabIndex = 45
		Me.BtnNumeroTanto34.Text = "34"
		Me.BtnNumeroTanto34.UseVisualStyleBackColor = False
		'
		'BtnNumeroTanto35
		'
		Me.BtnNumeroTanto35.BackColor = System.Drawing.SystemColors.Control
		Me.BtnNumeroTanto35.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnNumeroTanto35.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnNumeroTanto35.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnNumeroTanto35.Location = New System.Drawing.Point(332, 226)
		Me.BtnNumeroTanto35.Name = "BtnNumeroTanto35"
		Me.BtnNumeroTanto35.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnNumeroTanto35.Size = New System.Drawing.Size(33, 25)
		Me.BtnNumeroTanto35.TabIndex = 46
		Me.BtnNumeroTanto35.Text = "35"
		Me.BtnNumeroTanto35.UseVisualStyleBackColor = False
		'
		'BtnNumeroTanto36
		'
		Me.BtnNumeroTanto36.BackColor = System.Drawing.SystemColors.Control
		Me.BtnNumeroTanto36.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnNumeroTanto36.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnNumeroTanto36.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnNumeroTanto36.Location = New System.Drawing.Point(364, 226)
		Me.BtnNumeroTanto36.Name = "BtnNumeroTanto36"
		Me.BtnNumeroTanto36.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnNumeroTanto36.Size = New System.Drawing.Size(33, 25)
		Me.BtnNumeroTanto36.TabIndex = 47
		Me.BtnNumeroTanto36.Text = "36"
		Me.BtnNumeroTanto36.UseVisualStyleBackColor = False
		'
		'BtnNumeroTanto37
		'
		Me.BtnNumeroTanto37.BackColor = System.Drawing.SystemColors.Control
		Me.BtnNumeroTanto37.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnNumeroTanto37.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnNumeroTanto37.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnNumeroTanto37.Location = New System.Drawing.Point(396, 226)
		Me.BtnNumeroTanto37.Name = "BtnNumeroTanto37"
		Me.BtnNumeroTanto37.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnNumeroTanto37.Size = New System.Drawing.Size(33, 25)
		Me.BtnNumeroTanto37.TabIndex = 48
		Me.BtnNumeroTanto37.Text = "37"
		Me.BtnNumeroTanto37.UseVisualStyleBackColor = False
		'
		'BtnNumeroTanto38
		'
		Me.BtnNumeroTanto38.BackColor = System.Drawing.SystemColors.Control
		Me.BtnNumeroTanto38.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnNumeroTanto38.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnNumeroTanto38.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnNumeroTanto38.Location = New System.Drawing.Point(428, 226)
		Me.BtnNumeroTanto38.Name = "BtnNumeroTanto38"
		Me.BtnNumeroTanto38.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnNumeroTanto38.Size = New System.Drawing.Size(33, 25)
		Me.BtnNumeroTanto38.TabIndex = 49
		Me.BtnNumeroTanto38.Text = "38"
		Me.BtnNumeroTanto38.UseVisualStyleBackColor = False
		'
		'BtnAceptar
		'
		Me.BtnAceptar.BackColor = System.Drawing.SystemColors.Control
		Me.BtnAceptar.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnAceptar.Enabled = False
		Me.BtnAceptar.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnAceptar.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnAceptar.Location = New System.Drawing.Point(15, 141)
		Me.BtnAceptar.Name = "BtnAceptar"
		Me.BtnAceptar.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnAceptar.Size = New System.Drawing.Size(65, 25)
		Me.BtnAceptar.TabIndex = 27
		Me.BtnAceptar.Text = "&Aceptar"
		Me.BtnAceptar.UseVisualStyleBackColor = False
		'
		'BtnAchico
		'
		Me.BtnAchico.BackColor = System.Drawing.SystemColors.Control
		Me.BtnAchico.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnAchico.Enabled = False
		Me.BtnAchico.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnAchico.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnAchico.Location = New System.Drawing.Point(87, 141)
		Me.BtnAchico.Name = "BtnAchico"
		Me.BtnAchico.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnAchico.Size = New System.Drawing.Size(113, 25)
		Me.BtnAchico.TabIndex = 28
		Me.BtnAchico.Text = "Con flor me achico"
		Me.BtnAchico.UseVisualStyleBackColor = False
		'
		'BtnJuego
		'
		Me.BtnJuego.BackColor = System.Drawing.SystemColors.Control
		Me.BtnJuego.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnJuego.Enabled = False
		Me.BtnJuego.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnJuego.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnJuego.Location = New System.Drawing.Point(207, 141)
		Me.BtnJuego.Name = "BtnJuego"
		Me.BtnJuego.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnJuego.Size = New System.Drawing.Size(89, 25)
		Me.BtnJuego.TabIndex = 29
		Me.BtnJuego.Text = "Con flor juego"
		Me.BtnJuego.UseVisualStyleBackColor = False
		'
		'BtnContra
		'
		Me.BtnContra.BackColor = System.Drawing.SystemColors.Control
		Me.BtnContra.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnContra.Enabled = False
		Me.BtnContra.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnContra.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnContra.Location = New System.Drawing.Point(303, 141)
		Me.BtnContra.Name = "BtnContra"
		Me.BtnContra.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnContra.Size = New System.Drawing.Size(115, 25)
		Me.BtnContra.TabIndex = 30
		Me.BtnContra.Text = "Contra flor al juego"
		Me.BtnContra.UseVisualStyleBackColor = False
		'
		'EqtNumero
		'
		Me.EqtNumero.AutoSize = True
		Me.EqtNumero.BackColor = System.Drawing.Color.Transparent
		Me.EqtNumero.Cursor = System.Windows.Forms.Cursors.Default
		Me.EqtNumero.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EqtNumero.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EqtNumero.Location = New System.Drawing.Point(164, 186)
		Me.EqtNumero.Name = "EqtNumero"
		Me.EqtNumero.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EqtNumero.Size = New System.Drawing.Size(128, 14)
		Me.EqtNumero.TabIndex = 50
		Me.EqtNumero.Text = "Ingresá tu tanto con flor :"
		'
		'BtnAnda
		'
		Me.BtnAnda.BackColor = System.Drawing.SystemColors.Control
		Me.BtnAnda.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnAnda.Enabled = False
		Me.BtnAnda.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnAnda.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnAnda.Location = New System.Drawing.Point(424, 141)
		Me.BtnAnda.Name = "BtnAnda"
		Me.BtnAnda.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnAnda.Size = New System.Drawing.Size(73, 25)
		Me.BtnAnda.TabIndex = 65
		Me.BtnAnda.Text = "¡¡&Andá!!"
		Me.BtnAnda.UseVisualStyleBackColor = False
		'
		'EqtCanto
		'
		Me.EqtCanto.AutoSize = True
		Me.EqtCanto.BackColor = System.Drawing.Color.Transparent
		Me.EqtCanto.Location = New System.Drawing.Point(15, 115)
		Me.EqtCanto.Name = "EqtCanto"
		Me.EqtCanto.Size = New System.Drawing.Size(55, 14)
		Me.EqtCanto.TabIndex = 64
		Me.EqtCanto.Text = "Tu canto :"
		'
		'TexCanto
		'
		Me.TexCanto.Location = New System.Drawing.Point(79, 115)
		Me.TexCanto.Name = "TexCanto"
		Me.TexCanto.Size = New System.Drawing.Size(526, 20)
		Me.TexCanto.TabIndex = 63
		'
		'BtnQueCantaste
		'
		Me.BtnQueCantaste.BackColor = System.Drawing.SystemColors.Control
		Me.BtnQueCantaste.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnQueCantaste.Enabled = False
		Me.BtnQueCantaste.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnQueCantaste.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnQueCantaste.Location = New System.Drawing.Point(503, 140)
		Me.BtnQueCantaste.Name = "BtnQueCantaste"
		Me.BtnQueCantaste.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnQueCantaste.Size = New System.Drawing.Size(102, 25)
		Me.BtnQueCantaste.TabIndex = 66
		Me.BtnQueCantaste.Text = "¡¿Qué &Cantaste?!"
		Me.BtnQueCantaste.UseVisualStyleBackColor = False
		'
		'Flores
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.ClientSize = New System.Drawing.Size(622, 177)
		Me.ControlBox = False
		Me.Controls.Add(Me.BtnQueCantaste)
		Me.Controls.Add(Me.BtnAnda)
		Me.Controls.Add(Me.EqtCanto)
		Me.Controls.Add(Me.TexCanto)
		Me.Controls.Add(Me.BtnNumeroTanto20)
		Me.Controls.Add(Me.BtnNumeroTanto21)
		Me.Controls.Add(Me.BtnNumeroTanto22)
		Me.Controls.Add(Me.BtnNumeroTanto23)
		Me.Controls.Add(Me.BtnNumeroTanto24)
		Me.Controls.Add(Me.BtnNumeroTanto25)
		Me.Controls.Add(Me.BtnNumeroTanto26)
		Me.Controls.Add(Me.BtnNumeroTanto27)
		Me.Controls.Add(Me.BtnNumeroTanto28)
		Me.Controls.Add(Me.BtnNumeroTanto29)
		Me.Controls.Add(Me.BtnNumeroTanto30)
		Me.Controls.Add(Me.BtnNumeroTanto31)
		Me.Controls.Add(Me.BtnNumeroTanto32)
		Me.Controls.Add(Me.BtnNumeroTanto33)
		Me.Controls.Add(Me.BtnNumeroTanto34)
		Me.Controls.Add(Me.BtnNumeroTanto35)
		Me.Controls.Add(Me.BtnNumeroTanto36)
		Me.Controls.Add(Me.BtnNumeroTanto37)
		Me.Controls.Add(Me.BtnNumeroTanto38)
		Me.Controls.Add(Me.BtnAceptar)
		Me.Controls.Add(Me.BtnAchico)
		Me.Controls.Add(Me.BtnJuego)
		Me.Controls.Add(Me.BtnContra)
		Me.Controls.Add(Me.EqtNumero)
		Me.Controls.Add(Me.DisFlor)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(191, 80)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Flores"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Ventana de Flor"
		Me.DisFlor.ResumeLayout(False)
		CType(Me.Imagen, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
