' Stand-in for SerialPort's DataReceived event, which Mono never raises. The launcher runs a
' program's own entry point and, every few milliseconds, raises DataReceived for each open
' serial port of each open form that has bytes waiting. Usage: Launcher.exe Program.exe [args]
' It also ends the process as soon as the program ends it: Mono's finalizers for tool-strip text
' boxes fail when they run at exit, and the process would then end with an error.
Imports System.IO
Imports System.IO.Ports
Imports System.Reflection
Imports System.Threading

Module Launcher

    <STAThread()>
    Sub Main(ByVal args As String())
        Dim program As String = Path.GetFullPath(args(0))
        Dim folder As String = Path.GetDirectoryName(program)
        ' Resolves the program's own assemblies (form resources among them) from its folder.
        AddHandler AppDomain.CurrentDomain.AssemblyResolve,
            Function(sender, e)
                Dim file As String = Path.Combine(folder, New AssemblyName(e.Name).Name & ".dll")
                Return If(IO.File.Exists(file), Assembly.LoadFrom(file), Nothing)
            End Function
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub(sender, e) ExitNow(Environment.ExitCode)
        Dim entry As MethodInfo = Assembly.LoadFrom(program).EntryPoint
        Dim pump As New Thread(AddressOf DataReceivedPump.Run)
        pump.IsBackground = True
        pump.Start()
        If entry.GetParameters().Length = 0 Then
            entry.Invoke(Nothing, Nothing)
        Else
            entry.Invoke(Nothing, New Object() {args.Skip(1).ToArray()})
        End If
    End Sub

    <Runtime.InteropServices.DllImport("libc", EntryPoint:="_exit")>
    Private Sub ExitNow(ByVal code As Integer)
    End Sub

End Module

Public Class DataReceivedPump

    Private Shared ReadOnly Raise As MethodInfo =
        GetType(SerialPort).GetMethod("OnDataReceived", BindingFlags.Instance Or BindingFlags.NonPublic,
            Nothing, New Type() {GetType(SerialDataReceivedEventArgs)}, Nothing)
    Private Shared ReadOnly CharsArrived As Object =
        GetType(SerialDataReceivedEventArgs).GetConstructor(BindingFlags.Instance Or BindingFlags.NonPublic,
            Nothing, New Type() {GetType(SerialData)}, Nothing).Invoke(New Object() {SerialData.Chars})

    Public Shared Sub Run()
        Do
            RaisePending()
            Thread.Sleep(5)
        Loop
    End Sub

    ''' <summary>
    ''' Raises DataReceived once on each open port of each open form with bytes waiting.
    ''' </summary>
    Public Shared Sub RaisePending()
        Dim forms As Form()
        Try
            forms = Application.OpenForms.Cast(Of Form)().ToArray()
        Catch ex As InvalidOperationException
            Return ' the list changed while it was read; the next pass reads it again
        End Try
        For Each form As Form In forms
            For Each field As FieldInfo In form.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
                If field.FieldType IsNot GetType(SerialPort) Then Continue For
                Dim port As SerialPort = CType(field.GetValue(form), SerialPort)
                Dim pending As Boolean
                Try
                    pending = port IsNot Nothing AndAlso port.IsOpen AndAlso port.BytesToRead > 0
                Catch ex As Exception
                    pending = False ' the port closed meanwhile
                End Try
                ' A handler's exception is not caught: on the event's own thread it ends the process.
                If pending Then Raise.Invoke(port, New Object() {CharsArrived})
            Next
        Next
    End Sub

End Class
