<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_Sequence
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DisplayTimer As System.Windows.Forms.Timer
    Friend WithEvents TB_TransducerTypeInfo As System.Windows.Forms.TextBox
    Friend WithEvents L_NbrOfTransducerType As System.Windows.Forms.Label
    Friend WithEvents label6 As System.Windows.Forms.Label
    Friend WithEvents CB_TransducerType As System.Windows.Forms.ComboBox
    Friend WithEvents B_GetModuleInformation As System.Windows.Forms.Button
    Friend WithEvents L_MXModuleIdentifier As System.Windows.Forms.Label
    Friend WithEvents label5 As System.Windows.Forms.Label
    Friend WithEvents label3 As System.Windows.Forms.Label
    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents TB_IPAddress_3 As System.Windows.Forms.TextBox
    Friend WithEvents TB_IPAddress_2 As System.Windows.Forms.TextBox
    Friend WithEvents TB_IPAddress_1 As System.Windows.Forms.TextBox
    Friend WithEvents TB_IPAddress_0 As System.Windows.Forms.TextBox
    Friend WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents GB_SequenceConfig As System.Windows.Forms.GroupBox
    Private WithEvents CB_NbrOfChannels As System.Windows.Forms.ComboBox
    Private WithEvents label13 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GB_Sequence As System.Windows.Forms.GroupBox
    Friend WithEvents TB_NbrMaxOfSeqToTransfer As System.Windows.Forms.TextBox
    Friend WithEvents label21 As System.Windows.Forms.Label
    Friend WithEvents TB_NbrOfSequence As System.Windows.Forms.TextBox
    Friend WithEvents label20 As System.Windows.Forms.Label
    Friend WithEvents GB_Delay As System.Windows.Forms.GroupBox
    Friend WithEvents TB_DelayValue As System.Windows.Forms.TextBox
    Friend WithEvents label18 As System.Windows.Forms.Label
    Friend WithEvents CB_DelayTimeUnit As System.Windows.Forms.ComboBox
    Friend WithEvents label17 As System.Windows.Forms.Label
    Friend WithEvents CB_DelayMode As System.Windows.Forms.ComboBox
    Friend WithEvents label14 As System.Windows.Forms.Label
    Friend WithEvents GB_DataFormat As System.Windows.Forms.GroupBox
    Friend WithEvents CHB_DataFormatSequenceCounter As System.Windows.Forms.CheckBox
    Friend WithEvents CHB_DataFormatAnalogValue As System.Windows.Forms.CheckBox
    Friend WithEvents CHB_DataFormatTimeStamp As System.Windows.Forms.CheckBox
    Friend WithEvents GB_Trigger As System.Windows.Forms.GroupBox
    Friend WithEvents TB_NbrOfSeqForEachTrigger As System.Windows.Forms.TextBox
    Friend WithEvents label12 As System.Windows.Forms.Label
    Friend WithEvents CB_TriggerMode As System.Windows.Forms.ComboBox
    Friend WithEvents label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CB_TriggerMask As System.Windows.Forms.ComboBox
    Friend WithEvents TB_HardwareTriggerCount As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents CB_HardwareTriggerEdge As System.Windows.Forms.ComboBox
    Friend WithEvents CB_Sequence0 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_Sequence1 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_Sequence2 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_Sequence3 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_Sequence4 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_Sequence5 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_Sequence6 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_Sequence7 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_Sequence8 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_Sequence9 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_Sequence10 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_Sequence11 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_Sequence12 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_Sequence13 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_Sequence14 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_Sequence15 As System.Windows.Forms.ComboBox
    Friend WithEvents B_StopSequence As System.Windows.Forms.Button
    Friend WithEvents B_StartSequence As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents CB_TimeDivision As System.Windows.Forms.ComboBox
    Friend WithEvents CHB_DataFormatInvertSign As System.Windows.Forms.CheckBox
    Friend WithEvents GB_TransducerSelectionBox As System.Windows.Forms.GroupBox
    Private WithEvents panel1 As System.Windows.Forms.Panel
    Private WithEvents RB_DisplayAll As System.Windows.Forms.RadioButton
    Private WithEvents RB_DisplayLast As System.Windows.Forms.RadioButton
    Friend WithEvents TB_Values As System.Windows.Forms.TextBox
    Friend WithEvents CHB_DataFormatRelativeTimeStamp As System.Windows.Forms.CheckBox
    Friend WithEvents GB_ModuleSelectionBox As System.Windows.Forms.GroupBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_Sequence))
        Me.Label8 = New System.Windows.Forms.Label
        Me.DisplayTimer = New System.Windows.Forms.Timer(Me.components)
        Me.GB_TransducerSelectionBox = New System.Windows.Forms.GroupBox
        Me.TB_TransducerTypeInfo = New System.Windows.Forms.TextBox
        Me.label7 = New System.Windows.Forms.Label
        Me.L_NbrOfTransducerType = New System.Windows.Forms.Label
        Me.label6 = New System.Windows.Forms.Label
        Me.CB_TransducerType = New System.Windows.Forms.ComboBox
        Me.GB_ModuleSelectionBox = New System.Windows.Forms.GroupBox
        Me.B_GetModuleInformation = New System.Windows.Forms.Button
        Me.L_MXModuleIdentifier = New System.Windows.Forms.Label
        Me.label5 = New System.Windows.Forms.Label
        Me.label4 = New System.Windows.Forms.Label
        Me.label3 = New System.Windows.Forms.Label
        Me.label2 = New System.Windows.Forms.Label
        Me.TB_IPAddress_3 = New System.Windows.Forms.TextBox
        Me.TB_IPAddress_2 = New System.Windows.Forms.TextBox
        Me.TB_IPAddress_1 = New System.Windows.Forms.TextBox
        Me.TB_IPAddress_0 = New System.Windows.Forms.TextBox
        Me.label1 = New System.Windows.Forms.Label
        Me.GB_SequenceConfig = New System.Windows.Forms.GroupBox
        Me.CB_TimeDivision = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.CB_Sequence15 = New System.Windows.Forms.ComboBox
        Me.CB_Sequence14 = New System.Windows.Forms.ComboBox
        Me.CB_Sequence13 = New System.Windows.Forms.ComboBox
        Me.CB_Sequence12 = New System.Windows.Forms.ComboBox
        Me.CB_Sequence11 = New System.Windows.Forms.ComboBox
        Me.CB_Sequence10 = New System.Windows.Forms.ComboBox
        Me.CB_Sequence9 = New System.Windows.Forms.ComboBox
        Me.CB_Sequence8 = New System.Windows.Forms.ComboBox
        Me.CB_Sequence7 = New System.Windows.Forms.ComboBox
        Me.CB_Sequence6 = New System.Windows.Forms.ComboBox
        Me.CB_Sequence5 = New System.Windows.Forms.ComboBox
        Me.CB_Sequence4 = New System.Windows.Forms.ComboBox
        Me.CB_Sequence3 = New System.Windows.Forms.ComboBox
        Me.CB_Sequence2 = New System.Windows.Forms.ComboBox
        Me.CB_Sequence1 = New System.Windows.Forms.ComboBox
        Me.CB_Sequence0 = New System.Windows.Forms.ComboBox
        Me.CB_NbrOfChannels = New System.Windows.Forms.ComboBox
        Me.label13 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.GB_Sequence = New System.Windows.Forms.GroupBox
        Me.TB_NbrMaxOfSeqToTransfer = New System.Windows.Forms.TextBox
        Me.label21 = New System.Windows.Forms.Label
        Me.TB_NbrOfSequence = New System.Windows.Forms.TextBox
        Me.label20 = New System.Windows.Forms.Label
        Me.GB_Delay = New System.Windows.Forms.GroupBox
        Me.TB_DelayValue = New System.Windows.Forms.TextBox
        Me.label18 = New System.Windows.Forms.Label
        Me.CB_DelayTimeUnit = New System.Windows.Forms.ComboBox
        Me.label17 = New System.Windows.Forms.Label
        Me.CB_DelayMode = New System.Windows.Forms.ComboBox
        Me.label14 = New System.Windows.Forms.Label
        Me.GB_DataFormat = New System.Windows.Forms.GroupBox
        Me.CHB_DataFormatInvertSign = New System.Windows.Forms.CheckBox
        Me.CHB_DataFormatSequenceCounter = New System.Windows.Forms.CheckBox
        Me.CHB_DataFormatAnalogValue = New System.Windows.Forms.CheckBox
        Me.CHB_DataFormatTimeStamp = New System.Windows.Forms.CheckBox
        Me.GB_Trigger = New System.Windows.Forms.GroupBox
        Me.TB_NbrOfSeqForEachTrigger = New System.Windows.Forms.TextBox
        Me.label12 = New System.Windows.Forms.Label
        Me.CB_TriggerMode = New System.Windows.Forms.ComboBox
        Me.label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.CB_TriggerMask = New System.Windows.Forms.ComboBox
        Me.TB_HardwareTriggerCount = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.CB_HardwareTriggerEdge = New System.Windows.Forms.ComboBox
        Me.B_StopSequence = New System.Windows.Forms.Button
        Me.B_StartSequence = New System.Windows.Forms.Button
        Me.panel1 = New System.Windows.Forms.Panel
        Me.RB_DisplayAll = New System.Windows.Forms.RadioButton
        Me.RB_DisplayLast = New System.Windows.Forms.RadioButton
        Me.TB_Values = New System.Windows.Forms.TextBox
        Me.CHB_DataFormatRelativeTimeStamp = New System.Windows.Forms.CheckBox
        Me.GB_TransducerSelectionBox.SuspendLayout()
        Me.GB_ModuleSelectionBox.SuspendLayout()
        Me.GB_SequenceConfig.SuspendLayout()
        Me.GB_Sequence.SuspendLayout()
        Me.GB_Delay.SuspendLayout()
        Me.GB_DataFormat.SuspendLayout()
        Me.GB_Trigger.SuspendLayout()
        Me.panel1.SuspendLayout()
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
        'GB_TransducerSelectionBox
        '
        Me.GB_TransducerSelectionBox.Controls.Add(Me.TB_TransducerTypeInfo)
        Me.GB_TransducerSelectionBox.Controls.Add(Me.label7)
        Me.GB_TransducerSelectionBox.Controls.Add(Me.L_NbrOfTransducerType)
        Me.GB_TransducerSelectionBox.Controls.Add(Me.label6)
        Me.GB_TransducerSelectionBox.Controls.Add(Me.CB_TransducerType)
        Me.GB_TransducerSelectionBox.Enabled = False
        Me.GB_TransducerSelectionBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB_TransducerSelectionBox.Location = New System.Drawing.Point(528, 8)
        Me.GB_TransducerSelectionBox.Name = "GB_TransducerSelectionBox"
        Me.GB_TransducerSelectionBox.Size = New System.Drawing.Size(368, 208)
        Me.GB_TransducerSelectionBox.TabIndex = 44
        Me.GB_TransducerSelectionBox.TabStop = False
        Me.GB_TransducerSelectionBox.Text = "Module transducer type selection"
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
        'L_NbrOfTransducerType
        '
        Me.L_NbrOfTransducerType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_NbrOfTransducerType.Location = New System.Drawing.Point(160, 24)
        Me.L_NbrOfTransducerType.Name = "L_NbrOfTransducerType"
        Me.L_NbrOfTransducerType.Size = New System.Drawing.Size(24, 23)
        Me.L_NbrOfTransducerType.TabIndex = 41
        Me.L_NbrOfTransducerType.Text = "0"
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
        'CB_TransducerType
        '
        Me.CB_TransducerType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_TransducerType.Location = New System.Drawing.Point(160, 48)
        Me.CB_TransducerType.Name = "CB_TransducerType"
        Me.CB_TransducerType.Size = New System.Drawing.Size(192, 21)
        Me.CB_TransducerType.TabIndex = 39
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
        Me.GB_ModuleSelectionBox.Location = New System.Drawing.Point(8, 8)
        Me.GB_ModuleSelectionBox.Name = "GB_ModuleSelectionBox"
        Me.GB_ModuleSelectionBox.Size = New System.Drawing.Size(512, 208)
        Me.GB_ModuleSelectionBox.TabIndex = 45
        Me.GB_ModuleSelectionBox.TabStop = False
        Me.GB_ModuleSelectionBox.Text = "Module selection"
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
        'GB_SequenceConfig
        '
        Me.GB_SequenceConfig.Controls.Add(Me.CB_TimeDivision)
        Me.GB_SequenceConfig.Controls.Add(Me.Label19)
        Me.GB_SequenceConfig.Controls.Add(Me.CB_Sequence15)
        Me.GB_SequenceConfig.Controls.Add(Me.CB_Sequence14)
        Me.GB_SequenceConfig.Controls.Add(Me.CB_Sequence13)
        Me.GB_SequenceConfig.Controls.Add(Me.CB_Sequence12)
        Me.GB_SequenceConfig.Controls.Add(Me.CB_Sequence11)
        Me.GB_SequenceConfig.Controls.Add(Me.CB_Sequence10)
        Me.GB_SequenceConfig.Controls.Add(Me.CB_Sequence9)
        Me.GB_SequenceConfig.Controls.Add(Me.CB_Sequence8)
        Me.GB_SequenceConfig.Controls.Add(Me.CB_Sequence7)
        Me.GB_SequenceConfig.Controls.Add(Me.CB_Sequence6)
        Me.GB_SequenceConfig.Controls.Add(Me.CB_Sequence5)
        Me.GB_SequenceConfig.Controls.Add(Me.CB_Sequence4)
        Me.GB_SequenceConfig.Controls.Add(Me.CB_Sequence3)
        Me.GB_SequenceConfig.Controls.Add(Me.CB_Sequence2)
        Me.GB_SequenceConfig.Controls.Add(Me.CB_Sequence1)
        Me.GB_SequenceConfig.Controls.Add(Me.CB_Sequence0)
        Me.GB_SequenceConfig.Controls.Add(Me.CB_NbrOfChannels)
        Me.GB_SequenceConfig.Controls.Add(Me.label13)
        Me.GB_SequenceConfig.Controls.Add(Me.Label9)
        Me.GB_SequenceConfig.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB_SequenceConfig.Location = New System.Drawing.Point(8, 224)
        Me.GB_SequenceConfig.Name = "GB_SequenceConfig"
        Me.GB_SequenceConfig.Size = New System.Drawing.Size(888, 96)
        Me.GB_SequenceConfig.TabIndex = 124
        Me.GB_SequenceConfig.TabStop = False
        Me.GB_SequenceConfig.Text = "Sequence channel configuration"
        '
        'CB_TimeDivision
        '
        Me.CB_TimeDivision.Items.AddRange(New Object() {"5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "100", "101", "102", "103", "104", "105", "106", "107", "108", "109", "110", "111", "112", "113", "114", "115", "116", "117", "118", "119", "120", "121", "122", "123", "124", "125", "126", "127", "128", "129", "130", "131", "132", "133", "134", "135", "136", "137", "138", "139", "140", "141", "142", "143", "144", "145", "146", "147", "148", "149", "150", "151", "152", "153", "154", "155", "156", "157", "158", "159", "160", "161", "162", "163", "164", "165", "166", "167", "168", "169", "170", "171", "172", "173", "174", "175", "176", "177", "178", "179", "180", "181", "182", "183", "184", "185", "186", "187", "188", "189", "190", "191", "192", "193", "194", "195", "196", "197", "198", "199", "200", "201", "202", "203", "204", "205", "206", "207", "208", "209", "210", "211", "212", "213", "214", "215", "216", "217", "218", "219", "220", "221", "222", "223", "224", "225", "226", "227", "228", "229", "230", "231", "232", "233", "234", "235", "236", "237", "238", "239", "240", "241", "242", "243", "244", "245", "246", "247", "248", "249", "250", "251", "252", "253", "254", "255"})
        Me.CB_TimeDivision.Location = New System.Drawing.Point(432, 24)
        Me.CB_TimeDivision.Name = "CB_TimeDivision"
        Me.CB_TimeDivision.Size = New System.Drawing.Size(48, 21)
        Me.CB_TimeDivision.TabIndex = 143
        Me.CB_TimeDivision.Text = "15"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(224, 24)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(224, 16)
        Me.Label19.TabIndex = 142
        Me.Label19.Text = "Frequency time division factor (minimal 5) :"
        '
        'CB_Sequence15
        '
        Me.CB_Sequence15.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16"})
        Me.CB_Sequence15.Location = New System.Drawing.Point(840, 64)
        Me.CB_Sequence15.Name = "CB_Sequence15"
        Me.CB_Sequence15.Size = New System.Drawing.Size(40, 21)
        Me.CB_Sequence15.TabIndex = 141
        Me.CB_Sequence15.Text = "16"
        '
        'CB_Sequence14
        '
        Me.CB_Sequence14.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16"})
        Me.CB_Sequence14.Location = New System.Drawing.Point(792, 64)
        Me.CB_Sequence14.Name = "CB_Sequence14"
        Me.CB_Sequence14.Size = New System.Drawing.Size(40, 21)
        Me.CB_Sequence14.TabIndex = 140
        Me.CB_Sequence14.Text = "15"
        '
        'CB_Sequence13
        '
        Me.CB_Sequence13.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16"})
        Me.CB_Sequence13.Location = New System.Drawing.Point(744, 64)
        Me.CB_Sequence13.Name = "CB_Sequence13"
        Me.CB_Sequence13.Size = New System.Drawing.Size(40, 21)
        Me.CB_Sequence13.TabIndex = 139
        Me.CB_Sequence13.Text = "14"
        '
        'CB_Sequence12
        '
        Me.CB_Sequence12.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16"})
        Me.CB_Sequence12.Location = New System.Drawing.Point(696, 64)
        Me.CB_Sequence12.Name = "CB_Sequence12"
        Me.CB_Sequence12.Size = New System.Drawing.Size(40, 21)
        Me.CB_Sequence12.TabIndex = 138
        Me.CB_Sequence12.Text = "13"
        '
        'CB_Sequence11
        '
        Me.CB_Sequence11.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16"})
        Me.CB_Sequence11.Location = New System.Drawing.Point(648, 64)
        Me.CB_Sequence11.Name = "CB_Sequence11"
        Me.CB_Sequence11.Size = New System.Drawing.Size(40, 21)
        Me.CB_Sequence11.TabIndex = 137
        Me.CB_Sequence11.Text = "12"
        '
        'CB_Sequence10
        '
        Me.CB_Sequence10.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16"})
        Me.CB_Sequence10.Location = New System.Drawing.Point(600, 64)
        Me.CB_Sequence10.Name = "CB_Sequence10"
        Me.CB_Sequence10.Size = New System.Drawing.Size(40, 21)
        Me.CB_Sequence10.TabIndex = 136
        Me.CB_Sequence10.Text = "11"
        '
        'CB_Sequence9
        '
        Me.CB_Sequence9.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16"})
        Me.CB_Sequence9.Location = New System.Drawing.Point(552, 64)
        Me.CB_Sequence9.Name = "CB_Sequence9"
        Me.CB_Sequence9.Size = New System.Drawing.Size(40, 21)
        Me.CB_Sequence9.TabIndex = 135
        Me.CB_Sequence9.Text = "10"
        '
        'CB_Sequence8
        '
        Me.CB_Sequence8.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16"})
        Me.CB_Sequence8.Location = New System.Drawing.Point(504, 64)
        Me.CB_Sequence8.Name = "CB_Sequence8"
        Me.CB_Sequence8.Size = New System.Drawing.Size(40, 21)
        Me.CB_Sequence8.TabIndex = 134
        Me.CB_Sequence8.Text = "9"
        '
        'CB_Sequence7
        '
        Me.CB_Sequence7.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16"})
        Me.CB_Sequence7.Location = New System.Drawing.Point(456, 64)
        Me.CB_Sequence7.Name = "CB_Sequence7"
        Me.CB_Sequence7.Size = New System.Drawing.Size(40, 21)
        Me.CB_Sequence7.TabIndex = 133
        Me.CB_Sequence7.Text = "8"
        '
        'CB_Sequence6
        '
        Me.CB_Sequence6.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16"})
        Me.CB_Sequence6.Location = New System.Drawing.Point(408, 64)
        Me.CB_Sequence6.Name = "CB_Sequence6"
        Me.CB_Sequence6.Size = New System.Drawing.Size(40, 21)
        Me.CB_Sequence6.TabIndex = 132
        Me.CB_Sequence6.Text = "7"
        '
        'CB_Sequence5
        '
        Me.CB_Sequence5.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16"})
        Me.CB_Sequence5.Location = New System.Drawing.Point(360, 64)
        Me.CB_Sequence5.Name = "CB_Sequence5"
        Me.CB_Sequence5.Size = New System.Drawing.Size(40, 21)
        Me.CB_Sequence5.TabIndex = 131
        Me.CB_Sequence5.Text = "6"
        '
        'CB_Sequence4
        '
        Me.CB_Sequence4.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16"})
        Me.CB_Sequence4.Location = New System.Drawing.Point(312, 64)
        Me.CB_Sequence4.Name = "CB_Sequence4"
        Me.CB_Sequence4.Size = New System.Drawing.Size(40, 21)
        Me.CB_Sequence4.TabIndex = 130
        Me.CB_Sequence4.Text = "5"
        '
        'CB_Sequence3
        '
        Me.CB_Sequence3.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16"})
        Me.CB_Sequence3.Location = New System.Drawing.Point(264, 64)
        Me.CB_Sequence3.Name = "CB_Sequence3"
        Me.CB_Sequence3.Size = New System.Drawing.Size(40, 21)
        Me.CB_Sequence3.TabIndex = 129
        Me.CB_Sequence3.Text = "4"
        '
        'CB_Sequence2
        '
        Me.CB_Sequence2.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16"})
        Me.CB_Sequence2.Location = New System.Drawing.Point(216, 64)
        Me.CB_Sequence2.Name = "CB_Sequence2"
        Me.CB_Sequence2.Size = New System.Drawing.Size(40, 21)
        Me.CB_Sequence2.TabIndex = 128
        Me.CB_Sequence2.Text = "3"
        '
        'CB_Sequence1
        '
        Me.CB_Sequence1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16"})
        Me.CB_Sequence1.Location = New System.Drawing.Point(168, 64)
        Me.CB_Sequence1.Name = "CB_Sequence1"
        Me.CB_Sequence1.Size = New System.Drawing.Size(40, 21)
        Me.CB_Sequence1.TabIndex = 127
        Me.CB_Sequence1.Text = "2"
        '
        'CB_Sequence0
        '
        Me.CB_Sequence0.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16"})
        Me.CB_Sequence0.Location = New System.Drawing.Point(120, 64)
        Me.CB_Sequence0.Name = "CB_Sequence0"
        Me.CB_Sequence0.Size = New System.Drawing.Size(40, 21)
        Me.CB_Sequence0.TabIndex = 126
        Me.CB_Sequence0.Text = "1"
        '
        'CB_NbrOfChannels
        '
        Me.CB_NbrOfChannels.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16"})
        Me.CB_NbrOfChannels.Location = New System.Drawing.Point(168, 24)
        Me.CB_NbrOfChannels.Name = "CB_NbrOfChannels"
        Me.CB_NbrOfChannels.Size = New System.Drawing.Size(40, 21)
        Me.CB_NbrOfChannels.TabIndex = 125
        Me.CB_NbrOfChannels.Text = "16"
        '
        'label13
        '
        Me.label13.Location = New System.Drawing.Point(8, 24)
        Me.label13.Name = "label13"
        Me.label13.Size = New System.Drawing.Size(208, 16)
        Me.label13.TabIndex = 124
        Me.label13.Text = "Nbr of channel in the sequence :"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 64)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 16)
        Me.Label9.TabIndex = 123
        Me.Label9.Text = "Channel  selection:"
        '
        'GB_Sequence
        '
        Me.GB_Sequence.Controls.Add(Me.TB_NbrMaxOfSeqToTransfer)
        Me.GB_Sequence.Controls.Add(Me.label21)
        Me.GB_Sequence.Controls.Add(Me.TB_NbrOfSequence)
        Me.GB_Sequence.Controls.Add(Me.label20)
        Me.GB_Sequence.Location = New System.Drawing.Point(8, 336)
        Me.GB_Sequence.Name = "GB_Sequence"
        Me.GB_Sequence.Size = New System.Drawing.Size(272, 104)
        Me.GB_Sequence.TabIndex = 128
        Me.GB_Sequence.TabStop = False
        Me.GB_Sequence.Text = "Sequence configuration"
        '
        'TB_NbrMaxOfSeqToTransfer
        '
        Me.TB_NbrMaxOfSeqToTransfer.Location = New System.Drawing.Point(144, 72)
        Me.TB_NbrMaxOfSeqToTransfer.Name = "TB_NbrMaxOfSeqToTransfer"
        Me.TB_NbrMaxOfSeqToTransfer.Size = New System.Drawing.Size(80, 20)
        Me.TB_NbrMaxOfSeqToTransfer.TabIndex = 22
        Me.TB_NbrMaxOfSeqToTransfer.Text = "10"
        '
        'label21
        '
        Me.label21.Location = New System.Drawing.Point(8, 64)
        Me.label21.Name = "label21"
        Me.label21.Size = New System.Drawing.Size(112, 24)
        Me.label21.TabIndex = 21
        Me.label21.Text = "Nbr max of sequence to transfer :"
        '
        'TB_NbrOfSequence
        '
        Me.TB_NbrOfSequence.Location = New System.Drawing.Point(144, 24)
        Me.TB_NbrOfSequence.Name = "TB_NbrOfSequence"
        Me.TB_NbrOfSequence.Size = New System.Drawing.Size(80, 20)
        Me.TB_NbrOfSequence.TabIndex = 20
        Me.TB_NbrOfSequence.Text = "0"
        '
        'label20
        '
        Me.label20.Location = New System.Drawing.Point(8, 24)
        Me.label20.Name = "label20"
        Me.label20.Size = New System.Drawing.Size(96, 24)
        Me.label20.TabIndex = 15
        Me.label20.Text = "Nbr of sequence (0=continuous) :"
        '
        'GB_Delay
        '
        Me.GB_Delay.Controls.Add(Me.TB_DelayValue)
        Me.GB_Delay.Controls.Add(Me.label18)
        Me.GB_Delay.Controls.Add(Me.CB_DelayTimeUnit)
        Me.GB_Delay.Controls.Add(Me.label17)
        Me.GB_Delay.Controls.Add(Me.CB_DelayMode)
        Me.GB_Delay.Controls.Add(Me.label14)
        Me.GB_Delay.Location = New System.Drawing.Point(592, 336)
        Me.GB_Delay.Name = "GB_Delay"
        Me.GB_Delay.Size = New System.Drawing.Size(304, 120)
        Me.GB_Delay.TabIndex = 127
        Me.GB_Delay.TabStop = False
        Me.GB_Delay.Text = "Delay configuration"
        '
        'TB_DelayValue
        '
        Me.TB_DelayValue.Enabled = False
        Me.TB_DelayValue.Location = New System.Drawing.Point(112, 88)
        Me.TB_DelayValue.Name = "TB_DelayValue"
        Me.TB_DelayValue.Size = New System.Drawing.Size(80, 20)
        Me.TB_DelayValue.TabIndex = 20
        Me.TB_DelayValue.Text = "20"
        '
        'label18
        '
        Me.label18.Location = New System.Drawing.Point(8, 96)
        Me.label18.Name = "label18"
        Me.label18.Size = New System.Drawing.Size(96, 16)
        Me.label18.TabIndex = 16
        Me.label18.Text = "Delay time value :"
        '
        'CB_DelayTimeUnit
        '
        Me.CB_DelayTimeUnit.Enabled = False
        Me.CB_DelayTimeUnit.Items.AddRange(New Object() {"ms", "s"})
        Me.CB_DelayTimeUnit.Location = New System.Drawing.Point(112, 56)
        Me.CB_DelayTimeUnit.Name = "CB_DelayTimeUnit"
        Me.CB_DelayTimeUnit.Size = New System.Drawing.Size(80, 21)
        Me.CB_DelayTimeUnit.TabIndex = 15
        Me.CB_DelayTimeUnit.Text = "ms"
        '
        'label17
        '
        Me.label17.Location = New System.Drawing.Point(8, 64)
        Me.label17.Name = "label17"
        Me.label17.Size = New System.Drawing.Size(88, 16)
        Me.label17.TabIndex = 14
        Me.label17.Text = "Delay time unit :"
        '
        'CB_DelayMode
        '
        Me.CB_DelayMode.Items.AddRange(New Object() {"No delay", "Delay mode 1", "Delay mode 2"})
        Me.CB_DelayMode.Location = New System.Drawing.Point(112, 24)
        Me.CB_DelayMode.Name = "CB_DelayMode"
        Me.CB_DelayMode.Size = New System.Drawing.Size(144, 21)
        Me.CB_DelayMode.TabIndex = 13
        Me.CB_DelayMode.Text = "No delay"
        '
        'label14
        '
        Me.label14.Location = New System.Drawing.Point(8, 29)
        Me.label14.Name = "label14"
        Me.label14.Size = New System.Drawing.Size(72, 16)
        Me.label14.TabIndex = 12
        Me.label14.Text = "Delay mode :"
        '
        'GB_DataFormat
        '
        Me.GB_DataFormat.Controls.Add(Me.CHB_DataFormatInvertSign)
        Me.GB_DataFormat.Controls.Add(Me.CHB_DataFormatSequenceCounter)
        Me.GB_DataFormat.Controls.Add(Me.CHB_DataFormatAnalogValue)
        Me.GB_DataFormat.Controls.Add(Me.CHB_DataFormatRelativeTimeStamp)
        Me.GB_DataFormat.Controls.Add(Me.CHB_DataFormatTimeStamp)
        Me.GB_DataFormat.Location = New System.Drawing.Point(8, 448)
        Me.GB_DataFormat.Name = "GB_DataFormat"
        Me.GB_DataFormat.Size = New System.Drawing.Size(272, 120)
        Me.GB_DataFormat.TabIndex = 126
        Me.GB_DataFormat.TabStop = False
        Me.GB_DataFormat.Text = "Data format"
        '
        'CHB_DataFormatInvertSign
        '
        Me.CHB_DataFormatInvertSign.Location = New System.Drawing.Point(16, 75)
        Me.CHB_DataFormatInvertSign.Name = "CHB_DataFormatInvertSign"
        Me.CHB_DataFormatInvertSign.Size = New System.Drawing.Size(144, 24)
        Me.CHB_DataFormatInvertSign.TabIndex = 3
        Me.CHB_DataFormatInvertSign.Text = "Invert the value sign"
        '
        'CHB_DataFormatSequenceCounter
        '
        Me.CHB_DataFormatSequenceCounter.Location = New System.Drawing.Point(16, 33)
        Me.CHB_DataFormatSequenceCounter.Name = "CHB_DataFormatSequenceCounter"
        Me.CHB_DataFormatSequenceCounter.Size = New System.Drawing.Size(144, 24)
        Me.CHB_DataFormatSequenceCounter.TabIndex = 2
        Me.CHB_DataFormatSequenceCounter.Text = "With Sequence counter"
        '
        'CHB_DataFormatAnalogValue
        '
        Me.CHB_DataFormatAnalogValue.Location = New System.Drawing.Point(16, 54)
        Me.CHB_DataFormatAnalogValue.Name = "CHB_DataFormatAnalogValue"
        Me.CHB_DataFormatAnalogValue.Size = New System.Drawing.Size(144, 24)
        Me.CHB_DataFormatAnalogValue.TabIndex = 1
        Me.CHB_DataFormatAnalogValue.Text = "Convert in metric value"
        '
        'CHB_DataFormatTimeStamp
        '
        Me.CHB_DataFormatTimeStamp.Location = New System.Drawing.Point(16, 12)
        Me.CHB_DataFormatTimeStamp.Name = "CHB_DataFormatTimeStamp"
        Me.CHB_DataFormatTimeStamp.Size = New System.Drawing.Size(104, 24)
        Me.CHB_DataFormatTimeStamp.TabIndex = 0
        Me.CHB_DataFormatTimeStamp.Text = "With time stamp"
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
        Me.GB_Trigger.Location = New System.Drawing.Point(288, 336)
        Me.GB_Trigger.Name = "GB_Trigger"
        Me.GB_Trigger.Size = New System.Drawing.Size(296, 232)
        Me.GB_Trigger.TabIndex = 125
        Me.GB_Trigger.TabStop = False
        Me.GB_Trigger.Text = "Trigger configuration"
        '
        'TB_NbrOfSeqForEachTrigger
        '
        Me.TB_NbrOfSeqForEachTrigger.Enabled = False
        Me.TB_NbrOfSeqForEachTrigger.Location = New System.Drawing.Point(184, 184)
        Me.TB_NbrOfSeqForEachTrigger.Name = "TB_NbrOfSeqForEachTrigger"
        Me.TB_NbrOfSeqForEachTrigger.Size = New System.Drawing.Size(80, 20)
        Me.TB_NbrOfSeqForEachTrigger.TabIndex = 17
        Me.TB_NbrOfSeqForEachTrigger.Text = "1"
        '
        'label12
        '
        Me.label12.Location = New System.Drawing.Point(32, 176)
        Me.label12.Name = "label12"
        Me.label12.Size = New System.Drawing.Size(128, 24)
        Me.label12.TabIndex = 16
        Me.label12.Text = "Nbr of Sequence to acquire for each trigger :"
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
        Me.label10.Location = New System.Drawing.Point(32, 144)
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
        'B_StopSequence
        '
        Me.B_StopSequence.Enabled = False
        Me.B_StopSequence.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_StopSequence.Location = New System.Drawing.Point(592, 536)
        Me.B_StopSequence.Name = "B_StopSequence"
        Me.B_StopSequence.Size = New System.Drawing.Size(304, 32)
        Me.B_StopSequence.TabIndex = 131
        Me.B_StopSequence.Text = "Stop Sequence"
        '
        'B_StartSequence
        '
        Me.B_StartSequence.Enabled = False
        Me.B_StartSequence.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_StartSequence.Location = New System.Drawing.Point(592, 472)
        Me.B_StartSequence.Name = "B_StartSequence"
        Me.B_StartSequence.Size = New System.Drawing.Size(304, 32)
        Me.B_StartSequence.TabIndex = 130
        Me.B_StartSequence.Text = "Start Sequence"
        '
        'panel1
        '
        Me.panel1.Controls.Add(Me.RB_DisplayAll)
        Me.panel1.Controls.Add(Me.RB_DisplayLast)
        Me.panel1.Controls.Add(Me.TB_Values)
        Me.panel1.Location = New System.Drawing.Point(8, 574)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(888, 160)
        Me.panel1.TabIndex = 143
        '
        'RB_DisplayAll
        '
        Me.RB_DisplayAll.AutoSize = True
        Me.RB_DisplayAll.Location = New System.Drawing.Point(166, 16)
        Me.RB_DisplayAll.Name = "RB_DisplayAll"
        Me.RB_DisplayAll.Size = New System.Drawing.Size(130, 17)
        Me.RB_DisplayAll.TabIndex = 141
        Me.RB_DisplayAll.TabStop = True
        Me.RB_DisplayAll.Text = "Display all acquisitions"
        Me.RB_DisplayAll.UseVisualStyleBackColor = True
        '
        'RB_DisplayLast
        '
        Me.RB_DisplayLast.AutoSize = True
        Me.RB_DisplayLast.Checked = True
        Me.RB_DisplayLast.Location = New System.Drawing.Point(11, 16)
        Me.RB_DisplayLast.Name = "RB_DisplayLast"
        Me.RB_DisplayLast.Size = New System.Drawing.Size(153, 17)
        Me.RB_DisplayLast.TabIndex = 140
        Me.RB_DisplayLast.TabStop = True
        Me.RB_DisplayLast.Text = "Display only last acquisition"
        Me.RB_DisplayLast.UseVisualStyleBackColor = True
        '
        'TB_Values
        '
        Me.TB_Values.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Values.Location = New System.Drawing.Point(11, 49)
        Me.TB_Values.Multiline = True
        Me.TB_Values.Name = "TB_Values"
        Me.TB_Values.ReadOnly = True
        Me.TB_Values.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TB_Values.Size = New System.Drawing.Size(869, 107)
        Me.TB_Values.TabIndex = 139
        '
        'CHB_DataFormatRelativeTimeStamp
        '
        Me.CHB_DataFormatRelativeTimeStamp.AutoSize = True
        Me.CHB_DataFormatRelativeTimeStamp.Location = New System.Drawing.Point(16, 98)
        Me.CHB_DataFormatRelativeTimeStamp.Name = "CHB_DataFormatRelativeTimeStamp"
        Me.CHB_DataFormatRelativeTimeStamp.Size = New System.Drawing.Size(138, 17)
        Me.CHB_DataFormatRelativeTimeStamp.TabIndex = 0
        Me.CHB_DataFormatRelativeTimeStamp.Text = "With relative time stamp"
        '
        'F_Sequence
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(904, 745)
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.B_StopSequence)
        Me.Controls.Add(Me.B_StartSequence)
        Me.Controls.Add(Me.GB_Sequence)
        Me.Controls.Add(Me.GB_Delay)
        Me.Controls.Add(Me.GB_DataFormat)
        Me.Controls.Add(Me.GB_Trigger)
        Me.Controls.Add(Me.GB_SequenceConfig)
        Me.Controls.Add(Me.GB_ModuleSelectionBox)
        Me.Controls.Add(Me.GB_TransducerSelectionBox)
        Me.Controls.Add(Me.Label8)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_Sequence"
        Me.Text = "Sequence VB"
        Me.GB_TransducerSelectionBox.ResumeLayout(False)
        Me.GB_TransducerSelectionBox.PerformLayout()
        Me.GB_ModuleSelectionBox.ResumeLayout(False)
        Me.GB_ModuleSelectionBox.PerformLayout()
        Me.GB_SequenceConfig.ResumeLayout(False)
        Me.GB_Sequence.ResumeLayout(False)
        Me.GB_Sequence.PerformLayout()
        Me.GB_Delay.ResumeLayout(False)
        Me.GB_Delay.PerformLayout()
        Me.GB_DataFormat.ResumeLayout(False)
        Me.GB_DataFormat.PerformLayout()
        Me.GB_Trigger.ResumeLayout(False)
        Me.GB_Trigger.PerformLayout()
        Me.panel1.ResumeLayout(False)
        Me.panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
