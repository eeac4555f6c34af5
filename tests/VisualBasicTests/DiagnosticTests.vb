Imports System.Threading
Imports NUnit.Framework
Imports Diagnostic

Public Class DiagnosticTests

    <Test>
    Public Sub ModuleInformationEnablesTheTestBoxes()
        Using ui As New Ui(New F_Diagnostic())
            ui.Connect("127.0.0.1")
            ' The identifier shown is the module type string in the form GetModuleType's comment
            ' gives.
            Assert.That(ui.Text("L_MXModuleIdentifier"), [Is].EqualTo("MX3701-8-ABC"))
            Assert.That(ui.Get(Of GroupBox)("GB_PrimaryBox").Enabled And ui.Get(Of GroupBox)("GB_SecondaryBox").Enabled And ui.Get(Of GroupBox)("GB_EventBox").Enabled, [Is].True)
            Assert.That(ui.MessageBoxes, [Is].Empty)
        End Using
    End Sub

    <Test>
    Public Sub PrimaryTestsAnswerTheirStatus()
        Using ui As New Ui(New F_Diagnostic())
            ui.Connect("127.0.0.1")
            ui.Click("B_InitPrimaryConnectionTest")
            Assert.That(ui.Get(Of Button)("B_PrimaryConnectionTest").Enabled, [Is].True)
            ui.Click("B_PrimaryConnectionTest")
            ui.Click("B_PrimaryShortCircuitTest")
            ui.Click("B_RearmPrimary")
            ' Each button appends one line. RemoveEmptyEntries drops the empty piece after the
            ' last newline, so exactly four lines are compared: the init has no status, connection
            ' answers 1, and short circuit and rearm answer 0.
            Assert.That(ui.Text("TB_Values").Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries), [Is].EqualTo({
                "TransducerInitPrimaryConnectionTest OK ",
                "TransducerTestPrimaryConnection OK Status :1",
                "TransducerTestPrimaryShortCircuit OK Status :0",
                "TransducerRearmPrimary OK Status :0"}))
        End Using
    End Sub

    <Test>
    Public Sub SecondaryTestsAnswerForAChannelAndTheErrnoTextForOneTheModuleLacks()
        Using ui As New Ui(New F_Diagnostic())
            ui.Connect("127.0.0.1")
            ' Channel 8 is accepted and 9 is refused. The refused calls show -1 followed by the
            ' errno's text.
            ui.Get(Of NumericUpDown)("NUD_ChannelSelection").Value = 8
            ui.Click("B_SecondaryConnectionTest")
            ui.Click("B_SecondaryShortCircuitTest")
            ui.Get(Of NumericUpDown)("NUD_ChannelSelection").Value = 9
            ui.Click("B_SecondaryConnectionTest")
            ui.Click("B_SecondaryShortCircuitTest")
            Assert.That(ui.Text("TB_Values").Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries), [Is].EqualTo({
                "TransducerTestSecondaryConnection OK Channel:8 Status :1",
                "TransducerTestSecondaryShortCircuit OK Channel:8 Status :0",
                "TransducerTestSecondaryConnection Error : -1 Invalid argument",
                "TransducerTestSecondaryShortCircuit Error : -1 Invalid argument"}))
        End Using
    End Sub

    <Test>
    Public Sub EventMonitorShowsTheEventsThatTheTestsCause()
        Using ui As New Ui(New F_Diagnostic())
            ui.Connect("127.0.0.1")
            ui.Click("B_Start")
            ' The monitor reports "Socket connected" as soon as Start returns, before any event
            ' has arrived.
            Assert.That(ui.Text("TB_Event"), Does.EndWith("Socket connected" & Environment.NewLine))
            ui.Click("B_InitPrimaryConnectionTest")
            ui.Click("B_PrimaryConnectionTest")
            ' Events come in asynchronously, so the test waits. The statuses 1 and 0 match what
            ' the connection and short-circuit tests answer.
            Assert.That(ui.WaitFor(Function() ui.Text("TB_Event").Contains("ioDriver event received, Status :1")), [Is].True)
            ui.Click("B_PrimaryShortCircuitTest")
            Assert.That(ui.WaitFor(Function() ui.Text("TB_Event").Contains("ioDriver event received, Status :0")), [Is].True)
            ui.Click("B_Stop")
            Assert.That(ui.Get(Of Button)("B_Start").Enabled And Not ui.Get(Of Button)("B_Stop").Enabled, [Is].True)

            ' Setting the last octet to 3 points the monitor at an address this test expects to
            ' fail. Start must then show an exception and stay enabled.
            ui.Type("TB_IPAddress_3", "3")
            ui.Click("B_Start")
            Assert.That(ui.Text("TB_Event"), Does.StartWith("Exception occur : "))
            Assert.That(ui.Get(Of Button)("B_Start").Enabled, [Is].True)
        End Using
    End Sub

    <Test>
    Public Sub EventThatComesInSeveralPacketsIsShown()
        Dim Events As New ModuleStandIn.StreamServer("127.0.0.2", 6363)
        Try
            Using ui As New Ui(New F_Diagnostic())
                ui.Connect("127.0.0.1")
                ui.Type("TB_IPAddress_3", "2")
                ui.Click("B_Start")
                Dim Sender As New Thread(Sub()
                                             ' Four bytes go out in three sends, 300 ms apart. The
                                             ' form must join them before it can show the one
                                             ' event.
                                             For Each Part As Byte() In {New Byte() {0}, New Byte() {2}, New Byte() {2, 1}}
                                                 Thread.Sleep(300)
                                                 Events.Send(Part)
                                             Next
                                         End Sub)
                Sender.Start()
                Assert.That(ui.WaitFor(Function() ui.Text("TB_Event").Contains("ioDriver event received, Status :1")), [Is].True, ui.Text("TB_Event"))
                Assert.That(ui.Get(Of Button)("B_Stop").Enabled, [Is].True)
                ui.Click("B_Stop")
            End Using
        Finally
            Events.Stop()
        End Try
    End Sub
End Class
