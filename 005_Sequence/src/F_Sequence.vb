Option Explicit On

Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Threading

Imports Sequence.MXCommon
Imports Sequence.MX370x
Imports Sequence.CallaLor.ADDISocket
Imports System.IO
Imports System.Net.Sockets
Public Class F_Sequence

    ''' <summary>
    ''' The module-information handler gives both objects the same URL, so MX_Global and MX_370x
    ''' always address one module.
    ''' </summary>
    Private MX_Global As New MXCommon.MXCommon ' create a MXCommon object. This object will be used for the whole application
    Private MX_370x As New MX370x.MX370x ' Create an MX370x object
    ''' <summary>
    ''' The 16 channel-selection combo boxes in channel order. Load builds this array, so it is
    ''' Nothing before Load runs.
    ''' </summary>
    Private s_CB_Sequence As ComboBox()
    ''' <summary>
    ''' Channel count parsed from the module type string, or 16 when the string matches none of the
    ''' known patterns.
    ''' </summary>
    Private NbrOfChannels As Integer = 0
    ''' <summary>
    ''' Recreated on each Start. Stop tests it for Nothing to decide whether there is a connection
    ''' to shut down.
    ''' </summary>
    Private SocketClient As Socket = Nothing
    ''' <summary>
    ''' Bit mask built in Start and read by the decoding thread: bit 0 is the absolute time stamp,
    ''' bit 1 the sequence counter, bit 2 float values instead of raw words, bit 3 sign inversion,
    ''' and bit 4 the relative time stamp.
    ''' </summary>
    Private DataFormat As ULong = 0
    ''' <summary>
    ''' Written by the decoding thread after each buffer and copied into TB_Values on every
    ''' DisplayTimer tick.
    ''' </summary>
    Private DisplayText As String = ""
    Private Client As AsyncClientStream = Nothing
    ''' <summary>
    ''' Copied from RB_DisplayLast at start. It decides whether each buffer shows only its last
    ''' frame or every frame.
    ''' </summary>
    Private DisplayOnlyLast As Boolean = True


    ''' <summary>
    ''' Channel values per frame, taken as CB_NbrOfChannels.SelectedIndex + 1. It sets the frame
    ''' size and how many words the decoder reads after the header fields.
    ''' </summary>
    Private DataStreamNbrOfValues As Integer

    ''' <param name="s_ModuleType">MX370x RTE module type</param>
    ''' <remarks>Must be called with a module type understood by the CALLALOR MX370x RTE module types.
    ''' For instance MX37xx-8-Ua with xx the number of channel of the module and 8 the number of 8 volts unipolar transducer</remarks>
    Private Function i_GetNbrOfTransducerChannel(ByVal s_ModuleType As String) As Integer
        ' The first pattern takes the number right after the model, so "MX3716-8-Ua" gives 8. The
        ' second takes a trailing number after one or two letter groups, so "MX3716-AB-CD-4" gives
        ' 4. The patterns are not anchored, so any text around the match is ignored.
        Dim reMXTransducerCardWithNumberOnTheRight As Match = Regex.Match(s_ModuleType, "MX37[0-9]+-([0-9]+)-[a-zA-Z]+")
        Dim reMXTransducerCardWithNumberAtTheEnd As Match = Regex.Match(s_ModuleType, "MX37[0-9]+-[a-zA-Z]+-(?:[a-zA-Z]+-)?([0-9]+)")

        Dim reMSXTransducerCard As Match = Regex.Match(s_ModuleType, "MSX-E37[0-9]+-DIO-[a-zA-Z]+-([0-9]+)")

        ' The checks run in order, so a string that matches the first pattern is never tested
        ' against the others.
        If reMXTransducerCardWithNumberOnTheRight.Success Then
            Return Convert.ToInt32(reMXTransducerCardWithNumberOnTheRight.Groups(1).Value())
        ElseIf reMXTransducerCardWithNumberAtTheEnd.Success Then
            Return Convert.ToInt32(reMXTransducerCardWithNumberAtTheEnd.Groups(1).Value())
        ElseIf reMSXTransducerCard.Success Then
            Return Convert.ToInt32(reMSXTransducerCard.Groups(1).Value())
        Else
            ' Callers treat zero or a negative result as unknown.
            Return -1 ' The module is not recognized	
        End If
    End Function

#Region " Form load/close "

    ' This procedure is call when the program is launch
    Private Sub F_Sequence_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Set before any call, so that every request to the module uses this timeout.
        MX_Global.Timeout = 2000

        MX_370x.Timeout = 2000

        ' Index i of this array is the combo box for channel slot i. Start and CB_NbrOfChannels
        ' rely on this order.
        s_CB_Sequence = New ComboBox() {CB_Sequence0, CB_Sequence1, CB_Sequence2, CB_Sequence3, CB_Sequence4, CB_Sequence5, CB_Sequence6, CB_Sequence7, CB_Sequence8, CB_Sequence9, _
        CB_Sequence10, CB_Sequence11, CB_Sequence12, CB_Sequence13, CB_Sequence14, CB_Sequence15}
    End Sub

    Private Sub F_Sequence_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' The display stops first, so that no tick copies text while the sequence is shutting
        ' down.
        DisplayTimer.Enabled = False

        ' Stop is called only while a sequence is running, which is when Start is disabled and
        ' Stop is enabled.
        If Not (B_StartSequence.Enabled) And B_StopSequence.Enabled = True Then
            B_StopSequence_Click(sender, e)
        End If

    End Sub

#End Region

#Region " Module selection "

    ''' <summary>
    ''' Each octet box selects its whole text on entry, so typing replaces the old value.
    ''' </summary>
    Private Sub TB_IPAddress_0_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_IPAddress_0.Enter
        TB_IPAddress_0.SelectAll()
    End Sub

    Private Sub TB_IPAddress_1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_IPAddress_1.Enter
        TB_IPAddress_1.SelectAll()
    End Sub

    Private Sub TB_IPAddress_2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_IPAddress_2.Enter
        TB_IPAddress_2.SelectAll()
    End Sub

    Private Sub TB_IPAddress_3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_IPAddress_3.Enter
        TB_IPAddress_3.SelectAll()
    End Sub

    ''' <summary>
    ''' Asks the module about the transducer type chosen in CB_TransducerType and shows the result
    ''' in TB_TransducerTypeInfo. It returns the selection index that Start passes to the module as
    ''' the transducer type. On an exception the message goes to TB_Values and the method still
    ''' returns.
    ''' </summary>
    Private Function GetTransducerTypeInfo() As ULong
        Dim Enc As New System.Text.ASCIIEncoding() ' Used to transform byte array into character string
        Dim sTransducerName(255) As Byte

        Dim ulTransducerTypeIndex As ULong = Convert.ToUInt64(CB_TransducerType.SelectedIndex)
        Dim ulTransducerSelectionIndex As ULong
        Dim ulTransducerValue As ULong
        Dim ulCalibrationStatus As ULong
        Dim ulFrequency As ULong
        Dim ulImpedance As ULong
        Dim dNominalVoltage As Double
        Dim dSensibility As Double
        Dim dRange As Double

        TB_TransducerTypeInfo.Text = ""
        Try
            MX_370x.TransducerGetTypeInformation(ulTransducerTypeIndex, ulTransducerSelectionIndex, sTransducerName, ulCalibrationStatus, ulTransducerValue, ulFrequency, _
            ulImpedance, dNominalVoltage, dSensibility, dRange)

            TB_TransducerTypeInfo.Text = "Transducer Selection Index : " + ulTransducerSelectionIndex.ToString()
            ' The whole 256-byte name buffer is decoded as ASCII.
            TB_TransducerTypeInfo.Text += Environment.NewLine + "Name                                   : " + Enc.GetString(sTransducerName)
            TB_TransducerTypeInfo.Text += Environment.NewLine + "Calibration status                  : " + ulCalibrationStatus.ToString()
            TB_TransducerTypeInfo.Text += Environment.NewLine + "Type Value                          : " + ulTransducerValue.ToString()
            TB_TransducerTypeInfo.Text += Environment.NewLine + "Frequency                           : " + ulFrequency.ToString() + " Hz"
            TB_TransducerTypeInfo.Text += Environment.NewLine + "Impedance                          : " + ulImpedance.ToString() + " Ohm"
            TB_TransducerTypeInfo.Text += Environment.NewLine + "Nominal Voltage                  : " + dNominalVoltage.ToString() + " V"
            TB_TransducerTypeInfo.Text += Environment.NewLine + "Sensibility                            : " + dSensibility.ToString() & " mV/V/mm"
            TB_TransducerTypeInfo.Text += Environment.NewLine + "Range                                 : +/-" + dRange.ToString() & " mm"
        Catch ex As Exception
            TB_Values.Text = "Exception occur : " + ex.Message
        End Try

        Return ulTransducerSelectionIndex
    End Function

    ''' <summary>
    ''' Reads the module type and derives the channel count from it. It then fills CB_TransducerType
    ''' with one name per transducer type and enables starting. Any failure in these calls is shown
    ''' in TB_Values and leaves the buttons as they were.
    ''' </summary>
    Private Sub B_GetModuleInformation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_GetModuleInformation.Click
        Dim dNominalVoltage As Double
        Dim dSensibility As Double
        Dim dRange As Double

        Dim sIdentifier(200) As Byte
        Dim Enc As New System.Text.ASCIIEncoding() ' Used to transform byte array into character string

        ' Ask information to the module
        MX_Global.Url = "http://" + TB_IPAddress_0.Text + "." + TB_IPAddress_1.Text + "." + TB_IPAddress_2.Text + "." + TB_IPAddress_3.Text + ":5555"
        MX_370x.Url = MX_Global.Url
        Try
            ' Ask information to the module
            ' Get module type
            MX_Global.GetModuleType(sIdentifier)
            L_MXModuleIdentifier.Text = Enc.GetString(sIdentifier)

            ' The same decoded identifier shown in the label is parsed for the channel count.
            NbrOfChannels = i_GetNbrOfTransducerChannel(Enc.GetString(sIdentifier))
            If NbrOfChannels <= 0 Then
                MessageBox.Show("Cannot find the number of transducer channels, assuming it is 16.")
                NbrOfChannels = 16
            End If

            ' Get the number of transducer type handle by the MX module
            Dim ulTransducerNbrOfType As ULong
            Dim Nb As Integer

            ' The count returned here bounds the loop below, which queries each type index from 0
            ' to count - 1.
            MX_370x.TransducerGetNbrOfType(ulTransducerNbrOfType)
            L_NbrOfTransducerType.Text = ulTransducerNbrOfType.ToString()

            ' Configuration name in the combo box
            CB_TransducerType.Items.Clear()
            Nb = Convert.ToInt32(ulTransducerNbrOfType)
            Dim ulTransducerIndex As ULong
            Dim ulTransducerSelectionIndex As ULong
            Dim ulTransducerValue As ULong
            Dim ulCalibrationStatus As ULong
            Dim ulFrequency As ULong
            Dim ulImpedance As ULong
            Dim sTransducerName(255) As Byte
            ' The name buffer is reused for each index, and each name is decoded from the whole
            ' buffer.
            For i As Integer = 0 To Nb - 1
                ulTransducerIndex = Convert.ToUInt64(i)
                MX_370x.TransducerGetTypeInformation(ulTransducerIndex, ulTransducerSelectionIndex, sTransducerName, ulCalibrationStatus, ulTransducerValue, ulFrequency, _
                ulImpedance, dNominalVoltage, dSensibility, dRange)

                CB_TransducerType.Items.Add(Enc.GetString(sTransducerName))
            Next
            ' Selecting index 0 raises SelectedIndexChanged, which fills the info box for the
            ' first type. If the module reported no types, this assignment throws and the catch
            ' reports it.
            CB_TransducerType.SelectedIndex = 0
            B_StartSequence.Enabled = True
            B_StopSequence.Enabled = False
            GB_TransducerSelectionBox.Enabled = True
        Catch ex As Exception
            TB_Values.Text = "Exception occur : " + ex.Message
        End Try
    End Sub

    Private Sub CB_TransducerType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_TransducerType.SelectedIndexChanged
        GetTransducerTypeInfo()
    End Sub

#End Region

#Region " Event generation group box "

    ''' <summary>
    ''' Mask index 0 disables every trigger option. Indices 1 and 3 enable the hardware edge and
    ''' count. Index 2 enables only the trigger mode.
    ''' </summary>
    Private Sub CB_TriggerMask_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_TriggerMask.SelectedIndexChanged
        ' Enable / disable the combbox and textbox
        If CB_TriggerMask.SelectedIndex <> 0 Then
            CB_TriggerMode.Enabled = True
        Else
            CB_TriggerMode.Enabled = False
            TB_NbrOfSeqForEachTrigger.Enabled = False
            CB_HardwareTriggerEdge.Enabled = False
            TB_HardwareTriggerCount.Enabled = False
        End If
        If CB_TriggerMask.SelectedIndex = 1 Then
            CB_HardwareTriggerEdge.Enabled = True
            TB_HardwareTriggerCount.Enabled = True
        End If
        If CB_TriggerMask.SelectedIndex = 2 Then
            CB_HardwareTriggerEdge.Enabled = False
            TB_HardwareTriggerCount.Enabled = False
        End If
        If CB_TriggerMask.SelectedIndex = 3 Then
            CB_HardwareTriggerEdge.Enabled = True
            TB_HardwareTriggerCount.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Only trigger mode index 1 takes a number of sequences per trigger. Start reads that number
    ''' under the same condition.
    ''' </summary>
    Private Sub CB_TriggerMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_TriggerMode.SelectedIndexChanged
        ' Enable / disable the combbox and textbox
        If CB_TriggerMode.SelectedIndex = 1 Then
            TB_NbrOfSeqForEachTrigger.Enabled = True
        Else
            TB_NbrOfSeqForEachTrigger.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Delay index 0 means no delay, so the unit and the value are greyed out.
    ''' </summary>
    Private Sub CB_DelayMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_DelayMode.SelectedIndexChanged
        ' Enable / disable the combbox and textbox
        If CB_DelayMode.SelectedIndex <> 0 Then
            CB_DelayTimeUnit.Enabled = True
            TB_DelayValue.Enabled = True
        Else
            CB_DelayTimeUnit.Enabled = False
            TB_DelayValue.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Enables the first N sequence combo boxes and disables the rest up to slot 15. Because the
    ''' array exists only after Load, the guard skips calls that arrive before then.
    ''' </summary>
    Private Sub CB_NbrOfChannels_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_NbrOfChannels.SelectedIndexChanged
        Dim i As Integer
        If Not IsNothing(s_CB_Sequence) Then
            ' SelectedItem is used as a number, so the list items must be the counts 1 to 16.
            For i = 0 To CInt(CB_NbrOfChannels.SelectedItem - 1)
                s_CB_Sequence(i).Enabled = True
            Next i
            For i = CInt(CB_NbrOfChannels.SelectedItem) To 15
                s_CB_Sequence(i).Enabled = False
            Next i
        End If
    End Sub

#End Region

#Region " Sequence "

    ''' <summary>
    ''' Converts a count of seconds since 1970-01-01 by adding 10,000,000 ticks per second. For
    ''' example, 86400 gives 1970-01-02 00:00:00.
    ''' </summary>
    Private Function ConvertFromTime_T(ByVal time_t As Long) As DateTime
        Dim date_ As New DateTime(1970, 1, 1, 0, 0, 0, 0)
        date_ = New DateTime(date_.Ticks + time_t * 10000000L)

        Return date_
    End Function

    ''' <summary>
    ''' The two time-stamp boxes are mutually exclusive. The frame then holds at most one 8-byte
    ''' time stamp, which matches the single 8-byte block the decoder reads when either bit is set.
    ''' </summary>
    Private Sub CHB_DataFormatTimeStamp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHB_DataFormatTimeStamp.CheckedChanged
        If (CHB_DataFormatTimeStamp.Checked = True) Then
            CHB_DataFormatRelativeTimeStamp.Checked = False
        End If
    End Sub

    Private Sub CHB_DataFormatRelativeTimeStamp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHB_DataFormatRelativeTimeStamp.CheckedChanged
        If (CHB_DataFormatRelativeTimeStamp.Checked = True) Then
            CHB_DataFormatTimeStamp.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Builds every parameter from the controls, connects the data socket, then asks the module to
    ''' start. The display timer and decoding thread begin only after the module reports success. If
    ''' anything fails, the check at the end resets the form.
    ''' </summary>
    Private Sub B_StartSequence_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_StartSequence.Click
        Dim s_sa_ulChannelList As New unsignedLong16FixedArray()

        Dim ulSequenceEvent As ULong = 0
        Dim ulNbrOfSeqInEachTrigger As ULong = 0
        Dim ulTransducerType As ULong

        ' ReDim with bound 16 gives 17 slots. Only slots 0 to SelectedIndex are filled below, and
        ' the rest stay 0.
        ReDim s_sa_ulChannelList.ulValue(16)
        Client = New AsyncClientStream()

        ' Define the value for the data format
        Dim ulDataFormatTimeStamp As ULong = System.Convert.ToUInt64(CHB_DataFormatTimeStamp.Checked) And &H1
        ' Each checkbox becomes 0 or 1 and is shifted to its own bit, so adding the parts equals
        ' OR-ing them. For example, time stamp plus float values gives 1 + 4 = 5.
        Dim ulDataFormatRelativeTimeStamp As ULong = (System.Convert.ToUInt64(CHB_DataFormatRelativeTimeStamp.Checked) And &H1) << 4
        Dim ulDataFormatSequenceCounter As ULong = (System.Convert.ToUInt64(CHB_DataFormatSequenceCounter.Checked) And &H1) << 1
        Dim ulDataFormatAnalogValue As ULong = (System.Convert.ToUInt64(CHB_DataFormatAnalogValue.Checked) And &H1) << 2
        Dim ulDataFormatInvertSign As ULong = (System.Convert.ToUInt64(CHB_DataFormatInvertSign.Checked) And &H1) << 3
        DataFormat = ulDataFormatTimeStamp + ulDataFormatRelativeTimeStamp + ulDataFormatSequenceCounter + ulDataFormatAnalogValue + ulDataFormatInvertSign

        ' With the list items running 1 to 16, SelectedIndex + 1 is the chosen channel count.
        DataStreamNbrOfValues = CB_NbrOfChannels.SelectedIndex + 1 ' Get the index of the comcobox starting by 0
        Client.SingleFramesSize = DataStreamNbrOfValues ' the values
        ' A frame is counted in 32-bit words first and then converted to bytes. For example, 4
        ' channels with a time stamp and a counter give (4 + 2 + 1) × 4 = 28 bytes.
        Client.SingleFramesSize += Convert.ToInt32(CHB_DataFormatTimeStamp.Checked) * 2 'time stamp on 8 byte = 2 ulong
        Client.SingleFramesSize += Convert.ToInt32(CHB_DataFormatRelativeTimeStamp.Checked) * 2 'time stamp on 8 byte = 2 ulong
        Client.SingleFramesSize += Convert.ToInt32(CHB_DataFormatSequenceCounter.Checked) * 1 ' the sequence counter
        Client.SingleFramesSize *= 4 'The SingleFrameSize parameter is express in byte number
        Try
            ' The number of frames per received buffer equals the maximum number of sequences per
            ' transfer sent to the module below.
            Client.NbrOfFrames = Convert.ToInt32(TB_NbrMaxOfSeqToTransfer.Text.ToString(), 10)

            ' Re-reads the selected transducer type, so the value passed to the module matches
            ' what the info box shows.
            ulTransducerType = GetTransducerTypeInfo()


            ' Each enabled slot sends the selected index of its combo box as the channel number
            ' for that slot.
            For i As Integer = 0 To CInt(CB_NbrOfChannels.SelectedIndex)
                s_sa_ulChannelList.ulValue(i) = Convert.ToUInt64(s_CB_Sequence(i).SelectedIndex)
            Next i


            ' Trigger
            If CB_TriggerMask.SelectedIndex = 1 Then
                ' Hardware mask: the event is the mode index + 1, plus the edge index + 1 shifted
                ' left by 6. For example, mode 0 and edge 1 give 1 + 128 = 129.
                ulSequenceEvent = Convert.ToUInt64(CB_TriggerMode.SelectedIndex) + 1
                ulSequenceEvent += (Convert.ToUInt64(CB_HardwareTriggerEdge.SelectedIndex) + 1) << 6
            End If
            If CB_TriggerMask.SelectedIndex = 2 Then
                ' Mask index 2 puts the mode index + 1 at bit 8, for example mode 1 gives 512. Any
                ' other mask selection leaves the event at 0.
                ulSequenceEvent = (Convert.ToUInt64(CB_TriggerMode.SelectedIndex) + 1) << 8
            End If
            ' The per-trigger sequence count is read only when the mode is index 1 and a trigger
            ' is selected. Otherwise 0 is sent.
            If CB_TriggerMode.SelectedIndex = 1 And CB_TriggerMask.SelectedIndex <> 0 Then
                ulNbrOfSeqInEachTrigger = Convert.ToUInt64(TB_NbrOfSeqForEachTrigger.Text)
            End If




            ' Create the CALLALOR Socket client
            ' Close the TCP/IP client connection if already opened with a MXSocketServer
            SocketClient = Nothing


            ' Open a connection with the MXSocketServer 
            SocketClient = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)

            ' A 1 MiB receive buffer gives room for incoming frames between reads by the decoding
            ' thread.
            SocketClient.ReceiveBufferSize = 1024 * 1024
            ' The data stream goes to port 8989 on the same address used for the URL.
            SocketClient.Connect(TB_IPAddress_0.Text + "." + TB_IPAddress_1.Text + "." + TB_IPAddress_2.Text + "." + TB_IPAddress_3.Text, 8989)

            ' Associate the on receiving data callback function and attach a user object to the client. 
            'Define what kind of dataformat it expect to receive.
            Client.Start(SocketClient)


            ' The thread is created here but started only after the module accepts the sequence.
            Dim ClientThread As New Thread(AddressOf ClientThreadFct)


            ' Init the values and start the Sequence
            DisplayText = ""
            ' Captured before the thread starts, so that the thread reads a fixed choice for the
            ' whole run.
            DisplayOnlyLast = RB_DisplayLast.Checked
            Dim erreur As Integer
            ' The text fields are converted with Convert.ToUInt64, so an empty or non-numeric
            ' field throws. The catch below then reports it.
            erreur = MX_370x.TransducerInitAndStartSequence(ulTransducerType, _
            Convert.ToUInt64(CB_NbrOfChannels.SelectedItem), _
            s_sa_ulChannelList, _
            Convert.ToUInt64(CB_TimeDivision.Text), _
            Convert.ToUInt64(TB_NbrOfSequence.Text), _
            Convert.ToUInt64(TB_NbrMaxOfSeqToTransfer.Text), _
            Convert.ToUInt64(CB_DelayMode.SelectedIndex), _
            Convert.ToUInt64(CB_DelayTimeUnit.SelectedIndex), _
            Convert.ToUInt64(TB_DelayValue.Text), _
            ulSequenceEvent, _
            Convert.ToUInt64(TB_HardwareTriggerCount.Text), _
            0, _
            ulNbrOfSeqInEachTrigger, _
            DataFormat, _
            0, _
            0, _
            0, _
            erreur)
            ' Any nonzero code counts as failure. Exit Try skips enabling the timer, the thread
            ' and the buttons, so the check after the block cleans up.
            If erreur Then ' the value returned by the C function erreur variable must be equal to 0 in order to the function work correctly.
                MessageBox.Show("TransducerInitAndStartSequence Error : " + erreur.ToString(), _
                "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Try ' Exit the try block.
            End If


            ' The timer starts with DisplayText already emptied, so the first ticks show a blank
            ' box.
            DisplayTimer.Enabled = True

            ' The lowest priority keeps decoding from competing with the form's own thread.
            ClientThread.Priority = ThreadPriority.Lowest
            ClientThread.Start()

            ' Button enalbe/disable
            B_StopSequence.Enabled = True
            B_StartSequence.Enabled = False
            GB_SequenceConfig.Enabled = False
            GB_Sequence.Enabled = False
            GB_DataFormat.Enabled = False
            GB_Trigger.Enabled = False
            GB_Delay.Enabled = False
            GB_ModuleSelectionBox.Enabled = False
            RB_DisplayLast.Enabled = False
            RB_DisplayAll.Enabled = False

        Catch ex As Exception
            MessageBox.Show("Exception occur : " + ex.Message, _
            "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
        ' Stop is still disabled only when the start did not complete. Stop then closes the socket
        ' but skips releasing the sequence, because it sees Stop disabled.
        If B_StopSequence.Enabled = False Then
            B_StopSequence_Click(sender, Nothing)
        End If


    End Sub

    ''' <summary>
    ''' Stops the display, ends the stream client, then shuts down and drops the socket. The
    ''' module's sequence is released only while Stop is enabled, meaning a start did succeed. After
    ''' a completed stop, a second call finds SocketClient Nothing and Stop disabled, so it only
    ''' resets the controls.
    ''' </summary>
    Private Sub B_StopSequence_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_StopSequence.Click
        Dim erreur As Integer = 0
        Dim SysErrno As Integer = 0

        DisplayTimer.Enabled = False

        If Not (IsNothing(SocketClient)) Then
            If Not (IsNothing(Client)) Then
                ' The stream client is stopped before the socket it was started on is shut down.
                Client.Stoop()
            End If

            ' Close the connection to the MXSocketServer
            Try
                ' Shutdown is called only on a connected socket. Close runs either way.
                If SocketClient.Connected Then SocketClient.Shutdown(SocketShutdown.Both)
                SocketClient.Close()
                SocketClient = Nothing
                GC.Collect()
            Catch ex As Exception
                MessageBox.Show("Socket close connection exception occur : " + ex.Message, _
                "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            End Try
        End If
        ' This reads Stop's state before the lines below reset it, so the release happens only for
        ' a running sequence.
        If (B_StopSequence.Enabled) Then
            ' close acq
            Try
                erreur = MX_370x.TransducerStopAndReleaseSequence(SysErrno)
                If erreur <> 0 Then ' the value returned by the C function erreur variable must be equal to 0 in order to the function work correctly.
                    MessageBox.Show("TransducerStopAndReleaseSequence Error : " + erreur.ToString(), _
                    "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Catch ex As Exception
                MessageBox.Show("Exception occur : " + ex.Message, _
                "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End If
        ' Button enalbe/disable
        B_StartSequence.Enabled = True
        ' Stop is disabled again, which marks that no sequence is running for the next call to
        ' this method and for the Closed handler.
        B_StopSequence.Enabled = False
        GB_SequenceConfig.Enabled = True
        GB_Sequence.Enabled = True
        GB_DataFormat.Enabled = True
        GB_Trigger.Enabled = True
        GB_Delay.Enabled = True
        GB_ModuleSelectionBox.Enabled = True
        RB_DisplayLast.Enabled = True
        RB_DisplayAll.Enabled = True
    End Sub

#End Region

    ''' <summary>
    ''' Loops on Client.ReadData until it returns Nothing. Each buffer holds NbrOfFrames frames of
    ''' SingleFramesSize bytes, and the fields in each frame are decoded in DataFormat order: time
    ''' stamp, counter, then channel values. The text for each buffer is joined into DisplayText,
    ''' replacing the previous text rather than adding to it.
    ''' </summary>
    Private Sub ClientThreadFct()
        Dim j, k As Integer

        Dim FrameIndex As Integer
        Dim byteArray As Byte()

        Dim NewStr() As String
        Dim Start As Integer = 0
        Dim DisplayFromIndex As Integer = 0

        Dim value, TimeStamp_s, TimeStamp_ms_s, TimeStamp_us, SequenceCounter, TimeValue As ULong
        Dim value_F As Single
        k = 0
        FrameIndex = 0
        Start = 0
        DisplayFromIndex = 0

        value = 0
        SequenceCounter = 0
        TimeValue = 0
        TimeStamp_s = 0
        TimeStamp_us = 0
        TimeStamp_ms_s = 0
        value_F = 0

        ' Check if the user want to see all acquisition maid since it click on start acq or just the last.
        If (DisplayOnlyLast = True) Then
            ' In last-only mode the frame loop runs just once, for the final frame of the buffer.
            DisplayFromIndex = Client.NbrOfFrames - 1
            ReDim NewStr(1)
        Else
            DisplayFromIndex = 0
            ' In all-frames mode there is one string slot per frame, and String.Concat skips the
            ' unused slot at the end.
            ReDim NewStr(Client.NbrOfFrames)
        End If

        Do
            byteArray = Client.ReadData()
            If IsNothing(byteArray) Then
                Exit Sub
            End If

            FrameIndex = 0 ' Initialize the frame index parsing the buffer at 0
            ' FrameIndex counts the output slots from 0, while k is the frame position inside the
            ' buffer.
            For k = DisplayFromIndex To Client.NbrOfFrames - 1 ' Initialize the index counter of the frame number according to the acquisition setting (display just the last or all)
                ' Each frame starts at a fixed multiple of the frame size. For example, frame 2 of
                ' 28-byte frames starts at byte 56.
                Start = k * Client.SingleFramesSize
                NewStr(FrameIndex) = ""

                ' Time stamp computation 
                If (((DataFormat And (&H1)) = &H1) Or ((DataFormat And (&H10)) = &H10)) Then
                    ' Extraction of value and time stamp from byte array
                    'time stamp sec
                    TimeStamp_s = BitConverter.ToUInt32(byteArray, Start + 0)
                    'time stamp us
                    TimeValue = BitConverter.ToUInt32(byteArray, Start + 4)
                    ' The second word is split into milliseconds and microseconds. For example,
                    ' 123456 gives 123 and 456, shown as ".123.456".
                    TimeStamp_ms_s = TimeValue \ 1000
                    TimeStamp_us = TimeValue Mod 1000

                    ' Both time-stamp kinds are formatted as a date from 1970, with the seconds
                    ' word as the offset.
                    NewStr(FrameIndex) = "Time stamp: " + ConvertFromTime_T(TimeStamp_s).ToString() + "." + _
                    TimeStamp_ms_s.ToString("D3") + "." + TimeStamp_us.ToString("D3") + " "

                    ' Both 32-bit time-stamp words are skipped, so Start now points at the next
                    ' field.
                    Start += 8
                End If

                'Convert the counter byte array into unsigned long
                If ((DataFormat And (&H2)) = &H2) Then
                    ' The counter is one 32-bit word, matching the single word added for it in the
                    ' frame size.
                    SequenceCounter = BitConverter.ToUInt32(byteArray, Start + 0)
                    NewStr(FrameIndex) += "Seq counter: " & SequenceCounter.ToString() + " "

                    Start += 4
                End If

                ' Convert the values byte array into unsigned long
                If Not ((DataFormat And (&H4)) = &H4) Then
                    ' Without bit 2 set, each channel is one unsigned 32-bit word shown in
                    ' hexadecimal.
                    NewStr(FrameIndex) += "Channel Hex value(s) :"
                    For j = 0 To DataStreamNbrOfValues - 1
                        value = BitConverter.ToUInt32(byteArray, Start + 4 * (j))
                        NewStr(FrameIndex) += " " & value.ToString("X")
                    Next j
                Else
                    ' If the data format include the metric value then read float value instead of unsigned long
                    NewStr(FrameIndex) += "Channel mm value(s) :"
                    For j = 0 To DataStreamNbrOfValues - 1
                        ' With bit 2 set, the same 4-byte slots are read as single-precision
                        ' floats and shown with four decimals.
                        value_F = BitConverter.ToSingle(byteArray, Start + 4 * (j))
                        NewStr(FrameIndex) += " " & value_F.ToString("F4") + " "
                    Next j
                End If

                NewStr(FrameIndex) += Environment.NewLine
                FrameIndex += 1

            Next k
            ' A single reference assignment publishes the whole text, so the timer sees either the
            ' old text or the new text.
            DisplayText = String.Concat(NewStr)
        Loop

    End Sub

    ''' <summary>
    ''' Shows the latest text built by the decoding thread once per tick. Buffers that arrive
    ''' between ticks are overwritten and never displayed.
    ''' </summary>
    Private Sub DisplayTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles DisplayTimer.Tick

        ' Because the display is executed in the same thread as the callback function, 
        ' I cannot select the end of the string, increase the length of the textbox 
        ' and write the acquisition maid during last second.
        TB_Values.Text = DisplayText

    End Sub

    ''' <summary>
    ''' Stops on close in every case. If a stop has already run, this call only resets the controls.
    ''' </summary>
    Private Sub F_Sequence_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        B_StopSequence_Click(sender, Nothing)
    End Sub
End Class
