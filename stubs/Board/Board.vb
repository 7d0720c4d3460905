' Stand-in for the control board: the control circuit with its antenna switch. socat joins its
' standard input and output to a pseudo-terminal that the programs open as their serial port.
' Each command is two ASCII digits: "2x" (x 0..6) makes antenna x the active one and answers x,
' "00" answers the active antenna, "01" to "17" answer OK, and "27" (or any other) gets no answer.
' Answers are lines ending in "\n". Each command and its answer go to the log file named by the
' first argument (board.log by default).
Imports System.IO

Module Board

    Sub Main(ByVal args As String())
        Dim input As Stream = Console.OpenStandardInput()
        Dim output As Stream = Console.OpenStandardOutput()
        Dim active As String = "0"
        Dim command As String = ""
        Using log As New StreamWriter(If(args.Length > 0, args(0), "board.log"), True)
            log.AutoFlush = True
            Do
                Dim b As Integer = input.ReadByte()
                If b < 0 Then Exit Do
                If b < AscW("0"c) OrElse b > AscW("9"c) Then Continue Do
                command &= ChrW(b)
                If command.Length < 2 Then Continue Do
                Dim answer As String = ""
                Dim number As Integer = CInt(command)
                If number >= 20 And number <= 26 Then active = command.Substring(1)
                If number = 0 Or (number >= 20 And number <= 26) Then answer = active
                If number >= 1 And number <= 17 Then answer = "OK"
                If answer <> "" Then
                    Dim bytes As Byte() = Text.Encoding.ASCII.GetBytes(answer & vbLf)
                    output.Write(bytes, 0, bytes.Length)
                    output.Flush()
                End If
                log.WriteLine("got " & command & ", answered " & If(answer = "", "nothing", answer))
                command = ""
            Loop
        End Using
    End Sub

End Module
