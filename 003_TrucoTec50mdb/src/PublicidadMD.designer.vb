<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Publicidad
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Publicidad))
        Me.EtqSPublicidad = New System.Windows.Forms.Label
        Me.WebPublicidad = New AxSHDocVw.AxWebBrowser
        Me.BtnTTVolver = New System.Windows.Forms.Button
        Me.TexURL = New System.Windows.Forms.TextBox
        Me.TiempoEspera = New System.Windows.Forms.Timer(Me.components)
        Me.EtqEspera = New System.Windows.Forms.Label
        CType(Me.WebPublicidad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EtqSPublicidad
        '
        Me.EtqSPublicidad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EtqSPublicidad.AutoSize = True
        Me.EtqSPublicidad.BackColor = System.Drawing.Color.Transparent
        Me.EtqSPublicidad.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EtqSPublicidad.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtqSPublicidad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtqSPublicidad.Location = New System.Drawing.Point(510, 5)
        Me.EtqSPublicidad.Name = "EtqSPublicidad"
        Me.EtqSPublicidad.Size = New System.Drawing.Size(128, 14)
        Me.EtqSPublicidad.TabIndex = 404
        Me.EtqSPublicidad.Text = "No mostrar publicidad"
        '
        'WebPublicidad
        '
        Me.WebPublicidad.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebPublicidad.Enabled = True
        Me.WebPublicidad.Location = New System.Drawing.Point(52, 22)
        Me.WebPublicidad.OcxState = CType(resources.GetObject("WebPublicidad.OcxState"), System.Windows.Forms.AxHost.State)
        Me.WebPublicidad.Size = New System.Drawing.Size(585, 64)
        Me.WebPublicidad.TabIndex = 403
        '
        'BtnTTVolver
        '
        Me.BtnTTVolver.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnTTVolver.Enabled = False
        Me.BtnTTVolver.Location = New System.Drawing.Point(52, 110)
        Me.BtnTTVolver.Name = "BtnTTVolver"
        Me.BtnTTVolver.Size = New System.Drawing.Size(92, 25)
        Me.BtnTTVolver.TabIndex = 406
        Me.BtnTTVolver.Text = "Volver al juego"
        Me.BtnTTVolver.UseVisualStyleBackColor = True
        '
        'TexURL
        '
        Me.TexURL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TexURL.Location = New System.Drawing.Point(150, 113)
        Me.TexURL.Name = "TexURL"
        Me.TexURL.Size = New System.Drawing.Size(488, 20)
        Me.TexURL.TabIndex = 407
        Me.TexURL.Visible = False
        '
        'TiempoEspera
        '
        Me.TiempoEspera.Interval = 1000
        '
        'EtqEspera
        '
        Me.EtqEspera.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.EtqEspera.AutoSize = True
        Me.EtqEspera.BackColor = System.Drawing.Color.Transparent
        Me.EtqEspera.Location = New System.Drawing.Point(68, 94)
        Me.EtqEspera.Name = "EtqEspera"
        Me.EtqEspera.Size = New System.Drawing.Size(62, 13)
        Me.EtqEspera.TabIndex = 408
        Me.EtqEspera.Text = "5 segundos"
        '
        'Publicidad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(703, 228)
        Me.ControlBox = False
        Me.Controls.Add(Me.EtqEspera)
        Me.Controls.Add(Me.TexURL)
        Me.Controls.Add(Me.BtnTTVolver)
        Me.Controls.Add(Me.EtqSPublicidad)
        Me.Controls.Add(Me.WebPublicidad)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Publicidad"
        Me.Text = "TelteRix TrucoTec® 2011"
        CType(Me.WebPublicidad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents EtqSPublicidad As System.Windows.Forms.Label
    Public WithEvents WebPublicidad As AxSHDocVw.AxWebBrowser
    Friend WithEvents BtnTTVolver As System.Windows.Forms.Button
    Friend WithEvents TexURL As System.Windows.Forms.TextBox
    Friend WithEvents TiempoEspera As System.Windows.Forms.Timer
    Friend WithEvents EtqEspera As System.Windows.Forms.Label
End Class
