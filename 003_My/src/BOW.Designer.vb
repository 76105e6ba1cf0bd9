<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class BOW
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.sc = New System.Windows.Forms.SplitContainer()
        Me.tv = New System.Windows.Forms.TreeView()
        Me.ilTV = New System.Windows.Forms.ImageList(Me.components)
        Me.scRight = New System.Windows.Forms.SplitContainer()
        Me.bPath = New System.Windows.Forms.Button()
        Me.bPro = New System.Windows.Forms.Button()
        Me.bRun = New System.Windows.Forms.Button()
        Me.bFind = New System.Windows.Forms.Button()
        Me.bAll = New System.Windows.Forms.Button()
        Me.bUp = New System.Windows.Forms.Button()
        Me.lCurrentPath = New System.Windows.Forms.Label()
        Me.tlvSource = New BRIROVO.UIControl.TListView()
        Me.chSName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chSSize = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chSType = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chSModified = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chSCreated = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chSAccessed = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmsSource = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiUp = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiInvert = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiFind = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPath = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRun = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPro = New System.Windows.Forms.ToolStripMenuItem()
        Me.ilSource = New System.Windows.Forms.ImageList(Me.components)
        Me.bInvert = New System.Windows.Forms.Button()
        Me.tlvTarget = New BRIROVO.UIControl.TListView()
        Me.chTFullPath = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmsTarget = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRemove = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCls = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiRB = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDel = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiMove = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRename = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiOutput = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiChgPro = New System.Windows.Forms.ToolStripMenuItem()
        Me.ilTarget = New System.Windows.Forms.ImageList(Me.components)
        Me.bAdd = New System.Windows.Forms.Button()
        Me.bChgPro = New System.Windows.Forms.Button()
        Me.bOutput = New System.Windows.Forms.Button()
        Me.bRemove = New System.Windows.Forms.Button()
        Me.bRename = New System.Windows.Forms.Button()
        Me.bClear = New System.Windows.Forms.Button()
        Me.bMove = New System.Windows.Forms.Button()
        Me.bCopy = New System.Windows.Forms.Button()
        Me.bDel = New System.Windows.Forms.Button()
        Me.bRB = New System.Windows.Forms.Button()
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.sc.Panel1.SuspendLayout()
        Me.sc.Panel2.SuspendLayout()
        Me.sc.SuspendLayout()
        Me.scRight.Panel1.SuspendLayout()
        Me.scRight.Panel2.SuspendLayout()
        Me.scRight.SuspendLayout()
        Me.cmsSource.SuspendLayout()
        Me.cmsTarget.SuspendLayout()
        Me.SuspendLayout()
        '
        'sc
        '
        Me.sc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sc.Location = New System.Drawing.Point(-1, -1)
        Me.sc.Name = "sc"
        '
        'sc.Panel1
        '
        Me.sc.Panel1.Controls.Add(Me.tv)
        Me.sc.Panel1MinSize = 240
        '
        'sc.Panel2
        '
        Me.sc.Panel2.Controls.Add(Me.scRight)
        Me.sc.Size = New System.Drawing.Size(1172, 647)
        Me.sc.SplitterDistance = 240
        Me.sc.TabIndex = 176
        '
        'tv
        '
        Me.tv.AccessibleDescription = ""
        Me.tv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tv.HideSelection = False
        Me.tv.ImageIndex = 0
        Me.tv.ImageList = Me.ilTV
        Me.tv.ItemHeight = 21
        Me.tv.Location = New System.Drawing.Point(0, 0)
        Me.tv.Name = "tv"
        Me.tv.SelectedImageIndex = 0
        Me.tv.Size = New System.Drawing.Size(238, 645)
        Me.tv.TabIndex = 0
        '
        'ilTV
        '
        Me.ilTV.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilTV.ImageSize = New System.Drawing.Size(20, 16)
        Me.ilTV.TransparentColor = System.Drawing.Color.Transparent
        '
        'scRight
        '
        Me.scRight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.scRight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scRight.Location = New System.Drawing.Point(0, 0)
        Me.scRight.Name = "scRight"
        Me.scRight.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'scRight.Panel1
        '
        Me.scRight.Panel1.Controls.Add(Me.bPath)
        Me.scRight.Panel1.Controls.Add(Me.bPro)
        Me.scRight.Panel1.Controls.Add(Me.bRun)
        Me.scRight.Panel1.Controls.Add(Me.bFind)
        Me.scRight.Panel1.Controls.Add(Me.bAll)
        Me.scRight.Panel1.Controls.Add(Me.bUp)
        Me.scRight.Panel1.Controls.Add(Me.lCurrentPath)
        Me.scRight.Panel1.Controls.Add(Me.tlvSource)
        Me.scRight.Panel1.Controls.Add(Me.bInvert)
        Me.scRight.Panel1MinSize = 150
        '
        'scRight.Panel2
        '
        Me.scRight.Panel2.Controls.Add(Me.tlvTarget)
        Me.scRight.Panel2.Controls.Add(Me.bAdd)
        Me.scRight.Panel2.Controls.Add(Me.bChgPro)
        Me.scRight.Panel2.Controls.Add(Me.bOutput)
        Me.scRight.Panel2.Controls.Add(Me.bRemove)
        Me.scRight.Panel2.Controls.Add(Me.bRename)
        Me.scRight.Panel2.Controls.Add(Me.bClear)
        Me.scRight.Panel2.Controls.Add(Me.bMove)
        Me.scRight.Panel2.Controls.Add(Me.bCopy)
        Me.scRight.Panel2.Controls.Add(Me.bDel)
        Me.scRight.Panel2.Controls.Add(Me.bRB)
        Me.scRight.Panel2MinSize = 150
        Me.scRight.Size = New System.Drawing.Size(928, 647)
        Me.scRight.SplitterDistance = 300
        Me.scRight.TabIndex = 175
        '
        'bPath
        '
        Me.bPath.AccessibleDescription = ""
        Me.bPath.AccessibleName = "path_items"
        Me.bPath.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bPath.FlatAppearance.BorderSize = 0
        Me.bPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bPath.ForeColor = System.Drawing.Color.White
        Me.bPath.Image = Global.My.Resources.Resources.path32
        Me.bPath.Location = New System.Drawing.Point(177, 9)
        Me.bPath.Name = "bPath"
        Me.bPath.Size = New System.Drawing.Size(33, 33)
        Me.bPath.TabIndex = 5
        Me.bPath.UseVisualStyleBackColor = False
        '
        'bPro
        '
        Me.bPro.AccessibleDescription = ""
        Me.bPro.AccessibleName = "pro_tip"
        Me.bPro.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bPro.FlatAppearance.BorderSize = 0
        Me.bPro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bPro.ForeColor = System.Drawing.Color.White
        Me.bPro.Image = Global.My.Resources.Resources.info32
        Me.bPro.Location = New System.Drawing.Point(261, 9)
        Me.bPro.Name = "bPro"
        Me.bPro.Size = New System.Drawing.Size(33, 33)
        Me.bPro.TabIndex = 7
        Me.bPro.UseVisualStyleBackColor = False
        '
        'bRun
        '
        Me.bRun.AccessibleDescription = ""
        Me.bRun.AccessibleName = "run_tip3"
        Me.bRun.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bRun.FlatAppearance.BorderSize = 0
        Me.bRun.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bRun.ForeColor = System.Drawing.Color.White
        Me.bRun.Image = Global.My.Resources.Resources.run32
        Me.bRun.Location = New System.Drawing.Point(219, 9)
        Me.bRun.Name = "bRun"
        Me.bRun.Size = New System.Drawing.Size(33, 33)
        Me.bRun.TabIndex = 6
        Me.bRun.UseVisualStyleBackColor = False
        '
        'bFind
        '
        Me.bFind.AccessibleDescription = ""
        Me.bFind.AccessibleName = "find_tip6"
        Me.bFind.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bFind.FlatAppearance.BorderSize = 0
        Me.bFind.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bFind.ForeColor = System.Drawing.Color.White
        Me.bFind.Image = Global.My.Resources.Resources.find32
        Me.bFind.Location = New System.Drawing.Point(135, 9)
        Me.bFind.Name = "bFind"
        Me.bFind.Size = New System.Drawing.Size(33, 33)
        Me.bFind.TabIndex = 4
        Me.bFind.UseVisualStyleBackColor = False
        '
        'bAll
        '
        Me.bAll.AccessibleDescription = ""
        Me.bAll.AccessibleName = "check_all"
        Me.bAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bAll.FlatAppearance.BorderSize = 0
        Me.bAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bAll.ForeColor = System.Drawing.Color.White
        Me.bAll.Image = Global.My.Resources.Resources.checkall32
        Me.bAll.Location = New System.Drawing.Point(51, 9)
        Me.bAll.Name = "bAll"
        Me.bAll.Size = New System.Drawing.Size(33, 33)
        Me.bAll.TabIndex = 2
        Me.bAll.UseVisualStyleBackColor = False
        '
        'bUp
        '
        Me.bUp.AccessibleDescription = ""
        Me.bUp.AccessibleName = "up_level"
        Me.bUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bUp.FlatAppearance.BorderSize = 0
        Me.bUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bUp.ForeColor = System.Drawing.Color.White
        Me.bUp.Image = Global.My.Resources.Resources.up32
        Me.bUp.Location = New System.Drawing.Point(9, 9)
        Me.bUp.Name = "bUp"
        Me.bUp.Size = New System.Drawing.Size(33, 33)
        Me.bUp.TabIndex = 1
        Me.bUp.UseVisualStyleBackColor = False
        '
        'lCurrentPath
        '
        Me.lCurrentPath.AutoSize = True
        Me.lCurrentPath.Location = New System.Drawing.Point(303, 18)
        Me.lCurrentPath.Name = "lCurrentPath"
        Me.lCurrentPath.Size = New System.Drawing.Size(77, 15)
        Me.lCurrentPath.TabIndex = 8
        Me.lCurrentPath.Text = "Current path:"
        '
        'tlvSource
        '
        Me.tlvSource.AllowColumnReorder = True
        Me.tlvSource.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlvSource.CheckBoxes = True
        Me.tlvSource.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chSName, Me.chSSize, Me.chSType, Me.chSModified, Me.chSCreated, Me.chSAccessed})
        Me.tlvSource.ContextMenuStrip = Me.cmsSource
        Me.tlvSource.FullRowSelect = True
        Me.tlvSource.GridLines = True
        Me.tlvSource.HideSelection = False
        Me.tlvSource.Location = New System.Drawing.Point(-1, 51)
        Me.tlvSource.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tlvSource.Name = "tlvSource"
        Me.tlvSource.ShowItemToolTips = True
        Me.tlvSource.Size = New System.Drawing.Size(315, 107)
        Me.tlvSource.SmallImageList = Me.ilSource
        Me.tlvSource.TabIndex = 9
        Me.tlvSource.UseCompatibleStateImageBehavior = False
        Me.tlvSource.View = System.Windows.Forms.View.Details
        '
        'chSName
        '
        Me.chSName.Name = "chSName"
        Me.chSName.Tag = "118"
        Me.chSName.Text = "Name"
        Me.chSName.Width = 118
        '
        'chSSize
        '
        Me.chSSize.Name = "chSSize"
        Me.chSSize.Tag = "60"
        Me.chSSize.Text = "Size"
        Me.chSSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chSType
        '
        Me.chSType.Name = "chSType"
        Me.chSType.Tag = "68"
        Me.chSType.Text = "Type"
        Me.chSType.Width = 68
        '
        'chSModified
        '
        Me.chSModified.Name = "chSModified"
        Me.chSModified.Tag = "133"
        Me.chSModified.Text = "Date Modified"
        Me.chSModified.Width = 130
        '
        'chSCreated
        '
        Me.chSCreated.Name = "chSCreated"
        Me.chSCreated.Tag = "133"
        Me.chSCreated.Text = "Date Created"
        Me.chSCreated.Width = 130
        '
        'chSAccessed
        '
        Me.chSAccessed.Name = "chSAccessed"
        Me.chSAccessed.Tag = "133"
        Me.chSAccessed.Text = "Date accessed"
        Me.chSAccessed.Width = 130
        '
        'cmsSource
        '
        Me.cmsSource.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsSource.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiUp, Me.tsmiAll, Me.tsmiInvert, Me.tsmiFind, Me.tsmiPath, Me.tsmiRun, Me.tsmiPro})
        Me.cmsSource.Name = "cms"
        Me.cmsSource.Size = New System.Drawing.Size(220, 270)
        '
        'tsmiUp
        '
        Me.tsmiUp.AccessibleDescription = "up_level_text"
        Me.tsmiUp.Image = Global.My.Resources.Resources.up32
        Me.tsmiUp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiUp.Name = "tsmiUp"
        Me.tsmiUp.ShortcutKeyDisplayString = "Alt+Up"
        Me.tsmiUp.Size = New System.Drawing.Size(219, 38)
        Me.tsmiUp.Text = "Up one level"
        '
        'tsmiAll
        '
        Me.tsmiAll.AccessibleDescription = "check_all1"
        Me.tsmiAll.Image = Global.My.Resources.Resources.checkall32
        Me.tsmiAll.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiAll.Name = "tsmiAll"
        Me.tsmiAll.ShortcutKeyDisplayString = "Ctrl+A"
        Me.tsmiAll.Size = New System.Drawing.Size(219, 38)
        Me.tsmiAll.Text = "Check all"
        '
        'tsmiInvert
        '
        Me.tsmiInvert.AccessibleDescription = "invert_menu"
        Me.tsmiInvert.Image = Global.My.Resources.Resources.invert32
        Me.tsmiInvert.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiInvert.Name = "tsmiInvert"
        Me.tsmiInvert.ShortcutKeyDisplayString = "Ctrl+I"
        Me.tsmiInvert.Size = New System.Drawing.Size(219, 38)
        Me.tsmiInvert.Text = "Invert checks"
        '
        'tsmiFind
        '
        Me.tsmiFind.AccessibleDescription = "check_finding"
        Me.tsmiFind.Image = Global.My.Resources.Resources.find32
        Me.tsmiFind.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiFind.Name = "tsmiFind"
        Me.tsmiFind.ShortcutKeyDisplayString = "F3"
        Me.tsmiFind.Size = New System.Drawing.Size(219, 38)
        Me.tsmiFind.Text = "Check by finding"
        '
        'tsmiPath
        '
        Me.tsmiPath.AccessibleDescription = "fpath"
        Me.tsmiPath.Image = Global.My.Resources.Resources.path32
        Me.tsmiPath.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiPath.Name = "tsmiPath"
        Me.tsmiPath.ShortcutKeyDisplayString = "F4"
        Me.tsmiPath.Size = New System.Drawing.Size(219, 38)
        Me.tsmiPath.Text = "Copy full path"
        '
        'tsmiRun
        '
        Me.tsmiRun.AccessibleDescription = "open"
        Me.tsmiRun.Image = Global.My.Resources.Resources.run32
        Me.tsmiRun.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiRun.Name = "tsmiRun"
        Me.tsmiRun.ShortcutKeyDisplayString = "Double-click"
        Me.tsmiRun.Size = New System.Drawing.Size(219, 38)
        Me.tsmiRun.Text = "Run/Open"
        '
        'tsmiPro
        '
        Me.tsmiPro.AccessibleDescription = "pro1"
        Me.tsmiPro.ForeColor = System.Drawing.Color.White
        Me.tsmiPro.Image = Global.My.Resources.Resources.info32
        Me.tsmiPro.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiPro.Name = "tsmiPro"
        Me.tsmiPro.ShortcutKeyDisplayString = "Alt+Enter"
        Me.tsmiPro.Size = New System.Drawing.Size(219, 38)
        Me.tsmiPro.Text = "Properties..."
        '
        'ilSource
        '
        Me.ilSource.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilSource.ImageSize = New System.Drawing.Size(16, 16)
        Me.ilSource.TransparentColor = System.Drawing.Color.Transparent
        '
        'bInvert
        '
        Me.bInvert.AccessibleDescription = ""
        Me.bInvert.AccessibleName = "insert_tip"
        Me.bInvert.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bInvert.FlatAppearance.BorderSize = 0
        Me.bInvert.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bInvert.ForeColor = System.Drawing.Color.White
        Me.bInvert.Image = Global.My.Resources.Resources.invert32
        Me.bInvert.Location = New System.Drawing.Point(93, 9)
        Me.bInvert.Name = "bInvert"
        Me.bInvert.Size = New System.Drawing.Size(33, 33)
        Me.bInvert.TabIndex = 3
        Me.bInvert.UseVisualStyleBackColor = False
        '
        'tlvTarget
        '
        Me.tlvTarget.AllowColumnReorder = True
        Me.tlvTarget.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlvTarget.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chTFullPath})
        Me.tlvTarget.ContextMenuStrip = Me.cmsTarget
        Me.tlvTarget.FullRowSelect = True
        Me.tlvTarget.GridLines = True
        Me.tlvTarget.HideSelection = False
        Me.tlvTarget.Location = New System.Drawing.Point(-1, 51)
        Me.tlvTarget.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tlvTarget.Name = "tlvTarget"
        Me.tlvTarget.ShowItemToolTips = True
        Me.tlvTarget.Size = New System.Drawing.Size(518, 136)
        Me.tlvTarget.SmallImageList = Me.ilTarget
        Me.tlvTarget.TabIndex = 20
        Me.tlvTarget.UseCompatibleStateImageBehavior = False
        Me.tlvTarget.View = System.Windows.Forms.View.Details
        '
        'chTFullPath
        '
        Me.chTFullPath.Name = "chTFullPath"
        Me.chTFullPath.Tag = "170"
        Me.chTFullPath.Text = "Target: the resources to be operated"
        Me.chTFullPath.Width = 495
        '
        'cmsTarget
        '
        Me.cmsTarget.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsTarget.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdd, Me.tsmiRemove, Me.tsmiCls, Me.ToolStripSeparator1, Me.tsmiRB, Me.tsmiDel, Me.tsmiCopy, Me.tsmiMove, Me.tsmiRename, Me.tsmiOutput, Me.tsmiChgPro})
        Me.cmsTarget.Name = "cms"
        Me.cmsTarget.Size = New System.Drawing.Size(274, 390)
        '
        'tsmiAdd
        '
        Me.tsmiAdd.AccessibleDescription = "add_res_menu"
        Me.tsmiAdd.Image = Global.My.Resources.Resources.add32
        Me.tsmiAdd.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiAdd.Name = "tsmiAdd"
        Me.tsmiAdd.ShortcutKeyDisplayString = ""
        Me.tsmiAdd.Size = New System.Drawing.Size(273, 38)
        Me.tsmiAdd.Text = "Add resource manually"
        '
        'tsmiRemove
        '
        Me.tsmiRemove.AccessibleDescription = "remove_res_menu"
        Me.tsmiRemove.Image = Global.My.Resources.Resources.remove32
        Me.tsmiRemove.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiRemove.Name = "tsmiRemove"
        Me.tsmiRemove.ShortcutKeyDisplayString = "Ctrl+R"
        Me.tsmiRemove.Size = New System.Drawing.Size(273, 38)
        Me.tsmiRemove.Text = "Remove selected resources"
        '
        'tsmiCls
        '
        Me.tsmiCls.AccessibleDescription = "cls_target"
        Me.tsmiCls.Image = Global.My.Resources.Resources.clear32
        Me.tsmiCls.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiCls.Name = "tsmiCls"
        Me.tsmiCls.ShortcutKeyDisplayString = "Ctrl+L"
        Me.tsmiCls.Size = New System.Drawing.Size(273, 38)
        Me.tsmiCls.Text = "Clear target list"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(270, 6)
        '
        'tsmiRB
        '
        Me.tsmiRB.AccessibleDescription = "recycle_menu"
        Me.tsmiRB.Image = Global.My.Resources.Resources.recycle32
        Me.tsmiRB.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiRB.Name = "tsmiRB"
        Me.tsmiRB.ShortcutKeyDisplayString = "Del"
        Me.tsmiRB.Size = New System.Drawing.Size(273, 38)
        Me.tsmiRB.Text = "Move to Recycle Bin"
        '
        'tsmiDel
        '
        Me.tsmiDel.AccessibleDescription = "del"
        Me.tsmiDel.Image = Global.My.Resources.Resources.del32
        Me.tsmiDel.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiDel.Name = "tsmiDel"
        Me.tsmiDel.ShortcutKeyDisplayString = "Shift+Del"
        Me.tsmiDel.Size = New System.Drawing.Size(273, 38)
        Me.tsmiDel.Text = "Deleet"
        '
        'tsmiCopy
        '
        Me.tsmiCopy.AccessibleDescription = "copy_folder"
        Me.tsmiCopy.Image = Global.My.Resources.Resources.copy32
        Me.tsmiCopy.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiCopy.Name = "tsmiCopy"
        Me.tsmiCopy.ShortcutKeyDisplayString = "Ctrl+C"
        Me.tsmiCopy.Size = New System.Drawing.Size(273, 38)
        Me.tsmiCopy.Text = "Copy to folder…"
        '
        'tsmiMove
        '
        Me.tsmiMove.AccessibleDescription = "move_folder"
        Me.tsmiMove.Image = Global.My.Resources.Resources.move32
        Me.tsmiMove.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiMove.Name = "tsmiMove"
        Me.tsmiMove.ShortcutKeyDisplayString = "Ctrl+M"
        Me.tsmiMove.Size = New System.Drawing.Size(273, 38)
        Me.tsmiMove.Text = "Move to folder…"
        '
        'tsmiRename
        '
        Me.tsmiRename.AccessibleDescription = "rename2"
        Me.tsmiRename.Image = Global.My.Resources.Resources.rename32
        Me.tsmiRename.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiRename.Name = "tsmiRename"
        Me.tsmiRename.ShortcutKeyDisplayString = "F2"
        Me.tsmiRename.Size = New System.Drawing.Size(273, 38)
        Me.tsmiRename.Text = "Rename…"
        '
        'tsmiOutput
        '
        Me.tsmiOutput.AccessibleDescription = "output"
        Me.tsmiOutput.Image = Global.My.Resources.Resources.list32
        Me.tsmiOutput.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiOutput.Name = "tsmiOutput"
        Me.tsmiOutput.ShortcutKeyDisplayString = "Ctrl+O"
        Me.tsmiOutput.Size = New System.Drawing.Size(273, 38)
        Me.tsmiOutput.Text = "Output..."
        '
        'tsmiChgPro
        '
        Me.tsmiChgPro.AccessibleDescription = "chg_pro1"
        Me.tsmiChgPro.Image = Global.My.Resources.Resources.info32
        Me.tsmiChgPro.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiChgPro.Name = "tsmiChgPro"
        Me.tsmiChgPro.ShortcutKeyDisplayString = ""
        Me.tsmiChgPro.Size = New System.Drawing.Size(273, 38)
        Me.tsmiChgPro.Text = "Change properties..."
        '
        'ilTarget
        '
        Me.ilTarget.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilTarget.ImageSize = New System.Drawing.Size(16, 16)
        Me.ilTarget.TransparentColor = System.Drawing.Color.Transparent
        '
        'bAdd
        '
        Me.bAdd.AccessibleDescription = ""
        Me.bAdd.AccessibleName = "add_res"
        Me.bAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bAdd.FlatAppearance.BorderSize = 0
        Me.bAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bAdd.ForeColor = System.Drawing.Color.White
        Me.bAdd.Image = Global.My.Resources.Resources.add32
        Me.bAdd.Location = New System.Drawing.Point(9, 9)
        Me.bAdd.Name = "bAdd"
        Me.bAdd.Size = New System.Drawing.Size(33, 33)
        Me.bAdd.TabIndex = 10
        Me.bAdd.UseVisualStyleBackColor = False
        '
        'bChgPro
        '
        Me.bChgPro.AccessibleDescription = ""
        Me.bChgPro.AccessibleName = "change_pro"
        Me.bChgPro.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bChgPro.FlatAppearance.BorderSize = 0
        Me.bChgPro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bChgPro.ForeColor = System.Drawing.Color.White
        Me.bChgPro.Image = Global.My.Resources.Resources.info32
        Me.bChgPro.Location = New System.Drawing.Point(405, 9)
        Me.bChgPro.Name = "bChgPro"
        Me.bChgPro.Size = New System.Drawing.Size(33, 33)
        Me.bChgPro.TabIndex = 19
        Me.bChgPro.UseVisualStyleBackColor = False
        '
        'bOutput
        '
        Me.bOutput.AccessibleDescription = ""
        Me.bOutput.AccessibleName = "output_info"
        Me.bOutput.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bOutput.FlatAppearance.BorderSize = 0
        Me.bOutput.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bOutput.ForeColor = System.Drawing.Color.White
        Me.bOutput.Image = Global.My.Resources.Resources.list32
        Me.bOutput.Location = New System.Drawing.Point(363, 9)
        Me.bOutput.Name = "bOutput"
        Me.bOutput.Size = New System.Drawing.Size(33, 33)
        Me.bOutput.TabIndex = 18
        Me.bOutput.UseVisualStyleBackColor = False
        '
        'bRemove
        '
        Me.bRemove.AccessibleDescription = ""
        Me.bRemove.AccessibleName = "remove_res"
        Me.bRemove.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bRemove.FlatAppearance.BorderSize = 0
        Me.bRemove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bRemove.ForeColor = System.Drawing.Color.White
        Me.bRemove.Image = Global.My.Resources.Resources.remove32
        Me.bRemove.Location = New System.Drawing.Point(51, 9)
        Me.bRemove.Name = "bRemove"
        Me.bRemove.Size = New System.Drawing.Size(33, 33)
        Me.bRemove.TabIndex = 11
        Me.bRemove.UseVisualStyleBackColor = False
        '
        'bRename
        '
        Me.bRename.AccessibleDescription = ""
        Me.bRename.AccessibleName = "rename_target"
        Me.bRename.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bRename.FlatAppearance.BorderSize = 0
        Me.bRename.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bRename.ForeColor = System.Drawing.Color.White
        Me.bRename.Image = Global.My.Resources.Resources.rename32
        Me.bRename.Location = New System.Drawing.Point(321, 9)
        Me.bRename.Name = "bRename"
        Me.bRename.Size = New System.Drawing.Size(33, 33)
        Me.bRename.TabIndex = 17
        Me.bRename.UseVisualStyleBackColor = False
        '
        'bClear
        '
        Me.bClear.AccessibleDescription = ""
        Me.bClear.AccessibleName = "cls_list"
        Me.bClear.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bClear.FlatAppearance.BorderSize = 0
        Me.bClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bClear.ForeColor = System.Drawing.Color.White
        Me.bClear.Image = Global.My.Resources.Resources.clear32
        Me.bClear.Location = New System.Drawing.Point(93, 9)
        Me.bClear.Name = "bClear"
        Me.bClear.Size = New System.Drawing.Size(33, 33)
        Me.bClear.TabIndex = 12
        Me.bClear.UseVisualStyleBackColor = False
        '
        'bMove
        '
        Me.bMove.AccessibleDescription = ""
        Me.bMove.AccessibleName = "move_target"
        Me.bMove.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bMove.FlatAppearance.BorderSize = 0
        Me.bMove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bMove.ForeColor = System.Drawing.Color.White
        Me.bMove.Image = Global.My.Resources.Resources.move32
        Me.bMove.Location = New System.Drawing.Point(279, 9)
        Me.bMove.Name = "bMove"
        Me.bMove.Size = New System.Drawing.Size(33, 33)
        Me.bMove.TabIndex = 16
        Me.bMove.UseVisualStyleBackColor = False
        '
        'bCopy
        '
        Me.bCopy.AccessibleDescription = ""
        Me.bCopy.AccessibleName = "copy_target"
        Me.bCopy.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bCopy.FlatAppearance.BorderSize = 0
        Me.bCopy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bCopy.ForeColor = System.Drawing.Color.White
        Me.bCopy.Image = Global.My.Resources.Resources.copy32
        Me.bCopy.Location = New System.Drawing.Point(237, 9)
        Me.bCopy.Name = "bCopy"
        Me.bCopy.Size = New System.Drawing.Size(33, 33)
        Me.bCopy.TabIndex = 15
        Me.bCopy.UseVisualStyleBackColor = False
        '
        'bDel
        '
        Me.bDel.AccessibleDescription = ""
        Me.bDel.AccessibleName = "del_target"
        Me.bDel.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bDel.FlatAppearance.BorderSize = 0
        Me.bDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bDel.ForeColor = System.Drawing.Color.White
        Me.bDel.Image = Global.My.Resources.Resources.del32
        Me.bDel.Location = New System.Drawing.Point(195, 9)
        Me.bDel.Name = "bDel"
        Me.bDel.Size = New System.Drawing.Size(33, 33)
        Me.bDel.TabIndex = 14
        Me.bDel.UseVisualStyleBackColor = False
        '
        'bRB
        '
        Me.bRB.AccessibleDescription = ""
        Me.bRB.AccessibleName = "rb_target"
        Me.bRB.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bRB.FlatAppearance.BorderSize = 0
        Me.bRB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bRB.ForeColor = System.Drawing.Color.White
        Me.bRB.Image = Global.My.Resources.Resources.recycle32
        Me.bRB.Location = New System.Drawing.Point(153, 9)
        Me.bRB.Name = "bRB"
        Me.bRB.Size = New System.Drawing.Size(33, 33)
        Me.bRB.TabIndex = 13
        Me.bRB.UseVisualStyleBackColor = False
        '
        'tt
        '
        Me.tt.IsBalloon = True
        '
        'BOW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(933, 651)
        Me.Controls.Add(Me.sc)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "BOW"
        Me.Tag = "1024"
        Me.Text = "BOW"
        Me.sc.Panel1.ResumeLayout(False)
        Me.sc.Panel2.ResumeLayout(False)
        Me.sc.ResumeLayout(False)
        Me.scRight.Panel1.ResumeLayout(False)
        Me.scRight.Panel1.PerformLayout()
        Me.scRight.Panel2.ResumeLayout(False)
        Me.scRight.ResumeLayout(False)
        Me.cmsSource.ResumeLayout(False)
        Me.cmsTarget.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents sc As SplitContainer
    Friend WithEvents tv As TreeView
    Friend WithEvents scRight As SplitContainer
    Friend WithEvents bPath As Button
    Friend WithEvents bPro As Button
    Friend WithEvents bRun As Button
    Friend WithEvents bFind As Button
    Friend WithEvents bAll As Button
    Friend WithEvents bUp As Button
    Friend WithEvents lCurrentPath As Label
    Friend WithEvents tlvSource As BRIROVO.UIControl.TListView
    Friend WithEvents chSName As ColumnHeader
    Friend WithEvents chSSize As ColumnHeader
    Friend WithEvents chSType As ColumnHeader
    Friend WithEvents chSModified As ColumnHeader
    Friend WithEvents chSCreated As ColumnHeader
    Friend WithEvents bInvert As Button
    Friend WithEvents tlvTarget As BRIROVO.UIControl.TListView
    Friend WithEvents chTFullPath As ColumnHeader
    Friend WithEvents bAdd As Button
    Friend WithEvents bChgPro As Button
    Friend WithEvents bOutput As Button
    Friend WithEvents bRemove As Button
    Friend WithEvents bRename As Button
    Friend WithEvents bClear As Button
    Friend WithEvents bMove As Button
    Friend WithEvents bCopy As Button
    Friend WithEvents bDel As Button
    Friend WithEvents bRB As Button
    Friend WithEvents ilSource As ImageList
    Friend WithEvents ilTarget As ImageList
    Friend WithEvents cmsTarget As ContextMenuStrip
    Friend WithEvents tsmiAdd As ToolStripMenuItem
    Friend WithEvents tsmiRemove As ToolStripMenuItem
    Friend WithEvents tsmiCls As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents tsmiRB As ToolStripMenuItem
    Friend WithEvents tsmiDel As ToolStripMenuItem
    Friend WithEvents tsmiCopy As ToolStripMenuItem
    Friend WithEvents tsmiMove As ToolStripMenuItem
    Friend WithEvents tsmiRename As ToolStripMenuItem
    Friend WithEvents tsmiOutput As ToolStripMenuItem
    Friend WithEvents tsmiChgPro As ToolStripMenuItem
    Friend WithEvents cmsSource As ContextMenuStrip
    Friend WithEvents tsmiUp As ToolStripMenuItem
    Friend WithEvents tsmiAll As ToolStripMenuItem
    Friend WithEvents tsmiInvert As ToolStripMenuItem
    Friend WithEvents tsmiFind As ToolStripMenuItem
    Friend WithEvents tsmiPath As ToolStripMenuItem
    Friend WithEvents tsmiRun As ToolStripMenuItem
    Friend WithEvents tsmiPro As ToolStripMenuItem
    Friend WithEvents ilTV As ImageList
    Friend WithEvents tt As ToolTip
    Friend WithEvents chSAccessed As ColumnHeader
End Class
