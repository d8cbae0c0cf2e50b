Partial Class Puntaje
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
	'Requerido por el Diseñador de Windows Forms
	Private components As System.ComponentModel.IContainer
	Public WithEvents TexJugadas10 As System.Windows.Forms.TextBox
	Public WithEvents TexJugadas9 As System.Windows.Forms.TextBox
	Public WithEvents TexJugadas8 As System.Windows.Forms.TextBox
	Public WithEvents TexJugadas7 As System.Windows.Forms.TextBox
	Public WithEvents TexJugadas6 As System.Windows.Forms.TextBox
	Public WithEvents TexJugadas5 As System.Windows.Forms.TextBox
	Public WithEvents TexJugadas4 As System.Windows.Forms.TextBox
	Public WithEvents TexJugadas3 As System.Windows.Forms.TextBox
	Public WithEvents TexJugadas2 As System.Windows.Forms.TextBox
	Public WithEvents TexJugadas1 As System.Windows.Forms.TextBox
	Public WithEvents TexCreditoInicial10 As System.Windows.Forms.TextBox
	Public WithEvents TexCreditoInicial9 As System.Windows.Forms.TextBox
	Public WithEvents TexCreditoInicial8 As System.Windows.Forms.TextBox
	Public WithEvents TexNombre1 As System.Windows.Forms.TextBox
	Public WithEvents TexNombre2 As System.Windows.Forms.TextBox
	Public WithEvents TexNombre3 As System.Windows.Forms.TextBox
	Public WithEvents TexNombre4 As System.Windows.Forms.TextBox
	Public WithEvents TexNombre5 As System.Windows.Forms.TextBox
	Public WithEvents TexNombre6 As System.Windows.Forms.TextBox
	Public WithEvents TexNombre7 As System.Windows.Forms.TextBox
	Public WithEvents TexNombre8 As System.Windows.Forms.TextBox
	Public WithEvents TexNombre9 As System.Windows.Forms.TextBox
	Public WithEvents TexNombre10 As System.Windows.Forms.TextBox
	Public WithEvents TexPuntaje1 As System.Windows.Forms.TextBox
	Public WithEvents TexPuntaje2 As System.Windows.Forms.TextBox
	Public WithEvents TexPuntaje3 As System.Windows.Forms.TextBox
	Public WithEvents TexPuntaje4 As System.Windows.Forms.TextBox
	Public WithEvents TexPuntaje5 As System.Windows.Forms.TextBox
	Public WithEvents TexPuntaje6 As System.Windows.Forms.TextBox
	Public WithEvents TexPuntaje7 As System.Windows.Forms.TextBox
	Public WithEvents TexPuntaje8 As System.Windows.Forms.TextBox
	Public WithEvents TexPuntaje9 As System.Windows.Forms.TextBox
	Public WithEvents TexPuntaje10 As System.Windows.Forms.TextBox
	Public WithEvents TexCredito1 As System.Windows.Forms.TextBox
	Public WithEvents TexCredito2 As System.Windows.Forms.TextBox
	Public WithEvents TexCredito3 As System.Windows.Forms.TextBox
	Public WithEvents TexCredito4 As System.Windows.Forms.TextBox
	Public WithEvents TexCredito5 As System.Windows.Forms.TextBox
	Public WithEvents TexCredito6 As System.Windows.Forms.TextBox
	Public WithEvents TexCredito7 As System.Windows.Forms.TextBox
	Public WithEvents TexCredito8 As System.Windows.Forms.TextBox
	Public WithEvents TexCredito9 As System.Windows.Forms.TextBox
	Public WithEvents TexCredito10 As System.Windows.Forms.TextBox
	Public WithEvents TexCreditoInicial1 As System.Windows.Forms.TextBox
	Public WithEvents TexCreditoInicial2 As System.Windows.Forms.TextBox
	Public WithEvents TexCreditoInicial3 As System.Windows.Forms.TextBox
	Public WithEvents TexCreditoInicial4 As System.Windows.Forms.TextBox
	Public WithEvents TexCreditoInicial5 As System.Windows.Forms.TextBox
	Public WithEvents TexCreditoInicial6 As System.Windows.Forms.TextBox
	Public WithEvents TexCreditoInicial7 As System.Windows.Forms.TextBox
	Public WithEvents EtqJugadas As System.Windows.Forms.Label
	Public WithEvents EtqCreditoInicio As System.Windows.Forms.Label
	Public WithEvents EtqNombre As System.Windows.Forms.Label
	Public WithEvents EtqPuntaje As System.Windows.Forms.Label
	Public WithEvents EtqCredito As System.Windows.Forms.Label
	Public WithEvents DisPuntaje As System.Windows.Forms.GroupBox
	Public WithEvents BtnReestablecer As System.Windows.Forms.Button
    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.DisPuntaje = New System.Windows.Forms.GroupBox()
        Me.TexJugadas10 = New System.Windows.Forms.TextBox()
        Me.TexJugadas9 = New System.Windows.Forms.TextBox()
        Me.TexJugadas8 = New System.Windows.Forms.TextBox()
        Me.TexJugadas7 = New System.Windows.Forms.TextBox()
        Me.TexJugadas6 = New System.Windows.Forms.TextBox()
        Me.TexJugadas5 = New System.Windows.Forms.TextBox()
        Me.TexJugadas4 = New System.Windows.Forms.TextBox()
        Me.TexJugadas3 = New System.Windows.Forms.TextBox()
        Me.TexJugadas2 = New System.Windows.Forms.TextBox()
        Me.TexJugadas1 = New System.Windows.Forms.TextBox()
        Me.TexCreditoInicial10 = New System.Windows.Forms.TextBox()
        Me.TexCreditoInicial9 = New System.Windows.Forms.TextBox()
        Me.TexCreditoInicial8 = New System.Windows.Forms.TextBox()
        Me.TexNombre1 = New System.Windows.Forms.TextBox()
        Me.TexNombre2 = New System.Windows.Forms.TextBox()
        Me.TexNombre3 = New System.Windows.Forms.TextBox()
        Me.TexNombre4 = New System.Windows.Forms.TextBox()
        Me.TexNombre5 = New System.Windows.Forms.TextBox()
        Me.TexNombre6 = New System.Windows.Forms.TextBox()
        Me.TexNombre7 = New System.Windows.Forms.TextBox()
        Me.TexNombre8 = New System.Windows.Forms.TextBox()
        Me.TexNombre9 = New System.Windows.Forms.TextBox()
        Me.TexNombre10 = New System.Windows.Forms.TextBox()
        Me.TexPuntaje1 = New System.Windows.Forms.TextBox()
        Me.TexPuntaje2 = New System.Windows.Forms.TextBox()
        Me.TexPuntaje3 = New System.Windows.Forms.TextBox()
        Me.TexPuntaje4 = New System.Windows.Forms.TextBox()
        Me.TexPuntaje5 = New System.Windows.Forms.TextBox()
        Me.TexPuntaje6 = New System.Windows.Forms.TextBox()
        Me.TexPuntaje7 = New System.Windows.Forms.TextBox()
        Me.TexPuntaje8 = New System.Windows.Forms.TextBox()
        Me.TexPuntaje9 = New System.Windows.Forms.TextBox()
        Me.TexPuntaje10 = New System.Windows.Forms.TextBox()
        Me.TexCredito1 = New System.Windows.Forms.TextBox()
        Me.TexCredito2 = New System.Windows.Forms.TextBox()
        Me.TexCredito3 = New System.Windows.Forms.TextBox()
        Me.TexCredito4 = New System.Windows.Forms.TextBox()
        Me.TexCredito5 = New System.Windows.Forms.TextBox()
        Me.TexCredito6 = New System.Windows.Forms.TextBox()
        Me.TexCredito7 = New System.Windows.Forms.TextBox()
        Me.TexCredito8 = New System.Windows.Forms.TextBox()
        Me.TexCredito9 = New System.Windows.Forms.TextBox()
        Me.TexCredito10 = New System.Windows.Forms.TextBox()
        Me.TexCreditoInicial1 = New System.Windows.Forms.TextBox()
        Me.TexCreditoInicial2 = New System.Windows.Forms.TextBox()
        Me.TexCreditoInicial3 = New System.Windows.Forms.TextBox()
        Me.TexCreditoInicial4 = New System.Windows.Forms.TextBox()
        Me.TexCreditoInicial5 = New System.Windows.Forms.TextBox()
        Me.TexCreditoInicial6 = New System.Windows.Forms.TextBox()
        Me.TexCreditoInicial7 = New System.Windows.Forms.TextBox()
        Me.EtqJugadas = New System.Windows.Forms.Label()
        Me.EtqCreditoInicio = New System.Windows.Forms.Label()
        Me.EtqNombre = New System.Windows.Forms.Label()
        Me.EtqPuntaje = New System.Windows.Forms.Label()
        Me.EtqCredito = New System.Windows.Forms.Label()
        Me.BtnReestablecer = New System.Windows.Forms.Button()
        Me.DisPuntaje.SuspendLayout()
        Me.SuspendLayout()
        '
        'DisPuntaje
        '
        Me.DisPuntaje.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DisPuntaje.BackColor = System.Drawing.Color.Transparent
        Me.DisPuntaje.Controls.Add(Me.TexJugadas10)
        Me.DisPuntaje.Controls.Add(Me.TexJugadas9)
        Me.DisPuntaje.Controls.Add(Me.TexJugadas8)
        Me.DisPuntaje.Controls.Add(Me.TexJugadas7)
        Me.DisPuntaje.Controls.Add(Me.TexJugadas6)
        Me.DisPuntaje.Controls.Add(Me.TexJugadas5)
        Me.DisPuntaje.Controls.Add(Me.TexJugadas4)
        Me.DisPuntaje.Controls.Add(Me.TexJugadas3)
        Me.DisPuntaje.Controls.Add(Me.TexJugadas2)
        Me.DisPuntaje.Controls.Add(Me.TexJugadas1)
        Me.DisPuntaje.Controls.Add(Me.TexCreditoInicial10)
        Me.DisPuntaje.Controls.Add(Me.TexCreditoInicial9)
        Me.DisPuntaje.Controls.Add(Me.TexCreditoInicial8)
        Me.DisPuntaje.Controls.Add(Me.TexNombre1)
        Me.DisPuntaje.Controls.Add(Me.TexNombre2)
        Me.DisPuntaje.Controls.Add(Me.TexNombre3)
        Me.DisPuntaje.Controls.Add(Me.TexNombre4)
        Me.DisPuntaje.Controls.Add(Me.TexNombre5)
        Me.DisPuntaje.Controls.Add(Me.TexNombre6)
        Me.DisPuntaje.Controls.Add(Me.TexNombre7)
        Me.DisPuntaje.Controls.Add(Me.TexNombre8)
        Me.DisPuntaje.Controls.Add(Me.TexNombre9)
        Me.DisPuntaje.Controls.Add(Me.TexNombre10)
        Me.DisPuntaje.Controls.Add(Me.TexPuntaje1)
        Me.DisPuntaje.Controls.Add(Me.TexPuntaje2)
        Me.DisPuntaje.Controls.Add(Me.TexPuntaje3)
        Me.DisPuntaje.Controls.Add(Me.TexPuntaje4)
        Me.DisPuntaje.Controls.Add(Me.TexPuntaje5)
        Me.DisPuntaje.Controls.Add(Me.TexPuntaje6)
        Me.DisPuntaje.Controls.Add(Me.TexPuntaje7)
        Me.DisPuntaje.Controls.Add(Me.TexPuntaje8)
        Me.DisPuntaje.Controls.Add(Me.TexPuntaje9)
        Me.DisPuntaje.Controls.Add(Me.TexPuntaje10)
        Me.DisPuntaje.Controls.Add(Me.TexCredito1)
        Me.DisPuntaje.Controls.Add(Me.TexCredito2)
        Me.DisPuntaje.Controls.Add(Me.TexCredito3)
        Me.DisPuntaje.Controls.Add(Me.TexCredito4)
        Me.DisPuntaje.Controls.Add(Me.TexCredito5)
        Me.DisPuntaje.Controls.Add(Me.TexCredito6)
        Me.DisPuntaje.Controls.Add(Me.TexCredito7)
        Me.DisPuntaje.Controls.Add(Me.TexCredito8)
        Me.DisPuntaje.Controls.Add(Me.TexCredito9)
        Me.DisPuntaje.Controls.Add(Me.TexCredito10)
        Me.DisPuntaje.Controls.Add(Me.TexCreditoInicial1)
        Me.DisPuntaje.Controls.Add(Me.TexCreditoInicial2)
        Me.DisPuntaje.Controls.Add(Me.TexCreditoInicial3)
        Me.DisPuntaje.Controls.Add(Me.TexCreditoInicial4)
        Me.DisPuntaje.Controls.Add(Me.TexCreditoInicial5)
        Me.DisPuntaje.Controls.Add(Me.TexCreditoInicial6)
        Me.DisPuntaje.Controls.Add(Me.TexCreditoInicial7)
        Me.DisPuntaje.Controls.Add(Me.EtqJugadas)
        Me.DisPuntaje.Controls.Add(Me.EtqCreditoInicio)
        Me.DisPuntaje.Controls.Add(Me.EtqNombre)
        Me.DisPuntaje.Controls.Add(Me.EtqPuntaje)
        Me.DisPuntaje.Controls.Add(Me.EtqCredito)
        Me.DisPuntaje.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisPuntaje.ForeColor = System.Drawing.Color.White
        Me.DisPuntaje.Location = New System.Drawing.Point(16, 12)
        Me.DisPuntaje.Name = "DisPuntaje"
        Me.DisPuntaje.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisPuntaje.Size = New System.Drawing.Size(569, 289)
        Me.DisPuntaje.TabIndex = 1
        Me.DisPuntaje.TabStop = False
        Me.DisPuntaje.Text = "Mejores jugadores"
        '
        'TexJugadas10
        '
        Me.TexJugadas10.AcceptsReturn = True
        Me.TexJugadas10.BackColor = System.Drawing.SystemColors.Window
        Me.TexJugadas10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexJugadas10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexJugadas10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexJugadas10.Location = New System.Drawing.Point(392, 256)
        Me.TexJugadas10.MaxLength = 0
        Me.TexJugadas10.Name = "TexJugadas10"
        Me.TexJugadas10.ReadOnly = True
        Me.TexJugadas10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexJugadas10.Size = New System.Drawing.Size(65, 20)
        Me.TexJugadas10.TabIndex = 55
        Me.TexJugadas10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexJugadas9
        '
        Me.TexJugadas9.AcceptsReturn = True
        Me.TexJugadas9.BackColor = System.Drawing.SystemColors.Window
        Me.TexJugadas9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexJugadas9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexJugadas9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexJugadas9.Location = New System.Drawing.Point(392, 232)
        Me.TexJugadas9.MaxLength = 0
        Me.TexJugadas9.Name = "TexJugadas9"
        Me.TexJugadas9.ReadOnly = True
        Me.TexJugadas9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexJugadas9.Size = New System.Drawing.Size(65, 20)
        Me.TexJugadas9.TabIndex = 54
        Me.TexJugadas9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexJugadas8
        '
        Me.TexJugadas8.AcceptsReturn = True
        Me.TexJugadas8.BackColor = System.Drawing.SystemColors.Window
        Me.TexJugadas8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexJugadas8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexJugadas8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexJugadas8.Location = New System.Drawing.Point(392, 208)
        Me.TexJugadas8.MaxLength = 0
        Me.TexJugadas8.Name = "TexJugadas8"
        Me.TexJugadas8.ReadOnly = True
        Me.TexJugadas8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexJugadas8.Size = New System.Drawing.Size(65, 20)
        Me.TexJugadas8.TabIndex = 53
        Me.TexJugadas8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexJugadas7
        '
        Me.TexJugadas7.AcceptsReturn = True
        Me.TexJugadas7.BackColor = System.Drawing.SystemColors.Window
        Me.TexJugadas7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexJugadas7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexJugadas7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexJugadas7.Location = New System.Drawing.Point(392, 184)
        Me.TexJugadas7.MaxLength = 0
        Me.TexJugadas7.Name = "TexJugadas7"
        Me.TexJugadas7.ReadOnly = True
        Me.TexJugadas7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexJugadas7.Size = New System.Drawing.Size(65, 20)
        Me.TexJugadas7.TabIndex = 52
        Me.TexJugadas7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexJugadas6
        '
        Me.TexJugadas6.AcceptsReturn = True
        Me.TexJugadas6.BackColor = System.Drawing.SystemColors.Window
        Me.TexJugadas6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexJugadas6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexJugadas6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexJugadas6.Location = New System.Drawing.Point(392, 160)
        Me.TexJugadas6.MaxLength = 0
        Me.TexJugadas6.Name = "TexJugadas6"
        Me.TexJugadas6.ReadOnly = True
        Me.TexJugadas6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexJugadas6.Size = New System.Drawing.Size(65, 20)
        Me.TexJugadas6.TabIndex = 51
        Me.TexJugadas6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexJugadas5
        '
        Me.TexJugadas5.AcceptsReturn = True
        Me.TexJugadas5.BackColor = System.Drawing.SystemColors.Window
        Me.TexJugadas5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexJugadas5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexJugadas5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexJugadas5.Location = New System.Drawing.Point(392, 136)
        Me.TexJugadas5.MaxLength = 0
        Me.TexJugadas5.Name = "TexJugadas5"
        Me.TexJugadas5.ReadOnly = True
        Me.TexJugadas5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexJugadas5.Size = New System.Drawing.Size(65, 20)
        Me.TexJugadas5.TabIndex = 50
        Me.TexJugadas5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexJugadas4
        '
        Me.TexJugadas4.AcceptsReturn = True
        Me.TexJugadas4.BackColor = System.Drawing.SystemColors.Window
        Me.TexJugadas4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexJugadas4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexJugadas4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexJugadas4.Location = New System.Drawing.Point(392, 112)
        Me.TexJugadas4.MaxLength = 0
        Me.TexJugadas4.Name = "TexJugadas4"
        Me.TexJugadas4.ReadOnly = True
        Me.TexJugadas4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexJugadas4.Size = New System.Drawing.Size(65, 20)
        Me.TexJugadas4.TabIndex = 49
        Me.TexJugadas4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexJugadas3
        '
        Me.TexJugadas3.AcceptsReturn = True
        Me.TexJugadas3.BackColor = System.Drawing.SystemColors.Window
        Me.TexJugadas3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexJugadas3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexJugadas3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexJugadas3.Location = New System.Drawing.Point(392, 88)
        Me.TexJugadas3.MaxLength = 0
        Me.TexJugadas3.Name = "TexJugadas3"
        Me.TexJugadas3.ReadOnly = True
        Me.TexJugadas3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexJugadas3.Size = New System.Drawing.Size(65, 20)
        Me.TexJugadas3.TabIndex = 48
        Me.TexJugadas3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexJugadas2
        '
        Me.TexJugadas2.AcceptsReturn = True
        Me.TexJugadas2.BackColor = System.Drawing.SystemColors.Window
        Me.TexJugadas2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexJugadas2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexJugadas2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexJugadas2.Location = New System.Drawing.Point(392, 64)
        Me.TexJugadas2.MaxLength = 0
        Me.TexJugadas2.Name = "TexJugadas2"
        Me.TexJugadas2.ReadOnly = True
        Me.TexJugadas2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexJugadas2.Size = New System.Drawing.Size(65, 20)
        Me.TexJugadas2.TabIndex = 47
        Me.TexJugadas2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexJugadas1
        '
        Me.TexJugadas1.AcceptsReturn = True
        Me.TexJugadas1.BackColor = System.Drawing.SystemColors.Window
        Me.TexJugadas1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexJugadas1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexJugadas1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexJugadas1.Location = New System.Drawing.Point(392, 40)
        Me.TexJugadas1.MaxLength = 0
        Me.TexJugadas1.Name = "TexJugadas1"
        Me.TexJugadas1.ReadOnly = True
        Me.TexJugadas1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexJugadas1.Size = New System.Drawing.Size(65, 20)
        Me.TexJugadas1.TabIndex = 46
        Me.TexJugadas1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexCreditoInicial10
        '
        Me.TexCreditoInicial10.AcceptsReturn = True
        Me.TexCreditoInicial10.BackColor = System.Drawing.SystemColors.Window
        Me.TexCreditoInicial10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexCreditoInicial10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexCreditoInicial10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexCreditoInicial10.Location = New System.Drawing.Point(240, 256)
        Me.TexCreditoInicial10.MaxLength = 0
        Me.TexCreditoInicial10.Name = "TexCreditoInicial10"
        Me.TexCreditoInicial10.ReadOnly = True
        Me.TexCreditoInicial10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexCreditoInicial10.Size = New System.Drawing.Size(65, 20)
        Me.TexCreditoInicial10.TabIndex = 44
        Me.TexCreditoInicial10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexCreditoInicial9
        '
        Me.TexCreditoInicial9.AcceptsReturn = True
        Me.TexCreditoInicial9.BackColor = System.Drawing.SystemColors.Window
        Me.TexCreditoInicial9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexCreditoInicial9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexCreditoInicial9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexCreditoInicial9.Location = New System.Drawing.Point(240, 232)
        Me.TexCreditoInicial9.MaxLength = 0
        Me.TexCreditoInicial9.Name = "TexCreditoInicial9"
        Me.TexCreditoInicial9.ReadOnly = True
        Me.TexCreditoInicial9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexCreditoInicial9.Size = New System.Drawing.Size(65, 20)
        Me.TexCreditoInicial9.TabIndex = 43
        Me.TexCreditoInicial9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexCreditoInicial8
        '
        Me.TexCreditoInicial8.AcceptsReturn = True
        Me.TexCreditoInicial8.BackColor = System.Drawing.SystemColors.Window
        Me.TexCreditoInicial8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexCreditoInicial8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexCreditoInicial8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexCreditoInicial8.Location = New System.Drawing.Point(240, 208)
        Me.TexCreditoInicial8.MaxLength = 0
        Me.TexCreditoInicial8.Name = "TexCreditoInicial8"
        Me.TexCreditoInicial8.ReadOnly = True
        Me.TexCreditoInicial8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexCreditoInicial8.Size = New System.Drawing.Size(65, 20)
        Me.TexCreditoInicial8.TabIndex = 42
        Me.TexCreditoInicial8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexNombre1
        '
        Me.TexNombre1.AcceptsReturn = True
        Me.TexNombre1.BackColor = System.Drawing.SystemColors.Window
        Me.TexNombre1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexNombre1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexNombre1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexNombre1.Location = New System.Drawing.Point(8, 40)
        Me.TexNombre1.MaxLength = 0
        Me.TexNombre1.Name = "TexNombre1"
        Me.TexNombre1.ReadOnly = True
        Me.TexNombre1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexNombre1.Size = New System.Drawing.Size(217, 20)
        Me.TexNombre1.TabIndex = 38
        '
        'TexNombre2
        '
        Me.TexNombre2.AcceptsReturn = True
        Me.TexNombre2.BackColor = System.Drawing.SystemColors.Window
        Me.TexNombre2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexNombre2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexNombre2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexNombre2.Location = New System.Drawing.Point(8, 64)
        Me.TexNombre2.MaxLength = 0
        Me.TexNombre2.Name = "TexNombre2"
        Me.TexNombre2.ReadOnly = True
        Me.TexNombre2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexNombre2.Size = New System.Drawing.Size(217, 20)
        Me.TexNombre2.TabIndex = 37
        '
        'TexNombre3
        '
        Me.TexNombre3.AcceptsReturn = True
        Me.TexNombre3.BackColor = System.Drawing.SystemColors.Window
        Me.TexNombre3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexNombre3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexNombre3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexNombre3.Location = New System.Drawing.Point(8, 88)
        Me.TexNombre3.MaxLength = 0
        Me.TexNombre3.Name = "TexNombre3"
        Me.TexNombre3.ReadOnly = True
        Me.TexNombre3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexNombre3.Size = New System.Drawing.Size(217, 20)
        Me.TexNombre3.TabIndex = 36
        '
        'TexNombre4
        '
        Me.TexNombre4.AcceptsReturn = True
        Me.TexNombre4.BackColor = System.Drawing.SystemColors.Window
        Me.TexNombre4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexNombre4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexNombre4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexNombre4.Location = New System.Drawing.Point(8, 112)
        Me.TexNombre4.MaxLength = 0
        Me.TexNombre4.Name = "TexNombre4"
        Me.TexNombre4.ReadOnly = True
        Me.TexNombre4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexNombre4.Size = New System.Drawing.Size(217, 20)
        Me.TexNombre4.TabIndex = 35
        '
        'TexNombre5
        '
        Me.TexNombre5.AcceptsReturn = True
        Me.TexNombre5.BackColor = System.Drawing.SystemColors.Window
        Me.TexNombre5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexNombre5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexNombre5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexNombre5.Location = New System.Drawing.Point(8, 136)
        Me.TexNombre5.MaxLength = 0
        Me.TexNombre5.Name = "TexNombre5"
        Me.TexNombre5.ReadOnly = True
        Me.TexNombre5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexNombre5.Size = New System.Drawing.Size(217, 20)
        Me.TexNombre5.TabIndex = 34
        '
        'TexNombre6
        '
        Me.TexNombre6.AcceptsReturn = True
        Me.TexNombre6.BackColor = System.Drawing.SystemColors.Window
        Me.TexNombre6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexNombre6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexNombre6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexNombre6.Location = New System.Drawing.Point(8, 160)
        Me.TexNombre6.MaxLength = 0
        Me.TexNombre6.Name = "TexNombre6"
        Me.TexNombre6.ReadOnly = True
        Me.TexNombre6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexNombre6.Size = New System.Drawing.Size(217, 20)
        Me.TexNombre6.TabIndex = 33
        '
        'TexNombre7
        '
        Me.TexNombre7.AcceptsReturn = True
        Me.TexNombre7.BackColor = System.Drawing.SystemColors.Window
        Me.TexNombre7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexNombre7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexNombre7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexNombre7.Location = New System.Drawing.Point(8, 184)
        Me.TexNombre7.MaxLength = 0
        Me.TexNombre7.Name = "TexNombre7"
        Me.TexNombre7.ReadOnly = True
        Me.TexNombre7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexNombre7.Size = New System.Drawing.Size(217, 20)
        Me.TexNombre7.TabIndex = 32
        '
        'TexNombre8
        '
        Me.TexNombre8.AcceptsReturn = True
        Me.TexNombre8.BackColor = System.Drawing.SystemColors.Window
        Me.TexNombre8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexNombre8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexNombre8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexNombre8.Location = New System.Drawing.Point(8, 208)
        Me.TexNombre8.MaxLength = 0
        Me.TexNombre8.Name = "TexNombre8"
        Me.TexNombre8.ReadOnly = True
        Me.TexNombre8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexNombre8.Size = New System.Drawing.Size(217, 20)
        Me.TexNombre8.TabIndex = 31
        '
        'TexNombre9
        '
        Me.TexNombre9.AcceptsReturn = True
        Me.TexNombre9.BackColor = System.Drawing.SystemColors.Window
        Me.TexNombre9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexNombre9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexNombre9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexNombre9.Location = New System.Drawing.Point(8, 232)
        Me.TexNombre9.MaxLength = 0
        Me.TexNombre9.Name = "TexNombre9"
        Me.TexNombre9.ReadOnly = True
        Me.TexNombre9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexNombre9.Size = New System.Drawing.Size(217, 20)
        Me.TexNombre9.TabIndex = 30
        '
        'TexNombre10
        '
        Me.TexNombre10.AcceptsReturn = True
        Me.TexNombre10.BackColor = System.Drawing.SystemColors.Window
        Me.TexNombre10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexNombre10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexNombre10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexNombre10.Location = New System.Drawing.Point(8, 256)
        Me.TexNombre10.MaxLength = 0
        Me.TexNombre10.Name = "TexNombre10"
        Me.TexNombre10.ReadOnly = True
        Me.TexNombre10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexNombre10.Size = New System.Drawing.Size(217, 20)
        Me.TexNombre10.TabIndex = 29
        '
        'TexPuntaje1
        '
        Me.TexPuntaje1.AcceptsReturn = True
        Me.TexPuntaje1.BackColor = System.Drawing.SystemColors.Window
        Me.TexPuntaje1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexPuntaje1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexPuntaje1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexPuntaje1.Location = New System.Drawing.Point(464, 40)
        Me.TexPuntaje1.MaxLength = 0
        Me.TexPuntaje1.Name = "TexPuntaje1"
        Me.TexPuntaje1.ReadOnly = True
        Me.TexPuntaje1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexPuntaje1.Size = New System.Drawing.Size(89, 20)
        Me.TexPuntaje1.TabIndex = 28
        Me.TexPuntaje1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexPuntaje2
        '
        Me.TexPuntaje2.AcceptsReturn = True
        Me.TexPuntaje2.BackColor = System.Drawing.SystemColors.Window
        Me.TexPuntaje2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexPuntaje2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexPuntaje2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexPuntaje2.Location = New System.Drawing.Point(464, 64)
        Me.TexPuntaje2.MaxLength = 0
        Me.TexPuntaje2.Name = "TexPuntaje2"
        Me.TexPuntaje2.ReadOnly = True
        Me.TexPuntaje2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexPuntaje2.Size = New System.Drawing.Size(89, 20)
        Me.TexPuntaje2.TabIndex = 27
        Me.TexPuntaje2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexPuntaje3
        '
        Me.TexPuntaje3.AcceptsReturn = True
        Me.TexPuntaje3.BackColor = System.Drawing.SystemColors.Window
        Me.TexPuntaje3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexPuntaje3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexPuntaje3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexPuntaje3.Location = New System.Drawing.Point(464, 88)
        Me.TexPuntaje3.MaxLength = 0
        Me.TexPuntaje3.Name = "TexPuntaje3"
        Me.TexPuntaje3.ReadOnly = True
        Me.TexPuntaje3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexPuntaje3.Size = New System.Drawing.Size(89, 20)
        Me.TexPuntaje3.TabIndex = 26
        Me.TexPuntaje3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexPuntaje4
        '
        Me.TexPuntaje4.AcceptsReturn = True
        Me.TexPuntaje4.BackColor = System.Drawing.SystemColors.Window
        Me.TexPuntaje4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexPuntaje4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexPuntaje4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexPuntaje4.Location = New System.Drawing.Point(464, 112)
        Me.TexPuntaje4.MaxLength = 0
        Me.TexPuntaje4.Name = "TexPuntaje4"
        Me.TexPuntaje4.ReadOnly = True
        Me.TexPuntaje4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexPuntaje4.Size = New System.Drawing.Size(89, 20)
        Me.TexPuntaje4.TabIndex = 25
        Me.TexPuntaje4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexPuntaje5
        '
        Me.TexPuntaje5.AcceptsReturn = True
        Me.TexPuntaje5.BackColor = System.Drawing.SystemColors.Window
        Me.TexPuntaje5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexPuntaje5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexPuntaje5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexPuntaje5.Location = New System.Drawing.Point(464, 136)
        Me.TexPuntaje5.MaxLength = 0
        Me.TexPuntaje5.Name = "TexPuntaje5"
        Me.TexPuntaje5.ReadOnly = True
        Me.TexPuntaje5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexPuntaje5.Size = New System.Drawing.Size(89, 20)
        Me.TexPuntaje5.TabIndex = 24
        Me.TexPuntaje5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexPuntaje6
        '
        Me.TexPuntaje6.AcceptsReturn = True
        Me.TexPuntaje6.BackColor = System.Drawing.SystemColors.Window
        Me.TexPuntaje6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexPuntaje6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexPuntaje6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexPuntaje6.Location = New System.Drawing.Point(464, 160)
        Me.TexPuntaje6.MaxLength = 0
        Me.TexPuntaje6.Name = "TexPuntaje6"
        Me.TexPuntaje6.ReadOnly = True
        Me.TexPuntaje6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexPuntaje6.Size = New System.Drawing.Size(89, 20)
        Me.TexPuntaje6.TabIndex = 23
        Me.TexPuntaje6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexPuntaje7
        '
        Me.TexPuntaje7.AcceptsReturn = True
        Me.TexPuntaje7.BackColor = System.Drawing.SystemColors.Window
        Me.TexPuntaje7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexPuntaje7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexPuntaje7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexPuntaje7.Location = New System.Drawing.Point(464, 184)
        Me.TexPuntaje7.MaxLength = 0
        Me.TexPuntaje7.Name = "TexPuntaje7"
        Me.TexPuntaje7.ReadOnly = True
        Me.TexPuntaje7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexPuntaje7.Size = New System.Drawing.Size(89, 20)
        Me.TexPuntaje7.TabIndex = 22
        Me.TexPuntaje7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexPuntaje8
        '
        Me.TexPuntaje8.AcceptsReturn = True
        Me.TexPuntaje8.BackColor = System.Drawing.SystemColors.Window
        Me.TexPuntaje8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexPuntaje8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexPuntaje8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexPuntaje8.Location = New System.Drawing.Point(464, 208)
        Me.TexPuntaje8.MaxLength = 0
        Me.TexPuntaje8.Name = "TexPuntaje8"
        Me.TexPuntaje8.ReadOnly = True
        Me.TexPuntaje8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexPuntaje8.Size = New System.Drawing.Size(89, 20)
        Me.TexPuntaje8.TabIndex = 21
        Me.TexPuntaje8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexPuntaje9
        '
        Me.TexPuntaje9.AcceptsReturn = True
        Me.TexPuntaje9.BackColor = System.Drawing.SystemColors.Window
        Me.TexPuntaje9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexPuntaje9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexPuntaje9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexPuntaje9.Location = New System.Drawing.Point(464, 232)
        Me.TexPuntaje9.MaxLength = 0
        Me.TexPuntaje9.Name = "TexPuntaje9"
        Me.TexPuntaje9.ReadOnly = True
        Me.TexPuntaje9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexPuntaje9.Size = New System.Drawing.Size(89, 20)
        Me.TexPuntaje9.TabIndex = 20
        Me.TexPuntaje9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexPuntaje10
        '
        Me.TexPuntaje10.AcceptsReturn = True
        Me.TexPuntaje10.BackColor = System.Drawing.SystemColors.Window
        Me.TexPuntaje10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexPuntaje10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexPuntaje10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexPuntaje10.Location = New System.Drawing.Point(464, 256)
        Me.TexPuntaje10.MaxLength = 0
        Me.TexPuntaje10.Name = "TexPuntaje10"
        Me.TexPuntaje10.ReadOnly = True
        Me.TexPuntaje10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexPuntaje10.Size = New System.Drawing.Size(89, 20)
        Me.TexPuntaje10.TabIndex = 19
        Me.TexPuntaje10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexCredito1
        '
        Me.TexCredito1.AcceptsReturn = True
        Me.TexCredito1.BackColor = System.Drawing.SystemColors.Window
        Me.TexCredito1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexCredito1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexCredito1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexCredito1.Location = New System.Drawing.Point(320, 40)
        Me.TexCredito1.MaxLength = 0
        Me.TexCredito1.Name = "TexCredito1"
        Me.TexCredito1.ReadOnly = True
        Me.TexCredito1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexCredito1.Size = New System.Drawing.Size(65, 20)
        Me.TexCredito1.TabIndex = 18
        Me.TexCredito1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexCredito2
        '
        Me.TexCredito2.AcceptsReturn = True
        Me.TexCredito2.BackColor = System.Drawing.SystemColors.Window
        Me.TexCredito2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexCredito2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexCredito2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexCredito2.Location = New System.Drawing.Point(320, 64)
        Me.TexCredito2.MaxLength = 0
        Me.TexCredito2.Name = "TexCredito2"
        Me.TexCredito2.ReadOnly = True
        Me.TexCredito2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexCredito2.Size = New System.Drawing.Size(65, 20)
        Me.TexCredito2.TabIndex = 17
        Me.TexCredito2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexCredito3
        '
        Me.TexCredito3.AcceptsReturn = True
        Me.TexCredito3.BackColor = System.Drawing.SystemColors.Window
        Me.TexCredito3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexCredito3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexCredito3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexCredito3.Location = New System.Drawing.Point(320, 88)
        Me.TexCredito3.MaxLength = 0
        Me.TexCredito3.Name = "TexCredito3"
        Me.TexCredito3.ReadOnly = True
        Me.TexCredito3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexCredito3.Size = New System.Drawing.Size(65, 20)
        Me.TexCredito3.TabIndex = 16
        Me.TexCredito3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexCredito4
        '
        Me.TexCredito4.AcceptsReturn = True
        Me.TexCredito4.BackColor = System.Drawing.SystemColors.Window
        Me.TexCredito4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexCredito4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexCredito4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexCredito4.Location = New System.Drawing.Point(320, 112)
        Me.TexCredito4.MaxLength = 0
        Me.TexCredito4.Name = "TexCredito4"
        Me.TexCredito4.ReadOnly = True
        Me.TexCredito4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexCredito4.Size = New System.Drawing.Size(65, 20)
        Me.TexCredito4.TabIndex = 15
        Me.TexCredito4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexCredito5
        '
        Me.TexCredito5.AcceptsReturn = True
        Me.TexCredito5.BackColor = System.Drawing.SystemColors.Window
        Me.TexCredito5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexCredito5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexCredito5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexCredito5.Location = New System.Drawing.Point(320, 136)
        Me.TexCredito5.MaxLength = 0
        Me.TexCredito5.Name = "TexCredito5"
        Me.TexCredito5.ReadOnly = True
        Me.TexCredito5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexCredito5.Size = New System.Drawing.Size(65, 20)
        Me.TexCredito5.TabIndex = 14
        Me.TexCredito5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexCredito6
        '
        Me.TexCredito6.AcceptsReturn = True
        Me.TexCredito6.BackColor = System.Drawing.SystemColors.Window
        Me.TexCredito6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexCredito6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexCredito6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexCredito6.Location = New System.Drawing.Point(320, 160)
        Me.TexCredito6.MaxLength = 0
        Me.TexCredito6.Name = "TexCredito6"
        Me.TexCredito6.ReadOnly = True
        Me.TexCredito6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexCredito6.Size = New System.Drawing.Size(65, 20)
        Me.TexCredito6.TabIndex = 13
        Me.TexCredito6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexCredito7
        '
        Me.TexCredito7.AcceptsReturn = True
        Me.TexCredito7.BackColor = System.Drawing.SystemColors.Window
        Me.TexCredito7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexCredito7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexCredito7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexCredito7.Location = New System.Drawing.Point(320, 184)
        Me.TexCredito7.MaxLength = 0
        Me.TexCredito7.Name = "TexCredito7"
        Me.TexCredito7.ReadOnly = True
        Me.TexCredito7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexCredito7.Size = New System.Drawing.Size(65, 20)
        Me.TexCredito7.TabIndex = 12
        Me.TexCredito7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexCredito8
        '
        Me.TexCredito8.AcceptsReturn = True
        Me.TexCredito8.BackColor = System.Drawing.SystemColors.Window
        Me.TexCredito8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexCredito8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexCredito8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexCredito8.Location = New System.Drawing.Point(320, 208)
        Me.TexCredito8.MaxLength = 0
        Me.TexCredito8.Name = "TexCredito8"
        Me.TexCredito8.ReadOnly = True
        Me.TexCredito8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexCredito8.Size = New System.Drawing.Size(65, 20)
        Me.TexCredito8.TabIndex = 11
        Me.TexCredito8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexCredito9
        '
        Me.TexCredito9.AcceptsReturn = True
        Me.TexCredito9.BackColor = System.Drawing.SystemColors.Window
        Me.TexCredito9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexCredito9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexCredito9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexCredito9.Location = New System.Drawing.Point(320, 232)
        Me.TexCredito9.MaxLength = 0
        Me.TexCredito9.Name = "TexCredito9"
        Me.TexCredito9.ReadOnly = True
        Me.TexCredito9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexCredito9.Size = New System.Drawing.Size(65, 20)
        Me.TexCredito9.TabIndex = 10
        Me.TexCredito9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexCredito10
        '
        Me.TexCredito10.AcceptsReturn = True
        Me.TexCredito10.BackColor = System.Drawing.SystemColors.Window
        Me.TexCredito10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexCredito10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexCredito10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexCredito10.Location = New System.Drawing.Point(320, 256)
        Me.TexCredito10.MaxLength = 0
        Me.TexCredito10.Name = "TexCredito10"
        Me.TexCredito10.ReadOnly = True
        Me.TexCredito10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexCredito10.Size = New System.Drawing.Size(65, 20)
        Me.TexCredito10.TabIndex = 9
        Me.TexCredito10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexCreditoInicial1
        '
        Me.TexCreditoInicial1.AcceptsReturn = True
        Me.TexCreditoInicial1.BackColor = System.Drawing.SystemColors.Window
        Me.TexCreditoInicial1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexCreditoInicial1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexCreditoInicial1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexCreditoInicial1.Location = New System.Drawing.Point(240, 40)
        Me.TexCreditoInicial1.MaxLength = 0
        Me.TexCreditoInicial1.Name = "TexCreditoInicial1"
        Me.TexCreditoInicial1.ReadOnly = True
        Me.TexCreditoInicial1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexCreditoInicial1.Size = New System.Drawing.Size(65, 20)
        Me.TexCreditoInicial1.TabIndex = 8
        Me.TexCreditoInicial1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexCreditoInicial2
        '
        Me.TexCreditoInicial2.AcceptsReturn = True
        Me.TexCreditoInicial2.BackColor = System.Drawing.SystemColors.Window
        Me.TexCreditoInicial2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexCreditoInicial2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexCreditoInicial2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexCreditoInicial2.Location = New System.Drawing.Point(240, 64)
        Me.TexCreditoInicial2.MaxLength = 0
        Me.TexCreditoInicial2.Name = "TexCreditoInicial2"
        Me.TexCreditoInicial2.ReadOnly = True
        Me.TexCreditoInicial2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexCreditoInicial2.Size = New System.Drawing.Size(65, 20)
        Me.TexCreditoInicial2.TabIndex = 7
        Me.TexCreditoInicial2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexCreditoInicial3
        '
        Me.TexCreditoInicial3.AcceptsReturn = True
        Me.TexCreditoInicial3.BackColor = System.Drawing.SystemColors.Window
        Me.TexCreditoInicial3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexCreditoInicial3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexCreditoInicial3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexCreditoInicial3.Location = New System.Drawing.Point(240, 88)
        Me.TexCreditoInicial3.MaxLength = 0
        Me.TexCreditoInicial3.Name = "TexCreditoInicial3"
        Me.TexCreditoInicial3.ReadOnly = True
        Me.TexCreditoInicial3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexCreditoInicial3.Size = New System.Drawing.Size(65, 20)
        Me.TexCreditoInicial3.TabIndex = 6
        Me.TexCreditoInicial3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexCreditoInicial4
        '
        Me.TexCreditoInicial4.AcceptsReturn = True
        Me.TexCreditoInicial4.BackColor = System.Drawing.SystemColors.Window
        Me.TexCreditoInicial4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexCreditoInicial4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexCreditoInicial4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexCreditoInicial4.Location = New System.Drawing.Point(240, 112)
        Me.TexCreditoInicial4.MaxLength = 0
        Me.TexCreditoInicial4.Name = "TexCreditoInicial4"
        Me.TexCreditoInicial4.ReadOnly = True
        Me.TexCreditoInicial4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexCreditoInicial4.Size = New System.Drawing.Size(65, 20)
        Me.TexCreditoInicial4.TabIndex = 5
        Me.TexCreditoInicial4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexCreditoInicial5
        '
        Me.TexCreditoInicial5.AcceptsReturn = True
        Me.TexCreditoInicial5.BackColor = System.Drawing.SystemColors.Window
        Me.TexCreditoInicial5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexCreditoInicial5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexCreditoInicial5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexCreditoInicial5.Location = New System.Drawing.Point(240, 136)
        Me.TexCreditoInicial5.MaxLength = 0
        Me.TexCreditoInicial5.Name = "TexCreditoInicial5"
        Me.TexCreditoInicial5.ReadOnly = True
        Me.TexCreditoInicial5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexCreditoInicial5.Size = New System.Drawing.Size(65, 20)
        Me.TexCreditoInicial5.TabIndex = 4
        Me.TexCreditoInicial5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexCreditoInicial6
        '
        Me.TexCreditoInicial6.AcceptsReturn = True
        Me.TexCreditoInicial6.BackColor = System.Drawing.SystemColors.Window
        Me.TexCreditoInicial6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexCreditoInicial6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexCreditoInicial6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexCreditoInicial6.Location = New System.Drawing.Point(240, 160)
        Me.TexCreditoInicial6.MaxLength = 0
        Me.TexCreditoInicial6.Name = "TexCreditoInicial6"
        Me.TexCreditoInicial6.ReadOnly = True
        Me.TexCreditoInicial6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexCreditoInicial6.Size = New System.Drawing.Size(65, 20)
        Me.TexCreditoInicial6.TabIndex = 3
        Me.TexCreditoInicial6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TexCreditoInicial7
        '
        Me.TexCreditoInicial7.AcceptsReturn = True
        Me.TexCreditoInicial7.BackColor = System.Drawing.SystemColors.Window
        Me.TexCreditoInicial7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexCreditoInicial7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexCreditoInicial7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexCreditoInicial7.Location = New System.Drawing.Point(240, 184)
        Me.TexCreditoInicial7.MaxLength = 0
        Me.TexCreditoInicial7.Name = "TexCreditoInicial7"
        Me.TexCreditoInicial7.ReadOnly = True
        Me.TexCreditoInicial7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexCreditoInicial7.Size = New System.Drawing.Size(65, 20)
        Me.TexCreditoInicial7.TabIndex = 2
        Me.TexCreditoInicial7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'EtqJugadas
        '
        Me.EtqJugadas.AutoSize = True
        Me.EtqJugadas.BackColor = System.Drawing.Color.Transparent
        Me.EtqJugadas.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtqJugadas.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtqJugadas.ForeColor = System.Drawing.Color.White
        Me.EtqJugadas.Location = New System.Drawing.Point(400, 24)
        Me.EtqJugadas.Name = "EtqJugadas"
        Me.EtqJugadas.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtqJugadas.Size = New System.Drawing.Size(48, 14)
        Me.EtqJugadas.TabIndex = 56
        Me.EtqJugadas.Text = "Jugadas"
        '
        'EtqCreditoInicio
        '
        Me.EtqCreditoInicio.AutoSize = True
        Me.EtqCreditoInicio.BackColor = System.Drawing.Color.Transparent
        Me.EtqCreditoInicio.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtqCreditoInicio.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtqCreditoInicio.ForeColor = System.Drawing.Color.White
        Me.EtqCreditoInicio.Location = New System.Drawing.Point(240, 24)
        Me.EtqCreditoInicio.Name = "EtqCreditoInicio"
        Me.EtqCreditoInicio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtqCreditoInicio.Size = New System.Drawing.Size(70, 14)
        Me.EtqCreditoInicio.TabIndex = 45
        Me.EtqCreditoInicio.Text = "Crédito inicial"
        '
        'EtqNombre
        '
        Me.EtqNombre.AutoSize = True
        Me.EtqNombre.BackColor = System.Drawing.Color.Transparent
        Me.EtqNombre.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtqNombre.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtqNombre.ForeColor = System.Drawing.Color.White
        Me.EtqNombre.Location = New System.Drawing.Point(112, 24)
        Me.EtqNombre.Name = "EtqNombre"
        Me.EtqNombre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtqNombre.Size = New System.Drawing.Size(44, 14)
        Me.EtqNombre.TabIndex = 41
        Me.EtqNombre.Text = "Nombre"
        '
        'EtqPuntaje
        '
        Me.EtqPuntaje.AutoSize = True
        Me.EtqPuntaje.BackColor = System.Drawing.Color.Transparent
        Me.EtqPuntaje.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtqPuntaje.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtqPuntaje.ForeColor = System.Drawing.Color.White
        Me.EtqPuntaje.Location = New System.Drawing.Point(488, 24)
        Me.EtqPuntaje.Name = "EtqPuntaje"
        Me.EtqPuntaje.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtqPuntaje.Size = New System.Drawing.Size(48, 14)
        Me.EtqPuntaje.TabIndex = 40
        Me.EtqPuntaje.Text = "Puntaje"
        '
        'EtqCredito
        '
        Me.EtqCredito.AutoSize = True
        Me.EtqCredito.BackColor = System.Drawing.Color.Transparent
        Me.EtqCredito.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtqCredito.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtqCredito.ForeColor = System.Drawing.Color.White
        Me.EtqCredito.Location = New System.Drawing.Point(320, 24)
        Me.EtqCredito.Name = "EtqCredito"
        Me.EtqCredito.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtqCredito.Size = New System.Drawing.Size(64, 14)
        Me.EtqCredito.TabIndex = 39
        Me.EtqCredito.Text = "Crédito final"
        '
        'BtnReestablecer
        '
        Me.BtnReestablecer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnReestablecer.BackColor = System.Drawing.SystemColors.Control
        Me.BtnReestablecer.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnReestablecer.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReestablecer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnReestablecer.Location = New System.Drawing.Point(448, 318)
        Me.BtnReestablecer.Name = "BtnReestablecer"
        Me.BtnReestablecer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnReestablecer.Size = New System.Drawing.Size(137, 33)
        Me.BtnReestablecer.TabIndex = 0
        Me.BtnReestablecer.Text = "&Reestablecer valores"
        Me.BtnReestablecer.UseVisualStyleBackColor = False
        '
        'Puntaje
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(600, 368)
        Me.Controls.Add(Me.DisPuntaje)
        Me.Controls.Add(Me.BtnReestablecer)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(4, 30)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Puntaje"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mejores jugadores"
        Me.DisPuntaje.ResumeLayout(False)
        Me.DisPuntaje.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
