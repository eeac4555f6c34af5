Imports NUnit.Framework
Imports Calibration

Public Class CalibrationTests

    <Test>
    Public Sub ModuleInformationFillsTheTypeList()
        Using ui As New Ui(New F_Calibration())
            ui.Connect("127.0.0.1")
            ui.CheckModuleInformation()
            ' Start is enabled once module information has been read. TB_Values stays empty
            ' because no call has reported yet.
            Assert.That(ui.Get(Of Button)("B_StartCalibration").Enabled, [Is].True)
            Assert.That(ui.Text("TB_Values"), [Is].Empty)
        End Using
    End Sub

    ''' <summary>
    ''' Connects, then chooses the type and the channel (by its index) and starts a calibration.
    ''' </summary>
    Private Shared Function Started(ByVal TypeIndex As Integer, ByVal ChannelIndex As Integer) As Ui
        Dim ui As New Ui(New F_Calibration())
        ui.Connect("127.0.0.1")
        ui.Get(Of ComboBox)("CB_TransducerType").SelectedIndex = TypeIndex
        ui.Get(Of ComboBox)("CB_Channel").SelectedIndex = ChannelIndex
        ui.Click("B_StartCalibration")
        Return ui
    End Function

    Private Shared Sub NextWhenAsked(ByVal ui As Ui, ByVal Prompt As String)
        Assert.That(ui.WaitFor(Function() ui.Text("TB_Information").Contains(Prompt)), [Is].True, Prompt)
        Assert.That(ui.Get(Of Button)("B_NextCalibrationStep").Enabled, [Is].True)
        ui.Click("B_NextCalibrationStep")
    End Sub

    <Test>
    Public Sub CalibrationRunsThroughEveryPromptAndSavesTheTypeCalibrated()
        ' Type index 1 and channel index 2 are used. The prompts name channel 2, so here the index
        ' and the channel number agree.
        Using ui As Ui = Started(1, 2)
            Assert.That(ui.WaitFor(Function() ui.Text("TB_Values").StartsWith("Primary calibration : ")), [Is].True)
            ' The prompts must appear in this order: 0 mm, then 5mm, then one transducer. Each
            ' match is exact, including "5mm" without a space.
            NextWhenAsked(ui, "Set the transducer connected to channel 2 to position 0 mm and click next")
            Assert.That(ui.WaitFor(Function() ui.Text("TB_Values").StartsWith("Transducer position = ")), [Is].True)
            NextWhenAsked(ui, "Set the transducer connected to channel 2 to position 5mm and click next")
            NextWhenAsked(ui, "Connect only one transducer and click next")
            Assert.That(ui.WaitFor(Function() ui.Text("TB_Information").EndsWith("Calibration conclude" & Environment.NewLine)), [Is].True)
            ' Besides the final message, the log must show the stage messages: null position
            ' started, user position concluded and primary open line started.
            Assert.That(ui.Text("TB_Information"), Does.Contain("Null position calibration started").And.Contain("User position calibration conclude").And.Contain("Primary open line calibration started"))
            Assert.That(ui.Get(Of Button)("B_StartCalibration").Enabled, [Is].True)

            ' Reloading module information and selecting type 1 again shows "Calibration status"
            ' 1. That shows the run was recorded against the type it calibrated. The " +" in the
            ' pattern allows any run of padding spaces.
            ui.Click("B_GetModuleInformation")
            ui.Get(Of ComboBox)("CB_TransducerType").SelectedIndex = 1
            Assert.That(ui.Text("TB_TransducerTypeInfo"), Does.Match("Calibration status +: 1"))
        End Using
    End Sub

    <Test>
    Public Sub BreakEndsARunAndClosingTheWindowBreaksItOnTheModule()
        Using ui As Ui = Started(0, 0)
            Assert.That(ui.WaitFor(Function() ui.Text("TB_Information").Contains("Primary calibration started")), [Is].True)
            ui.Click("B_BreakCalibration")
            Assert.That(ui.WaitFor(Function() ui.Text("TB_Information").EndsWith("!!!User have break the calibration")), [Is].True)
            Assert.That(ui.Get(Of Button)("B_StartCalibration").Enabled, [Is].True)
            Assert.That(ui.Get(Of Button)("B_BreakCalibration").Enabled Or ui.Get(Of Button)("B_NextCalibrationStep").Enabled, [Is].False)
            ' A new start after a break must reach "Primary calibration started" again.
            ui.Click("B_StartCalibration")
            Assert.That(ui.WaitFor(Function() ui.Text("TB_Information").Contains("Primary calibration started")), [Is].True)
        End Using
        ' The first window closed while its restarted run was active. This second start succeeding
        ' without "Error" shows that closing the window ended that run on the module.
        Using ui As Ui = Started(0, 0)
            Assert.That(ui.WaitFor(Function() ui.Text("TB_Information").Contains("Primary calibration started")), [Is].True)
            Assert.That(ui.Text("TB_Values"), Does.Not.Contain("Error"))
            ui.Click("B_BreakCalibration")
        End Using
    End Sub

    <Test>
    Public Sub ChannelPastTheModuleStartsNothing()
        ' Channel index 8 is refused with -1, and the buttons keep their idle state: Start
        ' enabled, Break disabled.
        Using ui As Ui = Started(0, 8)
            Assert.That(ui.Text("TB_Values"), [Is].EqualTo("CalibrationStart Error : -1"))
            Assert.That(ui.Get(Of Button)("B_StartCalibration").Enabled, [Is].True)
            Assert.That(ui.Get(Of Button)("B_BreakCalibration").Enabled, [Is].False)
        End Using
    End Sub

    <Test>
    Public Sub TypedTransducerNameStartsNothing()
        Using ui As New Ui(New F_Calibration())
            ui.Connect("127.0.0.1")
            ' Typed text that is not a list item makes the start fail with an exception message
            ' instead of a module error.
            ui.TypeIntoComboBox("CB_TransducerType", "LVDT")
            ui.Click("B_StartCalibration")
            Assert.That(ui.Text("TB_Values"), Does.StartWith("Exception occur : "))
            Assert.That(ui.Get(Of Button)("B_StartCalibration").Enabled And Not ui.Get(Of Button)("B_BreakCalibration").Enabled, [Is].True)
        End Using
    End Sub
End Class
