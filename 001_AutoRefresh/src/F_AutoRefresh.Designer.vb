<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_AutoRefresh
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_AutoRefresh))
        Me.Label8 = New System.Windows.Forms.Label
        Me.B_GetModuleInformation = New System.Windows.Forms.Button
        Me.L_MXModuleIdentifier = New System.Windows.Forms.Label
        Me.label5 = New System.Windows.Forms.Label
        Me.DisplayTimer = New System.Windows.Forms.Timer(Me.components)
        Me.label4 = New System.Windows.Forms.Label
        Me.label3 = New System.Windows.Forms.Label
        Me.label2 = New System.Windows.Forms.Label
        Me.GB_ModuleSelectionBox = New System.Windows.Forms.GroupBox
        Me.TB_IPAddress_3 = New System.Windows.Forms.TextBox
        Me.TB_IPAddress_2 = New System.Windows.Forms.TextBox
        Me.TB_IPAddress_1 = New System.Windows.Forms.TextBox
        Me.TB_IPAddress_0 = New System.Windows.Forms.TextBox
        Me.label1 = New System.Windows.Forms.Label
        Me.CHB_Channel14 = New System.Windows.Forms.CheckBox
        Me.CHB_Channel13 = New System.Windows.Forms.CheckBox
        Me.CHB_Channel12 = New System.Windows.Forms.CheckBox
        Me.CHB_Channel11 = New System.Windows.Forms.CheckBox
        Me.CHB_Channel10 = New System.Windows.Forms.CheckBox
        Me.TB_TransducerTypeInfo = New System.Windows.Forms.TextBox
        Me.label7 = New System.Windows.Forms.Label
        Me.L_Info = New System.Windows.Forms.Label
        Me.RB_DataServer = New System.Windows.Forms.RadioButton
        Me.RB_SOAP = New System.Windows.Forms.RadioButton
        Me.GB_AcquisitionMode = New System.Windows.Forms.GroupBox
        Me.label6 = New System.Windows.Forms.Label
        Me.GB_TransducerSelectionBox = New System.Windows.Forms.GroupBox
        Me.L_NbrOfTransducerType = New System.Windows.Forms.Label
        Me.CB_TransducerType = New System.Windows.Forms.ComboBox
        Me.CHB_Channel15 = New System.Windows.Forms.CheckBox
        Me.TB_NbrOfSeqForEachTrigger = New System.Windows.Forms.TextBox
        Me.GB_Average = New System.Windows.Forms.GroupBox
        Me.TB_AverageValue = New System.Windows.Forms.TextBox
        Me.CB_AverageMode = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.CHB_DataFormatInvertSign = New System.Windows.Forms.CheckBox
        Me.B_StopAutoRefresh = New System.Windows.Forms.Button
        Me.GB_Frequency = New System.Windows.Forms.GroupBox
        Me.CB_TimeDivision = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.CHB_DataFormatAnalogValue = New System.Windows.Forms.CheckBox
        Me.CHB_DataFormatTimeStamp = New System.Windows.Forms.CheckBox
        Me.label12 = New System.Windows.Forms.Label
        Me.GB_Trigger = New System.Windows.Forms.GroupBox
        Me.CB_TriggerMode = New System.Windows.Forms.ComboBox
        Me.label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.CB_TriggerMask = New System.Windows.Forms.ComboBox
        Me.TB_HardwareTriggerCount = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.CB_HardwareTriggerEdge = New System.Windows.Forms.ComboBox
        Me.B_StartAutoRefresh = New System.Windows.Forms.Button
        Me.Display = New System.Windows.Forms.TextBox
        Me.GB_AutoRefreshConfig = New System.Windows.Forms.GroupBox
        Me.CHB_Channel9 = New System.Windows.Forms.CheckBox
        Me.CHB_Channel8 = New System.Windows.Forms.CheckBox
        Me.CHB_Channel7 = New System.Windows.Forms.CheckBox
        Me.CHB_Channel6 = New System.Windows.Forms.CheckBox
        Me.CHB_Channel5 = New System.Windows.Forms.CheckBox
        Me.CHB_Channel4 = New System.Windows.Forms.CheckBox
        Me.CHB_Channel3 = New System.Windows.Forms.CheckBox
        Me.CHB_Channel2 = New System.Windows.Forms.CheckBox
        Me.CHB_Channel1 = New System.Windows.Forms.CheckBox
        Me.CHB_Channel0 = New System.Windows.Forms.CheckBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.GB_DataFormat = New System.Windows.Forms.GroupBox
        Me.ReadTimer = New System.Windows.Forms.Timer(Me.components)
        Me.GB_ModuleSelectionBox.SuspendLayout()
        Me.GB_AcquisitionMode.SuspendLayout()
        Me.GB_TransducerSelectionBox.SuspendLayout()
        Me.GB_Average.SuspendLayout()
        Me.GB_Frequency.SuspendLayout()
        Me.GB_Trigger.SuspendLayout()
        Me.GB_AutoRefreshConfig.SuspendLayout()
        Me.GB_DataFormat.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(40, 872)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(240, 23)
        Me.Label8.TabIndex = 43
        '
        'B_GetModuleInformation
        '
        Me.B_GetModuleInformation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_GetModuleInformation.Location = New System.Drawing.Point(384, 24)
        Me.B_GetModuleInformation.Name = "B_GetModuleInformation"
        Me.B_GetModuleInformation.Size = New System.Drawing.Size(112, 33)
        Me.B_GetModuleInformation.TabIndex = 43
        Me.B_GetModuleInformation.Text = "&Connection to module"
        '
        'L_MXModuleIdentifier
        '
        Me.L_MXModuleIdentifier.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_MXModuleIdentifier.Location = New System.Drawing.Point(176, 72)
        Me.L_MXModuleIdentifier.Name = "L_MXModuleIdentifier"
        Me.L_MXModuleIdentifier.Size = New System.Drawing.Size(320, 120)
        Me.L_MXModuleIdentifier.TabIndex = 42
        '
        'label5
        '
        Me.label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label5.Location = New System.Drawing.Point(16, 72)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(132, 23)
        Me.label5.TabIndex = 41
        Me.label5.Text = "MX Module Identifier :"
        '
        'DisplayTimer
        '
        Me.DisplayTimer.Interval = 1
        '
        'label4
        '
        Me.label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label4.Location = New System.Drawing.Point(328, 32)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(8, 16)
        Me.label4.TabIndex = 40
        Me.label4.Text = "-"
        '
        'label3
        '
        Me.label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.Location = New System.Drawing.Point(272, 32)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(8, 16)
        Me.label3.TabIndex = 39
        Me.label3.Text = "-"
        '
        'label2
        '
        Me.label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.Location = New System.Drawing.Point(216, 32)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(8, 16)
        Me.label2.TabIndex = 38
        Me.label2.Text = "-"
        '
        'GB_ModuleSelectionBox
        '
        Me.GB_ModuleSelectionBox.Controls.Add(Me.B_GetModuleInformation)
        Me.GB_ModuleSelectionBox.Controls.Add(Me.L_MXModuleIdentifier)
        Me.GB_ModuleSelectionBox.Controls.Add(Me.label5)
        Me.GB_ModuleSelectionBox.Controls.Add(Me.label4)
        Me.GB_ModuleSelectionBox.Controls.Add(Me.label3)
        Me.GB_ModuleSelectionBox.Controls.Add(Me.label2)
        Me.GB_ModuleSelectionBox.Controls.Add(Me.TB_IPAddress_3)
        Me.GB_ModuleSelectionBox.Controls.Add(Me.TB_IPAddress_2)
        Me.GB_ModuleSelectionBox.Controls.Add(Me.TB_IPAddress_1)
        Me.GB_ModuleSelectionBox.Controls.Add(Me.TB_IPAddress_0)
        Me.GB_ModuleSelectionBox.Controls.Add(Me.label1)
        Me.GB_ModuleSelectionBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB_ModuleSelectionBox.Location = New System.Drawing.Point(12, 12)
        Me.GB_ModuleSelectionBox.Name = "GB_ModuleSelectionBox"
        Me.GB_ModuleSelectionBox.Size = New System.Drawing.Size(512, 208)
        Me.GB_ModuleSelectionBox.TabIndex = 159
        Me.GB_ModuleSelectionBox.TabStop = False
        Me.GB_ModuleSelectionBox.Text = "Module selection"
        '
        'TB_IPAddress_3
        '
        Me.TB_IPAddress_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_IPAddress_3.Location = New System.Drawing.Point(336, 32)
        Me.TB_IPAddress_3.MaxLength = 3
        Me.TB_IPAddress_3.Name = "TB_IPAddress_3"
        Me.TB_IPAddress_3.Size = New System.Drawing.Size(36, 21)
        Me.TB_IPAddress_3.TabIndex = 37
        '
        'TB_IPAddress_2
        '
        Me.TB_IPAddress_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_IPAddress_2.Location = New System.Drawing.Point(288, 32)
        Me.TB_IPAddress_2.MaxLength = 3
        Me.TB_IPAddress_2.Name = "TB_IPAddress_2"
        Me.TB_IPAddress_2.Size = New System.Drawing.Size(36, 21)
        Me.TB_IPAddress_2.TabIndex = 36
        '
        'TB_IPAddress_1
        '
        Me.TB_IPAddress_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_IPAddress_1.Location = New System.Drawing.Point(232, 32)
        Me.TB_IPAddress_1.MaxLength = 3
        Me.TB_IPAddress_1.Name = "TB_IPAddress_1"
        Me.TB_IPAddress_1.Size = New System.Drawing.Size(36, 21)
        Me.TB_IPAddress_1.TabIndex = 35
        '
        'TB_IPAddress_0
        '
        Me.TB_IPAddress_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_IPAddress_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TB_IPAddress_0.Location = New System.Drawing.Point(176, 32)
        Me.TB_IPAddress_0.MaxLength = 3
        Me.TB_IPAddress_0.Name = "TB_IPAddress_0"
        Me.TB_IPAddress_0.Size = New System.Drawing.Size(36, 21)
        Me.TB_IPAddress_0.TabIndex = 34
        '
        'label1
        '
        Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(16, 32)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(160, 16)
        Me.label1.TabIndex = 33
        Me.label1.Text = "IP Address of the MX Module :"
        '
        'CHB_Channel14
        '
        Me.CHB_Channel14.Location = New System.Drawing.Point(776, 32)
        Me.CHB_Channel14.Name = "CHB_Channel14"
        Me.CHB_Channel14.Size = New System.Drawing.Size(64, 24)
        Me.CHB_Channel14.TabIndex = 158
        Me.CHB_Channel14.Text = "Ch 15"
        '
        'CHB_Channel13
        '
        Me.CHB_Channel13.Location = New System.Drawing.Point(728, 32)
        Me.CHB_Channel13.Name = "CHB_Channel13"
        Me.CHB_Channel13.Size = New System.Drawing.Size(64, 24)
        Me.CHB_Channel13.TabIndex = 157
        Me.CHB_Channel13.Text = "Ch 14"
        '
        'CHB_Channel12
        '
        Me.CHB_Channel12.Location = New System.Drawing.Point(680, 32)
        Me.CHB_Channel12.Name = "CHB_Channel12"
        Me.CHB_Channel12.Size = New System.Drawing.Size(64, 24)
        Me.CHB_Channel12.TabIndex = 156
        Me.CHB_Channel12.Text = "Ch 13"
        '
        'CHB_Channel11
        '
        Me.CHB_Channel11.Location = New System.Drawing.Point(632, 32)
        Me.CHB_Channel11.Name = "CHB_Channel11"
        Me.CHB_Channel11.Size = New System.Drawing.Size(64, 24)
        Me.CHB_Channel11.TabIndex = 155
        Me.CHB_Channel11.Text = "Ch 12"
        '
        'CHB_Channel10
        '
        Me.CHB_Channel10.Location = New System.Drawing.Point(584, 32)
        Me.CHB_Channel10.Name = "CHB_Channel10"
        Me.CHB_Channel10.Size = New System.Drawing.Size(64, 24)
        Me.CHB_Channel10.TabIndex = 154
        Me.CHB_Channel10.Text = "Ch 11"
        '
        'TB_TransducerTypeInfo
        '
        Me.TB_TransducerTypeInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_TransducerTypeInfo.Location = New System.Drawing.Point(16, 80)
        Me.TB_TransducerTypeInfo.Multiline = True
        Me.TB_TransducerTypeInfo.Name = "TB_TransducerTypeInfo"
        Me.TB_TransducerTypeInfo.ReadOnly = True
        Me.TB_TransducerTypeInfo.Size = New System.Drawing.Size(336, 112)
        Me.TB_TransducerTypeInfo.TabIndex = 43
        '
        'label7
        '
        Me.label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label7.Location = New System.Drawing.Point(16, 48)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(144, 24)
        Me.label7.TabIndex = 42
        Me.label7.Text = "Transducer type selection :"
        '
        'L_Info
        '
        Me.L_Info.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Info.ForeColor = System.Drawing.Color.Navy
        Me.L_Info.Location = New System.Drawing.Point(33, 60)
        Me.L_Info.Name = "L_Info"
        Me.L_Info.Size = New System.Drawing.Size(254, 30)
        Me.L_Info.TabIndex = 2
        Me.L_Info.Text = "It is recommended to set the blocking mode for the data server via the web page"
        Me.L_Info.Visible = False
        '
        'RB_DataServer
        '
        Me.RB_DataServer.AutoSize = True
        Me.RB_DataServer.Location = New System.Drawing.Point(15, 42)
        Me.RB_DataServer.Name = "RB_DataServer"
        Me.RB_DataServer.Size = New System.Drawing.Size(167, 17)
        Me.RB_DataServer.TabIndex = 1
        Me.RB_DataServer.TabStop = True
        Me.RB_DataServer.Text = "Acquisition via the data server"
        Me.RB_DataServer.UseVisualStyleBackColor = True
        '
        'RB_SOAP
        '
        Me.RB_SOAP.AutoSize = True
        Me.RB_SOAP.Checked = True
        Me.RB_SOAP.Location = New System.Drawing.Point(16, 21)
        Me.RB_SOAP.Name = "RB_SOAP"
        Me.RB_SOAP.Size = New System.Drawing.Size(184, 17)
        Me.RB_SOAP.TabIndex = 0
        Me.RB_SOAP.TabStop = True
        Me.RB_SOAP.Text = "Acquisition via the SOAP function"
        Me.RB_SOAP.UseVisualStyleBackColor = True
        '
        'GB_AcquisitionMode
        '
        Me.GB_AcquisitionMode.Controls.Add(Me.L_Info)
        Me.GB_AcquisitionMode.Controls.Add(Me.RB_DataServer)
        Me.GB_AcquisitionMode.Controls.Add(Me.RB_SOAP)
        Me.GB_AcquisitionMode.Location = New System.Drawing.Point(596, 372)
        Me.GB_AcquisitionMode.Name = "GB_AcquisitionMode"
        Me.GB_AcquisitionMode.Size = New System.Drawing.Size(301, 93)
        Me.GB_AcquisitionMode.TabIndex = 168
        Me.GB_AcquisitionMode.TabStop = False
        Me.GB_AcquisitionMode.Text = "Acquisition mode"
        '
        'label6
        '
        Me.label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label6.Location = New System.Drawing.Point(16, 24)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(144, 23)
        Me.label6.TabIndex = 40
        Me.label6.Text = "Nbr of transducer type       :"
        '
        'GB_TransducerSelectionBox
        '
        Me.GB_TransducerSelectionBox.Controls.Add(Me.TB_TransducerTypeInfo)
        Me.GB_TransducerSelectionBox.Controls.Add(Me.label7)
        Me.GB_TransducerSelectionBox.Controls.Add(Me.L_NbrOfTransducerType)
        Me.GB_TransducerSelectionBox.Controls.Add(Me.label6)
        Me.GB_TransducerSelectionBox.Controls.Add(Me.CB_TransducerType)
        Me.GB_TransducerSelectionBox.Enabled = False
        Me.GB_TransducerSelectionBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB_TransducerSelectionBox.Location = New System.Drawing.Point(532, 12)
        Me.GB_TransducerSelectionBox.Name = "GB_TransducerSelectionBox"
        Me.GB_TransducerSelectionBox.Size = New System.Drawing.Size(368, 208)
        Me.GB_TransducerSelectionBox.TabIndex = 158
        Me.GB_TransducerSelectionBox.TabStop = False
        Me.GB_TransducerSelectionBox.Text = "Module transducer type selection"
        '
        'L_NbrOfTransducerType
        '
        Me.L_NbrOfTransducerType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_NbrOfTransducerType.Location = New System.Drawing.Point(160, 24)
        Me.L_NbrOfTransducerType.Name = "L_NbrOfTransducerType"
        Me.L_NbrOfTransducerType.Size = New System.Drawing.Size(24, 23)
        Me.L_NbrOfTransducerType.TabIndex = 41
        Me.L_NbrOfTransducerType.Text = "0"
        '
        'CB_TransducerType
        '
        Me.CB_TransducerType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_TransducerType.Location = New System.Drawing.Point(160, 48)
        Me.CB_TransducerType.Name = "CB_TransducerType"
        Me.CB_TransducerType.Size = New System.Drawing.Size(192, 21)
        Me.CB_TransducerType.TabIndex = 39
        '
        'CHB_Channel15
        '
        Me.CHB_Channel15.Location = New System.Drawing.Point(824, 32)
        Me.CHB_Channel15.Name = "CHB_Channel15"
        Me.CHB_Channel15.Size = New System.Drawing.Size(56, 24)
        Me.CHB_Channel15.TabIndex = 159
        Me.CHB_Channel15.Text = "Ch 16"
        '
        'TB_NbrOfSeqForEachTrigger
        '
        Me.TB_NbrOfSeqForEachTrigger.Enabled = False
        Me.TB_NbrOfSeqForEachTrigger.Location = New System.Drawing.Point(184, 175)
        Me.TB_NbrOfSeqForEachTrigger.Name = "TB_NbrOfSeqForEachTrigger"
        Me.TB_NbrOfSeqForEachTrigger.Size = New System.Drawing.Size(80, 20)
        Me.TB_NbrOfSeqForEachTrigger.TabIndex = 17
        Me.TB_NbrOfSeqForEachTrigger.Text = "1"
        '
        'GB_Average
        '
        Me.GB_Average.Controls.Add(Me.TB_AverageValue)
        Me.GB_Average.Controls.Add(Me.CB_AverageMode)
        Me.GB_Average.Controls.Add(Me.Label20)
        Me.GB_Average.Controls.Add(Me.Label21)
        Me.GB_Average.Location = New System.Drawing.Point(12, 308)
        Me.GB_Average.Name = "GB_Average"
        Me.GB_Average.Size = New System.Drawing.Size(272, 112)
        Me.GB_Average.TabIndex = 166
        Me.GB_Average.TabStop = False
        Me.GB_Average.Text = "Average configuration"
        '
        'TB_AverageValue
        '
        Me.TB_AverageValue.Enabled = False
        Me.TB_AverageValue.Location = New System.Drawing.Point(128, 56)
        Me.TB_AverageValue.Name = "TB_AverageValue"
        Me.TB_AverageValue.Size = New System.Drawing.Size(104, 20)
        Me.TB_AverageValue.TabIndex = 18
        Me.TB_AverageValue.Text = "1"
        '
        'CB_AverageMode
        '
        Me.CB_AverageMode.Items.AddRange(New Object() {"No average", "per sequence", "per channel"})
        Me.CB_AverageMode.Location = New System.Drawing.Point(128, 32)
        Me.CB_AverageMode.Name = "CB_AverageMode"
        Me.CB_AverageMode.Size = New System.Drawing.Size(104, 21)
        Me.CB_AverageMode.TabIndex = 12
        Me.CB_AverageMode.Text = "No average"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(32, 64)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(88, 16)
        Me.Label20.TabIndex = 11
        Me.Label20.Text = "Average value :"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(32, 40)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(88, 16)
        Me.Label21.TabIndex = 10
        Me.Label21.Text = "Average mode :"
        '
        'CHB_DataFormatInvertSign
        '
        Me.CHB_DataFormatInvertSign.Location = New System.Drawing.Point(64, 80)
        Me.CHB_DataFormatInvertSign.Name = "CHB_DataFormatInvertSign"
        Me.CHB_DataFormatInvertSign.Size = New System.Drawing.Size(144, 24)
        Me.CHB_DataFormatInvertSign.TabIndex = 3
        Me.CHB_DataFormatInvertSign.Text = "Invert the value sign"
        '
        'B_StopAutoRefresh
        '
        Me.B_StopAutoRefresh.Enabled = False
        Me.B_StopAutoRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_StopAutoRefresh.Location = New System.Drawing.Point(596, 508)
        Me.B_StopAutoRefresh.Name = "B_StopAutoRefresh"
        Me.B_StopAutoRefresh.Size = New System.Drawing.Size(304, 32)
        Me.B_StopAutoRefresh.TabIndex = 165
        Me.B_StopAutoRefresh.Text = "Stop auto refresh"
        '
        'GB_Frequency
        '
        Me.GB_Frequency.Controls.Add(Me.CB_TimeDivision)
        Me.GB_Frequency.Controls.Add(Me.Label19)
        Me.GB_Frequency.Location = New System.Drawing.Point(596, 308)
        Me.GB_Frequency.Name = "GB_Frequency"
        Me.GB_Frequency.Size = New System.Drawing.Size(304, 56)
        Me.GB_Frequency.TabIndex = 167
        Me.GB_Frequency.TabStop = False
        Me.GB_Frequency.Text = "Frequency time division configuration"
        '
        'CB_TimeDivision
        '
        Me.CB_TimeDivision.Items.AddRange(New Object() { _
            "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", _
            "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", _
            "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", _
            "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", _
            "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", _
            "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "100", _
            "101", "102", "103", "104", "105", "106", "107", "108", "109", "110", "111", "112", "113", "114", "115", "116", _
            "117", "118", "119", "120", "121", "122", "123", "124", "125", "126", "127", "128", "129", "130", "131", "132", _
            "133", "134", "135", "136", "137", "138", "139", "140", "141", "142", "143", "144", "145", "146", "147", "148", _
            "149", "150", "151", "152", "153", "154", "155", "156", "157", "158", "159", "160", "161", "162", "163", "164", _
            "165", "166", "167", "168", "169", "170", "171", "172", "173", "174", "175", "176", "177", "178", "179", "180", _
            "181", "182", "183", "184", "185", "186", "187", "188", "189", "190", "191", "192", "193", "194", "195", "196", _
            "197", "198", "199", "200", "201", "202", "203", "204", "205", "206", "207", "208", "209", "210", "211", "212", _
            "213", "214", "215", "216", "217", "218", "219", "220", "221", "222", "223", "224", "225", "226", "227", "228", _
            "229", "230", "231", "232", "233", "234", "235", "236", "237", "238", "239", "240", "241", "242", "243", "244", _
            "245", "246", "247", "248", "249", "250", "251", "252", "253", "254", "255"})
        Me.CB_TimeDivision.Location = New System.Drawing.Point(240, 24)
        Me.CB_TimeDivision.Name = "CB_TimeDivision"
        Me.CB_TimeDivision.Size = New System.Drawing.Size(48, 21)
        Me.CB_TimeDivision.TabIndex = 147
        Me.CB_TimeDivision.Text = "15"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(13, 29)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(224, 16)
        Me.Label19.TabIndex = 146
        Me.Label19.Text = "Frequency time division factor (minimal 5) :"
        '
        'CHB_DataFormatAnalogValue
        '
        Me.CHB_DataFormatAnalogValue.Location = New System.Drawing.Point(64, 56)
        Me.CHB_DataFormatAnalogValue.Name = "CHB_DataFormatAnalogValue"
        Me.CHB_DataFormatAnalogValue.Size = New System.Drawing.Size(144, 24)
        Me.CHB_DataFormatAnalogValue.TabIndex = 1
        Me.CHB_DataFormatAnalogValue.Text = "Convert in metric value"
        '
        'CHB_DataFormatTimeStamp
        '
        Me.CHB_DataFormatTimeStamp.Location = New System.Drawing.Point(64, 32)
        Me.CHB_DataFormatTimeStamp.Name = "CHB_DataFormatTimeStamp"
        Me.CHB_DataFormatTimeStamp.Size = New System.Drawing.Size(104, 24)
        Me.CHB_DataFormatTimeStamp.TabIndex = 0
        Me.CHB_DataFormatTimeStamp.Text = "With time stamp"
        '
        'label12
        '
        Me.label12.Location = New System.Drawing.Point(32, 176)
        Me.label12.Name = "label12"
        Me.label12.Size = New System.Drawing.Size(128, 24)
        Me.label12.TabIndex = 16
        Me.label12.Text = "Nbr of sequence to acquire for each trigger :"
        '
        'GB_Trigger
        '
        Me.GB_Trigger.Controls.Add(Me.TB_NbrOfSeqForEachTrigger)
        Me.GB_Trigger.Controls.Add(Me.label12)
        Me.GB_Trigger.Controls.Add(Me.CB_TriggerMode)
        Me.GB_Trigger.Controls.Add(Me.label10)
        Me.GB_Trigger.Controls.Add(Me.Label11)
        Me.GB_Trigger.Controls.Add(Me.CB_TriggerMask)
        Me.GB_Trigger.Controls.Add(Me.TB_HardwareTriggerCount)
        Me.GB_Trigger.Controls.Add(Me.Label15)
        Me.GB_Trigger.Controls.Add(Me.Label16)
        Me.GB_Trigger.Controls.Add(Me.CB_HardwareTriggerEdge)
        Me.GB_Trigger.Location = New System.Drawing.Point(292, 308)
        Me.GB_Trigger.Name = "GB_Trigger"
        Me.GB_Trigger.Size = New System.Drawing.Size(296, 232)
        Me.GB_Trigger.TabIndex = 161
        Me.GB_Trigger.TabStop = False
        Me.GB_Trigger.Text = "Trigger configuration"
        '
        'CB_TriggerMode
        '
        Me.CB_TriggerMode.Enabled = False
        Me.CB_TriggerMode.Items.AddRange(New Object() {"Single shot", "Sequence"})
        Me.CB_TriggerMode.Location = New System.Drawing.Point(184, 136)
        Me.CB_TriggerMode.Name = "CB_TriggerMode"
        Me.CB_TriggerMode.Size = New System.Drawing.Size(80, 21)
        Me.CB_TriggerMode.TabIndex = 15
        Me.CB_TriggerMode.Text = "Single shot"
        '
        'label10
        '
        Me.label10.Location = New System.Drawing.Point(32, 139)
        Me.label10.Name = "label10"
        Me.label10.Size = New System.Drawing.Size(128, 16)
        Me.label10.TabIndex = 14
        Me.label10.Text = "Trigger mode :"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(32, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 18)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "Trigger mask :"
        '
        'CB_TriggerMask
        '
        Me.CB_TriggerMask.Items.AddRange(New Object() {"No trigger", "Digital input trigger", "Synchro trigger"})
        Me.CB_TriggerMask.Location = New System.Drawing.Point(112, 16)
        Me.CB_TriggerMask.Name = "CB_TriggerMask"
        Me.CB_TriggerMask.Size = New System.Drawing.Size(152, 21)
        Me.CB_TriggerMask.TabIndex = 6
        Me.CB_TriggerMask.Text = "No trigger"
        '
        'TB_HardwareTriggerCount
        '
        Me.TB_HardwareTriggerCount.Enabled = False
        Me.TB_HardwareTriggerCount.Location = New System.Drawing.Point(184, 96)
        Me.TB_HardwareTriggerCount.Name = "TB_HardwareTriggerCount"
        Me.TB_HardwareTriggerCount.Size = New System.Drawing.Size(80, 20)
        Me.TB_HardwareTriggerCount.TabIndex = 11
        Me.TB_HardwareTriggerCount.Text = "1"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(32, 96)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(128, 16)
        Me.Label15.TabIndex = 10
        Me.Label15.Text = "Hardware trigger Count :"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(32, 64)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(128, 16)
        Me.Label16.TabIndex = 9
        Me.Label16.Text = "Hardware trigger edge :"
        '
        'CB_HardwareTriggerEdge
        '
        Me.CB_HardwareTriggerEdge.Enabled = False
        Me.CB_HardwareTriggerEdge.Items.AddRange(New Object() {"Rising edge", "Falling edge", "Both edge"})
        Me.CB_HardwareTriggerEdge.Location = New System.Drawing.Point(184, 56)
        Me.CB_HardwareTriggerEdge.Name = "CB_HardwareTriggerEdge"
        Me.CB_HardwareTriggerEdge.Size = New System.Drawing.Size(80, 21)
        Me.CB_HardwareTriggerEdge.TabIndex = 8
        Me.CB_HardwareTriggerEdge.Text = "Rising edge"
        '
        'B_StartAutoRefresh
        '
        Me.B_StartAutoRefresh.Enabled = False
        Me.B_StartAutoRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_StartAutoRefresh.Location = New System.Drawing.Point(596, 468)
        Me.B_StartAutoRefresh.Name = "B_StartAutoRefresh"
        Me.B_StartAutoRefresh.Size = New System.Drawing.Size(304, 32)
        Me.B_StartAutoRefresh.TabIndex = 164
        Me.B_StartAutoRefresh.Text = "Start auto refresh"
        '
        'Display
        '
        Me.Display.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Display.Location = New System.Drawing.Point(12, 556)
        Me.Display.Multiline = True
        Me.Display.Name = "Display"
        Me.Display.ReadOnly = True
        Me.Display.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Display.Size = New System.Drawing.Size(888, 144)
        Me.Display.TabIndex = 163
        '
        'GB_AutoRefreshConfig
        '
        Me.GB_AutoRefreshConfig.Controls.Add(Me.CHB_Channel15)
        Me.GB_AutoRefreshConfig.Controls.Add(Me.CHB_Channel14)
        Me.GB_AutoRefreshConfig.Controls.Add(Me.CHB_Channel13)
        Me.GB_AutoRefreshConfig.Controls.Add(Me.CHB_Channel12)
        Me.GB_AutoRefreshConfig.Controls.Add(Me.CHB_Channel11)
        Me.GB_AutoRefreshConfig.Controls.Add(Me.CHB_Channel10)
        Me.GB_AutoRefreshConfig.Controls.Add(Me.CHB_Channel9)
        Me.GB_AutoRefreshConfig.Controls.Add(Me.CHB_Channel8)
        Me.GB_AutoRefreshConfig.Controls.Add(Me.CHB_Channel7)
        Me.GB_AutoRefreshConfig.Controls.Add(Me.CHB_Channel6)
        Me.GB_AutoRefreshConfig.Controls.Add(Me.CHB_Channel5)
        Me.GB_AutoRefreshConfig.Controls.Add(Me.CHB_Channel4)
        Me.GB_AutoRefreshConfig.Controls.Add(Me.CHB_Channel3)
        Me.GB_AutoRefreshConfig.Controls.Add(Me.CHB_Channel2)
        Me.GB_AutoRefreshConfig.Controls.Add(Me.CHB_Channel1)
        Me.GB_AutoRefreshConfig.Controls.Add(Me.CHB_Channel0)
        Me.GB_AutoRefreshConfig.Controls.Add(Me.Label9)
        Me.GB_AutoRefreshConfig.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB_AutoRefreshConfig.Location = New System.Drawing.Point(12, 228)
        Me.GB_AutoRefreshConfig.Name = "GB_AutoRefreshConfig"
        Me.GB_AutoRefreshConfig.Size = New System.Drawing.Size(888, 72)
        Me.GB_AutoRefreshConfig.TabIndex = 160
        Me.GB_AutoRefreshConfig.TabStop = False
        Me.GB_AutoRefreshConfig.Text = "Auto refresh configuration"
        '
        'CHB_Channel9
        '
        Me.CHB_Channel9.Location = New System.Drawing.Point(536, 32)
        Me.CHB_Channel9.Name = "CHB_Channel9"
        Me.CHB_Channel9.Size = New System.Drawing.Size(64, 24)
        Me.CHB_Channel9.TabIndex = 153
        Me.CHB_Channel9.Text = "Ch 10"
        '
        'CHB_Channel8
        '
        Me.CHB_Channel8.Location = New System.Drawing.Point(488, 32)
        Me.CHB_Channel8.Name = "CHB_Channel8"
        Me.CHB_Channel8.Size = New System.Drawing.Size(64, 24)
        Me.CHB_Channel8.TabIndex = 152
        Me.CHB_Channel8.Text = "Ch 9"
        '
        'CHB_Channel7
        '
        Me.CHB_Channel7.Location = New System.Drawing.Point(440, 32)
        Me.CHB_Channel7.Name = "CHB_Channel7"
        Me.CHB_Channel7.Size = New System.Drawing.Size(64, 24)
        Me.CHB_Channel7.TabIndex = 151
        Me.CHB_Channel7.Text = "Ch 8"
        '
        'CHB_Channel6
        '
        Me.CHB_Channel6.Location = New System.Drawing.Point(392, 32)
        Me.CHB_Channel6.Name = "CHB_Channel6"
        Me.CHB_Channel6.Size = New System.Drawing.Size(64, 24)
        Me.CHB_Channel6.TabIndex = 150
        Me.CHB_Channel6.Text = "Ch 7"
        '
        'CHB_Channel5
        '
        Me.CHB_Channel5.Location = New System.Drawing.Point(344, 32)
        Me.CHB_Channel5.Name = "CHB_Channel5"
        Me.CHB_Channel5.Size = New System.Drawing.Size(64, 24)
        Me.CHB_Channel5.TabIndex = 149
        Me.CHB_Channel5.Text = "Ch 6"
        '
        'CHB_Channel4
        '
        Me.CHB_Channel4.Location = New System.Drawing.Point(296, 32)
        Me.CHB_Channel4.Name = "CHB_Channel4"
        Me.CHB_Channel4.Size = New System.Drawing.Size(64, 24)
        Me.CHB_Channel4.TabIndex = 148
        Me.CHB_Channel4.Text = "Ch 5"
        '
        'CHB_Channel3
        '
        Me.CHB_Channel3.Location = New System.Drawing.Point(248, 32)
        Me.CHB_Channel3.Name = "CHB_Channel3"
        Me.CHB_Channel3.Size = New System.Drawing.Size(64, 24)
        Me.CHB_Channel3.TabIndex = 147
        Me.CHB_Channel3.Text = "Ch 4"
        '
        'CHB_Channel2
        '
        Me.CHB_Channel2.Location = New System.Drawing.Point(200, 32)
        Me.CHB_Channel2.Name = "CHB_Channel2"
        Me.CHB_Channel2.Size = New System.Drawing.Size(64, 24)
        Me.CHB_Channel2.TabIndex = 146
        Me.CHB_Channel2.Text = "Ch 3"
        '
        'CHB_Channel1
        '
        Me.CHB_Channel1.Location = New System.Drawing.Point(152, 32)
        Me.CHB_Channel1.Name = "CHB_Channel1"
        Me.CHB_Channel1.Size = New System.Drawing.Size(64, 24)
        Me.CHB_Channel1.TabIndex = 145
        Me.CHB_Channel1.Text = "Ch 2"
        '
        'CHB_Channel0
        '
        Me.CHB_Channel0.Checked = True
        Me.CHB_Channel0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHB_Channel0.Location = New System.Drawing.Point(104, 32)
        Me.CHB_Channel0.Name = "CHB_Channel0"
        Me.CHB_Channel0.Size = New System.Drawing.Size(64, 24)
        Me.CHB_Channel0.TabIndex = 144
        Me.CHB_Channel0.Text = "Ch 1"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 36)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 20)
        Me.Label9.TabIndex = 123
        Me.Label9.Text = "Channel selection:"
        '
        'GB_DataFormat
        '
        Me.GB_DataFormat.Controls.Add(Me.CHB_DataFormatInvertSign)
        Me.GB_DataFormat.Controls.Add(Me.CHB_DataFormatAnalogValue)
        Me.GB_DataFormat.Controls.Add(Me.CHB_DataFormatTimeStamp)
        Me.GB_DataFormat.Enabled = False
        Me.GB_DataFormat.Location = New System.Drawing.Point(12, 420)
        Me.GB_DataFormat.Name = "GB_DataFormat"
        Me.GB_DataFormat.Size = New System.Drawing.Size(272, 120)
        Me.GB_DataFormat.TabIndex = 162
        Me.GB_DataFormat.TabStop = False
        Me.GB_DataFormat.Text = "Data format"
        '
        'ReadTimer
        '
        Me.ReadTimer.Interval = 1
        '
        'F_AutoRefresh
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(911, 734)
        Me.Controls.Add(Me.GB_ModuleSelectionBox)
        Me.Controls.Add(Me.GB_AcquisitionMode)
        Me.Controls.Add(Me.GB_TransducerSelectionBox)
        Me.Controls.Add(Me.GB_Average)
        Me.Controls.Add(Me.B_StopAutoRefresh)
        Me.Controls.Add(Me.GB_Frequency)
        Me.Controls.Add(Me.GB_Trigger)
        Me.Controls.Add(Me.B_StartAutoRefresh)
        Me.Controls.Add(Me.Display)
        Me.Controls.Add(Me.GB_AutoRefreshConfig)
        Me.Controls.Add(Me.GB_DataFormat)
        Me.Controls.Add(Me.Label8)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_AutoRefresh"
        Me.Text = "Auto refresh VB"
        Me.GB_ModuleSelectionBox.ResumeLayout(False)
        Me.GB_ModuleSelectionBox.PerformLayout()
        Me.GB_AcquisitionMode.ResumeLayout(False)
        Me.GB_AcquisitionMode.PerformLayout()
        Me.GB_TransducerSelectionBox.ResumeLayout(False)
        Me.GB_TransducerSelectionBox.PerformLayout()
        Me.GB_Average.ResumeLayout(False)
        Me.GB_Average.PerformLayout()
        Me.GB_Frequency.ResumeLayout(False)
        Me.GB_Trigger.ResumeLayout(False)
        Me.GB_Trigger.PerformLayout()
        Me.GB_AutoRefreshConfig.ResumeLayout(False)
        Me.GB_DataFormat.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents B_GetModuleInformation As System.Windows.Forms.Button
    Friend WithEvents L_MXModuleIdentifier As System.Windows.Forms.Label
    Friend WithEvents label5 As System.Windows.Forms.Label
    Private WithEvents DisplayTimer As System.Windows.Forms.Timer
    Private WithEvents label4 As System.Windows.Forms.Label
    Friend WithEvents label3 As System.Windows.Forms.Label
    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents GB_ModuleSelectionBox As System.Windows.Forms.GroupBox
    Friend WithEvents TB_IPAddress_3 As System.Windows.Forms.TextBox
    Friend WithEvents TB_IPAddress_2 As System.Windows.Forms.TextBox
    Friend WithEvents TB_IPAddress_1 As System.Windows.Forms.TextBox
    Friend WithEvents TB_IPAddress_0 As System.Windows.Forms.TextBox
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents CHB_Channel14 As System.Windows.Forms.CheckBox
    Friend WithEvents CHB_Channel13 As System.Windows.Forms.CheckBox
    Friend WithEvents CHB_Channel12 As System.Windows.Forms.CheckBox
    Friend WithEvents CHB_Channel11 As System.Windows.Forms.CheckBox
    Friend WithEvents CHB_Channel10 As System.Windows.Forms.CheckBox
    Friend WithEvents TB_TransducerTypeInfo As System.Windows.Forms.TextBox
    Private WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents L_Info As System.Windows.Forms.Label
    Private WithEvents RB_DataServer As System.Windows.Forms.RadioButton
    Private WithEvents RB_SOAP As System.Windows.Forms.RadioButton
    Private WithEvents GB_AcquisitionMode As System.Windows.Forms.GroupBox
    Friend WithEvents label6 As System.Windows.Forms.Label
    Friend WithEvents GB_TransducerSelectionBox As System.Windows.Forms.GroupBox
    Friend WithEvents L_NbrOfTransducerType As System.Windows.Forms.Label
    Friend WithEvents CB_TransducerType As System.Windows.Forms.ComboBox
    Friend WithEvents CHB_Channel15 As System.Windows.Forms.CheckBox
    Friend WithEvents TB_NbrOfSeqForEachTrigger As System.Windows.Forms.TextBox
    Friend WithEvents GB_Average As System.Windows.Forms.GroupBox
    Friend WithEvents TB_AverageValue As System.Windows.Forms.TextBox
    Friend WithEvents CB_AverageMode As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents CHB_DataFormatInvertSign As System.Windows.Forms.CheckBox
    Friend WithEvents B_StopAutoRefresh As System.Windows.Forms.Button
    Friend WithEvents GB_Frequency As System.Windows.Forms.GroupBox
    Friend WithEvents CB_TimeDivision As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents CHB_DataFormatAnalogValue As System.Windows.Forms.CheckBox
    Friend WithEvents CHB_DataFormatTimeStamp As System.Windows.Forms.CheckBox
    Friend WithEvents label12 As System.Windows.Forms.Label
    Friend WithEvents GB_Trigger As System.Windows.Forms.GroupBox
    Friend WithEvents CB_TriggerMode As System.Windows.Forms.ComboBox
    Friend WithEvents label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CB_TriggerMask As System.Windows.Forms.ComboBox
    Friend WithEvents TB_HardwareTriggerCount As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents CB_HardwareTriggerEdge As System.Windows.Forms.ComboBox
    Friend WithEvents B_StartAutoRefresh As System.Windows.Forms.Button
    Friend WithEvents Display As System.Windows.Forms.TextBox
    Private WithEvents GB_AutoRefreshConfig As System.Windows.Forms.GroupBox
    Friend WithEvents CHB_Channel9 As System.Windows.Forms.CheckBox
    Friend WithEvents CHB_Channel8 As System.Windows.Forms.CheckBox
    Friend WithEvents CHB_Channel7 As System.Windows.Forms.CheckBox
    Friend WithEvents CHB_Channel6 As System.Windows.Forms.CheckBox
    Friend WithEvents CHB_Channel5 As System.Windows.Forms.CheckBox
    Friend WithEvents CHB_Channel4 As System.Windows.Forms.CheckBox
    Friend WithEvents CHB_Channel3 As System.Windows.Forms.CheckBox
    Friend WithEvents CHB_Channel2 As System.Windows.Forms.CheckBox
    Friend WithEvents CHB_Channel1 As System.Windows.Forms.CheckBox
    Friend WithEvents CHB_Channel0 As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GB_DataFormat As System.Windows.Forms.GroupBox
    Private WithEvents ReadTimer As System.Windows.Forms.Timer
End Class
