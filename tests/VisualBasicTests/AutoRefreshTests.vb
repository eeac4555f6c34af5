Imports System.Text.RegularExpressions
Imports NUnit.Framework
Imports AutoRefresh

Public Class AutoRefreshTests

    <Test>
    Public Sub ModuleInformationEnablesAndChecksTheModuleChannels()
        Using ui As New Ui(New F_AutoRefresh())
            ui.Connect("127.0.0.1")
            ui.CheckModuleInformation()
            ' Exactly channels 0 to 7 must be both enabled and checked, and channels 8 to 15 must
            ' not be.
            For i As Integer = 0 To 15
                Dim Channel As CheckBox = ui.Get(Of CheckBox)("CHB_Channel" & i)
                Assert.That(Channel.Enabled And Channel.Checked, [Is].EqualTo(i < 8), "channel " & i)
            Next
            Assert.That(ui.MessageBoxes, [Is].Empty)
        End Using
    End Sub

    ''' <summary>
    ''' Connects and chooses the first type, channels 1 and 3, no average and no trigger, and types
    ''' time division 20.
    ''' </summary>
    Private Shared Function Configured() As Ui
        Dim ui As New Ui(New F_AutoRefresh())
        ui.Connect("127.0.0.1")
        ' Only checkboxes 0 to 7 are set, leaving channels 1 and 3 checked. That is why the later
        ' assertions expect two values.
        For i As Integer = 0 To 7
            ui.Get(Of CheckBox)("CHB_Channel" & i).Checked = (i = 1 Or i = 3)
        Next
        ui.Get(Of ComboBox)("CB_AverageMode").SelectedIndex = 0
        ui.Get(Of ComboBox)("CB_TriggerMask").SelectedIndex = 0
        ui.TypeIntoComboBox("CB_TimeDivision", "20")
        Return ui
    End Function

    ''' <summary>
    ''' The function returns -1 when no "Counter: n" appears, so a wait for a value above 0 keeps
    ''' waiting instead of throwing on an empty display. For example, "Counter: 42" gives 42.
    ''' </summary>
    Private Shared Function Counter(ByVal Display As String) As Integer
        Dim Found As Match = Regex.Match(Display, "Counter: (\d+)")
        Return If(Found.Success, Integer.Parse(Found.Groups(1).Value), -1)
    End Function

    Private Shared Sub StartAndWaitForARisingCounter(ByVal ui As Ui)
        ui.Click("B_StartAutoRefresh")
        ' The first wait shows the refresh has started. The second requires at least six more
        ' increments after the first counter read, which shows the counter keeps rising.
        Assert.That(ui.WaitFor(Function() Counter(ui.Text("Display")) > 0), [Is].True)
        Dim First As Integer = Counter(ui.Text("Display"))
        Assert.That(ui.WaitFor(Function() Counter(ui.Text("Display")) > First + 5), [Is].True)
    End Sub

    <Test>
    Public Sub SoapModePollsRisingCounterAndOneHexValueAChannel()
        Using ui As Ui = Configured()
            StartAndWaitForARisingCounter(ui)
            ' Two hex values match the two checked channels. The anchor makes a third value fail
            ' the match.
            Assert.That(ui.Text("Display"), Does.Match("Channel value\(s\) : [0-9A-F]+ Hex [0-9A-F]+ Hex$"))
            ui.Click("B_StopAutoRefresh")
            Assert.That(ui.Get(Of Button)("B_StartAutoRefresh").Enabled And ui.Get(Of GroupBox)("GB_AutoRefreshConfig").Enabled, [Is].True)
            Assert.That(ui.MessageBoxes, [Is].Empty)
        End Using
    End Sub

    <Test>
    Public Sub DataServerModeShowsTimeStampCounterAndMillimetres()
        Using ui As Ui = Configured()
            ui.Get(Of RadioButton)("RB_DataServer").Checked = True
            ui.Get(Of CheckBox)("CHB_DataFormatTimeStamp").Checked = True
            ui.Get(Of CheckBox)("CHB_DataFormatAnalogValue").Checked = True
            StartAndWaitForARisingCounter(ui)
            Dim Display As String = ui.Text("Display")
            ' ToString("d") gives the current culture's short date, so the display must begin with
            ' today's UTC date in that format.
            Assert.That(Display, Does.StartWith("Time stamp: " & DateTime.UtcNow.ToString("d")))
            ' Each value needs four decimals and an " mm" suffix. Exactly two values, one per
            ' checked channel, must lie within ±2.
            Dim Values As MatchCollection = Regex.Matches(Display, " (-?\d+\.\d{4}) mm")
            Assert.That(Values.Count, [Is].EqualTo(2))
            For Each Value As Match In Values
                Assert.That(Math.Abs(Double.Parse(Value.Groups(1).Value)), [Is].LessThanOrEqualTo(2))
            Next
            ui.Click("B_StopAutoRefresh")
            Assert.That(ui.Get(Of Button)("B_StartAutoRefresh").Enabled And ui.Get(Of GroupBox)("GB_DataFormat").Enabled, [Is].True)
            Assert.That(ui.MessageBoxes, [Is].Empty)
        End Using
    End Sub

    <Test>
    Public Sub StartWithoutAverageValueOrChannelShowsTheErrorAndStartsNothing()
        Using ui As Ui = Configured()
            ' The first failing start has an empty average value and the second has no channel
            ' checked. The two message boxes are expected in that order.
            ui.Type("TB_AverageValue", "")
            ui.Click("B_StartAutoRefresh")
            ui.Type("TB_AverageValue", "1")
            For i As Integer = 0 To 7
                ui.Get(Of CheckBox)("CHB_Channel" & i).Checked = False
            Next
            ui.Click("B_StartAutoRefresh")
            ui.WaitFor(Function() ui.MessageBoxes.Count = 2, 2)
            Assert.That(ui.MessageBoxes(0), Does.StartWith("Exception occur : "))
            Assert.That(ui.MessageBoxes(1), [Is].EqualTo("TransducerInitAndStartAutoRefresh Error : -1"))
            ' After both failures nothing was started: Start is still enabled and Stop is not.
            Assert.That(ui.Get(Of Button)("B_StartAutoRefresh").Enabled And Not ui.Get(Of Button)("B_StopAutoRefresh").Enabled, [Is].True)
        End Using
    End Sub
End Class
