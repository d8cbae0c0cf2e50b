Partial Class RenraNex
    Inherits System.Windows.Forms.Form

    Public WithEvents BtnTTVolver As System.Windows.Forms.Button
    Public WithEvents WebPropaganda As AxSHDocVw.AxWebBrowser
End Class
