' Stand-in for the Winsock ActiveX control (AxMSWinsockLib.AxWinsock and MSWinsockLib), which
' needs COM. It holds only the members the program calls and does the real work over
' System.Net.Sockets: TCP connect, send and receive; UDP send (broadcast allowed) and receive.
' A Windows Forms timer polls the socket, so DataArrival is raised on the form's thread while the
' program pumps messages.
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Windows.Forms
Imports MSWinsockLib

Namespace MSWinsockLib

    Public Enum StateConstants
        sckClosed = 0
        sckOpen = 1
        sckConnecting = 6
        sckConnected = 7
        sckError = 9
    End Enum

    Public Enum ProtocolConstants
        sckTCPProtocol = 0
        sckUDPProtocol = 1
    End Enum

End Namespace

Namespace AxMSWinsockLib

    Public Class DMSWinsockControlEvents_DataArrivalEvent
        Public bytesTotal As Integer

        Public Sub New(ByVal bytesTotal As Integer)
            Me.bytesTotal = bytesTotal
        End Sub
    End Class

    Public Class AxWinsock
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Public Event DataArrival(ByVal sender As Object, ByVal e As DMSWinsockControlEvents_DataArrivalEvent)

        Public Property Protocol As ProtocolConstants
        Public Property LocalPort As Integer
        Public Property RemoteHost As String
        Public Property RemotePort As Integer
        Public Property OcxState As AxHost.State

        Private sock As Socket
        Private connecting As IAsyncResult
        Private received As String = ""
        Private senderIP As String = ""
        Private WithEvents poll As New Timer With {.Interval = 10}

        Public Sub New()
            ' Like the control it replaces, it is never seen at run time.
            Visible = False
        End Sub

        Public ReadOnly Property LocalIP As String
            Get
                ' In this stub this is always the loopback address; the Winsock control's LocalIP
                ' gives the local machine's own address.
                Return IPAddress.Loopback.ToString()
            End Get
        End Property

        ''' <summary>
        ''' The sender of the data that arrived last.
        ''' </summary>
        Public ReadOnly Property RemoteHostIP As String
            Get
                Return senderIP
            End Get
        End Property

        Public ReadOnly Property CtlState As StateConstants
            Get
                If sock Is Nothing Then Return StateConstants.sckClosed
                If Protocol = ProtocolConstants.sckUDPProtocol Then Return StateConstants.sckOpen
                If connecting IsNot Nothing Then
                    If Not connecting.IsCompleted Then Return StateConstants.sckConnecting
                    Try
                        sock.EndConnect(connecting)
                    Catch ex As SocketException
                    End Try
                    connecting = Nothing
                End If
                Return If(sock.Connected, StateConstants.sckConnected, StateConstants.sckError)
            End Get
        End Property

        Public Sub Connect()
            Close()
            sock = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
            sock.Bind(New IPEndPoint(IPAddress.Any, LocalPort))
            connecting = sock.BeginConnect(RemoteHost, RemotePort, Nothing, Nothing)
            poll.Start()
        End Sub

        Public Sub Close()
            poll.Stop()
            If sock IsNot Nothing Then sock.Close()
            sock = Nothing
            connecting = Nothing
        End Sub

        Public Sub SendData(ByVal data As Object)
            Dim bytes As Byte() = Encoding.ASCII.GetBytes(CStr(data))
            If Protocol = ProtocolConstants.sckTCPProtocol Then
                sock.Send(bytes)
            Else
                If sock Is Nothing Then
                    sock = New Socket(AddressFamily.InterNetwork, SocketType.Dgram, ProtocolType.Udp)
                    sock.EnableBroadcast = True
                    sock.Bind(New IPEndPoint(IPAddress.Any, LocalPort))
                    poll.Start()
                End If
                sock.SendTo(bytes, New IPEndPoint(IPAddress.Parse(RemoteHost), RemotePort))
            End If
        End Sub

        ''' <summary>
        ''' Hands over the text that arrived last, cut to maxLen characters.
        ''' </summary>
        Public Sub GetData(ByRef data As Object, Optional ByVal type As Object = Nothing, Optional ByVal maxLen As Object = Nothing)
            ' The type argument is ignored here and the data is always a string, whereas the
            ' Winsock control converts the data to the type asked for.
            data = If(maxLen Is Nothing, received, Strings.Left(received, maxLen))
            received = ""
        End Sub

        Private Sub poll_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles poll.Tick
            Dim state As StateConstants = CtlState
            If state <> StateConstants.sckConnected AndAlso state <> StateConstants.sckOpen Then Return
            ' Each datagram, or each block a stream read gives, is one DataArrival.
            Do While sock IsNot Nothing AndAlso sock.Available > 0
                Dim buffer(sock.Available - 1) As Byte
                Dim from As EndPoint = New IPEndPoint(IPAddress.Any, 0)
                Dim count As Integer
                If Protocol = ProtocolConstants.sckTCPProtocol Then
                    count = sock.Receive(buffer)
                    from = sock.RemoteEndPoint
                Else
                    count = sock.ReceiveFrom(buffer, from)
                End If
                senderIP = CType(from, IPEndPoint).Address.ToString()
                received = Encoding.ASCII.GetString(buffer, 0, count)
                RaiseEvent DataArrival(Me, New DMSWinsockControlEvents_DataArrivalEvent(count))
            Loop
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
