Partial Class P_Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Me.lD2FTypes = New System.Windows.Forms.Label
		Me.lDrives = New System.Windows.Forms.Label
		Me.lD2FCurrent = New System.Windows.Forms.Label
		Me.lD2FPrompt = New System.Windows.Forms.Label
		Me.pD2FTypes = New System.Windows.Forms.Panel
		Me.cbTE = New System.Windows.Forms.CheckBox
		Me.cbTS = New System.Windows.Forms.CheckBox
		Me.cbTNoExt = New System.Windows.Forms.CheckBox
		Me.cbTExt = New System.Windows.Forms.CheckBox
		Me.cbTC = New System.Windows.Forms.CheckBox
		Me.cbTAp = New System.Windows.Forms.CheckBox
		Me.cbTI = New System.Windows.Forms.CheckBox
		Me.cbTD = New System.Windows.Forms.CheckBox
		Me.cbTAu = New System.Windows.Forms.CheckBox
		Me.cbTV = New System.Windows.Forms.CheckBox
		Me.cbTA = New System.Windows.Forms.CheckBox
		Me.tbTE = New System.Windows.Forms.TextBox
		Me.tbTS = New System.Windows.Forms.TextBox
		Me.pDrives = New System.Windows.Forms.Panel
		Me.llSelFF = New System.Windows.Forms.LinkLabel
		Me.llSelDrives = New System.Windows.Forms.LinkLabel
		Me.lbFF = New System.Windows.Forms.ListBox
		Me.rbFF = New System.Windows.Forms.RadioButton
		Me.cbNetwork = New System.Windows.Forms.CheckBox
		Me.cbSystem = New System.Windows.Forms.CheckBox
		Me.cbCD = New System.Windows.Forms.CheckBox
		Me.rbExcept = New System.Windows.Forms.RadioButton
		Me.rbSpecify = New System.Windows.Forms.RadioButton
		Me.rbAll = New System.Windows.Forms.RadioButton
		Me.tbDrives = New System.Windows.Forms.TextBox
		Me.bD2FFind = New System.Windows.Forms.Button
		Me.bD2FOpt = New System.Windows.Forms.Button
		Me.bLoad = New System.Windows.Forms.Button
		Me.bReset = New System.Windows.Forms.Button
		Me.lSizes = New System.Windows.Forms.Label
		Me.pSize = New System.Windows.Forms.Panel
		Me.cbSE = New System.Windows.Forms.CheckBox
		Me.cbST = New System.Windows.Forms.CheckBox
		Me.cbSS = New System.Windows.Forms.CheckBox
		Me.cbSM = New System.Windows.Forms.CheckBox
		Me.cbSL = New System.Windows.Forms.CheckBox
		Me.cbSG = New System.Windows.Forms.CheckBox
		Me.cbSH = New System.Windows.Forms.CheckBox
		Me.cbSA = New System.Windows.Forms.CheckBox
		Me.tt = New System.Windows.Forms.ToolTip
		Me.lEFN = New System.Windows.Forms.Label
		Me.tbAMOnlyTypes = New System.Windows.Forms.TextBox
		Me.tbAMExcludeTypes = New System.Windows.Forms.TextBox
		Me.lProgress = New System.Windows.Forms.Label
		Me.pBanner = New System.Windows.Forms.Panel
		Me.lVer = New System.Windows.Forms.Label
		Me.lLicType = New System.Windows.Forms.Label
		Me.pModule = New System.Windows.Forms.Panel
		Me.lInfo = New System.Windows.Forms.Label
		Me.pInfo = New System.Windows.Forms.Panel
		Me.pBottom = New System.Windows.Forms.Panel
		Me.lNews = New System.Windows.Forms.Label
		Me.cmsLangs = New System.Windows.Forms.ContextMenuStrip
		Me.pOPT = New System.Windows.Forms.Panel
		Me.pOPTAM = New System.Windows.Forms.Panel
		Me.cbOPTAMEnable = New System.Windows.Forms.CheckBox
		Me.bAMSave = New System.Windows.Forms.Button
		Me.bAMReset = New System.Windows.Forms.Button
		Me.pOPTAMTypes = New System.Windows.Forms.Panel
		Me.lExcludeTypes = New System.Windows.Forms.Label
		Me.rbAMOnlyTypes = New System.Windows.Forms.RadioButton
		Me.rbAMAllTypes = New System.Windows.Forms.RadioButton
		Me.lOPTAMTypes = New System.Windows.Forms.Label
		Me.lOPTAMActions = New System.Windows.Forms.Label
		Me.pOPTAMActions = New System.Windows.Forms.Panel
		Me.cbAMModified = New System.Windows.Forms.CheckBox
		Me.cbAMDeleted = New System.Windows.Forms.CheckBox
		Me.cbAMRenamed = New System.Windows.Forms.CheckBox
		Me.cbAMCreated = New System.Windows.Forms.CheckBox
		Me.lOPTAMMR = New System.Windows.Forms.Label
		Me.pOPTAMMR = New System.Windows.Forms.Panel
		Me.lbAMExcludeRes = New System.Windows.Forms.ListBox
		Me.lOPTAMExclude = New System.Windows.Forms.Label
		Me.lbAMNeedRes = New System.Windows.Forms.ListBox
		Me.rbAMOnlyRes = New System.Windows.Forms.RadioButton
		Me.rbAMAllRes = New System.Windows.Forms.RadioButton
		Me.pOPTFS = New System.Windows.Forms.Panel
		Me.bFSSave = New System.Windows.Forms.Button
		Me.bFSReset = New System.Windows.Forms.Button
		Me.cbFSNet = New System.Windows.Forms.CheckBox
		Me.cbFSCD = New System.Windows.Forms.CheckBox
		Me.lOPTFSDS = New System.Windows.Forms.Label
		Me.cbFSSeparator = New System.Windows.Forms.ComboBox
		Me.lOptSplitter = New System.Windows.Forms.Label
		Me.pOPTButtons = New System.Windows.Forms.Panel
		Me.bOPTP = New System.Windows.Forms.Button
		Me.bOPTAM = New System.Windows.Forms.Button
		Me.bOPTFS = New System.Windows.Forms.Button
		Me.bOPTD2F = New System.Windows.Forms.Button
		Me.pOPTP = New System.Windows.Forms.Panel
		Me.llStop = New System.Windows.Forms.LinkLabel
		Me.llPlay = New System.Windows.Forms.LinkLabel
		Me.llSelSound = New System.Windows.Forms.LinkLabel
		Me.cbPlaySound = New System.Windows.Forms.CheckBox
		Me.tbSound = New System.Windows.Forms.TextBox
		Me.p = New System.Windows.Forms.Panel
		Me.rbOPTPOP = New System.Windows.Forms.RadioButton
		Me.rbOPTPClean = New System.Windows.Forms.RadioButton
		Me.rbOPTPDups = New System.Windows.Forms.RadioButton
		Me.rbOPTPSizes = New System.Windows.Forms.RadioButton
		Me.rbOPTPRecent = New System.Windows.Forms.RadioButton
		Me.rbOPTPActivity = New System.Windows.Forms.RadioButton
		Me.rbOPTPBatch = New System.Windows.Forms.RadioButton
		Me.rbOPTPSync = New System.Windows.Forms.RadioButton
		Me.lOPTPStartModule = New System.Windows.Forms.Label
		Me.bOPTPSave = New System.Windows.Forms.Button
		Me.bOPTPReset = New System.Windows.Forms.Button
		Me.cbOPTPAutoRun = New System.Windows.Forms.CheckBox
		Me.rbOPTPTray = New System.Windows.Forms.RadioButton
		Me.rbOPTPNormal = New System.Windows.Forms.RadioButton
		Me.lOPTPStart = New System.Windows.Forms.Label
		Me.pOPTD2F = New System.Windows.Forms.Panel
		Me.lOPTD2FSplitter0 = New System.Windows.Forms.Label
		Me.llOPTD2FCls = New System.Windows.Forms.LinkLabel
		Me.llOPTD2FDel = New System.Windows.Forms.LinkLabel
		Me.llOPTD2FAdd = New System.Windows.Forms.LinkLabel
		Me.bOPTD2FReset = New System.Windows.Forms.Button
		Me.bOPTD2FSave = New System.Windows.Forms.Button
		Me.lbOPTD2FExclude = New System.Windows.Forms.ListBox
		Me.lOPTD2FSplitter1 = New System.Windows.Forms.Label
		Me.pPath = New System.Windows.Forms.Panel
		Me.rbShort = New System.Windows.Forms.RadioButton
		Me.rbLong = New System.Windows.Forms.RadioButton
		Me.cbEmpty = New System.Windows.Forms.CheckBox
		Me.pName = New System.Windows.Forms.Panel
		Me.rbLongN = New System.Windows.Forms.RadioButton
		Me.rbShortN = New System.Windows.Forms.RadioButton
		Me.lOPTD2FSplitter2 = New System.Windows.Forms.Label
		Me.lSmart4 = New System.Windows.Forms.Label
		Me.rbFC = New System.Windows.Forms.RadioButton
		Me.pCreated = New System.Windows.Forms.Panel
		Me.rbLate = New System.Windows.Forms.RadioButton
		Me.rbEarly = New System.Windows.Forms.RadioButton
		Me.rbSC = New System.Windows.Forms.RadioButton
		Me.lSmart3 = New System.Windows.Forms.Label
		Me.nudSize = New System.Windows.Forms.NumericUpDown
		Me.lMB = New System.Windows.Forms.Label
		Me.lSize = New System.Windows.Forms.Label
		Me.lSmart2 = New System.Windows.Forms.Label
		Me.cbSys = New System.Windows.Forms.CheckBox
		Me.lSmart1 = New System.Windows.Forms.Label
		Me.cbSub = New System.Windows.Forms.CheckBox
		Me.cbSmart = New System.Windows.Forms.CheckBox
		Me.cbHidden = New System.Windows.Forms.CheckBox
		Me.lOPTD2FExclude = New System.Windows.Forms.Label
		Me.l2 = New System.Windows.Forms.Label
		Me.pFS = New System.Windows.Forms.Panel
		Me.lFSHL = New System.Windows.Forms.Label
		Me.lFSChecked = New System.Windows.Forms.Label
		Me.scFS = New System.Windows.Forms.SplitContainer
		Me.tvFS = New System.Windows.Forms.TreeView
		Me.cmsFSLeft = New System.Windows.Forms.ContextMenuStrip
		Me.ilTV = New System.Windows.Forms.ImageList
		Me.lbFSRight = New System.Windows.Forms.ListBox
		Me.cmsFSRight = New System.Windows.Forms.ContextMenuStrip
		Me.cmsFSReload = New System.Windows.Forms.ContextMenuStrip
		Me.tsmiFSReloadSel = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiFSReloadAll = New System.Windows.Forms.ToolStripMenuItem
		Me.pRA = New System.Windows.Forms.Panel
		Me.pRAFilter = New System.Windows.Forms.Panel
		Me.cbRAApps = New System.Windows.Forms.CheckBox
		Me.tbRAFilter = New System.Windows.Forms.TextBox
		Me.cbRAOthers = New System.Windows.Forms.CheckBox
		Me.cbRADirs = New System.Windows.Forms.CheckBox
		Me.cbRAComs = New System.Windows.Forms.CheckBox
		Me.cbRAVideos = New System.Windows.Forms.CheckBox
		Me.cbRAAudio = New System.Windows.Forms.CheckBox
		Me.cbRAImages = New System.Windows.Forms.CheckBox
		Me.cbRADocs = New System.Windows.Forms.CheckBox
		Me.cbRAAll = New System.Windows.Forms.CheckBox
		Me.tlvRA = New BRIROVO.UIControl.TListView
		Me.chName = New System.Windows.Forms.ColumnHeader
		Me.chPath = New System.Windows.Forms.ColumnHeader
		Me.chSize = New System.Windows.Forms.ColumnHeader
		Me.chTimes = New System.Windows.Forms.ColumnHeader
		Me.chType = New System.Windows.Forms.ColumnHeader
		Me.chModified = New System.Windows.Forms.ColumnHeader
		Me.chCreated = New System.Windows.Forms.ColumnHeader
		Me.cmsRA = New System.Windows.Forms.ContextMenuStrip
		Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
		Me.ilRA = New System.Windows.Forms.ImageList
		Me.tRA = New System.Windows.Forms.Timer
		Me.ni = New System.Windows.Forms.NotifyIcon
		Me.pAM = New System.Windows.Forms.Panel
		Me.rbAMSpecific = New System.Windows.Forms.RadioButton
		Me.rbAMExact = New System.Windows.Forms.RadioButton
		Me.cbAMExact = New System.Windows.Forms.ComboBox
		Me.dtpAMT = New System.Windows.Forms.DateTimePicker
		Me.dtpAMF = New System.Windows.Forms.DateTimePicker
		Me.lAMSub = New System.Windows.Forms.Label
		Me.tlvAM = New BRIROVO.UIControl.TListView
		Me.chAMTime = New System.Windows.Forms.ColumnHeader
		Me.chAMAction = New System.Windows.Forms.ColumnHeader
		Me.chAMResource = New System.Windows.Forms.ColumnHeader
		Me.chAMNewName = New System.Windows.Forms.ColumnHeader
		Me.cmsAM = New System.Windows.Forms.ContextMenuStrip
		Me.pD2F = New System.Windows.Forms.Panel
		Me.llResetSizes = New System.Windows.Forms.LinkLabel
		Me.llResetTypes = New System.Windows.Forms.LinkLabel
		Me.llResetRes = New System.Windows.Forms.LinkLabel
		Me.pD2FProgress = New System.Windows.Forms.Panel
		Me.lD2FProgText = New System.Windows.Forms.Label
		Me.tAM = New System.Windows.Forms.Timer
		Me.cmsAMExclude = New System.Windows.Forms.ContextMenuStrip
		Me.tsmiAMExcludeSelected = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiAMExcludeParent = New System.Windows.Forms.ToolStripMenuItem
		Me.pBO = New System.Windows.Forms.Panel
		Me.scBO = New System.Windows.Forms.SplitContainer
		Me.tvBO = New System.Windows.Forms.TreeView
		Me.scBORight = New System.Windows.Forms.SplitContainer
		Me.lBOCurrentPath = New System.Windows.Forms.Label
		Me.tlvBOSource = New BRIROVO.UIControl.TListView
		Me.chBOSName = New System.Windows.Forms.ColumnHeader
		Me.chBOSSize = New System.Windows.Forms.ColumnHeader
		Me.chBOSType = New System.Windows.Forms.ColumnHeader
		Me.chBOSModified = New System.Windows.Forms.ColumnHeader
		Me.chBOSCreated = New System.Windows.Forms.ColumnHeader
		Me.cmsBOSource = New System.Windows.Forms.ContextMenuStrip
		Me.ilBOSource = New System.Windows.Forms.ImageList
		Me.tlvBOTarget = New BRIROVO.UIControl.TListView
		Me.chBOTFullPath = New System.Windows.Forms.ColumnHeader
		Me.cmsBOTarget = New System.Windows.Forms.ContextMenuStrip
		Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
		Me.ilBOTarget = New System.Windows.Forms.ImageList
		Me.pSR = New System.Windows.Forms.Panel
		Me.pSROverride = New System.Windows.Forms.Panel
		Me.rbSRCopy = New System.Windows.Forms.RadioButton
		Me.rbSROverride = New System.Windows.Forms.RadioButton
		Me.pSRStatus = New System.Windows.Forms.Panel
		Me.rbSRDisabled = New System.Windows.Forms.RadioButton
		Me.rbSREnabled = New System.Windows.Forms.RadioButton
		Me.bSRSync = New System.Windows.Forms.Button
		Me.bSRSave = New System.Windows.Forms.Button
		Me.rbSRSpec = New System.Windows.Forms.RadioButton
		Me.rbSRInterval = New System.Windows.Forms.RadioButton
		Me.rbSRChanged = New System.Windows.Forms.RadioButton
		Me.lbSRTimes = New System.Windows.Forms.ListBox
		Me.lbSRSource = New System.Windows.Forms.ListBox
		Me.tbSRTarget = New System.Windows.Forms.TextBox
		Me.cbSRSettings = New System.Windows.Forms.ComboBox
		Me.nudSRInterval = New System.Windows.Forms.NumericUpDown
		Me.lSRSource = New System.Windows.Forms.Label
		Me.lSRSetting = New System.Windows.Forms.Label
		Me.lSROverride = New System.Windows.Forms.Label
		Me.lSRStatus = New System.Windows.Forms.Label
		Me.lSRMode = New System.Windows.Forms.Label
		Me.lSRTarget = New System.Windows.Forms.Label
		Me.tPos = New System.Windows.Forms.Timer
		Me.cmsLicense = New System.Windows.Forms.ContextMenuStrip
		Me.tsmiBuy = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiInputKey = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiRetrieve = New System.Windows.Forms.ToolStripMenuItem
		Me.cmsHelp = New System.Windows.Forms.ContextMenuStrip
		Me.tsmiVFS = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiVCU = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiHelp = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiCompare = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiNew = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiSupport = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiODL = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
		Me.tsmiHome = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiFree = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiCHome = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
		Me.tsmiTrans = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
		Me.tsmiRecommend = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiCheckVersion = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
		Me.tsmiAbout = New System.Windows.Forms.ToolStripMenuItem
		Me.tNews = New System.Windows.Forms.Timer
		Me.tBg = New System.Windows.Forms.Timer
		Me.cmsRADel = New System.Windows.Forms.ContextMenuStrip
		Me.tsmiRARes = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiRASC = New System.Windows.Forms.ToolStripMenuItem
		Me.cmsThemes = New System.Windows.Forms.ContextMenuStrip
		Me.tsmiBlue = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
		Me.tsmiGray = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
		Me.tsmiEggplant = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
		Me.tsmi139Mail = New System.Windows.Forms.ToolStripMenuItem
		Me.pCL = New System.Windows.Forms.Panel
		Me.bCLRegRestore = New System.Windows.Forms.Button
		Me.llCLExport = New System.Windows.Forms.LinkLabel
		Me.llCLNone = New System.Windows.Forms.LinkLabel
		Me.llCLAll = New System.Windows.Forms.LinkLabel
		Me.llCLPro = New System.Windows.Forms.LinkLabel
		Me.llCLRecom = New System.Windows.Forms.LinkLabel
		Me.llCLOpenLoc = New System.Windows.Forms.LinkLabel
		Me.bCLClean = New System.Windows.Forms.Button
		Me.scCL = New System.Windows.Forms.SplitContainer
		Me.tvCLReg = New System.Windows.Forms.TreeView
		Me.cmsCLOPLeft = New System.Windows.Forms.ContextMenuStrip
		Me.tsmiCLOPScan = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
		Me.tsmiCLOPRecom = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiCLOPAll = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiCLOPNone = New System.Windows.Forms.ToolStripMenuItem
		Me.tvCLSys = New System.Windows.Forms.TreeView
		Me.ttvCLPrv = New BRIROVO.UIControl.TTreeView
		Me.ilCLPrv = New System.Windows.Forms.ImageList
		Me.tlvCLReg = New BRIROVO.UIControl.TListView
		Me.chCLRegType = New System.Windows.Forms.ColumnHeader
		Me.chCLRegIssue = New System.Windows.Forms.ColumnHeader
		Me.chCLRegLoc = New System.Windows.Forms.ColumnHeader
		Me.cmsCLRight = New System.Windows.Forms.ContextMenuStrip
		Me.tsmiCLClean = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiCLRegRestore = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
		Me.tsmiCLOpenLoc = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiCLPro = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiCLExport = New System.Windows.Forms.ToolStripMenuItem
		Me.tlvCLPrv = New BRIROVO.UIControl.TListView
		Me.chCLPrvType = New System.Windows.Forms.ColumnHeader
		Me.chCLPrvRes = New System.Windows.Forms.ColumnHeader
		Me.chCLPrvSize = New System.Windows.Forms.ColumnHeader
		Me.tlvCLSys = New BRIROVO.UIControl.TListView
		Me.chCLSysType = New System.Windows.Forms.ColumnHeader
		Me.chCLSysRes = New System.Windows.Forms.ColumnHeader
		Me.chCLSysSize = New System.Windows.Forms.ColumnHeader
		Me.lCLSum = New System.Windows.Forms.Label
		Me.lCLDescProg = New System.Windows.Forms.Label
		Me.bCLScan = New System.Windows.Forms.Button
		Me.pCLProgress = New System.Windows.Forms.Panel
		Me.lCLProgText = New System.Windows.Forms.Label
		Me.pOP = New System.Windows.Forms.Panel
		Me.bOPRestore = New System.Windows.Forms.Button
		Me.llOPExport = New System.Windows.Forms.LinkLabel
		Me.llOPNone = New System.Windows.Forms.LinkLabel
		Me.llOPAll = New System.Windows.Forms.LinkLabel
		Me.llOPRecom = New System.Windows.Forms.LinkLabel
		Me.bOPOptimize = New System.Windows.Forms.Button
		Me.scOP = New System.Windows.Forms.SplitContainer
		Me.tvOP = New System.Windows.Forms.TreeView
		Me.ilOP = New System.Windows.Forms.ImageList
		Me.tlvOP = New BRIROVO.UIControl.TListView
		Me.chOPType = New System.Windows.Forms.ColumnHeader
		Me.chOPItem = New System.Windows.Forms.ColumnHeader
		Me.chOPCurrent = New System.Windows.Forms.ColumnHeader
		Me.chOPOptimum = New System.Windows.Forms.ColumnHeader
		Me.cmsOPRight = New System.Windows.Forms.ContextMenuStrip
		Me.tsmiOPOptimize = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiOPRestore = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
		Me.tsmiOPExport = New System.Windows.Forms.ToolStripMenuItem
		Me.lOPSum = New System.Windows.Forms.Label
		Me.lOPDescProg = New System.Windows.Forms.Label
		Me.bOPAnalyse = New System.Windows.Forms.Button
		Me.pOPProgress = New System.Windows.Forms.Panel
		Me.lOPProgText = New System.Windows.Forms.Label
		Me.tDS = New System.Windows.Forms.Timer
		Me.tCU = New System.Windows.Forms.Timer
		Me.tLK = New System.Windows.Forms.Timer
		Me.rbCLPrv = New System.Windows.Forms.RadioButton
		Me.rbCLSys = New System.Windows.Forms.RadioButton
		Me.rbCLReg = New System.Windows.Forms.RadioButton
		Me.lSRGoPro = New System.Windows.Forms.Label
		Me.bSROpenTarget = New System.Windows.Forms.Button
		Me.bSRSelSource = New System.Windows.Forms.Button
		Me.bSRSelTarget = New System.Windows.Forms.Button
		Me.bSRAddTime = New System.Windows.Forms.Button
		Me.bSRAdd = New System.Windows.Forms.Button
		Me.bSRRename = New System.Windows.Forms.Button
		Me.bSRRemoveTimes = New System.Windows.Forms.Button
		Me.bSRRemove = New System.Windows.Forms.Button
		Me.bBOPath = New System.Windows.Forms.Button
		Me.bBOPro = New System.Windows.Forms.Button
		Me.bBORun = New System.Windows.Forms.Button
		Me.bBOFind = New System.Windows.Forms.Button
		Me.bBOAll = New System.Windows.Forms.Button
		Me.bBOUp = New System.Windows.Forms.Button
		Me.tsmiBOUp = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiBOAll = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiBOInvert = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiBOFind = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiBOPath = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiBORun = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiBOPro = New System.Windows.Forms.ToolStripMenuItem
		Me.bBOInvert = New System.Windows.Forms.Button
		Me.tsmiBOAdd = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiBORemove = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiBOCls = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiBORB = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiBODel = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiBOCopy = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiBOMove = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiBORename = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiBOOutput = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiBOChgPro = New System.Windows.Forms.ToolStripMenuItem
		Me.bBOAdd = New System.Windows.Forms.Button
		Me.bBOChgPro = New System.Windows.Forms.Button
		Me.bBOOutput = New System.Windows.Forms.Button
		Me.bBORemove = New System.Windows.Forms.Button
		Me.bBORename = New System.Windows.Forms.Button
		Me.bBOClear = New System.Windows.Forms.Button
		Me.bBOMove = New System.Windows.Forms.Button
		Me.bBOCopy = New System.Windows.Forms.Button
		Me.bBODel = New System.Windows.Forms.Button
		Me.bBORB = New System.Windows.Forms.Button
		Me.lAMGoPro = New System.Windows.Forms.Label
		Me.bAMFind = New System.Windows.Forms.Button
		Me.bAMOpt = New System.Windows.Forms.Button
		Me.bAMRef = New System.Windows.Forms.Button
		Me.bAMLogs = New System.Windows.Forms.Button
		Me.bAMPath = New System.Windows.Forms.Button
		Me.bAMExclude = New System.Windows.Forms.Button
		Me.tsmiAMReload = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiAMFind = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiAMExclude = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiAMExcludeSelectedRight = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiAMExcludeParentRight = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiAMPath = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiAMLogs = New System.Windows.Forms.ToolStripMenuItem
		Me.bRAReset = New System.Windows.Forms.Button
		Me.bRARename = New System.Windows.Forms.Button
		Me.bRAMove = New System.Windows.Forms.Button
		Me.bRACopy = New System.Windows.Forms.Button
		Me.bRAPath = New System.Windows.Forms.Button
		Me.lRAGoPro = New System.Windows.Forms.Label
		Me.bRALoc = New System.Windows.Forms.Button
		Me.bRADel = New System.Windows.Forms.Button
		Me.bRARB = New System.Windows.Forms.Button
		Me.bRAPro = New System.Windows.Forms.Button
		Me.bRARun = New System.Windows.Forms.Button
		Me.tsmiRARun = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiRALocation = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiRAPath = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiRAPro = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiRARecycle = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiRARecRes = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiRARecSC = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiRADel = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiRADelRes = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiRADelSC = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiRACopy = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiRAMove = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiRARename = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiRAReset = New System.Windows.Forms.ToolStripMenuItem
		Me.bFSOpt = New System.Windows.Forms.Button
		Me.bFSRename = New System.Windows.Forms.Button
		Me.bFSPath = New System.Windows.Forms.Button
		Me.bFSDel = New System.Windows.Forms.Button
		Me.bFSMove = New System.Windows.Forms.Button
		Me.bFSCopy = New System.Windows.Forms.Button
		Me.bFSRB = New System.Windows.Forms.Button
		Me.bFSProp = New System.Windows.Forms.Button
		Me.bFSRun = New System.Windows.Forms.Button
		Me.bFSRef = New System.Windows.Forms.Button
		Me.tsmiFSRename = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiFSPath = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiFSRun = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiFSProp = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiFSRecycle = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiFSDel = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiFSCopy = New System.Windows.Forms.ToolStripMenuItem
		Me.tsmiFSMove = New System.Windows.Forms.ToolStripMenuItem
		Me.lOPTAMGoPro = New System.Windows.Forms.Label
		Me.bAMSelExcludeRes = New System.Windows.Forms.Button
		Me.bAMSelNeedRes = New System.Windows.Forms.Button
		Me.lFB = New System.Windows.Forms.Label
		Me.lTwitter = New System.Windows.Forms.Label
		Me.lYTB = New System.Windows.Forms.Label
		Me.lMenu = New System.Windows.Forms.Label
		Me.lThemes = New System.Windows.Forms.Label
		Me.lLang = New System.Windows.Forms.Label
		Me.pbInfo = New System.Windows.Forms.PictureBox
		Me.bOP = New System.Windows.Forms.Button
		Me.bCL = New System.Windows.Forms.Button
		Me.bOPT = New System.Windows.Forms.Button
		Me.bSR = New System.Windows.Forms.Button
		Me.bBO = New System.Windows.Forms.Button
		Me.bAM = New System.Windows.Forms.Button
		Me.bRA = New System.Windows.Forms.Button
		Me.bFS = New System.Windows.Forms.Button
		Me.bD2F = New System.Windows.Forms.Button
		Me.lCompLogo = New System.Windows.Forms.Label
		Me.lLogo = New System.Windows.Forms.Label
		Me.pD2FTypes.SuspendLayout()
		Me.pDrives.SuspendLayout()
		Me.pSize.SuspendLayout()
		Me.pBanner.SuspendLayout()
		Me.pModule.SuspendLayout()
		Me.pInfo.SuspendLayout()
		Me.pBottom.SuspendLayout()
		Me.pOPT.SuspendLayout()
		Me.pOPTAM.SuspendLayout()
		Me.pOPTAMTypes.SuspendLayout()
		Me.pOPTAMActions.SuspendLayout()
		Me.pOPTAMMR.SuspendLayout()
		Me.pOPTFS.SuspendLayout()
		Me.pOPTButtons.SuspendLayout()
		Me.pOPTP.SuspendLayout()
		Me.p.SuspendLayout()
		Me.pOPTD2F.SuspendLayout()
		Me.pPath.SuspendLayout()
		Me.pName.SuspendLayout()
		Me.pCreated.SuspendLayout()
		CType(Me.nudSize, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.pFS.SuspendLayout()
		Me.scFS.Panel1.SuspendLayout()
		Me.scFS.Panel2.SuspendLayout()
		Me.scFS.SuspendLayout()
		Me.cmsFSLeft.SuspendLayout()
		Me.cmsFSRight.SuspendLayout()
		Me.cmsFSReload.SuspendLayout()
		Me.pRA.SuspendLayout()
		Me.pRAFilter.SuspendLayout()
		Me.cmsRA.SuspendLayout()
		Me.pAM.SuspendLayout()
		Me.cmsAM.SuspendLayout()
		Me.pD2F.SuspendLayout()
		Me.pD2FProgress.SuspendLayout()
		Me.cmsAMExclude.SuspendLayout()
		Me.pBO.SuspendLayout()
		Me.scBO.Panel1.SuspendLayout()
		Me.scBO.Panel2.SuspendLayout()
		Me.scBO.SuspendLayout()
		Me.scBORight.Panel1.SuspendLayout()
		Me.scBORight.Panel2.SuspendLayout()
		Me.scBORight.SuspendLayout()
		Me.cmsBOSource.SuspendLayout()
		Me.cmsBOTarget.SuspendLayout()
		Me.pSR.SuspendLayout()
		Me.pSROverride.SuspendLayout()
		Me.pSRStatus.SuspendLayout()
		CType(Me.nudSRInterval, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.cmsLicense.SuspendLayout()
		Me.cmsHelp.SuspendLayout()
		Me.cmsRADel.SuspendLayout()
		Me.cmsThemes.SuspendLayout()
		Me.pCL.SuspendLayout()
		Me.scCL.Panel1.SuspendLayout()
		Me.scCL.Panel2.SuspendLayout()
		Me.scCL.SuspendLayout()
		Me.cmsCLOPLeft.SuspendLayout()
		Me.cmsCLRight.SuspendLayout()
		Me.pCLProgress.SuspendLayout()
		Me.pOP.SuspendLayout()
		Me.scOP.Panel1.SuspendLayout()
		Me.scOP.Panel2.SuspendLayout()
		Me.scOP.SuspendLayout()
		Me.cmsOPRight.SuspendLayout()
		Me.pOPProgress.SuspendLayout()
		CType(Me.pbInfo, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'lD2FTypes
		'
		Me.lD2FTypes.AccessibleDescription = "sel_type"
		Me.lD2FTypes.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
		Me.lD2FTypes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lD2FTypes.Location = New System.Drawing.Point(424, 0)
		Me.lD2FTypes.Name = "lD2FTypes"
		Me.lD2FTypes.Size = New System.Drawing.Size(237, 28)
		Me.lD2FTypes.TabIndex = 23
		Me.lD2FTypes.Text = "Select Type(s)"
		Me.lD2FTypes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lDrives
		'
		Me.lDrives.AccessibleDescription = "sel_resources"
		Me.lDrives.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
		Me.lDrives.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lDrives.Location = New System.Drawing.Point(9, 0)
		Me.lDrives.Name = "lDrives"
		Me.lDrives.Size = New System.Drawing.Size(406, 28)
		Me.lDrives.TabIndex = 0
		Me.lDrives.Text = "Select Resources"
		Me.lDrives.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lD2FCurrent
		'
		Me.lD2FCurrent.AccessibleDescription = "curr_prog"
		Me.lD2FCurrent.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
		Me.lD2FCurrent.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lD2FCurrent.Location = New System.Drawing.Point(424, 271)
		Me.lD2FCurrent.Name = "lD2FCurrent"
		Me.lD2FCurrent.Size = New System.Drawing.Size(237, 28)
		Me.lD2FCurrent.TabIndex = 38
		Me.lD2FCurrent.Text = "Current Progress"
		Me.lD2FCurrent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lD2FPrompt
		'
		Me.lD2FPrompt.AccessibleDescription = "d2f_prompt"
		Me.lD2FPrompt.BackColor = System.Drawing.Color.White
		Me.lD2FPrompt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lD2FPrompt.Location = New System.Drawing.Point(424, 299)
		Me.lD2FPrompt.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
		Me.lD2FPrompt.Name = "lD2FPrompt"
		Me.lD2FPrompt.Size = New System.Drawing.Size(237, 165)
		Me.lD2FPrompt.TabIndex = 39
		'
		'pD2FTypes
		'
		Me.pD2FTypes.BackColor = System.Drawing.Color.White
		Me.pD2FTypes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.pD2FTypes.Controls.Add(Me.cbTE)
		Me.pD2FTypes.Controls.Add(Me.cbTS)
		Me.pD2FTypes.Controls.Add(Me.cbTNoExt)
		Me.pD2FTypes.Controls.Add(Me.cbTExt)
		Me.pD2FTypes.Controls.Add(Me.cbTC)
		Me.pD2FTypes.Controls.Add(Me.cbTAp)
		Me.pD2FTypes.Controls.Add(Me.cbTI)
		Me.pD2FTypes.Controls.Add(Me.cbTD)
		Me.pD2FTypes.Controls.Add(Me.cbTAu)
		Me.pD2FTypes.Controls.Add(Me.cbTV)
		Me.pD2FTypes.Controls.Add(Me.cbTA)
		Me.pD2FTypes.Controls.Add(Me.tbTE)
		Me.pD2FTypes.Controls.Add(Me.tbTS)
		Me.pD2FTypes.Location = New System.Drawing.Point(424, 28)
		Me.pD2FTypes.Name = "pD2FTypes"
		Me.pD2FTypes.Size = New System.Drawing.Size(237, 243)
		Me.pD2FTypes.TabIndex = 24
		'
		'cbTE
		'
		Me.cbTE.AccessibleDescription = "exclude"
		Me.cbTE.AutoSize = True
		Me.cbTE.Location = New System.Drawing.Point(9, 212)
		Me.cbTE.Name = "cbTE"
		Me.cbTE.Size = New System.Drawing.Size(67, 19)
		Me.cbTE.TabIndex = 36
		Me.cbTE.Text = "Exclude"
		Me.cbTE.UseVisualStyleBackColor = True
		'
		'cbTS
		'
		Me.cbTS.AccessibleDescription = "specify1"
		Me.cbTS.AutoSize = True
		Me.cbTS.Location = New System.Drawing.Point(9, 180)
		Me.cbTS.Name = "cbTS"
		Me.cbTS.Size = New System.Drawing.Size(64, 19)
		Me.cbTS.TabIndex = 34
		Me.cbTS.Text = "Specify"
		Me.cbTS.UseVisualStyleBackColor = True
		'
		'cbTNoExt
		'
		Me.cbTNoExt.AccessibleDescription = "other_no_ext"
		Me.cbTNoExt.AutoSize = True
		Me.cbTNoExt.Location = New System.Drawing.Point(9, 150)
		Me.cbTNoExt.Name = "cbTNoExt"
		Me.cbTNoExt.Size = New System.Drawing.Size(203, 19)
		Me.cbTNoExt.TabIndex = 33
		Me.cbTNoExt.Text = "All Othe&r Types without Extension"
		Me.cbTNoExt.UseVisualStyleBackColor = True
		'
		'cbTExt
		'
		Me.cbTExt.AccessibleDescription = "other_ext"
		Me.cbTExt.AutoSize = True
		Me.cbTExt.Location = New System.Drawing.Point(9, 122)
		Me.cbTExt.Name = "cbTExt"
		Me.cbTExt.Size = New System.Drawing.Size(185, 19)
		Me.cbTExt.TabIndex = 32
		Me.cbTExt.Text = "All Other Types with E&xtension"
		Me.cbTExt.UseVisualStyleBackColor = True
		'
		'cbTC
		'
		Me.cbTC.AccessibleDescription = "comp1"
		Me.cbTC.AutoSize = True
		Me.cbTC.Checked = True
		Me.cbTC.CheckState = System.Windows.Forms.CheckState.Checked
		Me.cbTC.Location = New System.Drawing.Point(110, 94)
		Me.cbTC.Name = "cbTC"
		Me.cbTC.Size = New System.Drawing.Size(92, 19)
		Me.cbTC.TabIndex = 31
		Me.cbTC.Text = "C&ompressed"
		Me.cbTC.UseVisualStyleBackColor = True
		'
		'cbTAp
		'
		Me.cbTAp.AccessibleDescription = "app"
		Me.cbTAp.AutoSize = True
		Me.cbTAp.Checked = True
		Me.cbTAp.CheckState = System.Windows.Forms.CheckState.Checked
		Me.cbTAp.Location = New System.Drawing.Point(9, 94)
		Me.cbTAp.Name = "cbTAp"
		Me.cbTAp.Size = New System.Drawing.Size(92, 19)
		Me.cbTAp.TabIndex = 30
		Me.cbTAp.Text = "A&pplications"
		Me.cbTAp.UseVisualStyleBackColor = True
		'
		'cbTI
		'
		Me.cbTI.AccessibleDescription = "img"
		Me.cbTI.AutoSize = True
		Me.cbTI.Checked = True
		Me.cbTI.CheckState = System.Windows.Forms.CheckState.Checked
		Me.cbTI.Location = New System.Drawing.Point(110, 66)
		Me.cbTI.Name = "cbTI"
		Me.cbTI.Size = New System.Drawing.Size(64, 19)
		Me.cbTI.TabIndex = 29
		Me.cbTI.Text = "&Images"
		Me.cbTI.UseVisualStyleBackColor = True
		'
		'cbTD
		'
		Me.cbTD.AccessibleDescription = "doc1"
		Me.cbTD.AutoSize = True
		Me.cbTD.Checked = True
		Me.cbTD.CheckState = System.Windows.Forms.CheckState.Checked
		Me.cbTD.Location = New System.Drawing.Point(9, 66)
		Me.cbTD.Name = "cbTD"
		Me.cbTD.Size = New System.Drawing.Size(87, 19)
		Me.cbTD.TabIndex = 28
		Me.cbTD.Text = "&Documents"
		Me.cbTD.UseVisualStyleBackColor = True
		'
		'cbTAu
		'
		Me.cbTAu.AccessibleDescription = "audio_s"
		Me.cbTAu.AutoSize = True
		Me.cbTAu.Checked = True
		Me.cbTAu.CheckState = System.Windows.Forms.CheckState.Checked
		Me.cbTAu.Location = New System.Drawing.Point(9, 38)
		Me.cbTAu.Name = "cbTAu"
		Me.cbTAu.Size = New System.Drawing.Size(58, 19)
		Me.cbTAu.TabIndex = 26
		Me.cbTAu.Text = "A&udio"
		Me.cbTAu.UseVisualStyleBackColor = True
		'
		'cbTV
		'
		Me.cbTV.AccessibleDescription = "video"
		Me.cbTV.AutoSize = True
		Me.cbTV.Checked = True
		Me.cbTV.CheckState = System.Windows.Forms.CheckState.Checked
		Me.cbTV.Location = New System.Drawing.Point(110, 38)
		Me.cbTV.Name = "cbTV"
		Me.cbTV.Size = New System.Drawing.Size(61, 19)
		Me.cbTV.TabIndex = 27
		Me.cbTV.Text = "&Videos"
		Me.cbTV.UseVisualStyleBackColor = True
		'
		'cbTA
		'
		Me.cbTA.AccessibleDescription = "check2"
		Me.cbTA.AutoSize = True
		Me.cbTA.Location = New System.Drawing.Point(9, 9)
		Me.cbTA.Name = "cbTA"
		Me.cbTA.Size = New System.Drawing.Size(133, 19)
		Me.cbTA.TabIndex = 25
		Me.cbTA.Text = "Ch&eck / Uncheck All"
		Me.cbTA.UseVisualStyleBackColor = True
		'
		'tbTE
		'
		Me.tbTE.AccessibleDescription = "ext_format"
		Me.tbTE.AccessibleName = "ext_format"
		Me.tbTE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.tbTE.Location = New System.Drawing.Point(82, 210)
		Me.tbTE.Name = "tbTE"
		Me.tbTE.Size = New System.Drawing.Size(146, 23)
		Me.tbTE.TabIndex = 37
		Me.tbTE.Text = "Format: .ext1.ext2..."
		'
		'tbTS
		'
		Me.tbTS.AccessibleDescription = "ext_format"
		Me.tbTS.AccessibleName = "ext_format"
		Me.tbTS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.tbTS.Location = New System.Drawing.Point(82, 178)
		Me.tbTS.Name = "tbTS"
		Me.tbTS.Size = New System.Drawing.Size(146, 23)
		Me.tbTS.TabIndex = 35
		Me.tbTS.Text = "Format: .ext1.ext2..."
		'
		'pDrives
		'
		Me.pDrives.BackColor = System.Drawing.Color.White
		Me.pDrives.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.pDrives.Controls.Add(Me.llSelFF)
		Me.pDrives.Controls.Add(Me.llSelDrives)
		Me.pDrives.Controls.Add(Me.lbFF)
		Me.pDrives.Controls.Add(Me.rbFF)
		Me.pDrives.Controls.Add(Me.cbNetwork)
		Me.pDrives.Controls.Add(Me.cbSystem)
		Me.pDrives.Controls.Add(Me.cbCD)
		Me.pDrives.Controls.Add(Me.rbExcept)
		Me.pDrives.Controls.Add(Me.rbSpecify)
		Me.pDrives.Controls.Add(Me.rbAll)
		Me.pDrives.Controls.Add(Me.tbDrives)
		Me.pDrives.Location = New System.Drawing.Point(9, 28)
		Me.pDrives.Name = "pDrives"
		Me.pDrives.Size = New System.Drawing.Size(406, 285)
		Me.pDrives.TabIndex = 1
		'
		'llSelFF
		'
		Me.llSelFF.AccessibleDescription = "sel"
		Me.llSelFF.AutoSize = True
		Me.llSelFF.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.llSelFF.Location = New System.Drawing.Point(306, 155)
		Me.llSelFF.Name = "llSelFF"
		Me.llSelFF.Size = New System.Drawing.Size(38, 15)
		Me.llSelFF.TabIndex = 163
		Me.llSelFF.TabStop = True
		Me.llSelFF.Text = "Select"
		'
		'llSelDrives
		'
		Me.llSelDrives.AccessibleDescription = "sel"
		Me.llSelDrives.AutoSize = True
		Me.llSelDrives.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.llSelDrives.Location = New System.Drawing.Point(304, 95)
		Me.llSelDrives.Name = "llSelDrives"
		Me.llSelDrives.Size = New System.Drawing.Size(38, 15)
		Me.llSelDrives.TabIndex = 162
		Me.llSelDrives.TabStop = True
		Me.llSelDrives.Text = "Select"
		'
		'lbFF
		'
		Me.lbFF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lbFF.FormattingEnabled = True
		Me.lbFF.HorizontalScrollbar = True
		Me.lbFF.ItemHeight = 15
		Me.lbFF.Location = New System.Drawing.Point(9, 181)
		Me.lbFF.Name = "lbFF"
		Me.lbFF.Size = New System.Drawing.Size(388, 92)
		Me.lbFF.TabIndex = 12
		'
		'rbFF
		'
		Me.rbFF.AccessibleDescription = "only_sel"
		Me.rbFF.AutoSize = True
		Me.rbFF.Location = New System.Drawing.Point(9, 153)
		Me.rbFF.Name = "rbFF"
		Me.rbFF.Size = New System.Drawing.Size(222, 19)
		Me.rbFF.TabIndex = 10
		Me.rbFF.Text = "Only Scan the Following &Folders/Files"
		Me.rbFF.UseVisualStyleBackColor = True
		'
		'cbNetwork
		'
		Me.cbNetwork.AccessibleDescription = "net_drive"
		Me.cbNetwork.AutoSize = True
		Me.cbNetwork.Checked = True
		Me.cbNetwork.CheckState = System.Windows.Forms.CheckState.Checked
		Me.cbNetwork.Location = New System.Drawing.Point(206, 65)
		Me.cbNetwork.Name = "cbNetwork"
		Me.cbNetwork.Size = New System.Drawing.Size(114, 19)
		Me.cbNetwork.TabIndex = 6
		Me.cbNetwork.Text = "&Network Drive(s)"
		Me.cbNetwork.UseVisualStyleBackColor = True
		'
		'cbSystem
		'
		Me.cbSystem.AccessibleDescription = "sys_drive"
		Me.cbSystem.AutoSize = True
		Me.cbSystem.Checked = True
		Me.cbSystem.CheckState = System.Windows.Forms.CheckState.Checked
		Me.cbSystem.Location = New System.Drawing.Point(9, 65)
		Me.cbSystem.Name = "cbSystem"
		Me.cbSystem.Size = New System.Drawing.Size(94, 19)
		Me.cbSystem.TabIndex = 4
		Me.cbSystem.Text = "S&ystem Drive"
		Me.cbSystem.UseVisualStyleBackColor = True
		'
		'cbCD
		'
		Me.cbCD.AccessibleDescription = "cd_drive"
		Me.cbCD.AutoSize = True
		Me.cbCD.Checked = True
		Me.cbCD.CheckState = System.Windows.Forms.CheckState.Checked
		Me.cbCD.Location = New System.Drawing.Point(112, 65)
		Me.cbCD.Name = "cbCD"
		Me.cbCD.Size = New System.Drawing.Size(85, 19)
		Me.cbCD.TabIndex = 5
		Me.cbCD.Text = "&CD Drive(s)"
		Me.cbCD.UseVisualStyleBackColor = True
		'
		'rbExcept
		'
		Me.rbExcept.AccessibleDescription = "but_drives"
		Me.rbExcept.AutoSize = True
		Me.rbExcept.Checked = True
		Me.rbExcept.Location = New System.Drawing.Point(9, 37)
		Me.rbExcept.Name = "rbExcept"
		Me.rbExcept.Size = New System.Drawing.Size(276, 19)
		Me.rbExcept.TabIndex = 3
		Me.rbExcept.TabStop = True
		Me.rbExcept.Text = "All &But Excludes the Following Checked Drive(s)"
		Me.rbExcept.UseVisualStyleBackColor = True
		'
		'rbSpecify
		'
		Me.rbSpecify.AccessibleDescription = "only_drive"
		Me.rbSpecify.AutoSize = True
		Me.rbSpecify.Location = New System.Drawing.Point(9, 93)
		Me.rbSpecify.Name = "rbSpecify"
		Me.rbSpecify.Size = New System.Drawing.Size(243, 19)
		Me.rbSpecify.TabIndex = 7
		Me.rbSpecify.Text = "Only Scan the Follo&wing Selected Drive(s)"
		Me.rbSpecify.UseVisualStyleBackColor = True
		'
		'rbAll
		'
		Me.rbAll.AccessibleDescription = "all_drives"
		Me.rbAll.AutoSize = True
		Me.rbAll.Location = New System.Drawing.Point(9, 9)
		Me.rbAll.Name = "rbAll"
		Me.rbAll.Size = New System.Drawing.Size(74, 19)
		Me.rbAll.TabIndex = 2
		Me.rbAll.Text = "&All Drives"
		Me.rbAll.UseVisualStyleBackColor = True
		'
		'tbDrives
		'
		Me.tbDrives.BackColor = System.Drawing.Color.White
		Me.tbDrives.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.tbDrives.Location = New System.Drawing.Point(9, 121)
		Me.tbDrives.Name = "tbDrives"
		Me.tbDrives.ReadOnly = True
		Me.tbDrives.Size = New System.Drawing.Size(388, 23)
		Me.tbDrives.TabIndex = 9
		'
		'bD2FFind
		'
		Me.bD2FFind.AccessibleDescription = "find_now2"
		Me.bD2FFind.AccessibleName = "find_tip2"
		Me.bD2FFind.FlatAppearance.BorderSize = 0
		Me.bD2FFind.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.bD2FFind.ForeColor = System.Drawing.Color.White
		Me.bD2FFind.Location = New System.Drawing.Point(550, 473)
		Me.bD2FFind.Name = "bD2FFind"
		Me.bD2FFind.Size = New System.Drawing.Size(111, 27)
		Me.bD2FFind.TabIndex = 43
		Me.bD2FFind.Tag = "N"
		Me.bD2FFind.Text = "Find now!"
		Me.bD2FFind.UseVisualStyleBackColor = False
		'
		'bD2FOpt
		'
		Me.bD2FOpt.AccessibleDescription = "opt"
		Me.bD2FOpt.FlatAppearance.BorderSize = 0
		Me.bD2FOpt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.bD2FOpt.ForeColor = System.Drawing.Color.White
		Me.bD2FOpt.Location = New System.Drawing.Point(249, 473)
		Me.bD2FOpt.Name = "bD2FOpt"
		Me.bD2FOpt.Size = New System.Drawing.Size(111, 27)
		Me.bD2FOpt.TabIndex = 42
		Me.bD2FOpt.Text = "Options..."
		Me.bD2FOpt.UseVisualStyleBackColor = False
		'
		'bLoad
		'
		Me.bLoad.AccessibleDescription = "load"
		Me.bLoad.AccessibleName = "load1"
		Me.bLoad.FlatAppearance.BorderSize = 0
		Me.bLoad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.bLoad.ForeColor = System.Drawing.Color.White
		Me.bLoad.Location = New System.Drawing.Point(129, 473)
		Me.bLoad.Name = "bLoad"
		Me.bLoad.Size = New System.Drawing.Size(111, 27)
		Me.bLoad.TabIndex = 41
		Me.bLoad.Text = "Load..."
		Me.bLoad.UseVisualStyleBackColor = False
		'
		'bReset
		'
		Me.bReset.AccessibleDescription = "reset3"
		Me.bReset.AccessibleName = "reset_conditions"
		Me.bReset.FlatAppearance.BorderSize = 0
		Me.bReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.bReset.ForeColor = System.Drawing.Color.White
		Me.bReset.Location = New System.Drawing.Point(9, 473)
		Me.bReset.Name = "bReset"
		Me.bReset.Size = New System.Drawing.Size(111, 27)
		Me.bReset.TabIndex = 40
		Me.bReset.Text = "Reset"
		Me.bReset.UseVisualStyleBackColor = False
		'
		'lSizes
		'
		Me.lSizes.AccessibleDescription = "sel_size"
		Me.lSizes.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
		Me.lSizes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lSizes.Location = New System.Drawing.Point(9, 313)
		Me.lSizes.Name = "lSizes"
		Me.lSizes.Size = New System.Drawing.Size(406, 28)
		Me.lSizes.TabIndex = 13
		Me.lSizes.Text = "Select Size(s)"
		Me.lSizes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'pSize
		'
		Me.pSize.BackColor = System.Drawing.Color.White
		Me.pSize.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.pSize.Controls.Add(Me.cbSE)
		Me.pSize.Controls.Add(Me.cbST)
		Me.pSize.Controls.Add(Me.cbSS)
		Me.pSize.Controls.Add(Me.cbSM)
		Me.pSize.Controls.Add(Me.cbSL)
		Me.pSize.Controls.Add(Me.cbSG)
		Me.pSize.Controls.Add(Me.cbSH)
		Me.pSize.Controls.Add(Me.cbSA)
		Me.pSize.Location = New System.Drawing.Point(9, 341)
		Me.pSize.Name = "pSize"
		Me.pSize.Size = New System.Drawing.Size(406, 123)
		Me.pSize.TabIndex = 14
		'
		'cbSE
		'
		Me.cbSE.AccessibleDescription = "empty2"
		Me.cbSE.AccessibleName = "ignore_types"
		Me.cbSE.AutoSize = True
		Me.cbSE.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(29, Byte), Integer))
		Me.cbSE.Location = New System.Drawing.Point(184, 94)
		Me.cbSE.Name = "cbSE"
		Me.cbSE.Size = New System.Drawing.Size(146, 19)
		Me.cbSE.TabIndex = 22
		Me.cbSE.Text = "Empty files and folders"
		Me.cbSE.UseVisualStyleBackColor = True
		'
		'cbST
		'
		Me.cbST.AccessibleDescription = "tiny1"
		Me.cbST.AutoSize = True
		Me.cbST.Location = New System.Drawing.Point(9, 94)
		Me.cbST.Name = "cbST"
		Me.cbST.Size = New System.Drawing.Size(133, 19)
		Me.cbST.TabIndex = 21
		Me.cbST.Text = "&Tiny (1 Byte~10 KB-)"
		Me.cbST.UseVisualStyleBackColor = True
		'
		'cbSS
		'
		Me.cbSS.AccessibleDescription = "small1"
		Me.cbSS.AutoSize = True
		Me.cbSS.Location = New System.Drawing.Point(184, 66)
		Me.cbSS.Name = "cbSS"
		Me.cbSS.Size = New System.Drawing.Size(126, 19)
		Me.cbSS.TabIndex = 20
		Me.cbSS.Text = "&Small (10~100 KB-)"
		Me.cbSS.UseVisualStyleBackColor = True
		'
		'cbSM
		'
		Me.cbSM.AccessibleDescription = "medium1"
		Me.cbSM.AutoSize = True
		Me.cbSM.Location = New System.Drawing.Point(9, 66)
		Me.cbSM.Name = "cbSM"
		Me.cbSM.Size = New System.Drawing.Size(157, 19)
		Me.cbSM.TabIndex = 19
		Me.cbSM.Text = "&Medium (100 KB~1 MB-)"
		Me.cbSM.UseVisualStyleBackColor = True
		'
		'cbSL
		'
		Me.cbSL.AccessibleDescription = "large1"
		Me.cbSL.AutoSize = True
		Me.cbSL.Checked = True
		Me.cbSL.CheckState = System.Windows.Forms.CheckState.Checked
		Me.cbSL.Location = New System.Drawing.Point(184, 38)
		Me.cbSL.Name = "cbSL"
		Me.cbSL.Size = New System.Drawing.Size(118, 19)
		Me.cbSL.TabIndex = 18
		Me.cbSL.Text = "&Large (1~16 MB-)"
		Me.cbSL.UseVisualStyleBackColor = True
		'
		'cbSG
		'
		Me.cbSG.AccessibleDescription = "gigantic1"
		Me.cbSG.AutoSize = True
		Me.cbSG.Checked = True
		Me.cbSG.CheckState = System.Windows.Forms.CheckState.Checked
		Me.cbSG.Location = New System.Drawing.Point(184, 9)
		Me.cbSG.Name = "cbSG"
		Me.cbSG.Size = New System.Drawing.Size(128, 19)
		Me.cbSG.TabIndex = 16
		Me.cbSG.Text = "&Gigantic (128 MB+)"
		Me.cbSG.UseVisualStyleBackColor = True
		'
		'cbSH
		'
		Me.cbSH.AccessibleDescription = "huge1"
		Me.cbSH.AutoSize = True
		Me.cbSH.Checked = True
		Me.cbSH.CheckState = System.Windows.Forms.CheckState.Checked
		Me.cbSH.Location = New System.Drawing.Point(9, 38)
		Me.cbSH.Name = "cbSH"
		Me.cbSH.Size = New System.Drawing.Size(130, 19)
		Me.cbSH.TabIndex = 17
		Me.cbSH.Text = "&Huge (16~128 MB-)"
		Me.cbSH.UseVisualStyleBackColor = True
		'
		'cbSA
		'
		Me.cbSA.AccessibleDescription = "check1"
		Me.cbSA.AutoSize = True
		Me.cbSA.Location = New System.Drawing.Point(9, 9)
		Me.cbSA.Name = "cbSA"
		Me.cbSA.Size = New System.Drawing.Size(133, 19)
		Me.cbSA.TabIndex = 15
		Me.cbSA.Text = "Chec&k / Uncheck All"
		Me.cbSA.UseVisualStyleBackColor = True
		'
		'tt
		'
		Me.tt.IsBalloon = True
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
		'tbAMOnlyTypes
		'
		Me.tbAMOnlyTypes.AccessibleDescription = "ext_format"
		Me.tbAMOnlyTypes.AccessibleName = "ext_format"
		Me.tbAMOnlyTypes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.tbAMOnlyTypes.Location = New System.Drawing.Point(9, 65)
		Me.tbAMOnlyTypes.Name = "tbAMOnlyTypes"
		Me.tbAMOnlyTypes.Size = New System.Drawing.Size(182, 23)
		Me.tbAMOnlyTypes.TabIndex = 19
		Me.tbAMOnlyTypes.Text = "Format: .ext1.ext2..."
		'
		'tbAMExcludeTypes
		'
		Me.tbAMExcludeTypes.AccessibleDescription = "ext_format"
		Me.tbAMExcludeTypes.AccessibleName = "ext_format"
		Me.tbAMExcludeTypes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.tbAMExcludeTypes.Location = New System.Drawing.Point(9, 121)
		Me.tbAMExcludeTypes.Name = "tbAMExcludeTypes"
		Me.tbAMExcludeTypes.Size = New System.Drawing.Size(182, 23)
		Me.tbAMExcludeTypes.TabIndex = 21
		Me.tbAMExcludeTypes.Text = "Format: .ext1.ext2..."
		'
		'lProgress
		'
		Me.lProgress.AutoSize = True
		Me.lProgress.BackColor = System.Drawing.Color.Maroon
		Me.lProgress.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lProgress.Font = New System.Drawing.Font("Segoe UI", 26.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
		Me.lProgress.ForeColor = System.Drawing.Color.Lime
		Me.lProgress.Location = New System.Drawing.Point(362, 6000)
		Me.lProgress.Name = "lProgress"
		Me.lProgress.Size = New System.Drawing.Size(266, 39)
		Me.lProgress.TabIndex = 143
		Me.lProgress.Text = "Testing, please wait..."
		Me.lProgress.Visible = False
		'
		'pBanner
		'
		Me.pBanner.Controls.Add(Me.lCompLogo)
		Me.pBanner.Controls.Add(Me.lLogo)
		Me.pBanner.Controls.Add(Me.lEFN)
		Me.pBanner.Controls.Add(Me.lVer)
		Me.pBanner.Controls.Add(Me.lLicType)
		Me.pBanner.Location = New System.Drawing.Point(-1, -1)
		Me.pBanner.Name = "pBanner"
		Me.pBanner.Size = New System.Drawing.Size(10000, 64)
		Me.pBanner.TabIndex = 145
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
		Me.pModule.Location = New System.Drawing.Point(0, 63)
		Me.pModule.Name = "pModule"
		Me.pModule.Size = New System.Drawing.Size(110, 10000)
		Me.pModule.TabIndex = 8000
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
		'pInfo
		'
		Me.pInfo.Controls.Add(Me.pbInfo)
		Me.pInfo.Controls.Add(Me.lInfo)
		Me.pInfo.ForeColor = System.Drawing.Color.White
		Me.pInfo.Location = New System.Drawing.Point(110, 63)
		Me.pInfo.Name = "pInfo"
		Me.pInfo.Size = New System.Drawing.Size(10000, 32)
		Me.pInfo.TabIndex = 0
		'
		'pBottom
		'
		Me.pBottom.Controls.Add(Me.lNews)
		Me.pBottom.Controls.Add(Me.lFB)
		Me.pBottom.Controls.Add(Me.lTwitter)
		Me.pBottom.Controls.Add(Me.lYTB)
		Me.pBottom.Controls.Add(Me.lMenu)
		Me.pBottom.Controls.Add(Me.lThemes)
		Me.pBottom.Controls.Add(Me.lLang)
		InitializeComponentPart2()
		InitializeComponentPart3()
		InitializeComponentPart4()
		InitializeComponentPart5()
	End Sub
End Class
