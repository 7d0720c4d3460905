Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading.Tasks
Imports Xunit

''' <summary>
''' Drives the station form in serial mode against the test board, and in network mode against a TCP
''' listener that plays the server. Serial commands go out as two digits with no end mark; network
''' commands end in $. The replies, from the board or the server, decide which buttons turn black,
''' and each reply brings a 00 poll. Paths that end the program run as the shared scenarios at the
''' bottom, in a child process through RunToEnd.
''' </summary>
Public Class StationTests
    Private Const Config As String = "c:\Remote Station Control\SOLDAVIOStaDTSContConfig.txt"

    ''' <summary>
    ''' A serial-mode record naming antennas and outputs 1 to 3; saved holds fields 19 to 28.
    ''' </summary>
    Private Shared Function Serial(ByVal saved As String, Optional ByVal port As String = TestBoard.PortName) As String
        ' Antennas 1 to 3 and outputs 1 to 3 are named, and the rest are blank, so buttons 4 and
        ' up stay disabled; port goes into field 18 so a bad start can give an empty or absent
        ' serial port.
        Return "7010;127.0.0.1;0;Beam;Dipole;Vertical;;;;Amp;Tuner;Lights;;;;;;" & port & ";" & saved
    End Function

    <Fact>
    Public Sub SerialStartRestoresTheSavedOutputsAndAntenna()
        NewFolder()
        Using board As New TestBoard
            File.WriteAllText(Config, Serial("3;1;0;1;0;0;0;0;0;1;"))
            Using station As RemoteStationDTSContBase = Started(Of RemoteStationDTSContBase)()
                ' 17 clears all outputs because field 28 is 1, 01 and 05 switch on saved outputs 1
                ' and 3, and 23 restores antenna 3.
                Assert.True(board.Hears("17010523"))
                ' The exact match shows nothing more is sent, since polls wait for a reply the
                ' board has not given.
                Assert.Equal("17010523", board.Received)
                Assert.Equal("Dipole", station.antTextBox2.Text)
                Assert.True(station.antButton3.Enabled And station.ctrlButton3.Enabled)
                Assert.False(station.antButton4.Enabled Or station.ctrlButton4.Enabled)
                Assert.Equal(Color.Black, station.ctrlButton1.BackColor)
                Assert.NotEqual(Color.Black, station.ctrlButton2.BackColor)
                ' The restored antenna shows black before the board confirms it.
                Assert.Equal(Color.Black, station.antButton3.BackColor)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub AnAntennaClickIsPendingUntilTheBoardConfirmsIt()
        NewFolder()
        Using board As New TestBoard
            File.WriteAllText(Config, Serial("1;0;0;0;0;0;0;0;0;0;"))
            Using station As RemoteStationDTSContBase = Started(Of RemoteStationDTSContBase)()
                ' With field 28 at 0, no 17 comes before the antenna command.
                Assert.True(board.Hears("21"))
                Click(station.antButton2)
                ' Blue marks the click as pending, and the old antenna loses its black.
                Assert.Equal(Color.Blue, station.antButton2.BackColor)
                Assert.Equal(Color.Transparent, station.antButton1.BackColor)
                Assert.True(board.Hears("2122"))
                board.Answer("2")
                ' The board's 2 confirms the choice and turns the button black.
                Assert.True(Pump(Function() station.antButton2.BackColor = Color.Black))
                Assert.Equal(Color.Red, station.antTextBox2.ForeColor)
                Click(station.antButtonGnd)
                Assert.Equal(Color.Blue, station.antButtonGnd.BackColor)
                ' 20 grounds every antenna.
                Assert.True(board.Hears("212220"))
                board.Answer("0")
                Assert.True(Pump(Function() station.antButtonGnd.BackColor = Color.Black))
                Assert.Equal("All Antennas Grounded", station.antTextBoxGnd.Text)
                ' Hover and leave change only the antenna text's color.
                Raise(station.antButton1, "OnMouseHover")
                Assert.Equal(Color.Blue, station.antTextBox1.ForeColor)
                Raise(station.antButton1, "OnMouseLeave")
                Assert.Equal(Color.Black, station.antTextBox1.ForeColor)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub OutputsToggleAndAllOffClearsThem()
        NewFolder()
        Using board As New TestBoard
            File.WriteAllText(Config, Serial("1;0;0;0;0;0;0;0;0;1;"))
            Using station As RemoteStationDTSContBase = Started(Of RemoteStationDTSContBase)()
                Assert.True(board.Hears("1721"))
                ' Output 2 on sends 03 and off sends 04; output 1 on sends 01 and output 3 on
                ' sends 05.
                Click(station.ctrlButton2)
                Assert.Equal(Color.Black, station.ctrlButton2.BackColor)
                Assert.Equal(Color.Transparent, station.ctrlButtonAll.BackColor)
                Assert.Equal("Turn Off All Controls?", station.ctrlTextBoxAll.Text)
                Click(station.ctrlButton2)
                ' With no output on, the all-off button turns black and its text changes.
                Assert.Equal(Color.Black, station.ctrlButtonAll.BackColor)
                Assert.Equal("No Controls Selected", station.ctrlTextBoxAll.Text)
                Click(station.ctrlButton1)
                Click(station.ctrlButton3)
                ' All-off sends 17 and clears every output's black.
                Click(station.ctrlButtonAll)
                Assert.True(board.Hears("1721030401" & "05" & "17"))
                Assert.Equal(Color.Transparent, station.ctrlButton1.BackColor)
                Assert.Equal(Color.Transparent, station.ctrlButton3.BackColor)
                Assert.Equal("No Controls Selected", station.ctrlTextBoxAll.Text)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Every reply schedules a poll. A fourth NO in a row would end the program, so the last NO
    ''' is retried only because the antenna digit before it reset the count.
    ''' </summary>
    <Fact>
    Public Sub RepliesResetTheCountsAndKeepThePollGoing()
        NewFolder()
        Using board As New TestBoard
            File.WriteAllText(Config, Serial("1;0;0;0;0;0;0;0;0;0;"))
            Using station As RemoteStationDTSContBase = Started(Of RemoteStationDTSContBase)()
                Dim expected As String = "21"
                Assert.True(board.Hears(expected))
                ' Each reply, whether OK, NO or a digit, is followed by one 00 poll; the reply
                ' text labels a failing assertion.
                For Each reply As String In {"OK", "NO", "NO", "NO", "3", "NO"}
                    board.Answer(reply)
                    expected &= "00"
                    Assert.True(board.Hears(expected), reply)
                Next
                Assert.Equal("Serial Communications OK", station.txtSerialStatusRpt.Text)
                ' The board's 3 makes antenna 3 active without a click.
                Assert.Equal(Color.Black, station.antButton3.BackColor)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub NetworkModeSendsEachCommandThroughTheServer()
        NewFolder()
        ' Plays the server; fields 1 and 2 of the record point the station at it, and field 3
        ' selects network mode.
        Dim listener As New TcpListener(IPAddress.Loopback, 7201)
        listener.Start()
        Try
            File.WriteAllText(Config, "7201;127.0.0.1;1;Beam;Dipole;;;;;Amp;;;;;;;;;2;1;0;0;0;0;0;0;0;0;")
            Using station As RemoteStationDTSContBase = Started(Of RemoteStationDTSContBase)()
                Using server As TcpClient = listener.AcceptTcpClient()
                    Dim link As NetworkStream = server.GetStream()
                    Dim heard As String = ""
                    Dim hears As Func(Of String, Boolean) =
                        Function(text) Pump(Function()
                                                Dim buffer(99) As Byte
                                                If link.DataAvailable Then heard &= Encoding.ASCII.GetString(buffer, 0, link.Read(buffer, 0, buffer.Length))
                                                Return heard = text
                                            End Function)
                    ' The saved output 1 is switched on before antenna 2 is restored, each command
                    ' ending in $; there is no 17 since field 28 is 0.
                    Assert.True(hears("01$22$"))
                    link.Write(Encoding.ASCII.GetBytes("1"), 0, 1)
                    ' The server's 1 makes antenna 1 the active one, and each reply, Z included,
                    ' brings a 00$ poll.
                    Assert.True(Pump(Function() station.antButton1.BackColor = Color.Black))
                    Assert.True(hears("01$22$00$"))
                    link.Write(Encoding.ASCII.GetBytes("Z"), 0, 1)
                    Assert.True(hears("01$22$00$00$"))
                End Using
            End Using
        Finally
            listener.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub AServerThatEndsTheLinkEndsTheProgramOnTheNextSend()
        NewFolder()
        Dim listener As New TcpListener(IPAddress.Loopback, 7202)
        listener.Start()
        Try
            File.WriteAllText(Config, "7202;127.0.0.1;1;Beam;;;;;;;;;;;;;;;1;0;0;0;0;0;0;0;0;0;")
            ' The listener reads the three bytes of the start command 21$ and then closes, which
            ' ends the link.
            Dim drop As Task = Task.Run(Sub()
                                            Using link As TcpClient = listener.AcceptTcpClient()
                                                link.GetStream().Read(New Byte(2) {}, 0, 3) ' the saved antenna, then the link ends
                                            End Using
                                        End Sub)
            ' A single message and no not ended mean the click after the close ended the program.
            Assert.Equal("MessageBoxForm" & vbLf, RunToEnd("StationSendsAfterTheServerLeft"))
            Assert.True(drop.IsCompleted)
        Finally
            listener.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub BadStartShowsItsMessageAndConfigureThenEnds()
        NewFolder()
        ' Every bad start gives the same message, configure form and message, then ends.
        Dim ending As String = "MessageBoxForm" & vbLf & "RemoteStationContConfigure" & vbLf & "MessageBoxForm" & vbLf
        Assert.Equal(ending, RunToEnd("StationStarts"))
        ' Besides the missing file: an empty and an absent serial port, network mode with nothing
        ' listening on 7203, and a host name where an address is expected.
        For Each record As String In {Serial("1;0;0;0;0;0;0;0;0;0;", ""), Serial("1;0;0;0;0;0;0;0;0;0;", "/dev/ttyUSBnone"),
                                      "7203;127.0.0.1;1;Beam;;;;;;;;;;;;;;;1;0;0;0;0;0;0;0;0;0;",
                                      "7203;localhost;1;Beam;;;;;;;;;;;;;;;1;0;0;0;0;0;0;0;0;0;"}
            File.WriteAllText(Config, record)
            Assert.Equal(ending, RunToEnd("StationStarts"))
        Next
    End Sub

    <Fact>
    Public Sub ConfigureMenuExitAndWindowCloseEnd()
        NewFolder()
        Using board As New TestBoard
            File.WriteAllText(Config, Serial("1;0;0;0;0;0;0;0;0;0;"))
            ' The configure menu shows its form and then a message before ending; exit and window
            ' close end with no dialog.
            Assert.Equal("RemoteStationContConfigure" & vbLf & "MessageBoxForm" & vbLf, RunToEnd("StationConfigureMenu"))
            Assert.Equal("", RunToEnd("StationExits"))
            Assert.Equal("", RunToEnd("StationWindowCloses"))
        End Using
    End Sub

    ''' <summary>
    ''' No pump follows the start, so a failing start must end before Show returns, or the child
    ''' would print not ended.
    ''' </summary>
    Public Shared Sub StationStarts()
        Started(Of RemoteStationDTSContBase)()
    End Sub

    Public Shared Sub StationSendsAfterTheServerLeft()
        Dim station As RemoteStationDTSContBase = Started(Of RemoteStationDTSContBase)()
        ' Two seconds give the read callback time to see the closed link before the click sends.
        Pump(Function() False, 2)
        Click(station.antButton1)
    End Sub

    Public Shared Sub StationConfigureMenu()
        Started(Of RemoteStationDTSContBase)().ConfigureToolStripMenuItem.PerformClick()
    End Sub

    Public Shared Sub StationExits()
        Started(Of RemoteStationDTSContBase)().ExitToolStripMenuItem.PerformClick()
    End Sub

    Public Shared Sub StationWindowCloses()
        Started(Of RemoteStationDTSContBase)().Close()
    End Sub

End Class
