' Windows form that runs a remote transducer calibration through two web-service objects that
' share one URL. Reading module information builds that URL from the four address boxes, derives
' the channel count from the module identifier, fills the transducer-type list, and enables the
' start button and selection groups. Starting a calibration sends the chosen type, the channel and
' half the type's range to the module, then turns on Timer1. Timer1 polls the module's status and
' compares it with the status seen on the previous tick, so it can print one-time messages and
' live readings. Timer2 blinks the Next button while the module waits for the user, and status 6
' ends the run and restores the controls.
Imports System.Web.Services.Protocols
Imports System.Text.RegularExpressions

Public Class F_Calibration

    ''' <summary>
    ''' Both service objects get their Timeout at load and their Url from
    ''' B_GetModuleInformation_Click, which must run before any other service call.
    ''' </summary>
    Private MX_Global As New Calibration.MXCommon.MXCommon
    Private MX_370x As New Calibration.MX370x.MX370x

    ''' <summary>
    ''' Channel count parsed from the module identifier, or 16 when no pattern matches.
    ''' </summary>
    Private i_ChannelNumber As Integer
    ''' <summary>
    ''' Position sent to the module at start (half the feedback range), shown again in the status-4
    ''' prompt.
    ''' </summary>
    Private d_CalibrationPosition As Double
    ''' <summary>
    ''' Full feedback range of the selected type, used by Timer1 to turn raw readings into
    ''' millimetres.
    ''' </summary>
    Private d_CalirationRange As Double
    ''' <summary>
    ''' Status seen on the previous Timer1 tick; Start resets it to 0 so the first tick can print
    ''' the start message.
    ''' </summary>
    Private ul_LastStatus As ULong

    <STAThread()> _
    Public Shared Sub Main()
        ' Runs the form's default instance as the application's main window.
        System.Windows.Forms.Application.Run(My.Forms.F_Calibration)
    End Sub

    Public Sub New()
        MyBase.New()

        'REMARQUE : Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        'Placez une initialisation quelconque après l'appel InitializeComponent()

    End Sub

    ''' <summary>
    ''' Tries the three identifier layouts in order and returns the first captured number, or -1
    ''' when none match. The patterns are not anchored, so trailing characters after the number
    ''' (such as padding from the byte buffer) are ignored. A digit run too large for Int32 throws,
    ''' and the caller's Try reports it.
    ''' </summary>
    Private Function i_GetNbrOfTransducerChannel(ByVal s_ModuleType As String) As Integer
        ' Get the Nbr of channel from the module identifier
        '
        ' SYNTAXE : MX37x-N-active-D-[ST]  
        ' SYNTAXE : MX37x-type-active-N
        ' SYNTAXE : MSX-E37x-DIO-type-N

        Dim m As Match

        ' Layout with the count right after the model digits: an identifier ending in
        ' "-16-active-D" captures 16.
        m = Regex.Match(s_ModuleType, "MX37[0-9]+-([0-9]+)-[a-zA-Z]+")  ' x-N-
        If m.Success Then
            Return Convert.ToInt32(m.Groups(1).Value)
        End If

        ' Layout with a letter type, an optional second letter word, then the count:
        ' "-type-active-8" captures 8, because the first pattern fails on the letters after the
        ' model digits.
        m = Regex.Match(s_ModuleType, "MX37[0-9]+-[a-zA-Z]+-(?:[a-zA-Z]+-)?([0-9]+)")  ' x-type-[active-]N
        If m.Success Then
            Return Convert.ToInt32(m.Groups(1).Value)
        End If

        m = Regex.Match(s_ModuleType, "MSX-E37[0-9]+-DIO-[a-zA-Z]+-([0-9]+)")  ' x-type-N
        If m.Success Then
            Return Convert.ToInt32(m.Groups(1).Value)
        End If

        ' -1 signals no match; the caller replaces any value of 0 or less with 16.
        Return -1
    End Function

    ''' <summary>
    ''' Asks the module for the type stored at the list's selected position and writes its fields
    ''' into TB_TransducerTypeInfo. It returns the transducer index the module reports, which stays
    ''' 0 if the call throws.
    ''' </summary>
    Private Function GetTransducerTypeInfo() As ULong

        Dim l_PreSetPosition As ULong = Convert.ToUInt64(CB_TransducerType.SelectedIndex)

        Dim sng_ref_Feedback_Range As Double
        Dim sng_ExciterVoltage As Double

        Dim asc As System.Text.ASCIIEncoding = New System.Text.ASCIIEncoding
        Dim sng_ref_Sensibility As Double

        ' 256-byte buffer the module fills with the type name; GetString decodes all 256 bytes,
        ' including any trailing zero bytes.
        Dim bytearray(255) As Byte

        Dim ul_ref_Feedback_CalStatus As ULong
        Dim ul_ref_TypeValue As ULong
        Dim ul_reg_Impedance As ULong
        Dim ul_GainVoltageHz As ULong
        Dim ul_ref_TransducerIndex As ULong

        ' Cleared first so a failed call leaves the box empty rather than showing the previous
        ' type.
        TB_TransducerTypeInfo.Text = ""

        Try
            MX_370x.TransducerGetTypeInformation(l_PreSetPosition, _
                            ul_ref_TransducerIndex, _
                            bytearray, _
                            ul_ref_Feedback_CalStatus, _
                            ul_ref_TypeValue, _
                            ul_GainVoltageHz, _
                            ul_reg_Impedance, _
                            sng_ExciterVoltage, _
                            sng_ref_Sensibility, _
                            sng_ref_Feedback_Range)

            TB_TransducerTypeInfo.Text = "Transducer Selection Index : " + ul_ref_TransducerIndex.ToString
            TB_TransducerTypeInfo.Text = TB_TransducerTypeInfo.Text + Environment.NewLine + "Name                                   : " + asc.GetString(bytearray)
            TB_TransducerTypeInfo.Text = TB_TransducerTypeInfo.Text + Environment.NewLine + "Calibration status                  : " + ul_ref_Feedback_CalStatus.ToString
            TB_TransducerTypeInfo.Text = TB_TransducerTypeInfo.Text + Environment.NewLine + "Type Value                          : " + ul_ref_TypeValue.ToString
            TB_TransducerTypeInfo.Text = TB_TransducerTypeInfo.Text + Environment.NewLine + "Frequency                           : " + ul_GainVoltageHz.ToString + " Hz"
            TB_TransducerTypeInfo.Text = TB_TransducerTypeInfo.Text + Environment.NewLine + "Impedance                          : " + ul_reg_Impedance.ToString + " Ohm"
            TB_TransducerTypeInfo.Text = TB_TransducerTypeInfo.Text + Environment.NewLine + "Nominal Voltage                  : " + sng_ExciterVoltage.ToString + " V"
            TB_TransducerTypeInfo.Text = TB_TransducerTypeInfo.Text + Environment.NewLine + "Sensibility                            : " + sng_ref_Sensibility.ToString + " mV/V/mm"
            TB_TransducerTypeInfo.Text = TB_TransducerTypeInfo.Text + Environment.NewLine + "Range                                 : +/-" + sng_ref_Feedback_Range.ToString + " mm"

        Catch ex As Exception
            ' Errors go to TB_Values, the same box the calibration messages use.
            TB_Values.Text = "Exception occur : " + ex.Message
        End Try

        Return ul_ref_TransducerIndex
    End Function

    Private Sub F_Calibration_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Applied once at load to both objects before any service call is made.
        MX_Global.Timeout = 2000
        MX_370x.Timeout = 2000
    End Sub

    ''' <summary>
    ''' If the form closes while a run is active, sends a break to the module so it does not stay in
    ''' calibration mode. A run counts as active when Start is disabled and Break or Next is still
    ''' enabled.
    ''' </summary>
    Private Sub F_Calibration_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed

        If (B_StartCalibration.Enabled = False And (B_BreakCalibration.Enabled = True Or B_NextCalibrationStep.Enabled = True)) Then
            B_BreakCalibration_Click(sender, e)
        End If

    End Sub

    ''' <summary>
    ''' Selects the octet text on entry so typing replaces it; the next three handlers do the same
    ''' for the other boxes.
    ''' </summary>
    Private Sub TB_IPAddress_0_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_IPAddress_0.Enter
        TB_IPAddress_0.SelectAll()
    End Sub

    Private Sub TB_IPAddress_1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_IPAddress_1.Enter
        TB_IPAddress_1.SelectAll()
    End Sub

    Private Sub TB_IPAddress_2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_IPAddress_2.Enter
        TB_IPAddress_2.SelectAll()
    End Sub

    Private Sub TB_IPAddress_3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_IPAddress_3.Enter
        TB_IPAddress_3.SelectAll()
    End Sub


    ''' <summary>
    ''' Connects to the module at the typed address, reads its identifier and the transducer types
    ''' it stores, and then enables calibration. Any exception skips the button changes, so the form
    ''' keeps its previous state.
    ''' </summary>
    Private Sub B_GetModuleInformation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_GetModuleInformation.Click
        Dim i As Integer
        Dim j As Integer

        Dim asc As System.Text.ASCIIEncoding = New System.Text.ASCIIEncoding
        Dim bytearray(200) As Byte
        Dim bytearray2(255) As Byte

        Dim lp_AxisIndex As ULong
        Dim ul_ref_SensorQty As ULong
        Dim ul_ref_Feedback_CalStatus As ULong
        Dim ul_ref_TransducerIndex As ULong
        Dim ul_ref_TypeValue As ULong
        Dim ul_ref_frequency As ULong
        Dim ul_reg_Impedance As ULong
        Dim sng_ref_Feedback_Range As Double
        Dim sng_ExciterVoltage As Double
        Dim sng_ref_Sensibility As Double


        ' Port 5555 is fixed; both objects must point at the same module, so the second copies the
        ' first's URL.
        MX_Global.Url = "http://" + TB_IPAddress_0.Text + "." + TB_IPAddress_1.Text + "." + TB_IPAddress_2.Text + "." + TB_IPAddress_3.Text + ":5555" 'for webserv
        MX_370x.Url = MX_Global.Url
        Try
            MX_Global.GetModuleType(bytearray)
            L_MXModuleIdentifier.Text = asc.GetString(bytearray)

            'Verify if there the module is a MX370x
            i_ChannelNumber = i_GetNbrOfTransducerChannel(asc.GetString(bytearray))

            ' A count of 0 or less, including the -1 no-match result, falls back to 16 after
            ' warning the user.
            If (i_ChannelNumber <= 0) Then
                MessageBox.Show("Cannot find the number of transducer channels, assuming it is 16.")
                i_ChannelNumber = 16
            End If

            ' Get the number of transducer present in memory of the module
            MX_370x.TransducerGetNbrOfType(ul_ref_SensorQty)
            L_NbrOfTransducerType.Text = ul_ref_SensorQty.ToString
            CB_TransducerType.Items.Clear()

            ' Throws if the reported count exceeds Int32, which the Catch reports.
            j = Convert.ToInt32(ul_ref_SensorQty)
            ' Each type is read by its zero-based position in module memory; only its name is
            ' kept, as a list entry, so list index equals memory position.
            For i = 0 To j - 1
                lp_AxisIndex = Convert.ToUInt64(i)
                MX_370x.TransducerGetTypeInformation(lp_AxisIndex, _
                                                     ul_ref_TransducerIndex, _
                                                     bytearray2, _
                                                     ul_ref_Feedback_CalStatus, _
                                                     ul_ref_TypeValue, _
                                                     ul_ref_frequency, _
                                                     ul_reg_Impedance, _
                                                     sng_ExciterVoltage, _
                                                     sng_ref_Sensibility, _
                                                     sng_ref_Feedback_Range)
                CB_TransducerType.Items.Add(asc.GetString(bytearray2))
            Next i
            ' Selecting index 0 raises SelectedIndexChanged, which fills the info box. With zero
            ' types this throws instead, and the buttons below are not changed.
            CB_TransducerType.SelectedIndex = 0

            B_StartCalibration.Enabled = True
            B_BreakCalibration.Enabled = False
            B_NextCalibrationStep.Enabled = False

            GB_TransducerSelectionBox.Enabled = True
            GB_ChannelSelection.Enabled = True

        Catch ex As Exception
            TB_Values.Text = "Exception occur : " + ex.Message
        End Try

    End Sub

    Private Sub CB_TransducerType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_TransducerType.SelectedIndexChanged
        GetTransducerTypeInfo()
    End Sub

    ''' <summary>
    ''' Starts calibration for the selected type and channel. On a non-zero module error it stops
    ''' before the timer and buttons change, so the user can retry.
    ''' </summary>
    Private Sub B_StartCalibration_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_StartCalibration.Click

        Dim sng_ref_Feedback_Range As Double
        Dim sng_ExciterVoltage As Double
        Dim sng_ref_Sensibility As Double

        Dim bytearray(255) As Byte

        Dim ul_ref_Feedback_CalStatus As ULong
        Dim ul_ref_TypeValue As ULong
        Dim ul_reg_Impedance As ULong
        Dim ul_GainVoltageHz As ULong
        Dim ul_reg_Err As Integer
        Dim i_SysErrno As Integer
        Dim ul_ref_TransducerIndex As ULong

        TB_Values.Clear()
        Try
            Dim l_PreSetPosition As ULong = Convert.ToUInt64(CB_TransducerType.SelectedIndex)

            ' Re-reads the type at the selected position to get the module's transducer index and
            ' the feedback range the start call needs.
            MX_370x.TransducerGetTypeInformation(l_PreSetPosition, _
                                                 ul_ref_TransducerIndex, _
                                                 bytearray, _
                                                 ul_ref_Feedback_CalStatus, _
                                                 ul_ref_TypeValue, _
                                                 ul_GainVoltageHz, _
                                                 ul_reg_Impedance, _
                                                 sng_ExciterVoltage, _
                                                 sng_ref_Sensibility, _
                                                 sng_ref_Feedback_Range)

            'Start the calibration process at the 0mm position and on the Range position
            ul_reg_Err = MX_370x.CalibrationStartWithPrimaryConnection(ul_ref_TransducerIndex, _
                                                                       Convert.ToUInt64(CB_Channel.SelectedIndex), _
                                                                       sng_ref_Feedback_Range / 2, _
                                                                       Convert.ToUInt64(0), _
                                                                       i_SysErrno)  'not user controle

            ' A non-zero return is the module's error code; Timer1 is not started, so nothing
            ' polls a run that never began.
            If ul_reg_Err <> 0 Then
                TB_Values.Text = "CalibrationStart Error : " + ul_reg_Err.ToString
                Exit Sub
            End If

            ' Example: a range of 10 mm stores 5 mm as the user position and 10 mm as the range
            ' for Timer1's conversions.
            d_CalibrationPosition = sng_ref_Feedback_Range / 2
            d_CalirationRange = sng_ref_Feedback_Range

            ' Reset so Timer1's first tick sees 0 and prints the start message even after an
            ' earlier run.
            ul_LastStatus = Convert.ToUInt64(0)
            Timer1.Enabled = True
            B_StartCalibration.Enabled = False
            B_BreakCalibration.Enabled = True
            ' Locked during the run because Timer1's prompts read CB_Channel.SelectedIndex.
            GB_TransducerSelectionBox.Enabled = False
            GB_ChannelSelection.Enabled = False
        Catch ex As Exception
            TB_Values.Text = "Exception occur : " + ex.Message
        End Try


    End Sub

    ''' <summary>
    ''' Tells the module the user has done the requested step, then stops the blink and restores the
    ''' normal colour. Timer1 picks up the module's next status.
    ''' </summary>
    Private Sub B_NextCalibrationStep_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_NextCalibrationStep.Click
        Dim ul_reg_Err As Integer
        Try

            MX_370x.CalibrationNextStep(ul_reg_Err)

        Catch ex As Exception
            TB_Values.Text = "Exception occur : " + ex.Message
        End Try
        Timer2.Enabled = False
        B_NextCalibrationStep.ForeColor = Color.Black

    End Sub

    ''' <summary>
    ''' Sends a break to the module and unlocks selection. Timer1 keeps polling until a tick sees
    ''' status 6, which restores the Start and Break buttons.
    ''' </summary>
    Private Sub B_BreakCalibration_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_BreakCalibration.Click
        Dim ul_reg_Err As Integer
        Try
            MX_370x.CalibrationBreak(ul_reg_Err)
        Catch ex As Exception
            TB_Values.Text = "Exception occur : " + ex.Message
        End Try
        Timer2.Enabled = False
        GB_TransducerSelectionBox.Enabled = True
        GB_ChannelSelection.Enabled = True
        B_NextCalibrationStep.ForeColor = Color.Black

    End Sub

    ''' <summary>
    ''' Polls the module once per tick. Each status has an entry branch (current differs from
    ''' ul_LastStatus) that runs once to add a message or prompt, and a steady branch (current
    ''' equals last) that refreshes the live reading. The branches are independent Ifs, so more than
    ''' one can run in a tick. Status 6 finishes the run.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim ul_CurrentStatus As ULong
        Dim ul_ref_Value As ULong
        Dim bytearray(200) As Byte
        Dim sng_Voltage As Double

        Dim ul_CalibrationState As Integer
        Dim s_result As MX370x.DefaultResponse


        Try
            'Get the status of the calibration process
            ul_CalibrationState = MX_370x.CalibrationGetCurrentStatus(ul_CurrentStatus, _
                                                ul_ref_Value)

            ' A non-zero return exits before ul_LastStatus is updated, so the next tick repeats
            ' the same comparisons.
            If ul_CalibrationState <> 0 Then
                TB_Values.Text = TB_Values.Text + "SOAP connection error" + Environment.NewLine + "CalibrationGetCurrentStatus SOAP Error: " + ul_CalibrationState.ToString() + Environment.NewLine
                Exit Sub
            End If
        Catch ex As Exception
            ' The tick ends here, so ul_LastStatus keeps the last status the module reported.
            TB_Values.Text = "Exception occur : " + ex.Message + Environment.NewLine
            Exit Sub
        End Try

        'Scan the status value for display actualisation
        If ((Convert.ToInt32(ul_CurrentStatus) = 1) Or (Convert.ToInt32(ul_CurrentStatus) = 2)) And (Convert.ToInt32(ul_LastStatus) = 0) Then
            TB_Information.Text = "Primary calibration started" + Environment.NewLine
            If (Convert.ToInt32(ul_CurrentStatus) = 2) Then
                ul_LastStatus = Convert.ToUInt64(1)
            End If
        End If
        If (Convert.ToInt32(ul_CurrentStatus) = 1) And (Convert.ToInt32(ul_LastStatus) = 1) Then
            ' Maps the raw value linearly onto ±2.8 V: 0 gives -2.8 V, 16777215 gives +2.8 V, and
            ' 8388607.5 gives 0 V.
            sng_Voltage = 5.6 / Convert.ToDouble(16777215) * Convert.ToDouble(ul_ref_Value) - 2.8
            TB_Values.Text = "Primary calibration : " + sng_Voltage.ToString("F") + "V"
        End If
        If (Convert.ToInt32(ul_CurrentStatus) = 2) And (Convert.ToInt32(ul_LastStatus) <> 2) Then
            TB_Information.Text = TB_Information.Text + "Primary calibration conclude" + Environment.NewLine
            TB_Information.Text = TB_Information.Text + "Set the transducer connected to channel " + CB_Channel.SelectedIndex.ToString + " to position 0 mm and click next" + Environment.NewLine
            ' The module now waits for the 0 mm position; enabling Next and starting the Timer2
            ' blink prompts the user.
            B_NextCalibrationStep.Enabled = True
            Timer2.Enabled = True

        End If
        If (Convert.ToInt32(ul_CurrentStatus) = 2) And (Convert.ToInt32(ul_LastStatus) = 2) Then
            ' Maps the raw value onto ±range: with a range of 10 mm, 0 gives -10 mm, 16777215
            ' gives +10 mm, and the midpoint gives 0 mm. Statuses 3, 4 and 5 below use the same
            ' formula.
            sng_Voltage = d_CalirationRange * 2 / Convert.ToDouble(16777215) * Convert.ToDouble(ul_ref_Value) - d_CalirationRange
            TB_Values.Text = "Transducer position = " + sng_Voltage.ToString("F4") + " mm"
        End If
        If (Convert.ToInt32(ul_CurrentStatus) = 3) And (Convert.ToInt32(ul_LastStatus) <> 3) Then
            TB_Information.Text = TB_Information.Text + "Null position calibration started" + Environment.NewLine
        End If
        If (Convert.ToInt32(ul_CurrentStatus) = 3) And (Convert.ToInt32(ul_LastStatus) = 3) Then
            sng_Voltage = d_CalirationRange * 2 / Convert.ToDouble(16777215) * Convert.ToDouble(ul_ref_Value) - d_CalirationRange
            TB_Values.Text = "Transducer position = " + sng_Voltage.ToString("F4") + " mm"
        End If
        If (Convert.ToInt32(ul_CurrentStatus) = 4) And (Convert.ToInt32(ul_LastStatus) <> 4) Then
            TB_Information.Text = TB_Information.Text + "Null position calibration conclude" + Environment.NewLine
            ' Example: a 10 mm range asks for the 5 mm position stored at start; "G4" keeps at
            ' most four significant digits.
            TB_Information.Text = TB_Information.Text + "Set the transducer connected to channel " + CB_Channel.SelectedIndex.ToString + " to position " + d_CalibrationPosition.ToString("G4") + "mm and click next" + Environment.NewLine
            B_NextCalibrationStep.Enabled = True
            Timer2.Enabled = True
        End If
        If (Convert.ToInt32(ul_CurrentStatus) = 4) And (Convert.ToInt32(ul_LastStatus) = 4) Then
            sng_Voltage = d_CalirationRange * 2 / Convert.ToDouble(16777215) * Convert.ToDouble(ul_ref_Value) - d_CalirationRange
            TB_Values.Text = "Transducer position = " + sng_Voltage.ToString("F4") + " mm"
        End If
        If (Convert.ToInt32(ul_CurrentStatus) = 5) And (Convert.ToInt32(ul_LastStatus) <> 5) Then
            TB_Information.Text = TB_Information.Text + "User position calibration started" + Environment.NewLine
        End If
        If (Convert.ToInt32(ul_CurrentStatus) = 5) And (Convert.ToInt32(ul_LastStatus) = 5) Then
            sng_Voltage = d_CalirationRange * 2 / Convert.ToDouble(16777215) * Convert.ToDouble(ul_ref_Value) - d_CalirationRange
            TB_Values.Text = "Transducer position = " + sng_Voltage.ToString("F4") + " mm"
        End If
        ' Status 7 has only an entry branch, so no live reading is shown while it lasts.
        If (Convert.ToInt32(ul_CurrentStatus) = 7) And (Convert.ToInt32(ul_LastStatus) <> 7) Then
            TB_Information.Text = TB_Information.Text + "User position calibration conclude" + Environment.NewLine
            TB_Information.Text = TB_Information.Text + "Connect only one transducer and click next" + Environment.NewLine
            B_NextCalibrationStep.Enabled = True
            Timer2.Enabled = True
        End If
        If (Convert.ToInt32(ul_CurrentStatus) = 8) And (Convert.ToInt32(ul_LastStatus) <> 8) Then
            TB_Information.Text = TB_Information.Text + "Primary open line calibration started"
        End If
        If (Convert.ToInt32(ul_CurrentStatus) = 8) And (Convert.ToInt32(ul_LastStatus) = 8) Then
            sng_Voltage = 5.6 / Convert.ToDouble(16777215) * Convert.ToDouble(ul_ref_Value) - 2.8
            TB_Values.Text = "Primary open line calibration : " + sng_Voltage.ToString("F") + "V"
        End If
        ' Status 6 ends the run: polling stops and the controls return to the pre-start state.
        ' ul_ref_Value then holds the result code chosen below.
        If (Convert.ToInt32(ul_CurrentStatus) = 6) And (Convert.ToInt32(ul_LastStatus) <> 6) Then
            Timer1.Enabled = False
            B_StartCalibration.Enabled = True
            B_BreakCalibration.Enabled = False
            B_NextCalibrationStep.Enabled = False
            GB_TransducerSelectionBox.Enabled = True
            GB_ChannelSelection.Enabled = True

            Select Case Convert.ToInt32(ul_ref_Value)
                Case 0
                    TB_Information.Text = TB_Information.Text + Environment.NewLine + "Calibration conclude" + Environment.NewLine
                    'The trans are saving on the module, we now are saving the informations on the database

                    Try
                        ' Only code 0 saves, passing a 200-byte buffer to the database call.
                        s_result = MX_370x.DataBaseSaveTransducers(bytearray)

                        If s_result.iReturnValue <> 0 Then
                            TB_Values.Text = TB_Values.Text + "DataBaseSaveTransducers SOAP Error: " + s_result.iReturnValue.ToString() + Environment.NewLine
                            ' Exiting skips the ul_LastStatus update, but Timer1 is already off,
                            ' and Start resets the value to 0.
                            Exit Sub
                        End If

                    Catch ex As Exception
                        TB_Values.Text = "Exception occur : " + ex.Message
                    End Try
                Case 1
                    TB_Information.Text = TB_Information.Text + Environment.NewLine + "!!!User have break the calibration"
                Case 2, 3, 4, 5, 6, 7
                    TB_Information.Text = TB_Information.Text + Environment.NewLine + "Can not calibrate the primary feedback"
                Case 8, 9
                    TB_Information.Text = TB_Information.Text + Environment.NewLine + "The 0mm position can not by found." + Environment.NewLine + "Restart the calibration and select a new position for the 0mm."
                Case 10, 11, 12, 13
                    TB_Information.Text = TB_Information.Text + Environment.NewLine + "The user position can not by found." + Environment.NewLine + "Restart the calibration and select a new position"
                Case 14
                    TB_Information.Text = TB_Information.Text + Environment.NewLine + "Primary short circuit occur"
                Case Else
                    TB_Information.Text = TB_Information.Text + Environment.NewLine + "Calibration error -" + ul_ref_Value.ToString
            End Select

        End If

        ' Stored last, so every branch in this tick compared against the previous tick's status;
        ' the status-2 start case is the one exception.
        ul_LastStatus = ul_CurrentStatus     'Save the current status to the global variable
    End Sub

    ''' <summary>
    ''' Toggles the Next button between blue and black on each tick. ToArgb compares only the colour
    ''' value, so a ForeColor equal to blue by value still matches even if it is not the named
    ''' Color.Blue.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Dim cl_Temp As Color = B_NextCalibrationStep.ForeColor
        If cl_Temp.ToArgb = Color.Blue.ToArgb Then
            B_NextCalibrationStep.ForeColor = Color.Black
        Else
            B_NextCalibrationStep.ForeColor = Color.Blue
        End If
    End Sub
End Class
