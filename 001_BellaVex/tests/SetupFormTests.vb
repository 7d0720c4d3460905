Imports System.ComponentModel
Imports System.IO
Imports Xunit

''' <summary>
''' Drives the setup form on its own. It checks that a saved record loads into the fields, that the
''' choice is written back, that saving is refused while a field is empty, and that the firewall
''' port is held to its range. A TestBoard is made only where the serial port must appear among the
''' system's ports.
''' </summary>
Public Class SetupFormTests
    Private Const Config As String = "c:\Remote Station Control\BellaVexConfig.txt"

    <Fact>
    Public Sub LoadsTheSavedRecordAndSavesTheChoiceBack()
        NewFolder()
        Using board As New TestBoard
            File.WriteAllText(Config, "7010;" & TestBoard.PortName & ";1;")
            Using setup As SetupForm = Started(Of SetupForm)()
                Assert.Equal("7010", setup.txtPort.Text)
                Assert.Equal(TestBoard.PortName, setup.cmbPort.Text)
                Assert.True(setup.YesRadioButton.Checked)
                ' Switching to No changes only the third field of the saved record.
                Click(setup.NoRadioButton)
                Click(setup.btnSave)
                Assert.Equal("7010;" & TestBoard.PortName & ";0;", File.ReadAllText(Config))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub WithAFieldMissingSaysSoAndSavesNothing()
        NewFolder()
        Using setup As SetupForm = Started(Of SetupForm)()
            Assert.Equal("", setup.txtPort.Text)
            setup.cmbPort.Text = TestBoard.PortName
            Click(setup.YesRadioButton)
            ' The port is still empty, so saving shows one message and writes no file.
            Assert.Equal("MessageBoxForm", Dismissing(Sub() Click(setup.btnSave)))
            Assert.False(File.Exists(Config))
        End Using
        ' An empty record still loads, and the port list is filled from the ports present.
        File.WriteAllText(Config, "")
        Using board As New TestBoard
            Using setup As SetupForm = Started(Of SetupForm)()
                Assert.Contains(TestBoard.PortName, setup.cmbPort.Items.Cast(Of String)())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub RefusesAFirewallPortOutsideOneTo65535()
        NewFolder()
        Using setup As SetupForm = Started(Of SetupForm)()
            ' 65536 is one past the limit and cancels validation with a message; 65535 passes
            ' without a dialog.
            For Each port As String In {"65536", "65535"}
                setup.txtPort.Text = port
                Dim check As New CancelEventArgs
                Dim shown As String = Dismissing(Sub() Raise(setup.txtPort, "OnValidating", check))
                Assert.Equal(port <> "65535", check.Cancel)
                Assert.Equal(If(check.Cancel, "MessageBoxForm", ""), shown)
            Next
        End Using
    End Sub

End Class
