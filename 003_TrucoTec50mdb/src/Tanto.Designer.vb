<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tanto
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

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tanto))
        Me.DisTanto = New System.Windows.Forms.GroupBox()
        Me.Image1 = New System.Windows.Forms.PictureBox()
        Me.EqtTanto = New System.Windows.Forms.Label()
        Me.BtnNumeroTanto0 = New System.Windows.Forms.Button()
        Me.BtnNumeroTanto1 = New System.Windows.Forms.Button()
        Me.BtnNumeroTanto2 = New System.Windows.Forms.Button()
        Me.BtnNumeroTanto3 = New System.Windows.Forms.Button()
        Me.BtnNumeroTanto4 = New System.Windows.Forms.Button()
        Me.BtnNumeroTanto5 = New System.Windows.Forms.Button()
        Me.BtnNumeroTanto6 = New System.Windows.Forms.Button()
        Me.BtnNumeroTanto7 = New System.Windows.Forms.Button()
        Me.BtnNumeroTanto20 = New System.Windows.Forms.Button()
        Me.BtnNumeroTanto21 = New System.Windows.Forms.Button()
        Me.BtnNumeroTanto22 = New System.Windows.Forms.Button()
        Me.BtnNumeroTanto23 = New System.Windows.Forms.Button()
        Me.BtnNumeroTanto24 = New System.Windows.Forms.Button()
        Me.BtnNumeroTanto25 = New System.Windows.Forms.Button()
        Me.BtnNumeroTanto26 = New System.Windows.Forms.Button()
        Me.BtnNumeroTanto27 = New System.Windows.Forms.Button()
        Me.BtnNumeroTanto28 = New System.Windows.Forms.Button()
        Me.BtnNumeroTanto29 = New System.Windows.Forms.Button()
        Me.BtnNumeroTanto30 = New System.Windows.Forms.Button()
        Me.BtnNumeroTanto31 = New System.Windows.Forms.Button()
        Me.BtnNumeroTanto32 = New System.Windows.Forms.Button()
        Me.BtnNumeroTanto33 = New System.Windows.Forms.Button()
        Me.TexCanto = New System.Windows.Forms.TextBox()
        Me.EqtCanto = New System.Windows.Forms.Label()
        Me.BtnAnda = New System.Windows.Forms.Button()
        Me.BtnNoQuiero = New System.Windows.Forms.Button()
        Me.BtnQuiero = New System.Windows.Forms.Button()
        Me.BtnFaltaEnvido = New System.Windows.Forms.Button()
        Me.BtnRealEnvido = New System.Windows.Forms.Button()
        Me.BtnEnvido = New System.Windows.Forms.Button()
        Me.BtnFlor = New System.Windows.Forms.Button()
        Me.EqtNumero = New System.Windows.Forms.Label()
        Me.BtnQueCantaste = New System.Windows.Forms.Button()
        Me.DisTanto.SuspendLayout()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DisTanto
        '
        Me.DisTanto.BackColor = System.Drawing.Color.Transparent
        Me.DisTanto.Controls.Add(Me.Image1)
        Me.DisTanto.Controls.Add(Me.EqtTanto)
        Me.DisTanto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisTanto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisTanto.Location = New System.Drawing.Point(16, 8)
        Me.DisTanto.Name = "DisTanto"
        Me.DisTanto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisTanto.Size = New System.Drawing.Size(661, 97)
        Me.DisTanto.TabIndex = 28
        Me.DisTanto.TabStop = False
        '
        'Image1
        '
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(32, 32)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(32, 32)
        Me.Image1.TabIndex = 0
        Me.Image1.TabStop = False
        '
        'EqtTanto
        '
        Me.EqtTanto.BackColor = System.Drawing.Color.Transparent
        Me.EqtTanto.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtTanto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtTanto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtTanto.Location = New System.Drawing.Point(104, 40)
        Me.EqtTanto.Name = "EqtTanto"
        Me.EqtTanto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtTanto.Size = New System.Drawing.Size(416, 17)
        Me.EqtTanto.TabIndex = 29
        '
        'BtnNumeroTanto0
        '
        Me.BtnNumeroTanto0.BackColor = System.Drawing.SystemColors.Control
        Me.BtnNumeroTanto0.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnNumeroTanto0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumeroTanto0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnNumeroTanto0.Location = New System.Drawing.Point(178, 204)
        Me.BtnNumeroTanto0.Name = "BtnNumeroTanto0"
        Me.BtnNumeroTanto0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnNumeroTanto0.Size = New System.Drawing.Size(33, 25)
        Me.BtnNumeroTanto0.TabIndex = 39
        Me.BtnNumeroTanto0.Text = "0"
        Me.BtnNumeroTanto0.UseVisualStyleBackColor = False
        '
        'BtnNumeroTanto1
        '
        Me.BtnNumeroTanto1.BackColor = System.Drawing.SystemColors.Control
        Me.BtnNumeroTanto1.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnNumeroTanto1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumeroTanto1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnNumeroTanto1.Location = New System.Drawing.Point(210, 204)
        Me.BtnNumeroTanto1.Name = "BtnNumeroTanto1"
        Me.BtnNumeroTanto1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnNumeroTanto1.Size = New System.Drawing.Size(33, 25)
        Me.BtnNumeroTanto1.TabIndex = 40
        Me.BtnNumeroTanto1.Text = "1"
        Me.BtnNumeroTanto1.UseVisualStyleBackColor = False
        '
        'BtnNumeroTanto2
        '
        Me.BtnNumeroTanto2.BackColor = System.Drawing.SystemColors.Control
        Me.BtnNumeroTanto2.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnNumeroTanto2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumeroTanto2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnNumeroTanto2.Location = New System.Drawing.Point(242, 204)
        Me.BtnNumeroTanto2.Name = "BtnNumeroTanto2"
        Me.BtnNumeroTanto2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnNumeroTanto2.Size = New System.Drawing.Size(33, 25)
        Me.BtnNumeroTanto2.TabIndex = 41
        Me.BtnNumeroTanto2.Text = "2"
        Me.BtnNumeroTanto2.UseVisualStyleBackColor = False
        '
        'BtnNumeroTanto3
        '
        Me.BtnNumeroTanto3.BackColor = System.Drawing.SystemColors.Control
        Me.BtnNumeroTanto3.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnNumeroTanto3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumeroTanto3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnNumeroTanto3.Location = New System.Drawing.Point(274, 204)
        Me.BtnNumeroTanto3.Name = "BtnNumeroTanto3"
        Me.BtnNumeroTanto3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnNumeroTanto3.Size = New System.Drawing.Size(33, 25)
        Me.BtnNumeroTanto3.TabIndex = 42
        Me.BtnNumeroTanto3.Text = "3"
        Me.BtnNumeroTanto3.UseVisualStyleBackColor = False
        '
        'BtnNumeroTanto4
        '
        Me.BtnNumeroTanto4.BackColor = System.Drawing.SystemColors.Control
        Me.BtnNumeroTanto4.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnNumeroTanto4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumeroTanto4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnNumeroTanto4.Location = New System.Drawing.Point(306, 204)
        Me.BtnNumeroTanto4.Name = "BtnNumeroTanto4"
        Me.BtnNumeroTanto4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnNumeroTanto4.Size = New System.Drawing.Size(33, 25)
        Me.BtnNumeroTanto4.TabIndex = 43
        Me.BtnNumeroTanto4.Text = "4"
        Me.BtnNumeroTanto4.UseVisualStyleBackColor = False
        '
        'BtnNumeroTanto5
        '
        Me.BtnNumeroTanto5.BackColor = System.Drawing.SystemColors.Control
        Me.BtnNumeroTanto5.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnNumeroTanto5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumeroTanto5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnNumeroTanto5.Location = New System.Drawing.Point(338, 204)
        Me.BtnNumeroTanto5.Name = "BtnNumeroTanto5"
        Me.BtnNumeroTanto5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnNumeroTanto5.Size = New System.Drawing.Size(33, 25)
        Me.BtnNumeroTanto5.TabIndex = 44
        Me.BtnNumeroTanto5.Text = "5"
        Me.BtnNumeroTanto5.UseVisualStyleBackColor = False
        '
        'BtnNumeroTanto6
        '
        Me.BtnNumeroTanto6.BackColor = System.Drawing.SystemColors.Control
        Me.BtnNumeroTanto6.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnNumeroTanto6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumeroTanto6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnNumeroTanto6.Location = New System.Drawing.Point(370, 204)
        Me.BtnNumeroTanto6.Name = "BtnNumeroTanto6"
        Me.BtnNumeroTanto6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnNumeroTanto6.Size = New System.Drawing.Size(33, 25)
        Me.BtnNumeroTanto6.TabIndex = 45
        Me.BtnNumeroTanto6.Text = "6"
        Me.BtnNumeroTanto6.UseVisualStyleBackColor = False
        '
        'BtnNumeroTanto7
        '
        Me.BtnNumeroTanto7.BackColor = System.Drawing.SystemColors.Control
        Me.BtnNumeroTanto7.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnNumeroTanto7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumeroTanto7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnNumeroTanto7.Location = New System.Drawing.Point(402, 204)
        Me.BtnNumeroTanto7.Name = "BtnNumeroTanto7"
        Me.BtnNumeroTanto7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnNumeroTanto7.Size = New System.Drawing.Size(33, 25)
        Me.BtnNumeroTanto7.TabIndex = 46
        Me.BtnNumeroTanto7.Text = "7"
        Me.BtnNumeroTanto7.UseVisualStyleBackColor = False
        '
        'BtnNumeroTanto20
        '
        Me.BtnNumeroTanto20.BackColor = System.Drawing.SystemColors.Control
        Me.BtnNumeroTanto20.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnNumeroTanto20.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumeroTanto20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnNumeroTanto20.Location = New System.Drawing.Point(434, 204)
        Me.BtnNumeroTanto20.Name = "BtnNumeroTanto20"
        Me.BtnNumeroTanto20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnNumeroTanto20.Size = New System.Drawing.Size(33, 25)
        Me.BtnNumeroTanto20.TabIndex = 47
        Me.BtnNumeroTanto20.Text = "20"
        Me.BtnNumeroTanto20.UseVisualStyleBackColor = False
        '
        'BtnNumeroTanto21
        '
        Me.BtnNumeroTanto21.BackColor = System.Drawing.SystemColors.Control
        Me.BtnNumeroTanto21.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnNumeroTanto21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumeroTanto21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnNumeroTanto21.Location = New System.Drawing.Point(466, 204)
        Me.BtnNumeroTanto21.Name = "BtnNumeroTanto21"
        Me.BtnNumeroTanto21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnNumeroTanto21.Size = New System.Drawing.Size(33, 25)
        Me.BtnNumeroTanto21.TabIndex = 48
        Me.BtnNumeroTanto21.Text = "21"
        Me.BtnNumeroTanto21.UseVisualStyleBackColor = False
        '
        'BtnNumeroTanto22
        '
        Me.BtnNumeroTanto22.BackColor = System.Drawing.SystemColors.Control
        Me.BtnNumeroTanto22.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnNumeroTanto22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumeroTanto22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnNumeroTanto22.Location = New System.Drawing.Point(498, 204)
        Me.BtnNumeroTanto22.Name = "BtnNumeroTanto22"
        Me.BtnNumeroTanto22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnNumeroTanto22.Size = New System.Drawing.Size(33, 25)
        Me.BtnNumeroTanto22.TabIndex = 49
        Me.BtnNumeroTanto22.Text = "22"
        Me.BtnNumeroTanto22.UseVisualStyleBackColor = False
        '
        'BtnNumeroTanto23
        '
        Me.BtnNumeroTanto23.BackColor = System.Drawing.SystemColors.Control
        Me.BtnNumeroTanto23.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnNumeroTanto23.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumeroTanto23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnNumeroTanto23.Location = New System.Drawing.Point(178, 228)
        Me.BtnNumeroTanto23.Name = "BtnNumeroTanto23"
        Me.BtnNumeroTanto23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnNumeroTanto23.Size = New System.Drawing.Size(33, 25)
        Me.BtnNumeroTanto23.TabIndex = 50
        Me.BtnNumeroTanto23.Text = "23"
        Me.BtnNumeroTanto23.UseVisualStyleBackColor = False
        '
        'BtnNumeroTanto24
        '
        Me.BtnNumeroTanto24.BackColor = System.Drawing.SystemColors.Control
        Me.BtnNumeroTanto24.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnNumeroTanto24.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumeroTanto24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnNumeroTanto24.Location = New System.Drawing.Point(210, 228)
        Me.BtnNumeroTanto24.Name = "BtnNumeroTanto24"
        Me.BtnNumeroTanto24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnNumeroTanto24.Size = New System.Drawing.Size(33, 25)
        Me.BtnNumeroTanto24.TabIndex = 51
        Me.BtnNumeroTanto24.Text = "24"
        Me.BtnNumeroTanto24.UseVisualStyleBackColor = False
        '
        'BtnNumeroTanto25
        '
        Me.BtnNumeroTanto25.BackColor = System.Drawing.SystemColors.Control
        Me.BtnNumeroTanto25.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnNumeroTanto25.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumeroTanto25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnNumeroTanto25.Location = New System.Drawing.Point(242, 228)
        Me.BtnNumeroTanto25.Name = "BtnNumeroTanto25"
        Me.BtnNumeroTanto25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnNumeroTanto25.Size = New System.Drawing.Size(33, 25)
        Me.BtnNumeroTanto25.TabIndex = 52
        Me.BtnNumeroTanto25.Text = "25"
        Me.BtnNumeroTanto25.UseVisualStyleBackColor = False
        '
        'BtnNumeroTanto26
        '
        Me.BtnNumeroTanto26.BackColor = System.Drawing.SystemColors.Control
        Me.BtnNumeroTanto26.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnNumeroTanto26.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumeroTanto26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnNumeroTanto26.Location = New System.Drawing.Point(274, 228)
        Me.BtnNumeroTanto26.Name = "BtnNumeroTanto26"
        Me.BtnNumeroTanto26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnNumeroTanto26.Size = New System.Drawing.Size(33, 25)
        Me.BtnNumeroTanto26.TabIndex = 53
        Me.BtnNumeroTanto26.Text = "26"
        Me.BtnNumeroTanto26.UseVisualStyleBackColor = False
        '
        'BtnNumeroTanto27
        '
        Me.BtnNumeroTanto27.BackColor = System.Drawing.SystemColors.Control
        Me.BtnNumeroTanto27.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnNumeroTanto27.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumeroTanto27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnNumeroTanto27.Location = New System.Drawing.Point(306, 228)
        Me.BtnNumeroTanto27.Name = "BtnNumeroTanto27"
        Me.BtnNumeroTanto27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnNumeroTanto27.Size = New System.Drawing.Size(33, 25)
        Me.BtnNumeroTanto27.TabIndex = 54
        Me.BtnNumeroTanto27.Text = "27"
        Me.BtnNumeroTanto27.UseVisualStyleBackColor = False
        '
        'BtnNumeroTanto28
        '
        Me.BtnNumeroTanto28.BackColor = System.Drawing.SystemColors.Control
        Me.BtnNumeroTanto28.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnNumeroTanto28.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumeroTanto28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnNumeroTanto28.Location = New System.Drawing.Point(338, 228)
        Me.BtnNumeroTanto28.Name = "BtnNumeroTanto28"
        Me.BtnNumeroTanto28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnNumeroTanto28.Size = New System.Drawing.Size(33, 25)
        Me.BtnNumeroTanto28.TabIndex = 55
        Me.BtnNumeroTanto28.Text = "28"
        Me.BtnNumeroTanto28.UseVisualStyleBackColor = False
        '
        'BtnNumeroTanto29
        '
        Me.BtnNumeroTanto29.BackColor = System.Drawing.SystemColors.Control
        Me.BtnNumeroTanto29.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnNumeroTanto29.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumeroTanto29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnNumeroTanto29.Location = New System.Drawing.Point(370, 228)
        Me.BtnNumeroTanto29.Name = "BtnNumeroTanto29"
        Me.BtnNumeroTanto29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnNumeroTanto29.Size = New System.Drawing.Size(33, 25)
        Me.BtnNumeroTanto29.TabIndex = 56
        Me.BtnNumeroTanto29.Text = "29"
        Me.BtnNumeroTanto29.UseVisualStyleBackColor = False
        '
        'BtnNumeroTanto30
        '
        Me.BtnNumeroTanto30.BackColor = System.Drawing.SystemColors.Control
        Me.BtnNumeroTanto30.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnNumeroTanto30.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumeroTanto30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnNumeroTanto30.Location = New System.Drawing.Point(402, 228)
        Me.BtnNumeroTanto30.Name = "BtnNumeroTanto30"
        Me.BtnNumeroTanto30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnNumeroTanto30.Size = New System.Drawing.Size(33, 25)
        Me.BtnNumeroTanto30.TabIndex = 57
        Me.BtnNumeroTanto30.Text = "30"
        Me.BtnNumeroTanto30.UseVisualStyleBackColor = False
        '
        'BtnNumeroTanto31
        '
        Me.BtnNumeroTanto31.BackColor = System.Drawing.SystemColors.Control
        Me.BtnNumeroTanto31.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnNumeroTanto31.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumeroTanto31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnNumeroTanto31.Location = New System.Drawing.Point(434, 228)
        Me.BtnNumeroTanto31.Name = "BtnNumeroTanto31"
        Me.BtnNumeroTanto31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnNumeroTanto31.Size = New System.Drawing.Size(33, 25)
        Me.BtnNumeroTanto31.TabIndex = 58
        Me.BtnNumeroTanto31.Text = "31"
        Me.BtnNumeroTanto31.UseVisualStyleBackColor = False
        '
        'BtnNumeroTanto32
        '
        Me.BtnNumeroTanto32.BackColor = System.Drawing.SystemColors.Control
        Me.BtnNumeroTanto32.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnNumeroTanto32.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumeroTanto32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnNumeroTanto32.Location = New System.Drawing.Point(466, 228)
        Me.BtnNumeroTanto32.Name = "BtnNumeroTanto32"
        Me.BtnNumeroTanto32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnNumeroTanto32.Size = New System.Drawing.Size(33, 25)
        Me.BtnNumeroTanto32.TabIndex = 59
        Me.BtnNumeroTanto32.Text = "32"
        Me.BtnNumeroTanto32.UseVisualStyleBackColor = False
        '
        'BtnNumeroTanto33
        '
        Me.BtnNumeroTanto33.BackColor = System.Drawing.SystemColors.Control
        Me.BtnNumeroTanto33.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnNumeroTanto33.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumeroTanto33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnNumeroTanto33.Location = New System.Drawing.Point(498, 228)
        Me.BtnNumeroTanto33.Name = "BtnNumeroTanto33"
        Me.BtnNumeroTanto33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnNumeroTanto33.Size = New System.Drawing.Size(33, 25)
        Me.BtnNumeroTanto33.TabIndex = 60
        Me.BtnNumeroTanto33.Text = "33"
        Me.BtnNumeroTanto33.UseVisualStyleBackColor = False
        '
        'TexCanto
        '
        Me.TexCanto.Location = New System.Drawing.Point(88, 112)
        Me.TexCanto.Name = "TexCanto"
        Me.TexCanto.Size = New System.Drawing.Size(589, 20)
        Me.TexCanto.TabIndex = 31
        '
        'EqtCanto
        '
        Me.EqtCanto.AutoSize = True
        Me.EqtCanto.BackColor = System.Drawing.Color.Transparent
        Me.EqtCanto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtCanto.Location = New System.Drawing.Point(24, 112)
        Me.EqtCanto.Name = "EqtCanto"
        Me.EqtCanto.Size = New System.Drawing.Size(59, 14)
        Me.EqtCanto.TabIndex = 32
        Me.EqtCanto.Text = "Tu canto :"
        '
        'BtnAnda
        '
        Me.BtnAnda.BackColor = System.Drawing.SystemColors.Control
        Me.BtnAnda.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnAnda.Enabled = False
        Me.BtnAnda.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAnda.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnAnda.Location = New System.Drawing.Point(496, 138)
        Me.BtnAnda.Name = "BtnAnda"
        Me.BtnAnda.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnAnda.Size = New System.Drawing.Size(73, 25)
        Me.BtnAnda.TabIndex = 62
        Me.BtnAnda.Text = "¡¡&Andá!!"
        Me.BtnAnda.UseVisualStyleBackColor = False
        '
        'BtnNoQuiero
        '
        Me.BtnNoQuiero.BackColor = System.Drawing.SystemColors.Control
        Me.BtnNoQuiero.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnNoQuiero.Enabled = False
        Me.BtnNoQuiero.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNoQuiero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnNoQuiero.Location = New System.Drawing.Point(96, 138)
        Me.BtnNoQuiero.Name = "BtnNoQuiero"
        Me.BtnNoQuiero.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnNoQuiero.Size = New System.Drawing.Size(73, 25)
        Me.BtnNoQuiero.TabIndex = 34
        Me.BtnNoQuiero.Text = "&No Quiero"
        Me.BtnNoQuiero.UseVisualStyleBackColor = False
        '
        'BtnQuiero
        '
        Me.BtnQuiero.BackColor = System.Drawing.SystemColors.Control
        Me.BtnQuiero.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnQuiero.Enabled = False
        Me.BtnQuiero.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQuiero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnQuiero.Location = New System.Drawing.Point(16, 138)
        Me.BtnQuiero.Name = "BtnQuiero"
        Me.BtnQuiero.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnQuiero.Size = New System.Drawing.Size(73, 25)
        Me.BtnQuiero.TabIndex = 33
        Me.BtnQuiero.Text = "&Quiero"
        Me.BtnQuiero.UseVisualStyleBackColor = False
        '
        'BtnFaltaEnvido
        '
        Me.BtnFaltaEnvido.BackColor = System.Drawing.SystemColors.Control
        Me.BtnFaltaEnvido.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnFaltaEnvido.Enabled = False
        Me.BtnFaltaEnvido.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFaltaEnvido.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnFaltaEnvido.Location = New System.Drawing.Point(336, 138)
        Me.BtnFaltaEnvido.Name = "BtnFaltaEnvido"
        Me.BtnFaltaEnvido.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnFaltaEnvido.Size = New System.Drawing.Size(73, 25)
        Me.BtnFaltaEnvido.TabIndex = 37
        Me.BtnFaltaEnvido.Text = "&Falta Envido"
        Me.BtnFaltaEnvido.UseVisualStyleBackColor = False
        '
        'BtnRealEnvido
        '
        Me.BtnRealEnvido.BackColor = System.Drawing.SystemColors.Control
        Me.BtnRealEnvido.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnRealEnvido.Enabled = False
        Me.BtnRealEnvido.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRealEnvido.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnRealEnvido.Location = New System.Drawing.Point(256, 138)
        Me.BtnRealEnvido.Name = "BtnRealEnvido"
        Me.BtnRealEnvido.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnRealEnvido.Size = New System.Drawing.Size(73, 25)
        Me.BtnRealEnvido.TabIndex = 36
        Me.BtnRealEnvido.Text = "&Real Envido"
        Me.BtnRealEnvido.UseVisualStyleBackColor = False
        '
        'BtnEnvido
        '
        Me.BtnEnvido.BackColor = System.Drawing.SystemColors.Control
        Me.BtnEnvido.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnEnvido.Enabled = False
        Me.BtnEnvido.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEnvido.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnEnvido.Location = New System.Drawing.Point(176, 138)
        Me.BtnEnvido.Name = "BtnEnvido"
        Me.BtnEnvido.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnEnvido.Size = New System.Drawing.Size(73, 25)
        Me.BtnEnvido.TabIndex = 35
        Me.BtnEnvido.Text = "&Envido"
        Me.BtnEnvido.UseVisualStyleBackColor = False
        '
        'BtnFlor
        '
        Me.BtnFlor.BackColor = System.Drawing.SystemColors.Control
        Me.BtnFlor.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnFlor.Enabled = False
        Me.BtnFlor.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFlor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnFlor.Location = New System.Drawing.Point(416, 138)
        Me.BtnFlor.Name = "BtnFlor"
        Me.BtnFlor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnFlor.Size = New System.Drawing.Size(73, 25)
        Me.BtnFlor.TabIndex = 38
        Me.BtnFlor.Text = "Fl&or"
        Me.BtnFlor.UseVisualStyleBackColor = False
        '
        'EqtNumero
        '
        Me.EqtNumero.AutoSize = True
        Me.EqtNumero.BackColor = System.Drawing.Color.Transparent
        Me.EqtNumero.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtNumero.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtNumero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtNumero.Location = New System.Drawing.Point(186, 188)
        Me.EqtNumero.Name = "EqtNumero"
        Me.EqtNumero.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtNumero.Size = New System.Drawing.Size(88, 14)
        Me.EqtNumero.TabIndex = 61
        Me.EqtNumero.Text = "Ingresá tu tanto :"
        '
        'BtnQueCantaste
        '
        Me.BtnQueCantaste.BackColor = System.Drawing.SystemColors.Control
        Me.BtnQueCantaste.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnQueCantaste.Enabled = False
        Me.BtnQueCantaste.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQueCantaste.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnQueCantaste.Location = New System.Drawing.Point(575, 138)
        Me.BtnQueCantaste.Name = "BtnQueCantaste"
        Me.BtnQueCantaste.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnQueCantaste.Size = New System.Drawing.Size(102, 25)
        Me.BtnQueCantaste.TabIndex = 63
        Me.BtnQueCantaste.Text = "¡¿Qué &Cantaste?!"
        Me.BtnQueCantaste.UseVisualStyleBackColor = False
        '
        'Tanto
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(689, 177)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtnQueCantaste)
        Me.Controls.Add(Me.BtnAnda)
        Me.Controls.Add(Me.BtnNoQuiero)
        Me.Controls.Add(Me.BtnQuiero)
        Me.Controls.Add(Me.BtnFaltaEnvido)
        Me.Controls.Add(Me.BtnRealEnvido)
        Me.Controls.Add(Me.BtnEnvido)
        Me.Controls.Add(Me.BtnNumeroTanto0)
        Me.Controls.Add(Me.BtnNumeroTanto1)
        Me.Controls.Add(Me.BtnNumeroTanto2)
        Me.Controls.Add(Me.BtnNumeroTanto3)
        Me.Controls.Add(Me.BtnNumeroTanto4)
        Me.Controls.Add(Me.BtnNumeroTanto5)
        Me.Controls.Add(Me.BtnNumeroTanto6)
        Me.Controls.Add(Me.BtnNumeroTanto7)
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
        Me.Controls.Add(Me.BtnFlor)
        Me.Controls.Add(Me.EqtNumero)
        Me.Controls.Add(Me.EqtCanto)
        Me.Controls.Add(Me.TexCanto)
        Me.Controls.Add(Me.DisTanto)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Tanto"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Ventana de Tanto"
        Me.DisTanto.ResumeLayout(False)
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents EqtTanto As System.Windows.Forms.Label
    Public WithEvents DisTanto As System.Windows.Forms.GroupBox
    Friend WithEvents TexCanto As System.Windows.Forms.TextBox
    Public WithEvents BtnAnda As System.Windows.Forms.Button
    Public WithEvents BtnNoQuiero As System.Windows.Forms.Button
    Public WithEvents BtnQuiero As System.Windows.Forms.Button
    Public WithEvents BtnFaltaEnvido As System.Windows.Forms.Button
    Public WithEvents BtnRealEnvido As System.Windows.Forms.Button
    Public WithEvents BtnEnvido As System.Windows.Forms.Button
    Public WithEvents BtnNumeroTanto0 As System.Windows.Forms.Button
    Public WithEvents BtnNumeroTanto1 As System.Windows.Forms.Button
    Public WithEvents BtnNumeroTanto2 As System.Windows.Forms.Button
    Public WithEvents BtnNumeroTanto3 As System.Windows.Forms.Button
    Public WithEvents BtnNumeroTanto4 As System.Windows.Forms.Button
    Public WithEvents BtnNumeroTanto5 As System.Windows.Forms.Button
    Public WithEvents BtnNumeroTanto6 As System.Windows.Forms.Button
    Public WithEvents BtnNumeroTanto7 As System.Windows.Forms.Button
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
    Public WithEvents BtnFlor As System.Windows.Forms.Button
    Public WithEvents EqtNumero As System.Windows.Forms.Label
    Public WithEvents BtnQueCantaste As System.Windows.Forms.Button
    Friend WithEvents EqtCanto As System.Windows.Forms.Label
End Class
