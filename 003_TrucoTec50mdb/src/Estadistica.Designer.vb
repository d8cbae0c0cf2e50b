<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Estadistica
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

    Public WithEvents TexComentarioMentira As System.Windows.Forms.TextBox
    Public WithEvents TexMentira As System.Windows.Forms.TextBox
    Public WithEvents TexComentarioPromedio As System.Windows.Forms.TextBox
    Public WithEvents TexPromedio As System.Windows.Forms.TextBox
    Public WithEvents TexComentarioGanado As System.Windows.Forms.TextBox
    Public WithEvents TexGanado As System.Windows.Forms.TextBox
    Public WithEvents TexComentarioJugado As System.Windows.Forms.TextBox
    Public WithEvents TexJugado As System.Windows.Forms.TextBox
    Public WithEvents TexTanto As System.Windows.Forms.TextBox
    Public WithEvents EqtHistorial As System.Windows.Forms.Label
    Public WithEvents EqtMentira As System.Windows.Forms.Label
    Public WithEvents EqtDecision As System.Windows.Forms.Label
    Public WithEvents EqtPromedio As System.Windows.Forms.Label
    Public WithEvents EqtGanados As System.Windows.Forms.Label
    Public WithEvents EqtJugado As System.Windows.Forms.Label
    Public WithEvents BtnAceptar As System.Windows.Forms.Button
    Public WithEvents EqtTanto As System.Windows.Forms.Label

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TexComentarioMentira = New System.Windows.Forms.TextBox()
        Me.TexMentira = New System.Windows.Forms.TextBox()
        Me.TexComentarioPromedio = New System.Windows.Forms.TextBox()
        Me.TexPromedio = New System.Windows.Forms.TextBox()
        Me.TexComentarioGanado = New System.Windows.Forms.TextBox()
        Me.TexGanado = New System.Windows.Forms.TextBox()
        Me.TexComentarioJugado = New System.Windows.Forms.TextBox()
        Me.TexJugado = New System.Windows.Forms.TextBox()
        Me.TexTanto = New System.Windows.Forms.TextBox()
        Me.EqtHistorial = New System.Windows.Forms.Label()
        Me.EqtMentira = New System.Windows.Forms.Label()
        Me.EqtDecision = New System.Windows.Forms.Label()
        Me.EqtPromedio = New System.Windows.Forms.Label()
        Me.EqtGanados = New System.Windows.Forms.Label()
        Me.EqtJugado = New System.Windows.Forms.Label()
        Me.EqtTanto = New System.Windows.Forms.Label()
        Me.BtnAceptar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TexComentarioMentira
        '
        Me.TexComentarioMentira.AcceptsReturn = True
        Me.TexComentarioMentira.BackColor = System.Drawing.SystemColors.Control
        Me.TexComentarioMentira.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexComentarioMentira.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexComentarioMentira.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexComentarioMentira.Location = New System.Drawing.Point(310, 152)
        Me.TexComentarioMentira.MaxLength = 0
        Me.TexComentarioMentira.Name = "TexComentarioMentira"
        Me.TexComentarioMentira.ReadOnly = True
        Me.TexComentarioMentira.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexComentarioMentira.Size = New System.Drawing.Size(283, 20)
        Me.TexComentarioMentira.TabIndex = 14
        '
        'TexMentira
        '
        Me.TexMentira.AcceptsReturn = True
        Me.TexMentira.BackColor = System.Drawing.SystemColors.Control
        Me.TexMentira.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexMentira.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexMentira.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexMentira.Location = New System.Drawing.Point(206, 152)
        Me.TexMentira.MaxLength = 0
        Me.TexMentira.Name = "TexMentira"
        Me.TexMentira.ReadOnly = True
        Me.TexMentira.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexMentira.Size = New System.Drawing.Size(89, 20)
        Me.TexMentira.TabIndex = 13
        Me.TexMentira.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TexComentarioPromedio
        '
        Me.TexComentarioPromedio.AcceptsReturn = True
        Me.TexComentarioPromedio.BackColor = System.Drawing.SystemColors.Control
        Me.TexComentarioPromedio.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexComentarioPromedio.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexComentarioPromedio.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexComentarioPromedio.Location = New System.Drawing.Point(310, 184)
        Me.TexComentarioPromedio.MaxLength = 0
        Me.TexComentarioPromedio.Name = "TexComentarioPromedio"
        Me.TexComentarioPromedio.ReadOnly = True
        Me.TexComentarioPromedio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexComentarioPromedio.Size = New System.Drawing.Size(283, 20)
        Me.TexComentarioPromedio.TabIndex = 10
        '
        'TexPromedio
        '
        Me.TexPromedio.AcceptsReturn = True
        Me.TexPromedio.BackColor = System.Drawing.SystemColors.Control
        Me.TexPromedio.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexPromedio.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexPromedio.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexPromedio.Location = New System.Drawing.Point(206, 184)
        Me.TexPromedio.MaxLength = 0
        Me.TexPromedio.Name = "TexPromedio"
        Me.TexPromedio.ReadOnly = True
        Me.TexPromedio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexPromedio.Size = New System.Drawing.Size(89, 20)
        Me.TexPromedio.TabIndex = 9
        Me.TexPromedio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TexComentarioGanado
        '
        Me.TexComentarioGanado.AcceptsReturn = True
        Me.TexComentarioGanado.BackColor = System.Drawing.SystemColors.Control
        Me.TexComentarioGanado.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexComentarioGanado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexComentarioGanado.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexComentarioGanado.Location = New System.Drawing.Point(310, 120)
        Me.TexComentarioGanado.MaxLength = 0
        Me.TexComentarioGanado.Name = "TexComentarioGanado"
        Me.TexComentarioGanado.ReadOnly = True
        Me.TexComentarioGanado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexComentarioGanado.Size = New System.Drawing.Size(283, 20)
        Me.TexComentarioGanado.TabIndex = 7
        '
        'TexGanado
        '
        Me.TexGanado.AcceptsReturn = True
        Me.TexGanado.BackColor = System.Drawing.SystemColors.Control
        Me.TexGanado.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexGanado.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexGanado.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexGanado.Location = New System.Drawing.Point(206, 120)
        Me.TexGanado.MaxLength = 0
        Me.TexGanado.Name = "TexGanado"
        Me.TexGanado.ReadOnly = True
        Me.TexGanado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexGanado.Size = New System.Drawing.Size(89, 20)
        Me.TexGanado.TabIndex = 6
        Me.TexGanado.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TexComentarioJugado
        '
        Me.TexComentarioJugado.AcceptsReturn = True
        Me.TexComentarioJugado.BackColor = System.Drawing.SystemColors.Control
        Me.TexComentarioJugado.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexComentarioJugado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexComentarioJugado.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexComentarioJugado.Location = New System.Drawing.Point(310, 88)
        Me.TexComentarioJugado.MaxLength = 0
        Me.TexComentarioJugado.Name = "TexComentarioJugado"
        Me.TexComentarioJugado.ReadOnly = True
        Me.TexComentarioJugado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexComentarioJugado.Size = New System.Drawing.Size(283, 20)
        Me.TexComentarioJugado.TabIndex = 4
        '
        'TexJugado
        '
        Me.TexJugado.AcceptsReturn = True
        Me.TexJugado.BackColor = System.Drawing.SystemColors.Control
        Me.TexJugado.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexJugado.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexJugado.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexJugado.Location = New System.Drawing.Point(206, 88)
        Me.TexJugado.MaxLength = 0
        Me.TexJugado.Name = "TexJugado"
        Me.TexJugado.ReadOnly = True
        Me.TexJugado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexJugado.Size = New System.Drawing.Size(89, 20)
        Me.TexJugado.TabIndex = 3
        Me.TexJugado.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TexTanto
        '
        Me.TexTanto.AcceptsReturn = True
        Me.TexTanto.BackColor = System.Drawing.SystemColors.Control
        Me.TexTanto.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TexTanto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexTanto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TexTanto.Location = New System.Drawing.Point(206, 56)
        Me.TexTanto.MaxLength = 0
        Me.TexTanto.Name = "TexTanto"
        Me.TexTanto.ReadOnly = True
        Me.TexTanto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexTanto.Size = New System.Drawing.Size(89, 20)
        Me.TexTanto.TabIndex = 1
        Me.TexTanto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EqtHistorial
        '
        Me.EqtHistorial.AutoSize = True
        Me.EqtHistorial.BackColor = System.Drawing.Color.Transparent
        Me.EqtHistorial.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtHistorial.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtHistorial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtHistorial.Location = New System.Drawing.Point(16, 24)
        Me.EqtHistorial.Name = "EqtHistorial"
        Me.EqtHistorial.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtHistorial.Size = New System.Drawing.Size(186, 16)
        Me.EqtHistorial.TabIndex = 15
        Me.EqtHistorial.Text = "Historial del canto cantado :"
        '
        'EqtMentira
        '
        Me.EqtMentira.AutoSize = True
        Me.EqtMentira.BackColor = System.Drawing.Color.Transparent
        Me.EqtMentira.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtMentira.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtMentira.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtMentira.Location = New System.Drawing.Point(16, 152)
        Me.EqtMentira.Name = "EqtMentira"
        Me.EqtMentira.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtMentira.Size = New System.Drawing.Size(185, 14)
        Me.EqtMentira.TabIndex = 12
        Me.EqtMentira.Text = "% cantos erroneos/mentirosos :"
        '
        'EqtDecision
        '
        Me.EqtDecision.AutoSize = True
        Me.EqtDecision.BackColor = System.Drawing.Color.Transparent
        Me.EqtDecision.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtDecision.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtDecision.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtDecision.Location = New System.Drawing.Point(104, 224)
        Me.EqtDecision.Name = "EqtDecision"
        Me.EqtDecision.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtDecision.Size = New System.Drawing.Size(346, 16)
        Me.EqtDecision.TabIndex = 11
        Me.EqtDecision.Text = "Teniendo en cuenta mis ""recuerdos"" mi decisión es.."
        Me.EqtDecision.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'EqtPromedio
        '
        Me.EqtPromedio.AutoSize = True
        Me.EqtPromedio.BackColor = System.Drawing.Color.Transparent
        Me.EqtPromedio.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtPromedio.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtPromedio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtPromedio.Location = New System.Drawing.Point(16, 184)
        Me.EqtPromedio.Name = "EqtPromedio"
        Me.EqtPromedio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtPromedio.Size = New System.Drawing.Size(118, 14)
        Me.EqtPromedio.TabIndex = 8
        Me.EqtPromedio.Text = "Promedio del tanto :"
        '
        'EqtGanados
        '
        Me.EqtGanados.AutoSize = True
        Me.EqtGanados.BackColor = System.Drawing.Color.Transparent
        Me.EqtGanados.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtGanados.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtGanados.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtGanados.Location = New System.Drawing.Point(16, 120)
        Me.EqtGanados.Name = "EqtGanados"
        Me.EqtGanados.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtGanados.Size = New System.Drawing.Size(127, 14)
        Me.EqtGanados.TabIndex = 5
        Me.EqtGanados.Text = "% de tantos ganados :"
        '
        'EqtJugado
        '
        Me.EqtJugado.AutoSize = True
        Me.EqtJugado.BackColor = System.Drawing.Color.Transparent
        Me.EqtJugado.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtJugado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtJugado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtJugado.Location = New System.Drawing.Point(16, 88)
        Me.EqtJugado.Name = "EqtJugado"
        Me.EqtJugado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtJugado.Size = New System.Drawing.Size(108, 14)
        Me.EqtJugado.TabIndex = 2
        Me.EqtJugado.Text = "Cantidad jugados :"
        '
        'EqtTanto
        '
        Me.EqtTanto.AutoSize = True
        Me.EqtTanto.BackColor = System.Drawing.Color.Transparent
        Me.EqtTanto.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtTanto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtTanto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtTanto.Location = New System.Drawing.Point(16, 56)
        Me.EqtTanto.Name = "EqtTanto"
        Me.EqtTanto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtTanto.Size = New System.Drawing.Size(111, 14)
        Me.EqtTanto.TabIndex = 0
        Me.EqtTanto.Text = "Tanto en cuestión :"
        '
        'BtnAceptar
        '
        Me.BtnAceptar.BackColor = System.Drawing.SystemColors.Control
        Me.BtnAceptar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnAceptar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAceptar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnAceptar.Location = New System.Drawing.Point(248, 260)
        Me.BtnAceptar.Name = "BtnAceptar"
        Me.BtnAceptar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnAceptar.Size = New System.Drawing.Size(97, 25)
        Me.BtnAceptar.TabIndex = 0
        Me.BtnAceptar.Text = "&Aceptar"
        Me.BtnAceptar.UseVisualStyleBackColor = False
        '
        'Estadistica
        '
        Me.AcceptButton = Me.BtnAceptar
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(609, 297)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtnAceptar)
        Me.Controls.Add(Me.TexComentarioMentira)
        Me.Controls.Add(Me.TexMentira)
        Me.Controls.Add(Me.TexComentarioPromedio)
        Me.Controls.Add(Me.TexPromedio)
        Me.Controls.Add(Me.TexComentarioGanado)
        Me.Controls.Add(Me.TexGanado)
        Me.Controls.Add(Me.TexComentarioJugado)
        Me.Controls.Add(Me.TexJugado)
        Me.Controls.Add(Me.TexTanto)
        Me.Controls.Add(Me.EqtHistorial)
        Me.Controls.Add(Me.EqtMentira)
        Me.Controls.Add(Me.EqtDecision)
        Me.Controls.Add(Me.EqtPromedio)
        Me.Controls.Add(Me.EqtGanados)
        Me.Controls.Add(Me.EqtJugado)
        Me.Controls.Add(Me.EqtTanto)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Estadistica"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mis ""recuerdos"" estadísticos - TrucoTec 2011"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
