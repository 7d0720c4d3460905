Imports System.IO.Ports
Imports System.Net.Sockets
''' <summary>
''' Bridges a TCP client to a serial device: on load it parses a semicolon-separated configuration
''' line, opens the serial port and starts a background listener, and on a bad configuration or a
''' port that will not open it shows the setup form and exits. Each client command reaches the UI
''' thread through BackgroundWorker progress reports and is written to the serial port. The device's
''' line reply is caught by Receiver into msg, and Timer1 later moves it into the shared
''' SerialReturnMessage, which the listener polls to answer the client. Timer1 must be re-enabled
''' after every serial write, because each tick disables it.
''' </summary>
Public Class ServerForm

    Public serverSocket As New TcpListener(ServerForm.fwport)
    Dim sm As String
    ''' <summary>
    ''' Shared so the listener thread can poll it; an empty value means no reply is ready yet.
    ''' </summary>
    Public Shared SerialReturnMessage As String

    ''' <summary>
    ''' Last line read from the serial port, written on the DataReceived thread and taken atomically
    ''' by Timer1_Tick.
    ''' </summary>
    Dim msg As String

    Dim conffile As String
    Dim number As Integer
    ''' <summary>
    ''' Holds the characters of the field being parsed; it starts as Nothing, which concatenation
    ''' treats as empty.
    ''' </summary>
    Dim confstr As String
    Public Shared fwport As String
    Dim comport As String
    Dim startmin As String

    Private Sub ServerForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        '
        '   Grab configuration string from file in "C:\Remote Station Control\BellaVexConfig.txt"
        Try
            Using sr As System.IO.StreamReader = New System.IO.StreamReader("c:\Remote Station Control\BellaVexConfig.txt")
                conffile = sr.ReadLine
            End Using

        Catch ex As Exception
            MessageBox.Show("Could not find the file: c:\Remote Station Control\BellaVexConfig.txt. " & _
                           "This configuration file must be located in the C:\Remote" & _
                           "Station Control folder on the couputer running this program. Transferring control to the setup Screen " & _
                           "to build and save this file.")
            Dim setup As SetupForm = New SetupForm
            setup.StartPosition = FormStartPosition.CenterScreen
            setup.ShowDialog()
            MessageBox.Show("The application will now close. You must restart this program now to " & _
                           "incorporate the new configuration file.")
            End
        End Try
                '
                'Create variables
                '
                number = 1
                ' A field is stored only when a ';' follows it, so "5000;COM3;1;" gives port 5000,
                ' COM3 and startmin "1", while "5000;COM3;1" leaves startmin unset and the window
                ' opens normally. An empty file leaves conffile as Nothing, Len gives 0 and the
                ' loop is skipped.
                For x = 0 To Len(conffile) - 1
                    If conffile(x) = ";" Then
                        Select Case number
                            Case 1
                                ServerForm.fwport = confstr
                                confstr = ""
                                number += 1
                            Case 2
                                comport = confstr
                                confstr = ""
                                number += 1
                            Case 3
                                startmin = confstr
                        End Select
                    Else
                        confstr = confstr & conffile(x)
                    End If
                Next

                ' VB compares Nothing as equal to "", so fields the parser never reached also fail
                ' this check.
                If ServerForm.fwport = "" Or ServerForm.fwport = "0" Or comport = "" Then
                    MessageBox.Show("Firewall and/or serial port(s) must be selected before proceeding. " & _
                               "Transferring control to the setup Screen")
                    Dim setup As SetupForm = New SetupForm
                    setup.StartPosition = FormStartPosition.CenterScreen
                    setup.ShowDialog()
                    MessageBox.Show("The application will now close. You must restart this program now to " & _
                           "incorporate the new configuration file.")
                    End
                End If

                If startmin = "1" Then
                    Me.WindowState = FormWindowState.Minimized
                Else
                    Me.WindowState = FormWindowState.Normal
                End If

                txtPort.Text = ServerForm.fwport
                txtComPort.Text = comport

                ' The device link is 4800 baud, 8 data bits, no parity and one stop bit; ReadLine
                ' in Receiver gives up after 4000 ms.
                SerialPort1.PortName = comport
                SerialPort1.BaudRate = "4800"
                SerialPort1.Parity = Parity.None
                SerialPort1.StopBits = StopBits.One
                SerialPort1.DataBits = 8
                SerialPort1.ReadTimeout = "4000"

                sm = ""
                ServerForm.SerialReturnMessage = ""

                Try
                    SerialPort1.Open()
                Catch ex As Exception
                    MessageBox.Show("The serial port selected cannot be opened because it either does not exist " & _
                              "or is in use.  Transferring control to the Setup Screen")
                    Dim setupextra As SetupForm = New SetupForm
                    setupextra.StartPosition = FormStartPosition.CenterScreen
                    setupextra.ShowDialog()
                    MessageBox.Show("The application will now close. You must restart this program now to " & _
                      "incorporate the new configuration file.")
                    End
                End Try

                txtStatus.Text = "Server Started - Serial Port Connected"

                ' Enabling Timer1 here means its first tick publishes the device's answer to "00",
                ' or "Z" if none came.
                SerialPort1.Write("00")
                Timer1.Enabled = True

                StartThread() 'Start the connection to the client

    End Sub

    Sub StartThread()
        Dim newserverclass As serverclass
        newserverclass = New serverclass
        BackgroundWorker1.RunWorkerAsync(newserverclass)
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim worker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)
        Dim runserverclass As serverclass = CType(e.Argument, serverclass)
        runserverclass.ListenforClient(worker, e)
    End Sub

    ''' <summary>
    ''' Raised on the UI thread for each client command, because the worker was started from Load.
    ''' Re-arming the one-shot Timer1 gives the device one timer interval to reply before
    ''' writestream is handed "Z".
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        Dim state As serverclass.CurrentState = CType(e.UserState, serverclass.CurrentState)
        sm = state.datafromClient
        SerialPort1.Write(sm)
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs on a serial-port thread, not the UI thread. Clearing msg first means a timed-out read
    ''' leaves it empty, which Timer1_Tick turns into "Z"; ReadLine drops the line end, so
    ''' writestream compares the bare reply.
    ''' </summary>
    Private Sub Receiver(sender As System.Object, e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        msg = ""
        Try
            msg = SerialPort1.ReadLine
        Catch ex As TimeoutException
            'no line end within the read timeout: nothing to pass on
        End Try
    End Sub

    ''' <summary>
    ''' "27" is sent to the device before the port closes; errors are ignored because the process
    ''' ends either way.
    ''' </summary>
    Private Sub ServerForm_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            SerialPort1.Write("27")
            SerialPort1.Close()
        Catch ex As Exception
            'nothing to do here
        End Try
        End
    End Sub

    Private Sub txtExit_Click_1(sender As System.Object, e As System.EventArgs) Handles txtExit.Click
        Try
            SerialPort1.Write("27")
            SerialPort1.Close()
        Catch ex As Exception
            'nothing to do here
        End Try
        End
    End Sub

    Private Sub txtSetup_Click(sender As System.Object, e As System.EventArgs) Handles txtSetup.Click
        Dim setupextra As SetupForm = New SetupForm
        setupextra.StartPosition = FormStartPosition.CenterScreen
        setupextra.ShowDialog()
        MessageBox.Show("The application will now close. Restart to incorporate the new configuration file.")
        SerialPort1.Write("27")
        SerialPort1.Close()
        End
    End Sub

    ''' <summary>
    ''' Disabling first makes the timer fire once per command. Interlocked.Exchange takes the reply
    ''' and clears msg in one step, so the same line is not handed out again for a later command.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Dim reply As String = Threading.Interlocked.Exchange(msg, "")
        If reply = "" Then
            reply = "Z"
        End If
        ServerForm.SerialReturnMessage = reply
    End Sub

End Class
