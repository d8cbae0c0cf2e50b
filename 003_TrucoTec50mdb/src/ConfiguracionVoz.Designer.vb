<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfiguracionVoz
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

    Public WithEvents OpnConfiguracion As System.Windows.Forms.RadioButton
    Public WithEvents OpnDefecto As System.Windows.Forms.RadioButton
    Public WithEvents BtnGrabar As System.Windows.Forms.Button
    Public WithEvents BtnDetener As System.Windows.Forms.Button
    Public WithEvents EqtEstado As System.Windows.Forms.Label
    Public WithEvents DisMultimedia As System.Windows.Forms.GroupBox
    Public WithEvents BtnRestablecer As System.Windows.Forms.Button
    Public WithEvents BtnAceptar As System.Windows.Forms.Button
    Public WithEvents EqtTrabajo2 As System.Windows.Forms.Label
    Public WithEvents EqtTrabajo As System.Windows.Forms.Label
    Public WithEvents DisTrabajo As System.Windows.Forms.GroupBox
    Public WithEvents OpnMentira As System.Windows.Forms.RadioButton
    Public WithEvents OpnEhh As System.Windows.Forms.RadioButton
    Public WithEvents OpnPerderMano As System.Windows.Forms.RadioButton
    Public WithEvents OpnPerderPartido As System.Windows.Forms.RadioButton
    Public WithEvents OpnGanarPartido As System.Windows.Forms.RadioButton
    Public WithEvents OpnGanarMano As System.Windows.Forms.RadioButton
    Public WithEvents OpnNoquiero As System.Windows.Forms.RadioButton
    Public WithEvents OpnQuiero As System.Windows.Forms.RadioButton
    Public WithEvents OpnVale4 As System.Windows.Forms.RadioButton
    Public WithEvents OpnRetruco As System.Windows.Forms.RadioButton
    Public WithEvents OpnTruco As System.Windows.Forms.RadioButton
    Public WithEvents OpnContraFlor As System.Windows.Forms.RadioButton
    Public WithEvents OpnFlorJuego As System.Windows.Forms.RadioButton
    Public WithEvents OpnFlorAchico As System.Windows.Forms.RadioButton
    Public WithEvents OpnFlor As System.Windows.Forms.RadioButton
    Public WithEvents OpnFaltaenvido As System.Windows.Forms.RadioButton
    Public WithEvents OpnRealEnvido As System.Windows.Forms.RadioButton
    Public WithEvents OpnEnvido As System.Windows.Forms.RadioButton
    Public WithEvents DisConfiguracion As System.Windows.Forms.GroupBox
    Public WithEvents OpnFlorcita As System.Windows.Forms.RadioButton
    Public WithEvents OpnEnvidito As System.Windows.Forms.RadioButton
    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConfiguracionVoz))
        Me.OpnConfiguracion = New System.Windows.Forms.RadioButton()
        Me.OpnDefecto = New System.Windows.Forms.RadioButton()
        Me.DisConfiguracion = New System.Windows.Forms.GroupBox()
        Me.OpnFlorcita = New System.Windows.Forms.RadioButton()
        Me.OpnEnvidito = New System.Windows.Forms.RadioButton()
        Me.DisMultimedia = New System.Windows.Forms.GroupBox()
        Me.BtnGrabar = New System.Windows.Forms.Button()
        Me.BtnDetener = New System.Windows.Forms.Button()
        Me.EqtEstado = New System.Windows.Forms.Label()
        Me.BtnRestablecer = New System.Windows.Forms.Button()
        Me.BtnAceptar = New System.Windows.Forms.Button()
        Me.DisTrabajo = New System.Windows.Forms.GroupBox()
        Me.EqtTrabajo2 = New System.Windows.Forms.Label()
        Me.EqtTrabajo = New System.Windows.Forms.Label()
        Me.OpnMentira = New System.Windows.Forms.RadioButton()
        Me.OpnEhh = New System.Windows.Forms.RadioButton()
        Me.OpnPerderMano = New System.Windows.Forms.RadioButton()
        Me.OpnPerderPartido = New System.Windows.Forms.RadioButton()
        Me.OpnGanarPartido = New System.Windows.Forms.RadioButton()
        Me.OpnGanarMano = New System.Windows.Forms.RadioButton()
        Me.OpnNoquiero = New System.Windows.Forms.RadioButton()
        Me.OpnQuiero = New System.Windows.Forms.RadioButton()
        Me.OpnVale4 = New System.Windows.Forms.RadioButton()
        Me.OpnRetruco = New System.Windows.Forms.RadioButton()
        Me.OpnTruco = New System.Windows.Forms.RadioButton()
        Me.OpnContraFlor = New System.Windows.Forms.RadioButton()
        Me.OpnFlorJuego = New System.Windows.Forms.RadioButton()
        Me.OpnFlorAchico = New System.Windows.Forms.RadioButton()
        Me.OpnFlor = New System.Windows.Forms.RadioButton()
        Me.OpnFaltaenvido = New System.Windows.Forms.RadioButton()
        Me.OpnRealEnvido = New System.Windows.Forms.RadioButton()
        Me.OpnEnvido = New System.Windows.Forms.RadioButton()
        Me.DisConfiguracion.SuspendLayout()
        Me.DisMultimedia.SuspendLayout()
        Me.DisTrabajo.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpnConfiguracion
        '
        Me.OpnConfiguracion.BackColor = System.Drawing.Color.Transparent
        Me.OpnConfiguracion.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpnConfiguracion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpnConfiguracion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpnConfiguracion.Location = New System.Drawing.Point(188, 6)
        Me.OpnConfiguracion.Name = "OpnConfiguracion"
        Me.OpnConfiguracion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpnConfiguracion.Size = New System.Drawing.Size(173, 20)
        Me.OpnConfiguracion.TabIndex = 48
        Me.OpnConfiguracion.TabStop = True
        Me.OpnConfiguracion.Text = "Sonido por configuración"
        Me.OpnConfiguracion.UseVisualStyleBackColor = False
        '
        'OpnDefecto
        '
        Me.OpnDefecto.BackColor = System.Drawing.Color.Transparent
        Me.OpnDefecto.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpnDefecto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpnDefecto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpnDefecto.Location = New System.Drawing.Point(8, 6)
        Me.OpnDefecto.Name = "OpnDefecto"
        Me.OpnDefecto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpnDefecto.Size = New System.Drawing.Size(161, 18)
        Me.OpnDefecto.TabIndex = 47
        Me.OpnDefecto.TabStop = True
        Me.OpnDefecto.Text = "Sonido predeterminado"
        Me.OpnDefecto.UseVisualStyleBackColor = False
        '
        'DisConfiguracion
        '
        Me.DisConfiguracion.BackColor = System.Drawing.Color.Transparent
        Me.DisConfiguracion.Controls.Add(Me.OpnFlorcita)
        Me.DisConfiguracion.Controls.Add(Me.OpnEnvidito)
        Me.DisConfiguracion.Controls.Add(Me.DisMultimedia)
        Me.DisConfiguracion.Controls.Add(Me.BtnRestablecer)
        Me.DisConfiguracion.Controls.Add(Me.BtnAceptar)
        Me.DisConfiguracion.Controls.Add(Me.DisTrabajo)
        Me.DisConfiguracion.Controls.Add(Me.OpnMentira)
        Me.DisConfiguracion.Controls.Add(Me.OpnEhh)
        Me.DisConfiguracion.Controls.Add(Me.OpnPerderMano)
        Me.DisConfiguracion.Controls.Add(Me.OpnPerderPartido)
        Me.DisConfiguracion.Controls.Add(Me.OpnGanarPartido)
        Me.DisConfiguracion.Controls.Add(Me.OpnGanarMano)
        Me.DisConfiguracion.Controls.Add(Me.OpnNoquiero)
        Me.DisConfiguracion.Controls.Add(Me.OpnQuiero)
        Me.DisConfiguracion.Controls.Add(Me.OpnVale4)
        Me.DisConfiguracion.Controls.Add(Me.OpnRetruco)
        Me.DisConfiguracion.Controls.Add(Me.OpnTruco)
        Me.DisConfiguracion.Controls.Add(Me.OpnContraFlor)
        Me.DisConfiguracion.Controls.Add(Me.OpnFlorJuego)
        Me.DisConfiguracion.Controls.Add(Me.OpnFlorAchico)
        Me.DisConfiguracion.Controls.Add(Me.OpnFlor)
        Me.DisConfiguracion.Controls.Add(Me.OpnFaltaenvido)
        Me.DisConfiguracion.Controls.Add(Me.OpnRealEnvido)
        Me.DisConfiguracion.Controls.Add(Me.OpnEnvido)
        Me.DisConfiguracion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisConfiguracion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisConfiguracion.Location = New System.Drawing.Point(8, 32)
        Me.DisConfiguracion.Name = "DisConfiguracion"
        Me.DisConfiguracion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisConfiguracion.Size = New System.Drawing.Size(529, 309)
        Me.DisConfiguracion.TabIndex = 18
        Me.DisConfiguracion.TabStop = False
        Me.DisConfiguracion.Text = "Sonido por configuración"
        '
        'OpnFlorcita
        '
        Me.OpnFlorcita.BackColor = System.Drawing.Color.Transparent
        Me.OpnFlorcita.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpnFlorcita.Enabled = False
        Me.OpnFlorcita.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpnFlorcita.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpnFlorcita.Location = New System.Drawing.Point(16, 183)
        Me.OpnFlorcita.Name = "OpnFlorcita"
        Me.OpnFlorcita.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpnFlorcita.Size = New System.Drawing.Size(111, 20)
        Me.OpnFlorcita.TabIndex = 46
        Me.OpnFlorcita.TabStop = True
        Me.OpnFlorcita.Text = "Florcita"
        Me.OpnFlorcita.UseVisualStyleBackColor = False
        '
        'OpnEnvidito
        '
        Me.OpnEnvidito.BackColor = System.Drawing.Color.Transparent
        Me.OpnEnvidito.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpnEnvidito.Enabled = False
        Me.OpnEnvidito.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpnEnvidito.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpnEnvidito.Location = New System.Drawing.Point(16, 86)
        Me.OpnEnvidito.Name = "OpnEnvidito"
        Me.OpnEnvidito.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpnEnvidito.Size = New System.Drawing.Size(111, 20)
        Me.OpnEnvidito.TabIndex = 45
        Me.OpnEnvidito.TabStop = True
        Me.OpnEnvidito.Text = "Envidito"
        Me.OpnEnvidito.UseVisualStyleBackColor = False
        '
        'DisMultimedia
        '
        Me.DisMultimedia.BackColor = System.Drawing.Color.Transparent
        Me.DisMultimedia.Controls.Add(Me.BtnGrabar)
        Me.DisMultimedia.Controls.Add(Me.BtnDetener)
        Me.DisMultimedia.Controls.Add(Me.EqtEstado)
        Me.DisMultimedia.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisMultimedia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisMultimedia.Location = New System.Drawing.Point(16, 16)
        Me.DisMultimedia.Name = "DisMultimedia"
        Me.DisMultimedia.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisMultimedia.Size = New System.Drawing.Size(241, 41)
        Me.DisMultimedia.TabIndex = 43
        Me.DisMultimedia.TabStop = False
        '
        'BtnGrabar
        '
        Me.BtnGrabar.BackColor = System.Drawing.SystemColors.Control
        Me.BtnGrabar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnGrabar.Enabled = False
        Me.BtnGrabar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGrabar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnGrabar.Location = New System.Drawing.Point(16, 12)
        Me.BtnGrabar.Name = "BtnGrabar"
        Me.BtnGrabar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnGrabar.Size = New System.Drawing.Size(65, 25)
        Me.BtnGrabar.TabIndex = 45
        Me.BtnGrabar.Text = "&Grabar"
        Me.BtnGrabar.UseVisualStyleBackColor = False
        '
        'BtnDetener
        '
        Me.BtnDetener.BackColor = System.Drawing.SystemColors.Control
        Me.BtnDetener.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnDetener.Enabled = False
        Me.BtnDetener.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDetener.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDetener.Location = New System.Drawing.Point(80, 12)
        Me.BtnDetener.Name = "BtnDetener"
        Me.BtnDetener.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnDetener.Size = New System.Drawing.Size(65, 25)
        Me.BtnDetener.TabIndex = 44
        Me.BtnDetener.Text = "&Detener"
        Me.BtnDetener.UseVisualStyleBackColor = False
        '
        'EqtEstado
        '
        Me.EqtEstado.AutoSize = True
        Me.EqtEstado.BackColor = System.Drawing.Color.Transparent
        Me.EqtEstado.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtEstado.Enabled = False
        Me.EqtEstado.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtEstado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtEstado.Location = New System.Drawing.Point(152, 16)
        Me.EqtEstado.Name = "EqtEstado"
        Me.EqtEstado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtEstado.Size = New System.Drawing.Size(65, 16)
        Me.EqtEstado.TabIndex = 46
        Me.EqtEstado.Text = "Detenido"
        '
        'BtnRestablecer
        '
        Me.BtnRestablecer.BackColor = System.Drawing.SystemColors.Control
        Me.BtnRestablecer.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnRestablecer.Enabled = False
        Me.BtnRestablecer.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRestablecer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnRestablecer.Location = New System.Drawing.Point(272, 269)
        Me.BtnRestablecer.Name = "BtnRestablecer"
        Me.BtnRestablecer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnRestablecer.Size = New System.Drawing.Size(129, 25)
        Me.BtnRestablecer.TabIndex = 41
        Me.BtnRestablecer.Text = "&Restablecer sonidos"
        Me.BtnRestablecer.UseVisualStyleBackColor = False
        '
        'BtnAceptar
        '
        Me.BtnAceptar.BackColor = System.Drawing.SystemColors.Control
        Me.BtnAceptar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnAceptar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAceptar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnAceptar.Location = New System.Drawing.Point(416, 269)
        Me.BtnAceptar.Name = "BtnAceptar"
        Me.BtnAceptar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnAceptar.Size = New System.Drawing.Size(97, 25)
        Me.BtnAceptar.TabIndex = 40
        Me.BtnAceptar.Text = "&Aceptar"
        Me.BtnAceptar.UseVisualStyleBackColor = False
        '
        'DisTrabajo
        '
        Me.DisTrabajo.BackColor = System.Drawing.Color.Transparent
        Me.DisTrabajo.Controls.Add(Me.EqtTrabajo2)
        Me.DisTrabajo.Controls.Add(Me.EqtTrabajo)
        Me.DisTrabajo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisTrabajo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisTrabajo.Location = New System.Drawing.Point(272, 16)
        Me.DisTrabajo.Name = "DisTrabajo"
        Me.DisTrabajo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisTrabajo.Size = New System.Drawing.Size(241, 247)
        Me.DisTrabajo.TabIndex = 36
        Me.DisTrabajo.TabStop = False
        '
        'EqtTrabajo2
        '
        Me.EqtTrabajo2.BackColor = System.Drawing.Color.Transparent
        Me.EqtTrabajo2.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtTrabajo2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtTrabajo2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtTrabajo2.Location = New System.Drawing.Point(16, 77)
        Me.EqtTrabajo2.Name = "EqtTrabajo2"
        Me.EqtTrabajo2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtTrabajo2.Size = New System.Drawing.Size(217, 156)
        Me.EqtTrabajo2.TabIndex = 39
        Me.EqtTrabajo2.Text = resources.GetString("EqtTrabajo2.Text")
        '
        'EqtTrabajo
        '
        Me.EqtTrabajo.BackColor = System.Drawing.Color.Transparent
        Me.EqtTrabajo.Cursor = System.Windows.Forms.Cursors.Default
        Me.EqtTrabajo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EqtTrabajo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EqtTrabajo.Location = New System.Drawing.Point(16, 16)
        Me.EqtTrabajo.Name = "EqtTrabajo"
        Me.EqtTrabajo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EqtTrabajo.Size = New System.Drawing.Size(209, 70)
        Me.EqtTrabajo.TabIndex = 37
        Me.EqtTrabajo.Text = "En esta ventana se puede modificar la voz multimedia que TrucoTec® 2011 emite en l" & _
            "os diferentes cantos o comentarios durante el juego."
        '
        'OpnMentira
        '
        Me.OpnMentira.BackColor = System.Drawing.Color.Transparent
        Me.OpnMentira.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpnMentira.Enabled = False
        Me.OpnMentira.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpnMentira.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpnMentira.Location = New System.Drawing.Point(149, 280)
        Me.OpnMentira.Name = "OpnMentira"
        Me.OpnMentira.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpnMentira.Size = New System.Drawing.Size(108, 17)
        Me.OpnMentira.TabIndex = 17
        Me.OpnMentira.TabStop = True
        Me.OpnMentira.Text = "Mentira"
        Me.OpnMentira.UseVisualStyleBackColor = False
        '
        'OpnEhh
        '
        Me.OpnEhh.BackColor = System.Drawing.Color.Transparent
        Me.OpnEhh.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpnEhh.Enabled = False
        Me.OpnEhh.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpnEhh.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpnEhh.Location = New System.Drawing.Point(149, 256)
        Me.OpnEhh.Name = "OpnEhh"
        Me.OpnEhh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpnEhh.Size = New System.Drawing.Size(108, 17)
        Me.OpnEhh.TabIndex = 16
        Me.OpnEhh.TabStop = True
        Me.OpnEhh.Text = "Ehh"
        Me.OpnEhh.UseVisualStyleBackColor = False
        '
        'OpnPerderMano
        '
        Me.OpnPerderMano.BackColor = System.Drawing.Color.Transparent
        Me.OpnPerderMano.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpnPerderMano.Enabled = False
        Me.OpnPerderMano.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpnPerderMano.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpnPerderMano.Location = New System.Drawing.Point(149, 232)
        Me.OpnPerderMano.Name = "OpnPerderMano"
        Me.OpnPerderMano.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpnPerderMano.Size = New System.Drawing.Size(108, 17)
        Me.OpnPerderMano.TabIndex = 15
        Me.OpnPerderMano.TabStop = True
        Me.OpnPerderMano.Text = "Perder mano"
        Me.OpnPerderMano.UseVisualStyleBackColor = False
        '
        'OpnPerderPartido
        '
        Me.OpnPerderPartido.BackColor = System.Drawing.Color.Transparent
        Me.OpnPerderPartido.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpnPerderPartido.Enabled = False
        Me.OpnPerderPartido.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpnPerderPartido.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpnPerderPartido.Location = New System.Drawing.Point(149, 208)
        Me.OpnPerderPartido.Name = "OpnPerderPartido"
        Me.OpnPerderPartido.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpnPerderPartido.Size = New System.Drawing.Size(108, 17)
        Me.OpnPerderPartido.TabIndex = 14
        Me.OpnPerderPartido.TabStop = True
        Me.OpnPerderPartido.Text = "Perder Partido"
        Me.OpnPerderPartido.UseVisualStyleBackColor = False
        '
        'OpnGanarPartido
        '
        Me.OpnGanarPartido.BackColor = System.Drawing.Color.Transparent
        Me.OpnGanarPartido.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpnGanarPartido.Enabled = False
        Me.OpnGanarPartido.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpnGanarPartido.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpnGanarPartido.Location = New System.Drawing.Point(149, 184)
        Me.OpnGanarPartido.Name = "OpnGanarPartido"
        Me.OpnGanarPartido.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpnGanarPartido.Size = New System.Drawing.Size(108, 17)
        Me.OpnGanarPartido.TabIndex = 13
        Me.OpnGanarPartido.TabStop = True
        Me.OpnGanarPartido.Text = "Ganar Partido"
        Me.OpnGanarPartido.UseVisualStyleBackColor = False
        '
        'OpnGanarMano
        '
        Me.OpnGanarMano.BackColor = System.Drawing.Color.Transparent
        Me.OpnGanarMano.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpnGanarMano.Enabled = False
        Me.OpnGanarMano.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpnGanarMano.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpnGanarMano.Location = New System.Drawing.Point(149, 160)
        Me.OpnGanarMano.Name = "OpnGanarMano"
        Me.OpnGanarMano.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpnGanarMano.Size = New System.Drawing.Size(108, 17)
        Me.OpnGanarMano.TabIndex = 12
        Me.OpnGanarMano.TabStop = True
        Me.OpnGanarMano.Text = "Ganar mano"
        Me.OpnGanarMano.UseVisualStyleBackColor = False
        '
        'OpnNoquiero
        '
        Me.OpnNoquiero.BackColor = System.Drawing.Color.Transparent
        Me.OpnNoquiero.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpnNoquiero.Enabled = False
        Me.OpnNoquiero.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpnNoquiero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpnNoquiero.Location = New System.Drawing.Point(149, 136)
        Me.OpnNoquiero.Name = "OpnNoquiero"
        Me.OpnNoquiero.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpnNoquiero.Size = New System.Drawing.Size(108, 17)
        Me.OpnNoquiero.TabIndex = 11
        Me.OpnNoquiero.TabStop = True
        Me.OpnNoquiero.Text = "No quiero"
        Me.OpnNoquiero.UseVisualStyleBackColor = False
        '
        'OpnQuiero
        '
        Me.OpnQuiero.BackColor = System.Drawing.Color.Transparent
        Me.OpnQuiero.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpnQuiero.Enabled = False
        Me.OpnQuiero.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpnQuiero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpnQuiero.Location = New System.Drawing.Point(149, 112)
        Me.OpnQuiero.Name = "OpnQuiero"
        Me.OpnQuiero.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpnQuiero.Size = New System.Drawing.Size(108, 17)
        Me.OpnQuiero.TabIndex = 10
        Me.OpnQuiero.TabStop = True
        Me.OpnQuiero.Text = "Quiero"
        Me.OpnQuiero.UseVisualStyleBackColor = False
        '
        'OpnVale4
        '
        Me.OpnVale4.BackColor = System.Drawing.Color.Transparent
        Me.OpnVale4.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpnVale4.Enabled = False
        Me.OpnVale4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpnVale4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpnVale4.Location = New System.Drawing.Point(149, 88)
        Me.OpnVale4.Name = "OpnVale4"
        Me.OpnVale4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpnVale4.Size = New System.Drawing.Size(108, 17)
        Me.OpnVale4.TabIndex = 9
        Me.OpnVale4.TabStop = True
        Me.OpnVale4.Text = "Vale 4"
        Me.OpnVale4.UseVisualStyleBackColor = False
        '
        'OpnRetruco
        '
        Me.OpnRetruco.BackColor = System.Drawing.Color.Transparent
        Me.OpnRetruco.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpnRetruco.Enabled = False
        Me.OpnRetruco.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpnRetruco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpnRetruco.Location = New System.Drawing.Point(149, 64)
        Me.OpnRetruco.Name = "OpnRetruco"
        Me.OpnRetruco.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpnRetruco.Size = New System.Drawing.Size(108, 17)
        Me.OpnRetruco.TabIndex = 8
        Me.OpnRetruco.TabStop = True
        Me.OpnRetruco.Text = "Retruco"
        Me.OpnRetruco.UseVisualStyleBackColor = False
        '
        'OpnTruco
        '
        Me.OpnTruco.BackColor = System.Drawing.Color.Transparent
        Me.OpnTruco.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpnTruco.Enabled = False
        Me.OpnTruco.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpnTruco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpnTruco.Location = New System.Drawing.Point(16, 278)
        Me.OpnTruco.Name = "OpnTruco"
        Me.OpnTruco.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpnTruco.Size = New System.Drawing.Size(111, 20)
        Me.OpnTruco.TabIndex = 7
        Me.OpnTruco.TabStop = True
        Me.OpnTruco.Text = "Truco"
        Me.OpnTruco.UseVisualStyleBackColor = False
        '
        'OpnContraFlor
        '
        Me.OpnContraFlor.BackColor = System.Drawing.Color.Transparent
        Me.OpnContraFlor.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpnContraFlor.Enabled = False
        Me.OpnContraFlor.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpnContraFlor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpnContraFlor.Location = New System.Drawing.Point(16, 254)
        Me.OpnContraFlor.Name = "OpnContraFlor"
        Me.OpnContraFlor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpnContraFlor.Size = New System.Drawing.Size(111, 20)
        Me.OpnContraFlor.TabIndex = 6
        Me.OpnContraFlor.TabStop = True
        Me.OpnContraFlor.Text = "Contra flor"
        Me.OpnContraFlor.UseVisualStyleBackColor = False
        '
        'OpnFlorJuego
        '
        Me.OpnFlorJuego.BackColor = System.Drawing.Color.Transparent
        Me.OpnFlorJuego.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpnFlorJuego.Enabled = False
        Me.OpnFlorJuego.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpnFlorJuego.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpnFlorJuego.Location = New System.Drawing.Point(16, 230)
        Me.OpnFlorJuego.Name = "OpnFlorJuego"
        Me.OpnFlorJuego.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpnFlorJuego.Size = New System.Drawing.Size(111, 20)
        Me.OpnFlorJuego.TabIndex = 5
        Me.OpnFlorJuego.TabStop = True
        Me.OpnFlorJuego.Text = "Flor juego"
        Me.OpnFlorJuego.UseVisualStyleBackColor = False
        '
        'OpnFlorAchico
        '
        Me.OpnFlorAchico.BackColor = System.Drawing.Color.Transparent
        Me.OpnFlorAchico.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpnFlorAchico.Enabled = False
        Me.OpnFlorAchico.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpnFlorAchico.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpnFlorAchico.Location = New System.Drawing.Point(16, 206)
        Me.OpnFlorAchico.Name = "OpnFlorAchico"
        Me.OpnFlorAchico.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpnFlorAchico.Size = New System.Drawing.Size(111, 20)
        Me.OpnFlorAchico.TabIndex = 4
        Me.OpnFlorAchico.TabStop = True
        Me.OpnFlorAchico.Text = "Flor me achico"
        Me.OpnFlorAchico.UseVisualStyleBackColor = False
        '
        'OpnFlor
        '
        Me.OpnFlor.BackColor = System.Drawing.Color.Transparent
        Me.OpnFlor.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpnFlor.Enabled = False
        Me.OpnFlor.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpnFlor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpnFlor.Location = New System.Drawing.Point(16, 158)
        Me.OpnFlor.Name = "OpnFlor"
        Me.OpnFlor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpnFlor.Size = New System.Drawing.Size(111, 20)
        Me.OpnFlor.TabIndex = 3
        Me.OpnFlor.TabStop = True
        Me.OpnFlor.Text = "Flor"
        Me.OpnFlor.UseVisualStyleBackColor = False
        '
        'OpnFaltaenvido
        '
        Me.OpnFaltaenvido.BackColor = System.Drawing.Color.Transparent
        Me.OpnFaltaenvido.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpnFaltaenvido.Enabled = False
        Me.OpnFaltaenvido.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpnFaltaenvido.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpnFaltaenvido.Location = New System.Drawing.Point(16, 134)
        Me.OpnFaltaenvido.Name = "OpnFaltaenvido"
        Me.OpnFaltaenvido.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpnFaltaenvido.Size = New System.Drawing.Size(111, 20)
        Me.OpnFaltaenvido.TabIndex = 2
        Me.OpnFaltaenvido.TabStop = True
        Me.OpnFaltaenvido.Text = "Falta envido"
        Me.OpnFaltaenvido.UseVisualStyleBackColor = False
        '
        'OpnRealEnvido
        '
        Me.OpnRealEnvido.BackColor = System.Drawing.Color.Transparent
        Me.OpnRealEnvido.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpnRealEnvido.Enabled = False
        Me.OpnRealEnvido.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpnRealEnvido.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpnRealEnvido.Location = New System.Drawing.Point(16, 110)
        Me.OpnRealEnvido.Name = "OpnRealEnvido"
        Me.OpnRealEnvido.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpnRealEnvido.Size = New System.Drawing.Size(111, 20)
        Me.OpnRealEnvido.TabIndex = 1
        Me.OpnRealEnvido.TabStop = True
        Me.OpnRealEnvido.Text = "Real envido"
        Me.OpnRealEnvido.UseVisualStyleBackColor = False
        '
        'OpnEnvido
        '
        Me.OpnEnvido.BackColor = System.Drawing.Color.Transparent
        Me.OpnEnvido.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpnEnvido.Enabled = False
        Me.OpnEnvido.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpnEnvido.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpnEnvido.Location = New System.Drawing.Point(16, 64)
        Me.OpnEnvido.Name = "OpnEnvido"
        Me.OpnEnvido.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpnEnvido.Size = New System.Drawing.Size(111, 17)
        Me.OpnEnvido.TabIndex = 0
        Me.OpnEnvido.TabStop = True
        Me.OpnEnvido.Text = "Envido"
        Me.OpnEnvido.UseVisualStyleBackColor = False
        '
        'ConfiguracionVoz
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(547, 349)
        Me.Controls.Add(Me.OpnConfiguracion)
        Me.Controls.Add(Me.OpnDefecto)
        Me.Controls.Add(Me.DisConfiguracion)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(4, 30)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ConfiguracionVoz"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuración de voz"
        Me.DisConfiguracion.ResumeLayout(False)
        Me.DisMultimedia.ResumeLayout(False)
        Me.DisMultimedia.PerformLayout()
        Me.DisTrabajo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
