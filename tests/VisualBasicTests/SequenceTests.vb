Imports System.Text.RegularExpressions
Imports NUnit.Framework
Imports Sequence

Public Class SequenceTests

    <Test>
    Public Sub ModuleInformationFillsTheTypeList()
        Using ui As New Ui(New F_Sequence())
            ui.Connect("127.0.0.1")
            ui.CheckModuleInformation()
            ' Start is only checked after module information has arrived, so its Enabled state
            ' shows that the information step has completed.
            Assert.That(ui.Get(Of Button)("B_StartSequence").Enabled, [Is].True)
            Assert.That(ui.MessageBoxes, [Is].Empty)
        End Using
    End Sub

    ''' <summary>
    ''' Connects and chooses the first type, the channel list 2, 5, 2, no delay and no trigger, and
    ''' types time division 20.
    ''' </summary>
    Private Shared Function Configured() As Ui
        Dim ui As New Ui(New F_Sequence())
        ui.Connect("127.0.0.1")
        ' Only the three sequence boxes are filled after index 2 is chosen here, and the frames
        ' below carry three values each.
        ui.Get(Of ComboBox)("CB_NbrOfChannels").SelectedIndex = 2
        ui.Get(Of ComboBox)("CB_Sequence0").SelectedIndex = 1
        ui.Get(Of ComboBox)("CB_Sequence1").SelectedIndex = 4
        ui.Get(Of ComboBox)("CB_Sequence2").SelectedIndex = 1
        ui.Get(Of ComboBox)("CB_DelayMode").SelectedIndex = 0
        ui.Get(Of ComboBox)("CB_DelayTimeUnit").SelectedIndex = 0
        ui.Get(Of ComboBox)("CB_TriggerMask").SelectedIndex = 0
        ui.TypeIntoComboBox("CB_TimeDivision", "20")
        Return ui
    End Function

    <Test>
    Public Sub RunStreamsEveryFrameWithTimeStampCounterAndMillimetresInListOrder()
        Using ui As Ui = Configured()
            ui.Type("TB_NbrOfSequence", "30")
            ui.Get(Of CheckBox)("CHB_DataFormatTimeStamp").Checked = True
            ui.Get(Of CheckBox)("CHB_DataFormatSequenceCounter").Checked = True
            ui.Get(Of CheckBox)("CHB_DataFormatAnalogValue").Checked = True
            ui.Get(Of RadioButton)("RB_DisplayAll").Checked = True
            ui.Click("B_StartSequence")
            ' Thirty sequences carry counters 0 to 29, so counter 29 marks the last frame.
            Assert.That(ui.WaitFor(Function() ui.Text("TB_Values").Contains("Seq counter: 29 ")), [Is].True)
            ' Thirty frames arrive, but the box is expected to hold ten lines, so it keeps only
            ' the latest ones.
            Dim Frames() As String = ui.Text("TB_Values").Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
            Assert.That(Frames.Length, [Is].EqualTo(10))
            Dim Previous As DateTime = DateTime.MinValue
            For i As Integer = 0 To 9
                ' Group 1 is the date and time, groups 2 and 3 are two three-digit fields after
                ' it, group 4 is the counter, and groups 5 to 7 are the three channel values with
                ' four decimals.
                Dim Frame As Match = Regex.Match(Frames(i), "^Time stamp: (.+)\.(\d{3})\.(\d{3}) Seq counter: (\d+) Channel mm value\(s\) : (-?\d+\.\d{4})  (-?\d+\.\d{4})  (-?\d+\.\d{4}) $")
                Assert.That(Frame.Success, [Is].True, Frames(i))
                ' Only the first three-digit field is added as milliseconds, so the third group
                ' does not take part in the ordering check.
                Dim Stamp As DateTime = DateTime.Parse(Frame.Groups(1).Value).AddMilliseconds(Integer.Parse(Frame.Groups(2).Value))
                ' Stamps must not go backwards and must lie within ten seconds of UTC now, which
                ' fails if the form writes local time away from UTC.
                Assert.That(Stamp, [Is].GreaterThanOrEqualTo(Previous).And.EqualTo(DateTime.UtcNow).Within(TimeSpan.FromSeconds(10)))
                Previous = Stamp
                ' With ten kept frames out of thirty, line i carries counter 20 + i, for example
                ' 20 on the first line and 29 on the last.
                Assert.That(Frame.Groups(4).Value, [Is].EqualTo((20 + i).ToString()))
                ' Positions one and three of the list 2, 5, 2 read the same channel, so their
                ' values must match, while channel 5 must differ.
                Assert.That(Frame.Groups(5).Value, [Is].EqualTo(Frame.Groups(7).Value))
                Assert.That(Frame.Groups(6).Value, [Is].Not.EqualTo(Frame.Groups(5).Value))
                For Each Value As Integer In {5, 6, 7}
                    ' The limit of 2 matches the +/-2 mm range that CheckModuleInformation shows
                    ' for the table's first type.
                    Assert.That(Math.Abs(Double.Parse(Frame.Groups(Value).Value)), [Is].LessThanOrEqualTo(2))
                Next
            Next
            ui.Click("B_StopSequence")
            ' VB's And evaluates both sides, so both controls are always read.
            Assert.That(ui.Get(Of Button)("B_StartSequence").Enabled And ui.Get(Of GroupBox)("GB_DataFormat").Enabled, [Is].True)
            Assert.That(ui.MessageBoxes, [Is].Empty)
        End Using
    End Sub

    <Test>
    Public Sub DisplayLastShowsOneFramePerPacketWithRelativeTimeStampAndHexValues()
        Using ui As Ui = Configured()
            ui.Get(Of CheckBox)("CHB_DataFormatRelativeTimeStamp").Checked = True
            ui.Click("B_StartSequence")
            Assert.That(ui.WaitFor(Function() ui.Text("TB_Values") <> ""), [Is].True)
            ' Only the relative-stamp box is ticked here, so a frame has no counter, and Display
            ' last leaves exactly one line ending in a newline.
            Dim Frame As Match = Regex.Match(ui.Text("TB_Values"), "^Time stamp: (.+)\.\d{3}\.\d{3} Channel Hex value\(s\) : ([0-9A-F]+) ([0-9A-F]+) ([0-9A-F]+)\r?\n$")
            Assert.That(Frame.Success, [Is].True, ui.Text("TB_Values"))
            ' A relative stamp parses as a time just after 1970-01-01, so less than a minute must
            ' have passed since the start.
            Assert.That(DateTime.Parse(Frame.Groups(1).Value), [Is].LessThan(New DateTime(1970, 1, 1, 0, 1, 0)))
            Assert.That(Frame.Groups(2).Value, [Is].EqualTo(Frame.Groups(4).Value))
            ui.Click("B_StopSequence")
            Assert.That(ui.MessageBoxes, [Is].Empty)
        End Using
    End Sub

    <Test>
    Public Sub EmptyNumberOfSequencesStartsNothingAndLeavesTheFormUsable()
        Using ui As Ui = Configured()
            ui.Type("TB_NbrOfSequence", "")
            ui.Click("B_StartSequence")
            ' WaitFor's result is ignored, and Single then requires exactly one message box.
            ui.WaitFor(Function() ui.MessageBoxes.Count > 0, 2)
            Assert.That(ui.MessageBoxes.Single(), Does.StartWith("Exception occur : "))
            Assert.That(ui.Get(Of Button)("B_StartSequence").Enabled And Not ui.Get(Of Button)("B_StopSequence").Enabled, [Is].True)
            ui.Type("TB_NbrOfSequence", "0")
            ui.Click("B_StartSequence")
            Assert.That(ui.WaitFor(Function() ui.Text("TB_Values").StartsWith("Channel Hex value(s) :")), [Is].True)
            ui.Click("B_StopSequence")
            ' The count is still 1, so the run with 0 sequences raised no new message box.
            Assert.That(ui.MessageBoxes.Count, [Is].EqualTo(1))
        End Using
    End Sub

    <Test>
    Public Sub EmptyTransferCountOrTypedTransducerNameStartsNothingAndLeavesTheFormUsable()
        Using ui As Ui = Configured()
            ui.Type("TB_NbrMaxOfSeqToTransfer", "")
            ui.Click("B_StartSequence")
            ui.Type("TB_NbrMaxOfSeqToTransfer", "10")
            ' "LVDT" matches none of the three item texts exactly, so the second start fails as
            ' well.
            ui.TypeIntoComboBox("CB_TransducerType", "LVDT")
            ui.Click("B_StartSequence")
            ' Each failed start adds one box, so the wait ends once both failures have been
            ' collected.
            ui.WaitFor(Function() ui.MessageBoxes.Count > 1, 2)
            Assert.That(ui.MessageBoxes, Has.Count.EqualTo(2).And.All.StartWith("Exception occur : "))
            Assert.That(ui.Get(Of Button)("B_StartSequence").Enabled And Not ui.Get(Of Button)("B_StopSequence").Enabled, [Is].True)
            ' Choosing a listed item replaces the typed text, after which starting succeeds.
            ui.Get(Of ComboBox)("CB_TransducerType").SelectedIndex = 0
            ui.Click("B_StartSequence")
            Assert.That(ui.WaitFor(Function() ui.Text("TB_Values").StartsWith("Channel Hex value(s) :")), [Is].True)
            ui.Click("B_StopSequence")
        End Using
    End Sub
End Class
