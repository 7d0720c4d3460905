Imports System.IO
Imports Xunit

''' <summary>
''' Checks the station's configure form against its 28-field record. Field 1 is the TCP port, 2 the
''' server address and 3 the client flag. Fields 4 to 9 name antennas, 10 to 17 name outputs, 18 is
''' the serial port, 19 the chosen antenna (0 is ground), 20 to 27 the output ticks and 28 the
''' all-off tick. Loading and then saving an unchanged record gives it back byte for byte in both
''' serial and client mode.
''' </summary>
Public Class ConfigureFormTests
    Private Const Config As String = "c:\Remote Station Control\SOLDAVIOStaDTSContConfig.txt"

    <Fact>
    Public Sub LoadsTheRecordAndSavesAll28FieldsBackInOrder()
        NewFolder()
        Using board As New TestBoard
            ' Antenna 6 is chosen, outputs 1 and 8 are ticked, and the all-off tick is clear.
            Dim serial As String = "7010;127.0.0.1;0;Beam;Dipole;;;;Loop;Amp;;;;;;;Lights;" & TestBoard.PortName & ";6;1;0;0;0;0;0;0;1;0;"
            File.WriteAllText(Config, serial)
            Using configure As RemoteStationContConfigure = Started(Of RemoteStationContConfigure)()
                Assert.Equal("Dipole", configure.confAnt2.Text)
                Assert.Equal("Lights", configure.confCont8.Text)
                Assert.True(configure.antCheckBox6.Checked)
                ' Antenna 3 has no name, so its tick is disabled.
                Assert.False(configure.antCheckBox3.Enabled)
                Assert.True(configure.ctrlCheckBox1.Checked And configure.ctrlCheckBox8.Checked)
                Assert.False(configure.ctrlCheckBoxAll.Checked)
                Assert.Equal(TestBoard.PortName, configure.cmbPort.Text)
                ' Serial mode hides the client address box.
                Assert.False(configure.IPClientTextBox.Visible)
                Click(configure.confSaveButton)
                Assert.Equal(serial, File.ReadAllText(Config))
            End Using
            Dim client As String = "7011;127.0.0.1;1;Beam;;;;;;;;;;;;;;;0;0;0;0;0;0;0;0;0;1;"
            File.WriteAllText(Config, client)
            Using configure As RemoteStationContConfigure = Started(Of RemoteStationContConfigure)()
                ' Client mode hides the serial port list and shows the address and port from
                ' fields 2 and 1.
                Assert.False(configure.cmbPort.Visible)
                Assert.Equal("127.0.0.1", configure.IPClientTextBox.Text)
                Assert.Equal("7011", configure.PortClientTextBox.Text)
                Click(configure.confSaveButton)
                Assert.Equal(client, File.ReadAllText(Config))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub StartsFromTheEmptyRecordAndKeepsAllInStepWithTheTicks()
        NewFolder()
        Using configure As RemoteStationContConfigure = Started(Of RemoteStationContConfigure)()
            ' An empty record starts with ground and all-off ticked.
            Assert.True(configure.ctrlCheckBoxAll.Checked)
            Assert.True(configure.antCheckBoxGnd.Checked)
            configure.confCont2.Text = "Tuner"
            configure.confAnt3.Text = "Vertical"
            Click(configure.ctrlCheckBox2)
            Assert.True(configure.ctrlCheckBox2.Checked)
            ' Ticking an output clears all-off, and clearing the last ticked output sets it again.
            Assert.False(configure.ctrlCheckBoxAll.Checked)
            Click(configure.ctrlCheckBox2)
            Assert.True(configure.ctrlCheckBoxAll.Checked)
            Click(configure.ctrlCheckBox2)
            Click(configure.antCheckBox3)
            ' Choosing antenna 3 clears the ground tick.
            Assert.False(configure.antCheckBoxGnd.Checked)
            Click(configure.clientCheckBox)
            configure.IPClientTextBox.Text = "127.0.0.1"
            configure.PortClientTextBox.Text = "7012"
            Click(configure.confSaveButton)
            ' Field 19 is 3 and field 21 holds output 2's tick; in client mode field 1 is the
            ' client port.
            Assert.Equal("7012;127.0.0.1;1;;;Vertical;;;;;Tuner;;;;;;;;3;0;1;0;0;0;0;0;0;0;", File.ReadAllText(Config))
            configure.confCont2.Text = ""
            Click(configure.confSaveButton)
            ' With its name cleared, output 2's tick saves as 0.
            Assert.Equal("7012;127.0.0.1;1;;;Vertical;;;;;;;;;;;;;3;0;0;0;0;0;0;0;0;0;", File.ReadAllText(Config))
        End Using
    End Sub

End Class
