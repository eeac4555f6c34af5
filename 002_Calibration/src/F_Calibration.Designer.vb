Partial Class F_Calibration
    Inherits System.Windows.Forms.Form

    'La méthode substituée Dispose du formulaire pour nettoyer la liste des composants.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents GB_ModuleSelectionBox As System.Windows.Forms.GroupBox
    Friend WithEvents B_GetModuleInformation As System.Windows.Forms.Button
    Friend WithEvents L_MXModuleIdentifier As System.Windows.Forms.Label
    Friend WithEvents label5 As System.Windows.Forms.Label
    Friend WithEvents label4 As System.Windows.Forms.Label
    Friend WithEvents label3 As System.Windows.Forms.Label
    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents TB_IPAddress_3 As System.Windows.Forms.TextBox
    Friend WithEvents TB_IPAddress_2 As System.Windows.Forms.TextBox
    Friend WithEvents TB_IPAddress_1 As System.Windows.Forms.TextBox
    Friend WithEvents TB_IPAddress_0 As System.Windows.Forms.TextBox
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents GB_TransducerSelectionBox As System.Windows.Forms.GroupBox
    Friend WithEvents TB_TransducerTypeInfo As System.Windows.Forms.TextBox
    Friend WithEvents label7 As System.Windows.Forms.Label
    Friend WithEvents L_NbrOfTransducerType As System.Windows.Forms.Label
    Friend WithEvents label6 As System.Windows.Forms.Label
    Friend WithEvents CB_TransducerType As System.Windows.Forms.ComboBox
    Friend WithEvents GB_ChannelSelection As System.Windows.Forms.GroupBox
    Friend WithEvents CB_Channel As System.Windows.Forms.ComboBox
    Friend WithEvents label8 As System.Windows.Forms.Label
    Friend WithEvents TB_Information As System.Windows.Forms.TextBox
    Friend WithEvents B_NextCalibrationStep As System.Windows.Forms.Button
    Friend WithEvents B_BreakCalibration As System.Windows.Forms.Button
    Friend WithEvents TB_Values As System.Windows.Forms.TextBox
    Friend WithEvents B_StartCalibration As System.Windows.Forms.Button
    Friend WithEvents Timer2 As System.Windows.Forms.Timer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_Calibration))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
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
        Me.GB_TransducerSelectionBox = New System.Windows.Forms.GroupBox
        Me.TB_TransducerTypeInfo = New System.Windows.Forms.TextBox
        Me.label7 = New System.Windows.Forms.Label
        Me.L_NbrOfTransducerType = New System.Windows.Forms.Label
        Me.label6 = New System.Windows.Forms.Label
        Me.CB_TransducerType = New System.Windows.Forms.ComboBox
        Me.GB_ChannelSelection = New System.Windows.Forms.GroupBox
        Me.CB_Channel = New System.Windows.Forms.ComboBox
        Me.label8 = New System.Windows.Forms.Label
        Me.TB_Information = New System.Windows.Forms.TextBox
        Me.B_NextCalibrationStep = New System.Windows.Forms.Button
        Me.B_BreakCalibration = New System.Windows.Forms.Button
        Me.TB_Values = New System.Windows.Forms.TextBox
        Me.B_StartCalibration = New System.Windows.Forms.Button
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.GB_ModuleSelectionBox.SuspendLayout()
        Me.GB_TransducerSelectionBox.SuspendLayout()
        Me.GB_ChannelSelection.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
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
        Me.GB_ModuleSelectionBox.Size = New System.Drawing.Size(512, 216)
        Me.GB_ModuleSelectionBox.TabIndex = 47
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
        Me.GB_TransducerSelectionBox.Size = New System.Drawing.Size(368, 216)
        Me.GB_TransducerSelectionBox.TabIndex = 46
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
        Me.TB_TransducerTypeInfo.Size = New System.Drawing.Size(336, 128)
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
        'GB_ChannelSelection
        '
        Me.GB_ChannelSelection.Controls.Add(Me.CB_Channel)
        Me.GB_ChannelSelection.Controls.Add(Me.label8)
        Me.GB_ChannelSelection.Enabled = False
        Me.GB_ChannelSelection.Location = New System.Drawing.Point(528, 232)
        Me.GB_ChannelSelection.Name = "GB_ChannelSelection"
        Me.GB_ChannelSelection.Size = New System.Drawing.Size(192, 112)
        Me.GB_ChannelSelection.TabIndex = 143
        Me.GB_ChannelSelection.TabStop = False
        Me.GB_ChannelSelection.Text = "Channel selection"
        '
        'CB_Channel
        '
        Me.CB_Channel.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16"})
        Me.CB_Channel.Location = New System.Drawing.Point(104, 40)
        Me.CB_Channel.Name = "CB_Channel"
        Me.CB_Channel.Size = New System.Drawing.Size(40, 21)
        Me.CB_Channel.TabIndex = 127
        Me.CB_Channel.Text = "1"
        '
        'label8
        '
        Me.label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label8.Location = New System.Drawing.Point(48, 45)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(58, 23)
        Me.label8.TabIndex = 42
        Me.label8.Text = "Channel :"
        '
        'TB_Information
        '
        Me.TB_Information.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Information.Location = New System.Drawing.Point(8, 352)
        Me.TB_Information.Multiline = True
        Me.TB_Information.Name = "TB_Information"
        Me.TB_Information.ReadOnly = True
        Me.TB_Information.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB_Information.Size = New System.Drawing.Size(888, 160)
        Me.TB_Information.TabIndex = 142
        '
        'B_NextCalibrationStep
        '
        Me.B_NextCalibrationStep.Enabled = False
        Me.B_NextCalibrationStep.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_NextCalibrationStep.Location = New System.Drawing.Point(728, 272)
        Me.B_NextCalibrationStep.Name = "B_NextCalibrationStep"
        Me.B_NextCalibrationStep.Size = New System.Drawing.Size(168, 32)
        Me.B_NextCalibrationStep.TabIndex = 141
        Me.B_NextCalibrationStep.Text = "Next step"
        '
        'B_BreakCalibration
        '
        Me.B_BreakCalibration.Enabled = False
        Me.B_BreakCalibration.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_BreakCalibration.Location = New System.Drawing.Point(728, 312)
        Me.B_BreakCalibration.Name = "B_BreakCalibration"
        Me.B_BreakCalibration.Size = New System.Drawing.Size(168, 32)
        Me.B_BreakCalibration.TabIndex = 140
        Me.B_BreakCalibration.Text = "Break calibration"
        '
        'TB_Values
        '
        Me.TB_Values.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Values.Location = New System.Drawing.Point(8, 232)
        Me.TB_Values.Multiline = True
        Me.TB_Values.Name = "TB_Values"
        Me.TB_Values.ReadOnly = True
        Me.TB_Values.Size = New System.Drawing.Size(512, 112)
        Me.TB_Values.TabIndex = 139
        '
        'B_StartCalibration
        '
        Me.B_StartCalibration.Enabled = False
        Me.B_StartCalibration.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_StartCalibration.Location = New System.Drawing.Point(728, 232)
        Me.B_StartCalibration.Name = "B_StartCalibration"
        Me.B_StartCalibration.Size = New System.Drawing.Size(168, 32)
        Me.B_StartCalibration.TabIndex = 138
        Me.B_StartCalibration.Text = "Start Calibration"
        '
        'Timer2
        '
        Me.Timer2.Interval = 600
        '
        'F_Calibration
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(904, 526)
        Me.Controls.Add(Me.GB_ChannelSelection)
        Me.Controls.Add(Me.TB_Information)
        Me.Controls.Add(Me.B_NextCalibrationStep)
        Me.Controls.Add(Me.B_BreakCalibration)
        Me.Controls.Add(Me.TB_Values)
        Me.Controls.Add(Me.B_StartCalibration)
        Me.Controls.Add(Me.GB_ModuleSelectionBox)
        Me.Controls.Add(Me.GB_TransducerSelectionBox)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_Calibration"
        Me.Text = "Calibration VB"
        Me.GB_ModuleSelectionBox.ResumeLayout(False)
        Me.GB_ModuleSelectionBox.PerformLayout()
        Me.GB_TransducerSelectionBox.ResumeLayout(False)
        Me.GB_TransducerSelectionBox.PerformLayout()
        Me.GB_ChannelSelection.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
