Imports System.ComponentModel
Imports System.IO
Imports System.IO.Ports

Public Class SetupForm
    Dim conffile As String
    Dim config As String
    Dim number As Integer
    Dim confstr As String
    Dim fwport As String
    Dim myport As Array
    Dim totalports As Integer = 0
    Dim comfPort As String
    Dim startmin As String

    Private Sub SetupForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'Read the configuration file
        Try
            Using sr As StreamReader = New StreamReader("c:\Remote Station Control\BellaVexConfig.txt")
                conffile = sr.ReadLine
            End Using
        Catch ex As Exception
            ' An unreadable file falls back to three empty fields, so both radio buttons stay
            ' unchecked and Save is refused until one is clicked.
            conffile = ";;;"
        End Try
       
        number = 1
        'Parse out the port number plus startup mode
        For i = 0 To Len(conffile) - 1
            ' The file holds one line, "port;serial;startmin;". A field is stored only when its
            ' semicolon is reached, so text after the last semicolon is dropped.
            If conffile.Chars(i) = ";" Then
                Select Case number
                    Case 1
                        'Firewall
                        fwport = confstr
                        confstr = ""
                        number += 1
                    Case 2
                        'Serial Port 
                        comfPort = confstr
                        confstr = ""
                        number += 1
                    Case 3
                        'Startup mode
                        startmin = confstr
                End Select
            Else
                confstr &= conffile.Chars(i)
            End If
        Next i

        'See if any serial ports are available
        'Add all port numbers the the combobox
        myport = SerialPort.GetPortNames
        ' With no serial ports, UBound returns -1 and the loop is skipped.
        For i = 0 To UBound(myport)
            cmbPort.Items.Add(myport(i))
            totalports += 1
        Next
        'Now select the saved serial port in the combobox
        For i = 0 To totalports - 1
            ' If the saved port is no longer present, the combobox stays empty and must be filled
            ' before saving.
            If cmbPort.Items(i) = comfPort Then
                cmbPort.Text = cmbPort.Items(i)
            End If
        Next
        'Get the radio button set
        If startmin = "0" Then
            YesRadioButton.Checked = False
            NoRadioButton.Checked = True
        ElseIf startmin = "1" Then
            YesRadioButton.Checked = True
            NoRadioButton.Checked = False
        ElseIf startmin = "" Then
            YesRadioButton.Checked = False
            NoRadioButton.Checked = False
        End If
        'Set the firewall port
        txtPort.Text = fwport
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        'Make sure that all info is entered
        If cmbPort.Text <> "" And txtPort.Text <> "" And startmin <> "" Then
            'Save the combobox and textbox along with if the server should start minimized
            conffile = txtPort.Text & ";" & cmbPort.Text & ";" & startmin & ";"
            ' The whole file is overwritten with no line break, so the single ReadLine at load
            ' gets the full record back. The folder is made on a first run.
            Directory.CreateDirectory("c:\Remote Station Control")
            Dim sw As StreamWriter = New StreamWriter("c:\Remote Station Control\BellaVexConfig.txt")
            sw.Write(conffile)
            sw.Close()
            'Closes Form and returns to Real Time form
            DialogResult = Windows.Forms.DialogResult.Cancel
        Else
            'Not all information is present, display a MessageBox 
            'warning of the same
            MessageBox.Show("All setup information must be entered before saving this configuration file")
        End If
    End Sub

    Private Sub txtPort_Validating(sender As Object, e As CancelEventArgs) Handles txtPort.Validating

        ' Confirm that the entered value is an integer.
        Dim port As Integer
        ' An empty box fails TryParse too, and Cancel keeps focus here, so Save cannot be clicked
        ' while the box holds an invalid value.
        Dim isValid As Boolean = Integer.TryParse(txtPort.Text, port)

        ' Redefine isValid if the value is not a port number.
        isValid = isValid And (port >= 1 And port <= 65535)

        ' Handle the invalid condition.
        If Not isValid Then

            ' To meet UI accessibility guidelines, use a dialog.
            MessageBox.Show("Port number must be an integer between 1 and 65535.",
            "Invalid Port Number", MessageBoxButtons.OK,
            MessageBoxIcon.Warning)

            ' Select the text to be replaced by the user.
            txtPort.SelectAll()

            ' The handler can set Cancel to prevent a change of focus.
            e.Cancel = True

        End If

    End Sub

    Private Sub YesRadioButton_Click(sender As Object, e As EventArgs) Handles YesRadioButton.Click

        If YesRadioButton.Checked = True Then
            ' startmin changes only through these clicks, so the loaded value is saved unless a
            ' button is clicked.
            startmin = "1"
        Else
            YesRadioButton.Checked = True
            NoRadioButton.Checked = False
            startmin = "1"
        End If

    End Sub

    Private Sub NoRadioButton_Click(sender As Object, e As EventArgs) Handles NoRadioButton.Click
        If NoRadioButton.Checked = True Then
            startmin = "0"
        Else
            NoRadioButton.Checked = True
            YesRadioButton.Checked = False
            startmin = "0"
        End If
    End Sub

End Class
