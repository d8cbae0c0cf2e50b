' Stand-in for the Winsock ActiveX control (AxMSWinsockLib.AxWinsock), which needs COM: a Control
' that speaks TCP through System.Net.Sockets and implements MSWinsockLib's IMSWinsockControl.
' Each SendData arrives as one DataArrival (messages are framed with their UTF-8 length), and
' every event is raised on the thread that made the control, in arrival order.
Imports System.ComponentModel
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports MSWinsockLib

Namespace AxMSWinsockLib

    Public Class DMSWinsockControlEvents_ConnectionRequestEvent
        Public requestID As Integer
        Public Sub New(ByVal requestID As Integer)
            Me.requestID = requestID
        End Sub
    End Class

    Public Class DMSWinsockControlEvents_DataArrivalEvent
        Public bytesTotal As Integer
        Public Sub New(ByVal bytesTotal As Integer)
            Me.bytesTotal = bytesTotal
        End Sub
    End Class

    ''' <summary>
    ''' The event carries only a description in this stub; the ActiveX control's Error event also
    ''' gives an error number, scode, source, help file and context, and a CancelDisplay flag.
    ''' </summary>
    Public Class DMSWinsockControlEvents_ErrorEvent
        Public description As String
        Public Sub New(ByVal description As String)
            Me.description = description
        End Sub
    End Class

    Public Class AxWinsock
        Inherits Control
        Implements ISupportInitialize, IMSWinsockControl

        Public Event ConnectEvent As EventHandler
        Public Event ConnectionRequest(ByVal sender As Object, ByVal e As DMSWinsockControlEvents_ConnectionRequestEvent)
        Public Event DataArrival(ByVal sender As Object, ByVal e As DMSWinsockControlEvents_DataArrivalEvent)
        Public Event CloseEvent As EventHandler
        Public Event [Error](ByVal sender As Object, ByVal e As DMSWinsockControlEvents_ErrorEvent)

        Public Property OcxState As AxHost.State
        Public Property LocalPort As Integer
        Public Property RemoteHost As String = ""
        Public Property RemotePort As Integer

        Private ReadOnly Contexto As SynchronizationContext = If(SynchronizationContext.Current, New WindowsFormsSynchronizationContext)
        Private Escucha As TcpListener
        Private ReadOnly Pendientes As New Dictionary(Of Integer, TcpClient)
        Private UltimoPedido As Integer
        Private Cliente As TcpClient
        Private ReadOnly Mensajes As New Queue(Of String)

        ''' <summary>This machine's address, for the other player to connect to.</summary>
        Public ReadOnly Property LocalIP As String
            Get
                Dim Direccion = Dns.GetHostAddresses(Dns.GetHostName()).FirstOrDefault(Function(d) d.AddressFamily = AddressFamily.InterNetwork)
                Return If(Direccion Is Nothing, "127.0.0.1", Direccion.ToString)
            End Get
        End Property

        Private Sub Avisar(ByVal Accion As Action)
            Contexto.Post(Sub(o) Accion(), Nothing)
        End Sub

        Public Sub Listen() Implements IMSWinsockControl.Listen
            Dim Oyente As New TcpListener(IPAddress.Any, LocalPort)
            Oyente.Start()
            Escucha = Oyente
            Oyente.BeginAcceptTcpClient(AddressOf Aceptado, Oyente)
        End Sub

        Private Sub Aceptado(ByVal Resultado As IAsyncResult)
            Dim Oyente = CType(Resultado.AsyncState, TcpListener)
            Try
                Dim Nuevo = Oyente.EndAcceptTcpClient(Resultado)
                Avisar(Sub()
                           UltimoPedido += 1
                           Pendientes(UltimoPedido) = Nuevo
                           RaiseEvent ConnectionRequest(Me, New DMSWinsockControlEvents_ConnectionRequestEvent(UltimoPedido))
                       End Sub)
                Oyente.BeginAcceptTcpClient(AddressOf Aceptado, Oyente)
            Catch ex As ObjectDisposedException
            Catch ex As SocketException
            End Try
        End Sub

        Public Sub Accept(ByVal requestID As Integer) Implements IMSWinsockControl.Accept
            Cliente = Pendientes(requestID)
            Pendientes.Remove(requestID)
            Leer(Cliente)
        End Sub

        Public Sub Connect(Optional ByVal RemoteHost As Object = Nothing, Optional ByVal RemotePort As Object = Nothing) Implements IMSWinsockControl.Connect
            If RemoteHost IsNot Nothing AndAlso Not TypeOf RemoteHost Is Reflection.Missing Then Me.RemoteHost = CStr(RemoteHost)
            If RemotePort IsNot Nothing AndAlso Not TypeOf RemotePort Is Reflection.Missing Then Me.RemotePort = CInt(RemotePort)
            Dim Nuevo As New TcpClient
            Cliente = Nuevo
            Nuevo.BeginConnect(Me.RemoteHost, Me.RemotePort, Sub(Resultado)
                                                                 Try
                                                                     Nuevo.EndConnect(Resultado)
                                                                     Leer(Nuevo)
                                                                     Avisar(Sub() RaiseEvent ConnectEvent(Me, EventArgs.Empty))
                                                                 Catch ex As Exception
                                                                     Avisar(Sub() RaiseEvent [Error](Me, New DMSWinsockControlEvents_ErrorEvent(ex.Message)))
                                                                 End Try
                                                             End Sub, Nothing)
        End Sub

        ''' <summary>Reads framed messages from one connection until it closes.</summary>
        Private Sub Leer(ByVal Conexion As TcpClient)
            Dim Hilo As New Thread(Sub()
                                       Try
                                           Dim Lector As New BinaryReader(Conexion.GetStream)
                                           Do
                                               Dim Datos = Lector.ReadBytes(Lector.ReadInt32)
                                               Avisar(Sub()
                                                          Mensajes.Enqueue(Encoding.UTF8.GetString(Datos))
                                                          RaiseEvent DataArrival(Me, New DMSWinsockControlEvents_DataArrivalEvent(Datos.Length))
                                                      End Sub)
                                           Loop
                                       Catch ex As Exception
                                           Avisar(Sub()
                                                      If Cliente Is Conexion Then
                                                          Cliente = Nothing
                                                          RaiseEvent CloseEvent(Me, EventArgs.Empty)
                                                      End If
                                                  End Sub)
                                       End Try
                                   End Sub)
            Hilo.IsBackground = True
            Hilo.Start()
        End Sub

        Public Sub SendData(ByVal data As Object) Implements IMSWinsockControl.SendData
            Dim Datos = Encoding.UTF8.GetBytes(CStr(data))
            Dim Escritor As New BinaryWriter(Cliente.GetStream)
            Escritor.Write(Datos.Length)
            Escritor.Write(Datos)
            Escritor.Flush()
        End Sub

        ''' <summary>
        ''' In this stub the type and maxLen arguments are ignored: one whole queued message comes
        ''' back as a string, or an empty string when none is queued. The ActiveX control converts
        ''' to the requested type and returns at most maxLen bytes of what arrived.
        ''' </summary>
        Public Sub GetData(ByRef data As Object, Optional ByVal type As Object = Nothing, Optional ByVal maxLen As Object = Nothing) Implements IMSWinsockControl.GetData
            data = If(Mensajes.Count > 0, Mensajes.Dequeue(), "")
        End Sub

        ''' <summary>
        ''' As in GetData, type and maxLen are ignored here, while the ActiveX control's PeekData
        ''' honours both.
        ''' </summary>
        Public Sub PeekData(ByRef data As Object, Optional ByVal type As Object = Nothing, Optional ByVal maxLen As Object = Nothing) Implements IMSWinsockControl.PeekData
            data = If(Mensajes.Count > 0, Mensajes.Peek(), "")
        End Sub

        ''' <summary>Stops listening and drops the connection; pending requests stay for Accept.</summary>
        Public Overloads Sub Close() Implements IMSWinsockControl.Close
            If Escucha IsNot Nothing Then Escucha.Stop()
            Escucha = Nothing
            If Cliente IsNot Nothing Then Cliente.Close()
            Cliente = Nothing
            Mensajes.Clear()
        End Sub

        ''' <summary>
        ''' Only the port is kept in this stub; the LocalIP argument, which the ActiveX control
        ''' binds to, is ignored.
        ''' </summary>
        Public Sub Bind(Optional ByVal LocalPort As Object = Nothing, Optional ByVal LocalIP As Object = Nothing) Implements IMSWinsockControl.Bind
            If LocalPort IsNot Nothing AndAlso Not TypeOf LocalPort Is Reflection.Missing Then Me.LocalPort = CInt(LocalPort)
        End Sub

        ''' <summary>
        ''' Empty in this stub, where the ActiveX control shows its about box.
        ''' </summary>
        Public Sub AboutBox() Implements IMSWinsockControl.AboutBox
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
