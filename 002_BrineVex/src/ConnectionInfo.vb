Imports System.Net
Imports System.Net.Sockets
Imports System.Text

''' <summary>
''' The station's link to the server in network mode. It connects when created, and once
''' AwaitData is called it hands each piece of text the server sends to the callback.
''' </summary>
Public Class ConnectionInfo
    Private _Client As TcpClient
    Private _Stream As NetworkStream
    Private _AppendMethod As Action(Of String)
    Private _Buffer(255) As Byte

    Public ReadOnly Property Client As TcpClient
        Get
            Return _Client
        End Get
    End Property

    ''' <summary>
    ''' Nothing once the server has ended the link, so PicaxeWrite sends no more.
    ''' </summary>
    Public ReadOnly Property Stream As NetworkStream
        Get
            Return _Stream
        End Get
    End Property

    ''' <summary>
    ''' Connects to the server, or throws when it cannot be reached.
    ''' </summary>
    Public Sub New(ByVal address As IPAddress, ByVal port As Integer, ByVal append As Action(Of String))
        _AppendMethod = append
        _Client = New TcpClient
        _Client.Connect(address, port)
        _Stream = _Client.GetStream
    End Sub

    Public Sub AwaitData()
        _Stream.BeginRead(_Buffer, 0, _Buffer.Length, AddressOf DoReadData, _Stream)
    End Sub

    ''' <summary>
    ''' Runs on a pool thread for each read. A closed or failed link closes the stream, which
    ''' also closes the socket, and reading stops.
    ''' </summary>
    Private Sub DoReadData(ByVal result As IAsyncResult)
        Dim stream As NetworkStream = CType(result.AsyncState, NetworkStream)
        Dim bytesRead As Integer = 0
        Try
            bytesRead = stream.EndRead(result)
        Catch ex As Exception
        End Try
        If bytesRead = 0 Then
            _Stream = Nothing
            stream.Close()
            Return
        End If
        _AppendMethod(Encoding.ASCII.GetString(_Buffer, 0, bytesRead))
        AwaitData()
    End Sub
End Class
