<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CLW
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
        Me.components = New System.ComponentModel.Container
        Me.rbReg = New System.Windows.Forms.RadioButton
        Me.rbSys = New System.Windows.Forms.RadioButton
        Me.rbPrv = New System.Windows.Forms.RadioButton
        Me.bRegRestore = New System.Windows.Forms.Button
        Me.llExport = New System.Windows.Forms.LinkLabel
        Me.llNone = New System.Windows.Forms.LinkLabel
        Me.llAll = New System.Windows.Forms.LinkLabel
        Me.llPro = New System.Windows.Forms.LinkLabel
        Me.llRecom = New System.Windows.Forms.LinkLabel
        Me.llOpenLoc = New System.Windows.Forms.LinkLabel
        Me.bClean = New System.Windows.Forms.Button
        Me.sc = New System.Windows.Forms.SplitContainer
        Me.tvReg = New System.Windows.Forms.TreeView
        Me.cmsLeft = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiScan = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiRecom = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAll = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNone = New System.Windows.Forms.ToolStripMenuItem
        Me.tvSys = New System.Windows.Forms.TreeView
        Me.ttvPrv = New BRIROVO.UIControl.TTreeView
        Me.il = New System.Windows.Forms.ImageList(Me.components)
        Me.tlvReg = New BRIROVO.UIControl.TListView
        Me.chRegType = New System.Windows.Forms.ColumnHeader
        Me.chRegIssue = New System.Windows.Forms.ColumnHeader
        Me.chRegLoc = New System.Windows.Forms.ColumnHeader
        Me.cmsRight = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiClean = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRegRestore = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiOpenLoc = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPro = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiExport = New System.Windows.Forms.ToolStripMenuItem
        Me.tlvPrv = New BRIROVO.UIControl.TListView
        Me.chPrvType = New System.Windows.Forms.ColumnHeader
        Me.chPrvRes = New System.Windows.Forms.ColumnHeader
        Me.chPrvSize = New System.Windows.Forms.ColumnHeader
        Me.tlvSys = New BRIROVO.UIControl.TListView
        Me.chSysType = New System.Windows.Forms.ColumnHeader
        Me.chSysRes = New System.Windows.Forms.ColumnHeader
        Me.chSysSize = New System.Windows.Forms.ColumnHeader
        Me.lSum = New System.Windows.Forms.Label
        Me.lDescProg = New System.Windows.Forms.Label
        Me.bScan = New System.Windows.Forms.Button
        Me.pProgress = New System.Windows.Forms.Panel
        Me.lProgText = New System.Windows.Forms.Label
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.sc.Panel1.SuspendLayout()
        Me.sc.Panel2.SuspendLayout()
        Me.sc.SuspendLayout()
        Me.cmsLeft.SuspendLayout()
        Me.cmsRight.SuspendLayout()
        Me.pProgress.SuspendLayout()
        Me.SuspendLayout()
        '
        'rbReg
        '
        Me.rbReg.AccessibleDescription = "reg"
        Me.rbReg.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbReg.Checked = True
        Me.rbReg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbReg.ForeColor = System.Drawing.Color.White
        Me.rbReg.Image = My.Resources.Resources.reg32_3
        Me.rbReg.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rbReg.Location = New System.Drawing.Point(9, 9)
        Me.rbReg.Name = "rbReg"
        Me.rbReg.Size = New System.Drawing.Size(92, 33)
        Me.rbReg.TabIndex = 5001
        Me.rbReg.TabStop = True
        Me.rbReg.Text = "Registry"
        Me.rbReg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbReg.UseVisualStyleBackColor = False
        '
        'rbSys
        '
        Me.rbSys.AccessibleDescription = "sys"
        Me.rbSys.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbSys.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbSys.ForeColor = System.Drawing.Color.White
        Me.rbSys.Image = My.Resources.Resources.win32
        Me.rbSys.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rbSys.Location = New System.Drawing.Point(116, 9)
        Me.rbSys.Name = "rbSys"
        Me.rbSys.Size = New System.Drawing.Size(89, 33)
        Me.rbSys.TabIndex = 5002
        Me.rbSys.Text = "System"
        Me.rbSys.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbSys.UseVisualStyleBackColor = False
        '
        'rbPrv
        '
        Me.rbPrv.AccessibleDescription = "prv"
        Me.rbPrv.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbPrv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbPrv.ForeColor = System.Drawing.Color.White
        Me.rbPrv.Image = My.Resources.Resources.prv32_5
        Me.rbPrv.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rbPrv.Location = New System.Drawing.Point(216, 9)
        Me.rbPrv.Name = "rbPrv"
        Me.rbPrv.Size = New System.Drawing.Size(87, 33)
        Me.rbPrv.TabIndex = 5003
        Me.rbPrv.Text = "Privacy"
        Me.rbPrv.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbPrv.UseVisualStyleBackColor = False
        '
        'bRegRestore
        '
        Me.bRegRestore.AccessibleDescription = "restore_s2"
        Me.bRegRestore.AccessibleName = "restore_reg_tip"
        Me.bRegRestore.AutoSize = True
        Me.bRegRestore.FlatAppearance.BorderSize = 0
        Me.bRegRestore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bRegRestore.ForeColor = System.Drawing.Color.White
        Me.bRegRestore.Location = New System.Drawing.Point(376, 573)
        Me.bRegRestore.Name = "bRegRestore"
        Me.bRegRestore.Size = New System.Drawing.Size(57, 27)
        Me.bRegRestore.TabIndex = 8006
        Me.bRegRestore.Tag = ""
        Me.bRegRestore.Text = "R&estore"
        Me.bRegRestore.UseVisualStyleBackColor = False
        '
        'llExport
        '
        Me.llExport.AccessibleDescription = "export_file"
        Me.llExport.AutoSize = True
        Me.llExport.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llExport.Location = New System.Drawing.Point(347, 579)
        Me.llExport.Name = "llExport"
        Me.llExport.Size = New System.Drawing.Size(83, 15)
        Me.llExport.TabIndex = 5011
        Me.llExport.TabStop = True
        Me.llExport.Text = "Export to file..."
        '
        'llNone
        '
        Me.llNone.AccessibleDescription = "uncheck_all"
        Me.llNone.AutoSize = True
        Me.llNone.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llNone.Location = New System.Drawing.Point(297, 579)
        Me.llNone.Name = "llNone"
        Me.llNone.Size = New System.Drawing.Size(68, 15)
        Me.llNone.TabIndex = 5008
        Me.llNone.TabStop = True
        Me.llNone.Text = "Uncheck all"
        '
        'llAll
        '
        Me.llAll.AccessibleDescription = "check_all1"
        Me.llAll.AutoSize = True
        Me.llAll.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llAll.Location = New System.Drawing.Point(650, 579)
        Me.llAll.Name = "llAll"
        Me.llAll.Size = New System.Drawing.Size(55, 15)
        Me.llAll.TabIndex = 5007
        Me.llAll.TabStop = True
        Me.llAll.Text = "Check all"
        '
        'llPro
        '
        Me.llPro.AccessibleDescription = "pro"
        Me.llPro.AutoSize = True
        Me.llPro.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llPro.Location = New System.Drawing.Point(555, 579)
        Me.llPro.Name = "llPro"
        Me.llPro.Size = New System.Drawing.Size(60, 15)
        Me.llPro.TabIndex = 5010
        Me.llPro.TabStop = True
        Me.llPro.Text = "Properties"
        '
        'llRecom
        '
        Me.llRecom.AccessibleDescription = "recom"
        Me.llRecom.AutoSize = True
        Me.llRecom.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llRecom.Location = New System.Drawing.Point(504, 579)
        Me.llRecom.Name = "llRecom"
        Me.llRecom.Size = New System.Drawing.Size(88, 15)
        Me.llRecom.TabIndex = 5006
        Me.llRecom.TabStop = True
        Me.llRecom.Text = "Recommended"
        '
        'llOpenLoc
        '
        Me.llOpenLoc.AccessibleDescription = "open_location"
        Me.llOpenLoc.AutoSize = True
        Me.llOpenLoc.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llOpenLoc.Location = New System.Drawing.Point(406, 579)
        Me.llOpenLoc.Name = "llOpenLoc"
        Me.llOpenLoc.Size = New System.Drawing.Size(82, 15)
        Me.llOpenLoc.TabIndex = 5009
        Me.llOpenLoc.TabStop = True
        Me.llOpenLoc.Text = "Open location"
        '
        'bClean
        '
        Me.bClean.AccessibleDescription = "fix"
        Me.bClean.AccessibleName = ""
        Me.bClean.AutoSize = True
        Me.bClean.FlatAppearance.BorderSize = 0
        Me.bClean.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bClean.ForeColor = System.Drawing.Color.White
        Me.bClean.Location = New System.Drawing.Point(99, 573)
        Me.bClean.Name = "bClean"
        Me.bClean.Size = New System.Drawing.Size(84, 27)
        Me.bClean.TabIndex = 5005
        Me.bClean.Tag = ""
        Me.bClean.Text = "Clean"
        Me.bClean.UseVisualStyleBackColor = False
        '
        'sc
        '
        Me.sc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sc.Location = New System.Drawing.Point(-1, 51)
        Me.sc.Name = "sc"
        '
        'sc.Panel1
        '
        Me.sc.Panel1.Controls.Add(Me.tvReg)
        Me.sc.Panel1.Controls.Add(Me.tvSys)
        Me.sc.Panel1.Controls.Add(Me.ttvPrv)
        Me.sc.Panel1MinSize = 270
        '
        'sc.Panel2
        '
        Me.sc.Panel2.Controls.Add(Me.tlvReg)
        Me.sc.Panel2.Controls.Add(Me.tlvPrv)
        Me.sc.Panel2.Controls.Add(Me.tlvSys)
        Me.sc.Size = New System.Drawing.Size(1172, 500)
        Me.sc.SplitterDistance = 270
        Me.sc.TabIndex = 194
        '
        'tvReg
        '
        Me.tvReg.AccessibleDescription = ""
        Me.tvReg.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.tvReg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tvReg.CheckBoxes = True
        Me.tvReg.ContextMenuStrip = Me.cmsLeft
        Me.tvReg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvReg.HideSelection = False
        Me.tvReg.ItemHeight = 20
        Me.tvReg.Location = New System.Drawing.Point(0, 0)
        Me.tvReg.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tvReg.Name = "tvReg"
        Me.tvReg.ShowLines = False
        Me.tvReg.ShowNodeToolTips = True
        Me.tvReg.ShowRootLines = False
        Me.tvReg.Size = New System.Drawing.Size(268, 498)
        Me.tvReg.TabIndex = 5012
        '
        'cmsLeft
        '
        Me.cmsLeft.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsLeft.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiScan, Me.ToolStripSeparator10, Me.tsmiRecom, Me.tsmiAll, Me.tsmiNone})
        Me.cmsLeft.Name = "cms"
        Me.cmsLeft.Size = New System.Drawing.Size(165, 98)
        '
        'tsmiScan
        '
        Me.tsmiScan.AccessibleDescription = "scan"
        Me.tsmiScan.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiScan.Name = "tsmiScan"
        Me.tsmiScan.ShortcutKeyDisplayString = ""
        Me.tsmiScan.Size = New System.Drawing.Size(164, 22)
        Me.tsmiScan.Text = "Scan"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(161, 6)
        '
        'tsmiRecom
        '
        Me.tsmiRecom.AccessibleDescription = "recom"
        Me.tsmiRecom.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiRecom.Name = "tsmiRecom"
        Me.tsmiRecom.ShortcutKeyDisplayString = ""
        Me.tsmiRecom.Size = New System.Drawing.Size(164, 22)
        Me.tsmiRecom.Text = "Recommended"
        '
        'tsmiAll
        '
        Me.tsmiAll.AccessibleDescription = "check_all1"
        Me.tsmiAll.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiAll.Name = "tsmiAll"
        Me.tsmiAll.ShortcutKeyDisplayString = ""
        Me.tsmiAll.Size = New System.Drawing.Size(164, 22)
        Me.tsmiAll.Text = "Check all"
        '
        'tsmiNone
        '
        Me.tsmiNone.AccessibleDescription = "uncheck_all"
        Me.tsmiNone.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiNone.Name = "tsmiNone"
        Me.tsmiNone.ShortcutKeyDisplayString = ""
        Me.tsmiNone.Size = New System.Drawing.Size(164, 22)
        Me.tsmiNone.Text = "Uncheck all"
        '
        'tvSys
        '
        Me.tvSys.AccessibleDescription = ""
        Me.tvSys.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.tvSys.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tvSys.CheckBoxes = True
        Me.tvSys.ContextMenuStrip = Me.cmsLeft
        Me.tvSys.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvSys.HideSelection = False
        Me.tvSys.ItemHeight = 20
        Me.tvSys.Location = New System.Drawing.Point(0, 0)
        Me.tvSys.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tvSys.Name = "tvSys"
        Me.tvSys.ShowLines = False
        Me.tvSys.ShowNodeToolTips = True
        Me.tvSys.ShowRootLines = False
        Me.tvSys.Size = New System.Drawing.Size(268, 498)
        Me.tvSys.TabIndex = 5014
        '
        'ttvPrv
        '
        Me.ttvPrv.AccessibleDescription = ""
        Me.ttvPrv.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ttvPrv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ttvPrv.ContextMenuStrip = Me.cmsLeft
        Me.ttvPrv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ttvPrv.HideSelection = False
        Me.ttvPrv.ImageIndex = 0
        Me.ttvPrv.ImageList = Me.il
        Me.ttvPrv.ItemHeight = 21
        Me.ttvPrv.Location = New System.Drawing.Point(0, 0)
        Me.ttvPrv.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ttvPrv.Name = "ttvPrv"
        Me.ttvPrv.SelectedImageIndex = 0
        Me.ttvPrv.Size = New System.Drawing.Size(268, 498)
        Me.ttvPrv.TabIndex = 5016
        '
        'il
        '
        Me.il.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.il.ImageSize = New System.Drawing.Size(20, 16)
        Me.il.TransparentColor = System.Drawing.Color.Transparent
        '
        'tlvReg
        '
        Me.tlvReg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tlvReg.CheckBoxes = True
        Me.tlvReg.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chRegType, Me.chRegIssue, Me.chRegLoc})
        Me.tlvReg.ContextMenuStrip = Me.cmsRight
        Me.tlvReg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlvReg.FullRowSelect = True
        Me.tlvReg.GridLines = True
        Me.tlvReg.HideSelection = False
        Me.tlvReg.Location = New System.Drawing.Point(0, 0)
        Me.tlvReg.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tlvReg.Name = "tlvReg"
        Me.tlvReg.ShowItemToolTips = True
        Me.tlvReg.Size = New System.Drawing.Size(896, 498)
        Me.tlvReg.SmallImageList = Me.il
        Me.tlvReg.TabIndex = 5013
        Me.tlvReg.UseCompatibleStateImageBehavior = False
        Me.tlvReg.View = System.Windows.Forms.View.Details
        '
        'chRegType
        '
        Me.chRegType.Name = "chRegType"
        Me.chRegType.Tag = ""
        Me.chRegType.Text = "Type"
        Me.chRegType.Width = 185
        '
        'chRegIssue
        '
        Me.chRegIssue.Name = "chRegIssue"
        Me.chRegIssue.Tag = ""
        Me.chRegIssue.Text = "Issue"
        Me.chRegIssue.Width = 275
        '
        'chRegLoc
        '
        Me.chRegLoc.Name = "chRegLoc"
        Me.chRegLoc.Tag = ""
        Me.chRegLoc.Text = "Location"
        Me.chRegLoc.Width = 140
        '
        'cmsRight
        '
        Me.cmsRight.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsRight.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiClean, Me.tsmiRegRestore, Me.ToolStripSeparator11, Me.tsmiOpenLoc, Me.tsmiPro, Me.tsmiExport})
        Me.cmsRight.Name = "cms"
        Me.cmsRight.Size = New System.Drawing.Size(151, 120)
        '
        'tsmiClean
        '
        Me.tsmiClean.AccessibleDescription = "fix"
        Me.tsmiClean.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiClean.Name = "tsmiClean"
        Me.tsmiClean.ShortcutKeyDisplayString = ""
        Me.tsmiClean.Size = New System.Drawing.Size(150, 22)
        Me.tsmiClean.Text = "Fix/Clean"
        '
        'tsmiRegRestore
        '
        Me.tsmiRegRestore.AccessibleDescription = "restore_s2"
        Me.tsmiRegRestore.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiRegRestore.Name = "tsmiRegRestore"
        Me.tsmiRegRestore.ShortcutKeyDisplayString = ""
        Me.tsmiRegRestore.Size = New System.Drawing.Size(150, 22)
        Me.tsmiRegRestore.Text = "Restore"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(147, 6)
        '
        'tsmiOpenLoc
        '
        Me.tsmiOpenLoc.AccessibleDescription = "open_location"
        Me.tsmiOpenLoc.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiOpenLoc.Name = "tsmiOpenLoc"
        Me.tsmiOpenLoc.ShortcutKeyDisplayString = ""
        Me.tsmiOpenLoc.Size = New System.Drawing.Size(150, 22)
        Me.tsmiOpenLoc.Text = "Open location"
        '
        'tsmiPro
        '
        Me.tsmiPro.AccessibleDescription = "pro"
        Me.tsmiPro.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiPro.Name = "tsmiPro"
        Me.tsmiPro.ShortcutKeyDisplayString = ""
        Me.tsmiPro.Size = New System.Drawing.Size(150, 22)
        Me.tsmiPro.Text = "Properties"
        '
        'tsmiExport
        '
        Me.tsmiExport.AccessibleDescription = "export_file"
        Me.tsmiExport.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiExport.Name = "tsmiExport"
        Me.tsmiExport.ShortcutKeyDisplayString = ""
        Me.tsmiExport.Size = New System.Drawing.Size(150, 22)
        Me.tsmiExport.Text = "Export to file..."
        '
        'tlvPrv
        '
        Me.tlvPrv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tlvPrv.CheckBoxes = True
        Me.tlvPrv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chPrvType, Me.chPrvRes, Me.chPrvSize})
        Me.tlvPrv.ContextMenuStrip = Me.cmsRight
        Me.tlvPrv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlvPrv.FullRowSelect = True
        Me.tlvPrv.GridLines = True
        Me.tlvPrv.HideSelection = False
        Me.tlvPrv.Location = New System.Drawing.Point(0, 0)
        Me.tlvPrv.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tlvPrv.Name = "tlvPrv"
        Me.tlvPrv.ShowItemToolTips = True
        Me.tlvPrv.Size = New System.Drawing.Size(896, 498)
        Me.tlvPrv.SmallImageList = Me.il
        Me.tlvPrv.TabIndex = 5017
        Me.tlvPrv.UseCompatibleStateImageBehavior = False
        Me.tlvPrv.View = System.Windows.Forms.View.Details
        '
        'chPrvType
        '
        Me.chPrvType.Name = "chPrvType"
        Me.chPrvType.Tag = ""
        Me.chPrvType.Text = "         Type"
        Me.chPrvType.Width = 190
        '
        'chPrvRes
        '
        Me.chPrvRes.Name = "chPrvRes"
        Me.chPrvRes.Tag = ""
        Me.chPrvRes.Text = "Resource"
        Me.chPrvRes.Width = 340
        '
        'chPrvSize
        '
        Me.chPrvSize.Name = "chPrvSize"
        Me.chPrvSize.Tag = ""
        Me.chPrvSize.Text = "Size"
        Me.chPrvSize.Width = 70
        '
        'tlvSys
        '
        Me.tlvSys.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tlvSys.CheckBoxes = True
        Me.tlvSys.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chSysType, Me.chSysRes, Me.chSysSize})
        Me.tlvSys.ContextMenuStrip = Me.cmsRight
        Me.tlvSys.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlvSys.FullRowSelect = True
        Me.tlvSys.GridLines = True
        Me.tlvSys.HideSelection = False
        Me.tlvSys.Location = New System.Drawing.Point(0, 0)
        Me.tlvSys.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tlvSys.Name = "tlvSys"
        Me.tlvSys.ShowItemToolTips = True
        Me.tlvSys.Size = New System.Drawing.Size(896, 498)
        Me.tlvSys.SmallImageList = Me.il
        Me.tlvSys.TabIndex = 5015
        Me.tlvSys.UseCompatibleStateImageBehavior = False
        Me.tlvSys.View = System.Windows.Forms.View.Details
        '
        'chSysType
        '
        Me.chSysType.Name = "chSysType"
        Me.chSysType.Tag = ""
        Me.chSysType.Text = "Type"
        Me.chSysType.Width = 190
        '
        'chSysRes
        '
        Me.chSysRes.Name = "chSysRes"
        Me.chSysRes.Tag = ""
        Me.chSysRes.Text = "Resource"
        Me.chSysRes.Width = 340
        '
        'chSysSize
        '
        Me.chSysSize.Name = "chSysSize"
        Me.chSysSize.Tag = ""
        Me.chSysSize.Text = "Size"
        Me.chSysSize.Width = 70
        '
        'lSum
        '
        Me.lSum.AutoSize = True
        Me.lSum.Location = New System.Drawing.Point(311, 27)
        Me.lSum.Name = "lSum"
        Me.lSum.Size = New System.Drawing.Size(0, 15)
        Me.lSum.TabIndex = 184
        '
        'lDescProg
        '
        Me.lDescProg.Location = New System.Drawing.Point(9, 535)
        Me.lDescProg.Name = "lDescProg"
        Me.lDescProg.Size = New System.Drawing.Size(705, 30)
        Me.lDescProg.TabIndex = 1
        Me.lDescProg.Text = "desc & progress"
        '
        'bScan
        '
        Me.bScan.AccessibleDescription = "scan"
        Me.bScan.AccessibleName = "scan_tip"
        Me.bScan.FlatAppearance.BorderSize = 0
        Me.bScan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bScan.ForeColor = System.Drawing.Color.White
        Me.bScan.Location = New System.Drawing.Point(9, 573)
        Me.bScan.Name = "bScan"
        Me.bScan.Size = New System.Drawing.Size(86, 27)
        Me.bScan.TabIndex = 5004
        Me.bScan.Tag = ""
        Me.bScan.Text = "Scan"
        Me.bScan.UseVisualStyleBackColor = False
        '
        'pProgress
        '
        Me.pProgress.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.pProgress.Controls.Add(Me.lProgText)
        Me.pProgress.Location = New System.Drawing.Point(311, 9)
        Me.pProgress.Name = "pProgress"
        Me.pProgress.Size = New System.Drawing.Size(404, 18)
        Me.pProgress.TabIndex = 180
        Me.pProgress.Visible = False
        '
        'lProgText
        '
        Me.lProgText.AccessibleDescription = ""
        Me.lProgText.ForeColor = System.Drawing.Color.White
        Me.lProgText.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lProgText.Location = New System.Drawing.Point(0, 0)
        Me.lProgText.Name = "lProgText"
        Me.lProgText.Size = New System.Drawing.Size(177, 18)
        Me.lProgText.TabIndex = 176
        Me.lProgText.Text = "0%"
        Me.lProgText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tt
        '
        Me.tt.IsBalloon = True
        '
        'CLW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(808, 646)
        Me.Controls.Add(Me.bRegRestore)
        Me.Controls.Add(Me.llExport)
        Me.Controls.Add(Me.llNone)
        Me.Controls.Add(Me.llAll)
        Me.Controls.Add(Me.llPro)
        Me.Controls.Add(Me.llRecom)
        Me.Controls.Add(Me.llOpenLoc)
        Me.Controls.Add(Me.bClean)
        Me.Controls.Add(Me.sc)
        Me.Controls.Add(Me.rbPrv)
        Me.Controls.Add(Me.rbSys)
        Me.Controls.Add(Me.rbReg)
        Me.Controls.Add(Me.lSum)
        Me.Controls.Add(Me.lDescProg)
        Me.Controls.Add(Me.bScan)
        Me.Controls.Add(Me.pProgress)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "CLW"
        Me.Tag = "1024"
        Me.Text = "CL"
        Me.sc.Panel1.ResumeLayout(False)
        Me.sc.Panel2.ResumeLayout(False)
        Me.sc.ResumeLayout(False)
        Me.cmsLeft.ResumeLayout(False)
        Me.cmsRight.ResumeLayout(False)
        Me.pProgress.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rbReg As System.Windows.Forms.RadioButton
    Friend WithEvents rbSys As System.Windows.Forms.RadioButton
    Friend WithEvents rbPrv As System.Windows.Forms.RadioButton
    Friend WithEvents bRegRestore As System.Windows.Forms.Button
    Friend WithEvents llExport As System.Windows.Forms.LinkLabel
    Friend WithEvents llNone As System.Windows.Forms.LinkLabel
    Friend WithEvents llAll As System.Windows.Forms.LinkLabel
    Friend WithEvents llPro As System.Windows.Forms.LinkLabel
    Friend WithEvents llRecom As System.Windows.Forms.LinkLabel
    Friend WithEvents llOpenLoc As System.Windows.Forms.LinkLabel
    Friend WithEvents bClean As System.Windows.Forms.Button
    Friend WithEvents sc As System.Windows.Forms.SplitContainer
    Friend WithEvents tvReg As System.Windows.Forms.TreeView
    Friend WithEvents cmsLeft As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiScan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiRecom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNone As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tvSys As System.Windows.Forms.TreeView
    Friend WithEvents ttvPrv As BRIROVO.UIControl.TTreeView
    Friend WithEvents il As System.Windows.Forms.ImageList
    Friend WithEvents tlvReg As BRIROVO.UIControl.TListView
    Friend WithEvents chRegType As System.Windows.Forms.ColumnHeader
    Friend WithEvents chRegIssue As System.Windows.Forms.ColumnHeader
    Friend WithEvents chRegLoc As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmsRight As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiClean As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRegRestore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiOpenLoc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPro As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlvPrv As BRIROVO.UIControl.TListView
    Friend WithEvents chPrvType As System.Windows.Forms.ColumnHeader
    Friend WithEvents chPrvRes As System.Windows.Forms.ColumnHeader
    Friend WithEvents chPrvSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents tlvSys As BRIROVO.UIControl.TListView
    Friend WithEvents chSysType As System.Windows.Forms.ColumnHeader
    Friend WithEvents chSysRes As System.Windows.Forms.ColumnHeader
    Friend WithEvents chSysSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents lSum As System.Windows.Forms.Label
    Friend WithEvents lDescProg As System.Windows.Forms.Label
    Friend WithEvents bScan As System.Windows.Forms.Button
    Friend WithEvents pProgress As System.Windows.Forms.Panel
    Friend WithEvents lProgText As System.Windows.Forms.Label
    Friend WithEvents tt As System.Windows.Forms.ToolTip
End Class
