Imports NUnit.Framework
Imports AutoRefresh

Public Class AutoRefreshTests

    <Test>
    Public Sub ModuleInformationEnablesAndChecksTheModuleChannels()
        Using ui As New Ui(New F_AutoRefresh())
            ui.Connect("127.0.0.1")
            ui.CheckModuleInformation()
            For i As Integer = 0 To 15
                Dim Channel As CheckBox = ui.Get(Of CheckBox)("CHB_Channel" & i)
                Assert.That(Channel.Enabled And Channel.Checked, [Is].EqualTo(i < 8), "channel " & i)
            Next
            Assert.That(ui.MessageBoxes, [Is].Empty)
        End Using
    End Sub
End Class
