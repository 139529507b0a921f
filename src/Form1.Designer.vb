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
        Me.PwrUpButton = New System.Windows.Forms.Button()
        Me.MaintModeBox = New System.Windows.Forms.TextBox()
        Me.ipAddress = New System.Windows.Forms.Label()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.outletNum1 = New System.Windows.Forms.Label()
        Me.outletNum2 = New System.Windows.Forms.Label()
        Me.outletNum3 = New System.Windows.Forms.Label()
        Me.outletNum4 = New System.Windows.Forms.Label()
        Me.outletNum5 = New System.Windows.Forms.Label()
        Me.outletNum6 = New System.Windows.Forms.Label()
        Me.outletNum7 = New System.Windows.Forms.Label()
        Me.outletNum8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PwrDnButton = New System.Windows.Forms.Button()
        Me.outDesc1 = New System.Windows.Forms.TextBox()
        Me.outDesc2 = New System.Windows.Forms.TextBox()
        Me.outDesc3 = New System.Windows.Forms.TextBox()
        Me.outDesc4 = New System.Windows.Forms.TextBox()
        Me.outDesc5 = New System.Windows.Forms.TextBox()
        Me.outDesc6 = New System.Windows.Forms.TextBox()
        Me.outDesc7 = New System.Windows.Forms.TextBox()
        Me.outDesc8 = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.outStat1 = New System.Windows.Forms.TextBox()
        Me.outStat2 = New System.Windows.Forms.TextBox()
        Me.outStat3 = New System.Windows.Forms.TextBox()
        Me.outStat4 = New System.Windows.Forms.TextBox()
        Me.outStat5 = New System.Windows.Forms.TextBox()
        Me.outStat6 = New System.Windows.Forms.TextBox()
        Me.outStat7 = New System.Windows.Forms.TextBox()
        Me.outStat8 = New System.Windows.Forms.TextBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileMaintMode = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileRunMode = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileRunModeLocal = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileRunModeRemote = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreferencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreferencesSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrefSetupDefaults = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreferenceShow = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutletVerifyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SequencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PowerUpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeqPwrUpSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeqPwrUpShow = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeqPwrUpRun = New System.Windows.Forms.ToolStripMenuItem()
        Me.PowerDownToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeqPwrDnSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeqPwrDnShow = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeqPwrDnRun = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpContents = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.BaytName = New System.Windows.Forms.Label()
        Me.PwrUpLabel = New System.Windows.Forms.Label()
        Me.PwrDnLabel = New System.Windows.Forms.Label()
        Me.PwrUpSeqDta = New System.Windows.Forms.Label()
        Me.PwrDnSeqDta = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.RMSCurrent = New System.Windows.Forms.Label()
        Me.RMSMax = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.loginuser = New System.Windows.Forms.TextBox()
        Me.UpdateController1 = New Kjs.AppLife.Update.Controller.UpdateController(Me.components)
        Me.UpdateNotifyIconDisplay1 = New Kjs.AppLife.Update.Controller.UpdateNotifyIconDisplay(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.UpdateNotifyIconDisplay1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PwrUpButton
        '
        Me.PwrUpButton.Location = New System.Drawing.Point(48, 523)
        Me.PwrUpButton.Name = "PwrUpButton"
        Me.PwrUpButton.Size = New System.Drawing.Size(114, 26)
        Me.PwrUpButton.TabIndex = 0
        Me.PwrUpButton.Text = "Power Up Seq"
        Me.PwrUpButton.UseVisualStyleBackColor = True
        '
        'MaintModeBox
        '
        Me.MaintModeBox.BackColor = System.Drawing.SystemColors.Info
        Me.MaintModeBox.Location = New System.Drawing.Point(15, 98)
        Me.MaintModeBox.Multiline = True
        Me.MaintModeBox.Name = "MaintModeBox"
        Me.MaintModeBox.ReadOnly = True
        Me.MaintModeBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.MaintModeBox.Size = New System.Drawing.Size(446, 67)
        Me.MaintModeBox.TabIndex = 1
        Me.MaintModeBox.Visible = False
        '
        'ipAddress
        '
        Me.ipAddress.AutoSize = True
        Me.ipAddress.Location = New System.Drawing.Point(121, 50)
        Me.ipAddress.Name = "ipAddress"
        Me.ipAddress.Size = New System.Drawing.Size(53, 13)
        Me.ipAddress.TabIndex = 6
        Me.ipAddress.Text = "ipAddress"
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(366, 313)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(95, 17)
        Me.CheckBox5.TabIndex = 11
        Me.CheckBox5.Text = "Always On/Off"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(366, 339)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(95, 17)
        Me.CheckBox6.TabIndex = 12
        Me.CheckBox6.Text = "Always On/Off"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(366, 365)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(95, 17)
        Me.CheckBox7.TabIndex = 13
        Me.CheckBox7.Text = "Always On/Off"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(366, 391)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(95, 17)
        Me.CheckBox8.TabIndex = 14
        Me.CheckBox8.Text = "Always On/Off"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'outletNum1
        '
        Me.outletNum1.AutoSize = True
        Me.outletNum1.Location = New System.Drawing.Point(33, 207)
        Me.outletNum1.Name = "outletNum1"
        Me.outletNum1.Size = New System.Drawing.Size(13, 13)
        Me.outletNum1.TabIndex = 15
        Me.outletNum1.Text = "1"
        '
        'outletNum2
        '
        Me.outletNum2.AutoSize = True
        Me.outletNum2.Location = New System.Drawing.Point(33, 233)
        Me.outletNum2.Name = "outletNum2"
        Me.outletNum2.Size = New System.Drawing.Size(13, 13)
        Me.outletNum2.TabIndex = 16
        Me.outletNum2.Text = "2"
        '
        'outletNum3
        '
        Me.outletNum3.AutoSize = True
        Me.outletNum3.Location = New System.Drawing.Point(33, 259)
        Me.outletNum3.Name = "outletNum3"
        Me.outletNum3.Size = New System.Drawing.Size(13, 13)
        Me.outletNum3.TabIndex = 17
        Me.outletNum3.Text = "3"
        '
        'outletNum4
        '
        Me.outletNum4.AutoSize = True
        Me.outletNum4.Location = New System.Drawing.Point(33, 285)
        Me.outletNum4.Name = "outletNum4"
        Me.outletNum4.Size = New System.Drawing.Size(13, 13)
        Me.outletNum4.TabIndex = 18
        Me.outletNum4.Text = "4"
        '
        'outletNum5
        '
        Me.outletNum5.AutoSize = True
        Me.outletNum5.Location = New System.Drawing.Point(33, 311)
        Me.outletNum5.Name = "outletNum5"
        Me.outletNum5.Size = New System.Drawing.Size(13, 13)
        Me.outletNum5.TabIndex = 19
        Me.outletNum5.Text = "5"
        '
        'outletNum6
        '
        Me.outletNum6.AutoSize = True
        Me.outletNum6.Location = New System.Drawing.Point(33, 337)
        Me.outletNum6.Name = "outletNum6"
        Me.outletNum6.Size = New System.Drawing.Size(13, 13)
        Me.outletNum6.TabIndex = 20
        Me.outletNum6.Text = "6"
        '
        'outletNum7
        '
        Me.outletNum7.AutoSize = True
        Me.outletNum7.Location = New System.Drawing.Point(33, 363)
        Me.outletNum7.Name = "outletNum7"
        Me.outletNum7.Size = New System.Drawing.Size(13, 13)
        Me.outletNum7.TabIndex = 21
        Me.outletNum7.Text = "7"
        '
        'outletNum8
        '
        Me.outletNum8.AutoSize = True
        Me.outletNum8.Location = New System.Drawing.Point(33, 389)
        Me.outletNum8.Name = "outletNum8"
        Me.outletNum8.Size = New System.Drawing.Size(13, 13)
        Me.outletNum8.TabIndex = 22
        Me.outletNum8.Text = "8"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(7, 14)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(45, 13)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "Outlet #"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(90, 14)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(91, 13)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "Outlet Description"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(245, 14)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(68, 13)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "Outlet Status"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 171)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(446, 30)
        Me.GroupBox1.TabIndex = 26
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Outlet Power"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(374, 14)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(47, 13)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "Override"
        '
        'PwrDnButton
        '
        Me.PwrDnButton.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PwrDnButton.Location = New System.Drawing.Point(313, 523)
        Me.PwrDnButton.Name = "PwrDnButton"
        Me.PwrDnButton.Size = New System.Drawing.Size(114, 26)
        Me.PwrDnButton.TabIndex = 27
        Me.PwrDnButton.Text = "Power Down Seq"
        Me.PwrDnButton.UseVisualStyleBackColor = True
        '
        'outDesc1
        '
        Me.outDesc1.BackColor = System.Drawing.SystemColors.Info
        Me.outDesc1.Location = New System.Drawing.Point(108, 207)
        Me.outDesc1.Name = "outDesc1"
        Me.outDesc1.ReadOnly = True
        Me.outDesc1.Size = New System.Drawing.Size(93, 20)
        Me.outDesc1.TabIndex = 29
        '
        'outDesc2
        '
        Me.outDesc2.BackColor = System.Drawing.SystemColors.Info
        Me.outDesc2.Location = New System.Drawing.Point(108, 233)
        Me.outDesc2.Name = "outDesc2"
        Me.outDesc2.ReadOnly = True
        Me.outDesc2.Size = New System.Drawing.Size(93, 20)
        Me.outDesc2.TabIndex = 30
        '
        'outDesc3
        '
        Me.outDesc3.BackColor = System.Drawing.SystemColors.Info
        Me.outDesc3.Location = New System.Drawing.Point(108, 259)
        Me.outDesc3.Name = "outDesc3"
        Me.outDesc3.ReadOnly = True
        Me.outDesc3.Size = New System.Drawing.Size(93, 20)
        Me.outDesc3.TabIndex = 31
        '
        'outDesc4
        '
        Me.outDesc4.BackColor = System.Drawing.SystemColors.Info
        Me.outDesc4.Location = New System.Drawing.Point(109, 285)
        Me.outDesc4.Name = "outDesc4"
        Me.outDesc4.ReadOnly = True
        Me.outDesc4.Size = New System.Drawing.Size(92, 20)
        Me.outDesc4.TabIndex = 32
        '
        'outDesc5
        '
        Me.outDesc5.BackColor = System.Drawing.SystemColors.Info
        Me.outDesc5.Location = New System.Drawing.Point(109, 311)
        Me.outDesc5.Name = "outDesc5"
        Me.outDesc5.ReadOnly = True
        Me.outDesc5.Size = New System.Drawing.Size(92, 20)
        Me.outDesc5.TabIndex = 33
        '
        'outDesc6
        '
        Me.outDesc6.BackColor = System.Drawing.SystemColors.Info
        Me.outDesc6.Location = New System.Drawing.Point(109, 337)
        Me.outDesc6.Name = "outDesc6"
        Me.outDesc6.ReadOnly = True
        Me.outDesc6.Size = New System.Drawing.Size(92, 20)
        Me.outDesc6.TabIndex = 34
        '
        'outDesc7
        '
        Me.outDesc7.BackColor = System.Drawing.SystemColors.Info
        Me.outDesc7.Location = New System.Drawing.Point(108, 363)
        Me.outDesc7.Name = "outDesc7"
        Me.outDesc7.ReadOnly = True
        Me.outDesc7.Size = New System.Drawing.Size(93, 20)
        Me.outDesc7.TabIndex = 35
        '
        'outDesc8
        '
        Me.outDesc8.BackColor = System.Drawing.SystemColors.Info
        Me.outDesc8.Location = New System.Drawing.Point(109, 389)
        Me.outDesc8.Name = "outDesc8"
        Me.outDesc8.ReadOnly = True
        Me.outDesc8.Size = New System.Drawing.Size(92, 20)
        Me.outDesc8.TabIndex = 36
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.InitialImage = CType(resources.GetObject("PictureBox2.InitialImage"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(53, 19)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(40, 33)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 28
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(7, 19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 33)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 37
        Me.PictureBox1.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.InitialImage = CType(resources.GetObject("PictureBox3.InitialImage"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(99, 19)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(40, 33)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 38
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.InitialImage = CType(resources.GetObject("PictureBox4.InitialImage"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(145, 19)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(40, 33)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 39
        Me.PictureBox4.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.InitialImage = CType(resources.GetObject("PictureBox5.InitialImage"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(191, 19)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(40, 33)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 40
        Me.PictureBox5.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.InitialImage = CType(resources.GetObject("PictureBox6.InitialImage"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(237, 19)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(40, 33)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 41
        Me.PictureBox6.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.InitialImage = CType(resources.GetObject("PictureBox7.InitialImage"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(283, 19)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(40, 33)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 42
        Me.PictureBox7.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.InitialImage = CType(resources.GetObject("PictureBox8.InitialImage"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(329, 19)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(40, 33)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 43
        Me.PictureBox8.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.PictureBox8)
        Me.GroupBox2.Controls.Add(Me.PictureBox7)
        Me.GroupBox2.Controls.Add(Me.PictureBox6)
        Me.GroupBox2.Controls.Add(Me.PictureBox5)
        Me.GroupBox2.Controls.Add(Me.PictureBox4)
        Me.GroupBox2.Controls.Add(Me.PictureBox3)
        Me.GroupBox2.Controls.Add(Me.PictureBox1)
        Me.GroupBox2.Controls.Add(Me.PictureBox2)
        Me.GroupBox2.Location = New System.Drawing.Point(48, 420)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(379, 83)
        Me.GroupBox2.TabIndex = 44
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Outlet Status (Click on Outlet to toggle On/Off)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(341, 58)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 13)
        Me.Label9.TabIndex = 51
        Me.Label9.Text = "8"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(298, 58)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 13)
        Me.Label8.TabIndex = 50
        Me.Label8.Text = "7"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(247, 58)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(13, 13)
        Me.Label7.TabIndex = 49
        Me.Label7.Text = "6"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(200, 58)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 13)
        Me.Label6.TabIndex = 48
        Me.Label6.Text = "5"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(157, 58)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 47
        Me.Label5.Text = "4"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(110, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 13)
        Me.Label4.TabIndex = 46
        Me.Label4.Text = "3"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(65, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 13)
        Me.Label3.TabIndex = 45
        Me.Label3.Text = "2"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 13)
        Me.Label2.TabIndex = 44
        Me.Label2.Text = "1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 13)
        Me.Label1.TabIndex = 46
        Me.Label1.Text = "Lorrevia IP Address:"
        '
        'outStat1
        '
        Me.outStat1.BackColor = System.Drawing.SystemColors.Info
        Me.outStat1.Location = New System.Drawing.Point(263, 207)
        Me.outStat1.Name = "outStat1"
        Me.outStat1.ReadOnly = True
        Me.outStat1.Size = New System.Drawing.Size(67, 20)
        Me.outStat1.TabIndex = 47
        '
        'outStat2
        '
        Me.outStat2.BackColor = System.Drawing.SystemColors.Info
        Me.outStat2.Location = New System.Drawing.Point(264, 233)
        Me.outStat2.Name = "outStat2"
        Me.outStat2.ReadOnly = True
        Me.outStat2.Size = New System.Drawing.Size(67, 20)
        Me.outStat2.TabIndex = 48
        '
        'outStat3
        '
        Me.outStat3.BackColor = System.Drawing.SystemColors.Info
        Me.outStat3.Location = New System.Drawing.Point(264, 259)
        Me.outStat3.Name = "outStat3"
        Me.outStat3.ReadOnly = True
        Me.outStat3.Size = New System.Drawing.Size(67, 20)
        Me.outStat3.TabIndex = 49
        '
        'outStat4
        '
        Me.outStat4.BackColor = System.Drawing.SystemColors.Info
        Me.outStat4.Location = New System.Drawing.Point(263, 285)
        Me.outStat4.Name = "outStat4"
        Me.outStat4.ReadOnly = True
        Me.outStat4.Size = New System.Drawing.Size(67, 20)
        Me.outStat4.TabIndex = 50
        '
        'outStat5
        '
        Me.outStat5.BackColor = System.Drawing.SystemColors.Info
        Me.outStat5.Location = New System.Drawing.Point(263, 311)
        Me.outStat5.Name = "outStat5"
        Me.outStat5.ReadOnly = True
        Me.outStat5.Size = New System.Drawing.Size(67, 20)
        Me.outStat5.TabIndex = 51
        '
        'outStat6
        '
        Me.outStat6.BackColor = System.Drawing.SystemColors.Info
        Me.outStat6.Location = New System.Drawing.Point(264, 337)
        Me.outStat6.Name = "outStat6"
        Me.outStat6.ReadOnly = True
        Me.outStat6.Size = New System.Drawing.Size(67, 20)
        Me.outStat6.TabIndex = 52
        '
        'outStat7
        '
        Me.outStat7.BackColor = System.Drawing.SystemColors.Info
        Me.outStat7.Location = New System.Drawing.Point(264, 363)
        Me.outStat7.Name = "outStat7"
        Me.outStat7.ReadOnly = True
        Me.outStat7.Size = New System.Drawing.Size(67, 20)
        Me.outStat7.TabIndex = 53
        '
        'outStat8
        '
        Me.outStat8.BackColor = System.Drawing.SystemColors.Info
        Me.outStat8.Location = New System.Drawing.Point(264, 389)
        Me.outStat8.Name = "outStat8"
        Me.outStat8.ReadOnly = True
        Me.outStat8.Size = New System.Drawing.Size(67, 20)
        Me.outStat8.TabIndex = 54
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(366, 287)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(95, 17)
        Me.CheckBox4.TabIndex = 10
        Me.CheckBox4.Text = "Always On/Off"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(366, 261)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(95, 17)
        Me.CheckBox3.TabIndex = 9
        Me.CheckBox3.Text = "Always On/Off"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(366, 235)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(95, 17)
        Me.CheckBox2.TabIndex = 8
        Me.CheckBox2.Text = "Always On/Off"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(366, 209)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(95, 17)
        Me.CheckBox1.TabIndex = 7
        Me.CheckBox1.Text = "Always On/Off"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.PreferencesToolStripMenuItem, Me.SequencesToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(482, 24)
        Me.MenuStrip1.TabIndex = 55
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMaintMode, Me.FileRunMode, Me.FileExit})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'FileMaintMode
        '
        Me.FileMaintMode.Name = "FileMaintMode"
        Me.FileMaintMode.Size = New System.Drawing.Size(177, 22)
        Me.FileMaintMode.Text = "Maintenance Mode"
        '
        'FileRunMode
        '
        Me.FileRunMode.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileRunModeLocal, Me.FileRunModeRemote})
        Me.FileRunMode.Name = "FileRunMode"
        Me.FileRunMode.Size = New System.Drawing.Size(177, 22)
        Me.FileRunMode.Text = "Run Mode"
        '
        'FileRunModeLocal
        '
        Me.FileRunModeLocal.Name = "FileRunModeLocal"
        Me.FileRunModeLocal.Size = New System.Drawing.Size(115, 22)
        Me.FileRunModeLocal.Text = "Local"
        '
        'FileRunModeRemote
        '
        Me.FileRunModeRemote.Name = "FileRunModeRemote"
        Me.FileRunModeRemote.Size = New System.Drawing.Size(115, 22)
        Me.FileRunModeRemote.Text = "Remote"
        '
        'FileExit
        '
        Me.FileExit.Name = "FileExit"
        Me.FileExit.Size = New System.Drawing.Size(177, 22)
        Me.FileExit.Text = "Exit"
        '
        'PreferencesToolStripMenuItem
        '
        Me.PreferencesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PreferencesSetup, Me.PreferenceShow, Me.OutletVerifyToolStripMenuItem})
        Me.PreferencesToolStripMenuItem.Name = "PreferencesToolStripMenuItem"
        Me.PreferencesToolStripMenuItem.Size = New System.Drawing.Size(80, 20)
        Me.PreferencesToolStripMenuItem.Text = "Preferences"
        '
        'PreferencesSetup
        '
        Me.PreferencesSetup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrefSetupDefaults})
        Me.PreferencesSetup.Name = "PreferencesSetup"
        Me.PreferencesSetup.Size = New System.Drawing.Size(140, 22)
        Me.PreferencesSetup.Text = "Setup"
        '
        'PrefSetupDefaults
        '
        Me.PrefSetupDefaults.Name = "PrefSetupDefaults"
        Me.PrefSetupDefaults.Size = New System.Drawing.Size(117, 22)
        Me.PrefSetupDefaults.Text = "Defaults"
        '
        'PreferenceShow
        '
        Me.PreferenceShow.Name = "PreferenceShow"
        Me.PreferenceShow.Size = New System.Drawing.Size(140, 22)
        Me.PreferenceShow.Text = "Show"
        '
        'OutletVerifyToolStripMenuItem
        '
        Me.OutletVerifyToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.YesToolStripMenuItem, Me.NoToolStripMenuItem})
        Me.OutletVerifyToolStripMenuItem.Name = "OutletVerifyToolStripMenuItem"
        Me.OutletVerifyToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.OutletVerifyToolStripMenuItem.Text = "Outlet Verify"
        '
        'YesToolStripMenuItem
        '
        Me.YesToolStripMenuItem.Checked = True
        Me.YesToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.YesToolStripMenuItem.Name = "YesToolStripMenuItem"
        Me.YesToolStripMenuItem.Size = New System.Drawing.Size(92, 22)
        Me.YesToolStripMenuItem.Text = "Yes"
        '
        'NoToolStripMenuItem
        '
        Me.NoToolStripMenuItem.Name = "NoToolStripMenuItem"
        Me.NoToolStripMenuItem.Size = New System.Drawing.Size(92, 22)
        Me.NoToolStripMenuItem.Text = "No"
        '
        'SequencesToolStripMenuItem
        '
        Me.SequencesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PowerUpToolStripMenuItem, Me.PowerDownToolStripMenuItem})
        Me.SequencesToolStripMenuItem.Name = "SequencesToolStripMenuItem"
        Me.SequencesToolStripMenuItem.Size = New System.Drawing.Size(75, 20)
        Me.SequencesToolStripMenuItem.Text = "Sequences"
        '
        'PowerUpToolStripMenuItem
        '
        Me.PowerUpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeqPwrUpSetup, Me.SeqPwrUpShow, Me.SeqPwrUpRun})
        Me.PowerUpToolStripMenuItem.Name = "PowerUpToolStripMenuItem"
        Me.PowerUpToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.PowerUpToolStripMenuItem.Text = "Power Up"
        '
        'SeqPwrUpSetup
        '
        Me.SeqPwrUpSetup.Name = "SeqPwrUpSetup"
        Me.SeqPwrUpSetup.Size = New System.Drawing.Size(150, 22)
        Me.SeqPwrUpSetup.Text = "Setup/Change"
        '
        'SeqPwrUpShow
        '
        Me.SeqPwrUpShow.Name = "SeqPwrUpShow"
        Me.SeqPwrUpShow.Size = New System.Drawing.Size(150, 22)
        Me.SeqPwrUpShow.Text = "Show/Hide"
        '
        'SeqPwrUpRun
        '
        Me.SeqPwrUpRun.Name = "SeqPwrUpRun"
        Me.SeqPwrUpRun.Size = New System.Drawing.Size(150, 22)
        Me.SeqPwrUpRun.Text = "Run"
        '
        'PowerDownToolStripMenuItem
        '
        Me.PowerDownToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeqPwrDnSetup, Me.SeqPwrDnShow, Me.SeqPwrDnRun})
        Me.PowerDownToolStripMenuItem.Name = "PowerDownToolStripMenuItem"
        Me.PowerDownToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.PowerDownToolStripMenuItem.Text = "Power Down"
        '
        'SeqPwrDnSetup
        '
        Me.SeqPwrDnSetup.Name = "SeqPwrDnSetup"
        Me.SeqPwrDnSetup.Size = New System.Drawing.Size(150, 22)
        Me.SeqPwrDnSetup.Text = "Setup/Change"
        '
        'SeqPwrDnShow
        '
        Me.SeqPwrDnShow.Name = "SeqPwrDnShow"
        Me.SeqPwrDnShow.Size = New System.Drawing.Size(150, 22)
        Me.SeqPwrDnShow.Text = "Show/Hide"
        '
        'SeqPwrDnRun
        '
        Me.SeqPwrDnRun.Name = "SeqPwrDnRun"
        Me.SeqPwrDnRun.Size = New System.Drawing.Size(150, 22)
        Me.SeqPwrDnRun.Text = "Run"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpContents, Me.HelpAbout})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'HelpContents
        '
        Me.HelpContents.Name = "HelpContents"
        Me.HelpContents.Size = New System.Drawing.Size(122, 22)
        Me.HelpContents.Text = "Contents"
        '
        'HelpAbout
        '
        Me.HelpAbout.Name = "HelpAbout"
        Me.HelpAbout.Size = New System.Drawing.Size(122, 22)
        Me.HelpAbout.Text = "About"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 35)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 13)
        Me.Label14.TabIndex = 56
        Me.Label14.Text = "Lorrevia Name:"
        '
        'BaytName
        '
        Me.BaytName.AutoSize = True
        Me.BaytName.Location = New System.Drawing.Point(121, 35)
        Me.BaytName.Name = "BaytName"
        Me.BaytName.Size = New System.Drawing.Size(56, 13)
        Me.BaytName.TabIndex = 57
        Me.BaytName.Text = "BaytName"
        '
        'PwrUpLabel
        '
        Me.PwrUpLabel.AutoSize = True
        Me.PwrUpLabel.Location = New System.Drawing.Point(250, 35)
        Me.PwrUpLabel.Name = "PwrUpLabel"
        Me.PwrUpLabel.Size = New System.Drawing.Size(109, 13)
        Me.PwrUpLabel.TabIndex = 58
        Me.PwrUpLabel.Text = "Power Up Sequence:"
        Me.PwrUpLabel.Visible = False
        '
        'PwrDnLabel
        '
        Me.PwrDnLabel.AutoSize = True
        Me.PwrDnLabel.Location = New System.Drawing.Point(250, 50)
        Me.PwrDnLabel.Name = "PwrDnLabel"
        Me.PwrDnLabel.Size = New System.Drawing.Size(123, 13)
        Me.PwrDnLabel.TabIndex = 59
        Me.PwrDnLabel.Text = "Power Down Sequence:"
        Me.PwrDnLabel.Visible = False
        '
        'PwrUpSeqDta
        '
        Me.PwrUpSeqDta.AutoSize = True
        Me.PwrUpSeqDta.Location = New System.Drawing.Point(373, 35)
        Me.PwrUpSeqDta.Name = "PwrUpSeqDta"
        Me.PwrUpSeqDta.Size = New System.Drawing.Size(54, 13)
        Me.PwrUpSeqDta.TabIndex = 61
        Me.PwrUpSeqDta.Text = "Power Up"
        Me.PwrUpSeqDta.Visible = False
        '
        'PwrDnSeqDta
        '
        Me.PwrDnSeqDta.AutoSize = True
        Me.PwrDnSeqDta.Location = New System.Drawing.Point(373, 50)
        Me.PwrDnSeqDta.Name = "PwrDnSeqDta"
        Me.PwrDnSeqDta.Size = New System.Drawing.Size(54, 13)
        Me.PwrDnSeqDta.TabIndex = 62
        Me.PwrDnSeqDta.Text = "Power Dn"
        Me.PwrDnSeqDta.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 65)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(95, 13)
        Me.Label15.TabIndex = 63
        Me.Label15.Text = "True RMS current:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 80)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(101, 13)
        Me.Label16.TabIndex = 64
        Me.Label16.Text = "Maximum Detected:"
        '
        'RMSCurrent
        '
        Me.RMSCurrent.AutoSize = True
        Me.RMSCurrent.Location = New System.Drawing.Point(121, 65)
        Me.RMSCurrent.Name = "RMSCurrent"
        Me.RMSCurrent.Size = New System.Drawing.Size(0, 13)
        Me.RMSCurrent.TabIndex = 65
        Me.RMSCurrent.Visible = False
        '
        'RMSMax
        '
        Me.RMSMax.AutoSize = True
        Me.RMSMax.Location = New System.Drawing.Point(121, 80)
        Me.RMSMax.Name = "RMSMax"
        Me.RMSMax.Size = New System.Drawing.Size(0, 13)
        Me.RMSMax.TabIndex = 66
        Me.RMSMax.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 300000
        '
        'loginuser
        '
        Me.loginuser.BackColor = System.Drawing.Color.WhiteSmoke
        Me.loginuser.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.loginuser.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.loginuser.Location = New System.Drawing.Point(269, 4)
        Me.loginuser.Name = "loginuser"
        Me.loginuser.Size = New System.Drawing.Size(201, 16)
        Me.loginuser.TabIndex = 67
        '
        'UpdateController1
        '
        Me.UpdateController1.ApplicationId = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UpdateController1.BypassProxyOnLocal = True
        Me.UpdateController1.ElevationType = Kjs.AppLife.Update.Controller.UpdateElevationType.Minimal
        Me.UpdateController1.PublicKeyToken = resources.GetString("UpdateController1.PublicKeyToken")
        Me.UpdateController1.UpdateLocation = "FTP://203.0.113.10/pub/downloads/Programs/Lorrevia Controller/updates"
        Me.UpdateController1.UpdateLocationPassword = Global.VelleRex.My.MySettings.Default.UpdateLocationPassword
        Me.UpdateController1.UpdateLocationUserName = Global.VelleRex.My.MySettings.Default.UpdateLocationUserName
        Me.UpdateController1.UseHostAssemblyVersion = True
        '
        'UpdateNotifyIconDisplay1
        '
        Me.UpdateNotifyIconDisplay1.ApplicationName = ""
        Me.UpdateNotifyIconDisplay1.NoUpdateCustomText = Nothing
        Me.UpdateNotifyIconDisplay1.NoUpdateIcon = CType(resources.GetObject("UpdateNotifyIconDisplay1.NoUpdateIcon"), System.Drawing.Icon)
        Me.UpdateNotifyIconDisplay1.NoUpdateImageLarge = CType(resources.GetObject("UpdateNotifyIconDisplay1.NoUpdateImageLarge"), System.Drawing.Image)
        Me.UpdateNotifyIconDisplay1.ReadyToApplyCustomText = Nothing
        Me.UpdateNotifyIconDisplay1.ReadyToApplyIcon = CType(resources.GetObject("UpdateNotifyIconDisplay1.ReadyToApplyIcon"), System.Drawing.Icon)
        Me.UpdateNotifyIconDisplay1.ReadyToApplyImageLarge = CType(resources.GetObject("UpdateNotifyIconDisplay1.ReadyToApplyImageLarge"), System.Drawing.Image)
        Me.UpdateNotifyIconDisplay1.SummaryCustomText = Nothing
        Me.UpdateNotifyIconDisplay1.UpdateController = Me.UpdateController1
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(482, 573)
        Me.Controls.Add(Me.loginuser)
        Me.Controls.Add(Me.RMSMax)
        Me.Controls.Add(Me.RMSCurrent)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.PwrDnSeqDta)
        Me.Controls.Add(Me.PwrUpSeqDta)
        Me.Controls.Add(Me.PwrDnLabel)
        Me.Controls.Add(Me.PwrUpLabel)
        Me.Controls.Add(Me.BaytName)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.outStat8)
        Me.Controls.Add(Me.outStat7)
        Me.Controls.Add(Me.outStat6)
        Me.Controls.Add(Me.outStat5)
        Me.Controls.Add(Me.outStat4)
        Me.Controls.Add(Me.outStat3)
        Me.Controls.Add(Me.outStat2)
        Me.Controls.Add(Me.outStat1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.outDesc8)
        Me.Controls.Add(Me.outDesc7)
        Me.Controls.Add(Me.outDesc6)
        Me.Controls.Add(Me.outDesc5)
        Me.Controls.Add(Me.outDesc4)
        Me.Controls.Add(Me.outDesc3)
        Me.Controls.Add(Me.outDesc2)
        Me.Controls.Add(Me.outDesc1)
        Me.Controls.Add(Me.PwrDnButton)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.outletNum8)
        Me.Controls.Add(Me.outletNum7)
        Me.Controls.Add(Me.outletNum6)
        Me.Controls.Add(Me.outletNum5)
        Me.Controls.Add(Me.outletNum4)
        Me.Controls.Add(Me.outletNum3)
        Me.Controls.Add(Me.outletNum2)
        Me.Controls.Add(Me.outletNum1)
        Me.Controls.Add(Me.CheckBox8)
        Me.Controls.Add(Me.CheckBox7)
        Me.Controls.Add(Me.CheckBox6)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(Me.CheckBox4)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.ipAddress)
        Me.Controls.Add(Me.MaintModeBox)
        Me.Controls.Add(Me.PwrUpButton)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = " "
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.UpdateNotifyIconDisplay1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PwrUpButton As System.Windows.Forms.Button
    Friend WithEvents MaintModeBox As System.Windows.Forms.TextBox
    Friend WithEvents ipAddress As System.Windows.Forms.Label
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents outletNum1 As System.Windows.Forms.Label
    Friend WithEvents outletNum2 As System.Windows.Forms.Label
    Friend WithEvents outletNum3 As System.Windows.Forms.Label
    Friend WithEvents outletNum4 As System.Windows.Forms.Label
    Friend WithEvents outletNum5 As System.Windows.Forms.Label
    Friend WithEvents outletNum6 As System.Windows.Forms.Label
    Friend WithEvents outletNum7 As System.Windows.Forms.Label
    Friend WithEvents outletNum8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PwrDnButton As System.Windows.Forms.Button
    Friend WithEvents outDesc2 As System.Windows.Forms.TextBox
    Friend WithEvents outDesc3 As System.Windows.Forms.TextBox
    Friend WithEvents outDesc4 As System.Windows.Forms.TextBox
    Friend WithEvents outDesc5 As System.Windows.Forms.TextBox
    Friend WithEvents outDesc6 As System.Windows.Forms.TextBox
    Friend WithEvents outDesc7 As System.Windows.Forms.TextBox
    Friend WithEvents outDesc8 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents outDesc1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents outStat1 As System.Windows.Forms.TextBox
    Friend WithEvents outStat2 As System.Windows.Forms.TextBox
    Friend WithEvents outStat3 As System.Windows.Forms.TextBox
    Friend WithEvents outStat4 As System.Windows.Forms.TextBox
    Friend WithEvents outStat5 As System.Windows.Forms.TextBox
    Friend WithEvents outStat6 As System.Windows.Forms.TextBox
    Friend WithEvents outStat7 As System.Windows.Forms.TextBox
    Friend WithEvents outStat8 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreferencesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreferencesSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrefSetupDefaults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SequencesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PowerUpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PowerDownToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeqPwrUpSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeqPwrUpShow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeqPwrDnSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeqPwrDnRun As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeqPwrUpRun As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreferenceShow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeqPwrDnShow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpContents As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileMaintMode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileRunMode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileRunModeLocal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileRunModeRemote As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents BaytName As System.Windows.Forms.Label
    Friend WithEvents PwrUpLabel As System.Windows.Forms.Label
    Friend WithEvents PwrDnLabel As System.Windows.Forms.Label
    Friend WithEvents PwrUpSeqDta As System.Windows.Forms.Label
    Friend WithEvents PwrDnSeqDta As System.Windows.Forms.Label
    Friend WithEvents OutletVerifyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents RMSCurrent As System.Windows.Forms.Label
    Friend WithEvents RMSMax As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents loginuser As System.Windows.Forms.TextBox
    Friend WithEvents UpdateController1 As Kjs.AppLife.Update.Controller.UpdateController
    Friend WithEvents UpdateNotifyIconDisplay1 As Kjs.AppLife.Update.Controller.UpdateNotifyIconDisplay

End Class
