Imports NUnit.Framework
Imports Diagnostic

Public Class DiagnosticTests

    <Test>
    Public Sub ModuleInformationEnablesTheTestBoxes()
        Using ui As New Ui(New F_Diagnostic())
            ui.Connect("127.0.0.1")
            Assert.That(ui.Text("L_MXModuleIdentifier"), [Is].EqualTo("MX3701-8-ABC"))
            Assert.That(ui.Get(Of GroupBox)("GB_PrimaryBox").Enabled And ui.Get(Of GroupBox)("GB_SecondaryBox").Enabled And ui.Get(Of GroupBox)("GB_EventBox").Enabled, [Is].True)
            Assert.That(ui.MessageBoxes, [Is].Empty)
        End Using
    End Sub
End Class
