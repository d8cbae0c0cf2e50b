''' <summary>
''' Form that, on load, puts a message in the first item of TrucoTec's status bar; its accept button
''' closes it.
''' </summary>
Friend Class Estadistica
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' The first item of TrucoTec's status bar must already exist, or the indexing here fails.
	''' </summary>
	Private Sub Estadistica_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' La ventana estadísiticas se cargó
		TrucoTec.BarraEstado.Items.Item(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
		
	End Sub
	
	Private Sub BtnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnAceptar.Click
        ' Cerrar la ventana estadísticas
        Me.Close()
		
	End Sub
End Class
