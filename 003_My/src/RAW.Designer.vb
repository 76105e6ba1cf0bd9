<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RAW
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
        Me.pFilter = New System.Windows.Forms.Panel
        Me.cbApps = New System.Windows.Forms.CheckBox
        Me.tbFilter = New System.Windows.Forms.TextBox
        Me.lGoPro = New System.Windows.Forms.Label
        Me.cbOthers = New System.Windows.Forms.CheckBox
        Me.cbDirs = New System.Windows.Forms.CheckBox
        Me.cbComs = New System.Windows.Forms.CheckBox
        Me.cbVideos = New System.Windows.Forms.CheckBox
        Me.cbAudio = New System.Windows.Forms.CheckBox
        Me.cbImages = New System.Windows.Forms.CheckBox
        Me.cbDocs = New System.Windows.Forms.CheckBox
        Me.cbAll = New System.Windows.Forms.CheckBox
        Me.tlv = New BRIROVO.UIControl.TListView
        Me.chName = New System.Windows.Forms.ColumnHeader
        Me.chPath = New System.Windows.Forms.ColumnHeader
        Me.chSize = New System.Windows.Forms.ColumnHeader
        Me.chTimes = New System.Windows.Forms.ColumnHeader
        Me.chType = New System.Windows.Forms.ColumnHeader
        Me.chAccessed = New System.Windows.Forms.ColumnHeader
        Me.chModified = New System.Windows.Forms.ColumnHeader
        Me.chCreated = New System.Windows.Forms.ColumnHeader
        Me.cms = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiRun = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiLocation = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPath = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPro = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRefresh = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiHide = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiFolder2 = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiFiles2 = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRecycle = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRecRes = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRecSC = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDel = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDelRes = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDelSC = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiMove = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRename = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiReset = New System.Windows.Forms.ToolStripMenuItem
        Me.il = New System.Windows.Forms.ImageList(Me.components)
        Me.t = New System.Windows.Forms.Timer(Me.components)
        Me.cmsDel = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiRes = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSC = New System.Windows.Forms.ToolStripMenuItem
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmsAdd = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiFolder = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiFiles = New System.Windows.Forms.ToolStripMenuItem
        Me.bHide = New System.Windows.Forms.Button
        Me.bAdd = New System.Windows.Forms.Button
        Me.bRefresh = New System.Windows.Forms.Button
        Me.bReset = New System.Windows.Forms.Button
        Me.bRename = New System.Windows.Forms.Button
        Me.bRun = New System.Windows.Forms.Button
        Me.bMove = New System.Windows.Forms.Button
        Me.bCopy = New System.Windows.Forms.Button
        Me.bPro = New System.Windows.Forms.Button
        Me.bPath = New System.Windows.Forms.Button
        Me.bRB = New System.Windows.Forms.Button
        Me.bDel = New System.Windows.Forms.Button
        Me.bLoc = New System.Windows.Forms.Button
        Me.bOpt = New System.Windows.Forms.Button
        Me.pFilter.SuspendLayout()
        Me.cms.SuspendLayout()
        Me.cmsDel.SuspendLayout()
        Me.cmsAdd.SuspendLayout()
        Me.SuspendLayout()
        '
        'pFilter
        '
        Me.pFilter.Controls.Add(Me.cbApps)
        Me.pFilter.Controls.Add(Me.tbFilter)
        Me.pFilter.Controls.Add(Me.lGoPro)
        Me.pFilter.Controls.Add(Me.cbOthers)
        Me.pFilter.Controls.Add(Me.cbDirs)
        Me.pFilter.Controls.Add(Me.cbComs)
        Me.pFilter.Controls.Add(Me.cbVideos)
        Me.pFilter.Controls.Add(Me.cbAudio)
        Me.pFilter.Controls.Add(Me.cbImages)
        Me.pFilter.Controls.Add(Me.cbDocs)
        Me.pFilter.Controls.Add(Me.cbAll)
        Me.pFilter.Location = New System.Drawing.Point(0, 459)
        Me.pFilter.Name = "pFilter"
        Me.pFilter.Size = New System.Drawing.Size(747, 37)
        Me.pFilter.TabIndex = 8
        '
        'cbApps
        '
        Me.cbApps.AccessibleDescription = "app"
        Me.cbApps.AutoSize = True
        Me.cbApps.Enabled = False
        Me.cbApps.Location = New System.Drawing.Point(64, 9)
        Me.cbApps.Name = "cbApps"
        Me.cbApps.Size = New System.Drawing.Size(92, 19)
        Me.cbApps.TabIndex = 10
        Me.cbApps.Text = "A&pplications"
        Me.cbApps.UseVisualStyleBackColor = True
        '
        'tbFilter
        '
        Me.tbFilter.AccessibleName = "txt_filter"
        Me.tbFilter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFilter.Location = New System.Drawing.Point(244, 7)
        Me.tbFilter.Name = "tbFilter"
        Me.tbFilter.Size = New System.Drawing.Size(48, 23)
        Me.tbFilter.TabIndex = 185
        '
        'lGoPro
        '
        Me.lGoPro.AccessibleName = "pro_key"
        Me.lGoPro.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lGoPro.Image = Global.My.Resources.Resources.pro_key24
        Me.lGoPro.Location = New System.Drawing.Point(361, 6)
        Me.lGoPro.Name = "lGoPro"
        Me.lGoPro.Size = New System.Drawing.Size(24, 24)
        Me.lGoPro.TabIndex = 184
        '
        'cbOthers
        '
        Me.cbOthers.AccessibleDescription = "others"
        Me.cbOthers.AutoSize = True
        Me.cbOthers.Enabled = False
        Me.cbOthers.Location = New System.Drawing.Point(680, 9)
        Me.cbOthers.Name = "cbOthers"
        Me.cbOthers.Size = New System.Drawing.Size(61, 19)
        Me.cbOthers.TabIndex = 16
        Me.cbOthers.Text = "O&thers"
        Me.cbOthers.UseVisualStyleBackColor = True
        '
        'cbDirs
        '
        Me.cbDirs.AccessibleDescription = "direct"
        Me.cbDirs.AutoSize = True
        Me.cbDirs.Enabled = False
        Me.cbDirs.Location = New System.Drawing.Point(157, 9)
        Me.cbDirs.Name = "cbDirs"
        Me.cbDirs.Size = New System.Drawing.Size(82, 19)
        Me.cbDirs.TabIndex = 10
        Me.cbDirs.Text = "&Directories"
        Me.cbDirs.UseVisualStyleBackColor = True
        '
        'cbComs
        '
        Me.cbComs.AccessibleDescription = "comp"
        Me.cbComs.AutoSize = True
        Me.cbComs.Enabled = False
        Me.cbComs.Location = New System.Drawing.Point(573, 9)
        Me.cbComs.Name = "cbComs"
        Me.cbComs.Size = New System.Drawing.Size(92, 19)
        Me.cbComs.TabIndex = 15
        Me.cbComs.Text = "&Compressed"
        Me.cbComs.UseVisualStyleBackColor = True
        '
        'cbVideos
        '
        Me.cbVideos.AccessibleDescription = "video"
        Me.cbVideos.AutoSize = True
        Me.cbVideos.Enabled = False
        Me.cbVideos.Location = New System.Drawing.Point(499, 9)
        Me.cbVideos.Name = "cbVideos"
        Me.cbVideos.Size = New System.Drawing.Size(61, 19)
        Me.cbVideos.TabIndex = 14
        Me.cbVideos.Text = "&Videos"
        Me.cbVideos.UseVisualStyleBackColor = True
        '
        'cbAudio
        '
        Me.cbAudio.AccessibleDescription = "audio_s"
        Me.cbAudio.AutoSize = True
        Me.cbAudio.Enabled = False
        Me.cbAudio.Location = New System.Drawing.Point(431, 9)
        Me.cbAudio.Name = "cbAudio"
        Me.cbAudio.Size = New System.Drawing.Size(58, 19)
        Me.cbAudio.TabIndex = 13
        Me.cbAudio.Text = "A&udio"
        Me.cbAudio.UseVisualStyleBackColor = True
        '
        'cbImages
        '
        Me.cbImages.AccessibleDescription = "img"
        Me.cbImages.AutoSize = True
        Me.cbImages.Enabled = False
        Me.cbImages.Location = New System.Drawing.Point(353, 9)
        Me.cbImages.Name = "cbImages"
        Me.cbImages.Size = New System.Drawing.Size(64, 19)
        Me.cbImages.TabIndex = 12
        Me.cbImages.Text = "&Images"
        Me.cbImages.UseVisualStyleBackColor = True
        '
        'cbDocs
        '
        Me.cbDocs.AccessibleDescription = "doc"
        Me.cbDocs.AutoSize = True
        Me.cbDocs.Enabled = False
        Me.cbDocs.Location = New System.Drawing.Point(254, 9)
        Me.cbDocs.Name = "cbDocs"
        Me.cbDocs.Size = New System.Drawing.Size(87, 19)
        Me.cbDocs.TabIndex = 11
        Me.cbDocs.Text = "D&ocuments"
        Me.cbDocs.UseVisualStyleBackColor = True
        '
        'cbAll
        '
        Me.cbAll.AccessibleDescription = "all_s"
        Me.cbAll.AutoSize = True
        Me.cbAll.Enabled = False
        Me.cbAll.Location = New System.Drawing.Point(9, 9)
        Me.cbAll.Name = "cbAll"
        Me.cbAll.Size = New System.Drawing.Size(40, 19)
        Me.cbAll.TabIndex = 9
        Me.cbAll.Text = "&All"
        Me.cbAll.UseVisualStyleBackColor = True
        '
        'tlv
        '
        Me.tlv.AllowColumnReorder = True
        Me.tlv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chName, Me.chPath, Me.chSize, Me.chTimes, Me.chType, Me.chAccessed, Me.chModified, Me.chCreated})
        Me.tlv.ContextMenuStrip = Me.cms
        Me.tlv.FullRowSelect = True
        Me.tlv.GridLines = True
        Me.tlv.HideSelection = False
        Me.tlv.Location = New System.Drawing.Point(-1, 51)
        Me.tlv.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tlv.Name = "tlv"
        Me.tlv.ShowItemToolTips = True
        Me.tlv.Size = New System.Drawing.Size(744, 402)
        Me.tlv.SmallImageList = Me.il
        Me.tlv.Sorting = System.Windows.Forms.SortOrder.Descending
        Me.tlv.TabIndex = 7
        Me.tlv.UseCompatibleStateImageBehavior = False
        Me.tlv.View = System.Windows.Forms.View.Details
        '
        'chName
        '
        Me.chName.Name = "chName"
        Me.chName.Tag = "120"
        Me.chName.Text = "Name"
        Me.chName.Width = 120
        '
        'chPath
        '
        Me.chPath.Name = "chPath"
        Me.chPath.Tag = "145"
        Me.chPath.Text = "Path"
        Me.chPath.Width = 145
        '
        'chSize
        '
        Me.chSize.Name = "chSize"
        Me.chSize.Tag = "60"
        Me.chSize.Text = "Size"
        Me.chSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.chSize.Width = 75
        '
        'chTimes
        '
        Me.chTimes.Name = "chTimes"
        Me.chTimes.Tag = "60"
        Me.chTimes.Text = "Times"
        '
        'chType
        '
        Me.chType.Name = "chType"
        Me.chType.Tag = "85"
        Me.chType.Text = "Type"
        Me.chType.Width = 85
        '
        'chAccessed
        '
        Me.chAccessed.Name = "chAccessed"
        Me.chAccessed.Tag = "133"
        Me.chAccessed.Text = "Date accessed"
        Me.chAccessed.Width = 130
        '
        'chModified
        '
        Me.chModified.Name = "chModified"
        Me.chModified.Tag = "133"
        Me.chModified.Text = "Date Modified"
        Me.chModified.Width = 130
        '
        'chCreated
        '
        Me.chCreated.Name = "chCreated"
        Me.chCreated.Tag = "133"
        Me.chCreated.Text = "Date Created"
        Me.chCreated.Width = 130
        '
        'cms
        '
        Me.cms.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cms.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRun, Me.tsmiLocation, Me.tsmiPath, Me.tsmiPro, Me.tsmiRefresh, Me.ToolStripSeparator2, Me.tsmiHide, Me.tsmiAdd, Me.tsmiRecycle, Me.tsmiDel, Me.tsmiCopy, Me.tsmiMove, Me.tsmiRename, Me.tsmiReset})
        Me.cms.Name = "cms"
        Me.cms.Size = New System.Drawing.Size(226, 504)
        '
        'tsmiRun
        '
        Me.tsmiRun.AccessibleDescription = "open"
        Me.tsmiRun.AccessibleName = "enter"
        Me.tsmiRun.Image = Global.My.Resources.Resources.run32
        Me.tsmiRun.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiRun.Name = "tsmiRun"
        Me.tsmiRun.ShortcutKeyDisplayString = "Double-click"
        Me.tsmiRun.Size = New System.Drawing.Size(225, 38)
        Me.tsmiRun.Text = "Open / Run"
        '
        'tsmiLocation
        '
        Me.tsmiLocation.AccessibleDescription = "open_location"
        Me.tsmiLocation.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tsmiLocation.Image = Global.My.Resources.Resources.location32
        Me.tsmiLocation.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiLocation.Name = "tsmiLocation"
        Me.tsmiLocation.ShortcutKeyDisplayString = "Ctrl+L"
        Me.tsmiLocation.Size = New System.Drawing.Size(225, 38)
        Me.tsmiLocation.Text = "Open Location"
        '
        'tsmiPath
        '
        Me.tsmiPath.AccessibleDescription = "fpath"
        Me.tsmiPath.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tsmiPath.Image = Global.My.Resources.Resources.path32
        Me.tsmiPath.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiPath.Name = "tsmiPath"
        Me.tsmiPath.ShortcutKeyDisplayString = "F4"
        Me.tsmiPath.Size = New System.Drawing.Size(225, 38)
        Me.tsmiPath.Text = "Copy full path"
        '
        'tsmiPro
        '
        Me.tsmiPro.AccessibleDescription = "pro"
        Me.tsmiPro.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tsmiPro.Image = Global.My.Resources.Resources.info32
        Me.tsmiPro.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiPro.Name = "tsmiPro"
        Me.tsmiPro.ShortcutKeyDisplayString = "Alt+Enter"
        Me.tsmiPro.Size = New System.Drawing.Size(225, 38)
        Me.tsmiPro.Text = "Properties..."
        '
        'tsmiRefresh
        '
        Me.tsmiRefresh.AccessibleDescription = "man_ref_menu"
        Me.tsmiRefresh.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tsmiRefresh.Image = Global.My.Resources.Resources.refresh32
        Me.tsmiRefresh.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiRefresh.Name = "tsmiRefresh"
        Me.tsmiRefresh.ShortcutKeyDisplayString = ""
        Me.tsmiRefresh.Size = New System.Drawing.Size(225, 38)
        Me.tsmiRefresh.Text = "Refresh data manually"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(222, 6)
        '
        'tsmiHide
        '
        Me.tsmiHide.AccessibleDescription = "hide"
        Me.tsmiHide.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tsmiHide.Image = Global.My.Resources.Resources.hide32
        Me.tsmiHide.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiHide.Name = "tsmiHide"
        Me.tsmiHide.Size = New System.Drawing.Size(225, 38)
        Me.tsmiHide.Text = "Hide"
        '
        'tsmiAdd
        '
        Me.tsmiAdd.AccessibleDescription = "add_res_menu"
        Me.tsmiAdd.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiFolder2, Me.tsmiFiles2})
        Me.tsmiAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tsmiAdd.Image = Global.My.Resources.Resources.add32
        Me.tsmiAdd.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiAdd.Name = "tsmiAdd"
        Me.tsmiAdd.Size = New System.Drawing.Size(225, 38)
        Me.tsmiAdd.Text = "Add resources manually"
        '
        'tsmiFolder2
        '
        Me.tsmiFolder2.AccessibleDescription = "folder1"
        Me.tsmiFolder2.Name = "tsmiFolder2"
        Me.tsmiFolder2.Size = New System.Drawing.Size(107, 22)
        Me.tsmiFolder2.Text = "Folder"
        '
        'tsmiFiles2
        '
        Me.tsmiFiles2.AccessibleDescription = "files1"
        Me.tsmiFiles2.Name = "tsmiFiles2"
        Me.tsmiFiles2.Size = New System.Drawing.Size(107, 22)
        Me.tsmiFiles2.Text = "File(s)"
        '
        'tsmiRecycle
        '
        Me.tsmiRecycle.AccessibleDescription = "recycle_menu"
        Me.tsmiRecycle.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRecRes, Me.tsmiRecSC})
        Me.tsmiRecycle.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tsmiRecycle.Image = Global.My.Resources.Resources.recycle32
        Me.tsmiRecycle.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiRecycle.Name = "tsmiRecycle"
        Me.tsmiRecycle.ShortcutKeyDisplayString = ""
        Me.tsmiRecycle.Size = New System.Drawing.Size(225, 38)
        Me.tsmiRecycle.Text = "Move to Recycle Bin"
        '
        'tsmiRecRes
        '
        Me.tsmiRecRes.AccessibleDescription = "tar_res"
        Me.tsmiRecRes.Name = "tsmiRecRes"
        Me.tsmiRecRes.Size = New System.Drawing.Size(153, 22)
        Me.tsmiRecRes.Text = "target resource"
        '
        'tsmiRecSC
        '
        Me.tsmiRecSC.AccessibleDescription = "shortcut"
        Me.tsmiRecSC.Name = "tsmiRecSC"
        Me.tsmiRecSC.Size = New System.Drawing.Size(153, 22)
        Me.tsmiRecSC.Text = "shortcut"
        '
        'tsmiDel
        '
        Me.tsmiDel.AccessibleDescription = "del"
        Me.tsmiDel.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiDelRes, Me.tsmiDelSC})
        Me.tsmiDel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tsmiDel.Image = Global.My.Resources.Resources.del32
        Me.tsmiDel.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiDel.Name = "tsmiDel"
        Me.tsmiDel.ShortcutKeyDisplayString = ""
        Me.tsmiDel.Size = New System.Drawing.Size(225, 38)
        Me.tsmiDel.Text = "Delete"
        '
        'tsmiDelRes
        '
        Me.tsmiDelRes.AccessibleDescription = "tar_res"
        Me.tsmiDelRes.Name = "tsmiDelRes"
        Me.tsmiDelRes.Size = New System.Drawing.Size(118, 22)
        Me.tsmiDelRes.Text = "target"
        '
        'tsmiDelSC
        '
        Me.tsmiDelSC.AccessibleDescription = "shortcut"
        Me.tsmiDelSC.Name = "tsmiDelSC"
        Me.tsmiDelSC.Size = New System.Drawing.Size(118, 22)
        Me.tsmiDelSC.Text = "shortcut"
        '
        'tsmiCopy
        '
        Me.tsmiCopy.AccessibleDescription = "copy_folder"
        Me.tsmiCopy.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tsmiCopy.Image = Global.My.Resources.Resources.copy32
        Me.tsmiCopy.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiCopy.Name = "tsmiCopy"
        Me.tsmiCopy.ShortcutKeyDisplayString = "Ctrl+C"
        Me.tsmiCopy.Size = New System.Drawing.Size(225, 38)
        Me.tsmiCopy.Text = "copy"
        '
        'tsmiMove
        '
        Me.tsmiMove.AccessibleDescription = "move_folder"
        Me.tsmiMove.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tsmiMove.Image = Global.My.Resources.Resources.move32
        Me.tsmiMove.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiMove.Name = "tsmiMove"
        Me.tsmiMove.ShortcutKeyDisplayString = "Ctrl+M"
        Me.tsmiMove.Size = New System.Drawing.Size(225, 38)
        Me.tsmiMove.Text = "move"
        '
        'tsmiRename
        '
        Me.tsmiRename.AccessibleDescription = "rename2"
        Me.tsmiRename.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tsmiRename.Image = Global.My.Resources.Resources.rename32
        Me.tsmiRename.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiRename.Name = "tsmiRename"
        Me.tsmiRename.ShortcutKeyDisplayString = "F2"
        Me.tsmiRename.Size = New System.Drawing.Size(225, 38)
        Me.tsmiRename.Text = "rename"
        '
        'tsmiReset
        '
        Me.tsmiReset.AccessibleDescription = "reset_times1"
        Me.tsmiReset.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tsmiReset.Image = Global.My.Resources.Resources.reset32
        Me.tsmiReset.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiReset.Name = "tsmiReset"
        Me.tsmiReset.ShortcutKeyDisplayString = "Ctrl+R"
        Me.tsmiReset.Size = New System.Drawing.Size(225, 38)
        Me.tsmiReset.Text = "reset"
        '
        'il
        '
        Me.il.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.il.ImageSize = New System.Drawing.Size(16, 16)
        Me.il.TransparentColor = System.Drawing.Color.Transparent
        '
        't
        '
        Me.t.Enabled = True
        Me.t.Interval = 30000
        '
        'cmsDel
        '
        Me.cmsDel.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsDel.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRes, Me.tsmiSC})
        Me.cmsDel.Name = "cms"
        Me.cmsDel.Size = New System.Drawing.Size(154, 48)
        '
        'tsmiRes
        '
        Me.tsmiRes.AccessibleDescription = "tar_res"
        Me.tsmiRes.Name = "tsmiRes"
        Me.tsmiRes.Size = New System.Drawing.Size(153, 22)
        Me.tsmiRes.Text = "target resource"
        '
        'tsmiSC
        '
        Me.tsmiSC.AccessibleDescription = "shortcut"
        Me.tsmiSC.Name = "tsmiSC"
        Me.tsmiSC.Size = New System.Drawing.Size(153, 22)
        Me.tsmiSC.Text = "shortcut"
        '
        'tt
        '
        Me.tt.IsBalloon = True
        '
        'cmsAdd
        '
        Me.cmsAdd.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsAdd.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiFolder, Me.tsmiFiles})
        Me.cmsAdd.Name = "cms"
        Me.cmsAdd.Size = New System.Drawing.Size(108, 48)
        '
        'tsmiFolder
        '
        Me.tsmiFolder.AccessibleDescription = "folder1"
        Me.tsmiFolder.Name = "tsmiFolder"
        Me.tsmiFolder.Size = New System.Drawing.Size(107, 22)
        Me.tsmiFolder.Text = "Folder"
        '
        'tsmiFiles
        '
        Me.tsmiFiles.AccessibleDescription = "files1"
        Me.tsmiFiles.Name = "tsmiFiles"
        Me.tsmiFiles.Size = New System.Drawing.Size(107, 22)
        Me.tsmiFiles.Text = "File(s)"
        '
        'bHide
        '
        Me.bHide.AccessibleDescription = ""
        Me.bHide.AccessibleName = "hide_items"
        Me.bHide.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bHide.FlatAppearance.BorderSize = 0
        Me.bHide.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bHide.ForeColor = System.Drawing.Color.White
        Me.bHide.Image = Global.My.Resources.Resources.hide32
        Me.bHide.Location = New System.Drawing.Point(237, 9)
        Me.bHide.Name = "bHide"
        Me.bHide.Size = New System.Drawing.Size(33, 33)
        Me.bHide.TabIndex = 23
        Me.bHide.UseVisualStyleBackColor = False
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
        Me.bAdd.Location = New System.Drawing.Point(279, 9)
        Me.bAdd.Name = "bAdd"
        Me.bAdd.Size = New System.Drawing.Size(33, 33)
        Me.bAdd.TabIndex = 23
        Me.bAdd.UseVisualStyleBackColor = False
        '
        'bRefresh
        '
        Me.bRefresh.AccessibleDescription = ""
        Me.bRefresh.AccessibleName = "man_ref"
        Me.bRefresh.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bRefresh.FlatAppearance.BorderSize = 0
        Me.bRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bRefresh.ForeColor = System.Drawing.Color.White
        Me.bRefresh.Image = Global.My.Resources.Resources.refresh32
        Me.bRefresh.Location = New System.Drawing.Point(177, 9)
        Me.bRefresh.Name = "bRefresh"
        Me.bRefresh.Size = New System.Drawing.Size(33, 33)
        Me.bRefresh.TabIndex = 22
        Me.bRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bRefresh.UseVisualStyleBackColor = False
        '
        'bReset
        '
        Me.bReset.AccessibleDescription = ""
        Me.bReset.AccessibleName = "reset_times"
        Me.bReset.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bReset.FlatAppearance.BorderSize = 0
        Me.bReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bReset.ForeColor = System.Drawing.Color.White
        Me.bReset.Image = Global.My.Resources.Resources.reset32
        Me.bReset.Location = New System.Drawing.Point(531, 9)
        Me.bReset.Name = "bReset"
        Me.bReset.Size = New System.Drawing.Size(33, 33)
        Me.bReset.TabIndex = 21
        Me.bReset.UseVisualStyleBackColor = False
        '
        'bRename
        '
        Me.bRename.AccessibleDescription = ""
        Me.bRename.AccessibleName = "rename_res"
        Me.bRename.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bRename.FlatAppearance.BorderSize = 0
        Me.bRename.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bRename.ForeColor = System.Drawing.Color.White
        Me.bRename.Image = Global.My.Resources.Resources.rename32
        Me.bRename.Location = New System.Drawing.Point(489, 9)
        Me.bRename.Name = "bRename"
        Me.bRename.Size = New System.Drawing.Size(33, 33)
        Me.bRename.TabIndex = 20
        Me.bRename.UseVisualStyleBackColor = False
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
        Me.bRun.Location = New System.Drawing.Point(9, 9)
        Me.bRun.Name = "bRun"
        Me.bRun.Size = New System.Drawing.Size(33, 33)
        Me.bRun.TabIndex = 0
        Me.bRun.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bRun.UseVisualStyleBackColor = False
        '
        'bMove
        '
        Me.bMove.AccessibleDescription = ""
        Me.bMove.AccessibleName = "move_tip1"
        Me.bMove.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bMove.FlatAppearance.BorderSize = 0
        Me.bMove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bMove.ForeColor = System.Drawing.Color.White
        Me.bMove.Image = Global.My.Resources.Resources.move32
        Me.bMove.Location = New System.Drawing.Point(447, 9)
        Me.bMove.Name = "bMove"
        Me.bMove.Size = New System.Drawing.Size(33, 33)
        Me.bMove.TabIndex = 19
        Me.bMove.UseVisualStyleBackColor = False
        '
        'bCopy
        '
        Me.bCopy.AccessibleDescription = ""
        Me.bCopy.AccessibleName = "copy_ara"
        Me.bCopy.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bCopy.FlatAppearance.BorderSize = 0
        Me.bCopy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bCopy.ForeColor = System.Drawing.Color.White
        Me.bCopy.Image = Global.My.Resources.Resources.copy32
        Me.bCopy.Location = New System.Drawing.Point(405, 9)
        Me.bCopy.Name = "bCopy"
        Me.bCopy.Size = New System.Drawing.Size(33, 33)
        Me.bCopy.TabIndex = 18
        Me.bCopy.UseVisualStyleBackColor = False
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
        Me.bPro.Location = New System.Drawing.Point(135, 9)
        Me.bPro.Name = "bPro"
        Me.bPro.Size = New System.Drawing.Size(33, 33)
        Me.bPro.TabIndex = 3
        Me.bPro.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bPro.UseVisualStyleBackColor = False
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
        Me.bPath.Location = New System.Drawing.Point(93, 9)
        Me.bPath.Name = "bPath"
        Me.bPath.Size = New System.Drawing.Size(33, 33)
        Me.bPath.TabIndex = 2
        Me.bPath.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bPath.UseVisualStyleBackColor = False
        '
        'bRB
        '
        Me.bRB.AccessibleDescription = ""
        Me.bRB.AccessibleName = "rec_tip"
        Me.bRB.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bRB.FlatAppearance.BorderSize = 0
        Me.bRB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bRB.ForeColor = System.Drawing.Color.White
        Me.bRB.Image = Global.My.Resources.Resources.recycle32
        Me.bRB.Location = New System.Drawing.Point(321, 9)
        Me.bRB.Name = "bRB"
        Me.bRB.Size = New System.Drawing.Size(33, 33)
        Me.bRB.TabIndex = 4
        Me.bRB.UseVisualStyleBackColor = False
        '
        'bDel
        '
        Me.bDel.AccessibleDescription = ""
        Me.bDel.AccessibleName = "del_tip2"
        Me.bDel.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bDel.FlatAppearance.BorderSize = 0
        Me.bDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bDel.ForeColor = System.Drawing.Color.White
        Me.bDel.Image = Global.My.Resources.Resources.del32
        Me.bDel.Location = New System.Drawing.Point(363, 9)
        Me.bDel.Name = "bDel"
        Me.bDel.Size = New System.Drawing.Size(33, 33)
        Me.bDel.TabIndex = 5
        Me.bDel.UseVisualStyleBackColor = False
        '
        'bLoc
        '
        Me.bLoc.AccessibleDescription = ""
        Me.bLoc.AccessibleName = "open_tip"
        Me.bLoc.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bLoc.FlatAppearance.BorderSize = 0
        Me.bLoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bLoc.ForeColor = System.Drawing.Color.White
        Me.bLoc.Image = Global.My.Resources.Resources.location32
        Me.bLoc.Location = New System.Drawing.Point(51, 9)
        Me.bLoc.Name = "bLoc"
        Me.bLoc.Size = New System.Drawing.Size(33, 33)
        Me.bLoc.TabIndex = 1
        Me.bLoc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bLoc.UseVisualStyleBackColor = False
        '
        'bOpt
        '
        Me.bOpt.AccessibleDescription = ""
        Me.bOpt.AccessibleName = "options1"
        Me.bOpt.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bOpt.FlatAppearance.BorderSize = 0
        Me.bOpt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bOpt.ForeColor = System.Drawing.Color.White
        Me.bOpt.Image = Global.My.Resources.Resources.opt32_2
        Me.bOpt.Location = New System.Drawing.Point(591, 9)
        Me.bOpt.Name = "bOpt"
        Me.bOpt.Size = New System.Drawing.Size(33, 33)
        Me.bOpt.TabIndex = 24
        Me.bOpt.UseVisualStyleBackColor = False
        '
        'RAW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(829, 538)
        Me.Controls.Add(Me.bOpt)
        Me.Controls.Add(Me.bHide)
        Me.Controls.Add(Me.bAdd)
        Me.Controls.Add(Me.bRefresh)
        Me.Controls.Add(Me.bReset)
        Me.Controls.Add(Me.bRename)
        Me.Controls.Add(Me.bRun)
        Me.Controls.Add(Me.bMove)
        Me.Controls.Add(Me.tlv)
        Me.Controls.Add(Me.bCopy)
        Me.Controls.Add(Me.bPro)
        Me.Controls.Add(Me.bPath)
        Me.Controls.Add(Me.bRB)
        Me.Controls.Add(Me.pFilter)
        Me.Controls.Add(Me.bDel)
        Me.Controls.Add(Me.bLoc)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "RAW"
        Me.Tag = "1024"
        Me.Text = "RA"
        Me.pFilter.ResumeLayout(False)
        Me.pFilter.PerformLayout()
        Me.cms.ResumeLayout(False)
        Me.cmsDel.ResumeLayout(False)
        Me.cmsAdd.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bReset As System.Windows.Forms.Button
    Friend WithEvents bRename As System.Windows.Forms.Button
    Friend WithEvents bMove As System.Windows.Forms.Button
    Friend WithEvents bCopy As System.Windows.Forms.Button
    Friend WithEvents bPath As System.Windows.Forms.Button
    Friend WithEvents pFilter As System.Windows.Forms.Panel
    Friend WithEvents cbApps As System.Windows.Forms.CheckBox
    Friend WithEvents tbFilter As System.Windows.Forms.TextBox
    Friend WithEvents lGoPro As System.Windows.Forms.Label
    Friend WithEvents cbOthers As System.Windows.Forms.CheckBox
    Friend WithEvents cbDirs As System.Windows.Forms.CheckBox
    Friend WithEvents cbComs As System.Windows.Forms.CheckBox
    Friend WithEvents cbVideos As System.Windows.Forms.CheckBox
    Friend WithEvents cbAudio As System.Windows.Forms.CheckBox
    Friend WithEvents cbImages As System.Windows.Forms.CheckBox
    Friend WithEvents cbDocs As System.Windows.Forms.CheckBox
    Friend WithEvents cbAll As System.Windows.Forms.CheckBox
    Friend WithEvents bLoc As System.Windows.Forms.Button
    Friend WithEvents bDel As System.Windows.Forms.Button
    Friend WithEvents bRB As System.Windows.Forms.Button
    Friend WithEvents bPro As System.Windows.Forms.Button
    Friend WithEvents bRun As System.Windows.Forms.Button
    Friend WithEvents tlv As BRIROVO.UIControl.TListView
    Friend WithEvents chName As System.Windows.Forms.ColumnHeader
    Friend WithEvents chPath As System.Windows.Forms.ColumnHeader
    Friend WithEvents chSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents chTimes As System.Windows.Forms.ColumnHeader
    Friend WithEvents chType As System.Windows.Forms.ColumnHeader
    Friend WithEvents chModified As System.Windows.Forms.ColumnHeader
    Friend WithEvents chCreated As System.Windows.Forms.ColumnHeader
    Friend WithEvents il As System.Windows.Forms.ImageList
    Friend WithEvents t As System.Windows.Forms.Timer
    Friend WithEvents cms As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiRun As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLocation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPath As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPro As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiRecycle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRecRes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRecSC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiDel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiDelRes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiDelSC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiMove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRename As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiReset As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsDel As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiRes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tt As System.Windows.Forms.ToolTip
    Friend WithEvents chAccessed As System.Windows.Forms.ColumnHeader
    Friend WithEvents bRefresh As System.Windows.Forms.Button
    Friend WithEvents tsmiRefresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bAdd As System.Windows.Forms.Button
    Friend WithEvents cmsAdd As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFiles As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFolder2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFiles2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bHide As System.Windows.Forms.Button
    Friend WithEvents tsmiHide As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bOpt As System.Windows.Forms.Button
End Class
