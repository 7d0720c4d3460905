Imports System.ComponentModel
Imports System.Net.Sockets
Imports System.IO.Ports
''' <summary>
''' Runs the TCP side on a background thread: it listens on the configured port, reads each command
''' from one client at a time up to a "$", reports it to ServerForm for the serial write, then waits
''' for the serial reply and sends it back. A read error closes the client and the loop accepts the
''' next one.
''' </summary>
Public Class serverclass
    Dim dataFromClient As String
    Dim serialMsg As String

    Public fwport As String
    ''' <summary>
    ''' Created in StartThread, after ServerForm has parsed fwport.
    ''' </summary>
    Public serverSocket As New TcpListener(ServerForm.fwport)
    Public clientSocket As TcpClient
    Private messagelength As Integer
    Dim write As String = "0"

    Public Class CurrentState
        Public datafromClient As String
    End Class

    Public Sub ListenforClient(ByVal worker As BackgroundWorker, ByVal e As DoWorkEventArgs)
        Dim ok As Boolean = True

        Try
            serverSocket.Start()
        Catch ex As Exception
            MessageBox.Show(ex.Message & _
                  "  You must select a firewall port that is not being used by another program." & _
                  "  Transfering control to the Setup Screen")

            Dim setup As SetupForm = New SetupForm
            setup.StartPosition = FormStartPosition.CenterScreen
            setup.ShowDialog()
            MessageBox.Show("The application will now close. You must restart this program now to " & _
                          "incorporate the new configuration file.")
            End
        End Try

        clientSocket = serverSocket.AcceptTcpClient()

        Do
            If ok = True Then
                ok = True
            Else
                ' Reached only after an exception, so the broken client is dropped before waiting
                ' for a new one.
                clientSocket.Close()
                clientSocket = serverSocket.AcceptTcpClient
                ok = True
            End If

            Try
                Dim networkStream As NetworkStream = clientSocket.GetStream()
                Dim bytesFrom(10024) As Byte
                Dim bytesRead As Integer
                dataFromClient = ""
                ' Reads until a "$" arrives or the client closes; "A1$B" yields "A1" and drops the
                ' rest. With no "$", IndexOf gives -1, Substring throws, and the catch sends the
                ' loop to reconnect.
                Do
                    bytesRead = networkStream.Read(bytesFrom, 0, bytesFrom.Length)
                    dataFromClient &= System.Text.Encoding.ASCII.GetString(bytesFrom, 0, bytesRead)
                Loop Until bytesRead = 0 Or dataFromClient.Contains("$")
                dataFromClient = dataFromClient.Substring(0, dataFromClient.IndexOf("$"))
                Dim state As New CurrentState
                state.datafromClient = dataFromClient
                ' ReportProgress does not wait for the UI thread, so writestream's poll serves as
                ' the handshake.
                worker.ReportProgress(0, state)
                writestream()

            Catch ex As Exception
                ok = False
            End Try
        Loop

    End Sub

    ''' <summary>
    ''' Busy-waits until Timer1_Tick sets the shared field; "OK" becomes "K", "NO" becomes "N", and
    ''' any other reply, including "Z", is sent as is. Send errors are swallowed, so a dead client
    ''' shows up at the next Read.
    ''' </summary>
    Public Sub writestream()
        ServerForm.SerialReturnMessage = ""
        Do
            serialMsg = ServerForm.SerialReturnMessage
        Loop Until serialMsg <> ""
        If serialMsg = "OK" Then
            serialMsg = "K"
        End If
        If serialMsg = "NO" Then
            serialMsg = "N"
        End If
        Try
            Dim networkStream As NetworkStream = clientSocket.GetStream()
            Dim sendBytes As [Byte]() = System.Text.Encoding.ASCII.GetBytes(serialMsg)
            networkStream.Write(sendBytes, 0, sendBytes.Length)
            networkStream.Flush()
        Catch ex As Exception

        End Try
    End Sub

End Class
