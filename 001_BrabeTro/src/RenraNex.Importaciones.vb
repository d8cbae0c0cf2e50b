Imports System.Media
Imports System.CodeDom
Imports Microsoft.Win32
Imports AxSHDocVw

Partial Friend Class RenraNex
	Inherits System.Windows.Forms.Form
#Region "Código generado por el Diseñador de Windows Forms "
#End Region

End Class
