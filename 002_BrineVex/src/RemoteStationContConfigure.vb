' Shows a dialog that reads one semicolon-delimited line from a fixed config file, shows its
' values in text boxes, check boxes and a serial port list, and writes the line back on save. Load
' splits the line into 28 fields in a fixed order, and the save button writes them in that same
' order. MakeVisible turns the loaded flags into check box states. The click and text handlers
' then keep the string flags ("0"/"1") in step with the boxes. Those flags are the state the save
' writes, not the boxes' own Checked values.
Imports System.IO

Public Class RemoteStationContConfigure
    Dim strFileName As String
    ''' <summary>
    ''' The raw line from the config file, or the built-in fallback line when the file can't be
    ''' read.
    ''' </summary>
    Dim cfgFile As String
    Dim ofd As New OpenFileDialog
    ''' <summary>
    ''' Collects the characters of the field being parsed. A ";" hands it to its destination and
    ''' empties it.
    ''' </summary>
    Dim confstr As String
    ''' <summary>
    ''' "1" when control 1 is picked on its own, "0" when not. The seven fields below follow the
    ''' same rule for controls 2 to 8.
    ''' </summary>
    Dim selcont1 As String = "0"
    Dim selcont2 As String = "0"
    Dim selcont3 As String = "0"
    Dim selcont4 As String = "0"
    Dim selcont5 As String = "0"
    Dim selcont6 As String = "0"
    Dim selcont7 As String = "0"
    Dim selcont8 As String = "0"
    ''' <summary>
    ''' "1" means no single control is picked and the "all" box is in force. The click handlers set
    ''' it to "0" as soon as any one control is picked.
    ''' </summary>
    Dim selcontall As String = "1"
    ''' <summary>
    ''' "0" means ground. "1" to "6" names the one antenna picked.
    ''' </summary>
    Dim selectedant As String = "0"
    Dim antselected As String
    ''' <summary>
    ''' Port name read from field 18. It is compared against the detected ports to preselect the
    ''' combo box.
    ''' </summary>
    Dim comfPort As String
    ''' <summary>
    ''' The full line built by the save button, in the same field order that load parses.
    ''' </summary>
    Dim confFile As String
    ''' <summary>
    ''' Counts the port names added to the combo box. It bounds the loop that looks for the saved
    ''' port.
    ''' </summary>
    Dim totalports As Integer = 0
    ''' <summary>
    ''' "0" shows the serial port combo. "1" shows the IP and port boxes instead. It is saved as
    ''' field 3.
    ''' </summary>
    Dim clientConfiged As String = "0"
    ''' <summary>
    ''' Mirrors IPClientTextBox through its TextChanged handler, so the save writes what was typed.
    ''' </summary>
    Dim IPClient As String
    ''' <summary>
    ''' Mirrors PortClientTextBox through its TextChanged handler. It is field 1 of the line.
    ''' </summary>
    Dim FirewallPort As String
    Dim myPort As Array

    ''' <summary>
    ''' Reads only the first line of the file. A missing or unreadable file falls back to a built-in
    ''' line, which then goes through the same parser. After parsing, the method fills the port list
    ''' and hands off to MakeVisible to set the boxes.
    ''' </summary>
    Private Sub RemoteStationContConfigure_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Check to see that file exist
        Try
            Using objReader As New StreamReader("c:\Remote Station Control\SOLDAVIOStaDTSContConfig.txt")
                cfgFile = objReader.ReadLine
            End Using
        Catch ex As Exception
            cfgFile = ";;0;;;;;;;;;;;;;;;;;0;0;0;0;0;0;0;0;1;"
        End Try
        'Populate information from Config File
        Dim number As Integer = 1
        ' Each ";" closes one field, and "number" says where it goes. For example, "A;B;1;" sets
        ' FirewallPort to "A", IPClient to "B" and clientConfiged to "1", then stops. Every later
        ' field keeps its initial value, so selectedant stays "0" and selcontall stays "1". Fields
        ' past the 28th match no case and are dropped. Text after the last ";" stays in confstr
        ' and is never assigned.
        For i = 0 To cfgFile.Length - 1
            If cfgFile.Chars(i) = ";" Then
                Select Case number
                    Case 1
                        FirewallPort = confstr
                        confstr = ""
                        number = number + 1

                    Case 2
                        IPClient = confstr
                        confstr = ""
                        number = number + 1


                    Case 3
                        clientConfiged = confstr
                        confstr = ""
                        number = number + 1


                    Case 4
                        ' Setting a name box fires its TextChanged handler if the text changes.
                        ' Antenna names (fields 4-9) come before selectedant (field 19). Their
                        ' handlers therefore still see the initial "0" and can't reset the loaded
                        ' pick.
                        confAnt1.Text = confstr
                        confstr = ""
                        number = number + 1

                    Case 5
                        confAnt2.Text = confstr
                        confstr = ""
                        number = number + 1

                    Case 6
                        confAnt3.Text = confstr
                        confstr = ""
                        number = number + 1

                    Case 7
                        confAnt4.Text = confstr
                        confstr = ""
                        number = number + 1

                    Case 8
                        confAnt5.Text = confstr
                        confstr = ""
                        number = number + 1

                    Case 9
                        confAnt6.Text = confstr
                        confstr = ""
                        number = number + 1


                    Case 10
                        ' The confCont TextChanged handlers reset their selcont flag to "0". The
                        ' control flags (fields 20-27) are parsed after these names, so the loaded
                        ' values overwrite those resets.
                        confCont1.Text = confstr
                        confstr = ""
                        number = number + 1

                    Case 11
                        confCont2.Text = confstr
                        confstr = ""
                        number = number + 1

                    Case 12
                        confCont3.Text = confstr
                        confstr = ""
                        number = number + 1

                    Case 13
                        confCont4.Text = confstr
                        confstr = ""
                        number = number + 1

                    Case 14
                        confCont5.Text = confstr
                        confstr = ""
                        number = number + 1

                    Case 15
                        confCont6.Text = confstr
                        confstr = ""
                        number = number + 1

                    Case 16
                        confCont7.Text = confstr
                        confstr = ""
                        number = number + 1

                    Case 17
                        confCont8.Text = confstr
                        confstr = ""
                        number = number + 1

                    Case 18
                        comfPort = confstr
                        confstr = ""
                        number = number + 1

                    Case 19
                        selectedant = confstr
                        confstr = ""
                        number = number + 1


                    Case 20
                        ' The value is stored as read. An empty field leaves the flag "", which is
                        ' neither "0" nor "1", so MakeVisible neither ticks box 1 nor counts it as
                        ' unpicked.
                        selcont1 = confstr
                        confstr = ""
                        number = number + 1


                    Case 21
                        selcont2 = confstr
                        confstr = ""
                        number = number + 1

                    Case 22
                        selcont3 = confstr
                        confstr = ""
                        number = number + 1

                    Case 23
                        selcont4 = confstr
                        confstr = ""
                        number = number + 1

                    Case 24
                        selcont5 = confstr
                        confstr = ""
                        number = number + 1

                    Case 25
                        selcont6 = confstr
                        confstr = ""
                        number = number + 1

                    Case 26
                        selcont7 = confstr
                        confstr = ""
                        number = number + 1

                    Case 27
                        selcont8 = confstr
                        confstr = ""
                        number = number + 1

                    Case 28
                        selcontall = confstr
                        confstr = ""
                        number = number + 1

                End Select
            Else
                ' Appends one character at a time, so nothing in a field is ever taken as a
                ' delimiter except ";".
                confstr = confstr + cfgFile.Chars(i)
            End If
        Next i
        'Populate ComboBox
        myPort = IO.Ports.SerialPort.GetPortNames()

        ' UBound of an empty array is -1, so with no serial ports the loop doesn't run and the
        ' combo stays empty.
        For comboVar = 0 To UBound(myPort, 1)
            cmbPort.Items.Add(myPort(comboVar))
            totalports += 1
        Next
        ' Preselects the saved port only if it is still among the detected names. Otherwise the
        ' combo text is left unchanged.
        For comPortVar = 0 To totalports - 1
            If cmbPort.Items(comPortVar) = comfPort Then
                cmbPort.Text = cmbPort.Items(comPortVar)
            End If
        Next
        MakeVisible()
    End Sub

    ''' <summary>
    ''' Applies the loaded state to the controls. The order matters. Individual ticks are set first.
    ''' Then the "all" flag overrides them. Then an all-"0" set forces "all" back on. Last come the
    ''' antenna and client-mode settings.
    ''' </summary>
    Private Sub MakeVisible()

        ' Only enables boxes whose name is non-empty. Nothing here disables a box.
        If confAnt1.Text <> "" Then antCheckBox1.Enabled = True
        If confAnt2.Text <> "" Then antCheckBox2.Enabled = True
        If confAnt3.Text <> "" Then antCheckBox3.Enabled = True
        If confAnt4.Text <> "" Then antCheckBox4.Enabled = True
        If confAnt5.Text <> "" Then antCheckBox5.Enabled = True
        If confAnt6.Text <> "" Then antCheckBox6.Enabled = True
        If confCont1.Text <> "" Then ctrlCheckBox1.Enabled = True
        If confCont2.Text <> "" Then ctrlCheckBox2.Enabled = True
        If confCont3.Text <> "" Then ctrlCheckBox3.Enabled = True
        If confCont4.Text <> "" Then ctrlCheckBox4.Enabled = True
        If confCont5.Text <> "" Then ctrlCheckBox5.Enabled = True
        If confCont6.Text <> "" Then ctrlCheckBox6.Enabled = True
        If confCont7.Text <> "" Then ctrlCheckBox7.Enabled = True
        If confCont8.Text <> "" Then ctrlCheckBox8.Enabled = True

        'Set Control Startup
        If selcont1 = "1" Then ctrlCheckBox1.Checked = True : ctrlCheckBoxAll.Checked = False
        If selcont2 = "1" Then ctrlCheckBox2.Checked = True : ctrlCheckBoxAll.Checked = False
        If selcont3 = "1" Then ctrlCheckBox3.Checked = True : ctrlCheckBoxAll.Checked = False
        If selcont4 = "1" Then ctrlCheckBox4.Checked = True : ctrlCheckBoxAll.Checked = False
        If selcont5 = "1" Then ctrlCheckBox5.Checked = True : ctrlCheckBoxAll.Checked = False
        If selcont6 = "1" Then ctrlCheckBox6.Checked = True : ctrlCheckBoxAll.Checked = False
        If selcont7 = "1" Then ctrlCheckBox7.Checked = True : ctrlCheckBoxAll.Checked = False
        If selcont8 = "1" Then ctrlCheckBox8.Checked = True : ctrlCheckBoxAll.Checked = False
        ' A loaded "all" flag of "1" unticks every control box even when a selcont flag is "1".
        ' Only the boxes are cleared here; the selcont flags keep their loaded values.
        If selcontall = "1" Then
            ctrlCheckBox1.Checked = False
            ctrlCheckBox2.Checked = False
            ctrlCheckBox3.Checked = False
            ctrlCheckBox4.Checked = False
            ctrlCheckBox5.Checked = False
            ctrlCheckBox6.Checked = False
            ctrlCheckBox7.Checked = False
            ctrlCheckBox8.Checked = False
            ctrlCheckBoxAll.Checked = True

        End If

        ' When no control flag is "1" or "", this restores "all" in both the flag and the box.
        ' With the fallback line's "0" flags, the dialog therefore opens with "all" ticked.
        If selcont1 = "0" And selcont2 = "0" And selcont3 = "0" And selcont4 = "0" And selcont5 = "0" And selcont6 = "0" And selcont7 = "0" And selcont8 = "0" Then
            selcontall = "1"
            ctrlCheckBox1.Checked = False
            ctrlCheckBox2.Checked = False
            ctrlCheckBox3.Checked = False
            ctrlCheckBox4.Checked = False
            ctrlCheckBox5.Checked = False
            ctrlCheckBox6.Checked = False
            ctrlCheckBox7.Checked = False
            ctrlCheckBox8.Checked = False
            ctrlCheckBoxAll.Checked = True

        End If

        'Set Antennas
        If selectedant = "1" Then
            antCheckBox1.Checked = True
            antCheckBoxGnd.Checked = False
        ElseIf selectedant = "2" Then
            antCheckBox2.Checked = True
            antCheckBoxGnd.Checked = False
        ElseIf selectedant = "3" Then
            antCheckBox3.Checked = True
            antCheckBoxGnd.Checked = False
        ElseIf selectedant = "4" Then
            antCheckBox4.Checked = True
            antCheckBoxGnd.Checked = False
        ElseIf selectedant = "5" Then
            antCheckBox5.Checked = True
            antCheckBoxGnd.Checked = False
        ElseIf selectedant = "6" Then
            antCheckBox6.Checked = True
            antCheckBoxGnd.Checked = False
        Else
            ' Any value other than "1" to "6" lands here, including "" and "0", so ground is
            ' ticked.
            antCheckBoxGnd.Checked = True

        End If

        ' Only "0" picks serial mode, and any other value picks client mode. Both branches copy
        ' the port and IP into their boxes, so values in hidden boxes still reach the save.
        If clientConfiged = "0" Then
            clientCheckBox.Checked = False
            cmbPort.Enabled = True
            cmbPort.Visible = True
            clientCheckBox.Checked = False
            PortClientTextBox.Enabled = False
            PortClientTextBox.Visible = False
            PortClientTextBox.Text = FirewallPort
            IPClientTextBox.Enabled = False
            IPClientTextBox.Visible = False
            IPClientTextBox.Text = IPClient
            clientIPLabel.Visible = False
            clientPortLabel.Visible = False

        Else
            cmbPort.Enabled = False
            cmbPort.Visible = False
            clientCheckBox.Checked = True
            PortClientTextBox.Enabled = True
            PortClientTextBox.Visible = True
            PortClientTextBox.Text = FirewallPort
            IPClientTextBox.Enabled = True
            IPClientTextBox.Visible = True
            IPClientTextBox.Text = IPClient
            clientIPLabel.Visible = True
            clientPortLabel.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Toggles the flag rather than reading the box, so the flag is the saved truth. Picking a
    ''' control clears "all". Unpicking the last picked one turns "all" back on. For example, with
    ''' only control 1 picked, clicking it sets selcont1 to "0"; the other seven are "0", so "all"
    ''' is ticked and selcontall becomes "1".
    ''' </summary>
    Private Sub ctrlCheckBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrlCheckBox1.Click
        If selcont1 = "0" Then
            selcont1 = "1"
            ctrlCheckBoxAll.Checked = False
            selcontall = "0"
        Else
            selcont1 = "0"
            If selcont2 = "0" And selcont3 = "0" And selcont4 = "0" And selcont5 = "0" And selcont6 = "0" And selcont7 = "0" And selcont8 = "0" Then
                ctrlCheckBoxAll.Checked = True
                selcontall = "1"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same rule as control 1, checked against the other seven flags.
    ''' </summary>
    Private Sub ctrlCheckBox2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrlCheckBox2.Click
        If selcont2 = "0" Then
            selcont2 = "1"
            ctrlCheckBoxAll.Checked = False
            selcontall = "0"
        Else
            selcont2 = "0"
            If selcont1 = "0" And selcont3 = "0" And selcont4 = "0" And selcont5 = "0" And selcont6 = "0" And selcont7 = "0" And selcont8 = "0" Then
                ctrlCheckBoxAll.Checked = True
                selcontall = "1"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same toggle rule for control 3.
    ''' </summary>
    Private Sub ctrlCheckBox3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrlCheckBox3.Click
        If selcont3 = "0" Then
            selcont3 = "1"
            ctrlCheckBoxAll.Checked = False
            selcontall = "0"
        Else
            selcont3 = "0"
            If selcont1 = "0" And selcont2 = "0" And selcont4 = "0" And selcont5 = "0" And selcont6 = "0" And selcont7 = "0" And selcont8 = "0" Then
                ctrlCheckBoxAll.Checked = True
                selcontall = "1"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same toggle rule for control 4.
    ''' </summary>
    Private Sub ctrlCheckBox4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrlCheckBox4.Click
        If selcont4 = "0" Then
            selcont4 = "1"
            ctrlCheckBoxAll.Checked = False
            selcontall = "0"
        Else
            selcont4 = "0"
            If selcont1 = "0" And selcont2 = "0" And selcont3 = "0" And selcont5 = "0" And selcont6 = "0" And selcont7 = "0" And selcont8 = "0" Then
                ctrlCheckBoxAll.Checked = True
                selcontall = "1"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same toggle rule for control 5.
    ''' </summary>
    Private Sub ctrlCheckBox5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrlCheckBox5.Click
        If selcont5 = "0" Then
            selcont5 = "1"
            ctrlCheckBoxAll.Checked = False
            selcontall = "0"
        Else
            selcont5 = "0"
            If selcont1 = "0" And selcont2 = "0" And selcont3 = "0" And selcont4 = "0" And selcont6 = "0" And selcont7 = "0" And selcont8 = "0" Then
                ctrlCheckBoxAll.Checked = True
                selcontall = "1"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same toggle rule for control 6.
    ''' </summary>
    Private Sub ctrlCheckBox6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrlCheckBox6.Click
        If selcont6 = "0" Then
            selcont6 = "1"
            ctrlCheckBoxAll.Checked = False
            selcontall = "0"
        Else
            selcont6 = "0"
            If selcont1 = "0" And selcont2 = "0" And selcont3 = "0" And selcont4 = "0" And selcont5 = "0" And selcont7 = "0" And selcont8 = "0" Then
                ctrlCheckBoxAll.Checked = True
                selcontall = "1"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same toggle rule for control 7.
    ''' </summary>
    Private Sub ctrlCheckBox7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrlCheckBox7.Click
        If selcont7 = "0" Then
            selcont7 = "1"
            ctrlCheckBoxAll.Checked = False
            selcontall = "0"
        Else
            selcont7 = "0"
            If selcont1 = "0" And selcont2 = "0" And selcont3 = "0" And selcont4 = "0" And selcont5 = "0" And selcont6 = "0" And selcont8 = "0" Then
                ctrlCheckBoxAll.Checked = True
                selcontall = "1"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same toggle rule for control 8.
    ''' </summary>
    Private Sub ctrlCheckBox8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrlCheckBox8.Click
        If selcont8 = "0" Then
            selcont8 = "1"
            ctrlCheckBoxAll.Checked = False
            selcontall = "0"
        Else
            selcont8 = "0"
            If selcont1 = "0" And selcont2 = "0" And selcont3 = "0" And selcont4 = "0" And selcont5 = "0" And selcont6 = "0" And selcont7 = "0" Then
                ctrlCheckBoxAll.Checked = True
                selcontall = "1"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Clears all eight flags and boxes and sets selcontall to "1". The handler does not set the
    ''' "all" box's own Checked state.
    ''' </summary>
    Private Sub ctrlCheckBoxAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrlCheckBoxAll.Click
        selcontall = "1"
        selcont1 = "0"
        selcont2 = "0"
        selcont3 = "0"
        selcont4 = "0"
        selcont5 = "0"
        selcont6 = "0"
        selcont7 = "0"
        selcont8 = "0"
        ctrlCheckBox1.Checked = False
        ctrlCheckBox2.Checked = False
        ctrlCheckBox3.Checked = False
        ctrlCheckBox4.Checked = False
        ctrlCheckBox5.Checked = False
        ctrlCheckBox6.Checked = False
        ctrlCheckBox7.Checked = False
        ctrlCheckBox8.Checked = False

    End Sub

    ''' <summary>
    ''' Acts like a radio group that can be emptied. Picking antenna 1 unticks ground. Clicking it
    ''' again while it is picked returns to ground. For example, with selectedant "3", a click sets
    ''' "1" and unticks box 3; a second click sets "0" and ticks ground.
    ''' </summary>
    Private Sub antCheckBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles antCheckBox1.Click
        If selectedant <> "1" Then
            selectedant = "1"
            antCheckBoxGnd.Checked = False
        ElseIf selectedant = "1" Then
            selectedant = "0"
            antCheckBoxGnd.Checked = True
        End If
        ' Unticks the other five antennas in every case, so at most one antenna box stays ticked.
        ' This box's own state is left to the click.
        antCheckBox2.Checked = False
        antCheckBox3.Checked = False
        antCheckBox4.Checked = False
        antCheckBox5.Checked = False
        antCheckBox6.Checked = False

    End Sub

    ''' <summary>
    ''' Same rule as antenna 1, for antenna 2.
    ''' </summary>
    Private Sub antCheckBox2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles antCheckBox2.Click
        If selectedant <> "2" Then
            selectedant = "2"
            antCheckBoxGnd.Checked = False
        ElseIf selectedant = "2" Then
            selectedant = "0"
            antCheckBoxGnd.Checked = True
        End If
        antCheckBox1.Checked = False
        antCheckBox3.Checked = False
        antCheckBox4.Checked = False
        antCheckBox5.Checked = False
        antCheckBox6.Checked = False

    End Sub

    ''' <summary>
    ''' Same rule for antenna 3.
    ''' </summary>
    Private Sub antCheckBox3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles antCheckBox3.Click
        If selectedant <> "3" Then
            selectedant = "3"
            antCheckBoxGnd.Checked = False
        ElseIf selectedant = "3" Then
            selectedant = "0"
            antCheckBoxGnd.Checked = True
        End If
        antCheckBox1.Checked = False
        antCheckBox2.Checked = False
        antCheckBox4.Checked = False
        antCheckBox5.Checked = False
        antCheckBox6.Checked = False

    End Sub

    ''' <summary>
    ''' Same rule for antenna 4.
    ''' </summary>
    Private Sub antCheckBox4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles antCheckBox4.Click
        If selectedant <> "4" Then
            selectedant = "4"
            antCheckBoxGnd.Checked = False
        ElseIf selectedant = "4" Then
            selectedant = "0"
            antCheckBoxGnd.Checked = True
        End If
        antCheckBox1.Checked = False
        antCheckBox2.Checked = False
        antCheckBox3.Checked = False
        antCheckBox5.Checked = False
        antCheckBox6.Checked = False

    End Sub

    ''' <summary>
    ''' Same rule for antenna 5.
    ''' </summary>
    Private Sub antCheckBox5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles antCheckBox5.Click
        If selectedant <> "5" Then
            selectedant = "5"
            antCheckBoxGnd.Checked = False
        ElseIf selectedant = "5" Then
            selectedant = "0"
            antCheckBoxGnd.Checked = True
        End If
        antCheckBox1.Checked = False
        antCheckBox2.Checked = False
        antCheckBox3.Checked = False
        antCheckBox4.Checked = False
        antCheckBox6.Checked = False

    End Sub

    ''' <summary>
    ''' Same rule for antenna 6.
    ''' </summary>
    Private Sub antCheckBox6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles antCheckBox6.Click
        If selectedant <> "6" Then
            selectedant = "6"
            antCheckBoxGnd.Checked = False
        ElseIf selectedant = "6" Then
            selectedant = "0"
            antCheckBoxGnd.Checked = True
        End If
        antCheckBox1.Checked = False
        antCheckBox2.Checked = False
        antCheckBox3.Checked = False
        antCheckBox4.Checked = False
        antCheckBox5.Checked = False

    End Sub

    Private Sub antCheckBoxGnd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles antCheckBoxGnd.Click
        ' Ticks ground explicitly, so clicking it while already ticked can't leave no selection.
        selectedant = "0" : antCheckBoxGnd.Checked = True
        antCheckBox1.Checked = False
        antCheckBox2.Checked = False
        antCheckBox3.Checked = False
        antCheckBox4.Checked = False
        antCheckBox5.Checked = False
        antCheckBox6.Checked = False

    End Sub

    ''' <summary>
    ''' Any edit to control 1's name unpicks it, whether the text was emptied or just changed. An
    ''' empty name also disables the box. The "all" box is then ticked if no flag is "0"-excluded,
    ''' that is when all eight are "0". selcontall itself is not set here.
    ''' </summary>
    Private Sub confCont1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles confCont1.TextChanged
        If confCont1.Text <> "" Then
            ctrlCheckBox1.Enabled = True
            ctrlCheckBox1.Checked = False
            selcont1 = "0"
        Else
            ctrlCheckBox1.Enabled = False
            ctrlCheckBox1.Checked = False
            selcont1 = "0"
        End If
        If selcont1 = "0" And selcont2 = "0" And selcont3 = "0" And selcont4 = "0" And selcont5 = "0" And selcont6 = "0" And selcont7 = "0" And selcont8 = "0" Then
            ctrlCheckBoxAll.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule as control 1's name.
    ''' </summary>
    Private Sub confCont2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles confCont2.TextChanged
        If confCont2.Text <> "" Then
            ctrlCheckBox2.Enabled = True
            ctrlCheckBox2.Checked = False
            selcont2 = "0"
        Else
            ctrlCheckBox2.Enabled = False
            ctrlCheckBox2.Checked = False
            selcont2 = "0"
        End If
        If selcont1 = "0" And selcont2 = "0" And selcont3 = "0" And selcont4 = "0" And selcont5 = "0" And selcont6 = "0" And selcont7 = "0" And selcont8 = "0" Then
            ctrlCheckBoxAll.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule for control 3's name.
    ''' </summary>
    Private Sub confCont3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles confCont3.TextChanged
        If confCont3.Text <> "" Then
            ctrlCheckBox3.Enabled = True
            ctrlCheckBox3.Checked = False
            selcont3 = "0"
        Else
            ctrlCheckBox3.Enabled = False
            ctrlCheckBox3.Checked = False
            selcont3 = "0"
        End If
        If selcont1 = "0" And selcont2 = "0" And selcont3 = "0" And selcont4 = "0" And selcont5 = "0" And selcont6 = "0" And selcont7 = "0" And selcont8 = "0" Then
            ctrlCheckBoxAll.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule for control 4's name.
    ''' </summary>
    Private Sub confCont4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles confCont4.TextChanged
        If confCont4.Text <> "" Then
            ctrlCheckBox4.Enabled = True
            ctrlCheckBox4.Checked = False
            selcont4 = "0"
        Else
            ctrlCheckBox4.Enabled = False
            ctrlCheckBox4.Checked = False
            selcont4 = "0"
        End If
        If selcont1 = "0" And selcont2 = "0" And selcont3 = "0" And selcont4 = "0" And selcont5 = "0" And selcont6 = "0" And selcont7 = "0" And selcont8 = "0" Then
            ctrlCheckBoxAll.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule for control 5's name.
    ''' </summary>
    Private Sub confCont5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles confCont5.TextChanged
        If confCont5.Text <> "" Then
            ctrlCheckBox5.Enabled = True
            ctrlCheckBox5.Checked = False
            selcont5 = "0"
        Else
            ctrlCheckBox5.Enabled = False
            ctrlCheckBox5.Checked = False
            selcont5 = "0"
        End If
        If selcont1 = "0" And selcont2 = "0" And selcont3 = "0" And selcont4 = "0" And selcont5 = "0" And selcont6 = "0" And selcont7 = "0" And selcont8 = "0" Then
            ctrlCheckBoxAll.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule for control 6's name.
    ''' </summary>
    Private Sub confCont6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles confCont6.TextChanged
        If confCont6.Text <> "" Then
            ctrlCheckBox6.Enabled = True
            ctrlCheckBox6.Checked = False
            selcont6 = "0"
        Else
            ctrlCheckBox6.Enabled = False
            ctrlCheckBox6.Checked = False
            selcont6 = "0"
        End If
        If selcont1 = "0" And selcont2 = "0" And selcont3 = "0" And selcont4 = "0" And selcont5 = "0" And selcont6 = "0" And selcont7 = "0" And selcont8 = "0" Then
            ctrlCheckBoxAll.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule for control 7's name.
    ''' </summary>
    Private Sub confCont7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles confCont7.TextChanged
        If confCont7.Text <> "" Then
            ctrlCheckBox7.Enabled = True
            ctrlCheckBox7.Checked = False
            selcont7 = "0"
        Else
            ctrlCheckBox7.Enabled = False
            ctrlCheckBox7.Checked = False
            selcont7 = "0"
        End If
        If selcont1 = "0" And selcont2 = "0" And selcont3 = "0" And selcont4 = "0" And selcont5 = "0" And selcont6 = "0" And selcont7 = "0" And selcont8 = "0" Then
            ctrlCheckBoxAll.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule for control 8's name.
    ''' </summary>
    Private Sub confCont8_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles confCont8.TextChanged
        If confCont8.Text <> "" Then
            ctrlCheckBox8.Enabled = True
            ctrlCheckBox8.Checked = False
            selcont8 = "0"
        Else
            ctrlCheckBox8.Enabled = False
            ctrlCheckBox8.Checked = False
            selcont8 = "0"
        End If
        If selcont1 = "0" And selcont2 = "0" And selcont3 = "0" And selcont4 = "0" And selcont5 = "0" And selcont6 = "0" And selcont7 = "0" And selcont8 = "0" Then
            ctrlCheckBoxAll.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Enables the box on any change, empty text included. An edited antenna that was picked
    ''' gives way to ground, as the box is unticked.
    ''' </summary>
    Private Sub confAnt1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles confAnt1.TextChanged
        antCheckBox1.Enabled = True
        antCheckBox1.Checked = False
        If selectedant = "1" Then selectedant = "0" : antCheckBoxGnd.Checked = True

    End Sub

    ''' <summary>
    ''' Same rule as antenna 1's name, for antenna 2.
    ''' </summary>
    Private Sub confAnt2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles confAnt2.TextChanged
        antCheckBox2.Enabled = True
        antCheckBox2.Checked = False
        If selectedant = "2" Then selectedant = "0" : antCheckBoxGnd.Checked = True

    End Sub

    ''' <summary>
    ''' Same rule for antenna 3's name.
    ''' </summary>
    Private Sub confAnt3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles confAnt3.TextChanged
        antCheckBox3.Enabled = True
        antCheckBox3.Checked = False
        If selectedant = "3" Then selectedant = "0" : antCheckBoxGnd.Checked = True

    End Sub
    ''' <summary>
    ''' Same rule for antenna 4's name.
    ''' </summary>
    Private Sub confAnt4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles confAnt4.TextChanged
        antCheckBox4.Enabled = True
        antCheckBox4.Checked = False
        If selectedant = "4" Then selectedant = "0" : antCheckBoxGnd.Checked = True

    End Sub

    ''' <summary>
    ''' Same rule for antenna 5's name.
    ''' </summary>
    Private Sub confAnt5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles confAnt5.TextChanged
        antCheckBox5.Enabled = True
        antCheckBox5.Checked = False
        If selectedant = "5" Then selectedant = "0" : antCheckBoxGnd.Checked = True

    End Sub

    ''' <summary>
    ''' Same rule for antenna 6's name.
    ''' </summary>
    Private Sub confAnt6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles confAnt6.TextChanged
        antCheckBox6.Enabled = True
        antCheckBox6.Checked = False
        If selectedant = "6" Then selectedant = "0" : antCheckBoxGnd.Checked = True

    End Sub

    ''' <summary>
    ''' Writes the 28 fields in load's order, each ending in ";". A name containing ";" would split
    ''' into two fields on the next load and shift every later field by one. The combo text is
    ''' written as field 18 in both modes.
    ''' </summary>
    Private Sub confSaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles confSaveButton.Click
        Dim cfgWrite As StreamWriter
        confFile = FirewallPort &
                ";" &
                IPClient &
                ";" &
                clientConfiged &
                ";" &
                confAnt1.Text &
                ";" &
                confAnt2.Text &
                ";" &
                confAnt3.Text &
                ";" &
                confAnt4.Text &
                ";" &
                confAnt5.Text &
                ";" &
                confAnt6.Text &
                ";" &
                confCont1.Text &
                ";" &
                confCont2.Text &
                ";" &
                confCont3.Text &
                ";" &
                confCont4.Text &
                ";" &
                confCont5.Text &
                ";" &
                confCont6.Text &
                ";" &
                confCont7.Text &
                ";" &
                confCont8.Text &
                ";" &
                cmbPort.Text &
                ";" &
                selectedant &
                ";" &
                selcont1 &
                ";" &
                selcont2 &
                ";" &
                selcont3 &
                ";" &
                selcont4 &
                ";" &
                selcont5 &
                ";" &
                selcont6 &
                ";" &
                selcont7 &
                ";" &
                selcont8 &
                ";" &
                selcontall &
                ";"

        ' This overwrites the whole file rather than appending, in the folder made here on a first
        ' run. No newline is written, and load reads only the first line.
        Directory.CreateDirectory("c:\Remote Station Control")
        cfgWrite = New StreamWriter("c:\Remote Station Control\SOLDAVIOStaDTSContConfig.txt")
        cfgWrite.Write(confFile)
        ' Close flushes the writer. Without it the text may not reach the file.
        cfgWrite.Close()
        ' Setting DialogResult closes a dialog shown with ShowDialog. The result is Cancel even
        ' after a save, so a caller can't tell a save from a cancel by the return value.
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Keeps FirewallPort current so the save writes the typed port. This includes the text set
    ''' from code in MakeVisible and clientCheckBox_Click.
    ''' </summary>
    Private Sub PortClientTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PortClientTextBox.TextChanged
        FirewallPort = PortClientTextBox.Text
    End Sub

    ''' <summary>
    ''' Keeps IPClient current for the save in the same way.
    ''' </summary>
    Private Sub IPClientTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IPClientTextBox.TextChanged
        IPClient = IPClientTextBox.Text
    End Sub

    ''' <summary>
    ''' Toggles client mode from the flag and sets the box's Checked state explicitly, so the flag
    ''' and the box can't drift apart. The port and IP boxes are refilled from the mirrored fields.
    ''' Because of that, switching modes back and forth keeps their values.
    ''' </summary>
    Private Sub clientCheckBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles clientCheckBox.Click
        If clientConfiged = "0" Then
            clientConfiged = "1"
            cmbPort.Enabled = False
            cmbPort.Visible = False
            clientCheckBox.Checked = True
            PortClientTextBox.Enabled = True
            PortClientTextBox.Visible = True
            PortClientTextBox.Text = FirewallPort
            IPClientTextBox.Enabled = True
            IPClientTextBox.Visible = True
            IPClientTextBox.Text = IPClient
            clientIPLabel.Visible = True
            clientPortLabel.Visible = True
        Else
            clientConfiged = "0"
            cmbPort.Enabled = True
            cmbPort.Visible = True
            clientCheckBox.Checked = False
            PortClientTextBox.Enabled = False
            PortClientTextBox.Visible = False
            PortClientTextBox.Text = FirewallPort
            IPClientTextBox.Enabled = False
            IPClientTextBox.Visible = False
            clientIPLabel.Visible = False
            clientPortLabel.Visible = False
            IPClientTextBox.Text = IPClient
        End If

    End Sub

End Class
