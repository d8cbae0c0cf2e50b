' Stand-in for the VB6 compatibility library's control arrays (Microsoft.VisualBasic.Compatibility.VB6),
' which is not on this machine: a component that keeps controls by index and raises their events.
Imports System.ComponentModel

Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public MustInherit Class ControlArray(Of T As Control)
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly Controles As New Dictionary(Of Short, T)

        ''' <summary>
        ''' Only these four events are relayed in this stub, while the compatibility library's
        ''' arrays also raise their controls' other events, such as key and focus events.
        ''' </summary>
        Public Event Click As EventHandler
        Public Event MouseDown As MouseEventHandler
        Public Event MouseMove As MouseEventHandler
        Public Event MouseUp As MouseEventHandler

        Public Sub New(ByVal Contenedor As IContainer)
            Contenedor.Add(Me)
        End Sub

        Public Sub SetIndex(ByVal Control As T, ByVal Index As Short)
            Controles(Index) = Control
            AddHandler Control.Click, Sub(s, e) RaiseEvent Click(s, e)
            AddHandler Control.MouseDown, Sub(s, e) RaiseEvent MouseDown(s, e)
            AddHandler Control.MouseMove, Sub(s, e) RaiseEvent MouseMove(s, e)
            AddHandler Control.MouseUp, Sub(s, e) RaiseEvent MouseUp(s, e)
        End Sub

        Public Function GetIndex(ByVal Control As Object) As Short
            Return Controles.First(Function(Par) Par.Value Is Control).Key
        End Function

        Default Public ReadOnly Property Item(ByVal Index As Short) As T
            Get
                Return Controles(Index)
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class PictureBoxArray
        Inherits ControlArray(Of PictureBox)
        Public Sub New(ByVal Contenedor As IContainer)
            MyBase.New(Contenedor)
        End Sub
    End Class

    Public Class ButtonArray
        Inherits ControlArray(Of Button)
        Public Sub New(ByVal Contenedor As IContainer)
            MyBase.New(Contenedor)
        End Sub
    End Class

End Namespace
