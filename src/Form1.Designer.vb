Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.btnGetGems = New System.Windows.Forms.Button()
        Me.lblLevel = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblPoints = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblRound = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.btnTYHost = New System.Windows.Forms.Button()
        Me.ContextMenuStrip4 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AwwwwwToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnGoodLuck = New System.Windows.Forms.Button()
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.GLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TYToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnWTG = New System.Windows.Forms.Button()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.WTGDPWinnersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WTGWinnersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnRegister = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlwaysOnTopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SoundToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.HowToPlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.pic008 = New System.Windows.Forms.PictureBox()
        Me.pic007 = New System.Windows.Forms.PictureBox()
        Me.pic006 = New System.Windows.Forms.PictureBox()
        Me.pic005 = New System.Windows.Forms.PictureBox()
        Me.pic004 = New System.Windows.Forms.PictureBox()
        Me.pic003 = New System.Windows.Forms.PictureBox()
        Me.picPegCover2 = New System.Windows.Forms.PictureBox()
        Me.pic002 = New System.Windows.Forms.PictureBox()
        Me.pic06Felt = New System.Windows.Forms.PictureBox()
        Me.pic05Felt = New System.Windows.Forms.PictureBox()
        Me.pic04Felt = New System.Windows.Forms.PictureBox()
        Me.pic03Felt = New System.Windows.Forms.PictureBox()
        Me.pic02Felt = New System.Windows.Forms.PictureBox()
        Me.pic01Felt = New System.Windows.Forms.PictureBox()
        Me.picPegCover1 = New System.Windows.Forms.PictureBox()
        Me.pic001 = New System.Windows.Forms.PictureBox()
        Me.picSolutionCover = New System.Windows.Forms.PictureBox()
        Me.pic0004 = New System.Windows.Forms.PictureBox()
        Me.pic0003 = New System.Windows.Forms.PictureBox()
        Me.pic0002 = New System.Windows.Forms.PictureBox()
        Me.pic0001 = New System.Windows.Forms.PictureBox()
        Me.pic32 = New System.Windows.Forms.PictureBox()
        Me.pic31 = New System.Windows.Forms.PictureBox()
        Me.pic30 = New System.Windows.Forms.PictureBox()
        Me.pic29 = New System.Windows.Forms.PictureBox()
        Me.pic28 = New System.Windows.Forms.PictureBox()
        Me.pic27 = New System.Windows.Forms.PictureBox()
        Me.pic26 = New System.Windows.Forms.PictureBox()
        Me.pic25 = New System.Windows.Forms.PictureBox()
        Me.pic24 = New System.Windows.Forms.PictureBox()
        Me.pic23 = New System.Windows.Forms.PictureBox()
        Me.pic22 = New System.Windows.Forms.PictureBox()
        Me.pic21 = New System.Windows.Forms.PictureBox()
        Me.pic20 = New System.Windows.Forms.PictureBox()
        Me.pic19 = New System.Windows.Forms.PictureBox()
        Me.pic18 = New System.Windows.Forms.PictureBox()
        Me.pic17 = New System.Windows.Forms.PictureBox()
        Me.pic16 = New System.Windows.Forms.PictureBox()
        Me.pic15 = New System.Windows.Forms.PictureBox()
        Me.pic14 = New System.Windows.Forms.PictureBox()
        Me.pic13 = New System.Windows.Forms.PictureBox()
        Me.pic12 = New System.Windows.Forms.PictureBox()
        Me.pic11 = New System.Windows.Forms.PictureBox()
        Me.pic10 = New System.Windows.Forms.PictureBox()
        Me.pic09 = New System.Windows.Forms.PictureBox()
        Me.pic08 = New System.Windows.Forms.PictureBox()
        Me.pic07 = New System.Windows.Forms.PictureBox()
        Me.pic06 = New System.Windows.Forms.PictureBox()
        Me.pic05 = New System.Windows.Forms.PictureBox()
        Me.pic04 = New System.Windows.Forms.PictureBox()
        Me.pic03 = New System.Windows.Forms.PictureBox()
        Me.pic02 = New System.Windows.Forms.PictureBox()
        Me.pic01 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxMain = New System.Windows.Forms.PictureBox()
        Me.picPegCover3 = New System.Windows.Forms.PictureBox()
        Me.picPegCover4 = New System.Windows.Forms.PictureBox()
        Me.picPegCover5 = New System.Windows.Forms.PictureBox()
        Me.picPegCover6 = New System.Windows.Forms.PictureBox()
        Me.picPegCover7 = New System.Windows.Forms.PictureBox()
        Me.picPegCover8 = New System.Windows.Forms.PictureBox()
        Me.NamesToChange = New System.Windows.Forms.ListView()
        Me.NamesChanged = New System.Windows.Forms.ListView()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AboutMasterMindToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip4.SuspendLayout()
        Me.ContextMenuStrip3.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.pic008, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic007, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic006, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic005, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic004, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic003, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPegCover2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic002, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic06Felt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic05Felt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic04Felt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic03Felt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic02Felt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic01Felt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPegCover1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic001, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSolutionCover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic0004, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic0003, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic0002, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic0001, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPegCover3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPegCover4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPegCover5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPegCover6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPegCover7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPegCover8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnGetGems
        '
        Me.btnGetGems.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetGems.Location = New System.Drawing.Point(252, 477)
        Me.btnGetGems.Name = "btnGetGems"
        Me.btnGetGems.Size = New System.Drawing.Size(68, 55)
        Me.btnGetGems.TabIndex = 186
        Me.btnGetGems.Text = " Get  Gems"
        Me.btnGetGems.UseVisualStyleBackColor = True
        '
        'lblLevel
        '
        Me.lblLevel.BackColor = System.Drawing.SystemColors.Window
        Me.lblLevel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLevel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLevel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblLevel.Location = New System.Drawing.Point(158, 543)
        Me.lblLevel.Name = "lblLevel"
        Me.lblLevel.Size = New System.Drawing.Size(25, 15)
        Me.lblLevel.TabIndex = 184
        Me.lblLevel.Text = "0"
        Me.lblLevel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(122, 544)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 15)
        Me.Label9.TabIndex = 183
        Me.Label9.Text = "Level"
        '
        'lblPoints
        '
        Me.lblPoints.BackColor = System.Drawing.SystemColors.Window
        Me.lblPoints.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPoints.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPoints.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPoints.Location = New System.Drawing.Point(268, 543)
        Me.lblPoints.Name = "lblPoints"
        Me.lblPoints.Size = New System.Drawing.Size(51, 15)
        Me.lblPoints.TabIndex = 182
        Me.lblPoints.Text = "0"
        Me.lblPoints.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(228, 544)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 15)
        Me.Label6.TabIndex = 181
        Me.Label6.Text = "Points"
        '
        'lblRound
        '
        Me.lblRound.BackColor = System.Drawing.SystemColors.Window
        Me.lblRound.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRound.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRound.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblRound.Location = New System.Drawing.Point(50, 543)
        Me.lblRound.Name = "lblRound"
        Me.lblRound.Size = New System.Drawing.Size(25, 15)
        Me.lblRound.TabIndex = 180
        Me.lblRound.Text = "0"
        Me.lblRound.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 544)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 15)
        Me.Label2.TabIndex = 179
        Me.Label2.Text = "Round"
        '
        'RichTextBox2
        '
        Me.RichTextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.RichTextBox2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RichTextBox2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox2.Location = New System.Drawing.Point(92, 478)
        Me.RichTextBox2.MaxLength = 50
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.ReadOnly = True
        Me.RichTextBox2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RichTextBox2.Size = New System.Drawing.Size(152, 22)
        Me.RichTextBox2.TabIndex = 175
        Me.RichTextBox2.TabStop = False
        Me.RichTextBox2.Text = "Host"
        '
        'btnTYHost
        '
        Me.btnTYHost.ContextMenuStrip = Me.ContextMenuStrip4
        Me.btnTYHost.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTYHost.Location = New System.Drawing.Point(171, 509)
        Me.btnTYHost.Name = "btnTYHost"
        Me.btnTYHost.Size = New System.Drawing.Size(73, 23)
        Me.btnTYHost.TabIndex = 178
        Me.btnTYHost.TabStop = False
        Me.btnTYHost.Text = "TY Host"
        Me.btnTYHost.UseMnemonic = False
        Me.btnTYHost.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip4
        '
        Me.ContextMenuStrip4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AwwwwwToolStripMenuItem})
        Me.ContextMenuStrip4.Name = "ContextMenuStrip4"
        Me.ContextMenuStrip4.Size = New System.Drawing.Size(133, 26)
        '
        'AwwwwwToolStripMenuItem
        '
        Me.AwwwwwToolStripMenuItem.Name = "AwwwwwToolStripMenuItem"
        Me.AwwwwwToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.AwwwwwToolStripMenuItem.Text = "Awwwww"
        '
        'btnGoodLuck
        '
        Me.btnGoodLuck.ContextMenuStrip = Me.ContextMenuStrip3
        Me.btnGoodLuck.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGoodLuck.Location = New System.Drawing.Point(91, 509)
        Me.btnGoodLuck.Name = "btnGoodLuck"
        Me.btnGoodLuck.Size = New System.Drawing.Size(74, 23)
        Me.btnGoodLuck.TabIndex = 177
        Me.btnGoodLuck.TabStop = False
        Me.btnGoodLuck.Text = "GLE"
        Me.btnGoodLuck.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GLToolStripMenuItem, Me.TYToolStripMenuItem})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip3"
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(90, 48)
        '
        'GLToolStripMenuItem
        '
        Me.GLToolStripMenuItem.Name = "GLToolStripMenuItem"
        Me.GLToolStripMenuItem.Size = New System.Drawing.Size(89, 22)
        Me.GLToolStripMenuItem.Text = "GL"
        '
        'TYToolStripMenuItem
        '
        Me.TYToolStripMenuItem.Name = "TYToolStripMenuItem"
        Me.TYToolStripMenuItem.Size = New System.Drawing.Size(89, 22)
        Me.TYToolStripMenuItem.Text = "TY"
        '
        'btnWTG
        '
        Me.btnWTG.ContextMenuStrip = Me.ContextMenuStrip2
        Me.btnWTG.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWTG.Location = New System.Drawing.Point(10, 509)
        Me.btnWTG.Name = "btnWTG"
        Me.btnWTG.Size = New System.Drawing.Size(75, 23)
        Me.btnWTG.TabIndex = 176
        Me.btnWTG.TabStop = False
        Me.btnWTG.Text = "WTG"
        Me.btnWTG.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WTGDPWinnersToolStripMenuItem, Me.WTGWinnersToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(171, 48)
        '
        'WTGDPWinnersToolStripMenuItem
        '
        Me.WTGDPWinnersToolStripMenuItem.Name = "WTGDPWinnersToolStripMenuItem"
        Me.WTGDPWinnersToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.WTGDPWinnersToolStripMenuItem.Text = "WTG DP Winners"
        '
        'WTGWinnersToolStripMenuItem
        '
        Me.WTGWinnersToolStripMenuItem.Name = "WTGWinnersToolStripMenuItem"
        Me.WTGWinnersToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.WTGWinnersToolStripMenuItem.Text = "WTG Winners"
        '
        'btnRegister
        '
        Me.btnRegister.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegister.Location = New System.Drawing.Point(10, 477)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.Size = New System.Drawing.Size(75, 23)
        Me.btnRegister.TabIndex = 174
        Me.btnRegister.Text = "Register"
        Me.btnRegister.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem1, Me.ViewToolStripMenuItem1, Me.ToolsToolStripMenuItem1, Me.HelpToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(331, 24)
        Me.MenuStrip1.TabIndex = 173
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem1
        '
        Me.FileToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResetToolStripMenuItem, Me.ToolStripSeparator1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem1.Name = "FileToolStripMenuItem1"
        Me.FileToolStripMenuItem1.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem1.Text = "File"
        '
        'ResetToolStripMenuItem
        '
        Me.ResetToolStripMenuItem.Name = "ResetToolStripMenuItem"
        Me.ResetToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.ResetToolStripMenuItem.Text = "Reset"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(99, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ViewToolStripMenuItem1
        '
        Me.ViewToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AlwaysOnTopToolStripMenuItem})
        Me.ViewToolStripMenuItem1.Name = "ViewToolStripMenuItem1"
        Me.ViewToolStripMenuItem1.Size = New System.Drawing.Size(44, 20)
        Me.ViewToolStripMenuItem1.Text = "View"
        '
        'AlwaysOnTopToolStripMenuItem
        '
        Me.AlwaysOnTopToolStripMenuItem.Name = "AlwaysOnTopToolStripMenuItem"
        Me.AlwaysOnTopToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AlwaysOnTopToolStripMenuItem.Text = "Always on Top"
        '
        'ToolsToolStripMenuItem1
        '
        Me.ToolsToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SoundToolStripMenuItem})
        Me.ToolsToolStripMenuItem1.Name = "ToolsToolStripMenuItem1"
        Me.ToolsToolStripMenuItem1.Size = New System.Drawing.Size(48, 20)
        Me.ToolsToolStripMenuItem1.Text = "Tools"
        '
        'SoundToolStripMenuItem
        '
        Me.SoundToolStripMenuItem.Name = "SoundToolStripMenuItem"
        Me.SoundToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.SoundToolStripMenuItem.Text = "Sound"
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.ToolStripSeparator2, Me.HowToPlayToolStripMenuItem})
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem1.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.AboutToolStripMenuItem.Text = "About Master Mind..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(183, 6)
        '
        'HowToPlayToolStripMenuItem
        '
        Me.HowToPlayToolStripMenuItem.Name = "HowToPlayToolStripMenuItem"
        Me.HowToPlayToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.HowToPlayToolStripMenuItem.Text = "How to Play..."
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(10, 563)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(308, 53)
        Me.RichTextBox1.TabIndex = 230
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.Visible = False
        '
        'pic008
        '
        Me.pic008.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic008Dent
        Me.pic008.Location = New System.Drawing.Point(32, 95)
        Me.pic008.Name = "pic008"
        Me.pic008.Padding = New System.Windows.Forms.Padding(3)
        Me.pic008.Size = New System.Drawing.Size(32, 32)
        Me.pic008.TabIndex = 242
        Me.pic008.TabStop = False
        '
        'pic007
        '
        Me.pic007.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic007Dent
        Me.pic007.Location = New System.Drawing.Point(32, 139)
        Me.pic007.Name = "pic007"
        Me.pic007.Padding = New System.Windows.Forms.Padding(3)
        Me.pic007.Size = New System.Drawing.Size(32, 32)
        Me.pic007.TabIndex = 241
        Me.pic007.TabStop = False
        '
        'pic006
        '
        Me.pic006.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic006Dent
        Me.pic006.Location = New System.Drawing.Point(32, 183)
        Me.pic006.Name = "pic006"
        Me.pic006.Padding = New System.Windows.Forms.Padding(3)
        Me.pic006.Size = New System.Drawing.Size(32, 32)
        Me.pic006.TabIndex = 240
        Me.pic006.TabStop = False
        '
        'pic005
        '
        Me.pic005.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic005Dent
        Me.pic005.Location = New System.Drawing.Point(32, 226)
        Me.pic005.Name = "pic005"
        Me.pic005.Padding = New System.Windows.Forms.Padding(3)
        Me.pic005.Size = New System.Drawing.Size(32, 32)
        Me.pic005.TabIndex = 239
        Me.pic005.TabStop = False
        '
        'pic004
        '
        Me.pic004.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic004Dent
        Me.pic004.Location = New System.Drawing.Point(32, 270)
        Me.pic004.Name = "pic004"
        Me.pic004.Padding = New System.Windows.Forms.Padding(3)
        Me.pic004.Size = New System.Drawing.Size(32, 32)
        Me.pic004.TabIndex = 238
        Me.pic004.TabStop = False
        '
        'pic003
        '
        Me.pic003.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic003Dent
        Me.pic003.Location = New System.Drawing.Point(32, 314)
        Me.pic003.Name = "pic003"
        Me.pic003.Padding = New System.Windows.Forms.Padding(3)
        Me.pic003.Size = New System.Drawing.Size(32, 32)
        Me.pic003.TabIndex = 237
        Me.pic003.TabStop = False
        '
        'picPegCover2
        '
        Me.picPegCover2.Image = Global.Master_Mind.My.Resources.Resources.PegCover
        Me.picPegCover2.Location = New System.Drawing.Point(31, 356)
        Me.picPegCover2.Name = "picPegCover2"
        Me.picPegCover2.Size = New System.Drawing.Size(35, 36)
        Me.picPegCover2.TabIndex = 226
        Me.picPegCover2.TabStop = False
        '
        'pic002
        '
        Me.pic002.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic002Dent
        Me.pic002.Location = New System.Drawing.Point(32, 357)
        Me.pic002.Name = "pic002"
        Me.pic002.Padding = New System.Windows.Forms.Padding(3)
        Me.pic002.Size = New System.Drawing.Size(32, 32)
        Me.pic002.TabIndex = 236
        Me.pic002.TabStop = False
        '
        'pic06Felt
        '
        Me.pic06Felt.BackgroundImage = Global.Master_Mind.My.Resources.Resources.picFelt6
        Me.pic06Felt.Enabled = False
        Me.pic06Felt.Image = Global.Master_Mind.My.Resources.Resources.pic06FeltRed
        Me.pic06Felt.Location = New System.Drawing.Point(256, 44)
        Me.pic06Felt.Name = "pic06Felt"
        Me.pic06Felt.Size = New System.Drawing.Size(56, 55)
        Me.pic06Felt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic06Felt.TabIndex = 235
        Me.pic06Felt.TabStop = False
        '
        'pic05Felt
        '
        Me.pic05Felt.BackgroundImage = Global.Master_Mind.My.Resources.Resources.picFelt5
        Me.pic05Felt.Enabled = False
        Me.pic05Felt.Image = Global.Master_Mind.My.Resources.Resources.pic05FeltPink
        Me.pic05Felt.Location = New System.Drawing.Point(257, 107)
        Me.pic05Felt.Name = "pic05Felt"
        Me.pic05Felt.Size = New System.Drawing.Size(54, 58)
        Me.pic05Felt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic05Felt.TabIndex = 234
        Me.pic05Felt.TabStop = False
        '
        'pic04Felt
        '
        Me.pic04Felt.BackgroundImage = Global.Master_Mind.My.Resources.Resources.picFelt4
        Me.pic04Felt.Enabled = False
        Me.pic04Felt.Image = Global.Master_Mind.My.Resources.Resources.pic04FeltBlue
        Me.pic04Felt.Location = New System.Drawing.Point(257, 173)
        Me.pic04Felt.Name = "pic04Felt"
        Me.pic04Felt.Size = New System.Drawing.Size(54, 58)
        Me.pic04Felt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic04Felt.TabIndex = 233
        Me.pic04Felt.TabStop = False
        '
        'pic03Felt
        '
        Me.pic03Felt.BackgroundImage = Global.Master_Mind.My.Resources.Resources.picFelt3
        Me.pic03Felt.Enabled = False
        Me.pic03Felt.Image = Global.Master_Mind.My.Resources.Resources.pic03FeltOrange
        Me.pic03Felt.Location = New System.Drawing.Point(257, 254)
        Me.pic03Felt.Name = "pic03Felt"
        Me.pic03Felt.Size = New System.Drawing.Size(54, 54)
        Me.pic03Felt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic03Felt.TabIndex = 232
        Me.pic03Felt.TabStop = False
        '
        'pic02Felt
        '
        Me.pic02Felt.BackgroundImage = Global.Master_Mind.My.Resources.Resources.picFelt2
        Me.pic02Felt.Enabled = False
        Me.pic02Felt.Image = Global.Master_Mind.My.Resources.Resources.pic02FeltYellow
        Me.pic02Felt.Location = New System.Drawing.Point(257, 317)
        Me.pic02Felt.Name = "pic02Felt"
        Me.pic02Felt.Size = New System.Drawing.Size(53, 58)
        Me.pic02Felt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic02Felt.TabIndex = 229
        Me.pic02Felt.TabStop = False
        '
        'pic01Felt
        '
        Me.pic01Felt.BackgroundImage = Global.Master_Mind.My.Resources.Resources.picFelt1
        Me.pic01Felt.Enabled = False
        Me.pic01Felt.Image = Global.Master_Mind.My.Resources.Resources.pic01FeltGreen
        Me.pic01Felt.Location = New System.Drawing.Point(258, 384)
        Me.pic01Felt.Name = "pic01Felt"
        Me.pic01Felt.Size = New System.Drawing.Size(52, 56)
        Me.pic01Felt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic01Felt.TabIndex = 228
        Me.pic01Felt.TabStop = False
        '
        'picPegCover1
        '
        Me.picPegCover1.Image = Global.Master_Mind.My.Resources.Resources.PegCover
        Me.picPegCover1.Location = New System.Drawing.Point(31, 400)
        Me.picPegCover1.Name = "picPegCover1"
        Me.picPegCover1.Size = New System.Drawing.Size(35, 36)
        Me.picPegCover1.TabIndex = 224
        Me.picPegCover1.TabStop = False
        '
        'pic001
        '
        Me.pic001.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic001Dent
        Me.pic001.Location = New System.Drawing.Point(32, 401)
        Me.pic001.Name = "pic001"
        Me.pic001.Padding = New System.Windows.Forms.Padding(3)
        Me.pic001.Size = New System.Drawing.Size(32, 32)
        Me.pic001.TabIndex = 225
        Me.pic001.TabStop = False
        '
        'picSolutionCover
        '
        Me.picSolutionCover.Image = Global.Master_Mind.My.Resources.Resources.SolutionCover
        Me.picSolutionCover.Location = New System.Drawing.Point(72, 45)
        Me.picSolutionCover.Name = "picSolutionCover"
        Me.picSolutionCover.Size = New System.Drawing.Size(151, 46)
        Me.picSolutionCover.TabIndex = 223
        Me.picSolutionCover.TabStop = False
        '
        'pic0004
        '
        Me.pic0004.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic0004Dent
        Me.pic0004.Location = New System.Drawing.Point(189, 51)
        Me.pic0004.Name = "pic0004"
        Me.pic0004.Size = New System.Drawing.Size(32, 32)
        Me.pic0004.TabIndex = 222
        Me.pic0004.TabStop = False
        '
        'pic0003
        '
        Me.pic0003.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic0003Dent
        Me.pic0003.Location = New System.Drawing.Point(151, 51)
        Me.pic0003.Name = "pic0003"
        Me.pic0003.Size = New System.Drawing.Size(32, 32)
        Me.pic0003.TabIndex = 221
        Me.pic0003.TabStop = False
        '
        'pic0002
        '
        Me.pic0002.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic0002Dent
        Me.pic0002.Location = New System.Drawing.Point(113, 51)
        Me.pic0002.Name = "pic0002"
        Me.pic0002.Size = New System.Drawing.Size(32, 32)
        Me.pic0002.TabIndex = 220
        Me.pic0002.TabStop = False
        '
        'pic0001
        '
        Me.pic0001.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic0001Dent
        Me.pic0001.Location = New System.Drawing.Point(75, 51)
        Me.pic0001.Name = "pic0001"
        Me.pic0001.Size = New System.Drawing.Size(32, 32)
        Me.pic0001.TabIndex = 219
        Me.pic0001.TabStop = False
        '
        'pic32
        '
        Me.pic32.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic32Dent
        Me.pic32.Location = New System.Drawing.Point(189, 95)
        Me.pic32.Name = "pic32"
        Me.pic32.Size = New System.Drawing.Size(32, 32)
        Me.pic32.TabIndex = 218
        Me.pic32.TabStop = False
        '
        'pic31
        '
        Me.pic31.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic31Dent
        Me.pic31.Location = New System.Drawing.Point(151, 95)
        Me.pic31.Name = "pic31"
        Me.pic31.Size = New System.Drawing.Size(32, 32)
        Me.pic31.TabIndex = 217
        Me.pic31.TabStop = False
        '
        'pic30
        '
        Me.pic30.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic30Dent
        Me.pic30.Location = New System.Drawing.Point(113, 95)
        Me.pic30.Name = "pic30"
        Me.pic30.Size = New System.Drawing.Size(32, 32)
        Me.pic30.TabIndex = 216
        Me.pic30.TabStop = False
        '
        'pic29
        '
        Me.pic29.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic29Dent
        Me.pic29.Location = New System.Drawing.Point(75, 95)
        Me.pic29.Name = "pic29"
        Me.pic29.Size = New System.Drawing.Size(32, 32)
        Me.pic29.TabIndex = 215
        Me.pic29.TabStop = False
        '
        'pic28
        '
        Me.pic28.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic28Dent
        Me.pic28.Location = New System.Drawing.Point(189, 139)
        Me.pic28.Name = "pic28"
        Me.pic28.Size = New System.Drawing.Size(32, 32)
        Me.pic28.TabIndex = 214
        Me.pic28.TabStop = False
        '
        'pic27
        '
        Me.pic27.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic27Dent
        Me.pic27.Location = New System.Drawing.Point(151, 139)
        Me.pic27.Name = "pic27"
        Me.pic27.Size = New System.Drawing.Size(32, 32)
        Me.pic27.TabIndex = 213
        Me.pic27.TabStop = False
        '
        'pic26
        '
        Me.pic26.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic26Dent
        Me.pic26.Location = New System.Drawing.Point(113, 139)
        Me.pic26.Name = "pic26"
        Me.pic26.Size = New System.Drawing.Size(32, 32)
        Me.pic26.TabIndex = 212
        Me.pic26.TabStop = False
        '
        'pic25
        '
        Me.pic25.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic25Dent
        Me.pic25.Location = New System.Drawing.Point(75, 139)
        Me.pic25.Name = "pic25"
        Me.pic25.Size = New System.Drawing.Size(32, 32)
        Me.pic25.TabIndex = 211
        Me.pic25.TabStop = False
        '
        'pic24
        '
        Me.pic24.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic24Dent
        Me.pic24.Location = New System.Drawing.Point(189, 183)
        Me.pic24.Name = "pic24"
        Me.pic24.Size = New System.Drawing.Size(32, 32)
        Me.pic24.TabIndex = 210
        Me.pic24.TabStop = False
        '
        'pic23
        '
        Me.pic23.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic23Dent
        Me.pic23.Location = New System.Drawing.Point(151, 183)
        Me.pic23.Name = "pic23"
        Me.pic23.Size = New System.Drawing.Size(32, 32)
        Me.pic23.TabIndex = 209
        Me.pic23.TabStop = False
        '
        'pic22
        '
        Me.pic22.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic22Dent
        Me.pic22.Location = New System.Drawing.Point(113, 183)
        Me.pic22.Name = "pic22"
        Me.pic22.Size = New System.Drawing.Size(32, 32)
        Me.pic22.TabIndex = 208
        Me.pic22.TabStop = False
        '
        'pic21
        '
        Me.pic21.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic21Dent
        Me.pic21.Location = New System.Drawing.Point(75, 183)
        Me.pic21.Name = "pic21"
        Me.pic21.Size = New System.Drawing.Size(32, 32)
        Me.pic21.TabIndex = 207
        Me.pic21.TabStop = False
        '
        'pic20
        '
        Me.pic20.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic20Dent
        Me.pic20.Location = New System.Drawing.Point(189, 226)
        Me.pic20.Name = "pic20"
        Me.pic20.Size = New System.Drawing.Size(32, 32)
        Me.pic20.TabIndex = 206
        Me.pic20.TabStop = False
        '
        'pic19
        '
        Me.pic19.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic19Dent
        Me.pic19.Location = New System.Drawing.Point(151, 226)
        Me.pic19.Name = "pic19"
        Me.pic19.Size = New System.Drawing.Size(32, 32)
        Me.pic19.TabIndex = 205
        Me.pic19.TabStop = False
        '
        'pic18
        '
        Me.pic18.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic18Dent
        Me.pic18.Location = New System.Drawing.Point(113, 226)
        Me.pic18.Name = "pic18"
        Me.pic18.Size = New System.Drawing.Size(32, 32)
        Me.pic18.TabIndex = 204
        Me.pic18.TabStop = False
        '
        'pic17
        '
        Me.pic17.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic17Dent
        Me.pic17.Location = New System.Drawing.Point(75, 226)
        Me.pic17.Name = "pic17"
        Me.pic17.Size = New System.Drawing.Size(32, 32)
        Me.pic17.TabIndex = 203
        Me.pic17.TabStop = False
        '
        'pic16
        '
        Me.pic16.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic16Dent
        Me.pic16.Location = New System.Drawing.Point(189, 270)
        Me.pic16.Name = "pic16"
        Me.pic16.Size = New System.Drawing.Size(32, 32)
        Me.pic16.TabIndex = 202
        Me.pic16.TabStop = False
        '
        'pic15
        '
        Me.pic15.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic15Dent
        Me.pic15.Location = New System.Drawing.Point(151, 270)
        Me.pic15.Name = "pic15"
        Me.pic15.Size = New System.Drawing.Size(32, 32)
        Me.pic15.TabIndex = 201
        Me.pic15.TabStop = False
        '
        'pic14
        '
        Me.pic14.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic14Dent
        Me.pic14.Location = New System.Drawing.Point(113, 270)
        Me.pic14.Name = "pic14"
        Me.pic14.Size = New System.Drawing.Size(32, 32)
        Me.pic14.TabIndex = 200
        Me.pic14.TabStop = False
        '
        'pic13
        '
        Me.pic13.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic13Dent
        Me.pic13.Location = New System.Drawing.Point(75, 270)
        Me.pic13.Name = "pic13"
        Me.pic13.Size = New System.Drawing.Size(32, 32)
        Me.pic13.TabIndex = 199
        Me.pic13.TabStop = False
        '
        'pic12
        '
        Me.pic12.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic12Dent
        Me.pic12.Location = New System.Drawing.Point(189, 314)
        Me.pic12.Name = "pic12"
        Me.pic12.Size = New System.Drawing.Size(32, 32)
        Me.pic12.TabIndex = 198
        Me.pic12.TabStop = False
        '
        'pic11
        '
        Me.pic11.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic11Dent
        Me.pic11.Location = New System.Drawing.Point(151, 314)
        Me.pic11.Name = "pic11"
        Me.pic11.Size = New System.Drawing.Size(32, 32)
        Me.pic11.TabIndex = 197
        Me.pic11.TabStop = False
        '
        'pic10
        '
        Me.pic10.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic10Dent
        Me.pic10.Location = New System.Drawing.Point(113, 314)
        Me.pic10.Name = "pic10"
        Me.pic10.Size = New System.Drawing.Size(32, 32)
        Me.pic10.TabIndex = 196
        Me.pic10.TabStop = False
        '
        'pic09
        '
        Me.pic09.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic09Dent
        Me.pic09.Location = New System.Drawing.Point(75, 314)
        Me.pic09.Name = "pic09"
        Me.pic09.Size = New System.Drawing.Size(32, 32)
        Me.pic09.TabIndex = 195
        Me.pic09.TabStop = False
        '
        'pic08
        '
        Me.pic08.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic08Dent
        Me.pic08.Location = New System.Drawing.Point(189, 357)
        Me.pic08.Name = "pic08"
        Me.pic08.Size = New System.Drawing.Size(32, 32)
        Me.pic08.TabIndex = 194
        Me.pic08.TabStop = False
        '
        'pic07
        '
        Me.pic07.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic07Dent
        Me.pic07.Location = New System.Drawing.Point(151, 357)
        Me.pic07.Name = "pic07"
        Me.pic07.Size = New System.Drawing.Size(32, 32)
        Me.pic07.TabIndex = 193
        Me.pic07.TabStop = False
        '
        'pic06
        '
        Me.pic06.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic06Dent
        Me.pic06.Location = New System.Drawing.Point(113, 357)
        Me.pic06.Name = "pic06"
        Me.pic06.Size = New System.Drawing.Size(32, 32)
        Me.pic06.TabIndex = 192
        Me.pic06.TabStop = False
        '
        'pic05
        '
        Me.pic05.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic05Dent
        Me.pic05.Location = New System.Drawing.Point(75, 357)
        Me.pic05.Name = "pic05"
        Me.pic05.Size = New System.Drawing.Size(32, 32)
        Me.pic05.TabIndex = 191
        Me.pic05.TabStop = False
        '
        'pic04
        '
        Me.pic04.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic04Dent
        Me.pic04.Location = New System.Drawing.Point(189, 401)
        Me.pic04.Name = "pic04"
        Me.pic04.Size = New System.Drawing.Size(32, 32)
        Me.pic04.TabIndex = 190
        Me.pic04.TabStop = False
        '
        'pic03
        '
        Me.pic03.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic03Dent
        Me.pic03.Location = New System.Drawing.Point(151, 401)
        Me.pic03.Name = "pic03"
        Me.pic03.Size = New System.Drawing.Size(32, 32)
        Me.pic03.TabIndex = 189
        Me.pic03.TabStop = False
        '
        'pic02
        '
        Me.pic02.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic02Dent
        Me.pic02.Location = New System.Drawing.Point(113, 401)
        Me.pic02.Name = "pic02"
        Me.pic02.Size = New System.Drawing.Size(32, 32)
        Me.pic02.TabIndex = 188
        Me.pic02.TabStop = False
        '
        'pic01
        '
        Me.pic01.BackgroundImage = Global.Master_Mind.My.Resources.Resources.pic01Dent
        Me.pic01.Location = New System.Drawing.Point(75, 401)
        Me.pic01.Name = "pic01"
        Me.pic01.Size = New System.Drawing.Size(32, 32)
        Me.pic01.TabIndex = 187
        Me.pic01.TabStop = False
        '
        'PictureBoxMain
        '
        Me.PictureBoxMain.Image = Global.Master_Mind.My.Resources.Resources.MasterMind
        Me.PictureBoxMain.Location = New System.Drawing.Point(-6, 15)
        Me.PictureBoxMain.Name = "PictureBoxMain"
        Me.PictureBoxMain.Size = New System.Drawing.Size(344, 452)
        Me.PictureBoxMain.TabIndex = 185
        Me.PictureBoxMain.TabStop = False
        '
        'picPegCover3
        '
        Me.picPegCover3.Image = Global.Master_Mind.My.Resources.Resources.PegCover
        Me.picPegCover3.Location = New System.Drawing.Point(31, 312)
        Me.picPegCover3.Name = "picPegCover3"
        Me.picPegCover3.Size = New System.Drawing.Size(35, 36)
        Me.picPegCover3.TabIndex = 243
        Me.picPegCover3.TabStop = False
        Me.picPegCover3.Visible = False
        '
        'picPegCover4
        '
        Me.picPegCover4.Image = Global.Master_Mind.My.Resources.Resources.PegCover
        Me.picPegCover4.Location = New System.Drawing.Point(31, 268)
        Me.picPegCover4.Name = "picPegCover4"
        Me.picPegCover4.Size = New System.Drawing.Size(35, 36)
        Me.picPegCover4.TabIndex = 244
        Me.picPegCover4.TabStop = False
        Me.picPegCover4.Visible = False
        '
        'picPegCover5
        '
        Me.picPegCover5.Image = Global.Master_Mind.My.Resources.Resources.PegCover
        Me.picPegCover5.Location = New System.Drawing.Point(31, 224)
        Me.picPegCover5.Name = "picPegCover5"
        Me.picPegCover5.Size = New System.Drawing.Size(35, 36)
        Me.picPegCover5.TabIndex = 245
        Me.picPegCover5.TabStop = False
        Me.picPegCover5.Visible = False
        '
        'picPegCover6
        '
        Me.picPegCover6.Image = Global.Master_Mind.My.Resources.Resources.PegCover
        Me.picPegCover6.Location = New System.Drawing.Point(31, 181)
        Me.picPegCover6.Name = "picPegCover6"
        Me.picPegCover6.Size = New System.Drawing.Size(35, 36)
        Me.picPegCover6.TabIndex = 246
        Me.picPegCover6.TabStop = False
        Me.picPegCover6.Visible = False
        '
        'picPegCover7
        '
        Me.picPegCover7.Image = Global.Master_Mind.My.Resources.Resources.PegCover
        Me.picPegCover7.Location = New System.Drawing.Point(31, 137)
        Me.picPegCover7.Name = "picPegCover7"
        Me.picPegCover7.Size = New System.Drawing.Size(35, 36)
        Me.picPegCover7.TabIndex = 247
        Me.picPegCover7.TabStop = False
        Me.picPegCover7.Visible = False
        '
        'picPegCover8
        '
        Me.picPegCover8.Image = Global.Master_Mind.My.Resources.Resources.PegCover
        Me.picPegCover8.Location = New System.Drawing.Point(31, 93)
        Me.picPegCover8.Name = "picPegCover8"
        Me.picPegCover8.Size = New System.Drawing.Size(35, 36)
        Me.picPegCover8.TabIndex = 248
        Me.picPegCover8.TabStop = False
        Me.picPegCover8.Visible = False
        '
        'NamesToChange
        '
        Me.NamesToChange.Location = New System.Drawing.Point(328, 518)
        Me.NamesToChange.Name = "NamesToChange"
        Me.NamesToChange.Size = New System.Drawing.Size(46, 46)
        Me.NamesToChange.TabIndex = 250
        Me.NamesToChange.UseCompatibleStateImageBehavior = False
        Me.NamesToChange.View = System.Windows.Forms.View.Details
        Me.NamesToChange.Visible = False
        '
        'NamesChanged
        '
        Me.NamesChanged.Location = New System.Drawing.Point(328, 471)
        Me.NamesChanged.Name = "NamesChanged"
        Me.NamesChanged.Size = New System.Drawing.Size(46, 46)
        Me.NamesChanged.TabIndex = 249
        Me.NamesChanged.UseCompatibleStateImageBehavior = False
        Me.NamesChanged.View = System.Windows.Forms.View.Details
        Me.NamesChanged.Visible = False
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Master Mind Card"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutMasterMindToolStripMenuItem, Me.ToolStripSeparator3, Me.ExitToolStripMenuItem1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(178, 54)
        '
        'AboutMasterMindToolStripMenuItem
        '
        Me.AboutMasterMindToolStripMenuItem.Name = "AboutMasterMindToolStripMenuItem"
        Me.AboutMasterMindToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.AboutMasterMindToolStripMenuItem.Text = "About Master Mind"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(174, 6)
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        Me.ExitToolStripMenuItem1.Size = New System.Drawing.Size(177, 22)
        Me.ExitToolStripMenuItem1.Text = "Exit"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(331, 567)
        Me.Controls.Add(Me.NamesToChange)
        Me.Controls.Add(Me.NamesChanged)
        Me.Controls.Add(Me.picPegCover8)
        Me.Controls.Add(Me.picPegCover7)
        Me.Controls.Add(Me.picPegCover6)
        Me.Controls.Add(Me.picPegCover5)
        Me.Controls.Add(Me.picPegCover4)
        Me.Controls.Add(Me.picPegCover3)
        Me.Controls.Add(Me.pic008)
        Me.Controls.Add(Me.pic007)
        Me.Controls.Add(Me.pic006)
        Me.Controls.Add(Me.pic005)
        Me.Controls.Add(Me.pic004)
        Me.Controls.Add(Me.pic003)
        Me.Controls.Add(Me.picPegCover2)
        Me.Controls.Add(Me.pic002)
        Me.Controls.Add(Me.pic06Felt)
        Me.Controls.Add(Me.pic05Felt)
        Me.Controls.Add(Me.pic04Felt)
        Me.Controls.Add(Me.pic03Felt)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.pic02Felt)
        Me.Controls.Add(Me.pic01Felt)
        Me.Controls.Add(Me.picPegCover1)
        Me.Controls.Add(Me.pic001)
        Me.Controls.Add(Me.picSolutionCover)
        Me.Controls.Add(Me.pic0004)
        Me.Controls.Add(Me.pic0003)
        Me.Controls.Add(Me.pic0002)
        Me.Controls.Add(Me.pic0001)
        Me.Controls.Add(Me.pic32)
        Me.Controls.Add(Me.pic31)
        Me.Controls.Add(Me.pic30)
        Me.Controls.Add(Me.pic29)
        Me.Controls.Add(Me.pic28)
        Me.Controls.Add(Me.pic27)
        Me.Controls.Add(Me.pic26)
        Me.Controls.Add(Me.pic25)
        Me.Controls.Add(Me.pic24)
        Me.Controls.Add(Me.pic23)
        Me.Controls.Add(Me.pic22)
        Me.Controls.Add(Me.pic21)
        Me.Controls.Add(Me.pic20)
        Me.Controls.Add(Me.pic19)
        Me.Controls.Add(Me.pic18)
        Me.Controls.Add(Me.pic17)
        Me.Controls.Add(Me.pic16)
        Me.Controls.Add(Me.pic15)
        Me.Controls.Add(Me.pic14)
        Me.Controls.Add(Me.pic13)
        Me.Controls.Add(Me.pic12)
        Me.Controls.Add(Me.pic11)
        Me.Controls.Add(Me.pic10)
        Me.Controls.Add(Me.pic09)
        Me.Controls.Add(Me.pic08)
        Me.Controls.Add(Me.pic07)
        Me.Controls.Add(Me.pic06)
        Me.Controls.Add(Me.pic05)
        Me.Controls.Add(Me.pic04)
        Me.Controls.Add(Me.pic03)
        Me.Controls.Add(Me.pic02)
        Me.Controls.Add(Me.pic01)
        Me.Controls.Add(Me.btnGetGems)
        Me.Controls.Add(Me.lblLevel)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lblPoints)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblRound)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.RichTextBox2)
        Me.Controls.Add(Me.btnTYHost)
        Me.Controls.Add(Me.btnGoodLuck)
        Me.Controls.Add(Me.btnWTG)
        Me.Controls.Add(Me.btnRegister)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PictureBoxMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "Master Mind Card v1.01"
        Me.ContextMenuStrip4.ResumeLayout(False)
        Me.ContextMenuStrip3.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.pic008, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic007, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic006, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic005, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic004, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic003, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPegCover2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic002, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic06Felt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic05Felt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic04Felt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic03Felt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic02Felt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic01Felt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPegCover1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic001, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSolutionCover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic0004, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic0003, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic0002, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic0001, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPegCover3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPegCover4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPegCover5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPegCover6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPegCover7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPegCover8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
