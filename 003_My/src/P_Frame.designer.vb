<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P_Frame
    Inherits System.Windows.Forms.Form

    '注意：以下过程是 Windows 窗体设计器所必需的
    '使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(P_Frame))
        Me.pBanner = New System.Windows.Forms.Panel()
        Me.lCompLogo = New System.Windows.Forms.Label()
        Me.lLogo = New System.Windows.Forms.Label()
        Me.lEFN = New System.Windows.Forms.Label()
        Me.lVer = New System.Windows.Forms.Label()
        Me.lLicType = New System.Windows.Forms.Label()
        Me.pModule = New System.Windows.Forms.Panel()
        Me.bKL = New System.Windows.Forms.Button()
        Me.bTO = New System.Windows.Forms.Button()
        Me.bOP = New System.Windows.Forms.Button()
        Me.bCL = New System.Windows.Forms.Button()
        Me.bOPT = New System.Windows.Forms.Button()
        Me.bSR = New System.Windows.Forms.Button()
        Me.bBO = New System.Windows.Forms.Button()
        Me.bAM = New System.Windows.Forms.Button()
        Me.bRA = New System.Windows.Forms.Button()
        Me.bFS = New System.Windows.Forms.Button()
        Me.bD2F = New System.Windows.Forms.Button()
        Me.pInfo = New System.Windows.Forms.Panel()
        Me.pbInfo = New System.Windows.Forms.PictureBox()
        Me.lInfo = New System.Windows.Forms.Label()
        Me.pBottom = New System.Windows.Forms.Panel()
        Me.lNews = New System.Windows.Forms.Label()
        Me.lFB = New System.Windows.Forms.Label()
        Me.lTwitter = New System.Windows.Forms.Label()
        Me.lYTB = New System.Windows.Forms.Label()
        Me.lMenu = New System.Windows.Forms.Label()
        Me.lThemes = New System.Windows.Forms.Label()
        Me.lLang = New System.Windows.Forms.Label()
        Me.cmsThemes = New System.Windows.Forms.ContextMenuStrip()
        Me.tsmiBlue = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiGray = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiEggplant = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi139Mail = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiCust = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsLangs = New System.Windows.Forms.ContextMenuStrip()
        Me.cmsHelp = New System.Windows.Forms.ContextMenuStrip()
        Me.tsmiVFS = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiVCU = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCompare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSupport = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiODL = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiHome = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiFree = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCHome = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiTrans = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiRecommend = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCheckVersion = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.lProgress = New System.Windows.Forms.Label()
        Me.tCU = New System.Windows.Forms.Timer()
        Me.tLK = New System.Windows.Forms.Timer()
        Me.tDS = New System.Windows.Forms.Timer()
        Me.tt = New System.Windows.Forms.ToolTip()
        Me.tBg = New System.Windows.Forms.Timer()
        Me.tNews = New System.Windows.Forms.Timer()
        Me.cmsLicense = New System.Windows.Forms.ContextMenuStrip()
        Me.tsmiBuy = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiInputKey = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRetrieve = New System.Windows.Forms.ToolStripMenuItem()
        Me.tPos = New System.Windows.Forms.Timer()
        Me.ni = New System.Windows.Forms.NotifyIcon()
        Me.cmsSUAC = New System.Windows.Forms.ContextMenuStrip()
        Me.tResetKH = New System.Windows.Forms.Timer()
        Me.pBanner.SuspendLayout()
        Me.pModule.SuspendLayout()
        Me.pInfo.SuspendLayout()
        CType(Me.pbInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pBottom.SuspendLayout()
        Me.cmsThemes.SuspendLayout()
        Me.cmsHelp.SuspendLayout()
        Me.cmsLicense.SuspendLayout()
        Me.SuspendLayout()
        '
        'pBanner
        '
        Me.pBanner.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(129, Byte), Integer))
        Me.pBanner.Controls.Add(Me.lCompLogo)
        Me.pBanner.Controls.Add(Me.lLogo)
        Me.pBanner.Controls.Add(Me.lEFN)
        Me.pBanner.Controls.Add(Me.lVer)
        Me.pBanner.Controls.Add(Me.lLicType)
        Me.pBanner.Location = New System.Drawing.Point(0, 0)
        Me.pBanner.Name = "pBanner"
        Me.pBanner.Size = New System.Drawing.Size(10000, 64)
        Me.pBanner.TabIndex = 146
        '
        'lCompLogo
        '
        Me.lCompLogo.AccessibleName = "comp_home"
        Me.lCompLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lCompLogo.Image = My.Resources.Resources.tsslogo
        Me.lCompLogo.Location = New System.Drawing.Point(627, 2)
        Me.lCompLogo.Name = "lCompLogo"
        Me.lCompLogo.Size = New System.Drawing.Size(132, 60)
        Me.lCompLogo.TabIndex = 150
        '
        'lLogo
        '
        Me.lLogo.AccessibleName = "prod_home"
        Me.lLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lLogo.Image = My.Resources.Resources.logo64
        Me.lLogo.Location = New System.Drawing.Point(26, 0)
        Me.lLogo.Name = "lLogo"
        Me.lLogo.Size = New System.Drawing.Size(64, 64)
        Me.lLogo.TabIndex = 1
        '
        'lEFN
        '
        Me.lEFN.AccessibleName = "prod_home"
        Me.lEFN.AutoSize = True
        Me.lEFN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lEFN.Font = New System.Drawing.Font("Segoe UI", 18.9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lEFN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.lEFN.Location = New System.Drawing.Point(110, 9)
        Me.lEFN.Name = "lEFN"
        Me.lEFN.Size = New System.Drawing.Size(93, 25)
        Me.lEFN.TabIndex = 0
        Me.lEFN.Text = "WinExt®"
        '
        'lVer
        '
        Me.lVer.AutoSize = True
        Me.lVer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(182, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.lVer.Location = New System.Drawing.Point(113, 40)
        Me.lVer.Name = "lVer"
        Me.lVer.Size = New System.Drawing.Size(122, 15)
        Me.lVer.TabIndex = 149
        Me.lVer.Text = "Version 1.0 (Build 001)"
        '
        'lLicType
        '
        Me.lLicType.AutoSize = True
        Me.lLicType.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lLicType.Font = New System.Drawing.Font("Segoe UI", 15.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Pixel)
        Me.lLicType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lLicType.Location = New System.Drawing.Point(305, 21)
        Me.lLicType.Name = "lLicType"
        Me.lLicType.Size = New System.Drawing.Size(0, 20)
        Me.lLicType.TabIndex = 148
        Me.lLicType.Tag = ""
        Me.lLicType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pModule
        '
        Me.pModule.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.pModule.Controls.Add(Me.bKL)
        Me.pModule.Controls.Add(Me.bTO)
        Me.pModule.Controls.Add(Me.bOP)
        Me.pModule.Controls.Add(Me.bCL)
        Me.pModule.Controls.Add(Me.bOPT)
        Me.pModule.Controls.Add(Me.bSR)
        Me.pModule.Controls.Add(Me.bBO)
        Me.pModule.Controls.Add(Me.bAM)
        Me.pModule.Controls.Add(Me.bRA)
        Me.pModule.Controls.Add(Me.bFS)
        Me.pModule.Controls.Add(Me.bD2F)
        Me.pModule.ForeColor = System.Drawing.Color.White
        Me.pModule.Location = New System.Drawing.Point(0, 64)
        Me.pModule.Name = "pModule"
        Me.pModule.Size = New System.Drawing.Size(110, 10000)
        Me.pModule.TabIndex = 8001
        '
        'bKL
        '
        Me.bKL.AccessibleDescription = "launch"
        Me.bKL.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(119, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(119, Byte), Integer))
        Me.bKL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bKL.Image = My.Resources.Resources.launcher24_0
        Me.bKL.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bKL.Location = New System.Drawing.Point(-1, 108)
        Me.bKL.Name = "bKL"
        Me.bKL.Size = New System.Drawing.Size(111, 55)
        Me.bKL.TabIndex = 8011
        Me.bKL.Text = "Launcher"
        Me.bKL.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bKL.UseVisualStyleBackColor = False
        '
        'bTO
        '
        Me.bTO.AccessibleDescription = "tools"
        Me.bTO.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(119, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(119, Byte), Integer))
        Me.bTO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bTO.Image = My.Resources.Resources.tools24_0
        Me.bTO.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bTO.Location = New System.Drawing.Point(0, 479)
        Me.bTO.Name = "bTO"
        Me.bTO.Size = New System.Drawing.Size(111, 55)
        Me.bTO.TabIndex = 8010
        Me.bTO.Text = "Tools"
        Me.bTO.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bTO.UseVisualStyleBackColor = True
        '
        'bOP
        '
        Me.bOP.AccessibleDescription = "optimize"
        Me.bOP.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(119, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(119, Byte), Integer))
        Me.bOP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bOP.Image = My.Resources.Resources.optimize24_0
        Me.bOP.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bOP.Location = New System.Drawing.Point(-1, 54)
        Me.bOP.Name = "bOP"
        Me.bOP.Size = New System.Drawing.Size(111, 55)
        Me.bOP.TabIndex = 8009
        Me.bOP.Tag = ""
        Me.bOP.Text = "Optimize"
        Me.bOP.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bOP.UseVisualStyleBackColor = True
        '
        'bCL
        '
        Me.bCL.AccessibleDescription = "clean_c"
        Me.bCL.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(119, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(119, Byte), Integer))
        Me.bCL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bCL.Image = My.Resources.Resources.clear24_0
        Me.bCL.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bCL.Location = New System.Drawing.Point(-1, 0)
        Me.bCL.Name = "bCL"
        Me.bCL.Size = New System.Drawing.Size(111, 55)
        Me.bCL.TabIndex = 8008
        Me.bCL.Text = "Clean"
        Me.bCL.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bCL.UseVisualStyleBackColor = False
        '
        'bOPT
        '
        Me.bOPT.AccessibleDescription = "options"
        Me.bOPT.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(119, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(119, Byte), Integer))
        Me.bOPT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bOPT.Image = My.Resources.Resources.opt24_0
        Me.bOPT.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bOPT.Location = New System.Drawing.Point(-1, 532)
        Me.bOPT.Name = "bOPT"
        Me.bOPT.Size = New System.Drawing.Size(111, 55)
        Me.bOPT.TabIndex = 8007
        Me.bOPT.Text = "Options"
        Me.bOPT.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bOPT.UseVisualStyleBackColor = True
        '
        'bSR
        '
        Me.bSR.AccessibleDescription = "sync"
        Me.bSR.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(119, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(119, Byte), Integer))
        Me.bSR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bSR.Image = My.Resources.Resources.sync24_0
        Me.bSR.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bSR.Location = New System.Drawing.Point(-1, 426)
        Me.bSR.Name = "bSR"
        Me.bSR.Size = New System.Drawing.Size(111, 55)
        Me.bSR.TabIndex = 8006
        Me.bSR.Text = "Sync"
        Me.bSR.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bSR.UseVisualStyleBackColor = True
        '
        'bBO
        '
        Me.bBO.AccessibleDescription = "batch"
        Me.bBO.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(119, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(119, Byte), Integer))
        Me.bBO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bBO.Image = My.Resources.Resources.batch24_0
        Me.bBO.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bBO.Location = New System.Drawing.Point(-1, 373)
        Me.bBO.Name = "bBO"
        Me.bBO.Size = New System.Drawing.Size(111, 55)
        Me.bBO.TabIndex = 8005
        Me.bBO.Text = "Batch"
        Me.bBO.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bBO.UseVisualStyleBackColor = True
        '
        'bAM
        '
        Me.bAM.AccessibleDescription = "activity"
        Me.bAM.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(119, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(119, Byte), Integer))
        Me.bAM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bAM.Image = My.Resources.Resources.activity24_0
        Me.bAM.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bAM.Location = New System.Drawing.Point(-1, 320)
        Me.bAM.Name = "bAM"
        Me.bAM.Size = New System.Drawing.Size(111, 55)
        Me.bAM.TabIndex = 8004
        Me.bAM.Text = "Activity"
        Me.bAM.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bAM.UseVisualStyleBackColor = True
        '
        'bRA
        '
        Me.bRA.AccessibleDescription = "recent"
        Me.bRA.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(119, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(119, Byte), Integer))
        Me.bRA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bRA.Image = My.Resources.Resources.recent24_0
        Me.bRA.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bRA.Location = New System.Drawing.Point(-1, 267)
        Me.bRA.Name = "bRA"
        Me.bRA.Size = New System.Drawing.Size(111, 55)
        Me.bRA.TabIndex = 8003
        Me.bRA.Tag = ""
        Me.bRA.Text = "Recent"
        Me.bRA.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bRA.UseVisualStyleBackColor = True
        '
        'bFS
        '
        Me.bFS.AccessibleDescription = "sizes"
        Me.bFS.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(119, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(119, Byte), Integer))
        Me.bFS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bFS.Image = My.Resources.Resources.size24_0
        Me.bFS.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bFS.Location = New System.Drawing.Point(-1, 214)
        Me.bFS.Name = "bFS"
        Me.bFS.Size = New System.Drawing.Size(111, 55)
        Me.bFS.TabIndex = 8002
        Me.bFS.Text = "Sizes"
        Me.bFS.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bFS.UseVisualStyleBackColor = False
        '
        'bD2F
        '
        Me.bD2F.AccessibleDescription = "dups"
        Me.bD2F.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(119, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(119, Byte), Integer))
        Me.bD2F.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bD2F.Image = My.Resources.Resources.duplicates24_0
        Me.bD2F.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bD2F.Location = New System.Drawing.Point(-1, 161)
        Me.bD2F.Name = "bD2F"
        Me.bD2F.Size = New System.Drawing.Size(111, 55)
        Me.bD2F.TabIndex = 8001
        Me.bD2F.Text = "Duplicates"
        Me.bD2F.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bD2F.UseVisualStyleBackColor = False
        '
        'pInfo
        '
        Me.pInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.pInfo.Controls.Add(Me.pbInfo)
        Me.pInfo.Controls.Add(Me.lInfo)
        Me.pInfo.ForeColor = System.Drawing.Color.White
        Me.pInfo.Location = New System.Drawing.Point(110, 64)
        Me.pInfo.Name = "pInfo"
        Me.pInfo.Size = New System.Drawing.Size(10000, 32)
        Me.pInfo.TabIndex = 8002
        '
        'pbInfo
        '
        Me.pbInfo.Image = My.Resources.Resources.info32
        Me.pbInfo.Location = New System.Drawing.Point(0, 0)
        Me.pbInfo.Name = "pbInfo"
        Me.pbInfo.Size = New System.Drawing.Size(32, 32)
        Me.pbInfo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbInfo.TabIndex = 1
        Me.pbInfo.TabStop = False
        '
        'lInfo
        '
        Me.lInfo.AutoSize = True
        Me.lInfo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lInfo.Location = New System.Drawing.Point(32, 7)
        Me.lInfo.Name = "lInfo"
        Me.lInfo.Size = New System.Drawing.Size(284, 15)
        Me.lInfo.TabIndex = 147
        Me.lInfo.Text = "Quickly Finds Duplicate Files Relied on Their Content"
        Me.lInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pBottom
        '
        Me.pBottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(129, Byte), Integer))
        Me.pBottom.Controls.Add(Me.lNews)
        Me.pBottom.Controls.Add(Me.lFB)
        Me.pBottom.Controls.Add(Me.lTwitter)
        Me.pBottom.Controls.Add(Me.lYTB)
        Me.pBottom.Controls.Add(Me.lMenu)
        Me.pBottom.Controls.Add(Me.lThemes)
        Me.pBottom.Controls.Add(Me.lLang)
        Me.pBottom.Location = New System.Drawing.Point(110, 604)
        Me.pBottom.Name = "pBottom"
        Me.pBottom.Size = New System.Drawing.Size(10000, 50)
        Me.pBottom.TabIndex = 8003
        '
        'lNews
        '
        Me.lNews.AutoSize = True
        Me.lNews.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lNews.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Pixel)
        Me.lNews.ForeColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lNews.Location = New System.Drawing.Point(9, 18)
        Me.lNews.Name = "lNews"
        Me.lNews.Size = New System.Drawing.Size(134, 15)
        Me.lNews.TabIndex = 171
        Me.lNews.Tag = ""
        Me.lNews.Text = "New version found: v3.0"
        Me.lNews.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lNews.Visible = False
        '
        'lFB
        '
        Me.lFB.AccessibleName = "facebook"
        Me.lFB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lFB.ForeColor = System.Drawing.Color.White
        Me.lFB.Image = My.Resources.Resources.facebook32
        Me.lFB.Location = New System.Drawing.Point(406, 9)
        Me.lFB.Name = "lFB"
        Me.lFB.Size = New System.Drawing.Size(32, 32)
        Me.lFB.TabIndex = 170
        Me.lFB.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lTwitter
        '
        Me.lTwitter.AccessibleName = "twitter"
        Me.lTwitter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lTwitter.ForeColor = System.Drawing.Color.White
        Me.lTwitter.Image = My.Resources.Resources.twitter_32
        Me.lTwitter.Location = New System.Drawing.Point(447, 9)
        Me.lTwitter.Name = "lTwitter"
        Me.lTwitter.Size = New System.Drawing.Size(32, 32)
        Me.lTwitter.TabIndex = 170
        Me.lTwitter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lYTB
        '
        Me.lYTB.AccessibleName = "video_t4"
        Me.lYTB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lYTB.ForeColor = System.Drawing.Color.White
        Me.lYTB.Image = My.Resources.Resources.ytb32
        Me.lYTB.Location = New System.Drawing.Point(529, 9)
        Me.lYTB.Name = "lYTB"
        Me.lYTB.Size = New System.Drawing.Size(32, 32)
        Me.lYTB.TabIndex = 170
        Me.lYTB.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lMenu
        '
        Me.lMenu.AccessibleName = "more"
        Me.lMenu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lMenu.ForeColor = System.Drawing.Color.White
        Me.lMenu.Image = My.Resources.Resources.menu32
        Me.lMenu.Location = New System.Drawing.Point(602, 9)
        Me.lMenu.Name = "lMenu"
        Me.lMenu.Size = New System.Drawing.Size(32, 32)
        Me.lMenu.TabIndex = 170
        Me.lMenu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lThemes
        '
        Me.lThemes.AccessibleName = "set_theme"
        Me.lThemes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lThemes.ForeColor = System.Drawing.Color.White
        Me.lThemes.Image = My.Resources.Resources.themes32
        Me.lThemes.Location = New System.Drawing.Point(368, 9)
        Me.lThemes.Name = "lThemes"
        Me.lThemes.Size = New System.Drawing.Size(32, 32)
        Me.lThemes.TabIndex = 170
        Me.lThemes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lLang
        '
        Me.lLang.AccessibleName = "set_lang"
        Me.lLang.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lLang.ForeColor = System.Drawing.Color.White
        Me.lLang.Image = My.Resources.Resources.lang32
        Me.lLang.Location = New System.Drawing.Point(567, 9)
        Me.lLang.Name = "lLang"
        Me.lLang.Size = New System.Drawing.Size(32, 32)
        Me.lLang.TabIndex = 170
        Me.lLang.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmsThemes
        '
        Me.cmsThemes.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsThemes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiBlue, Me.ToolStripSeparator4, Me.tsmiGray, Me.ToolStripSeparator8, Me.tsmiEggplant, Me.ToolStripSeparator9, Me.tsmi139Mail, Me.ToolStripSeparator1, Me.tsmiCust})
        Me.cmsThemes.Name = "cms"
        Me.cmsThemes.Size = New System.Drawing.Size(131, 138)
        Me.cmsThemes.Text = "THEMES"
        '
        'tsmiBlue
        '
        Me.tsmiBlue.AccessibleDescription = ""
        Me.tsmiBlue.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.tsmiBlue.Name = "tsmiBlue"
        Me.tsmiBlue.Size = New System.Drawing.Size(130, 22)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(127, 6)
        '
        'tsmiGray
        '
        Me.tsmiGray.AccessibleDescription = ""
        Me.tsmiGray.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.tsmiGray.Name = "tsmiGray"
        Me.tsmiGray.Size = New System.Drawing.Size(130, 22)
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(127, 6)
        '
        'tsmiEggplant
        '
        Me.tsmiEggplant.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.tsmiEggplant.Name = "tsmiEggplant"
        Me.tsmiEggplant.Size = New System.Drawing.Size(130, 22)
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(127, 6)
        '
        'tsmi139Mail
        '
        Me.tsmi139Mail.BackColor = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.tsmi139Mail.Name = "tsmi139Mail"
        Me.tsmi139Mail.Size = New System.Drawing.Size(130, 22)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(127, 6)
        '
        'tsmiCust
        '
        Me.tsmiCust.AccessibleDescription = "cust1"
        Me.tsmiCust.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiEdit})
        Me.tsmiCust.Name = "tsmiCust"
        Me.tsmiCust.Size = New System.Drawing.Size(130, 22)
        Me.tsmiCust.Text = "Customize"
        '
        'tsmiEdit
        '
        Me.tsmiEdit.AccessibleDescription = "edit2"
        Me.tsmiEdit.Name = "tsmiEdit"
        Me.tsmiEdit.Size = New System.Drawing.Size(100, 22)
        Me.tsmiEdit.Text = "edit2"
        '
        'cmsLangs
        '
        Me.cmsLangs.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsLangs.Name = "cms"
        Me.cmsLangs.Size = New System.Drawing.Size(61, 4)
        '
        'cmsHelp
        '
        Me.cmsHelp.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsHelp.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiVFS, Me.tsmiVCU, Me.tsmiHelp, Me.tsmiCompare, Me.tsmiNew, Me.tsmiSupport, Me.tsmiODL, Me.ToolStripSeparator3, Me.tsmiHome, Me.tsmiFree, Me.tsmiCHome, Me.ToolStripSeparator6, Me.tsmiTrans, Me.ToolStripSeparator7, Me.tsmiRecommend, Me.tsmiCheckVersion, Me.ToolStripSeparator5, Me.tsmiAbout})
        Me.cmsHelp.Name = "cms"
        Me.cmsHelp.Size = New System.Drawing.Size(327, 336)
        '
        'tsmiVFS
        '
        Me.tsmiVFS.Name = "tsmiVFS"
        Me.tsmiVFS.Size = New System.Drawing.Size(326, 22)
        Me.tsmiVFS.Text = "1010"
        Me.tsmiVFS.Visible = False
        '
        'tsmiVCU
        '
        Me.tsmiVCU.Name = "tsmiVCU"
        Me.tsmiVCU.Size = New System.Drawing.Size(326, 22)
        Me.tsmiVCU.Text = "|downloads.example|uploader|"
        Me.tsmiVCU.Visible = False
        '
        'tsmiHelp
        '
        Me.tsmiHelp.AccessibleDescription = "online_help"
        Me.tsmiHelp.Name = "tsmiHelp"
        Me.tsmiHelp.ShortcutKeyDisplayString = "F1"
        Me.tsmiHelp.Size = New System.Drawing.Size(326, 22)
        Me.tsmiHelp.Text = "Online help"
        '
        'tsmiCompare
        '
        Me.tsmiCompare.AccessibleDescription = "view_diff"
        Me.tsmiCompare.Name = "tsmiCompare"
        Me.tsmiCompare.Size = New System.Drawing.Size(326, 22)
        Me.tsmiCompare.Text = "View full features list && editions comparison"
        '
        'tsmiNew
        '
        Me.tsmiNew.AccessibleDescription = "update_his"
        Me.tsmiNew.Name = "tsmiNew"
        Me.tsmiNew.Size = New System.Drawing.Size(326, 22)
        Me.tsmiNew.Text = "Update history"
        '
        'tsmiSupport
        '
        Me.tsmiSupport.AccessibleDescription = "support"
        Me.tsmiSupport.Name = "tsmiSupport"
        Me.tsmiSupport.Size = New System.Drawing.Size(326, 22)
        Me.tsmiSupport.Text = "Request support"
        '
        'tsmiODL
        '
        Me.tsmiODL.AccessibleDescription = "data_folder"
        Me.tsmiODL.Name = "tsmiODL"
        Me.tsmiODL.Size = New System.Drawing.Size(326, 22)
        Me.tsmiODL.Text = "Open Database Location (for Technical Support)"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(323, 6)
        '
        'tsmiHome
        '
        Me.tsmiHome.AccessibleDescription = "prod_home"
        Me.tsmiHome.Name = "tsmiHome"
        Me.tsmiHome.Size = New System.Drawing.Size(326, 22)
        Me.tsmiHome.Text = "Product homepage"
        '
        'tsmiFree
        '
        Me.tsmiFree.AccessibleDescription = "all_free"
        Me.tsmiFree.Name = "tsmiFree"
        Me.tsmiFree.Size = New System.Drawing.Size(326, 22)
        Me.tsmiFree.Text = "View all our freeware"
        '
        'tsmiCHome
        '
        Me.tsmiCHome.AccessibleDescription = "comp_home"
        Me.tsmiCHome.Name = "tsmiCHome"
        Me.tsmiCHome.Size = New System.Drawing.Size(326, 22)
        Me.tsmiCHome.Text = "Company Homepage"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(323, 6)
        '
        'tsmiTrans
        '
        Me.tsmiTrans.AccessibleDescription = "translate"
        Me.tsmiTrans.Name = "tsmiTrans"
        Me.tsmiTrans.Size = New System.Drawing.Size(326, 22)
        Me.tsmiTrans.Text = "Help us translate it"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(323, 6)
        '
        'tsmiRecommend
        '
        Me.tsmiRecommend.AccessibleDescription = "recommend_menu"
        Me.tsmiRecommend.Name = "tsmiRecommend"
        Me.tsmiRecommend.Size = New System.Drawing.Size(326, 22)
        Me.tsmiRecommend.Text = "Recommend to Friends"
        '
        'tsmiCheckVersion
        '
        Me.tsmiCheckVersion.AccessibleDescription = "check_new"
        Me.tsmiCheckVersion.Name = "tsmiCheckVersion"
        Me.tsmiCheckVersion.Size = New System.Drawing.Size(326, 22)
        Me.tsmiCheckVersion.Text = "Check Latest Version"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(323, 6)
        '
        'tsmiAbout
        '
        Me.tsmiAbout.Name = "tsmiAbout"
        Me.tsmiAbout.Size = New System.Drawing.Size(326, 22)
        Me.tsmiAbout.Text = "About Date Time Counter"
        '
        'lProgress
        '
        Me.lProgress.AutoSize = True
        Me.lProgress.BackColor = System.Drawing.Color.Maroon
        Me.lProgress.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lProgress.Font = New System.Drawing.Font("Segoe UI", 26.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lProgress.ForeColor = System.Drawing.Color.White
        Me.lProgress.Location = New System.Drawing.Point(358, 327)
        Me.lProgress.Name = "lProgress"
        Me.lProgress.Size = New System.Drawing.Size(266, 39)
        Me.lProgress.TabIndex = 8006
        Me.lProgress.Text = "Testing, please wait..."
        Me.lProgress.Visible = False
        '
        'tCU
        '
        Me.tCU.Enabled = True
        Me.tCU.Interval = 240000
        '
        'tLK
        '
        Me.tLK.Enabled = True
        Me.tLK.Interval = 210000
        '
        'tDS
        '
        Me.tDS.Enabled = True
        Me.tDS.Interval = 180000
        '
        'tt
        '
        Me.tt.IsBalloon = True
        '
        'tBg
        '
        Me.tBg.Enabled = True
        Me.tBg.Interval = 1000
        '
        'tNews
        '
        Me.tNews.Enabled = True
        Me.tNews.Interval = 360000
        '
        'cmsLicense
        '
        Me.cmsLicense.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsLicense.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiBuy, Me.tsmiInputKey, Me.tsmiRetrieve})
        Me.cmsLicense.Name = "cms"
        Me.cmsLicense.Size = New System.Drawing.Size(234, 70)
        '
        'tsmiBuy
        '
        Me.tsmiBuy.AccessibleDescription = "higher_lic"
        Me.tsmiBuy.Name = "tsmiBuy"
        Me.tsmiBuy.Size = New System.Drawing.Size(233, 22)
        Me.tsmiBuy.Text = "Purchase higher license"
        '
        'tsmiInputKey
        '
        Me.tsmiInputKey.AccessibleDescription = "input_newkey"
        Me.tsmiInputKey.Name = "tsmiInputKey"
        Me.tsmiInputKey.Size = New System.Drawing.Size(233, 22)
        Me.tsmiInputKey.Text = "Input new license key…"
        '
        'tsmiRetrieve
        '
        Me.tsmiRetrieve.AccessibleDescription = "retrieve_key"
        Me.tsmiRetrieve.Name = "tsmiRetrieve"
        Me.tsmiRetrieve.Size = New System.Drawing.Size(233, 22)
        Me.tsmiRetrieve.Text = "Get/retrieve your license (free)"
        '
        'tPos
        '
        Me.tPos.Enabled = True
        '
        'ni
        '
        Me.ni.ContextMenuStrip = Me.cmsSUAC
        Me.ni.Icon = CType(resources.GetObject("ni.Icon"), System.Drawing.Icon)
        Me.ni.Text = "WinExt®"
        Me.ni.Visible = True
        '
        'cmsSUAC
        '
        Me.cmsSUAC.AutoClose = False
        Me.cmsSUAC.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsSUAC.Name = "cms"
        Me.cmsSUAC.Size = New System.Drawing.Size(61, 4)
        '
        'tResetKH
        '
        Me.tResetKH.Enabled = True
        Me.tResetKH.Interval = 30000
        '
        'P_Frame
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(784, 654)
        Me.Controls.Add(Me.lProgress)
        Me.Controls.Add(Me.pBottom)
        Me.Controls.Add(Me.pInfo)
        Me.Controls.Add(Me.pModule)
        Me.Controls.Add(Me.pBanner)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(800, 693)
        Me.Name = "P_Frame"
        Me.Text = "WinExt®"
        Me.pBanner.ResumeLayout(False)
        Me.pBanner.PerformLayout()
        Me.pModule.ResumeLayout(False)
        Me.pInfo.ResumeLayout(False)
        Me.pInfo.PerformLayout()
        CType(Me.pbInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pBottom.ResumeLayout(False)
        Me.pBottom.PerformLayout()
        Me.cmsThemes.ResumeLayout(False)
        Me.cmsHelp.ResumeLayout(False)
        Me.cmsLicense.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
