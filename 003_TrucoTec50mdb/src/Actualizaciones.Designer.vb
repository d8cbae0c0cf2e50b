<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Actualizacion
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Actualizacion))
        Me.EqtAutomatica = New System.Windows.Forms.Label()
        Me.BtnSoftware = New System.Windows.Forms.Button()
        Me.EqtComentario = New System.Windows.Forms.Label()
        Me.BtnVersion = New System.Windows.Forms.Button()
        Me.ChcVersion = New System.Windows.Forms.CheckBox()
        Me.ChcSoftware = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'EqtAutomatica
        '
        Me.EqtAutomatica.BackColor = System.Drawing.Color.Transparent
        Me.EqtAutomatica.Location = New System.Drawing.Point(16, 120)
        Me.EqtAutomatica.Name = "EqtAutomatica"
        Me.EqtAutomatica.Size = New System.Drawing.Size(344, 55)
        Me.EqtAutomatica.TabIndex = 11
        '
        'BtnSoftware
        '
        Me.BtnSoftware.Location = New System.Drawing.Point(12, 60)
        Me.BtnSoftware.Name = "BtnSoftware"
        Me.BtnSoftware.Size = New System.Drawing.Size(242, 23)
        Me.BtnSoftware.TabIndex = 10
        Me.BtnSoftware.Text = "Comprobar ahora actualizaciones de software"
        Me.BtnSoftware.UseVisualStyleBackColor = True
        '
        'EqtComentario
        '
        Me.EqtComentario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EqtComentario.BackColor = System.Drawing.Color.Transparent
        Me.EqtComentario.Location = New System.Drawing.Point(9, 181)
        Me.EqtComentario.Name = "EqtComentario"
        Me.EqtComentario.Size = New System.Drawing.Size(355, 57)
        Me.EqtComentario.TabIndex = 9
        Me.EqtComentario.Text = resources.GetString("EqtComentario.Text")
        '
        'BtnVersion
        '
        Me.BtnVersion.Location = New System.Drawing.Point(12, 89)
        Me.BtnVersion.Name = "BtnVersion"
        Me.BtnVersion.Size = New System.Drawing.Size(242, 23)
        Me.BtnVersion.TabIndex = 8
        Me.BtnVersion.Text = "Comprobar ahora actualizaciones de versión "
        Me.BtnVersion.UseVisualStyleBackColor = True
        '
        'ChcVersion
        '
        Me.ChcVersion.AutoSize = True
        Me.ChcVersion.BackColor = System.Drawing.Color.Transparent
        Me.ChcVersion.Location = New System.Drawing.Point(12, 36)
        Me.ChcVersion.Name = "ChcVersion"
        Me.ChcVersion.Size = New System.Drawing.Size(212, 17)
        Me.ChcVersion.TabIndex = 7
        Me.ChcVersion.Text = "Actualizaciones automáticas de versión"
        Me.ChcVersion.UseVisualStyleBackColor = False
        '
        'ChcSoftware
        '
        Me.ChcSoftware.AutoSize = True
        Me.ChcSoftware.BackColor = System.Drawing.Color.Transparent
        Me.ChcSoftware.Location = New System.Drawing.Point(12, 12)
        Me.ChcSoftware.Name = "ChcSoftware"
        Me.ChcSoftware.Size = New System.Drawing.Size(218, 17)
        Me.ChcSoftware.TabIndex = 6
        Me.ChcSoftware.Text = "Actualizaciones automáticas de software"
        Me.ChcSoftware.UseVisualStyleBackColor = False
        '
        'Actualizacion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(386, 247)
        Me.Controls.Add(Me.EqtAutomatica)
        Me.Controls.Add(Me.BtnSoftware)
        Me.Controls.Add(Me.EqtComentario)
        Me.Controls.Add(Me.BtnVersion)
        Me.Controls.Add(Me.ChcVersion)
        Me.Controls.Add(Me.ChcSoftware)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Actualizacion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Actualizaciones TrucoTec 2011"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents EqtAutomatica As System.Windows.Forms.Label
    Friend WithEvents BtnSoftware As System.Windows.Forms.Button
    Friend WithEvents EqtComentario As System.Windows.Forms.Label
    Friend WithEvents BtnVersion As System.Windows.Forms.Button
    Friend WithEvents ChcVersion As System.Windows.Forms.CheckBox
    Friend WithEvents ChcSoftware As System.Windows.Forms.CheckBox
End Class
