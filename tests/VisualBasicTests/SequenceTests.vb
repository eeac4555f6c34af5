Imports NUnit.Framework
Imports Sequence

Public Class SequenceTests

    <Test>
    Public Sub ModuleInformationFillsTheTypeList()
        Using ui As New Ui(New F_Sequence())
            ui.Connect("127.0.0.1")
            ui.CheckModuleInformation()
            Assert.That(ui.Get(Of Button)("B_StartSequence").Enabled, [Is].True)
            Assert.That(ui.MessageBoxes, [Is].Empty)
        End Using
    End Sub
End Class
