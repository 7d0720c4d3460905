' Helpers shared by both parts' tests: a new folder for each test's config file, a new form shown
' so that its Load runs, a board played on a pseudo-terminal, a loop that pumps the forms' messages
' and their ports' DataReceived, a closer for the dialogs a test opens, and a child process for the
' paths that end the program.
' Forms are disposed, never closed: both main forms run End when they close.
Imports System.Diagnostics
Imports System.IO
Imports System.IO.Ports
Imports System.Reflection
Imports System.Threading
Imports Launcher
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module TestRig

    ''' <summary>
    ''' Makes a new empty folder the current one: the programs keep their config file there.
    ''' </summary>
    Public Sub NewFolder()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "rsc-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Environment.CurrentDirectory = folder
    End Sub

    ''' <summary>
    ''' A new form of the type, shown, so its Load has run.
    ''' </summary>
    Public Function Started(Of T As {Form, New})() As T
        Dim form As New T
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Pumps messages and DataReceived until the condition holds or the time is up.
    ''' </summary>
    Public Function Pump(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Double = 5) As Boolean
        Dim deadline As DateTime = DateTime.Now.AddSeconds(seconds)
        Do
            Application.DoEvents()
            DataReceivedPump.RaisePending()
            If condition() Then Return True
            Thread.Sleep(10)
        Loop While DateTime.Now < deadline
        Return condition()
    End Function

    ''' <summary>
    ''' Raises a control's protected event method, such as OnClick, as a user's action would.
    ''' </summary>
    Public Sub Raise(ByVal target As Object, ByVal method As String, Optional ByVal args As EventArgs = Nothing)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public,
            Nothing, New Type() {If(args, EventArgs.Empty).GetType()}, Nothing).Invoke(target, New Object() {If(args, EventArgs.Empty)})
    End Sub

    Public Sub Click(ByVal target As Object)
        Raise(target, "OnClick")
    End Sub

    ''' <summary>
    ''' Runs the action while a timer closes each dialog it shows; gives the dialogs' class names
    ''' in order, and writes each to the output as it is closed.
    ''' </summary>
    Public Function Dismissing(ByVal action As Action) As String
        Dim closed As New List(Of Form)
        Using closer As New Windows.Forms.Timer
            closer.Interval = 100
            AddHandler closer.Tick,
                Sub()
                    For Each dialog As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToArray()
                        If Not closed.Contains(dialog) Then
                            closed.Add(dialog)
                            Console.WriteLine(dialog.GetType().Name)
                        End If
                        ' Asked again on each tick: a dialog resets its result as its loop starts.
                        Try
                            dialog.BeginInvoke(New MethodInvoker(Sub() dialog.DialogResult = DialogResult.Cancel))
                        Catch ex As InvalidOperationException
                        End Try
                    Next
                End Sub
            closer.Start()
            action()
        End Using
        Return String.Join(" ", closed.Select(Function(f) f.GetType().Name))
    End Function

    ''' <summary>
    ''' Runs a test's public shared scenario, one that ends the program through End, in a child
    ''' process: this test program started through the launcher, in the current folder. Gives
    ''' what the child wrote, and "still running" when it had to be killed.
    ''' </summary>
    Public Function RunToEnd(ByVal scenario As String) As String
        Dim program As String = New Uri(Assembly.GetExecutingAssembly().CodeBase).LocalPath
        Dim info As New ProcessStartInfo("mono", String.Format("""{0}"" ""{1}"" {2}",
            Path.Combine(Path.GetDirectoryName(program), "Launcher.exe"), program, scenario))
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        Using child As Process = Process.Start(info)
            Dim output As Threading.Tasks.Task(Of String) = child.StandardOutput.ReadToEndAsync()
            If child.WaitForExit(30000) Then Return output.Result
            child.Kill()
            Return output.Result & "still running"
        End Using
    End Function

    ''' <summary>
    ''' The child process's start: runs the named scenario while closing its dialogs.
    ''' </summary>
    Public Sub Main(ByVal args As String())
        Dim scenario As MethodInfo = Assembly.GetExecutingAssembly().GetTypes().
            Select(Function(t) t.GetMethod(args(0), BindingFlags.Public Or BindingFlags.Static)).First(Function(m) m IsNot Nothing)
        Dismissing(Sub() scenario.Invoke(Nothing, Nothing))
        Console.WriteLine("not ended")
    End Sub

End Module

''' <summary>
''' The board, played by the test on the far side of a pseudo-terminal that socat makes.
''' </summary>
Public Class TestBoard
    Implements IDisposable

    ''' <summary>
    ''' The programs' side of the line, under a name that SerialPort.GetPortNames lists.
    ''' </summary>
    Public Const PortName As String = "/dev/ttyUSBtest"
    Private ReadOnly boardSide As String = Path.Combine(Path.GetTempPath(), "board-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly link As Process
    Private ReadOnly port As SerialPort
    Private heard As String = ""

    Public Sub New()
        File.Delete(PortName)
        link = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & PortName & " pty,raw,echo=0,link=" & boardSide) With {.UseShellExecute = False})
        Pump(Function() File.Exists(PortName) AndAlso File.Exists(boardSide))
        port = New SerialPort(boardSide, 4800)
        port.Open()
    End Sub

    ''' <summary>
    ''' All that the board has received so far.
    ''' </summary>
    Public ReadOnly Property Received As String
        Get
            If port.BytesToRead > 0 Then heard &= port.ReadExisting() ' Mono's waits when nothing is there
            Return heard
        End Get
    End Property

    ''' <summary>
    ''' Pumps the forms until the board has received the text.
    ''' </summary>
    Public Function Hears(ByVal text As String, Optional ByVal seconds As Double = 5) As Boolean
        Return Pump(Function() Received.Contains(text), seconds)
    End Function

    Public Sub Answer(ByVal line As String, Optional ByVal ending As String = vbLf)
        port.Write(line & ending)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        port.Close()
        link.Kill()
        link.WaitForExit()
        File.Delete(PortName)
        File.Delete(boardSide)
    End Sub

End Class
