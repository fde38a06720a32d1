' Stand-in for the Winsock_Control TCP client control, which is not to be had here: only the
' members that LoadView calls, doing real TCP through System.Net.Sockets. Its events are raised
' on the thread that called Connect, so the form's handlers may touch its controls.
Imports System.ComponentModel
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Namespace Winsock_Control

    Public Enum WinsockStates
        Closed = 0
        Connecting = 6
        Connected = 7
    End Enum

    Public Class Winsock
        Inherits Component

        Public Event Connected(ByVal sender As Winsock)
        Public Event Disconnected(ByVal sender As Winsock)
        Public Event DataArrival(ByVal sender As Winsock, ByVal BytesTotal As Integer)
        Public Event HandleError(ByVal sender As Winsock, ByVal Description As String, ByVal Method As String, ByVal myEx As String)

        Public Property LocalPort As Integer
        Public Property RemoteIP As String = ""
        Public Property RemotePort As Integer

        Private client As TcpClient
        Private state As WinsockStates = WinsockStates.Closed
        Private context As SynchronizationContext
        Private ReadOnly received As New StringBuilder

        Public Function GetState() As WinsockStates
            Return state
        End Function

        ''' <summary>Connects to RemoteIP:RemotePort in the background.</summary>
        Public Sub Connect()
            Close()
            context = If(SynchronizationContext.Current, New SynchronizationContext())
            Dim socket As New TcpClient()
            client = socket
            state = WinsockStates.Connecting
            Dim host As String = RemoteIP
            Dim port As Integer = RemotePort
            Dim worker As New Thread(Sub() Run(socket, host, port))
            worker.IsBackground = True
            worker.Start()
        End Sub

        Private Sub Run(ByVal socket As TcpClient, ByVal host As String, ByVal port As Integer)
            Try
                socket.Connect(host, port)
            Catch ex As Exception
                Raise(socket, Sub()
                                  state = WinsockStates.Closed
                                  RaiseEvent HandleError(Me, ex.Message, "Connect", ex.ToString())
                              End Sub)
                Exit Sub
            End Try
            Raise(socket, Sub()
                              state = WinsockStates.Connected
                              RaiseEvent Connected(Me)
                          End Sub)
            Dim buffer(4095) As Byte
            Dim count As Integer
            Do
                Try
                    count = socket.GetStream().Read(buffer, 0, buffer.Length)
                Catch ex As Exception
                    count = 0
                End Try
                If count = 0 Then Exit Do
                Dim text As String = Encoding.ASCII.GetString(buffer, 0, count)
                Raise(socket, Sub()
                                  received.Append(text)
                                  RaiseEvent DataArrival(Me, count)
                              End Sub)
            Loop
            Raise(socket, Sub()
                              state = WinsockStates.Closed
                              RaiseEvent Disconnected(Me)
                          End Sub)
        End Sub

        ''' <summary>Runs the action on the caller's thread, unless this socket was closed since.</summary>
        Private Sub Raise(ByVal socket As TcpClient, ByVal action As Action)
            context.Post(Sub()
                             If socket Is client Then action()
                         End Sub, Nothing)
        End Sub

        Public Sub Close()
            If client IsNot Nothing Then client.Close()
            client = Nothing
            state = WinsockStates.Closed
            received.Clear()
        End Sub

        Public Sub Send(ByVal data As String)
            Try
                Dim bytes() As Byte = Encoding.ASCII.GetBytes(data)
                client.GetStream().Write(bytes, 0, bytes.Length)
            Catch ex As Exception
                RaiseEvent HandleError(Me, ex.Message, "Send", ex.ToString())
            End Try
        End Sub

        ''' <summary>Returns what has arrived since the last call, and clears it.</summary>
        Public Sub GetData(ByRef data As String)
            data = received.ToString()
            received.Clear()
        End Sub

    End Class

End Namespace
