Imports NUnit.Framework
Imports Calibration

Public Class CalibrationTests

    <Test>
    Public Sub ModuleInformationFillsTheTypeList()
        Using ui As New Ui(New F_Calibration())
            ui.Connect("127.0.0.1")
            Assert.That(ui.Text("L_MXModuleIdentifier"), [Is].EqualTo("MX3701-8-ABC"))
            Assert.That(ui.Text("L_NbrOfTransducerType"), [Is].EqualTo("3"))
            Assert.That(ui.Get(Of ComboBox)("CB_TransducerType").Items.Count, [Is].EqualTo(3))
            Assert.That(ui.Text("TB_TransducerTypeInfo"), Does.Contain("Half bridge 2 mm"))
        End Using
    End Sub
End Class
