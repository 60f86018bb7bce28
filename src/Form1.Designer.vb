<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConnectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPvParameters = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PulsesPerRev = New System.Windows.Forms.NumericUpDown()
        Me.PvMapSwitch = New System.Windows.Forms.CheckBox()
        Me.ButtonTestPvOpen = New System.Windows.Forms.Button()
        Me.ButtonTestPvClose = New System.Windows.Forms.Button()
        Me.PowerUpTest = New System.Windows.Forms.CheckBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Deviation = New System.Windows.Forms.NumericUpDown()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.PvOpenPosition = New System.Windows.Forms.NumericUpDown()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.PvClosePosition = New System.Windows.Forms.NumericUpDown()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.PvMap = New System.Windows.Forms.NumericUpDown()
        Me.Pv2Group = New System.Windows.Forms.GroupBox()
        Me.PvAnglePoint8Map2 = New System.Windows.Forms.NumericUpDown()
        Me.PvAnglePoint7Map2 = New System.Windows.Forms.NumericUpDown()
        Me.PvAnglePoint6Map2 = New System.Windows.Forms.NumericUpDown()
        Me.PvAnglePoint5Map2 = New System.Windows.Forms.NumericUpDown()
        Me.PvAnglePoint4Map2 = New System.Windows.Forms.NumericUpDown()
        Me.PvAnglePoint3Map2 = New System.Windows.Forms.NumericUpDown()
        Me.PvAnglePoint2Map2 = New System.Windows.Forms.NumericUpDown()
        Me.NrPvPoints2 = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PvRpmPoint6Map2 = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PvRpmPoint1Map2 = New System.Windows.Forms.NumericUpDown()
        Me.PvRpmPoint2Map2 = New System.Windows.Forms.NumericUpDown()
        Me.PvRpmPoint3Map2 = New System.Windows.Forms.NumericUpDown()
        Me.PvRpmPoint4Map2 = New System.Windows.Forms.NumericUpDown()
        Me.PvAnglePoint1Map2 = New System.Windows.Forms.NumericUpDown()
        Me.PvRpmPoint5Map2 = New System.Windows.Forms.NumericUpDown()
        Me.PvRpmPoint7Map2 = New System.Windows.Forms.NumericUpDown()
        Me.PvRpmPoint8Map2 = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Pv1Group = New System.Windows.Forms.GroupBox()
        Me.PvAnglePoint8Map1 = New System.Windows.Forms.NumericUpDown()
        Me.PvAnglePoint7Map1 = New System.Windows.Forms.NumericUpDown()
        Me.PvAnglePoint6Map1 = New System.Windows.Forms.NumericUpDown()
        Me.PvAnglePoint5Map1 = New System.Windows.Forms.NumericUpDown()
        Me.PvAnglePoint4Map1 = New System.Windows.Forms.NumericUpDown()
        Me.PvAnglePoint3Map1 = New System.Windows.Forms.NumericUpDown()
        Me.PvAnglePoint2Map1 = New System.Windows.Forms.NumericUpDown()
        Me.NrPvPoints1 = New System.Windows.Forms.NumericUpDown()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.PvRpmPoint6Map1 = New System.Windows.Forms.NumericUpDown()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.PvRpmPoint1Map1 = New System.Windows.Forms.NumericUpDown()
        Me.PvRpmPoint2Map1 = New System.Windows.Forms.NumericUpDown()
        Me.PvRpmPoint3Map1 = New System.Windows.Forms.NumericUpDown()
        Me.PvRpmPoint4Map1 = New System.Windows.Forms.NumericUpDown()
        Me.PvAnglePoint1Map1 = New System.Windows.Forms.NumericUpDown()
        Me.PvRpmPoint5Map1 = New System.Windows.Forms.NumericUpDown()
        Me.PvRpmPoint7Map1 = New System.Windows.Forms.NumericUpDown()
        Me.PvRpmPoint8Map1 = New System.Windows.Forms.NumericUpDown()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TextBoxFTconnect = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBoxAVRconnect = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TextBoxSoftwareVer = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ButtonProgram = New System.Windows.Forms.Button()
        Me.LabelProgram = New System.Windows.Forms.Label()
        Me.LabelRead = New System.Windows.Forms.Label()
        Me.ButtonRead = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ProgressBar = New System.Windows.Forms.ProgressBar()
        Me.AutomaticRead = New System.Windows.Forms.CheckBox()
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPvParameters.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PulsesPerRev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deviation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PvOpenPosition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PvClosePosition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PvMap, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pv2Group.SuspendLayout()
        CType(Me.PvAnglePoint8Map2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PvAnglePoint7Map2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PvAnglePoint6Map2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PvAnglePoint5Map2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PvAnglePoint4Map2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PvAnglePoint3Map2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PvAnglePoint2Map2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NrPvPoints2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PvRpmPoint6Map2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PvRpmPoint1Map2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PvRpmPoint2Map2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PvRpmPoint3Map2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PvRpmPoint4Map2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PvAnglePoint1Map2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PvRpmPoint5Map2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PvRpmPoint7Map2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PvRpmPoint8Map2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pv1Group.SuspendLayout()
        CType(Me.PvAnglePoint8Map1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PvAnglePoint7Map1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PvAnglePoint6Map1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PvAnglePoint5Map1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PvAnglePoint4Map1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PvAnglePoint3Map1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PvAnglePoint2Map1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NrPvPoints1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PvRpmPoint6Map1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PvRpmPoint1Map1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PvRpmPoint2Map1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PvRpmPoint3Map1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PvRpmPoint4Map1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PvAnglePoint1Map1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PvRpmPoint5Map1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PvRpmPoint7Map1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PvRpmPoint8Map1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ConnectToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(715, 24)
        Me.MenuStrip1.TabIndex = 37
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem1})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'SaveToolStripMenuItem1
        '
        Me.SaveToolStripMenuItem1.Name = "SaveToolStripMenuItem1"
        Me.SaveToolStripMenuItem1.Size = New System.Drawing.Size(113, 22)
        Me.SaveToolStripMenuItem1.Text = "Save As"
        '
        'ConnectToolStripMenuItem
        '
        Me.ConnectToolStripMenuItem.AccessibleName = "Monitor"
        Me.ConnectToolStripMenuItem.Name = "ConnectToolStripMenuItem"
        Me.ConnectToolStripMenuItem.Size = New System.Drawing.Size(55, 20)
        Me.ConnectToolStripMenuItem.Text = "Monitor"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPvParameters)
        Me.TabControl1.Enabled = False
        Me.TabControl1.Location = New System.Drawing.Point(12, 112)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(690, 331)
        Me.TabControl1.TabIndex = 45
        '
        'TabPvParameters
        '
        Me.TabPvParameters.Controls.Add(Me.GroupBox1)
        Me.TabPvParameters.Controls.Add(Me.Pv2Group)
        Me.TabPvParameters.Controls.Add(Me.Pv1Group)
        Me.TabPvParameters.Location = New System.Drawing.Point(4, 22)
        Me.TabPvParameters.Name = "TabPvParameters"
        Me.TabPvParameters.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPvParameters.Size = New System.Drawing.Size(682, 305)
        Me.TabPvParameters.TabIndex = 1
        Me.TabPvParameters.Text = "PV Parameters"
        Me.TabPvParameters.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.PulsesPerRev)
        Me.GroupBox1.Controls.Add(Me.PvMapSwitch)
        Me.GroupBox1.Controls.Add(Me.ButtonTestPvOpen)
        Me.GroupBox1.Controls.Add(Me.ButtonTestPvClose)
        Me.GroupBox1.Controls.Add(Me.PowerUpTest)
        Me.GroupBox1.Controls.Add(Me.Label93)
        Me.GroupBox1.Controls.Add(Me.Deviation)
        Me.GroupBox1.Controls.Add(Me.Label92)
        Me.GroupBox1.Controls.Add(Me.PvOpenPosition)
        Me.GroupBox1.Controls.Add(Me.Label91)
        Me.GroupBox1.Controls.Add(Me.PvClosePosition)
        Me.GroupBox1.Controls.Add(Me.Label90)
        Me.GroupBox1.Controls.Add(Me.PvMap)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 200)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(670, 98)
        Me.GroupBox1.TabIndex = 136
        Me.GroupBox1.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12.Location = New System.Drawing.Point(234, 18)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(93, 13)
        Me.Label12.TabIndex = 174
        Me.Label12.Text = "Pulses per Rev"
        '
        'PulsesPerRev
        '
        Me.PulsesPerRev.Location = New System.Drawing.Point(173, 16)
        Me.PulsesPerRev.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.PulsesPerRev.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.PulsesPerRev.Name = "PulsesPerRev"
        Me.PulsesPerRev.Size = New System.Drawing.Size(55, 20)
        Me.PulsesPerRev.TabIndex = 173
        Me.PulsesPerRev.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PulsesPerRev.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'PvMapSwitch
        '
        Me.PvMapSwitch.AutoSize = True
        Me.PvMapSwitch.Checked = True
        Me.PvMapSwitch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PvMapSwitch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.PvMapSwitch.Location = New System.Drawing.Point(28, 43)
        Me.PvMapSwitch.Name = "PvMapSwitch"
        Me.PvMapSwitch.Size = New System.Drawing.Size(112, 17)
        Me.PvMapSwitch.TabIndex = 171
        Me.PvMapSwitch.Text = "PV Map Switch"
        Me.PvMapSwitch.UseVisualStyleBackColor = True
        '
        'ButtonTestPvOpen
        '
        Me.ButtonTestPvOpen.Location = New System.Drawing.Point(509, 68)
        Me.ButtonTestPvOpen.Name = "ButtonTestPvOpen"
        Me.ButtonTestPvOpen.Size = New System.Drawing.Size(65, 20)
        Me.ButtonTestPvOpen.TabIndex = 172
        Me.ButtonTestPvOpen.Text = "Test Open"
        Me.ButtonTestPvOpen.UseVisualStyleBackColor = True
        '
        'ButtonTestPvClose
        '
        Me.ButtonTestPvClose.Location = New System.Drawing.Point(510, 42)
        Me.ButtonTestPvClose.Name = "ButtonTestPvClose"
        Me.ButtonTestPvClose.Size = New System.Drawing.Size(65, 20)
        Me.ButtonTestPvClose.TabIndex = 171
        Me.ButtonTestPvClose.Text = "Test Close"
        Me.ButtonTestPvClose.UseVisualStyleBackColor = True
        '
        'PowerUpTest
        '
        Me.PowerUpTest.AutoSize = True
        Me.PowerUpTest.Checked = True
        Me.PowerUpTest.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PowerUpTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.PowerUpTest.Location = New System.Drawing.Point(28, 69)
        Me.PowerUpTest.Name = "PowerUpTest"
        Me.PowerUpTest.Size = New System.Drawing.Size(108, 17)
        Me.PowerUpTest.TabIndex = 170
        Me.PowerUpTest.Text = "Power-up Test"
        Me.PowerUpTest.UseVisualStyleBackColor = True
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label93.Location = New System.Drawing.Point(234, 70)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(76, 13)
        Me.Label93.TabIndex = 169
        Me.Label93.Text = "Deviation +-"
        '
        'Deviation
        '
        Me.Deviation.Location = New System.Drawing.Point(173, 68)
        Me.Deviation.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Deviation.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.Deviation.Name = "Deviation"
        Me.Deviation.Size = New System.Drawing.Size(55, 20)
        Me.Deviation.TabIndex = 168
        Me.Deviation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Deviation.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label92.Location = New System.Drawing.Point(417, 70)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(86, 13)
        Me.Label92.TabIndex = 167
        Me.Label92.Text = "Open Position"
        '
        'PvOpenPosition
        '
        Me.PvOpenPosition.Location = New System.Drawing.Point(356, 68)
        Me.PvOpenPosition.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.PvOpenPosition.Name = "PvOpenPosition"
        Me.PvOpenPosition.Size = New System.Drawing.Size(55, 20)
        Me.PvOpenPosition.TabIndex = 166
        Me.PvOpenPosition.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PvOpenPosition.Value = New Decimal(New Integer() {512, 0, 0, 0})
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label91.Location = New System.Drawing.Point(417, 44)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(87, 13)
        Me.Label91.TabIndex = 165
        Me.Label91.Text = "Close Position"
        '
        'PvClosePosition
        '
        Me.PvClosePosition.Location = New System.Drawing.Point(356, 42)
        Me.PvClosePosition.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.PvClosePosition.Name = "PvClosePosition"
        Me.PvClosePosition.Size = New System.Drawing.Size(55, 20)
        Me.PvClosePosition.TabIndex = 164
        Me.PvClosePosition.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PvClosePosition.Value = New Decimal(New Integer() {240, 0, 0, 0})
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label90.Location = New System.Drawing.Point(234, 44)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(91, 13)
        Me.Label90.TabIndex = 163
        Me.Label90.Text = "Select PV Map"
        '
        'PvMap
        '
        Me.PvMap.Location = New System.Drawing.Point(173, 42)
        Me.PvMap.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.PvMap.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.PvMap.Name = "PvMap"
        Me.PvMap.Size = New System.Drawing.Size(55, 20)
        Me.PvMap.TabIndex = 162
        Me.PvMap.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PvMap.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Pv2Group
        '
        Me.Pv2Group.Controls.Add(Me.PvAnglePoint8Map2)
        Me.Pv2Group.Controls.Add(Me.PvAnglePoint7Map2)
        Me.Pv2Group.Controls.Add(Me.PvAnglePoint6Map2)
        Me.Pv2Group.Controls.Add(Me.PvAnglePoint5Map2)
        Me.Pv2Group.Controls.Add(Me.PvAnglePoint4Map2)
        Me.Pv2Group.Controls.Add(Me.PvAnglePoint3Map2)
        Me.Pv2Group.Controls.Add(Me.PvAnglePoint2Map2)
        Me.Pv2Group.Controls.Add(Me.NrPvPoints2)
        Me.Pv2Group.Controls.Add(Me.Label1)
        Me.Pv2Group.Controls.Add(Me.PvRpmPoint6Map2)
        Me.Pv2Group.Controls.Add(Me.Label2)
        Me.Pv2Group.Controls.Add(Me.Label3)
        Me.Pv2Group.Controls.Add(Me.PvRpmPoint1Map2)
        Me.Pv2Group.Controls.Add(Me.PvRpmPoint2Map2)
        Me.Pv2Group.Controls.Add(Me.PvRpmPoint3Map2)
        Me.Pv2Group.Controls.Add(Me.PvRpmPoint4Map2)
        Me.Pv2Group.Controls.Add(Me.PvAnglePoint1Map2)
        Me.Pv2Group.Controls.Add(Me.PvRpmPoint5Map2)
        Me.Pv2Group.Controls.Add(Me.PvRpmPoint7Map2)
        Me.Pv2Group.Controls.Add(Me.PvRpmPoint8Map2)
        Me.Pv2Group.Controls.Add(Me.Label4)
        Me.Pv2Group.Controls.Add(Me.Label5)
        Me.Pv2Group.Controls.Add(Me.Label6)
        Me.Pv2Group.Controls.Add(Me.Label7)
        Me.Pv2Group.Controls.Add(Me.Label8)
        Me.Pv2Group.Controls.Add(Me.Label9)
        Me.Pv2Group.Controls.Add(Me.Label10)
        Me.Pv2Group.Controls.Add(Me.Label11)
        Me.Pv2Group.Location = New System.Drawing.Point(6, 104)
        Me.Pv2Group.Name = "Pv2Group"
        Me.Pv2Group.Size = New System.Drawing.Size(670, 90)
        Me.Pv2Group.TabIndex = 134
        Me.Pv2Group.TabStop = False
        Me.Pv2Group.Text = "PV Map #2"
        '
        'PvAnglePoint8Map2
        '
        Me.PvAnglePoint8Map2.Location = New System.Drawing.Point(539, 58)
        Me.PvAnglePoint8Map2.Name = "PvAnglePoint8Map2"
        Me.PvAnglePoint8Map2.Size = New System.Drawing.Size(55, 20)
        Me.PvAnglePoint8Map2.TabIndex = 133
        Me.PvAnglePoint8Map2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PvAnglePoint8Map2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'PvAnglePoint7Map2
        '
        Me.PvAnglePoint7Map2.Location = New System.Drawing.Point(478, 58)
        Me.PvAnglePoint7Map2.Name = "PvAnglePoint7Map2"
        Me.PvAnglePoint7Map2.Size = New System.Drawing.Size(55, 20)
        Me.PvAnglePoint7Map2.TabIndex = 132
        Me.PvAnglePoint7Map2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PvAnglePoint7Map2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'PvAnglePoint6Map2
        '
        Me.PvAnglePoint6Map2.Location = New System.Drawing.Point(417, 58)
        Me.PvAnglePoint6Map2.Name = "PvAnglePoint6Map2"
        Me.PvAnglePoint6Map2.Size = New System.Drawing.Size(55, 20)
        Me.PvAnglePoint6Map2.TabIndex = 131
        Me.PvAnglePoint6Map2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PvAnglePoint6Map2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'PvAnglePoint5Map2
        '
        Me.PvAnglePoint5Map2.Location = New System.Drawing.Point(356, 58)
        Me.PvAnglePoint5Map2.Name = "PvAnglePoint5Map2"
        Me.PvAnglePoint5Map2.Size = New System.Drawing.Size(55, 20)
        Me.PvAnglePoint5Map2.TabIndex = 130
        Me.PvAnglePoint5Map2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PvAnglePoint4Map2
        '
        Me.PvAnglePoint4Map2.Location = New System.Drawing.Point(295, 58)
        Me.PvAnglePoint4Map2.Name = "PvAnglePoint4Map2"
        Me.PvAnglePoint4Map2.Size = New System.Drawing.Size(55, 20)
        Me.PvAnglePoint4Map2.TabIndex = 129
        Me.PvAnglePoint4Map2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PvAnglePoint3Map2
        '
        Me.PvAnglePoint3Map2.Location = New System.Drawing.Point(234, 58)
        Me.PvAnglePoint3Map2.Name = "PvAnglePoint3Map2"
        Me.PvAnglePoint3Map2.Size = New System.Drawing.Size(55, 20)
        Me.PvAnglePoint3Map2.TabIndex = 128
        Me.PvAnglePoint3Map2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PvAnglePoint2Map2
        '
        Me.PvAnglePoint2Map2.Location = New System.Drawing.Point(173, 58)
        Me.PvAnglePoint2Map2.Name = "PvAnglePoint2Map2"
        Me.PvAnglePoint2Map2.Size = New System.Drawing.Size(55, 20)
        Me.PvAnglePoint2Map2.TabIndex = 127
        Me.PvAnglePoint2Map2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NrPvPoints2
        '
        Me.NrPvPoints2.Location = New System.Drawing.Point(28, 58)
        Me.NrPvPoints2.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.NrPvPoints2.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NrPvPoints2.Name = "NrPvPoints2"
        Me.NrPvPoints2.Size = New System.Drawing.Size(55, 20)
        Me.NrPvPoints2.TabIndex = 72
        Me.NrPvPoints2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NrPvPoints2.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(25, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 73
        Me.Label1.Text = "Nr. of Points"
        '
        'PvRpmPoint6Map2
        '
        Me.PvRpmPoint6Map2.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.PvRpmPoint6Map2.Location = New System.Drawing.Point(417, 32)
        Me.PvRpmPoint6Map2.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.PvRpmPoint6Map2.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.PvRpmPoint6Map2.Name = "PvRpmPoint6Map2"
        Me.PvRpmPoint6Map2.Size = New System.Drawing.Size(55, 20)
        Me.PvRpmPoint6Map2.TabIndex = 111
        Me.PvRpmPoint6Map2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PvRpmPoint6Map2.Value = New Decimal(New Integer() {7000, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(600, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 104
        Me.Label2.Text = "RPM"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(600, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(16, 13)
        Me.Label3.TabIndex = 105
        Me.Label3.Text = "%"
        '
        'PvRpmPoint1Map2
        '
        Me.PvRpmPoint1Map2.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.PvRpmPoint1Map2.Location = New System.Drawing.Point(112, 32)
        Me.PvRpmPoint1Map2.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.PvRpmPoint1Map2.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.PvRpmPoint1Map2.Name = "PvRpmPoint1Map2"
        Me.PvRpmPoint1Map2.Size = New System.Drawing.Size(55, 20)
        Me.PvRpmPoint1Map2.TabIndex = 106
        Me.PvRpmPoint1Map2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PvRpmPoint1Map2.Value = New Decimal(New Integer() {500, 0, 0, 0})
        '
        'PvRpmPoint2Map2
        '
        Me.PvRpmPoint2Map2.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.PvRpmPoint2Map2.Location = New System.Drawing.Point(173, 32)
        Me.PvRpmPoint2Map2.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.PvRpmPoint2Map2.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.PvRpmPoint2Map2.Name = "PvRpmPoint2Map2"
        Me.PvRpmPoint2Map2.Size = New System.Drawing.Size(55, 20)
        Me.PvRpmPoint2Map2.TabIndex = 107
        Me.PvRpmPoint2Map2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PvRpmPoint2Map2.Value = New Decimal(New Integer() {1500, 0, 0, 0})
        '
        'PvRpmPoint3Map2
        '
        Me.PvRpmPoint3Map2.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.PvRpmPoint3Map2.Location = New System.Drawing.Point(234, 32)
        Me.PvRpmPoint3Map2.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.PvRpmPoint3Map2.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.PvRpmPoint3Map2.Name = "PvRpmPoint3Map2"
        Me.PvRpmPoint3Map2.Size = New System.Drawing.Size(55, 20)
        Me.PvRpmPoint3Map2.TabIndex = 108
        Me.PvRpmPoint3Map2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PvRpmPoint3Map2.Value = New Decimal(New Integer() {3000, 0, 0, 0})
        '
        'PvRpmPoint4Map2
        '
        Me.PvRpmPoint4Map2.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.PvRpmPoint4Map2.Location = New System.Drawing.Point(295, 32)
        Me.PvRpmPoint4Map2.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.PvRpmPoint4Map2.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.PvRpmPoint4Map2.Name = "PvRpmPoint4Map2"
        Me.PvRpmPoint4Map2.Size = New System.Drawing.Size(55, 20)
        Me.PvRpmPoint4Map2.TabIndex = 109
        Me.PvRpmPoint4Map2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PvRpmPoint4Map2.Value = New Decimal(New Integer() {4000, 0, 0, 0})
        '
        'PvAnglePoint1Map2
        '
        Me.PvAnglePoint1Map2.Location = New System.Drawing.Point(112, 58)
        Me.PvAnglePoint1Map2.Name = "PvAnglePoint1Map2"
        Me.PvAnglePoint1Map2.Size = New System.Drawing.Size(55, 20)
        Me.PvAnglePoint1Map2.TabIndex = 126
        Me.PvAnglePoint1Map2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PvRpmPoint5Map2
        '
        Me.PvRpmPoint5Map2.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.PvRpmPoint5Map2.Location = New System.Drawing.Point(356, 32)
        Me.PvRpmPoint5Map2.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.PvRpmPoint5Map2.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.PvRpmPoint5Map2.Name = "PvRpmPoint5Map2"
        Me.PvRpmPoint5Map2.Size = New System.Drawing.Size(55, 20)
        Me.PvRpmPoint5Map2.TabIndex = 110
        Me.PvRpmPoint5Map2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PvRpmPoint5Map2.Value = New Decimal(New Integer() {5000, 0, 0, 0})
        '
        'PvRpmPoint7Map2
        '
        Me.PvRpmPoint7Map2.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.PvRpmPoint7Map2.Location = New System.Drawing.Point(478, 32)
        Me.PvRpmPoint7Map2.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.PvRpmPoint7Map2.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.PvRpmPoint7Map2.Name = "PvRpmPoint7Map2"
        Me.PvRpmPoint7Map2.Size = New System.Drawing.Size(55, 20)
        Me.PvRpmPoint7Map2.TabIndex = 112
        Me.PvRpmPoint7Map2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PvRpmPoint7Map2.Value = New Decimal(New Integer() {8000, 0, 0, 0})
        '
        'PvRpmPoint8Map2
        '
        Me.PvRpmPoint8Map2.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.PvRpmPoint8Map2.Location = New System.Drawing.Point(539, 32)
        Me.PvRpmPoint8Map2.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.PvRpmPoint8Map2.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.PvRpmPoint8Map2.Name = "PvRpmPoint8Map2"
        Me.PvRpmPoint8Map2.Size = New System.Drawing.Size(55, 20)
        Me.PvRpmPoint8Map2.TabIndex = 113
        Me.PvRpmPoint8Map2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PvRpmPoint8Map2.Value = New Decimal(New Integer() {9000, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(536, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 13)
        Me.Label4.TabIndex = 123
        Me.Label4.Text = "Point 8"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(475, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 13)
        Me.Label5.TabIndex = 122
        Me.Label5.Text = "Point 7"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(414, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 13)
        Me.Label6.TabIndex = 121
        Me.Label6.Text = "Point 6"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(109, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 13)
        Me.Label7.TabIndex = 116
        Me.Label7.Text = "Point 1"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(353, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 13)
        Me.Label8.TabIndex = 120
        Me.Label8.Text = "Point 5"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(170, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 13)
        Me.Label9.TabIndex = 117
        Me.Label9.Text = "Point 2"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(292, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 13)
        Me.Label10.TabIndex = 119
        Me.Label10.Text = "Point 4"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(231, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 13)
        Me.Label11.TabIndex = 118
        Me.Label11.Text = "Point 3"
        '
        'Pv1Group
        '
        Me.Pv1Group.Controls.Add(Me.PvAnglePoint8Map1)
        Me.Pv1Group.Controls.Add(Me.PvAnglePoint7Map1)
        Me.Pv1Group.Controls.Add(Me.PvAnglePoint6Map1)
        Me.Pv1Group.Controls.Add(Me.PvAnglePoint5Map1)
        Me.Pv1Group.Controls.Add(Me.PvAnglePoint4Map1)
        Me.Pv1Group.Controls.Add(Me.PvAnglePoint3Map1)
        Me.Pv1Group.Controls.Add(Me.PvAnglePoint2Map1)
        Me.Pv1Group.Controls.Add(Me.NrPvPoints1)
        Me.Pv1Group.Controls.Add(Me.Label40)
        Me.Pv1Group.Controls.Add(Me.PvRpmPoint6Map1)
        Me.Pv1Group.Controls.Add(Me.Label41)
        Me.Pv1Group.Controls.Add(Me.Label42)
        Me.Pv1Group.Controls.Add(Me.PvRpmPoint1Map1)
        Me.Pv1Group.Controls.Add(Me.PvRpmPoint2Map1)
        Me.Pv1Group.Controls.Add(Me.PvRpmPoint3Map1)
        Me.Pv1Group.Controls.Add(Me.PvRpmPoint4Map1)
        Me.Pv1Group.Controls.Add(Me.PvAnglePoint1Map1)
        Me.Pv1Group.Controls.Add(Me.PvRpmPoint5Map1)
        Me.Pv1Group.Controls.Add(Me.PvRpmPoint7Map1)
        Me.Pv1Group.Controls.Add(Me.PvRpmPoint8Map1)
        Me.Pv1Group.Controls.Add(Me.Label45)
        Me.Pv1Group.Controls.Add(Me.Label46)
        Me.Pv1Group.Controls.Add(Me.Label47)
        Me.Pv1Group.Controls.Add(Me.Label48)
        Me.Pv1Group.Controls.Add(Me.Label49)
        Me.Pv1Group.Controls.Add(Me.Label50)
        Me.Pv1Group.Controls.Add(Me.Label51)
        Me.Pv1Group.Controls.Add(Me.Label52)
        Me.Pv1Group.Location = New System.Drawing.Point(6, 6)
        Me.Pv1Group.Name = "Pv1Group"
        Me.Pv1Group.Size = New System.Drawing.Size(670, 90)
        Me.Pv1Group.TabIndex = 49
        Me.Pv1Group.TabStop = False
        Me.Pv1Group.Text = "PV Map #1"
        '
        'PvAnglePoint8Map1
        '
        Me.PvAnglePoint8Map1.Location = New System.Drawing.Point(539, 58)
        Me.PvAnglePoint8Map1.Name = "PvAnglePoint8Map1"
        Me.PvAnglePoint8Map1.Size = New System.Drawing.Size(55, 20)
        Me.PvAnglePoint8Map1.TabIndex = 133
        Me.PvAnglePoint8Map1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PvAnglePoint8Map1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'PvAnglePoint7Map1
        '
        Me.PvAnglePoint7Map1.Location = New System.Drawing.Point(478, 58)
        Me.PvAnglePoint7Map1.Name = "PvAnglePoint7Map1"
        Me.PvAnglePoint7Map1.Size = New System.Drawing.Size(55, 20)
        Me.PvAnglePoint7Map1.TabIndex = 132
        Me.PvAnglePoint7Map1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PvAnglePoint7Map1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'PvAnglePoint6Map1
        '
        Me.PvAnglePoint6Map1.Location = New System.Drawing.Point(417, 58)
        Me.PvAnglePoint6Map1.Name = "PvAnglePoint6Map1"
        Me.PvAnglePoint6Map1.Size = New System.Drawing.Size(55, 20)
        Me.PvAnglePoint6Map1.TabIndex = 131
        Me.PvAnglePoint6Map1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PvAnglePoint6Map1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'PvAnglePoint5Map1
        '
        Me.PvAnglePoint5Map1.Location = New System.Drawing.Point(356, 58)
        Me.PvAnglePoint5Map1.Name = "PvAnglePoint5Map1"
        Me.PvAnglePoint5Map1.Size = New System.Drawing.Size(55, 20)
        Me.PvAnglePoint5Map1.TabIndex = 130
        Me.PvAnglePoint5Map1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PvAnglePoint4Map1
        '
        Me.PvAnglePoint4Map1.Location = New System.Drawing.Point(295, 58)
        Me.PvAnglePoint4Map1.Name = "PvAnglePoint4Map1"
        Me.PvAnglePoint4Map1.Size = New System.Drawing.Size(55, 20)
        Me.PvAnglePoint4Map1.TabIndex = 129
        Me.PvAnglePoint4Map1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PvAnglePoint3Map1
        '
        Me.PvAnglePoint3Map1.Location = New System.Drawing.Point(234, 58)
        Me.PvAnglePoint3Map1.Name = "PvAnglePoint3Map1"
        Me.PvAnglePoint3Map1.Size = New System.Drawing.Size(55, 20)
        Me.PvAnglePoint3Map1.TabIndex = 128
        Me.PvAnglePoint3Map1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PvAnglePoint2Map1
        '
        Me.PvAnglePoint2Map1.Location = New System.Drawing.Point(173, 58)
        Me.PvAnglePoint2Map1.Name = "PvAnglePoint2Map1"
        Me.PvAnglePoint2Map1.Size = New System.Drawing.Size(55, 20)
        Me.PvAnglePoint2Map1.TabIndex = 127
        Me.PvAnglePoint2Map1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NrPvPoints1
        '
        Me.NrPvPoints1.Location = New System.Drawing.Point(28, 58)
        Me.NrPvPoints1.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.NrPvPoints1.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NrPvPoints1.Name = "NrPvPoints1"
        Me.NrPvPoints1.Size = New System.Drawing.Size(55, 20)
        Me.NrPvPoints1.TabIndex = 72
        Me.NrPvPoints1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NrPvPoints1.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label40.Location = New System.Drawing.Point(25, 42)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(65, 13)
        Me.Label40.TabIndex = 73
        Me.Label40.Text = "Nr. of Points"
        '
        'PvRpmPoint6Map1
        '
        Me.PvRpmPoint6Map1.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.PvRpmPoint6Map1.Location = New System.Drawing.Point(417, 32)
        Me.PvRpmPoint6Map1.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.PvRpmPoint6Map1.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.PvRpmPoint6Map1.Name = "PvRpmPoint6Map1"
        Me.PvRpmPoint6Map1.Size = New System.Drawing.Size(55, 20)
        Me.PvRpmPoint6Map1.TabIndex = 111
        Me.PvRpmPoint6Map1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PvRpmPoint6Map1.Value = New Decimal(New Integer() {7000, 0, 0, 0})
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label41.Location = New System.Drawing.Point(600, 34)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(34, 13)
        Me.Label41.TabIndex = 104
        Me.Label41.Text = "RPM"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label42.Location = New System.Drawing.Point(600, 60)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(16, 13)
        Me.Label42.TabIndex = 105
        Me.Label42.Text = "%"
        '
        'PvRpmPoint1Map1
        '
        Me.PvRpmPoint1Map1.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.PvRpmPoint1Map1.Location = New System.Drawing.Point(112, 32)
        Me.PvRpmPoint1Map1.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.PvRpmPoint1Map1.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.PvRpmPoint1Map1.Name = "PvRpmPoint1Map1"
        Me.PvRpmPoint1Map1.Size = New System.Drawing.Size(55, 20)
        Me.PvRpmPoint1Map1.TabIndex = 106
        Me.PvRpmPoint1Map1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PvRpmPoint1Map1.Value = New Decimal(New Integer() {500, 0, 0, 0})
        '
        'PvRpmPoint2Map1
        '
        Me.PvRpmPoint2Map1.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.PvRpmPoint2Map1.Location = New System.Drawing.Point(173, 32)
        Me.PvRpmPoint2Map1.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.PvRpmPoint2Map1.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.PvRpmPoint2Map1.Name = "PvRpmPoint2Map1"
        Me.PvRpmPoint2Map1.Size = New System.Drawing.Size(55, 20)
        Me.PvRpmPoint2Map1.TabIndex = 107
        Me.PvRpmPoint2Map1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PvRpmPoint2Map1.Value = New Decimal(New Integer() {1500, 0, 0, 0})
        '
        'PvRpmPoint3Map1
        '
        Me.PvRpmPoint3Map1.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.PvRpmPoint3Map1.Location = New System.Drawing.Point(234, 32)
        Me.PvRpmPoint3Map1.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.PvRpmPoint3Map1.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.PvRpmPoint3Map1.Name = "PvRpmPoint3Map1"
        Me.PvRpmPoint3Map1.Size = New System.Drawing.Size(55, 20)
        Me.PvRpmPoint3Map1.TabIndex = 108
        Me.PvRpmPoint3Map1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PvRpmPoint3Map1.Value = New Decimal(New Integer() {3000, 0, 0, 0})
        '
        'PvRpmPoint4Map1
        '
        Me.PvRpmPoint4Map1.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.PvRpmPoint4Map1.Location = New System.Drawing.Point(295, 32)
        Me.PvRpmPoint4Map1.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.PvRpmPoint4Map1.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.PvRpmPoint4Map1.Name = "PvRpmPoint4Map1"
        Me.PvRpmPoint4Map1.Size = New System.Drawing.Size(55, 20)
        Me.PvRpmPoint4Map1.TabIndex = 109
        Me.PvRpmPoint4Map1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PvRpmPoint4Map1.Value = New Decimal(New Integer() {4000, 0, 0, 0})
        '
        'PvAnglePoint1Map1
        '
        Me.PvAnglePoint1Map1.Location = New System.Drawing.Point(112, 58)
        Me.PvAnglePoint1Map1.Name = "PvAnglePoint1Map1"
        Me.PvAnglePoint1Map1.Size = New System.Drawing.Size(55, 20)
        Me.PvAnglePoint1Map1.TabIndex = 126
        Me.PvAnglePoint1Map1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PvRpmPoint5Map1
        '
        Me.PvRpmPoint5Map1.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.PvRpmPoint5Map1.Location = New System.Drawing.Point(356, 32)
        Me.PvRpmPoint5Map1.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.PvRpmPoint5Map1.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.PvRpmPoint5Map1.Name = "PvRpmPoint5Map1"
        Me.PvRpmPoint5Map1.Size = New System.Drawing.Size(55, 20)
        Me.PvRpmPoint5Map1.TabIndex = 110
        Me.PvRpmPoint5Map1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PvRpmPoint5Map1.Value = New Decimal(New Integer() {5000, 0, 0, 0})
        '
        'PvRpmPoint7Map1
        '
        Me.PvRpmPoint7Map1.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.PvRpmPoint7Map1.Location = New System.Drawing.Point(478, 32)
        Me.PvRpmPoint7Map1.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.PvRpmPoint7Map1.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.PvRpmPoint7Map1.Name = "PvRpmPoint7Map1"
        Me.PvRpmPoint7Map1.Size = New System.Drawing.Size(55, 20)
        Me.PvRpmPoint7Map1.TabIndex = 112
        Me.PvRpmPoint7Map1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PvRpmPoint7Map1.Value = New Decimal(New Integer() {8000, 0, 0, 0})
        '
        'PvRpmPoint8Map1
        '
        Me.PvRpmPoint8Map1.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.PvRpmPoint8Map1.Location = New System.Drawing.Point(539, 32)
        Me.PvRpmPoint8Map1.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.PvRpmPoint8Map1.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.PvRpmPoint8Map1.Name = "PvRpmPoint8Map1"
        Me.PvRpmPoint8Map1.Size = New System.Drawing.Size(55, 20)
        Me.PvRpmPoint8Map1.TabIndex = 113
        Me.PvRpmPoint8Map1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PvRpmPoint8Map1.Value = New Decimal(New Integer() {9000, 0, 0, 0})
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(536, 16)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(40, 13)
        Me.Label45.TabIndex = 123
        Me.Label45.Text = "Point 8"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(475, 16)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(40, 13)
        Me.Label46.TabIndex = 122
        Me.Label46.Text = "Point 7"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(414, 16)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(40, 13)
        Me.Label47.TabIndex = 121
        Me.Label47.Text = "Point 6"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(109, 16)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(40, 13)
        Me.Label48.TabIndex = 116
        Me.Label48.Text = "Point 1"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(353, 16)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(40, 13)
        Me.Label49.TabIndex = 120
        Me.Label49.Text = "Point 5"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(170, 16)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(40, 13)
        Me.Label50.TabIndex = 117
        Me.Label50.Text = "Point 2"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(292, 16)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(40, 13)
        Me.Label51.TabIndex = 119
        Me.Label51.Text = "Point 4"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(231, 16)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(40, 13)
        Me.Label52.TabIndex = 118
        Me.Label52.Text = "Point 3"
        '
        'TextBoxFTconnect
        '
        Me.TextBoxFTconnect.BackColor = System.Drawing.Color.Salmon
        Me.TextBoxFTconnect.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TextBoxFTconnect.Location = New System.Drawing.Point(14, 20)
        Me.TextBoxFTconnect.Name = "TextBoxFTconnect"
        Me.TextBoxFTconnect.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxFTconnect.TabIndex = 21
        Me.TextBoxFTconnect.Text = "not connected"
        Me.TextBoxFTconnect.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBoxFTconnect)
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupBox2.Location = New System.Drawing.Point(12, 34)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(128, 50)
        Me.GroupBox2.TabIndex = 47
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Programmer"
        '
        'TextBoxAVRconnect
        '
        Me.TextBoxAVRconnect.BackColor = System.Drawing.Color.Salmon
        Me.TextBoxAVRconnect.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TextBoxAVRconnect.Location = New System.Drawing.Point(14, 20)
        Me.TextBoxAVRconnect.Name = "TextBoxAVRconnect"
        Me.TextBoxAVRconnect.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxAVRconnect.TabIndex = 21
        Me.TextBoxAVRconnect.Text = "not connected"
        Me.TextBoxAVRconnect.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBoxAVRconnect)
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupBox3.Location = New System.Drawing.Point(146, 34)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(128, 50)
        Me.GroupBox3.TabIndex = 48
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Product Connected"
        '
        'TextBoxSoftwareVer
        '
        Me.TextBoxSoftwareVer.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBoxSoftwareVer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TextBoxSoftwareVer.Location = New System.Drawing.Point(14, 20)
        Me.TextBoxSoftwareVer.Name = "TextBoxSoftwareVer"
        Me.TextBoxSoftwareVer.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxSoftwareVer.TabIndex = 21
        Me.TextBoxSoftwareVer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TextBoxSoftwareVer)
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupBox4.Location = New System.Drawing.Point(280, 34)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(128, 50)
        Me.GroupBox4.TabIndex = 49
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Product Software ver."
        '
        'ButtonProgram
        '
        Me.ButtonProgram.Location = New System.Drawing.Point(427, 33)
        Me.ButtonProgram.Name = "ButtonProgram"
        Me.ButtonProgram.Size = New System.Drawing.Size(75, 23)
        Me.ButtonProgram.TabIndex = 52
        Me.ButtonProgram.Text = "Program"
        Me.ButtonProgram.UseVisualStyleBackColor = True
        '
        'LabelProgram
        '
        Me.LabelProgram.BackColor = System.Drawing.SystemColors.Control
        Me.LabelProgram.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelProgram.Location = New System.Drawing.Point(508, 34)
        Me.LabelProgram.Name = "LabelProgram"
        Me.LabelProgram.Size = New System.Drawing.Size(80, 20)
        Me.LabelProgram.TabIndex = 22
        Me.LabelProgram.Text = "---"
        Me.LabelProgram.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelRead
        '
        Me.LabelRead.BackColor = System.Drawing.SystemColors.Control
        Me.LabelRead.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelRead.Location = New System.Drawing.Point(508, 63)
        Me.LabelRead.Name = "LabelRead"
        Me.LabelRead.Size = New System.Drawing.Size(80, 20)
        Me.LabelRead.TabIndex = 53
        Me.LabelRead.Text = "---"
        Me.LabelRead.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonRead
        '
        Me.ButtonRead.Location = New System.Drawing.Point(427, 62)
        Me.ButtonRead.Name = "ButtonRead"
        Me.ButtonRead.Size = New System.Drawing.Size(75, 23)
        Me.ButtonRead.TabIndex = 54
        Me.ButtonRead.Text = "Read"
        Me.ButtonRead.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(594, 51)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(100, 15)
        Me.ProgressBar.TabIndex = 58
        Me.ProgressBar.Visible = False
        '
        'AutomaticRead
        '
        Me.AutomaticRead.AutoSize = True
        Me.AutomaticRead.Checked = True
        Me.AutomaticRead.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AutomaticRead.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.AutomaticRead.Location = New System.Drawing.Point(427, 86)
        Me.AutomaticRead.Name = "AutomaticRead"
        Me.AutomaticRead.Size = New System.Drawing.Size(263, 17)
        Me.AutomaticRead.TabIndex = 244
        Me.AutomaticRead.Text = "Automatic Read After Product Connection"
        Me.AutomaticRead.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(715, 457)
        Me.Controls.Add(Me.AutomaticRead)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.LabelRead)
        Me.Controls.Add(Me.ButtonRead)
        Me.Controls.Add(Me.LabelProgram)
        Me.Controls.Add(Me.ButtonProgram)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DalveLin PPV-RZ3 - JALVEZO Performance Ignition Systems"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPvParameters.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PulsesPerRev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deviation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PvOpenPosition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PvClosePosition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PvMap, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pv2Group.ResumeLayout(False)
        Me.Pv2Group.PerformLayout()
        CType(Me.PvAnglePoint8Map2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PvAnglePoint7Map2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PvAnglePoint6Map2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PvAnglePoint5Map2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PvAnglePoint4Map2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PvAnglePoint3Map2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PvAnglePoint2Map2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NrPvPoints2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PvRpmPoint6Map2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PvRpmPoint1Map2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PvRpmPoint2Map2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PvRpmPoint3Map2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PvRpmPoint4Map2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PvAnglePoint1Map2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PvRpmPoint5Map2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PvRpmPoint7Map2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PvRpmPoint8Map2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pv1Group.ResumeLayout(False)
        Me.Pv1Group.PerformLayout()
        CType(Me.PvAnglePoint8Map1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PvAnglePoint7Map1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PvAnglePoint6Map1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PvAnglePoint5Map1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PvAnglePoint4Map1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PvAnglePoint3Map1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PvAnglePoint2Map1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NrPvPoints1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PvRpmPoint6Map1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PvRpmPoint1Map1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PvRpmPoint2Map1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PvRpmPoint3Map1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PvRpmPoint4Map1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PvAnglePoint1Map1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PvRpmPoint5Map1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PvRpmPoint7Map1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PvRpmPoint8Map1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPvParameters As System.Windows.Forms.TabPage
    Friend WithEvents TextBoxFTconnect As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxAVRconnect As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxSoftwareVer As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Pv1Group As System.Windows.Forms.GroupBox
    Friend WithEvents NrPvPoints1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents PvRpmPoint6Map1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents PvRpmPoint1Map1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PvRpmPoint2Map1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PvRpmPoint3Map1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PvRpmPoint4Map1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PvAnglePoint1Map1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PvRpmPoint5Map1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PvRpmPoint7Map1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PvRpmPoint8Map1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Pv2Group As System.Windows.Forms.GroupBox
    Friend WithEvents PvAnglePoint8Map2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PvAnglePoint7Map2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PvAnglePoint6Map2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PvAnglePoint5Map2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PvAnglePoint4Map2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PvAnglePoint3Map2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PvAnglePoint2Map2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NrPvPoints2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PvRpmPoint6Map2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PvRpmPoint1Map2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PvRpmPoint2Map2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PvRpmPoint3Map2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PvRpmPoint4Map2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PvAnglePoint1Map2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PvRpmPoint5Map2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PvRpmPoint7Map2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PvRpmPoint8Map2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PvAnglePoint8Map1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PvAnglePoint7Map1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PvAnglePoint6Map1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PvAnglePoint5Map1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PvAnglePoint4Map1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PvAnglePoint3Map1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PvAnglePoint2Map1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ButtonProgram As System.Windows.Forms.Button
    Friend WithEvents LabelProgram As System.Windows.Forms.Label
    Friend WithEvents LabelRead As System.Windows.Forms.Label
    Friend WithEvents ButtonRead As System.Windows.Forms.Button
    Friend WithEvents ConnectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonTestPvOpen As System.Windows.Forms.Button
    Friend WithEvents ButtonTestPvClose As System.Windows.Forms.Button
    Friend WithEvents PowerUpTest As System.Windows.Forms.CheckBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Deviation As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents PvOpenPosition As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents PvClosePosition As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents PvMap As System.Windows.Forms.NumericUpDown
    Friend WithEvents AutomaticRead As System.Windows.Forms.CheckBox
    Friend WithEvents PvMapSwitch As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PulsesPerRev As System.Windows.Forms.NumericUpDown

End Class
