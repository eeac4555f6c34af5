Imports NUnit.Framework
Imports Calibration

Public Class CalibrationTests

    <Test>
    Public Sub ModuleInformationFillsTheTypeList()
        Using ui As New Ui(New F_Calibration())
            ui.Connect("127.0.0.1")
            ui.CheckModuleInformation()
            Assert.That(ui.Get(Of Button)("B_StartCalibration").Enabled, [Is].True)
            Assert.That(ui.Text("TB_Values"), [Is].Empty)
        End Using
    End Sub
End Class
