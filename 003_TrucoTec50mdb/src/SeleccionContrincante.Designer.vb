Partial Class SeleccionContrincante
#Region "Código generado por el Diseñador de Windows Forms "
	Inherits System.Windows.Forms.Form

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(Disposing)
	End Sub
	
	'Requerido por el Diseñador de Windows Forms
	Private components As System.ComponentModel.IContainer
	Public WithEvents OpnContrincanteBulldog As System.Windows.Forms.RadioButton
	Public WithEvents OpnContrincanteAbuelo As System.Windows.Forms.RadioButton
	Public WithEvents OpnContrincanteDinosaurio As System.Windows.Forms.RadioButton
	Public WithEvents DisJugadorPC As System.Windows.Forms.GroupBox
	Public WithEvents BtnJugar As System.Windows.Forms.Button
	Public WithEvents Image2 As System.Windows.Forms.PictureBox
	'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
	'Se puede modificar usando el Diseñador de Windows Forms.
	'No lo modifique con el editor de código.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.DisJugadorPC = New System.Windows.Forms.GroupBox()
		Me.OpnContrincanteBulldog = New System.Windows.Forms.RadioButton()
		Me.OpnContrincanteAbuelo = New System.Windows.Forms.RadioButton()
		Me.OpnContrincanteDinosaurio = New System.Windows.Forms.RadioButton()
		Me.BtnJugar = New System.Windows.Forms.Button()
		Me.Image2 = New System.Windows.Forms.PictureBox()
		Me.DisJugadorPC.SuspendLayout()
		CType(Me.Image2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'DisJugadorPC
		'
		Me.DisJugadorPC.BackColor = System.Drawing.Color.Transparent
		Me.DisJugadorPC.Controls.Add(Me.OpnContrincanteBulldog)
		Me.DisJugadorPC.Controls.Add(Me.OpnContrincanteAbuelo)
		Me.DisJugadorPC.Controls.Add(Me.OpnContrincanteDinosaurio)
		Me.DisJugadorPC.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DisJugadorPC.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DisJugadorPC.Location = New System.Drawing.Point(16, 8)
		Me.DisJugadorPC.Name = "DisJugadorPC"
		Me.DisJugadorPC.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DisJugadorPC.Size = New System.Drawing.Size(209, 113)
		Me.DisJugadorPC.TabIndex = 0
		Me.DisJugadorPC.TabStop = False
		Me.DisJugadorPC.Text = "Seleccionar"
		'
		'OpnContrincanteBulldog
		'
		Me.OpnContrincanteBulldog.BackColor = System.Drawing.Color.Transparent
		Me.OpnContrincanteBulldog.Cursor = System.Windows.Forms.Cursors.Default
		Me.OpnContrincanteBulldog.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OpnContrincanteBulldog.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OpnContrincanteBulldog.Location = New System.Drawing.Point(16, 24)
		Me.OpnContrincanteBulldog.Name = "OpnContrincanteBulldog"
		Me.OpnContrincanteBulldog.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OpnContrincanteBulldog.Size = New System.Drawing.Size(180, 17)
		Me.OpnContrincanteBulldog.TabIndex = 3
		Me.OpnContrincanteBulldog.TabStop = True
		Me.OpnContrincanteBulldog.Text = "El Bulldog : Nivel alto"
		Me.OpnContrincanteBulldog.UseVisualStyleBackColor = False
		'
		'OpnContrincanteAbuelo
		'
		Me.OpnContrincanteAbuelo.BackColor = System.Drawing.Color.Transparent
		Me.OpnContrincanteAbuelo.Cursor = System.Windows.Forms.Cursors.Default
		Me.OpnContrincanteAbuelo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OpnContrincanteAbuelo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OpnContrincanteAbuelo.Location = New System.Drawing.Point(16, 52)
		Me.OpnContrincanteAbuelo.Name = "OpnContrincanteAbuelo"
		Me.OpnContrincanteAbuelo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OpnContrincanteAbuelo.Size = New System.Drawing.Size(180, 17)
		Me.OpnContrincanteAbuelo.TabIndex = 2
		Me.OpnContrincanteAbuelo.TabStop = True
		Me.OpnContrincanteAbuelo.Text = "El Abuelo : Nivel medio"
		Me.OpnContrincanteAbuelo.UseVisualStyleBackColor = False
		'
		'OpnContrincanteDinosaurio
		'
		Me.OpnContrincanteDinosaurio.BackColor = System.Drawing.Color.Transparent
		Me.OpnContrincanteDinosaurio.Cursor = System.Windows.Forms.Cursors.Default
		Me.OpnContrincanteDinosaurio.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OpnContrincanteDinosaurio.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OpnContrincanteDinosaurio.Location = New System.Drawing.Point(16, 78)
		Me.OpnContrincanteDinosaurio.Name = "OpnContrincanteDinosaurio"
		Me.OpnContrincanteDinosaurio.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OpnContrincanteDinosaurio.Size = New System.Drawing.Size(180, 17)
		Me.OpnContrincanteDinosaurio.TabIndex = 1
		Me.OpnContrincanteDinosaurio.TabStop = True
		Me.OpnContrincanteDinosaurio.Text = "Los Dinosaurios : Nivel bajo"
		Me.OpnContrincanteDinosaurio.UseVisualStyleBackColor = False
		'
		'BtnJugar
		'
		Me.BtnJugar.BackColor = System.Drawing.SystemColors.Control
		Me.BtnJugar.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnJugar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnJugar.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnJugar.Location = New System.Drawing.Point(231, 56)
		Me.BtnJugar.Name = "BtnJugar"
		Me.BtnJugar.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnJugar.Size = New System.Drawing.Size(137, 25)
		Me.BtnJugar.TabIndex = 7
		Me.BtnJugar.Text = "&Jugar TrucoTec® 2011"
		Me.BtnJugar.UseVisualStyleBackColor = False
		'
		'Image2
		'
		Me.Image2.BackColor = System.Drawing.Color.Transparent
		Me.Image2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image2.Location = New System.Drawing.Point(287, 16)
		Me.Image2.Name = "Image2"
		Me.Image2.Size = New System.Drawing.Size(32, 32)
		Me.Image2.TabIndex = 8
		Me.Image2.TabStop = False
		'
		'SeleccionContrincante
		'
		Me.AcceptButton = Me.BtnJugar
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.ClientSize = New System.Drawing.Size(389, 137)
		Me.Controls.Add(Me.BtnJugar)
		Me.Controls.Add(Me.Image2)
		Me.Controls.Add(Me.DisJugadorPC)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Location = New System.Drawing.Point(4, 30)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "SeleccionContrincante"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Seleccionar contrincante"
		Me.DisJugadorPC.ResumeLayout(False)
		CType(Me.Image2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
