Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports Xunit

''' <summary>
''' Drives the server form against a board played on a pseudo-terminal and against TCP stations on
''' the loopback address. Each test starts in a new folder and writes the config record first: TCP
''' port, serial port name, and a third field that, at 1, starts the window minimized. Tests that
''' stay in this process dispose the form. Every path that ends the program runs one of the public
''' shared scenarios at the bottom in a child process through RunToEnd, and the test checks the
''' dialog names that child writes. The board's Received text builds up across the children of one
''' test, because one board serves them all.
''' </summary>
Public Class ServerFormTests
    ''' <summary>
    ''' Read relative to the current folder, which NewFolder replaces for each test, so no test sees
    ''' another's record.
    ''' </summary>
    Private Const Config As String = "c:\Remote Station Control\BellaVexConfig.txt"

    <Fact>
    Public Sub StartsOnItsPortsAndPollsTheBoard()
        NewFolder()
        Using board As New TestBoard
            File.WriteAllText(Config, "7101;" & TestBoard.PortName & ";1;")
            Using server As ServerForm = Started(Of ServerForm)()
                ' The server polls the board with 00 as it starts; nothing answers it in this
                ' test.
                Assert.True(board.Hears("00"))
                Assert.Equal("7101", server.txtPort.Text)
                Assert.Equal(TestBoard.PortName, server.txtComPort.Text)
                Assert.Equal("Server Started - Serial Port Connected", server.txtStatus.Text)
                ' Minimizing happens after Show returns, so Pump runs the form's messages until
                ' the state changes.
                Assert.True(Pump(Function() server.WindowState = FormWindowState.Minimized))
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Each command waits for the board's own answer to it, not the one the server holds from
    ''' before (here the start poll's 2).
    ''' </summary>
    <Fact>
    Public Sub RelaysEachCommandAndServesTheNextStation()
        NewFolder()
        Using board As New TestBoard
            File.WriteAllText(Config, "7102;" & TestBoard.PortName & ";0;")
            Using server As ServerForm = Started(Of ServerForm)()
                Assert.True(board.Hears("00"))
                ' Answering the start poll leaves 2 held in the shared SerialReturnMessage, which
                ' is the earlier value that later commands must not pick up.
                board.Answer("2")
                Assert.True(Pump(Function() ServerForm.SerialReturnMessage = "2"))
                Using first As New TcpClient("127.0.0.1", 7102)
                    ' The station receives 1 for the board's 1, K for its OK and N for its NO.
                    Assert.Equal("1", Relay(first, board, "21", "1"))
                    Assert.Equal("K", Relay(first, board, "01", "OK"))
                End Using
                ' A second connection, made after the first has closed, shows the server goes on
                ' to accept the next station.
                Using second As New TcpClient("127.0.0.1", 7102)
                    Assert.Equal("N", Relay(second, board, "22", "NO"))
                    ' With no answer the station gets Z, not the held reply; a 3 sent without its
                    ' line ending also gives Z.
                    Assert.Equal("Z", Relay(second, board, "00", Nothing))
                    Assert.Equal("Z", Relay(second, board, "23", "3", ""))
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Sends the command as a station does, though in two pieces as a network may deliver it, has
    ''' the board answer it once it arrives (or stay silent, or leave its line unended), and gives
    ''' back what the server sends the station.
    ''' </summary>
    Private Function Relay(ByVal station As TcpClient, ByVal board As TestBoard, ByVal command As String, ByVal answer As String,
                           Optional ByVal ending As String = vbLf) As String
        Dim stream As NetworkStream = station.GetStream()
        Dim before As String = board.Received
        ' Splitting after the first digit, with a 0.2-second pump between the pieces, makes the
        ' server join a command that arrives in two reads; the $ marks its end.
        For Each piece As String In {command.Substring(0, 1), command.Substring(1) & "$"}
            Dim bytes As Byte() = Encoding.ASCII.GetBytes(piece)
            stream.Write(bytes, 0, bytes.Length)
            Pump(Function() False, 0.2)
        Next
        ' Because Hears looks for the earlier text followed by the two digits, the digits must
        ' reach the board right after what it had already heard, with no $ between.
        Assert.True(board.Hears(before & command))
        If answer IsNot Nothing Then board.Answer(answer, ending)
        Assert.True(Pump(Function() stream.DataAvailable))
        ' Ten bytes leave room for any reply these tests expect.
        Dim reply(9) As Byte
        Return Encoding.ASCII.GetString(reply, 0, stream.Read(reply, 0, reply.Length))
    End Function

    <Fact>
    Public Sub BadStartShowsItsMessageAndSetupThenEnds()
        NewFolder()
        ' A child that did not end would also write not ended, so an exact match shows End ran
        ' after the last message.
        Dim ending As String = "MessageBoxForm" & vbLf & "SetupForm" & vbLf & "MessageBoxForm" & vbLf
        ' No config file has been written yet.
        Assert.Equal(ending, RunToEnd("ServerStarts"))
        ' The serial port field is empty.
        File.WriteAllText(Config, "7103;;0;")
        Assert.Equal(ending, RunToEnd("ServerStarts"))
        ' The named serial port does not exist.
        File.WriteAllText(Config, "7103;/dev/ttyUSBnone;0;")
        Assert.Equal(ending, RunToEnd("ServerStarts"))
        ' Holding 7103 keeps the server from listening on it while the board and record are
        ' otherwise good.
        Dim other As New TcpListener(IPAddress.Any, 7103)
        other.Start()
        Try
            Using board As New TestBoard
                File.WriteAllText(Config, "7103;" & TestBoard.PortName & ";0;")
                Assert.Equal(ending, RunToEnd("ServerStarts"))
            End Using
        Finally
            other.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub ExitSetupMenuAndWindowCloseSendTheCloseCommandAndEnd()
        NewFolder()
        Using board As New TestBoard
            File.WriteAllText(Config, "7104;" & TestBoard.PortName & ";0;")
            ' Each way out sends 27 to the board before ending, after the 00 start poll, so the
            ' board's text grows by 0027 per child.
            Assert.Equal("", RunToEnd("ServerExits"))
            Assert.Equal("0027", board.Received)
            ' The setup menu shows the setup form and then a message before the program ends.
            Assert.Equal("SetupForm" & vbLf & "MessageBoxForm" & vbLf, RunToEnd("ServerSetupMenu"))
            Assert.Equal("00270027", board.Received)
            Assert.Equal("", RunToEnd("ServerWindowCloses"))
            Assert.Equal("002700270027", board.Received)
        End Using
    End Sub

    ''' <summary>
    ''' Pumps for ten seconds after the start, so a server that failed to end would go on to print
    ''' not ended.
    ''' </summary>
    Public Shared Sub ServerStarts()
        Started(Of ServerForm)()
        Pump(Function() False, 10)
    End Sub

    ''' <summary>
    ''' Called by name in the child; PerformClick runs the item's handler, and the empty output
    ''' shows that handler ends the process.
    ''' </summary>
    Public Shared Sub ServerExits()
        Started(Of ServerForm)().txtExit.PerformClick()
    End Sub

    Public Shared Sub ServerSetupMenu()
        Started(Of ServerForm)().txtSetup.PerformClick()
    End Sub

    Public Shared Sub ServerWindowCloses()
        Started(Of ServerForm)().Close()
    End Sub

End Class
