' Stand-in for the Internet Explorer control (AxSHDocVw.AxWebBrowser) that shows the ad pane:
' a plain Control that remembers the last address it was told to navigate to. It fetches nothing.
Imports System.ComponentModel

Namespace AxSHDocVw

    Public Class AxWebBrowser
        Inherits Control
        Implements ISupportInitialize

        Public Property OcxState As AxHost.State

        Public ReadOnly Property LocationURL As String = ""

        Public Sub Navigate(ByVal URL As String)
            _LocationURL = URL
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
