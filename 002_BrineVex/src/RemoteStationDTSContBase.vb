' Switches one of six antennas, or grounds them all, and eight on/off outputs by sending
' two-character commands. They go straight out over a serial port, or, when the configuration
' marks the program as a client, over a network link with a '$' after each command. Load reads a
' semicolon-separated configuration line, restores the labels and the saved antenna and output
' states, and sends them again. Each reply becomes a one-character code: serial replies come
' through Receiver and Timer1, network replies through AppendOutput and Timer3. ServerMsg
' dispatches that code, updates the display, adjusts failure counters and queues the '00' poll
' through Timer4, so replies and polls keep each other going. The shared fields cmdwrite (next
' command) and recmessage (last reply) join these steps, and too many failure replies in a row end
' the process after a warning.
Imports System.IO.Ports
Imports System.IO
Imports System.ComponentModel

Imports System.Net.Sockets
Imports System.Net

Partial Public Class RemoteStationDTSContBase
    ''' <summary>
    ''' Holds only the first line of the configuration file, so every setting must sit on that one
    ''' line.
    ''' </summary>
    Dim cfgFile As String
    ''' <summary>
    ''' Antenna state as text: '0' means all grounded, '1' to '6' one antenna, '' unknown. Both
    ''' coloring methods and the hover handlers test these exact strings, and any other value leaves
    ''' the antenna buttons as they were.
    ''' </summary>
    Dim selectedant As String
    ''' <summary>
    ''' Output states cont1 to cont8 are '1' for on and '0' for off. The click handlers toggle only
    ''' from these two values, so an empty value from a short configuration line sends nothing until
    ''' the all-off button sets it to '0'.
    ''' </summary>
    Dim cont1 As String
    Dim cont2 As String
    Dim cont3 As String
    Dim cont4 As String
    Dim cont5 As String
    Dim cont6 As String
    Dim cont7 As String
    Dim cont8 As String
    ''' <summary>
    ''' "1" while the all-off row is shown as active. The all-off button sets it, and so does
    ''' ContAllColor when every output is "0"; ContAllColor sets it to "0" while any output is on.
    ''' </summary>
    Dim contall As String
    ''' <summary>
    ''' Collects the characters of the configuration field being read and is emptied after each
    ''' semicolon.
    ''' </summary>
    Dim confstr As String
    Dim comport As String
    Dim contCode As String
    ''' <summary>
    ''' Two-digit command that the next PicaxeWrite sends. Output n is turned on by code 2n-1 and
    ''' off by 2n; for example output 5 uses '09' and '10'. '17' turns all outputs off, '20'
    ''' grounds, '21' to '26' pick an antenna, and '00' polls.
    ''' </summary>
    Dim cmdwrite As String
    ''' <summary>
    ''' Counts consecutive 'N' replies. An antenna report, or a 'K' while it is below 3, resets it
    ''' to 0.
    ''' </summary>
    Dim DTScom As Integer
    ''' <summary>
    ''' Counts 'Z' replies since the last success reply. When a 'Z' arrives with zcode already at
    ''' 10, the program ends.
    ''' </summary>
    Dim zcode As Integer
    ''' <summary>
    ''' Counts network sends that failed and were turned into 'X' by PicaxeWrite. It is reset
    ''' together with zcode.
    ''' </summary>
    Dim xcode As Integer
    Dim msg As String
    ''' <summary>
    ''' Port text from configuration field 1. It is converted with CInt only when StartClient
    ''' connects.
    ''' </summary>
    Dim Firewallport As String
    Dim IPClient As String
    ''' <summary>
    ''' Configuration field 3. '0' selects direct serial mode; any other value, including empty,
    ''' selects network mode through StartClient.
    ''' </summary>
    Dim clientConfiged As String
    Dim clientSocket As New TcpClient
    Public serverStream As NetworkStream
    Public tcpListener As New TcpListener(CInt(Firewallport))
    Private client As TcpClient
    Private Const BYTES_TO_READ As Integer = 255
    Private readBuffer(BYTES_TO_READ) As Byte
    Dim writCount As Integer = 0
    ''' <summary>
    ''' Last reply, shared by the reply sources and ServerMsg. Receiver writes it on the serial
    ''' port's event thread, Timer3 copies it from RptTextBox and PicaxeWrite sets 'X'. ServerMsg
    ''' clears it before returning, and Timer1 reads the empty value as no reply yet.
    ''' </summary>
    Dim recmessage As String
    Dim receivedstring As String
    Dim noserverresponse As Integer
    ''' <summary>
    ''' Network link built by StartClient. PicaxeWrite checks that it exists, is connected and has a
    ''' stream before it writes.
    ''' </summary>
    Private _Connection As ConnectionInfo
    Dim flag As String = "0"
    Dim antnum As String
    ''' <summary>
    ''' One-based index of the configuration field being parsed.
    ''' </summary>
    Dim number As Integer

    ''' <summary>
    ''' Reads the configuration, opens the chosen transport, restores and resends the saved states,
    ''' then starts waiting for replies. The timers are disabled first so that no tick runs
    ''' ServerMsg before the fields it reads are loaded. A missing file, an empty or unopenable com
    ''' port, or a failed connection each open the configure dialog and then end the process,
    ''' because settings are read only here.
    ''' </summary>
    Private Sub RemoteStationContBase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = False : Timer3.Enabled = False : Timer4.Enabled = False
        Try
            ' Fixed path; only the first line is read.
            Using InputReader As New StreamReader("c:\Remote Station Control\SOLDAVIOStaDTSContConfig.txt")
                cfgFile = InputReader.ReadLine()
            End Using
        Catch ex As Exception
            MessageBox.Show("Could not find the file: c:\Remote Station Control\SOLDAVIOStaDTSContConfig.txt. This configuration file must be located in the C:\Remote Station Control folder on the computer running this program. Transferring control to the Configure Screen to build and save this file.")
            ' The dialog is modal. The process ends after it closes because the new file is read
            ' only on the next start.
            Dim frm As New RemoteStationContConfigure : frm.StartPosition = FormStartPosition.CenterScreen : frm.ShowDialog()
            MessageBox.Show("The application will now close. You must restart the program now to incorporate the new configuration file.")
            SerialPort1.Close() : End
        End Try
        ' Fields are separated by semicolons, and each is taken only when its closing ';' is
        ' reached, so text after the last semicolon is ignored. For example, 'a;b;0;' sets port
        ' 'a', address 'b' and serial mode and leaves all later fields unset. The order is: 1
        ' port, 2 address, 3 mode, 4-9 antenna labels, 10-17 output labels, 18 com port, 19
        ' antenna, 20-27 output states, 28 all-off flag.
        number = 1 : confstr = "" : Dim I As Integer
        For I = 0 To cfgFile.Length - 1
            If cfgFile(I) = ";" Then
                Select Case number
                    Case 1
                        Firewallport = confstr : PortTextBox.Text = Firewallport : confstr = "" : number = number + 1
                    Case 2
                        IPClient = confstr : ServerTextBox.Text = IPClient : confstr = "" : number = number + 1
                    Case 3
                        clientConfiged = confstr : confstr = "" : number = number + 1
                    Case 4
                        antTextBox1.Text = confstr
                        ' An empty label disables its button, so an antenna with no label cannot
                        ' be selected. The string "False" or "True" is converted to the Boolean
                        ' Enabled.
                        If antTextBox1.Text = "" Then antButton1.Enabled = "False" Else antButton1.Enabled = "True"
                        confstr = "" : number = number + 1
                    Case 5
                        antTextBox2.Text = confstr
                        If antTextBox2.Text = "" Then antButton2.Enabled = "False" Else antButton2.Enabled = "True"
                        confstr = "" : number = number + 1
                    Case 6
                        antTextBox3.Text = confstr
                        If antTextBox3.Text = "" Then antButton3.Enabled = "False" Else antButton3.Enabled = "True"
                        confstr = "" : number = number + 1
                    Case 7
                        antTextBox4.Text = confstr
                        If antTextBox4.Text = "" Then antButton4.Enabled = "False" Else antButton4.Enabled = "True"
                        confstr = "" : number = number + 1
                    Case 8
                        antTextBox5.Text = confstr
                        If antTextBox5.Text = "" Then antButton5.Enabled = "False" Else antButton5.Enabled = "True"
                        confstr = "" : number = number + 1
                    Case 9
                        antTextBox6.Text = confstr
                        If antTextBox6.Text = "" Then antButton6.Enabled = "False" Else antButton6.Enabled = "True"
                        confstr = "" : number = number + 1
                    Case 10
                        ctrlTextBox1.Text = confstr
                        ' The eight output buttons follow the same rule: no label, no button.
                        If ctrlTextBox1.Text = "" Then ctrlButton1.Enabled = "False" Else ctrlButton1.Enabled = "True"
                        confstr = "" : number = number + 1
                    Case 11
                        ctrlTextBox2.Text = confstr
                        If ctrlTextBox2.Text = "" Then ctrlButton2.Enabled = "False" Else ctrlButton2.Enabled = "True"
                        confstr = "" : number = number + 1
                    Case 12
                        ctrlTextBox3.Text = confstr
                        If ctrlTextBox3.Text = "" Then ctrlButton3.Enabled = "False" Else ctrlButton3.Enabled = "True"
                        number = number + 1 : confstr = ""
                    Case 13
                        ctrlTextBox4.Text = confstr
                        If ctrlTextBox4.Text = "" Then ctrlButton4.Enabled = "False" Else ctrlButton4.Enabled = "True"
                        number = number + 1 : confstr = ""
                    Case 14
                        ctrlTextBox5.Text = confstr
                        If ctrlTextBox5.Text = "" Then ctrlButton5.Enabled = "False" Else ctrlButton5.Enabled = "True"
                        number = number + 1 : confstr = ""
                    Case 15
                        ctrlTextBox6.Text = confstr
                        If ctrlTextBox6.Text = "" Then ctrlButton6.Enabled = "False" Else ctrlButton6.Enabled = "True"
                        number = number + 1 : confstr = ""
                    Case 16
                        ctrlTextBox7.Text = confstr
                        If ctrlTextBox7.Text = "" Then ctrlButton7.Enabled = "False" Else ctrlButton7.Enabled = "True"
                        number = number + 1 : confstr = ""
                    Case 17
                        ctrlTextBox8.Text = confstr
                        If ctrlTextBox8.Text = "" Then ctrlButton8.Enabled = "False" Else ctrlButton8.Enabled = "True"
                        number = number + 1 : confstr = ""
                    Case 18
                        comport = confstr : number = number + 1 : confstr = ""
                    Case 19
                        selectedant = confstr : number = number + 1 : confstr = ""
                    Case 20
                        cont1 = confstr : number = number + 1 : confstr = ""
                    Case 21
                        cont2 = confstr : number = number + 1 : confstr = ""
                    Case 22
                        cont3 = confstr : number = number + 1 : confstr = ""
                    Case 23
                        cont4 = confstr : number = number + 1 : confstr = ""
                    Case 24
                        cont5 = confstr : number = number + 1 : confstr = ""
                    Case 25
                        cont6 = confstr : number = number + 1 : confstr = ""
                    Case 26
                        cont7 = confstr : number = number + 1 : confstr = ""
                    Case 27
                        cont8 = confstr : number = number + 1 : confstr = ""
                    Case 28
                        ' Field 28 neither advances number nor clears confstr. Any extra fields
                        ' are therefore appended to the same text, and each later semicolon writes
                        ' all of it into contall; for example '...;1;x;' leaves contall as '1x'.
                        contall = confstr
                End Select
            Else
                confstr = confstr & cfgFile(I)
            End If
        Next
        ' Serial mode needs a com port name before the port can be configured and opened.
        If clientConfiged = "0" Then
            If comport = "" Then
                MessageBox.Show("No com port has been selected.  Transferring control to the Configure Screen to set the com port")
                Dim frm As New RemoteStationContConfigure : frm.StartPosition = FormStartPosition.CenterScreen : frm.ShowDialog()
                MessageBox.Show("The application will now close. You must restart this program now to incorporate the new configuration file.") : End
            End If
            ' 4800 baud, 8 data bits, no parity, one stop bit. The 4000 ms read timeout bounds the
            ' blocking ReadLine in Receiver.
            SerialPort1.PortName = comport : SerialPort1.BaudRate = "4800" : SerialPort1.Parity = Parity.None
            SerialPort1.StopBits = StopBits.One : SerialPort1.DataBits = 8 : SerialPort1.ReadTimeout = "4000"
            msg = ""
            ' The network port and address controls are hidden because they do not apply in serial
            ' mode.
            ToolStripLabel1.Visible = False : ToolStripLabel2.Visible = False : PortTextBox.Visible = False : ServerTextBox.Visible = False
            Try
                SerialPort1.Open()
            Catch ex As Exception
                MessageBox.Show("The com port does not exist or is not available. A valid and available com port must be selected and saved in the configuration file. Transferring control to the Configure Screen to set the correct com port.")
                Dim frm As New RemoteStationContConfigure : frm.StartPosition = FormStartPosition.CenterScreen : frm.ShowDialog()
                MessageBox.Show("The application will now close. You must restart the program now to incorporate the new configuration file.")
                SerialPort1.Close() : End
            End Try
        Else
            ' Network mode: StartClient either connects or ends the process.
            StartClient()
        End If

        ' Saved states are sent to the device again in order: the all-off command first, then each
        ' output marked on, one command per PicaxeWrite. In network mode each of these sends needs
        ' an open link, or PicaxeWrite ends the process.
        If contall = "1" Then ctrlButtonAll.BackColor = Color.Black : ctrlTextBoxAll.ForeColor = Color.Red : cmdwrite = "17" : PicaxeWrite()
        If cont1 = "1" Then ctrlButton1.BackColor = Color.Black : ctrlTextBox1.ForeColor = Color.Red : cmdwrite = "01" : PicaxeWrite()
        If cont2 = "1" Then ctrlButton2.BackColor = Color.Black : ctrlTextBox2.ForeColor = Color.Red : cmdwrite = "03" : PicaxeWrite()
        If cont3 = "1" Then ctrlButton3.BackColor = Color.Black : ctrlTextBox3.ForeColor = Color.Red : cmdwrite = "05" : PicaxeWrite()
        If cont4 = "1" Then ctrlButton4.BackColor = Color.Black : ctrlTextBox4.ForeColor = Color.Red : cmdwrite = "07" : PicaxeWrite()
        If cont5 = "1" Then ctrlButton5.BackColor = Color.Black : ctrlTextBox5.ForeColor = Color.Red : cmdwrite = "09" : PicaxeWrite()
        If cont6 = "1" Then ctrlButton6.BackColor = Color.Black : ctrlTextBox6.ForeColor = Color.Red : cmdwrite = "11" : PicaxeWrite()
        If cont7 = "1" Then ctrlButton7.BackColor = Color.Black : ctrlTextBox7.ForeColor = Color.Red : cmdwrite = "13" : PicaxeWrite()
        If cont8 = "1" Then ctrlButton8.BackColor = Color.Black : ctrlTextBox8.ForeColor = Color.Red : cmdwrite = "15" : PicaxeWrite()

        ' Recomputes the all-off row from the restored outputs, overriding the saved contall.
        ContAllColor()
        ' Antenna commands are "2" followed by the antenna number; "20" grounds all. An unknown
        ' antenna ("") is asked for with the "00" poll.
        If selectedant = "0" Then cmdwrite = "20"
        If selectedant = "1" Then cmdwrite = "21"
        If selectedant = "2" Then cmdwrite = "22"
        If selectedant = "3" Then cmdwrite = "23"
        If selectedant = "4" Then cmdwrite = "24"
        If selectedant = "5" Then cmdwrite = "25"
        If selectedant = "6" Then cmdwrite = "26"
        If selectedant = "" Then cmdwrite = "00"
        ' The antenna command also acts as the first poll: its reply starts the ServerMsg cycle.
        PicaxeWrite()
        ' Shows the saved antenna as confirmed (black) before any reply arrives.
        ColorAntennas()

        ' Starts checking for the first serial reply. In network mode replies arrive through
        ' AppendOutput instead.
        If clientConfiged = "0" Then Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Sends cmdwrite over the active transport. Serial mode writes the two characters with no
    ''' terminator and then starts Timer1 to wait for a reply. Network mode writes the command
    ''' followed by a '$' delimiter as ASCII bytes. Callers must set cmdwrite immediately before
    ''' calling.
    ''' </summary>
    Private Sub PicaxeWrite()
        If clientConfiged = "0" Then
            Dim las As Integer
            ' Toggles Timer2 on and off 1000 times before each send and leaves it disabled.
            For las = 1 To 1000
                Timer2.Enabled = True : Timer2.Enabled = False
            Next
            Try
                SerialPort1.Write(cmdwrite)
            Catch ex As Exception
                ' A failed serial write is only shown in a message box; the code goes on to start
                ' Timer1.
                MessageBox.Show(ex.Message)
            End Try
            ' Timer1 is started even after a failed write, so it keeps checking recmessage.
            Timer1.Enabled = True
        Else
            Dim las As Integer
            For las = 1 To 1000
                Timer2.Enabled = True : Timer2.Enabled = False
            Next
            ' Each of the three checks must pass. A missing link, a client that is not connected
            ' or a null stream all take the Else path.
            If Not _Connection Is Nothing AndAlso _Connection.Client.Connected AndAlso Not _Connection.Stream Is Nothing Then
                ' For example, cmdwrite '23' goes out as the bytes of '23$'.
                Dim msg() As Byte = System.Text.Encoding.ASCII.GetBytes(cmdwrite & "$")
                _Connection.Stream.Write(msg, 0, msg.Length)
            Else
                ' A missing link is reported as 'X'. ServerMsg then calls PicaxeWrite again with
                ' '00', which fails the same way, so the calls nest until xcode reaches 10 and the
                ' warning ends the process. The End that follows ends it if ServerMsg ever
                ' returns.
                recmessage = "X"
                ServerMsg()
                End
            End If
        End If
    End Sub
    ''' <summary>
    ''' Marks the antenna just clicked as pending: blue background with red text, and every other
    ''' antenna and the ground button neutral. ColorAntennas repaints it in black once the device
    ''' reports the position. The ground label text changes only for '0' to '6'; '' clears the
    ''' colors but keeps the text.
    ''' </summary>
    Private Sub PrecolorAntennas()
        ' Unknown position: every button is shown neutral.
        If selectedant = "" Then
            antButtonGnd.BackColor = Color.Transparent : antTextBoxGnd.ForeColor = Color.Black
            antButton1.BackColor = Color.Transparent : antTextBox1.ForeColor = Color.Black
            antButton2.BackColor = Color.Transparent : antTextBox2.ForeColor = Color.Black
            antButton3.BackColor = Color.Transparent : antTextBox3.ForeColor = Color.Black
            antButton4.BackColor = Color.Transparent : antTextBox4.ForeColor = Color.Black
            antButton5.BackColor = Color.Transparent : antTextBox5.ForeColor = Color.Black
            antButton6.BackColor = Color.Transparent : antTextBox6.ForeColor = Color.Black
        ElseIf selectedant = "0" Then
            antButtonGnd.BackColor = Color.Blue : antTextBoxGnd.ForeColor = Color.Red
            antButton1.BackColor = Color.Transparent : antTextBox1.ForeColor = Color.Black
            antButton2.BackColor = Color.Transparent : antTextBox2.ForeColor = Color.Black
            antButton3.BackColor = Color.Transparent : antTextBox3.ForeColor = Color.Black
            antButton4.BackColor = Color.Transparent : antTextBox4.ForeColor = Color.Black
            antButton5.BackColor = Color.Transparent : antTextBox5.ForeColor = Color.Black
            antButton6.BackColor = Color.Transparent : antTextBox6.ForeColor = Color.Black
            antTextBoxGnd.Text = "All Antennas Grounded"
        ElseIf selectedant = "1" Then
            antButtonGnd.BackColor = Color.Transparent : antTextBoxGnd.ForeColor = Color.Black
            antButton1.BackColor = Color.Blue : antTextBox1.ForeColor = Color.Red
            antButton2.BackColor = Color.Transparent : antTextBox2.ForeColor = Color.Black
            antButton3.BackColor = Color.Transparent : antTextBox3.ForeColor = Color.Black
            antButton4.BackColor = Color.Transparent : antTextBox4.ForeColor = Color.Black
            antButton5.BackColor = Color.Transparent : antTextBox5.ForeColor = Color.Black
            antButton6.BackColor = Color.Transparent : antTextBox6.ForeColor = Color.Black
            antTextBoxGnd.Text = "Ground All Antennas?"
        ElseIf selectedant = "2" Then
            antButtonGnd.BackColor = Color.Transparent : antTextBoxGnd.ForeColor = Color.Black
            antButton1.BackColor = Color.Transparent : antTextBox1.ForeColor = Color.Black
            antButton2.BackColor = Color.Blue : antTextBox2.ForeColor = Color.Red
            antButton3.BackColor = Color.Transparent : antTextBox3.ForeColor = Color.Black
            antButton4.BackColor = Color.Transparent : antTextBox4.ForeColor = Color.Black
            antButton5.BackColor = Color.Transparent : antTextBox5.ForeColor = Color.Black
            antButton6.BackColor = Color.Transparent : antTextBox6.ForeColor = Color.Black
            antTextBoxGnd.Text = "Ground All Antennas?"
        ElseIf selectedant = "3" Then
            antButtonGnd.BackColor = Color.Transparent : antTextBoxGnd.ForeColor = Color.Black
            antButton1.BackColor = Color.Transparent : antTextBox1.ForeColor = Color.Black
            antButton2.BackColor = Color.Transparent : antTextBox2.ForeColor = Color.Black
            antButton3.BackColor = Color.Blue : antTextBox3.ForeColor = Color.Red
            antButton4.BackColor = Color.Transparent : antTextBox4.ForeColor = Color.Black
            antButton5.BackColor = Color.Transparent : antTextBox5.ForeColor = Color.Black
            antButton6.BackColor = Color.Transparent : antTextBox6.ForeColor = Color.Black
            antTextBoxGnd.Text = "Ground All Antennas?"
        ElseIf selectedant = "4" Then
            antButtonGnd.BackColor = Color.Transparent : antTextBoxGnd.ForeColor = Color.Black
            antButton1.BackColor = Color.Transparent : antTextBox1.ForeColor = Color.Black
            antButton2.BackColor = Color.Transparent : antTextBox2.ForeColor = Color.Black
            antButton3.BackColor = Color.Transparent : antTextBox3.ForeColor = Color.Black
            antButton4.BackColor = Color.Blue : antTextBox4.ForeColor = Color.Red
            antButton5.BackColor = Color.Transparent : antTextBox5.ForeColor = Color.Black
            antButton6.BackColor = Color.Transparent : antTextBox6.ForeColor = Color.Black
            antTextBoxGnd.Text = "Ground All Antennas?"
        ElseIf selectedant = "5" Then
            antButtonGnd.BackColor = Color.Transparent : antTextBoxGnd.ForeColor = Color.Black
            antButton1.BackColor = Color.Transparent : antTextBox1.ForeColor = Color.Black
            antButton2.BackColor = Color.Transparent : antTextBox2.ForeColor = Color.Black
            antButton3.BackColor = Color.Transparent : antTextBox3.ForeColor = Color.Black
            antButton4.BackColor = Color.Transparent : antTextBox4.ForeColor = Color.Black
            antButton5.BackColor = Color.Blue : antTextBox5.ForeColor = Color.Red
            antButton6.BackColor = Color.Transparent : antTextBox6.ForeColor = Color.Black
            antTextBoxGnd.Text = "Ground All Antennas?"
        ElseIf selectedant = "6" Then
            antButtonGnd.BackColor = Color.Transparent : antTextBoxGnd.ForeColor = Color.Black
            antButton1.BackColor = Color.Transparent : antTextBox1.ForeColor = Color.Black
            antButton2.BackColor = Color.Transparent : antTextBox2.ForeColor = Color.Black
            antButton3.BackColor = Color.Transparent : antTextBox3.ForeColor = Color.Black
            antButton4.BackColor = Color.Transparent : antTextBox4.ForeColor = Color.Black
            antButton5.BackColor = Color.Transparent : antTextBox5.ForeColor = Color.Black
            antButton6.BackColor = Color.Blue : antTextBox6.ForeColor = Color.Red
            antTextBoxGnd.Text = "Ground All Antennas?"
        End If
    End Sub
    ''' <summary>
    ''' Shows the confirmed antenna: black background and red text for the one matching selectedant,
    ''' and all others neutral. The ground label is worded as a status when grounded and as a
    ''' question otherwise. Load calls it with the saved value, and ServerMsg calls it on each
    ''' report.
    ''' </summary>
    Private Sub ColorAntennas()
        If selectedant = "" Then
            antButtonGnd.BackColor = Color.Transparent : antTextBoxGnd.ForeColor = Color.Black
            antButton1.BackColor = Color.Transparent : antTextBox1.ForeColor = Color.Black
            antButton2.BackColor = Color.Transparent : antTextBox2.ForeColor = Color.Black
            antButton3.BackColor = Color.Transparent : antTextBox3.ForeColor = Color.Black
            antButton4.BackColor = Color.Transparent : antTextBox4.ForeColor = Color.Black
            antButton5.BackColor = Color.Transparent : antTextBox5.ForeColor = Color.Black
            antButton6.BackColor = Color.Transparent : antTextBox6.ForeColor = Color.Black
        ElseIf selectedant = "0" Then
            ' Grounded: the ground button is highlighted and its label states the grounded
            ' condition.
            antButtonGnd.BackColor = Color.Black : antTextBoxGnd.ForeColor = Color.Red
            antButton1.BackColor = Color.Transparent : antTextBox1.ForeColor = Color.Black
            antButton2.BackColor = Color.Transparent : antTextBox2.ForeColor = Color.Black
            antButton3.BackColor = Color.Transparent : antTextBox3.ForeColor = Color.Black
            antButton4.BackColor = Color.Transparent : antTextBox4.ForeColor = Color.Black
            antButton5.BackColor = Color.Transparent : antTextBox5.ForeColor = Color.Black
            antButton6.BackColor = Color.Transparent : antTextBox6.ForeColor = Color.Black
            antTextBoxGnd.Text = "All Antennas Grounded"
        ElseIf selectedant = "1" Then
            ' Cases '1' to '6' each highlight only their own antenna and turn the ground label
            ' into an offer to ground.
            antButtonGnd.BackColor = Color.Transparent : antTextBoxGnd.ForeColor = Color.Black
            antButton1.BackColor = Color.Black : antTextBox1.ForeColor = Color.Red
            antButton2.BackColor = Color.Transparent : antTextBox2.ForeColor = Color.Black
            antButton3.BackColor = Color.Transparent : antTextBox3.ForeColor = Color.Black
            antButton4.BackColor = Color.Transparent : antTextBox4.ForeColor = Color.Black
            antButton5.BackColor = Color.Transparent : antTextBox5.ForeColor = Color.Black
            antButton6.BackColor = Color.Transparent : antTextBox6.ForeColor = Color.Black
            antTextBoxGnd.Text = "Ground All Antennas?"
        ElseIf selectedant = "2" Then
            antButtonGnd.BackColor = Color.Transparent : antTextBoxGnd.ForeColor = Color.Black
            antButton1.BackColor = Color.Transparent : antTextBox1.ForeColor = Color.Black
            antButton2.BackColor = Color.Black : antTextBox2.ForeColor = Color.Red
            antButton3.BackColor = Color.Transparent : antTextBox3.ForeColor = Color.Black
            antButton4.BackColor = Color.Transparent : antTextBox4.ForeColor = Color.Black
            antButton5.BackColor = Color.Transparent : antTextBox5.ForeColor = Color.Black
            antButton6.BackColor = Color.Transparent : antTextBox6.ForeColor = Color.Black
            antTextBoxGnd.Text = "Ground All Antennas?"
        ElseIf selectedant = "3" Then
            antButtonGnd.BackColor = Color.Transparent : antTextBoxGnd.ForeColor = Color.Black
            antButton1.BackColor = Color.Transparent : antTextBox1.ForeColor = Color.Black
            antButton2.BackColor = Color.Transparent : antTextBox2.ForeColor = Color.Black
            antButton3.BackColor = Color.Black : antTextBox3.ForeColor = Color.Red
            antButton4.BackColor = Color.Transparent : antTextBox4.ForeColor = Color.Black
            antButton5.BackColor = Color.Transparent : antTextBox5.ForeColor = Color.Black
            antButton6.BackColor = Color.Transparent : antTextBox6.ForeColor = Color.Black
            antTextBoxGnd.Text = "Ground All Antennas?"
        ElseIf selectedant = "4" Then
            antButtonGnd.BackColor = Color.Transparent : antTextBoxGnd.ForeColor = Color.Black
            antButton1.BackColor = Color.Transparent : antTextBox1.ForeColor = Color.Black
            antButton2.BackColor = Color.Transparent : antTextBox2.ForeColor = Color.Black
            antButton3.BackColor = Color.Transparent : antTextBox3.ForeColor = Color.Black
            antButton4.BackColor = Color.Black : antTextBox4.ForeColor = Color.Red
            antButton5.BackColor = Color.Transparent : antTextBox5.ForeColor = Color.Black
            antButton6.BackColor = Color.Transparent : antTextBox6.ForeColor = Color.Black
            antTextBoxGnd.Text = "Ground All Antennas?"
        ElseIf selectedant = "5" Then
            antButtonGnd.BackColor = Color.Transparent : antTextBoxGnd.ForeColor = Color.Black
            antButton1.BackColor = Color.Transparent : antTextBox1.ForeColor = Color.Black
            antButton2.BackColor = Color.Transparent : antTextBox2.ForeColor = Color.Black
            antButton3.BackColor = Color.Transparent : antTextBox3.ForeColor = Color.Black
            antButton4.BackColor = Color.Transparent : antTextBox4.ForeColor = Color.Black
            antButton5.BackColor = Color.Black : antTextBox5.ForeColor = Color.Red
            antButton6.BackColor = Color.Transparent : antTextBox6.ForeColor = Color.Black
            antTextBoxGnd.Text = "Ground All Antennas?"
        ElseIf selectedant = "6" Then
            antButtonGnd.BackColor = Color.Transparent : antTextBoxGnd.ForeColor = Color.Black
            antButton1.BackColor = Color.Transparent : antTextBox1.ForeColor = Color.Black
            antButton2.BackColor = Color.Transparent : antTextBox2.ForeColor = Color.Black
            antButton3.BackColor = Color.Transparent : antTextBox3.ForeColor = Color.Black
            antButton4.BackColor = Color.Transparent : antTextBox4.ForeColor = Color.Black
            antButton5.BackColor = Color.Transparent : antTextBox5.ForeColor = Color.Black
            antButton6.BackColor = Color.Black : antTextBox6.ForeColor = Color.Red
            antTextBoxGnd.Text = "Ground All Antennas?"
        End If
    End Sub
    ''' <summary>
    ''' Settings are read only in Load, so after the dialog the process ends instead of applying
    ''' them.
    ''' </summary>
    Private Sub ConfigureToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfigureToolStripMenuItem.Click
        Dim frm As New RemoteStationContConfigure : frm.StartPosition = FormStartPosition.CenterScreen : frm.ShowDialog()
        MessageBox.Show("The application will now close. Restart to incorporate the new configuration file.")
        SerialPort1.Close() : clientSocket.Close() : End
    End Sub
    Private Sub antButtonGnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antButtonGnd.Click
        ' The pending state is drawn at once and '20' is sent. The black confirmed highlight waits
        ' for a '0' reply through ServerMsg. The current selection is not checked, so clicking
        ' again resends.
        antTextBoxGnd.ForeColor = Color.Red : selectedant = "0" : PrecolorAntennas() : cmdwrite = "20" : PicaxeWrite()
    End Sub
    Private Sub antButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antButton1.Click
        ' Same pattern for antenna 1 with '21'. The handlers for antennas 2 to 6 send '22' to
        ' '26'.
        antTextBox1.ForeColor = Color.Red : selectedant = "1" : PrecolorAntennas() : cmdwrite = "21" : PicaxeWrite()
    End Sub
    Private Sub antButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antButton2.Click
        antTextBox2.ForeColor = Color.Red : selectedant = "2" : PrecolorAntennas() : cmdwrite = "22" : PicaxeWrite()
    End Sub
    Private Sub antButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antButton3.Click
        antTextBox3.ForeColor = Color.Red : selectedant = "3" : PrecolorAntennas() : cmdwrite = "23" : PicaxeWrite()
    End Sub
    Private Sub antButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antButton4.Click
        antTextBox4.ForeColor = Color.Red : selectedant = "4" : PrecolorAntennas() : cmdwrite = "24" : PicaxeWrite()
    End Sub
    Private Sub antButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antButton5.Click
        antTextBox5.ForeColor = Color.Red : selectedant = "5" : PrecolorAntennas() : cmdwrite = "25" : PicaxeWrite()
    End Sub
    Private Sub antButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antButton6.Click
        antTextBox6.ForeColor = Color.Red : selectedant = "6" : PrecolorAntennas() : cmdwrite = "26" : PicaxeWrite()
    End Sub
    ''' <summary>
    ''' Toggles output 1. On to off sends '02'; off to on sends '01' and clears the all-off row
    ''' highlight. A state other than '0' or '1' matches neither branch, so nothing is sent, though
    ''' ContAllColor still runs. ServerMsg has no case for output replies, so these colors are never
    ''' revised by a reply.
    ''' </summary>
    Private Sub ctrlButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrlButton1.Click
        If cont1 = "1" Then
            cont1 = "0" : ctrlButton1.BackColor = Color.Transparent : ctrlTextBox1.ForeColor = Color.Black : cmdwrite = "02" : PicaxeWrite()
        ElseIf cont1 = "0" Then
            cont1 = "1" : ctrlButtonAll.BackColor = Color.Transparent : ctrlTextBoxAll.ForeColor = Color.Black
            ctrlButton1.BackColor = Color.Black : ctrlTextBox1.ForeColor = Color.Red : cmdwrite = "01" : PicaxeWrite()
        End If
        ContAllColor() : msg = ""
    End Sub
    Private Sub ctrlButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrlButton2.Click
        ' Output 2 uses '04' for off and '03' for on, with the same toggle rules as output 1.
        If cont2 = "1" Then
            cont2 = "0" : ctrlButton2.BackColor = Color.Transparent : ctrlTextBox2.ForeColor = Color.Black : cmdwrite = "04" : PicaxeWrite()
        ElseIf cont2 = "0" Then
            cont2 = "1" : ctrlButtonAll.BackColor = Color.Transparent : ctrlTextBoxAll.ForeColor = Color.Black
            ctrlButton2.BackColor = Color.Black : ctrlTextBox2.ForeColor = Color.Red : cmdwrite = "03" : PicaxeWrite()
        End If
        ContAllColor() : msg = ""
    End Sub
    Private Sub ctrlButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrlButton3.Click
        ' Output 3 uses '06' for off and '05' for on.
        If cont3 = "1" Then
            cont3 = "0" : ctrlButton3.BackColor = Color.Transparent : ctrlTextBox3.ForeColor = Color.Black : cmdwrite = "06" : PicaxeWrite()
        ElseIf cont3 = "0" Then
            cont3 = "1" : ctrlButtonAll.BackColor = Color.Transparent : ctrlTextBoxAll.ForeColor = Color.Black
            ctrlButton3.BackColor = Color.Black : ctrlTextBox3.ForeColor = Color.Red : cmdwrite = "05" : PicaxeWrite()
        End If
        ContAllColor() : msg = ""
    End Sub
    Private Sub ctrlButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrlButton4.Click
        ' Output 4 uses '08' for off and '07' for on.
        If cont4 = "1" Then
            cont4 = "0" : ctrlButton4.BackColor = Color.Transparent : ctrlTextBox4.ForeColor = Color.Black : cmdwrite = "08" : PicaxeWrite()
        ElseIf cont4 = "0" Then
            cont4 = "1" : ctrlButtonAll.BackColor = Color.Transparent : ctrlTextBoxAll.ForeColor = Color.Black
            ctrlButton4.BackColor = Color.Black : ctrlTextBox4.ForeColor = Color.Red : cmdwrite = "07" : PicaxeWrite()
        End If
        ContAllColor() : msg = ""
    End Sub
    Private Sub ctrlButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrlButton5.Click
        ' Output 5 uses '10' for off and '09' for on.
        If cont5 = "1" Then
            cont5 = "0" : ctrlButton5.BackColor = Color.Transparent : ctrlTextBox5.ForeColor = Color.Black : cmdwrite = "10" : PicaxeWrite()
        ElseIf cont5 = "0" Then
            cont5 = "1" : ctrlButtonAll.BackColor = Color.Transparent : ctrlTextBoxAll.ForeColor = Color.Black
            ctrlButton5.BackColor = Color.Black : ctrlTextBox5.ForeColor = Color.Red : cmdwrite = "09" : PicaxeWrite()
        End If
        ContAllColor() : msg = ""
    End Sub
    Private Sub ctrlButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrlButton6.Click
        ' Output 6 uses '12' for off and '11' for on.
        If cont6 = "1" Then
            cont6 = "0" : ctrlButton6.BackColor = Color.Transparent : ctrlTextBox6.ForeColor = Color.Black : cmdwrite = "12" : PicaxeWrite()
        ElseIf cont6 = "0" Then
            cont6 = "1" : ctrlButtonAll.BackColor = Color.Transparent : ctrlTextBoxAll.ForeColor = Color.Black
            ctrlButton6.BackColor = Color.Black : ctrlTextBox6.ForeColor = Color.Red : cmdwrite = "11" : PicaxeWrite()
        End If
        ContAllColor() : msg = ""
    End Sub
    Private Sub ctrlButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrlButton7.Click
        ' Output 7 uses '14' for off and '13' for on.
        If cont7 = "1" Then
            cont7 = "0" : ctrlButton7.BackColor = Color.Transparent : ctrlTextBox7.ForeColor = Color.Black
            cmdwrite = "14" : PicaxeWrite()
        ElseIf cont7 = "0" Then
            cont7 = "1" : ctrlButtonAll.BackColor = Color.Transparent : ctrlTextBoxAll.ForeColor = Color.Black
            ctrlButton7.BackColor = Color.Black : ctrlTextBox7.ForeColor = Color.Red : cmdwrite = "13" : PicaxeWrite()
        End If
        ContAllColor() : msg = ""
    End Sub
    Private Sub ctrlButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrlButton8.Click
        ' Output 8 uses '16' for off and '15' for on.
        If cont8 = "1" Then
            cont8 = "0" : ctrlButton8.BackColor = Color.Transparent : ctrlTextBox8.ForeColor = Color.Black : cmdwrite = "16" : PicaxeWrite()
        ElseIf cont8 = "0" Then
            cont8 = "1" : ctrlButtonAll.BackColor = Color.Transparent : ctrlTextBoxAll.ForeColor = Color.Black
            ctrlButton8.BackColor = Color.Black : ctrlTextBox8.ForeColor = Color.Red : cmdwrite = "15" : PicaxeWrite()
        End If
        ContAllColor() : msg = ""
    End Sub
    ''' <summary>
    ''' Turns all eight outputs off with the single command '17' rather than eight separate codes,
    ''' and marks the all-off row. The final ContAllColor sees all eight at '0' and keeps contall at
    ''' '1'.
    ''' </summary>
    Private Sub ctrlButtonAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrlButtonAll.Click
        contall = "1"
        ctrlButton1.BackColor = Color.Transparent : ctrlTextBox1.ForeColor = Color.Black : cont1 = "0"
        ctrlButton2.BackColor = Color.Transparent : ctrlTextBox2.ForeColor = Color.Black : cont2 = "0"
        ctrlButton3.BackColor = Color.Transparent : ctrlTextBox3.ForeColor = Color.Black : cont3 = "0"
        ctrlButton4.BackColor = Color.Transparent : ctrlTextBox4.ForeColor = Color.Black : cont4 = "0"
        ctrlButton5.BackColor = Color.Transparent : ctrlTextBox5.ForeColor = Color.Black : cont5 = "0"
        ctrlButton6.BackColor = Color.Transparent : ctrlTextBox6.ForeColor = Color.Black : cont6 = "0"
        ctrlButton7.BackColor = Color.Transparent : ctrlTextBox7.ForeColor = Color.Black : cont7 = "0"
        ctrlButton8.BackColor = Color.Transparent : ctrlTextBox8.ForeColor = Color.Black : cont8 = "0"
        ctrlButtonAll.BackColor = Color.Black : ctrlTextBoxAll.ForeColor = Color.Red : cmdwrite = "17" : PicaxeWrite() : ContAllColor() : msg = ""
    End Sub
    ''' <summary>
    ''' All eight must be exactly "0" for the all-off row. An empty or unknown state counts as on.
    ''' contall is set to "1" or "0" to match.
    ''' </summary>
    Private Sub ContAllColor()
        ' And evaluates all eight comparisons, and Nothing compares unequal to '0'.
        If cont1 = "0" And cont2 = "0" And cont3 = "0" And cont4 = "0" And cont5 = "0" And cont6 = "0" And cont7 = "0" And cont8 = "0" Then
            ctrlButtonAll.BackColor = Color.Black : ctrlTextBoxAll.ForeColor = Color.Red : ctrlTextBoxAll.Text = "No Controls Selected" : contall = "1"
        Else
            ' Only the text changes here. The all-off button's colors are cleared by the click
            ' handlers that turn an output on.
            ctrlTextBoxAll.Text = "Turn Off All Controls?" : contall = "0"
        End If
    End Sub
    ''' <summary>
    ''' SerialPort raises this on a secondary thread. ReadLine blocks until a newline arrives or the
    ''' 4000 ms timeout passes. A timeout or any other read error shows the message and ends the
    ''' process. The reply is left in recmessage for Timer1_Tick on the UI thread.
    ''' </summary>
    Private Sub Receiver(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        recmessage = "" : Try : recmessage = SerialPort1.ReadLine()
        Catch ex As Exception : MessageBox.Show(ex.Message & "  You must restart the program") : End
        End Try
    End Sub
    ''' <summary>
    ''' Parses the configured address and port and builds the network link, passing
    ''' InvokeAppendOutput as a delegate, then calls AwaitData. A malformed address makes
    ''' IPAddress.Parse throw, and a non-numeric port makes CInt throw. Either of these, or any
    ''' exception from ConnectionInfo, leads to the configure dialog and exit.
    ''' </summary>
    Private Sub StartClient()
        Try
            Dim ip = IPAddress.Parse(IPClient)
            _Connection = New ConnectionInfo(ip, CInt(Firewallport), AddressOf InvokeAppendOutput)
            _Connection.AwaitData()
        Catch ex As Exception
            MessageBox.Show(ex.Message & "   The SOLDAVIO Server must be running on the host computer before atempting to connect from the remote computer.  Transferring control to the Configure Screen to verify the correct IP Address and Firewall port have been selected.")
            Dim frm As New RemoteStationContConfigure : frm.StartPosition = FormStartPosition.CenterScreen : frm.ShowDialog()
            MessageBox.Show("The application will now close. Restart to incorporate the new configuration file.")
            SerialPort1.Close() : End
        End Try
    End Sub
    ''' <summary>
    ''' Fires 1000 ms after a serial write, and each second after that until a reply has come. Serial
    ''' replies "OK" and "NO" become the one-letter codes ServerMsg matches.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Empty means no reply yet. The timer keeps running and checks again on the next tick.
        If recmessage = "" Then Exit Sub
        ' Stopped before dispatch so that a reply is handled only once. PicaxeWrite starts it
        ' again after the next serial send.
        Timer1.Enabled = False
        ' 'OK' becomes 'K' and resets the counters; 'NO' becomes 'N' and counts as a failure.
        ' Other text, such as '3', passes through unchanged.
        If recmessage = "OK" Then recmessage = "K"
        If recmessage = "NO" Then recmessage = "N"
        ServerMsg()
    End Sub
    ''' <summary>
    ''' Network counterpart of Timer1: it runs once per message set by AppendOutput and dispatches
    ''' only the first character. For example 'K' stays 'K', '4OK' becomes '4' and selects antenna
    ''' 4, and empty text matches no case in ServerMsg.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Timer3.Enabled = False
        recmessage = RptTextBox.Text
        If Len(recmessage) > 1 Then recmessage = recmessage.Substring(0, 1)
        ServerMsg()
    End Sub
    ''' <summary>
    ''' Delayed send scheduled by ServerMsg. It runs once and sends whatever cmdwrite holds when it
    ''' fires, normally the '00' poll, so a button click in between changes what this tick sends.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        Timer4.Enabled = False
        PicaxeWrite()
    End Sub
    ''' <summary>
    ''' Dispatches the one-character reply in recmessage. Antenna reports '0' to '6', and 'K', count
    ''' as success: they reset all three failure counters and queue a '00' poll through Timer4. 'Z',
    ''' 'N' and 'X' count failures and retry with '00', and past their limits they reset the
    ''' display, warn and end the process. Unrecognized text queues nothing, so polling resumes only
    ''' with the next send.
    ''' </summary>
    Sub ServerMsg()
        Select Case recmessage
            Case "Z"
                ' The first ten 'Z' replies raise zcode from 0 to 10, each queuing a poll. The
                ' eleventh finds zcode at 10 and shuts down.
                If zcode < 10 Then
                    zcode = zcode + 1 : txtSerialStatusRpt.Text = "Serial Communications OK" : cmdwrite = "00" : Timer4.Enabled = True
                ElseIf zcode = 10 Then
                    txtSerialStatusRpt.Text = "Serial Communications Lost" : txtSerialStatusRpt.Visible = True : txtSerialStatusRpt.ForeColor = Color.Red
                    ' Before closing, the display is set to grounded with all outputs off, and
                    ' contall is set to '1' to match.
                    selectedant = "0" : ColorAntennas() : contall = "1"
                    ctrlButton1.BackColor = Color.Transparent : ctrlTextBox1.ForeColor = Color.Black : cont1 = "0"
                    ctrlButton2.BackColor = Color.Transparent : ctrlTextBox2.ForeColor = Color.Black : cont2 = "0"
                    ctrlButton3.BackColor = Color.Transparent : ctrlTextBox3.ForeColor = Color.Black : cont3 = "0"
                    ctrlButton4.BackColor = Color.Transparent : ctrlTextBox4.ForeColor = Color.Black : cont4 = "0"
                    ctrlButton5.BackColor = Color.Transparent : ctrlTextBox5.ForeColor = Color.Black : cont5 = "0"
                    ctrlButton6.BackColor = Color.Transparent : ctrlTextBox6.ForeColor = Color.Black : cont6 = "0"
                    ctrlButton7.BackColor = Color.Transparent : ctrlTextBox7.ForeColor = Color.Black : cont7 = "0"
                    ctrlButton8.BackColor = Color.Transparent : ctrlTextBox8.ForeColor = Color.Black : cont8 = "0"
                    ctrlButtonAll.BackColor = Color.Black : ctrlTextBoxAll.ForeColor = Color.Red
                    If clientConfiged = "0" Then
                        MessageBox.Show("Warning!  There is no serial ommunication with the Picaxe control circuit!  Correct the problem before continuing to use this program!  The program will now close")
                    Else
                        MessageBox.Show("Warning!  The Host Server is connected but there is no serial ommunication with the Picaxe control circuit!  Correct the problem before continuing to use this program!  The program will now close")
                    End If
                    ' End stops the process at once, so the clearing after the Select is never
                    ' reached on this path.
                    SerialPort1.Close() : clientSocket.Close() : recmessage = "" : End
                End If
            Case "X"
                If xcode < 10 Then
                    ' Unlike 'Z' and 'N', the retry is sent at once instead of through Timer4.
                    ' With no network link it enters ServerMsg again from PicaxeWrite.
                    xcode = xcode + 1 : recmessage = "" : cmdwrite = "00" : PicaxeWrite()
                ElseIf xcode = 10 Then
                    txtSerialStatusRpt.Text = "Serial Communications Lost" : txtSerialStatusRpt.Visible = True : txtSerialStatusRpt.ForeColor = Color.Red
                    selectedant = "0" : ColorAntennas() : contall = "1"
                    ctrlButton1.BackColor = Color.Transparent : ctrlTextBox1.ForeColor = Color.Black : cont1 = "0"
                    ctrlButton2.BackColor = Color.Transparent : ctrlTextBox2.ForeColor = Color.Black : cont2 = "0"
                    ctrlButton3.BackColor = Color.Transparent : ctrlTextBox3.ForeColor = Color.Black : cont3 = "0"
                    ctrlButton4.BackColor = Color.Transparent : ctrlTextBox4.ForeColor = Color.Black : cont4 = "0"
                    ctrlButton5.BackColor = Color.Transparent : ctrlTextBox5.ForeColor = Color.Black : cont5 = "0"
                    ctrlButton6.BackColor = Color.Transparent : ctrlTextBox6.ForeColor = Color.Black : cont6 = "0"
                    ctrlButton7.BackColor = Color.Transparent : ctrlTextBox7.ForeColor = Color.Black : cont7 = "0"
                    ctrlButton8.BackColor = Color.Transparent : ctrlTextBox8.ForeColor = Color.Black : cont8 = "0"
                    ctrlButtonAll.BackColor = Color.Black : ctrlTextBoxAll.ForeColor = Color.Red
                    MessageBox.Show("Warning!  The Host Server is no longer connected.  There is no serial ommunication with the Picaxe control circuit!  Correct the problem before continuing to use this program!  The program will now close.")
                    SerialPort1.Close() : clientSocket.Close() : recmessage = "" : End
                End If
            Case "N"
                ' Lower limit than the others: 'N' replies one to three retry, and a fourth in a
                ' row finds DTScom at 3 and ends the process.
                If DTScom < 3 Then
                    DTScom = DTScom + 1 : cmdwrite = "00" : Timer4.Enabled = True
                ElseIf DTScom = 3 Then
                    txtSerialStatusRpt.Visible = True : txtSerialStatusRpt.Text = "DTS Communications Lost"
                    txtSerialStatusRpt.ForeColor = Color.Red
                    ' The antenna position is unknown here, so selectedant becomes '' and every
                    ' antenna button is shown neutral.
                    selectedant = "" : ColorAntennas()
                    MessageBox.Show("Warning!  The Host Server is connected but there is no ommunication with the DTS Antenna Switch!  Correct the problem before continuing to use this program!  The program will now close.")
                    SerialPort1.Close() : clientSocket.Close() : recmessage = "" : End
                End If
            Case "K"
                ' Acts only while DTScom is below 3. With DTScom at 3, a 'K' changes nothing and
                ' queues no poll.
                If DTScom < 3 Then xcode = 0 : zcode = 0 : DTScom = 0 : txtSerialStatusRpt.Text = "Serial Communications OK" : ColorAntennas() : cmdwrite = "00" : Timer4.Enabled = True
            Case "0"
                ' An antenna report confirms the position. selectedant follows the device, and the
                ' pending blue highlight is replaced by the confirmed black one; '0' also turns
                ' the ground button's text red.
                selectedant = "0" : ColorAntennas() : xcode = 0 : zcode = 0 : DTScom = 0 : txtSerialStatusRpt.Text = "Serial Communications OK" : antButtonGnd.ForeColor = Color.Red : cmdwrite = "00" : Timer4.Enabled = True
            Case "1"
                ' Cases '1' to '6' do the same for one antenna each.
                selectedant = "1" : ColorAntennas() : xcode = 0 : zcode = 0 : DTScom = 0 : txtSerialStatusRpt.Text = "Serial Communications OK" : cmdwrite = "00" : Timer4.Enabled = True
            Case "2"
                selectedant = "2" : ColorAntennas() : xcode = 0 : zcode = 0 : DTScom = 0 : txtSerialStatusRpt.Text = "Serial Communications OK" : cmdwrite = "00" : Timer4.Enabled = True
            Case "3"
                selectedant = "3" : ColorAntennas() : xcode = 0 : zcode = 0 : DTScom = 0 : txtSerialStatusRpt.Text = "Serial Communications OK" : cmdwrite = "00" : Timer4.Enabled = True
            Case "4"
                selectedant = "4" : ColorAntennas() : xcode = 0 : zcode = 0 : DTScom = 0 : txtSerialStatusRpt.Text = "Serial Communications OK" : cmdwrite = "00" : Timer4.Enabled = True
            Case "5"
                selectedant = "5" : ColorAntennas() : xcode = 0 : zcode = 0 : DTScom = 0 : txtSerialStatusRpt.Text = "Serial Communications OK" : cmdwrite = "00" : Timer4.Enabled = True
            Case "6"
                selectedant = "6" : ColorAntennas() : xcode = 0 : zcode = 0 : DTScom = 0 : txtSerialStatusRpt.Text = "Serial Communications OK" : cmdwrite = "00" : Timer4.Enabled = True
        End Select
        ' Cleared so that Timer1 waits for a new reply.
        recmessage = ""
    End Sub


    ''' <summary>
    ''' Closes the serial port and socket, then End terminates the whole process, timers included.
    ''' </summary>
    Private Sub RemoteStationContBase_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        SerialPort1.Close() : clientSocket.Close() : End
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Same shutdown as closing the form.
        SerialPort1.Close() : clientSocket.Close() : End
    End Sub

    ''' <summary>
    ''' Rejects anything that is not a whole number from 1 to 65535 and cancels the focus change,
    ''' leaving the text selected for correction. For example '70000' parses but is too large, and
    ''' 'abc' fails TryParse and leaves prt at 0.
    ''' </summary>
    Private Sub PortTextBox_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles PortTextBox.Validating
        Dim prt As Int32
        If Not Int32.TryParse(PortTextBox.Text, prt) OrElse prt < 1 OrElse prt > 65535 Then
            MessageBox.Show(CStr(prt))
            MessageBox.Show("Port number must be an integer between 1 and 65535.", "Invalid Port Number", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            PortTextBox.SelectAll()
            e.Cancel = True
        End If
    End Sub

    Private Delegate Sub WriteText(ByVal text As String)
    Private Sub InvokeAppendOutput(ByVal message As String)
        ' Control.Invoke runs AppendOutput on the UI thread and waits for it to finish, because
        ' RptTextBox and Timer3 belong to the form while the text may arrive on another thread.
        Invoke(New Action(Of String)(AddressOf AppendOutput), message)
    End Sub
    ''' <summary>
    ''' Passes the message to Timer3 through RptTextBox instead of calling ServerMsg directly. A
    ''' second message that arrives before the tick overwrites the first.
    ''' </summary>
    Private Sub AppendOutput(ByVal message As String)
        RptTextBox.Text = message
        Timer3.Enabled = True
    End Sub

    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        ' Rebuilds the network link by calling StartClient again, which replaces _Connection. A
        ' failure leads to the configure dialog and exit, as at startup.
        StartClient()
    End Sub

    Private Sub ServerTextBox_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles ServerTextBox.Validated

    End Sub

    Private Sub ctrlButton1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrlButton1.MouseHover
        ' Hovering shows the label in blue. MouseLeave restores red or black from cont1.
        ctrlTextBox1.ForeColor = Color.Blue
    End Sub

    Private Sub ctrlButton1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrlButton1.MouseLeave
        ' Any value other than '0' counts as on here, as it does in ContAllColor.
        If cont1 = "0" Then
            ctrlTextBox1.ForeColor = Color.Black
        Else
            ctrlTextBox1.ForeColor = Color.Red
        End If
    End Sub

    Private Sub ctrlButton2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrlButton2.MouseHover
        ' Outputs 2 to 8 repeat the hover and leave pattern of output 1, each keyed on its own
        ' state field.
        ctrlTextBox2.ForeColor = Color.Blue
    End Sub

    Private Sub ctrlButton2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrlButton2.MouseLeave
        If cont2 = "0" Then
            ctrlTextBox2.ForeColor = Color.Black
        Else
            ctrlTextBox2.ForeColor = Color.Red
        End If
    End Sub

    Private Sub ctrlButton3_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrlButton3.MouseHover
        ctrlTextBox3.ForeColor = Color.Blue
    End Sub

    Private Sub ctrlButton3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrlButton3.MouseLeave
        If cont3 = "0" Then
            ctrlTextBox3.ForeColor = Color.Black
        Else
            ctrlTextBox3.ForeColor = Color.Red
        End If
    End Sub

    Private Sub ctrlButton4_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrlButton4.MouseHover
        ctrlTextBox4.ForeColor = Color.Blue
    End Sub

    Private Sub ctrlButton4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrlButton4.MouseLeave
        If cont4 = "0" Then
            ctrlTextBox4.ForeColor = Color.Black
        Else
            ctrlTextBox4.ForeColor = Color.Red
        End If
    End Sub

    Private Sub ctrlButton5_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrlButton5.MouseHover
        ctrlTextBox5.ForeColor = Color.Blue
    End Sub

    Private Sub ctrlButton5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrlButton5.MouseLeave
        If cont5 = "0" Then
            ctrlTextBox5.ForeColor = Color.Black
        Else
            ctrlTextBox5.ForeColor = Color.Red
        End If
    End Sub

    Private Sub ctrlButton6_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrlButton6.MouseHover
        ctrlTextBox6.ForeColor = Color.Blue
    End Sub

    Private Sub ctrlButton6_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrlButton6.MouseLeave
        If cont6 = "0" Then
            ctrlTextBox6.ForeColor = Color.Black
        Else
            ctrlTextBox6.ForeColor = Color.Red
        End If
    End Sub

    Private Sub ctrlButton7_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrlButton7.MouseHover
        ctrlTextBox7.ForeColor = Color.Blue
    End Sub

    Private Sub ctrlButton7_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrlButton7.MouseLeave
        If cont7 = "0" Then
            ctrlTextBox7.ForeColor = Color.Black
        Else
            ctrlTextBox7.ForeColor = Color.Red
        End If
    End Sub

    Private Sub ctrlButton8_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrlButton8.MouseHover
        ctrlTextBox8.ForeColor = Color.Blue
    End Sub

    Private Sub ctrlButton8_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrlButton8.MouseLeave
        If cont8 = "0" Then
            ctrlTextBox8.ForeColor = Color.Black
        Else
            ctrlTextBox8.ForeColor = Color.Red
        End If
    End Sub

    Private Sub ctrlButtonAll_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrlButtonAll.MouseHover
        ctrlTextBoxAll.ForeColor = Color.Blue
    End Sub

    Private Sub ctrlButtonAll_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrlButtonAll.MouseLeave
        ' Black only when contall is exactly '0'; any other value shows the row as active.
        If contall = "0" Then
            ctrlTextBoxAll.ForeColor = Color.Black
        Else
            ctrlTextBoxAll.ForeColor = Color.Red
        End If
    End Sub

    Private Sub antButton1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles antButton1.MouseHover
        ' Antenna hover shows blue. MouseLeave restores red only while this antenna is the
        ' selection.
        antTextBox1.ForeColor = Color.Blue
    End Sub

    Private Sub antButton1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles antButton1.MouseLeave
        ' Red only while selectedant is '1'; an unknown or grounded state shows black.
        If selectedant = "1" Then
            antTextBox1.ForeColor = Color.Red
        Else
            antTextBox1.ForeColor = Color.Black
        End If
    End Sub

    Private Sub antButton2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles antButton2.MouseHover
        antTextBox2.ForeColor = Color.Blue
    End Sub

    Private Sub antButton2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles antButton2.MouseLeave
        If selectedant = "2" Then
            antTextBox2.ForeColor = Color.Red
        Else
            antTextBox2.ForeColor = Color.Black
        End If
    End Sub

    Private Sub antButton3_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles antButton3.MouseHover
        antTextBox3.ForeColor = Color.Blue
    End Sub

    Private Sub antButton3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles antButton3.MouseLeave
        If selectedant = "3" Then
            antTextBox3.ForeColor = Color.Red
        Else
            antTextBox3.ForeColor = Color.Black
        End If
    End Sub

    Private Sub antButton4_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles antButton4.MouseHover
        antTextBox4.ForeColor = Color.Blue
    End Sub

    Private Sub antButton4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles antButton4.MouseLeave
        If selectedant = "4" Then
            antTextBox4.ForeColor = Color.Red
        Else
            antTextBox4.ForeColor = Color.Black
        End If
    End Sub

    Private Sub antButton5_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles antButton5.MouseHover
        antTextBox5.ForeColor = Color.Blue
    End Sub

    Private Sub antButton5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles antButton5.MouseLeave
        If selectedant = "5" Then
            antTextBox5.ForeColor = Color.Red
        Else
            antTextBox5.ForeColor = Color.Black
        End If
    End Sub

    Private Sub antButton6_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles antButton6.MouseHover
        antTextBox6.ForeColor = Color.Blue
    End Sub

    Private Sub antButton6_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles antButton6.MouseLeave
        If selectedant = "6" Then
            antTextBox6.ForeColor = Color.Red
        Else
            antTextBox6.ForeColor = Color.Black
        End If
    End Sub


    Private Sub antButtonGnd_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles antButtonGnd.MouseHover
        ' Both branches set blue, so hovering looks the same whether or not ground is selected.
        If selectedant = "0" Then
            antTextBoxGnd.ForeColor = Color.Blue
        Else
            antTextBoxGnd.ForeColor = Color.Blue
        End If
    End Sub

    Private Sub antButtonGnd_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles antButtonGnd.MouseLeave
        ' Red only while grounded ('0'); any other selection shows black.
        If selectedant = "0" Then
            antTextBoxGnd.ForeColor = Color.Red
        Else
            antTextBoxGnd.ForeColor = Color.Black
        End If
    End Sub
End Class
