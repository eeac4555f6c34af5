Partial Class F_Diagnostic
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.


    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents GB_EventBox As System.Windows.Forms.GroupBox
    Friend WithEvents TB_Event As System.Windows.Forms.TextBox
    Friend WithEvents B_Stop As System.Windows.Forms.Button
    Friend WithEvents B_Start As System.Windows.Forms.Button
    Friend WithEvents GB_SecondaryBox As System.Windows.Forms.GroupBox
    Friend WithEvents NUD_ChannelSelection As System.Windows.Forms.NumericUpDown
    Friend WithEvents l_ChannelSelection As System.Windows.Forms.Label
    Friend WithEvents B_SecondaryShortCircuitTest As System.Windows.Forms.Button
    Friend WithEvents B_SecondaryConnectionTest As System.Windows.Forms.Button
    Friend WithEvents GB_PrimaryBox As System.Windows.Forms.GroupBox
    Friend WithEvents B_RearmPrimary As System.Windows.Forms.Button
    Friend WithEvents B_PrimaryShortCircuitTest As System.Windows.Forms.Button
    Friend WithEvents B_PrimaryConnectionTest As System.Windows.Forms.Button
    Friend WithEvents B_InitPrimaryConnectionTest As System.Windows.Forms.Button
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
    Friend WithEvents TB_Values As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_Diagnostic))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GB_EventBox = New System.Windows.Forms.GroupBox()
        Me.TB_Event = New System.Windows.Forms.TextBox()
        Me.B_Stop = New System.Windows.Forms.Button()
        Me.B_Start = New System.Windows.Forms.Button()
        Me.GB_SecondaryBox = New System.Windows.Forms.GroupBox()
        Me.NUD_ChannelSelection = New System.Windows.Forms.NumericUpDown()
        Me.l_ChannelSelection = New System.Windows.Forms.Label()
        Me.B_SecondaryShortCircuitTest = New System.Windows.Forms.Button()
        Me.B_SecondaryConnectionTest = New System.Windows.Forms.Button()
        Me.GB_PrimaryBox = New System.Windows.Forms.GroupBox()
        Me.B_RearmPrimary = New System.Windows.Forms.Button()
        Me.B_PrimaryShortCircuitTest = New System.Windows.Forms.Button()
        Me.B_PrimaryConnectionTest = New System.Windows.Forms.Button()
        Me.B_InitPrimaryConnectionTest = New System.Windows.Forms.Button()
        Me.GB_ModuleSelectionBox = New System.Windows.Forms.GroupBox()
        Me.B_GetModuleInformation = New System.Windows.Forms.Button()
        Me.L_MXModuleIdentifier = New System.Windows.Forms.Label()
        Me.label5 = New System.Windows.Forms.Label()
        Me.label4 = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.TB_IPAddress_3 = New System.Windows.Forms.TextBox()
        Me.TB_IPAddress_2 = New System.Windows.Forms.TextBox()
        Me.TB_IPAddress_1 = New System.Windows.Forms.TextBox()
        Me.TB_IPAddress_0 = New System.Windows.Forms.TextBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.TB_Values = New System.Windows.Forms.TextBox()
        Me.GB_EventBox.SuspendLayout()
        Me.GB_SecondaryBox.SuspendLayout()
        CType(Me.NUD_ChannelSelection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_PrimaryBox.SuspendLayout()
        Me.GB_ModuleSelectionBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'GB_EventBox
        '
        Me.GB_EventBox.Controls.Add(Me.TB_Event)
        Me.GB_EventBox.Controls.Add(Me.B_Stop)
        Me.GB_EventBox.Controls.Add(Me.B_Start)
        Me.GB_EventBox.Enabled = False
        Me.GB_EventBox.Location = New System.Drawing.Point(16, 200)
        Me.GB_EventBox.Name = "GB_EventBox"
        Me.GB_EventBox.Size = New System.Drawing.Size(512, 176)
        Me.GB_EventBox.TabIndex = 144
        Me.GB_EventBox.TabStop = False
        Me.GB_EventBox.Text = "Event monitoring"
        '
        'TB_Event
        '
        Me.TB_Event.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Event.Location = New System.Drawing.Point(16, 64)
        Me.TB_Event.Multiline = True
        Me.TB_Event.Name = "TB_Event"
        Me.TB_Event.ReadOnly = True
        Me.TB_Event.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TB_Event.Size = New System.Drawing.Size(480, 93)
        Me.TB_Event.TabIndex = 141
        '
        'B_Stop
        '
        Me.B_Stop.Enabled = False
        Me.B_Stop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Stop.Location = New System.Drawing.Point(272, 24)
        Me.B_Stop.Name = "B_Stop"
        Me.B_Stop.Size = New System.Drawing.Size(200, 32)
        Me.B_Stop.TabIndex = 37
        Me.B_Stop.Text = "Stop monitoring ioDriver event"
        '
        'B_Start
        '
        Me.B_Start.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Start.Location = New System.Drawing.Point(40, 24)
        Me.B_Start.Name = "B_Start"
        Me.B_Start.Size = New System.Drawing.Size(200, 32)
        Me.B_Start.TabIndex = 36
        Me.B_Start.Text = "Start monitoring ioDriver event "
        '
        'GB_SecondaryBox
        '
        Me.GB_SecondaryBox.Controls.Add(Me.NUD_ChannelSelection)
        Me.GB_SecondaryBox.Controls.Add(Me.l_ChannelSelection)
        Me.GB_SecondaryBox.Controls.Add(Me.B_SecondaryShortCircuitTest)
        Me.GB_SecondaryBox.Controls.Add(Me.B_SecondaryConnectionTest)
        Me.GB_SecondaryBox.Enabled = False
        Me.GB_SecondaryBox.Location = New System.Drawing.Point(536, 200)
        Me.GB_SecondaryBox.Name = "GB_SecondaryBox"
        Me.GB_SecondaryBox.Size = New System.Drawing.Size(512, 176)
        Me.GB_SecondaryBox.TabIndex = 143
        Me.GB_SecondaryBox.TabStop = False
        Me.GB_SecondaryBox.Text = "Secondary tests"
        '
        'NUD_ChannelSelection
        '
        Me.NUD_ChannelSelection.Location = New System.Drawing.Point(248, 48)
        Me.NUD_ChannelSelection.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.NUD_ChannelSelection.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_ChannelSelection.Name = "NUD_ChannelSelection"
        Me.NUD_ChannelSelection.Size = New System.Drawing.Size(112, 20)
        Me.NUD_ChannelSelection.TabIndex = 45
        '
        'l_ChannelSelection
        '
        Me.l_ChannelSelection.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_ChannelSelection.Location = New System.Drawing.Point(120, 48)
        Me.l_ChannelSelection.Name = "l_ChannelSelection"
        Me.l_ChannelSelection.Size = New System.Drawing.Size(120, 23)
        Me.l_ChannelSelection.TabIndex = 44
        Me.l_ChannelSelection.Text = "Channel selection :"
        '
        'B_SecondaryShortCircuitTest
        '
        Me.B_SecondaryShortCircuitTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_SecondaryShortCircuitTest.Location = New System.Drawing.Point(272, 112)
        Me.B_SecondaryShortCircuitTest.Name = "B_SecondaryShortCircuitTest"
        Me.B_SecondaryShortCircuitTest.Size = New System.Drawing.Size(200, 32)
        Me.B_SecondaryShortCircuitTest.TabIndex = 43
        Me.B_SecondaryShortCircuitTest.Text = "Secondary Short Circuit Test"
        '
        'B_SecondaryConnectionTest
        '
        Me.B_SecondaryConnectionTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_SecondaryConnectionTest.Location = New System.Drawing.Point(40, 112)
        Me.B_SecondaryConnectionTest.Name = "B_SecondaryConnectionTest"
        Me.B_SecondaryConnectionTest.Size = New System.Drawing.Size(200, 32)
        Me.B_SecondaryConnectionTest.TabIndex = 42
        Me.B_SecondaryConnectionTest.Text = "Secondary Connection Test"
        '
        'GB_PrimaryBox
        '
        Me.GB_PrimaryBox.Controls.Add(Me.B_RearmPrimary)
        Me.GB_PrimaryBox.Controls.Add(Me.B_PrimaryShortCircuitTest)
        Me.GB_PrimaryBox.Controls.Add(Me.B_PrimaryConnectionTest)
        Me.GB_PrimaryBox.Controls.Add(Me.B_InitPrimaryConnectionTest)
        Me.GB_PrimaryBox.Enabled = False
        Me.GB_PrimaryBox.Location = New System.Drawing.Point(536, 16)
        Me.GB_PrimaryBox.Name = "GB_PrimaryBox"
        Me.GB_PrimaryBox.Size = New System.Drawing.Size(512, 176)
        Me.GB_PrimaryBox.TabIndex = 142
        Me.GB_PrimaryBox.TabStop = False
        Me.GB_PrimaryBox.Text = "Primary tests"
        '
        'B_RearmPrimary
        '
        Me.B_RearmPrimary.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_RearmPrimary.Location = New System.Drawing.Point(272, 104)
        Me.B_RearmPrimary.Name = "B_RearmPrimary"
        Me.B_RearmPrimary.Size = New System.Drawing.Size(200, 32)
        Me.B_RearmPrimary.TabIndex = 48
        Me.B_RearmPrimary.Text = "Rearm Primary"
        '
        'B_PrimaryShortCircuitTest
        '
        Me.B_PrimaryShortCircuitTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_PrimaryShortCircuitTest.Location = New System.Drawing.Point(40, 104)
        Me.B_PrimaryShortCircuitTest.Name = "B_PrimaryShortCircuitTest"
        Me.B_PrimaryShortCircuitTest.Size = New System.Drawing.Size(200, 32)
        Me.B_PrimaryShortCircuitTest.TabIndex = 47
        Me.B_PrimaryShortCircuitTest.Text = "Primary Short Circuit Test"
        '
        'B_PrimaryConnectionTest
        '
        Me.B_PrimaryConnectionTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_PrimaryConnectionTest.Location = New System.Drawing.Point(272, 32)
        Me.B_PrimaryConnectionTest.Name = "B_PrimaryConnectionTest"
        Me.B_PrimaryConnectionTest.Size = New System.Drawing.Size(200, 32)
        Me.B_PrimaryConnectionTest.TabIndex = 46
        Me.B_PrimaryConnectionTest.Text = "Primary Connection Test"
        '
        'B_InitPrimaryConnectionTest
        '
        Me.B_InitPrimaryConnectionTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_InitPrimaryConnectionTest.Location = New System.Drawing.Point(40, 32)
        Me.B_InitPrimaryConnectionTest.Name = "B_InitPrimaryConnectionTest"
        Me.B_InitPrimaryConnectionTest.Size = New System.Drawing.Size(200, 32)
        Me.B_InitPrimaryConnectionTest.TabIndex = 45
        Me.B_InitPrimaryConnectionTest.Text = "Init Primary Connection Test"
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
        Me.GB_ModuleSelectionBox.Location = New System.Drawing.Point(16, 16)
        Me.GB_ModuleSelectionBox.Name = "GB_ModuleSelectionBox"
        Me.GB_ModuleSelectionBox.Size = New System.Drawing.Size(512, 176)
        Me.GB_ModuleSelectionBox.TabIndex = 141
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
        Me.L_MXModuleIdentifier.Size = New System.Drawing.Size(320, 80)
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
        'TB_Values
        '
        Me.TB_Values.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Values.Location = New System.Drawing.Point(16, 384)
        Me.TB_Values.Multiline = True
        Me.TB_Values.Name = "TB_Values"
        Me.TB_Values.ReadOnly = True
        Me.TB_Values.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TB_Values.Size = New System.Drawing.Size(1032, 144)
        Me.TB_Values.TabIndex = 140
        '
        'F_Diagnostic
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1064, 542)
        Me.Controls.Add(Me.GB_EventBox)
        Me.Controls.Add(Me.GB_SecondaryBox)
        Me.Controls.Add(Me.GB_PrimaryBox)
        Me.Controls.Add(Me.GB_ModuleSelectionBox)
        Me.Controls.Add(Me.TB_Values)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_Diagnostic"
        Me.Text = "Diagnostic VB"
        Me.GB_EventBox.ResumeLayout(False)
        Me.GB_EventBox.PerformLayout()
        Me.GB_SecondaryBox.ResumeLayout(False)
        CType(Me.NUD_ChannelSelection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_PrimaryBox.ResumeLayout(False)
        Me.GB_ModuleSelectionBox.ResumeLayout(False)
        Me.GB_ModuleSelectionBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
