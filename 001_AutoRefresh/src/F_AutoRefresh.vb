' Connects to a transducer module at the typed IPv4 address, lists its transducer types and
' channel count, then starts an auto refresh acquisition with the chosen channels, averaging,
' trigger and data format. Values arrive in one of two ways: ReadTimer polls
' TransducerGetAutoRefreshValues, or, in data server mode, a background thread reads fixed-size
' binary frames from a TCP socket on port 8989. Both paths only write the shared DisplayText
' string, which DisplayTimer copies into the Display control. Get module information must run
' first, because it sets the URLs, NbrOfChannel and the type list that start relies on. Stop
' undoes start, and it also runs when start fails and when the form closes.
Imports AutoRefresh.MX370x
Imports AutoRefresh.MXCommon
Imports AutoRefresh.CallaLor
Imports System.Text.RegularExpressions
Imports System.Threading
Imports System.Net.Sockets

Public Class F_AutoRefresh
        ''' <summary>
        ''' Both wrappers talk to the same module; B_GetModuleInformation_Click gives them the same
        ''' Url before any other call is made.
        ''' </summary>
        Private MX_Global As New MXCommon.MXCommon
        Private MX_370x As New MX370x.MX370x

        ''' <summary>
        ''' Index n holds the check box for channel n, so loops over channel numbers can index this
        ''' array directly.
        ''' </summary>
        Private s_CHB_AutoRefresh() As CheckBox

        ''' <summary>
        ''' Only set in data server mode; stop checks it against Nothing to decide whether there is
        ''' a socket to close.
        ''' </summary>
        Private SocketClient As System.Net.Sockets.Socket = Nothing
        ''' <summary>
        ''' Latest text to show, written by ReadTimer_Tick or by the reader thread and read only by
        ''' DisplayTimer_Tick.
        ''' </summary>
        Private DisplayText As String = ""
        Private Client As ADDISocket.AsyncClientStream = Nothing

        ''' <summary>
        ''' Bit n is set when channel n was checked at start; channels 0 and 2 give 1 + 4 = 5.
        ''' </summary>
        Private ChannelMask As ULong
        ''' <summary>
        ''' Channel count from the module type string, or 16 when it cannot be parsed; it limits
        ''' every channel loop.
        ''' </summary>
        Private NbrOfChannel As UInteger
        ''' <summary>
        ''' Number of set bits in ChannelMask, which is the number of 4-byte channel values in each
        ''' data server frame.
        ''' </summary>
        Private DataStreamNbrOfChannel As UInteger
        ''' <summary>
        ''' Bit 0 adds a time stamp, bit 1 sends values as Single rather than raw UInt32, and bit 2
        ''' comes from the invert sign box; the reader thread decodes frames by bits 0 and 1.
        ''' </summary>
        Private DataFormat As ULong
        ''' <summary>
        ''' Size in bytes of one data server frame: 4 for the counter, 4 per selected channel and 8
        ''' more with a time stamp. With two channels and a time stamp this is 4 + 8 + 8 = 20.
        ''' </summary>
        Private SocketRequestBytes As Integer

        'Find the number of channels based on the MSX-E37xx module type
        Private Function i_GetNbrOfTransducerChannel(ByVal s_ModuleType As String) As Integer
            ' The three patterns are tried in order and the first match wins; Regex.Match is
            ' unanchored, so trailing NUL characters from the fixed byte buffer do not stop a
            ' match. A return of -1 means no pattern matched.
            Dim My_Match As Match

            ' The count sits right after the first dash, so "MX3711-8-AB" gives 8.
            My_Match = Regex.Match(s_ModuleType, "MX37[0-9]+-([0-9]+)-[a-zA-Z]+")
            If My_Match.Success Then
                Return Convert.ToInt32(My_Match.Groups(1).Value)
            End If

            ' The count follows one or two letter groups, so "MX3711-AB-CD-4" and "MX3711-AB-4"
            ' both give 4.
            My_Match = Regex.Match(s_ModuleType, "MX37[0-9]+-[a-zA-Z]+-(?:[a-zA-Z]+-)?([0-9]+)")
            If My_Match.Success Then
                Return Convert.ToInt32(My_Match.Groups(1).Value)
            End If

            ' Same idea for names that begin with the longer prefix and carry a DIO group before
            ' the count.
            My_Match = Regex.Match(s_ModuleType, "MSX-E37[0-9]+-DIO-[a-zA-Z]+-([0-9]+)")
            If My_Match.Success Then
                Return Convert.ToInt32(My_Match.Groups(1).Value)
            End If

            Return -1
        End Function


        ' --------------------------- System events ---------------------------

        Private Sub F_AutoRefresh_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
            Dim s_CHB_TempArray() As CheckBox

            ' Both wrappers get the same timeout so that neither call waits longer than the other.
            MX_Global.Timeout = 2000
            MX_370x.Timeout = 2000

            s_CHB_TempArray = New CheckBox() {CHB_Channel0, CHB_Channel1, CHB_Channel2, _
                                                   CHB_Channel3, CHB_Channel4, CHB_Channel5, _
                                                   CHB_Channel6, CHB_Channel7, CHB_Channel8, _
                                                   CHB_Channel9, CHB_Channel10, CHB_Channel11, _
                                                   CHB_Channel12, CHB_Channel13, CHB_Channel14, CHB_Channel15}

            ' The array is filled here rather than at declaration, because the designer controls
            ' it refers to exist only once the form is created.
            s_CHB_AutoRefresh = s_CHB_TempArray
        End Sub

        'Module Selection Box, MX Module IP address Text box, Entering event, select all the current text
        Private Sub TB_IPAddress_0_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_IPAddress_0.Enter
            ' Selecting the text lets a new octet be typed over the old one without clearing it
            ' first.
            TB_IPAddress_0.SelectAll()
        End Sub

        'Module Selection Box, MX Module IP address Text box, Entering event, select all the current text
        Private Sub TB_IPAddress_1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_IPAddress_1.Enter
            TB_IPAddress_1.SelectAll()
        End Sub

        'Module Selection Box, MX Module IP address Text box, Entering event, select all the current text
        Private Sub TB_IPAddress_2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_IPAddress_2.Enter
            TB_IPAddress_2.SelectAll()
        End Sub

        'Module Selection Box, MX Module IP address Text box, Entering event, select all the current text
        Private Sub TB_IPAddress_3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_IPAddress_3.Enter
            TB_IPAddress_3.SelectAll()
        End Sub


        ' --------------------------- MX370x functions call ---------------------------

        Private Function GetTransducerTypeInfo() As ULong
            ' Reads the details of the type chosen in CB_TransducerType, shows them as lines in
            ' TB_TransducerTypeInfo and returns the selection index the module reports. If the
            ' call throws, the message box is shown and the default 0 is returned.
            Dim ASCII_Encoding As New System.Text.ASCIIEncoding
            Dim Channel_Sensibility As Double '[out]transducer data
            Dim Channel_Range As Double '[out]transducer data
            Dim Channel_NominalVoltage As Double '[out]transducer data
            Dim TransducerChannelInTypeSelection As ULong
            Dim ui_TransducerSelectionIndex As ULong '[out]transducer data
            ' Fixed 256-byte name buffer; the whole buffer is decoded below, so unused bytes come
            ' out as NUL characters after the name.
            Dim p_TransducerTypeName(255) As Byte
            Dim ui_Status As ULong '[out]transducer data
            Dim ui_TypeValue As ULong '[out]transducer data
            Dim ui_Frequency As ULong '[out]transducer data
            Dim ui_Impedance As ULong '[out]transducer data

            ' The combo box position is used directly as the type number, because the list was
            ' filled in the same order by B_GetModuleInformation_Click.
            TransducerChannelInTypeSelection = Convert.ToUInt64(CB_TransducerType.SelectedIndex)

            ' Cleared first so that a failed call leaves the box empty rather than showing the
            ' previous type.
            TB_TransducerTypeInfo.Text = ""

            Try
                MX_370x.TransducerGetTypeInformation(TransducerChannelInTypeSelection, _
                                                     ui_TransducerSelectionIndex, _
                                                     p_TransducerTypeName, _
                                                     ui_Status, _
                                                     ui_TypeValue, _
                                                     ui_Frequency, _
                                                     ui_Impedance, _
                                                     Channel_NominalVoltage, _
                                                     Channel_Sensibility, _
                                                     Channel_Range)

                TB_TransducerTypeInfo.Text = "Transducer Selection Index : " & ui_TransducerSelectionIndex.ToString()
                TB_TransducerTypeInfo.Text = TB_TransducerTypeInfo.Text & Environment.NewLine & _
                                             "Name                                   : " & ASCII_Encoding.GetString(p_TransducerTypeName)
                TB_TransducerTypeInfo.Text = TB_TransducerTypeInfo.Text & Environment.NewLine & _
                                             "Calibration status                  : " & ui_Status.ToString()
                TB_TransducerTypeInfo.Text = TB_TransducerTypeInfo.Text & Environment.NewLine & _
                                             "Type Value                          : " & ui_TypeValue.ToString()
                TB_TransducerTypeInfo.Text = TB_TransducerTypeInfo.Text & Environment.NewLine & _
                                             "Frequency                           : " & ui_Frequency.ToString() & " Hz"
                TB_TransducerTypeInfo.Text = TB_TransducerTypeInfo.Text & Environment.NewLine & _
                                             "Impedance                          : " & ui_Impedance.ToString() & " Ohm"
                TB_TransducerTypeInfo.Text = TB_TransducerTypeInfo.Text & Environment.NewLine & _
                                             "Nominal Voltage                  : " & Channel_NominalVoltage.ToString() & " V"
                TB_TransducerTypeInfo.Text = TB_TransducerTypeInfo.Text & Environment.NewLine & _
                                             "Sensibility                            : " & Channel_Sensibility.ToString() & " mV/V/mm"
                TB_TransducerTypeInfo.Text = TB_TransducerTypeInfo.Text & Environment.NewLine & _
                                             "Range                                 : +/-" & Channel_Range.ToString() & " mm"

            Catch ex As Exception
                MessageBox.Show("Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

            ' start passes this value to TransducerInitAndStartAutoRefresh as the type to use.
            Return ui_TransducerSelectionIndex
        End Function

        'Get information, number of transducer type and number of channel
        Private Sub B_GetModuleInformation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_GetModuleInformation.Click
            Dim i As Integer
            Dim i_NbrOfTransducerChannel As Integer
            Dim u_ITmp As ULong
            Dim p_ModuleType(200) As Byte
            Dim ASCII_Encoding As New System.Text.ASCIIEncoding
            Dim u_NbrOfInTypeSelection As ULong
            Dim ui_TransducerInTypeSelection As ULong
            Dim v_TransducerStatus As ULong
            Dim v_TransducerTypeValue As ULong
            Dim v_TransducerBaseFrequency As ULong
            Dim v_TransducerImpedance As ULong
            Dim v_TransducerNominalVoltage As Double
            Dim v_TransducerSensibility As Double
            Dim v_TransducerRange As Double
            Dim p_TransducerTypeName(255) As Byte


            MX_Global.Url = "http://" & TB_IPAddress_0.Text & "." & TB_IPAddress_1.Text & "." & TB_IPAddress_2.Text & "." & TB_IPAddress_3.Text & ":5555"

            MX_370x.Url = MX_Global.Url
            Try
                MX_Global.GetModuleType(p_ModuleType)

                L_MXModuleIdentifier.Text = ASCII_Encoding.GetString(p_ModuleType)

                ' The type bytes are decoded a second time here so the parsed string is exactly
                ' what the label shows.
                i_NbrOfTransducerChannel = i_GetNbrOfTransducerChannel(ASCII_Encoding.GetString(p_ModuleType))

                ' Zero or -1 both fall back to 16, so NbrOfChannel is never 0 and the channel
                ' loops always run at least once.
                If i_NbrOfTransducerChannel <= 0 Then
                    MessageBox.Show("Cannot find the number of transducer channels, assuming it is 16.")
                    NbrOfChannel = 16
                Else
                    NbrOfChannel = CUInt(i_NbrOfTransducerChannel)
                End If

                ' Every type index from 0 to this count minus one is queried below, one call per
                ' type.
                MX_370x.TransducerGetNbrOfType(u_NbrOfInTypeSelection)

                L_NbrOfTransducerType.Text = u_NbrOfInTypeSelection.ToString()

                ' Clearing resets SelectedIndex to -1, so setting it to 0 below raises
                ' SelectedIndexChanged and shows the first type's details.
                CB_TransducerType.Items.Clear()

                For i = 0 To Convert.ToInt32(u_NbrOfInTypeSelection) - 1
                    ui_TransducerInTypeSelection = (Convert.ToUInt64(i))
                    ' Only the name is kept from each call; the other outputs are written into
                    ' scratch variables and then dropped.
                    MX_370x.TransducerGetTypeInformation(ui_TransducerInTypeSelection, _
                                                         u_ITmp, _
                                                         p_TransducerTypeName, _
                                                         v_TransducerStatus, _
                                                         v_TransducerTypeValue, _
                                                         v_TransducerBaseFrequency, _
                                                         v_TransducerImpedance, _
                                                         v_TransducerNominalVoltage, _
                                                         v_TransducerSensibility, _
                                                         v_TransducerRange)

                    CB_TransducerType.Items.Add(ASCII_Encoding.GetString(p_TransducerTypeName))
                Next

                ' The first NbrOfChannel boxes are enabled and checked, and the rest are disabled
                ' and unchecked below. With 8 channels, boxes 0 to 7 are on and 8 to 15 are off,
                ' so start never adds an unsupported channel to the mask.
                For i = 0 To NbrOfChannel - 1
                    s_CHB_AutoRefresh(i).Enabled = True
                    s_CHB_AutoRefresh(i).Checked = True
                Next

                For i = NbrOfChannel To 15
                    s_CHB_AutoRefresh(i).Enabled = False
                    s_CHB_AutoRefresh(i).Checked = False
                Next

                ' If the module reports no types, this throws, and the Catch shows the message
                ' before the start button and selection box are enabled.
                CB_TransducerType.SelectedIndex = 0

                ' Start becomes possible only after the URL, NbrOfChannel and type list are known.
                B_StartAutoRefresh.Enabled = True
                B_StopAutoRefresh.Enabled = False
                GB_TransducerSelectionBox.Enabled = True

            Catch ex As Exception
                MessageBox.Show("Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Sub

        'Module Selection Box, Transducer type Selection Combo box, Selection Index Changed event, Get the transducer type inforamtion
        Private Sub CB_TransducerType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_TransducerType.SelectedIndexChanged
            ' Runs on every change of the type box, including the one forced by
            ' B_GetModuleInformation_Click.
            GetTransducerTypeInfo()
        End Sub

        'Trigger Box, Trigger mask Combo box, Selection Index Changed event, enable the related trigger controls
        Private Sub CB_TriggerMask_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_TriggerMask.SelectedIndexChanged
            ' Index 0 switches off every trigger control; any other index enables the mode box,
            ' and the blocks below then set the edge and count controls by index.
            If CB_TriggerMask.SelectedIndex <> 0 Then
                '"No trigger","Digital input trigger",""Synchro trigger"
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

            ' Index 2 needs no edge or hardware count, so those two controls are switched off;
            ' indices 1 and 3 switch them on.
            If CB_TriggerMask.SelectedIndex = 2 Then
                CB_HardwareTriggerEdge.Enabled = False
                TB_HardwareTriggerCount.Enabled = False
            End If

            If CB_TriggerMask.SelectedIndex = 3 Then
                CB_HardwareTriggerEdge.Enabled = True
                TB_HardwareTriggerCount.Enabled = True
            End If
        End Sub

        'Trigger Box, Trigger mode Combo box, Selection Index Changed event, enable the number of sequence for each trigger
        Private Sub CB_TriggerMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_TriggerMode.SelectedIndexChanged
            ' The number of sequences per trigger only matters in mode 1; start reads that box
            ' only in that mode.
            If CB_TriggerMode.SelectedIndex = 1 Then
                TB_NbrOfSeqForEachTrigger.Enabled = True
            Else
                TB_NbrOfSeqForEachTrigger.Enabled = False
            End If
        End Sub

        'Average Box, Average mode Combo box, Selection Index Changed event, enable the average value
        Private Sub CB_AverageMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_AverageMode.SelectedIndexChanged
            ' Index 0 is the no-average choice, so the value box is needed only for other modes.
            If CB_AverageMode.SelectedIndex <> 0 Then
                TB_AverageValue.Enabled = True
            Else
                TB_AverageValue.Enabled = False
            End If
        End Sub
        ''' <summary>
        ''' Treats time_t as whole seconds after the base DateTime built below and adds 10,000,000
        ''' ticks per second, so 90 adds 900,000,000 ticks, which is 90 seconds past the base.
        ''' </summary>
        Private Function ConvertFromTime_T(ByVal time_t As Long) As DateTime
            Dim d As New DateTime(1970, 1, 1, 0, 0, 0, 0)
            Return New DateTime(d.Ticks + time_t * 10000000)
        End Function
        'Define the configuration and start the auto refresh
        Private Sub B_StartAutoRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_StartAutoRefresh.Click
            ' Reads the form into ChannelMask, DataFormat, SocketRequestBytes and the trigger
            ' word. In data server mode it opens the socket, then starts acquisition on the
            ' module; if start does not succeed, the stop handler runs at the end to release what
            ' was opened.
            Dim s32_ReservedParameter As Integer
            Dim i As ULong
            Dim TransducerAutorefreshInit As Integer
            Dim ui_TriggerConfig As ULong
            Dim u_TransducerInTypeSelection As ULong
            Dim u_NbrSeqForEachTrigger As ULong

            ' The shared fields are reset on every start because each one is built by adding to
            ' itself below.
            DataFormat = 0
            ChannelMask = 0

            ' The 4 bytes are for the frame counter, which is always present.
            SocketRequestBytes = 4
            u_NbrSeqForEachTrigger = 0
            DataStreamNbrOfChannel = 0

            Try
                u_TransducerInTypeSelection = GetTransducerTypeInfo()

                'Get the current channel selection
                For i = 0 To NbrOfChannel - 1
                    ' Convert.ToUInt64 of a Boolean gives 1 or 0, so each checked box adds 2 ^ i
                    ' to the mask, 4 bytes to the frame size and 1 to the channel count.
                    ChannelMask = ChannelMask + ((System.Convert.ToUInt64(s_CHB_AutoRefresh(i).Checked)) And 1) * Convert.ToUInt64(2 ^ i)
                    SocketRequestBytes = SocketRequestBytes + (4 * (System.Convert.ToInt32(s_CHB_AutoRefresh(i).Checked) And 1))
                    DataStreamNbrOfChannel = DataStreamNbrOfChannel + (System.Convert.ToUInt32(s_CHB_AutoRefresh(i).Checked) And 1)
                Next

                'Create the trigger configuration to send to the function
                If CB_TriggerMask.SelectedIndex = 1 Then
                    '"No trigger","Digital input trigger",""Synchro trigger"
                    ui_TriggerConfig = Convert.ToUInt64(CB_TriggerMode.SelectedIndex) + 1                                  'Trigger mode
                    ' With mask index 1, mode index 1 and edge index 0, this gives (1 + 1) + ((0 +
                    ' 1) << 6) = 2 + 64 = 66.
                    ui_TriggerConfig = ui_TriggerConfig + ((Convert.ToUInt64(CB_HardwareTriggerEdge.SelectedIndex) + 1) << 6) 'Trigger edge
                End If

                ' Here the mode number is put 8 bits up instead; mode index 0 gives 1 << 8 = 256.
                ' Only mask indices 1 and 2 build a value, so any other index leaves the trigger
                ' word at 0.
                If CB_TriggerMask.SelectedIndex = 2 Then
                    '"No trigger","Digital input trigger",""Synchro trigger"
                    ui_TriggerConfig = ((Convert.ToUInt64(CB_TriggerMode.SelectedIndex) + 1) << 8)                      'Trigger synchro
                End If

                ' The text is parsed only for mode 1 with a trigger selected; in every other case
                ' 0 is sent. Text that is not a number throws and is reported by the Catch.
                If CB_TriggerMode.SelectedIndex = 1 And CB_TriggerMask.SelectedIndex <> 0 Then
                    '"Single shot","Sequence"
                    u_NbrSeqForEachTrigger = Convert.ToUInt64(TB_NbrOfSeqForEachTrigger.Text)
                End If

                ' With time stamp and analog value checked and invert sign unchecked, DataFormat =
                ' 1 + 2 = 3.
                DataFormat = (System.Convert.ToUInt64(CHB_DataFormatTimeStamp.Checked) And 1)
                DataFormat = DataFormat + ((System.Convert.ToUInt64(CHB_DataFormatAnalogValue.Checked) And 1) << 1)
                DataFormat = DataFormat + ((System.Convert.ToUInt64(CHB_DataFormatInvertSign.Checked) And 1) << 2)

                ' The time stamp adds 8 bytes: one UInt32 of seconds and one UInt32 read by
                ' ClientThreadFct.
                SocketRequestBytes = SocketRequestBytes + (8 * (System.Convert.ToInt32(CHB_DataFormatTimeStamp.Checked) And 1))

                SocketClient = Nothing
                Dim ClientThread As System.Threading.Thread = Nothing

                If RB_DataServer.Checked Then
                    ' The frame size is set before Start, so each ReadData call returns one
                    ' complete frame of SocketRequestBytes bytes.
                    Client = New ADDISocket.AsyncClientStream
                    Client.SingleFramesSize = SocketRequestBytes
                    Client.NbrOfFrames = 1

                    SocketClient = New Socket( _
                                AddressFamily.InterNetwork, _
                                SocketType.Stream, _
                                ProtocolType.Tcp)

                    SocketClient.Connect(TB_IPAddress_0.Text & "." & TB_IPAddress_1.Text & "." & TB_IPAddress_2.Text & "." & TB_IPAddress_3.Text, 8989)
                    ' A 1 MiB receive buffer lets many frames wait in the socket while the
                    ' lowest-priority reader thread catches up.
                    SocketClient.ReceiveBufferSize = (1024 * 1024)

                    Client.Start(SocketClient)

                    ' The thread is only created here; it is started after the module accepts the
                    ' configuration, so it never reads before acquisition begins.
                    ClientThread = New Thread(AddressOf ClientThreadFct)
                End If

                DisplayText = ""

                ' The average value, time division and hardware count boxes are parsed as numbers
                ' even when they are disabled, so each must hold valid text. A nonzero return is
                ' an error code from the module.
                TransducerAutorefreshInit = MX_370x.TransducerInitAndStartAutoRefresh( _
                                                            u_TransducerInTypeSelection, _
                                                            ChannelMask, _
                                                            System.Convert.ToUInt64(CB_AverageMode.SelectedIndex), _
                                                            System.Convert.ToUInt64(TB_AverageValue.Text), _
                                                            System.Convert.ToUInt64(CB_TimeDivision.Text), _
                                                            System.Convert.ToUInt64(ui_TriggerConfig), _
                                                            System.Convert.ToUInt64(TB_HardwareTriggerCount.Text), _
                                                            0, _
                                                            u_NbrSeqForEachTrigger, _
                                                            DataFormat, _
                                                            0, _
                                                            0, _
                                                            0, _
                                                            s32_ReservedParameter)
                If TransducerAutorefreshInit <> 0 Then
                    MessageBox.Show("TransducerInitAndStartAutoRefresh Error : " & TransducerAutorefreshInit.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else
                    ' DisplayTimer runs in both modes; the data source is either the reader thread
                    ' or ReadTimer, never both.
                    DisplayTimer.Enabled = True

                    If RB_DataServer.Checked Then
                        ClientThread.Priority = ThreadPriority.Lowest
                        ClientThread.Start()
                    Else
                        ReadTimer.Enabled = True
                    End If

                    B_StopAutoRefresh.Enabled = True
                    B_StartAutoRefresh.Enabled = False

                    ' Configuration groups are locked while acquisition runs, so the shared fields
                    ' stay consistent with what the module was given.
                    GB_AutoRefreshConfig.Enabled = False
                    GB_Average.Enabled = False
                    GB_DataFormat.Enabled = False
                    GB_Trigger.Enabled = False
                    GB_ModuleSelectionBox.Enabled = False
                    GB_Frequency.Enabled = False
                    GB_Average.Enabled = False
                    GB_AcquisitionMode.Enabled = False
                End If

            Catch ex As Exception
                MessageBox.Show("Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

            ' The stop button is still disabled only if start did not complete, so this cleans up
            ' the socket. Module release is skipped because stop tests the same button.
            If B_StopAutoRefresh.Enabled = False Then
                B_StopAutoRefresh_Click(sender, Nothing)
            End If
        End Sub

        'Stop and release the auto refresh
        Private Sub B_StopAutoRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_StopAutoRefresh.Click
            ' Timers stop first so no further poll or display happens while things are being torn
            ' down. The socket is closed whenever one exists, and the module is released only when
            ' the stop button is enabled, which marks a running acquisition.
            Dim u_Count As Integer
            Dim s32_Status As Integer

            u_Count = 0
            s32_Status = 0

            DisplayTimer.Enabled = False
            ReadTimer.Enabled = False

            If IsNothing(SocketClient) = False Then
                If IsNothing(Client) = False Then
                    ' The client is stopped before its socket is closed underneath it; the reader
                    ' thread's loop ends when ReadData returns Nothing.
                    Client.Stoop()
                End If

                Try
                    If SocketClient.Connected Then SocketClient.Disconnect(False)
                    SocketClient.Close()
                    SocketClient = Nothing
                    GC.Collect()
                Catch ex As Exception
                    MessageBox.Show("Socket close connection exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
            End If

            If B_StopAutoRefresh.Enabled Then
                Try
                    ' A nonzero return is an error code from the module, shown but not retried.
                    u_Count = MX_370x.TransducerStopAndReleaseAutoRefresh(s32_Status)
                    If u_Count <> 0 Then
                        MessageBox.Show("TransducerStopAndReleaseAutoRefresh Error : " & u_Count.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                Catch ex As Exception
                    MessageBox.Show("Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try

                B_StartAutoRefresh.Enabled = True
                B_StopAutoRefresh.Enabled = False

                GB_AutoRefreshConfig.Enabled = True
                GB_Average.Enabled = True
                GB_Trigger.Enabled = True
                GB_ModuleSelectionBox.Enabled = True
                GB_Frequency.Enabled = True
                GB_Average.Enabled = True
                GB_AcquisitionMode.Enabled = True

                ' Data format stays disabled in SOAP mode, matching what the radio button handlers
                ' do.
                If RB_DataServer.Checked Then
                    GB_DataFormat.Enabled = True
                End If
            End If
        End Sub

        'This function read and display the last values acquire by the auto refresh in a loop.
        Private Sub ReadTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReadTimer.Tick
            ' Polls the module once per tick and builds the display text from the counter and the
            ' selected channel values. Any nonzero status stops acquisition before the error is
            ' shown, so the timer does not keep failing.
            Dim i As UInteger
            Dim s32_Status As Integer
            ' 18 entries: index 0 is the counter and indices 1 to 16 hold channels 0 to 15 at
            ' fixed positions.
            Dim p_AutoRefreshValues(17) As ULong
            Dim TempoString As String
            Dim k As UInteger

            s32_Status = MX_370x.TransducerGetAutoRefreshValues(p_AutoRefreshValues)

            If s32_Status <> 0 Then
                B_StopAutoRefresh_Click(sender, Nothing)
                MessageBox.Show("TransducerInitAndStartAutoRefresh Error : " & s32_Status.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                TempoString = "Counter: " & p_AutoRefreshValues(0).ToString() & Environment.NewLine & "Channel value(s) :"
                k = 1
                For i = 0 To NbrOfChannel - 1
                    ' k walks the bits 1, 2, 4, ... in step with i, so a mask of 5 shows entries 1
                    ' and 3, which are channels 0 and 2.
                    If ChannelMask And k Then
                        TempoString = TempoString & " " & p_AutoRefreshValues(i + 1).ToString("X") & " Hex"
                    End If
                    k = k * 2
                Next
                DisplayText = TempoString
            End If
        End Sub

        'This function read the TCP scoket and display the auto refresh values acquire in a loop.
        Private Sub ClientThreadFct()
            ' Runs on its own thread and decodes one frame per loop until ReadData returns
            ' Nothing. Each frame is an optional 8-byte time stamp, a 4-byte counter and then 4
            ' bytes per selected channel, as sized by SocketRequestBytes.
            Dim i As UInteger
            Dim p_Buf() As Byte
            Dim Message As String
            Dim Counter As UInt32 = 0
            Dim Value As UInt32 = 0
            Dim ValueFloat As Single = 0
            Dim TimeStamp As ULong = 0
            Dim TimeStampS As ULong = 0
            Dim TimeStampMs As ULong = 0
            Dim TimeStampUs As ULong = 0
            Dim Index As Integer = 0

            ReDim p_Buf(Client.SingleFramesSize)
            Do
                p_Buf = Client.ReadData
                If IsNothing(p_Buf) Then Exit Do

                Message = ""
                Index = 0
                ' DataFormat is read from the shared field, which start set before this thread
                ' began and which does not change while it runs.
                If (DataFormat And 1) = 1 Then
                    TimeStampS = BitConverter.ToUInt32(p_Buf, 0)
                    TimeStamp = BitConverter.ToUInt32(p_Buf, 4)
                    ' The second word is split into milliseconds and microseconds: 7005 gives
                    ' "007" and "005", shown as ".007.005" after the seconds.
                    TimeStampMs = TimeStamp \ 1000
                    TimeStampUs = TimeStamp Mod 1000
                    Message = Message & "Time stamp: " + ConvertFromTime_T(CLng(TimeStampS)).ToString() + "." + TimeStampMs.ToString("D3") + "." + TimeStampUs.ToString("D3") + Environment.NewLine
                    ' The counter follows the 8 time stamp bytes; without a time stamp it is at
                    ' offset 0.
                    Index = 8
                End If
                Counter = BitConverter.ToUInt32(p_Buf, Index)
                Message = Message & "Counter: " & Counter.ToString() & Environment.NewLine
                Index = Index + 4
                If (DataFormat And 2) = 2 Then
                    Message = Message & "Channel value(s) :"
                    For i = 0 To DataStreamNbrOfChannel - 1
                        ' Channel values are packed in channel order with no gaps, so value i
                        ' starts at Index + 4 * i regardless of which channels were chosen.
                        ValueFloat = BitConverter.ToSingle(p_Buf, (i * 4) + Index)
                        Message = Message & " " & ValueFloat.ToString("F4") & " mm"
                    Next
                Else
                    Message = Message & "Channel value(s) :"
                    For i = 0 To DataStreamNbrOfChannel - 1
                        Value = BitConverter.ToUInt32(p_Buf, (i * 4) + Index)
                        Message = Message & " " & Value.ToString("X") & " Hex"
                    Next
                End If

                ' Only the latest frame's text is kept; frames decoded between two display ticks
                ' are overwritten and never shown.
                DisplayText = Message
            Loop
        End Sub

        'Acquisition mode Box, SOAP radio button, Checked Changed event, disable the data format selection
        Private Sub RB_SOAP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_SOAP.CheckedChanged
            ' SOAP polling does not use the data format options, so the group is locked.
            GB_DataFormat.Enabled = False
            L_Info.Visible = False
        End Sub

        'Acquisition mode Box, data server radio button, Checked Changed event, enable the data format selection
        Private Sub RB_DataServer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_DataServer.CheckedChanged
            GB_DataFormat.Enabled = True
            L_Info.Visible = True
        End Sub

        'Timer, Force the GUI to display the auto refresh values when B_StartAutoRefresh button is pressed
        Private Sub DisplayTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisplayTimer.Tick
            ' Copies the text on the UI thread; the producers only assign DisplayText and never
            ' touch controls themselves.
            Display.Text = DisplayText
        End Sub

        Private Sub F_AutoRefresh_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
            ' Closing the form releases the socket and, if acquisition is running, the module
            ' acquisition too.
            B_StopAutoRefresh_Click(sender, Nothing)
        End Sub
    End Class
