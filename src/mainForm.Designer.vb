Partial Class mainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mainForm))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NetworkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.deviceList = New System.Windows.Forms.ComboBox()
        Me.connectBttn = New System.Windows.Forms.Button()
        Me.searchBttn = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.DUTWinsock = New AxMSWinsockLib.AxWinsock()
        Me.refreshDisplay = New System.Windows.Forms.Button()
        Me.pulseOutputs = New System.Windows.Forms.GroupBox()
        Me.triggerHelpBox = New System.Windows.Forms.TextBox()
        Me.allOFF = New System.Windows.Forms.Button()
        Me.activeLight8 = New System.Windows.Forms.Button()
        Me.activeLight7 = New System.Windows.Forms.Button()
        Me.activeLight6 = New System.Windows.Forms.Button()
        Me.activeLight5 = New System.Windows.Forms.Button()
        Me.inhLight8 = New System.Windows.Forms.Button()
        Me.inhLight7 = New System.Windows.Forms.Button()
        Me.inhLight6 = New System.Windows.Forms.Button()
        Me.inhLight5 = New System.Windows.Forms.Button()
        Me.refBox8 = New System.Windows.Forms.ComboBox()
        Me.refBox7 = New System.Windows.Forms.ComboBox()
        Me.refBox6 = New System.Windows.Forms.ComboBox()
        Me.refBox5 = New System.Windows.Forms.ComboBox()
        Me.trigBox8 = New System.Windows.Forms.ComboBox()
        Me.trigBox7 = New System.Windows.Forms.ComboBox()
        Me.trigBox6 = New System.Windows.Forms.ComboBox()
        Me.trigBox5 = New System.Windows.Forms.ComboBox()
        Me.ampLbl8 = New System.Windows.Forms.Label()
        Me.ampLbl7 = New System.Windows.Forms.Label()
        Me.ampLbl6 = New System.Windows.Forms.Label()
        Me.ampLbl5 = New System.Windows.Forms.Label()
        Me.widthLbl8 = New System.Windows.Forms.Label()
        Me.widthLbl7 = New System.Windows.Forms.Label()
        Me.widthLbl6 = New System.Windows.Forms.Label()
        Me.widthLbl5 = New System.Windows.Forms.Label()
        Me.delayLbl8 = New System.Windows.Forms.Label()
        Me.delayLbl7 = New System.Windows.Forms.Label()
        Me.delayLbl6 = New System.Windows.Forms.Label()
        Me.delayLbl5 = New System.Windows.Forms.Label()
        Me.ampBox8 = New System.Windows.Forms.TextBox()
        Me.ampBox6 = New System.Windows.Forms.TextBox()
        Me.ampBox7 = New System.Windows.Forms.TextBox()
        Me.ampBox5 = New System.Windows.Forms.TextBox()
        Me.widthBox8 = New System.Windows.Forms.TextBox()
        Me.widthBox7 = New System.Windows.Forms.TextBox()
        Me.widthBox6 = New System.Windows.Forms.TextBox()
        Me.widthBox5 = New System.Windows.Forms.TextBox()
        Me.delayBox8 = New System.Windows.Forms.TextBox()
        Me.delayBox7 = New System.Windows.Forms.TextBox()
        Me.delayBox6 = New System.Windows.Forms.TextBox()
        Me.delayBox5 = New System.Windows.Forms.TextBox()
        Me.T8 = New System.Windows.Forms.Label()
        Me.T7 = New System.Windows.Forms.Label()
        Me.T6 = New System.Windows.Forms.Label()
        Me.T5 = New System.Windows.Forms.Label()
        Me.activeLight4 = New System.Windows.Forms.Button()
        Me.activeLight3 = New System.Windows.Forms.Button()
        Me.activeLight2 = New System.Windows.Forms.Button()
        Me.activeLight1 = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.GateLabel = New System.Windows.Forms.Label()
        Me.inhLight4 = New System.Windows.Forms.Button()
        Me.inhLight3 = New System.Windows.Forms.Button()
        Me.inhLight2 = New System.Windows.Forms.Button()
        Me.inhLight1 = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.refBox4 = New System.Windows.Forms.ComboBox()
        Me.refBox3 = New System.Windows.Forms.ComboBox()
        Me.refBox2 = New System.Windows.Forms.ComboBox()
        Me.refBox1 = New System.Windows.Forms.ComboBox()
        Me.trigBox4 = New System.Windows.Forms.ComboBox()
        Me.trigBox3 = New System.Windows.Forms.ComboBox()
        Me.trigBox2 = New System.Windows.Forms.ComboBox()
        Me.trigBox1 = New System.Windows.Forms.ComboBox()
        Me.trigBox0 = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ampBox0 = New System.Windows.Forms.TextBox()
        Me.widthBox0 = New System.Windows.Forms.TextBox()
        Me.T0 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ampBox4 = New System.Windows.Forms.TextBox()
        Me.ampBox2 = New System.Windows.Forms.TextBox()
        Me.ampBox3 = New System.Windows.Forms.TextBox()
        Me.ampBox1 = New System.Windows.Forms.TextBox()
        Me.widthBox4 = New System.Windows.Forms.TextBox()
        Me.widthBox3 = New System.Windows.Forms.TextBox()
        Me.widthBox2 = New System.Windows.Forms.TextBox()
        Me.widthBox1 = New System.Windows.Forms.TextBox()
        Me.delayBox4 = New System.Windows.Forms.TextBox()
        Me.delayBox3 = New System.Windows.Forms.TextBox()
        Me.delayBox2 = New System.Windows.Forms.TextBox()
        Me.delayBox1 = New System.Windows.Forms.TextBox()
        Me.T4 = New System.Windows.Forms.Label()
        Me.T3 = New System.Windows.Forms.Label()
        Me.T2 = New System.Windows.Forms.Label()
        Me.T1 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lockIndicator = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PLLindicator = New System.Windows.Forms.Button()
        Me.frequencySettings = New System.Windows.Forms.GroupBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.clockRef = New System.Windows.Forms.Label()
        Me.extRefBox = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.intBox2 = New System.Windows.Forms.TextBox()
        Me.int2Label = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.intBox1 = New System.Windows.Forms.TextBox()
        Me.int1Label = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.triggerSettings = New System.Windows.Forms.GroupBox()
        Me.polarityBox = New System.Windows.Forms.ComboBox()
        Me.prescalerBox = New System.Windows.Forms.TextBox()
        Me.thresholdBox = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.manualTrigger = New System.Windows.Forms.Button()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.burstSetting = New System.Windows.Forms.GroupBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.burstPulsesBox = New System.Windows.Forms.TextBox()
        Me.burstPeriodBox = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.burstTrigBox = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.gateSetting = New System.Windows.Forms.GroupBox()
        Me.gateModeBox = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.DUTWinsock1 = New AxMSWinsockLib.AxWinsock()
        Me.autoRefresh = New System.Windows.Forms.CheckBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.loadingNote = New System.Windows.Forms.Label()
        Me.dummyCombo = New System.Windows.Forms.ComboBox()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.DUTWinsock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pulseOutputs.SuspendLayout()
        Me.frequencySettings.SuspendLayout()
        Me.triggerSettings.SuspendLayout()
        Me.burstSetting.SuspendLayout()
        Me.gateSetting.SuspendLayout()
        CType(Me.DUTWinsock1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(916, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NetworkToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'NetworkToolStripMenuItem
        '
        Me.NetworkToolStripMenuItem.Enabled = False
        Me.NetworkToolStripMenuItem.Name = "NetworkToolStripMenuItem"
        Me.NetworkToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.NetworkToolStripMenuItem.Text = "Network"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem1})
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.AboutToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem1
        '
        Me.AboutToolStripMenuItem1.Name = "AboutToolStripMenuItem1"
        Me.AboutToolStripMenuItem1.Size = New System.Drawing.Size(107, 22)
        Me.AboutToolStripMenuItem1.Text = "About"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(19, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Devices"
        '
        'deviceList
        '
        Me.deviceList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.deviceList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deviceList.FormattingEnabled = True
        Me.deviceList.Location = New System.Drawing.Point(97, 31)
        Me.deviceList.Name = "deviceList"
        Me.deviceList.Size = New System.Drawing.Size(410, 24)
        Me.deviceList.TabIndex = 2
        '
        'connectBttn
        '
        Me.connectBttn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.connectBttn.Location = New System.Drawing.Point(513, 30)
        Me.connectBttn.Name = "connectBttn"
        Me.connectBttn.Size = New System.Drawing.Size(107, 25)
        Me.connectBttn.TabIndex = 3
        Me.connectBttn.Text = "&Connect"
        Me.connectBttn.UseVisualStyleBackColor = True
        '
        'searchBttn
        '
        Me.searchBttn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.searchBttn.Location = New System.Drawing.Point(626, 31)
        Me.searchBttn.Name = "searchBttn"
        Me.searchBttn.Size = New System.Drawing.Size(78, 25)
        Me.searchBttn.TabIndex = 4
        Me.searchBttn.Text = "Search"
        Me.searchBttn.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'DUTWinsock
        '
        Me.DUTWinsock.Enabled = True
        Me.DUTWinsock.Location = New System.Drawing.Point(157, 524)
        Me.DUTWinsock.Name = "DUTWinsock"
        Me.DUTWinsock.OcxState = CType(resources.GetObject("DUTWinsock.OcxState"), System.Windows.Forms.AxHost.State)
        Me.DUTWinsock.Size = New System.Drawing.Size(28, 28)
        Me.DUTWinsock.TabIndex = 5
        '
        'refreshDisplay
        '
        Me.refreshDisplay.Enabled = False
        Me.refreshDisplay.Location = New System.Drawing.Point(709, 31)
        Me.refreshDisplay.Name = "refreshDisplay"
        Me.refreshDisplay.Size = New System.Drawing.Size(97, 25)
        Me.refreshDisplay.TabIndex = 7
        Me.refreshDisplay.Text = "Refresh Display"
        Me.refreshDisplay.UseVisualStyleBackColor = True
        '
        'pulseOutputs
        '
        Me.pulseOutputs.Controls.Add(Me.triggerHelpBox)
        Me.pulseOutputs.Controls.Add(Me.allOFF)
        Me.pulseOutputs.Controls.Add(Me.activeLight8)
        Me.pulseOutputs.Controls.Add(Me.activeLight7)
        Me.pulseOutputs.Controls.Add(Me.activeLight6)
        Me.pulseOutputs.Controls.Add(Me.activeLight5)
        Me.pulseOutputs.Controls.Add(Me.inhLight8)
        Me.pulseOutputs.Controls.Add(Me.inhLight7)
        Me.pulseOutputs.Controls.Add(Me.inhLight6)
        Me.pulseOutputs.Controls.Add(Me.inhLight5)
        Me.pulseOutputs.Controls.Add(Me.refBox8)
        Me.pulseOutputs.Controls.Add(Me.refBox7)
        Me.pulseOutputs.Controls.Add(Me.refBox6)
        Me.pulseOutputs.Controls.Add(Me.refBox5)
        Me.pulseOutputs.Controls.Add(Me.trigBox8)
        Me.pulseOutputs.Controls.Add(Me.trigBox7)
        Me.pulseOutputs.Controls.Add(Me.trigBox6)
        Me.pulseOutputs.Controls.Add(Me.trigBox5)
        Me.pulseOutputs.Controls.Add(Me.ampLbl8)
        Me.pulseOutputs.Controls.Add(Me.ampLbl7)
        Me.pulseOutputs.Controls.Add(Me.ampLbl6)
        Me.pulseOutputs.Controls.Add(Me.ampLbl5)
        Me.pulseOutputs.Controls.Add(Me.widthLbl8)
        Me.pulseOutputs.Controls.Add(Me.widthLbl7)
        Me.pulseOutputs.Controls.Add(Me.widthLbl6)
        Me.pulseOutputs.Controls.Add(Me.widthLbl5)
        Me.pulseOutputs.Controls.Add(Me.delayLbl8)
        Me.pulseOutputs.Controls.Add(Me.delayLbl7)
        Me.pulseOutputs.Controls.Add(Me.delayLbl6)
        Me.pulseOutputs.Controls.Add(Me.delayLbl5)
        Me.pulseOutputs.Controls.Add(Me.ampBox8)
        Me.pulseOutputs.Controls.Add(Me.ampBox6)
        Me.pulseOutputs.Controls.Add(Me.ampBox7)
        Me.pulseOutputs.Controls.Add(Me.ampBox5)
        Me.pulseOutputs.Controls.Add(Me.widthBox8)
        Me.pulseOutputs.Controls.Add(Me.widthBox7)
        Me.pulseOutputs.Controls.Add(Me.widthBox6)
        Me.pulseOutputs.Controls.Add(Me.widthBox5)
        Me.pulseOutputs.Controls.Add(Me.delayBox8)
        Me.pulseOutputs.Controls.Add(Me.delayBox7)
        Me.pulseOutputs.Controls.Add(Me.delayBox6)
        Me.pulseOutputs.Controls.Add(Me.delayBox5)
        Me.pulseOutputs.Controls.Add(Me.T8)
        Me.pulseOutputs.Controls.Add(Me.T7)
        Me.pulseOutputs.Controls.Add(Me.T6)
        Me.pulseOutputs.Controls.Add(Me.T5)
        Me.pulseOutputs.Controls.Add(Me.activeLight4)
        Me.pulseOutputs.Controls.Add(Me.activeLight3)
        Me.pulseOutputs.Controls.Add(Me.activeLight2)
        Me.pulseOutputs.Controls.Add(Me.activeLight1)
        Me.pulseOutputs.Controls.Add(Me.Label28)
        Me.pulseOutputs.Controls.Add(Me.GateLabel)
        Me.pulseOutputs.Controls.Add(Me.inhLight4)
        Me.pulseOutputs.Controls.Add(Me.inhLight3)
        Me.pulseOutputs.Controls.Add(Me.inhLight2)
        Me.pulseOutputs.Controls.Add(Me.inhLight1)
        Me.pulseOutputs.Controls.Add(Me.Label26)
        Me.pulseOutputs.Controls.Add(Me.Label25)
        Me.pulseOutputs.Controls.Add(Me.Label24)
        Me.pulseOutputs.Controls.Add(Me.Label23)
        Me.pulseOutputs.Controls.Add(Me.Label22)
        Me.pulseOutputs.Controls.Add(Me.Label20)
        Me.pulseOutputs.Controls.Add(Me.refBox4)
        Me.pulseOutputs.Controls.Add(Me.refBox3)
        Me.pulseOutputs.Controls.Add(Me.refBox2)
        Me.pulseOutputs.Controls.Add(Me.refBox1)
        Me.pulseOutputs.Controls.Add(Me.trigBox4)
        Me.pulseOutputs.Controls.Add(Me.trigBox3)
        Me.pulseOutputs.Controls.Add(Me.trigBox2)
        Me.pulseOutputs.Controls.Add(Me.trigBox1)
        Me.pulseOutputs.Controls.Add(Me.trigBox0)
        Me.pulseOutputs.Controls.Add(Me.Label18)
        Me.pulseOutputs.Controls.Add(Me.Label19)
        Me.pulseOutputs.Controls.Add(Me.ampBox0)
        Me.pulseOutputs.Controls.Add(Me.widthBox0)
        Me.pulseOutputs.Controls.Add(Me.T0)
        Me.pulseOutputs.Controls.Add(Me.Label17)
        Me.pulseOutputs.Controls.Add(Me.Label16)
        Me.pulseOutputs.Controls.Add(Me.Label15)
        Me.pulseOutputs.Controls.Add(Me.Label14)
        Me.pulseOutputs.Controls.Add(Me.Label13)
        Me.pulseOutputs.Controls.Add(Me.Label12)
        Me.pulseOutputs.Controls.Add(Me.Label11)
        Me.pulseOutputs.Controls.Add(Me.Label10)
        Me.pulseOutputs.Controls.Add(Me.Label9)
        Me.pulseOutputs.Controls.Add(Me.Label8)
        Me.pulseOutputs.Controls.Add(Me.Label7)
        Me.pulseOutputs.Controls.Add(Me.Label6)
        Me.pulseOutputs.Controls.Add(Me.ampBox4)
        Me.pulseOutputs.Controls.Add(Me.ampBox2)
        Me.pulseOutputs.Controls.Add(Me.ampBox3)
        Me.pulseOutputs.Controls.Add(Me.ampBox1)
        Me.pulseOutputs.Controls.Add(Me.widthBox4)
        Me.pulseOutputs.Controls.Add(Me.widthBox3)
        Me.pulseOutputs.Controls.Add(Me.widthBox2)
        Me.pulseOutputs.Controls.Add(Me.widthBox1)
        Me.pulseOutputs.Controls.Add(Me.delayBox4)
        Me.pulseOutputs.Controls.Add(Me.delayBox3)
        Me.pulseOutputs.Controls.Add(Me.delayBox2)
        Me.pulseOutputs.Controls.Add(Me.delayBox1)
        Me.pulseOutputs.Controls.Add(Me.T4)
        Me.pulseOutputs.Controls.Add(Me.T3)
        Me.pulseOutputs.Controls.Add(Me.T2)
        Me.pulseOutputs.Controls.Add(Me.T1)
        Me.pulseOutputs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pulseOutputs.Location = New System.Drawing.Point(27, 79)
        Me.pulseOutputs.Name = "pulseOutputs"
        Me.pulseOutputs.Size = New System.Drawing.Size(662, 396)
        Me.pulseOutputs.TabIndex = 8
        Me.pulseOutputs.TabStop = False
        Me.pulseOutputs.Text = "Pulse Outputs (Timing)"
        Me.pulseOutputs.Visible = False
        '
        'triggerHelpBox
        '
        Me.triggerHelpBox.BackColor = System.Drawing.Color.LightSteelBlue
        Me.triggerHelpBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.triggerHelpBox.Location = New System.Drawing.Point(159, 30)
        Me.triggerHelpBox.Multiline = True
        Me.triggerHelpBox.Name = "triggerHelpBox"
        Me.triggerHelpBox.Size = New System.Drawing.Size(272, 155)
        Me.triggerHelpBox.TabIndex = 107
        Me.triggerHelpBox.Text = resources.GetString("triggerHelpBox.Text")
        Me.triggerHelpBox.Visible = False
        '
        'allOFF
        '
        Me.allOFF.Location = New System.Drawing.Point(16, 353)
        Me.allOFF.Name = "allOFF"
        Me.allOFF.Size = New System.Drawing.Size(116, 29)
        Me.allOFF.TabIndex = 106
        Me.allOFF.Text = "Trigger OFF"
        Me.allOFF.UseVisualStyleBackColor = True
        '
        'activeLight8
        '
        Me.activeLight8.Location = New System.Drawing.Point(112, 325)
        Me.activeLight8.Name = "activeLight8"
        Me.activeLight8.Size = New System.Drawing.Size(20, 19)
        Me.activeLight8.TabIndex = 105
        Me.activeLight8.UseVisualStyleBackColor = True
        Me.activeLight8.Visible = False
        '
        'activeLight7
        '
        Me.activeLight7.Location = New System.Drawing.Point(112, 289)
        Me.activeLight7.Name = "activeLight7"
        Me.activeLight7.Size = New System.Drawing.Size(20, 19)
        Me.activeLight7.TabIndex = 104
        Me.activeLight7.UseVisualStyleBackColor = True
        Me.activeLight7.Visible = False
        '
        'activeLight6
        '
        Me.activeLight6.Location = New System.Drawing.Point(112, 256)
        Me.activeLight6.Name = "activeLight6"
        Me.activeLight6.Size = New System.Drawing.Size(20, 19)
        Me.activeLight6.TabIndex = 103
        Me.activeLight6.UseVisualStyleBackColor = True
        Me.activeLight6.Visible = False
        '
        'activeLight5
        '
        Me.activeLight5.Location = New System.Drawing.Point(112, 226)
        Me.activeLight5.Name = "activeLight5"
        Me.activeLight5.Size = New System.Drawing.Size(20, 19)
        Me.activeLight5.TabIndex = 102
        Me.activeLight5.UseVisualStyleBackColor = True
        Me.activeLight5.Visible = False
        '
        'inhLight8
        '
        Me.inhLight8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inhLight8.Location = New System.Drawing.Point(613, 324)
        Me.inhLight8.Name = "inhLight8"
        Me.inhLight8.Size = New System.Drawing.Size(40, 19)
        Me.inhLight8.TabIndex = 101
        Me.inhLight8.Text = "OFF"
        Me.inhLight8.UseVisualStyleBackColor = True
        '
        'inhLight7
        '
        Me.inhLight7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inhLight7.Location = New System.Drawing.Point(613, 288)
        Me.inhLight7.Name = "inhLight7"
        Me.inhLight7.Size = New System.Drawing.Size(40, 19)
        Me.inhLight7.TabIndex = 100
        Me.inhLight7.Text = "OFF"
        Me.inhLight7.UseVisualStyleBackColor = True
        '
        'inhLight6
        '
        Me.inhLight6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inhLight6.Location = New System.Drawing.Point(613, 255)
        Me.inhLight6.Name = "inhLight6"
        Me.inhLight6.Size = New System.Drawing.Size(40, 19)
        Me.inhLight6.TabIndex = 99
        Me.inhLight6.Text = "OFF"
        Me.inhLight6.UseVisualStyleBackColor = True
        '
        'inhLight5
        '
        Me.inhLight5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inhLight5.Location = New System.Drawing.Point(613, 225)
        Me.inhLight5.Name = "inhLight5"
        Me.inhLight5.Size = New System.Drawing.Size(40, 19)
        Me.inhLight5.TabIndex = 98
        Me.inhLight5.Text = "OFF"
        Me.inhLight5.UseVisualStyleBackColor = True
        '
        'refBox8
        '
        Me.refBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.refBox8.FormattingEnabled = True
        Me.refBox8.Items.AddRange(New Object() {"T0", "T1", "T2", "T3", "T4", "T5", "T6", "T7"})
        Me.refBox8.Location = New System.Drawing.Point(159, 323)
        Me.refBox8.Name = "refBox8"
        Me.refBox8.Size = New System.Drawing.Size(48, 24)
        Me.refBox8.TabIndex = 97
        Me.refBox8.Text = "T0"
        '
        'refBox7
        '
        Me.refBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.refBox7.FormattingEnabled = True
        Me.refBox7.Items.AddRange(New Object() {"T0", "T1", "T2", "T3", "T4", "T5", "T6", "T8"})
        Me.refBox7.Location = New System.Drawing.Point(159, 287)
        Me.refBox7.Name = "refBox7"
        Me.refBox7.Size = New System.Drawing.Size(48, 24)
        Me.refBox7.TabIndex = 96
        Me.refBox7.Text = "T0"
        '
        'refBox6
        '
        Me.refBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.refBox6.FormattingEnabled = True
        Me.refBox6.Items.AddRange(New Object() {"T0", "T1", "T2", "T3", "T4", "T5", "T7", "T8"})
        Me.refBox6.Location = New System.Drawing.Point(159, 254)
        Me.refBox6.Name = "refBox6"
        Me.refBox6.Size = New System.Drawing.Size(48, 24)
        Me.refBox6.TabIndex = 95
        Me.refBox6.Text = "T0"
        '
        'refBox5
        '
        Me.refBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.refBox5.FormattingEnabled = True
        Me.refBox5.Items.AddRange(New Object() {"T0", "T1", "T2", "T3", "T4", "T6", "T7", "T8"})
        Me.refBox5.Location = New System.Drawing.Point(159, 222)
        Me.refBox5.Name = "refBox5"
        Me.refBox5.Size = New System.Drawing.Size(48, 24)
        Me.refBox5.TabIndex = 94
        Me.refBox5.Text = "T0"
        '
        'trigBox8
        '
        Me.trigBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trigBox8.FormattingEnabled = True
        Me.trigBox8.Items.AddRange(New Object() {"OFF", "IN1", "IN2", "EXT", "SS1", "SS2", "SSE", "BST", "LSS"})
        Me.trigBox8.Location = New System.Drawing.Point(51, 323)
        Me.trigBox8.Name = "trigBox8"
        Me.trigBox8.Size = New System.Drawing.Size(55, 24)
        Me.trigBox8.TabIndex = 93
        Me.trigBox8.Text = "OFF"
        '
        'trigBox7
        '
        Me.trigBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trigBox7.FormattingEnabled = True
        Me.trigBox7.Items.AddRange(New Object() {"OFF", "IN1", "IN2", "EXT", "SS1", "SS2", "SSE", "BST", "LSS"})
        Me.trigBox7.Location = New System.Drawing.Point(51, 287)
        Me.trigBox7.Name = "trigBox7"
        Me.trigBox7.Size = New System.Drawing.Size(55, 24)
        Me.trigBox7.TabIndex = 92
        Me.trigBox7.Text = "OFF"
        '
        'trigBox6
        '
        Me.trigBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trigBox6.FormattingEnabled = True
        Me.trigBox6.Items.AddRange(New Object() {"OFF", "IN1", "IN2", "EXT", "SS1", "SS2", "SSE", "BST", "LSS"})
        Me.trigBox6.Location = New System.Drawing.Point(51, 254)
        Me.trigBox6.Name = "trigBox6"
        Me.trigBox6.Size = New System.Drawing.Size(55, 24)
        Me.trigBox6.TabIndex = 91
        Me.trigBox6.Text = "OFF"
        '
        'trigBox5
        '
        Me.trigBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trigBox5.FormattingEnabled = True
        Me.trigBox5.Items.AddRange(New Object() {"OFF", "IN1", "IN2", "EXT", "SS1", "SS2", "SSE", "BST", "LSS"})
        Me.trigBox5.Location = New System.Drawing.Point(51, 222)
        Me.trigBox5.Name = "trigBox5"
        Me.trigBox5.Size = New System.Drawing.Size(55, 24)
        Me.trigBox5.TabIndex = 90
        Me.trigBox5.Text = "OFF"
        '
        'ampLbl8
        '
        Me.ampLbl8.AutoSize = True
        Me.ampLbl8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ampLbl8.Location = New System.Drawing.Point(567, 326)
        Me.ampLbl8.Name = "ampLbl8"
        Me.ampLbl8.Size = New System.Drawing.Size(30, 16)
        Me.ampLbl8.TabIndex = 89
        Me.ampLbl8.Text = "mV"
        '
        'ampLbl7
        '
        Me.ampLbl7.AutoSize = True
        Me.ampLbl7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ampLbl7.Location = New System.Drawing.Point(567, 290)
        Me.ampLbl7.Name = "ampLbl7"
        Me.ampLbl7.Size = New System.Drawing.Size(30, 16)
        Me.ampLbl7.TabIndex = 88
        Me.ampLbl7.Text = "mV"
        '
        'ampLbl6
        '
        Me.ampLbl6.AutoSize = True
        Me.ampLbl6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ampLbl6.Location = New System.Drawing.Point(567, 259)
        Me.ampLbl6.Name = "ampLbl6"
        Me.ampLbl6.Size = New System.Drawing.Size(30, 16)
        Me.ampLbl6.TabIndex = 87
        Me.ampLbl6.Text = "mV"
        '
        'ampLbl5
        '
        Me.ampLbl5.AutoSize = True
        Me.ampLbl5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ampLbl5.Location = New System.Drawing.Point(567, 225)
        Me.ampLbl5.Name = "ampLbl5"
        Me.ampLbl5.Size = New System.Drawing.Size(30, 16)
        Me.ampLbl5.TabIndex = 86
        Me.ampLbl5.Text = "mV"
        '
        'widthLbl8
        '
        Me.widthLbl8.AutoSize = True
        Me.widthLbl8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.widthLbl8.Location = New System.Drawing.Point(471, 329)
        Me.widthLbl8.Name = "widthLbl8"
        Me.widthLbl8.Size = New System.Drawing.Size(24, 16)
        Me.widthLbl8.TabIndex = 85
        Me.widthLbl8.Text = "ns"
        '
        'widthLbl7
        '
        Me.widthLbl7.AutoSize = True
        Me.widthLbl7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.widthLbl7.Location = New System.Drawing.Point(471, 293)
        Me.widthLbl7.Name = "widthLbl7"
        Me.widthLbl7.Size = New System.Drawing.Size(24, 16)
        Me.widthLbl7.TabIndex = 84
        Me.widthLbl7.Text = "ns"
        '
        'widthLbl6
        '
        Me.widthLbl6.AutoSize = True
        Me.widthLbl6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.widthLbl6.Location = New System.Drawing.Point(471, 260)
        Me.widthLbl6.Name = "widthLbl6"
        Me.widthLbl6.Size = New System.Drawing.Size(24, 16)
        Me.widthLbl6.TabIndex = 83
        Me.widthLbl6.Text = "ns"
        '
        'widthLbl5
        '
        Me.widthLbl5.AutoSize = True
        Me.widthLbl5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.widthLbl5.Location = New System.Drawing.Point(471, 225)
        Me.widthLbl5.Name = "widthLbl5"
        Me.widthLbl5.Size = New System.Drawing.Size(24, 16)
        Me.widthLbl5.TabIndex = 82
        Me.widthLbl5.Text = "ns"
        '
        'delayLbl8
        '
        Me.delayLbl8.AutoSize = True
        Me.delayLbl8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.delayLbl8.Location = New System.Drawing.Point(365, 326)
        Me.delayLbl8.Name = "delayLbl8"
        Me.delayLbl8.Size = New System.Drawing.Size(25, 16)
        Me.delayLbl8.TabIndex = 81
        Me.delayLbl8.Text = "ps"
        '
        'delayLbl7
        '
        Me.delayLbl7.AutoSize = True
        Me.delayLbl7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.delayLbl7.Location = New System.Drawing.Point(365, 290)
        Me.delayLbl7.Name = "delayLbl7"
        Me.delayLbl7.Size = New System.Drawing.Size(25, 16)
        Me.delayLbl7.TabIndex = 80
        Me.delayLbl7.Text = "ps"
        '
        'delayLbl6
        '
        Me.delayLbl6.AutoSize = True
        Me.delayLbl6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.delayLbl6.Location = New System.Drawing.Point(365, 257)
        Me.delayLbl6.Name = "delayLbl6"
        Me.delayLbl6.Size = New System.Drawing.Size(25, 16)
        Me.delayLbl6.TabIndex = 79
        Me.delayLbl6.Text = "ps"
        '
        'delayLbl5
        '
        Me.delayLbl5.AutoSize = True
        Me.delayLbl5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.delayLbl5.Location = New System.Drawing.Point(365, 225)
        Me.delayLbl5.Name = "delayLbl5"
        Me.delayLbl5.Size = New System.Drawing.Size(25, 16)
        Me.delayLbl5.TabIndex = 78
        Me.delayLbl5.Text = "ps"
        '
        'ampBox8
        '
        Me.ampBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ampBox8.Location = New System.Drawing.Point(514, 326)
        Me.ampBox8.Name = "ampBox8"
        Me.ampBox8.Size = New System.Drawing.Size(53, 22)
        Me.ampBox8.TabIndex = 77
        Me.ampBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ampBox6
        '
        Me.ampBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ampBox6.Location = New System.Drawing.Point(514, 254)
        Me.ampBox6.Name = "ampBox6"
        Me.ampBox6.Size = New System.Drawing.Size(53, 22)
        Me.ampBox6.TabIndex = 75
        Me.ampBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ampBox7
        '
        Me.ampBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ampBox7.Location = New System.Drawing.Point(514, 287)
        Me.ampBox7.Name = "ampBox7"
        Me.ampBox7.Size = New System.Drawing.Size(53, 22)
        Me.ampBox7.TabIndex = 76
        Me.ampBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ampBox5
        '
        Me.ampBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ampBox5.Location = New System.Drawing.Point(514, 222)
        Me.ampBox5.Name = "ampBox5"
        Me.ampBox5.Size = New System.Drawing.Size(53, 22)
        Me.ampBox5.TabIndex = 74
        Me.ampBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'widthBox8
        '
        Me.widthBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.widthBox8.Location = New System.Drawing.Point(406, 325)
        Me.widthBox8.Name = "widthBox8"
        Me.widthBox8.Size = New System.Drawing.Size(64, 22)
        Me.widthBox8.TabIndex = 73
        Me.widthBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'widthBox7
        '
        Me.widthBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.widthBox7.Location = New System.Drawing.Point(406, 290)
        Me.widthBox7.Name = "widthBox7"
        Me.widthBox7.Size = New System.Drawing.Size(64, 22)
        Me.widthBox7.TabIndex = 72
        Me.widthBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'widthBox6
        '
        Me.widthBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.widthBox6.Location = New System.Drawing.Point(406, 254)
        Me.widthBox6.Name = "widthBox6"
        Me.widthBox6.Size = New System.Drawing.Size(64, 22)
        Me.widthBox6.TabIndex = 71
        Me.widthBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'widthBox5
        '
        Me.widthBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.widthBox5.Location = New System.Drawing.Point(406, 222)
        Me.widthBox5.Name = "widthBox5"
        Me.widthBox5.Size = New System.Drawing.Size(64, 22)
        Me.widthBox5.TabIndex = 70
        Me.widthBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'delayBox8
        '
        Me.delayBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.delayBox8.Location = New System.Drawing.Point(224, 323)
        Me.delayBox8.Name = "delayBox8"
        Me.delayBox8.Size = New System.Drawing.Size(142, 22)
        Me.delayBox8.TabIndex = 69
        Me.delayBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'delayBox7
        '
        Me.delayBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.delayBox7.Location = New System.Drawing.Point(224, 287)
        Me.delayBox7.Name = "delayBox7"
        Me.delayBox7.Size = New System.Drawing.Size(142, 22)
        Me.delayBox7.TabIndex = 68
        Me.delayBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'delayBox6
        '
        Me.delayBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.delayBox6.Location = New System.Drawing.Point(224, 254)
        Me.delayBox6.Name = "delayBox6"
        Me.delayBox6.Size = New System.Drawing.Size(142, 22)
        Me.delayBox6.TabIndex = 67
        Me.delayBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'delayBox5
        '
        Me.delayBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.delayBox5.Location = New System.Drawing.Point(224, 222)
        Me.delayBox5.Name = "delayBox5"
        Me.delayBox5.Size = New System.Drawing.Size(142, 22)
        Me.delayBox5.TabIndex = 66
        Me.delayBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T8
        '
        Me.T8.AutoSize = True
        Me.T8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T8.Location = New System.Drawing.Point(13, 326)
        Me.T8.Name = "T8"
        Me.T8.Size = New System.Drawing.Size(26, 16)
        Me.T8.TabIndex = 65
        Me.T8.Text = "T8"
        '
        'T7
        '
        Me.T7.AutoSize = True
        Me.T7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T7.Location = New System.Drawing.Point(13, 290)
        Me.T7.Name = "T7"
        Me.T7.Size = New System.Drawing.Size(26, 16)
        Me.T7.TabIndex = 64
        Me.T7.Text = "T7"
        '
        'T6
        '
        Me.T6.AutoSize = True
        Me.T6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T6.Location = New System.Drawing.Point(13, 257)
        Me.T6.Name = "T6"
        Me.T6.Size = New System.Drawing.Size(26, 16)
        Me.T6.TabIndex = 63
        Me.T6.Text = "T6"
        '
        'T5
        '
        Me.T5.AutoSize = True
        Me.T5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T5.Location = New System.Drawing.Point(13, 225)
        Me.T5.Name = "T5"
        Me.T5.Size = New System.Drawing.Size(26, 16)
        Me.T5.TabIndex = 62
        Me.T5.Text = "T5"
        '
        'activeLight4
        '
        Me.activeLight4.Location = New System.Drawing.Point(112, 189)
        Me.activeLight4.Name = "activeLight4"
        Me.activeLight4.Size = New System.Drawing.Size(20, 19)
        Me.activeLight4.TabIndex = 61
        Me.activeLight4.UseVisualStyleBackColor = True
        Me.activeLight4.Visible = False
        '
        'activeLight3
        '
        Me.activeLight3.Location = New System.Drawing.Point(112, 153)
        Me.activeLight3.Name = "activeLight3"
        Me.activeLight3.Size = New System.Drawing.Size(20, 19)
        Me.activeLight3.TabIndex = 60
        Me.activeLight3.UseVisualStyleBackColor = True
        Me.activeLight3.Visible = False
        '
        'activeLight2
        '
        Me.activeLight2.BackColor = System.Drawing.Color.GhostWhite
        Me.activeLight2.Location = New System.Drawing.Point(112, 120)
        Me.activeLight2.Name = "activeLight2"
        Me.activeLight2.Size = New System.Drawing.Size(20, 19)
        Me.activeLight2.TabIndex = 59
        Me.activeLight2.UseVisualStyleBackColor = False
        Me.activeLight2.Visible = False
        '
        'activeLight1
        '
        Me.activeLight1.BackColor = System.Drawing.Color.Transparent
        Me.activeLight1.Location = New System.Drawing.Point(112, 90)
        Me.activeLight1.Name = "activeLight1"
        Me.activeLight1.Size = New System.Drawing.Size(20, 19)
        Me.activeLight1.TabIndex = 58
        Me.activeLight1.UseVisualStyleBackColor = False
        Me.activeLight1.Visible = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(118, 60)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(0, 16)
        Me.Label28.TabIndex = 56
        '
        'GateLabel
        '
        Me.GateLabel.AutoSize = True
        Me.GateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GateLabel.Location = New System.Drawing.Point(609, 30)
        Me.GateLabel.Name = "GateLabel"
        Me.GateLabel.Size = New System.Drawing.Size(41, 16)
        Me.GateLabel.TabIndex = 55
        Me.GateLabel.Text = "Gate"
        '
        'inhLight4
        '
        Me.inhLight4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inhLight4.Location = New System.Drawing.Point(613, 188)
        Me.inhLight4.Name = "inhLight4"
        Me.inhLight4.Size = New System.Drawing.Size(40, 19)
        Me.inhLight4.TabIndex = 54
        Me.inhLight4.Text = "OFF"
        Me.inhLight4.UseVisualStyleBackColor = True
        '
        'inhLight3
        '
        Me.inhLight3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inhLight3.Location = New System.Drawing.Point(613, 152)
        Me.inhLight3.Name = "inhLight3"
        Me.inhLight3.Size = New System.Drawing.Size(40, 19)
        Me.inhLight3.TabIndex = 53
        Me.inhLight3.Text = "OFF"
        Me.inhLight3.UseVisualStyleBackColor = True
        '
        'inhLight2
        '
        Me.inhLight2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inhLight2.Location = New System.Drawing.Point(613, 119)
        Me.inhLight2.Name = "inhLight2"
        Me.inhLight2.Size = New System.Drawing.Size(40, 19)
        Me.inhLight2.TabIndex = 52
        Me.inhLight2.Text = "OFF"
        Me.inhLight2.UseVisualStyleBackColor = True
        '
        'inhLight1
        '
        Me.inhLight1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inhLight1.Location = New System.Drawing.Point(613, 89)
        Me.inhLight1.Name = "inhLight1"
        Me.inhLight1.Size = New System.Drawing.Size(40, 19)
        Me.inhLight1.TabIndex = 51
        Me.inhLight1.Text = "OFF"
        Me.inhLight1.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(614, 59)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(0, 16)
        Me.Label26.TabIndex = 49
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(500, 30)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(77, 16)
        Me.Label25.TabIndex = 48
        Me.Label25.Text = "Amplitude"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(414, 30)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(47, 16)
        Me.Label24.TabIndex = 47
        Me.Label24.Text = "Width"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(272, 30)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(49, 16)
        Me.Label23.TabIndex = 46
        Me.Label23.Text = "Delay"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(159, 30)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(42, 16)
        Me.Label22.TabIndex = 45
        Me.Label22.Text = "Sync"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(48, 30)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(59, 16)
        Me.Label20.TabIndex = 44
        Me.Label20.Text = "Trigger"
        '
        'refBox4
        '
        Me.refBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.refBox4.FormattingEnabled = True
        Me.refBox4.Items.AddRange(New Object() {"T0", "T1", "T2", "T3", "T5", "T6", "T7", "T8"})
        Me.refBox4.Location = New System.Drawing.Point(159, 187)
        Me.refBox4.Name = "refBox4"
        Me.refBox4.Size = New System.Drawing.Size(48, 24)
        Me.refBox4.TabIndex = 43
        Me.refBox4.Text = "T0"
        '
        'refBox3
        '
        Me.refBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.refBox3.FormattingEnabled = True
        Me.refBox3.Items.AddRange(New Object() {"T0", "T1", "T2", "T4", "T5", "T6", "T7", "T8"})
        Me.refBox3.Location = New System.Drawing.Point(159, 151)
        Me.refBox3.Name = "refBox3"
        Me.refBox3.Size = New System.Drawing.Size(48, 24)
        Me.refBox3.TabIndex = 42
        Me.refBox3.Text = "T0"
        '
        'refBox2
        '
        Me.refBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.refBox2.FormattingEnabled = True
        Me.refBox2.Items.AddRange(New Object() {"T0", "T1", "T3", "T4", "T5", "T6", "T7", "T8"})
        Me.refBox2.Location = New System.Drawing.Point(159, 118)
        Me.refBox2.Name = "refBox2"
        Me.refBox2.Size = New System.Drawing.Size(48, 24)
        Me.refBox2.TabIndex = 41
        Me.refBox2.Text = "T0"
        '
        'refBox1
        '
        Me.refBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.refBox1.FormattingEnabled = True
        Me.refBox1.Items.AddRange(New Object() {"T0", "T2", "T3", "T4", "T5", "T6", "T7", "T8"})
        Me.refBox1.Location = New System.Drawing.Point(159, 86)
        Me.refBox1.Name = "refBox1"
        Me.refBox1.Size = New System.Drawing.Size(48, 24)
        Me.refBox1.TabIndex = 40
        Me.refBox1.Text = "T0"
        '
        'trigBox4
        '
        Me.trigBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trigBox4.FormattingEnabled = True
        Me.trigBox4.Items.AddRange(New Object() {"OFF", "IN1", "IN2", "EXT", "SS1", "SS2", "SSE", "BST", "LSS"})
        Me.trigBox4.Location = New System.Drawing.Point(51, 187)
        Me.trigBox4.Name = "trigBox4"
        Me.trigBox4.Size = New System.Drawing.Size(55, 24)
        Me.trigBox4.TabIndex = 39
        Me.trigBox4.Text = "OFF"
        '
        'trigBox3
        '
        Me.trigBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trigBox3.FormattingEnabled = True
        Me.trigBox3.Items.AddRange(New Object() {"OFF", "IN1", "IN2", "EXT", "SS1", "SS2", "SSE", "BST", "LSS"})
        Me.trigBox3.Location = New System.Drawing.Point(51, 151)
        Me.trigBox3.Name = "trigBox3"
        Me.trigBox3.Size = New System.Drawing.Size(55, 24)
        Me.trigBox3.TabIndex = 38
        Me.trigBox3.Text = "OFF"
        '
        'trigBox2
        '
        Me.trigBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trigBox2.FormattingEnabled = True
        Me.trigBox2.Items.AddRange(New Object() {"OFF", "IN1", "IN2", "EXT", "SS1", "SS2", "SSE", "BST", "LSS"})
        Me.trigBox2.Location = New System.Drawing.Point(51, 118)
        Me.trigBox2.Name = "trigBox2"
        Me.trigBox2.Size = New System.Drawing.Size(55, 24)
        Me.trigBox2.TabIndex = 37
        Me.trigBox2.Text = "OFF"
        '
        'trigBox1
        '
        Me.trigBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trigBox1.FormattingEnabled = True
        Me.trigBox1.Items.AddRange(New Object() {"OFF", "IN1", "IN2", "EXT", "SS1", "SS2", "SSE", "BST", "LSS"})
        Me.trigBox1.Location = New System.Drawing.Point(51, 86)
        Me.trigBox1.Name = "trigBox1"
        Me.trigBox1.Size = New System.Drawing.Size(55, 24)
        Me.trigBox1.TabIndex = 36
        Me.trigBox1.Text = "OFF"
        '
        'trigBox0
        '
        Me.trigBox0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trigBox0.FormattingEnabled = True
        Me.trigBox0.Items.AddRange(New Object() {"OFF", "IN1", "IN2", "EXT", "SS1", "SS2", "SSE", "BST", "LSS"})
        Me.trigBox0.Location = New System.Drawing.Point(51, 54)
        Me.trigBox0.Name = "trigBox0"
        Me.trigBox0.Size = New System.Drawing.Size(55, 24)
        Me.trigBox0.TabIndex = 35
        Me.trigBox0.Text = "OFF"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(567, 57)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(30, 16)
        Me.Label18.TabIndex = 34
        Me.Label18.Text = "mV"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(471, 57)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(24, 16)
        Me.Label19.TabIndex = 33
        Me.Label19.Text = "ns"
        '
        'ampBox0
        '
        Me.ampBox0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ampBox0.Location = New System.Drawing.Point(514, 54)
        Me.ampBox0.Name = "ampBox0"
        Me.ampBox0.Size = New System.Drawing.Size(53, 22)
        Me.ampBox0.TabIndex = 31
        Me.ampBox0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'widthBox0
        '
        Me.widthBox0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.widthBox0.Location = New System.Drawing.Point(406, 54)
        Me.widthBox0.Name = "widthBox0"
        Me.widthBox0.Size = New System.Drawing.Size(64, 22)
        Me.widthBox0.TabIndex = 30
        Me.widthBox0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T0
        '
        Me.T0.AutoSize = True
        Me.T0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T0.Location = New System.Drawing.Point(13, 57)
        Me.T0.Name = "T0"
        Me.T0.Size = New System.Drawing.Size(26, 16)
        Me.T0.TabIndex = 28
        Me.T0.Text = "T0"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(567, 190)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(30, 16)
        Me.Label17.TabIndex = 27
        Me.Label17.Text = "mV"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(567, 154)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(30, 16)
        Me.Label16.TabIndex = 26
        Me.Label16.Text = "mV"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(567, 118)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(30, 16)
        Me.Label15.TabIndex = 25
        Me.Label15.Text = "mV"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(567, 89)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(30, 16)
        Me.Label14.TabIndex = 24
        Me.Label14.Text = "mV"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(471, 193)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(24, 16)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "ns"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(471, 157)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(24, 16)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "ns"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(471, 124)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 16)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "ns"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(471, 89)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(24, 16)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "ns"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(365, 190)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(25, 16)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "ps"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(365, 154)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(25, 16)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "ps"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(365, 121)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(25, 16)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "ps"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(365, 89)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(25, 16)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "ps"
        '
        'ampBox4
        '
        Me.ampBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ampBox4.Location = New System.Drawing.Point(514, 190)
        Me.ampBox4.Name = "ampBox4"
        Me.ampBox4.Size = New System.Drawing.Size(53, 22)
        Me.ampBox4.TabIndex = 15
        Me.ampBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ampBox2
        '
        Me.ampBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ampBox2.Location = New System.Drawing.Point(514, 115)
        Me.ampBox2.Name = "ampBox2"
        Me.ampBox2.Size = New System.Drawing.Size(53, 22)
        Me.ampBox2.TabIndex = 13
        Me.ampBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ampBox3
        '
        Me.ampBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ampBox3.Location = New System.Drawing.Point(514, 151)
        Me.ampBox3.Name = "ampBox3"
        Me.ampBox3.Size = New System.Drawing.Size(53, 22)
        Me.ampBox3.TabIndex = 14
        Me.ampBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ampBox1
        '
        Me.ampBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ampBox1.Location = New System.Drawing.Point(514, 86)
        Me.ampBox1.Name = "ampBox1"
        Me.ampBox1.Size = New System.Drawing.Size(53, 22)
        Me.ampBox1.TabIndex = 12
        Me.ampBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'widthBox4
        '
        Me.widthBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.widthBox4.Location = New System.Drawing.Point(406, 189)
        Me.widthBox4.Name = "widthBox4"
        Me.widthBox4.Size = New System.Drawing.Size(64, 22)
        Me.widthBox4.TabIndex = 11
        Me.widthBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'widthBox3
        '
        Me.widthBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.widthBox3.Location = New System.Drawing.Point(406, 154)
        Me.widthBox3.Name = "widthBox3"
        Me.widthBox3.Size = New System.Drawing.Size(64, 22)
        Me.widthBox3.TabIndex = 10
        Me.widthBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'widthBox2
        '
        Me.widthBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.widthBox2.Location = New System.Drawing.Point(406, 118)
        Me.widthBox2.Name = "widthBox2"
        Me.widthBox2.Size = New System.Drawing.Size(64, 22)
        Me.widthBox2.TabIndex = 9
        Me.widthBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'widthBox1
        '
        Me.widthBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.widthBox1.Location = New System.Drawing.Point(406, 86)
        Me.widthBox1.Name = "widthBox1"
        Me.widthBox1.Size = New System.Drawing.Size(64, 22)
        Me.widthBox1.TabIndex = 8
        Me.widthBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'delayBox4
        '
        Me.delayBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.delayBox4.Location = New System.Drawing.Point(224, 187)
        Me.delayBox4.Name = "delayBox4"
        Me.delayBox4.Size = New System.Drawing.Size(142, 22)
        Me.delayBox4.TabIndex = 7
        Me.delayBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'delayBox3
        '
        Me.delayBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.delayBox3.Location = New System.Drawing.Point(224, 151)
        Me.delayBox3.Name = "delayBox3"
        Me.delayBox3.Size = New System.Drawing.Size(142, 22)
        Me.delayBox3.TabIndex = 6
        Me.delayBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'delayBox2
        '
        Me.delayBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.delayBox2.Location = New System.Drawing.Point(224, 118)
        Me.delayBox2.Name = "delayBox2"
        Me.delayBox2.Size = New System.Drawing.Size(142, 22)
        Me.delayBox2.TabIndex = 5
        Me.delayBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'delayBox1
        '
        Me.delayBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.delayBox1.Location = New System.Drawing.Point(224, 86)
        Me.delayBox1.Name = "delayBox1"
        Me.delayBox1.Size = New System.Drawing.Size(142, 22)
        Me.delayBox1.TabIndex = 4
        Me.delayBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T4
        '
        Me.T4.AutoSize = True
        Me.T4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T4.Location = New System.Drawing.Point(13, 190)
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(26, 16)
        Me.T4.TabIndex = 3
        Me.T4.Text = "T4"
        '
        'T3
        '
        Me.T3.AutoSize = True
        Me.T3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3.Location = New System.Drawing.Point(13, 154)
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(26, 16)
        Me.T3.TabIndex = 2
        Me.T3.Text = "T3"
        '
        'T2
        '
        Me.T2.AutoSize = True
        Me.T2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2.Location = New System.Drawing.Point(13, 121)
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(26, 16)
        Me.T2.TabIndex = 1
        Me.T2.Text = "T2"
        '
        'T1
        '
        Me.T1.AutoSize = True
        Me.T1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T1.Location = New System.Drawing.Point(13, 89)
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(26, 16)
        Me.T1.TabIndex = 0
        Me.T1.Text = "T1"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(20, 164)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(111, 16)
        Me.Label21.TabIndex = 61
        Me.Label21.Text = "Oscillator Lock"
        '
        'lockIndicator
        '
        Me.lockIndicator.Location = New System.Drawing.Point(157, 162)
        Me.lockIndicator.Name = "lockIndicator"
        Me.lockIndicator.Size = New System.Drawing.Size(20, 19)
        Me.lockIndicator.TabIndex = 60
        Me.lockIndicator.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(21, 191)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 16)
        Me.Label5.TabIndex = 59
        Me.Label5.Text = "Oscillator PLL"
        '
        'PLLindicator
        '
        Me.PLLindicator.Location = New System.Drawing.Point(157, 189)
        Me.PLLindicator.Name = "PLLindicator"
        Me.PLLindicator.Size = New System.Drawing.Size(20, 19)
        Me.PLLindicator.TabIndex = 58
        Me.PLLindicator.UseVisualStyleBackColor = True
        '
        'frequencySettings
        '
        Me.frequencySettings.Controls.Add(Me.Label5)
        Me.frequencySettings.Controls.Add(Me.PLLindicator)
        Me.frequencySettings.Controls.Add(Me.Label27)
        Me.frequencySettings.Controls.Add(Me.Label21)
        Me.frequencySettings.Controls.Add(Me.lockIndicator)
        Me.frequencySettings.Controls.Add(Me.clockRef)
        Me.frequencySettings.Controls.Add(Me.extRefBox)
        Me.frequencySettings.Controls.Add(Me.Label32)
        Me.frequencySettings.Controls.Add(Me.intBox2)
        Me.frequencySettings.Controls.Add(Me.int2Label)
        Me.frequencySettings.Controls.Add(Me.Label31)
        Me.frequencySettings.Controls.Add(Me.intBox1)
        Me.frequencySettings.Controls.Add(Me.int1Label)
        Me.frequencySettings.Controls.Add(Me.Label29)
        Me.frequencySettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frequencySettings.Location = New System.Drawing.Point(695, 79)
        Me.frequencySettings.Name = "frequencySettings"
        Me.frequencySettings.Size = New System.Drawing.Size(205, 217)
        Me.frequencySettings.TabIndex = 10
        Me.frequencySettings.TabStop = False
        Me.frequencySettings.Text = "Frequencies"
        Me.frequencySettings.Visible = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(19, 132)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(79, 16)
        Me.Label27.TabIndex = 62
        Me.Label27.Text = "Ref Clock:"
        '
        'clockRef
        '
        Me.clockRef.AutoSize = True
        Me.clockRef.Location = New System.Drawing.Point(105, 132)
        Me.clockRef.Name = "clockRef"
        Me.clockRef.Size = New System.Drawing.Size(83, 16)
        Me.clockRef.TabIndex = 8
        Me.clockRef.Text = "INTERNAL"
        '
        'extRefBox
        '
        Me.extRefBox.FormattingEnabled = True
        Me.extRefBox.Location = New System.Drawing.Point(96, 95)
        Me.extRefBox.Name = "extRefBox"
        Me.extRefBox.Size = New System.Drawing.Size(97, 24)
        Me.extRefBox.TabIndex = 7
        Me.extRefBox.Text = "MHz "
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(19, 98)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(72, 16)
        Me.Label32.TabIndex = 6
        Me.Label32.Text = "Ext Clock"
        '
        'intBox2
        '
        Me.intBox2.Location = New System.Drawing.Point(74, 59)
        Me.intBox2.Name = "intBox2"
        Me.intBox2.Size = New System.Drawing.Size(93, 22)
        Me.intBox2.TabIndex = 5
        Me.intBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'int2Label
        '
        Me.int2Label.AutoSize = True
        Me.int2Label.Location = New System.Drawing.Point(170, 62)
        Me.int2Label.Name = "int2Label"
        Me.int2Label.Size = New System.Drawing.Size(26, 16)
        Me.int2Label.TabIndex = 4
        Me.int2Label.Text = "Hz"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(19, 62)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(41, 16)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "INT2"
        '
        'intBox1
        '
        Me.intBox1.Location = New System.Drawing.Point(74, 29)
        Me.intBox1.Name = "intBox1"
        Me.intBox1.Size = New System.Drawing.Size(93, 22)
        Me.intBox1.TabIndex = 2
        Me.intBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'int1Label
        '
        Me.int1Label.AutoSize = True
        Me.int1Label.Location = New System.Drawing.Point(169, 32)
        Me.int1Label.Name = "int1Label"
        Me.int1Label.Size = New System.Drawing.Size(26, 16)
        Me.int1Label.TabIndex = 1
        Me.int1Label.Text = "Hz"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(19, 32)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(41, 16)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "INT1"
        '
        'triggerSettings
        '
        Me.triggerSettings.Controls.Add(Me.polarityBox)
        Me.triggerSettings.Controls.Add(Me.prescalerBox)
        Me.triggerSettings.Controls.Add(Me.thresholdBox)
        Me.triggerSettings.Controls.Add(Me.Label36)
        Me.triggerSettings.Controls.Add(Me.manualTrigger)
        Me.triggerSettings.Controls.Add(Me.Label35)
        Me.triggerSettings.Controls.Add(Me.Label34)
        Me.triggerSettings.Controls.Add(Me.Label33)
        Me.triggerSettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.triggerSettings.Location = New System.Drawing.Point(695, 302)
        Me.triggerSettings.Name = "triggerSettings"
        Me.triggerSettings.Size = New System.Drawing.Size(202, 172)
        Me.triggerSettings.TabIndex = 11
        Me.triggerSettings.TabStop = False
        Me.triggerSettings.Text = "Trigger Setting"
        Me.triggerSettings.Visible = False
        '
        'polarityBox
        '
        Me.polarityBox.FormattingEnabled = True
        Me.polarityBox.Items.AddRange(New Object() {"RISING", "FALLING"})
        Me.polarityBox.Location = New System.Drawing.Point(98, 56)
        Me.polarityBox.Name = "polarityBox"
        Me.polarityBox.Size = New System.Drawing.Size(96, 24)
        Me.polarityBox.TabIndex = 8
        '
        'prescalerBox
        '
        Me.prescalerBox.Location = New System.Drawing.Point(99, 90)
        Me.prescalerBox.Name = "prescalerBox"
        Me.prescalerBox.Size = New System.Drawing.Size(93, 22)
        Me.prescalerBox.TabIndex = 7
        Me.prescalerBox.Text = "1"
        Me.prescalerBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'thresholdBox
        '
        Me.thresholdBox.Location = New System.Drawing.Point(99, 26)
        Me.thresholdBox.Name = "thresholdBox"
        Me.thresholdBox.Size = New System.Drawing.Size(61, 22)
        Me.thresholdBox.TabIndex = 5
        Me.thresholdBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.thresholdBox.WordWrap = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(164, 29)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(30, 16)
        Me.Label36.TabIndex = 4
        Me.Label36.Text = "mV"
        '
        'manualTrigger
        '
        Me.manualTrigger.Location = New System.Drawing.Point(19, 119)
        Me.manualTrigger.Name = "manualTrigger"
        Me.manualTrigger.Size = New System.Drawing.Size(172, 37)
        Me.manualTrigger.TabIndex = 3
        Me.manualTrigger.Text = "LSS Trigger "
        Me.manualTrigger.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(18, 93)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(75, 16)
        Me.Label35.TabIndex = 2
        Me.Label35.Text = "Prescaler"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(18, 59)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(61, 16)
        Me.Label34.TabIndex = 1
        Me.Label34.Text = "Polarity"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(17, 28)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(78, 16)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "Threshold"
        '
        'burstSetting
        '
        Me.burstSetting.Controls.Add(Me.Label41)
        Me.burstSetting.Controls.Add(Me.burstPulsesBox)
        Me.burstSetting.Controls.Add(Me.burstPeriodBox)
        Me.burstSetting.Controls.Add(Me.Label40)
        Me.burstSetting.Controls.Add(Me.Label39)
        Me.burstSetting.Controls.Add(Me.burstTrigBox)
        Me.burstSetting.Controls.Add(Me.Label38)
        Me.burstSetting.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.burstSetting.Location = New System.Drawing.Point(22, 490)
        Me.burstSetting.Name = "burstSetting"
        Me.burstSetting.Size = New System.Drawing.Size(571, 59)
        Me.burstSetting.TabIndex = 12
        Me.burstSetting.TabStop = False
        Me.burstSetting.Text = "Burst Setting"
        Me.burstSetting.Visible = False
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(383, 28)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(24, 16)
        Me.Label41.TabIndex = 6
        Me.Label41.Text = "ns"
        '
        'burstPulsesBox
        '
        Me.burstPulsesBox.Location = New System.Drawing.Point(508, 25)
        Me.burstPulsesBox.Name = "burstPulsesBox"
        Me.burstPulsesBox.Size = New System.Drawing.Size(53, 22)
        Me.burstPulsesBox.TabIndex = 5
        Me.burstPulsesBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'burstPeriodBox
        '
        Me.burstPeriodBox.Location = New System.Drawing.Point(288, 25)
        Me.burstPeriodBox.Name = "burstPeriodBox"
        Me.burstPeriodBox.Size = New System.Drawing.Size(92, 22)
        Me.burstPeriodBox.TabIndex = 4
        Me.burstPeriodBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(450, 27)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(55, 16)
        Me.Label40.TabIndex = 3
        Me.Label40.Text = "Pulses"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(234, 27)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(54, 16)
        Me.Label39.TabIndex = 2
        Me.Label39.Text = "Period"
        '
        'burstTrigBox
        '
        Me.burstTrigBox.FormattingEnabled = True
        Me.burstTrigBox.Items.AddRange(New Object() {"OFF", "IN1", "IN2", "EXT", "LSS"})
        Me.burstTrigBox.Location = New System.Drawing.Point(86, 25)
        Me.burstTrigBox.Name = "burstTrigBox"
        Me.burstTrigBox.Size = New System.Drawing.Size(101, 24)
        Me.burstTrigBox.TabIndex = 1
        Me.burstTrigBox.Text = "OFF"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(25, 28)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(59, 16)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "Trigger"
        '
        'gateSetting
        '
        Me.gateSetting.Controls.Add(Me.gateModeBox)
        Me.gateSetting.Controls.Add(Me.Label37)
        Me.gateSetting.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gateSetting.Location = New System.Drawing.Point(631, 490)
        Me.gateSetting.Name = "gateSetting"
        Me.gateSetting.Size = New System.Drawing.Size(263, 62)
        Me.gateSetting.TabIndex = 13
        Me.gateSetting.TabStop = False
        Me.gateSetting.Text = "Gate Setting"
        Me.gateSetting.Visible = False
        '
        'gateModeBox
        '
        Me.gateModeBox.FormattingEnabled = True
        Me.gateModeBox.Items.AddRange(New Object() {"OFF", "GLOBAL", "CHANNEL"})
        Me.gateModeBox.Location = New System.Drawing.Point(129, 22)
        Me.gateModeBox.Name = "gateModeBox"
        Me.gateModeBox.Size = New System.Drawing.Size(119, 24)
        Me.gateModeBox.TabIndex = 1
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(35, 26)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(84, 16)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "Gate Mode"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(76, 289)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(712, 23)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 15
        Me.ProgressBar1.Visible = False
        '
        'DUTWinsock1
        '
        Me.DUTWinsock1.Enabled = True
        Me.DUTWinsock1.Location = New System.Drawing.Point(431, 68)
        Me.DUTWinsock1.Name = "DUTWinsock1"
        Me.DUTWinsock1.OcxState = CType(resources.GetObject("DUTWinsock1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.DUTWinsock1.Size = New System.Drawing.Size(28, 28)
        Me.DUTWinsock1.TabIndex = 16
        '
        'autoRefresh
        '
        Me.autoRefresh.AutoSize = True
        Me.autoRefresh.Enabled = False
        Me.autoRefresh.Location = New System.Drawing.Point(815, 35)
        Me.autoRefresh.Name = "autoRefresh"
        Me.autoRefresh.Size = New System.Drawing.Size(88, 17)
        Me.autoRefresh.TabIndex = 17
        Me.autoRefresh.Text = "Auto Refresh"
        Me.autoRefresh.UseVisualStyleBackColor = True
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'loadingNote
        '
        Me.loadingNote.AutoSize = True
        Me.loadingNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.loadingNote.Location = New System.Drawing.Point(249, 261)
        Me.loadingNote.Name = "loadingNote"
        Me.loadingNote.Size = New System.Drawing.Size(328, 24)
        Me.loadingNote.TabIndex = 108
        Me.loadingNote.Text = "Loading Current Device Settings..."
        Me.loadingNote.Visible = False
        '
        'dummyCombo
        '
        Me.dummyCombo.Enabled = False
        Me.dummyCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dummyCombo.FormattingEnabled = True
        Me.dummyCombo.Location = New System.Drawing.Point(97, 31)
        Me.dummyCombo.Name = "dummyCombo"
        Me.dummyCombo.Size = New System.Drawing.Size(410, 24)
        Me.dummyCombo.TabIndex = 109
        Me.dummyCombo.Text = "Searching for connected devices..."
        Me.dummyCombo.Visible = False
        '
        'mainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(916, 561)
        Me.Controls.Add(Me.dummyCombo)
        Me.Controls.Add(Me.loadingNote)
        Me.Controls.Add(Me.autoRefresh)
        Me.Controls.Add(Me.DUTWinsock1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.gateSetting)
        Me.Controls.Add(Me.burstSetting)
        Me.Controls.Add(Me.triggerSettings)
        Me.Controls.Add(Me.frequencySettings)
        Me.Controls.Add(Me.pulseOutputs)
        Me.Controls.Add(Me.refreshDisplay)
        Me.Controls.Add(Me.searchBttn)
        Me.Controls.Add(Me.connectBttn)
        Me.Controls.Add(Me.deviceList)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "mainForm"
        Me.Text = "No Device Connected"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.DUTWinsock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pulseOutputs.ResumeLayout(False)
        Me.pulseOutputs.PerformLayout()
        Me.frequencySettings.ResumeLayout(False)
        Me.frequencySettings.PerformLayout()
        Me.triggerSettings.ResumeLayout(False)
        Me.triggerSettings.PerformLayout()
        Me.burstSetting.ResumeLayout(False)
        Me.burstSetting.PerformLayout()
        Me.gateSetting.ResumeLayout(False)
        Me.gateSetting.PerformLayout()
        CType(Me.DUTWinsock1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
