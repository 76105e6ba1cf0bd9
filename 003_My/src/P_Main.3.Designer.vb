Partial Class P_Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(P_Main))
        Me.cbRAAll.Location = New System.Drawing.Point(9, 9)
        Me.cbRAAll.Name = "cbRAAll"
        Me.cbRAAll.Size = New System.Drawing.Size(40, 19)
        Me.cbRAAll.TabIndex = 9
        Me.cbRAAll.Text = "&All"
        Me.cbRAAll.UseVisualStyleBackColor = True
        '
        'tlvRA
        '
        Me.tlvRA.AllowColumnReorder = True
        Me.tlvRA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlvRA.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chName, Me.chPath, Me.chSize, Me.chTimes, Me.chType, Me.chModified, Me.chCreated})
        Me.tlvRA.ContextMenuStrip = Me.cmsRA
        Me.tlvRA.FullRowSelect = True
        Me.tlvRA.GridLines = True
        Me.tlvRA.HideSelection = False
        Me.tlvRA.Location = New System.Drawing.Point(-1, 51)
        Me.tlvRA.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tlvRA.Name = "tlvRA"
        Me.tlvRA.ShowItemToolTips = True
        Me.tlvRA.Size = New System.Drawing.Size(744, 402)
        Me.tlvRA.SmallImageList = Me.ilRA
        Me.tlvRA.Sorting = System.Windows.Forms.SortOrder.Descending
        Me.tlvRA.TabIndex = 7
        Me.tlvRA.UseCompatibleStateImageBehavior = False
        Me.tlvRA.View = System.Windows.Forms.View.Details
        '
        'chName
        '
        Me.chName.Name = "chName"
        Me.chName.Tag = "170"
        Me.chName.Text = "Name"
        Me.chName.Width = 170
        '
        'chPath
        '
        Me.chPath.Name = "chPath"
        Me.chPath.Tag = "274"
        Me.chPath.Text = "Path"
        Me.chPath.Width = 264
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
        Me.chType.Tag = "140"
        Me.chType.Text = "Type"
        Me.chType.Width = 135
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
        'cmsRA
        '
        Me.cmsRA.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsRA.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRARun, Me.tsmiRALocation, Me.tsmiRAPath, Me.tsmiRAPro, Me.ToolStripSeparator2, Me.tsmiRARecycle, Me.tsmiRADel, Me.tsmiRACopy, Me.tsmiRAMove, Me.tsmiRARename, Me.tsmiRAReset})
        Me.cmsRA.Name = "cms"
        Me.cmsRA.Size = New System.Drawing.Size(226, 390)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(222, 6)
        '
        'ilRA
        '
        Me.ilRA.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilRA.ImageSize = New System.Drawing.Size(16, 16)
        Me.ilRA.TransparentColor = System.Drawing.Color.Transparent
        '
        'tRA
        '
        Me.tRA.Enabled = True
        Me.tRA.Interval = 10
        '
        'ni
        '
        Me.ni.Icon = CType(resources.GetObject("ni.Icon"), System.Drawing.Icon)
        Me.ni.Text = "WinExt®"
        Me.ni.Visible = True
        '
        'pAM
        '
        Me.pAM.Controls.Add(Me.lAMGoPro)
        Me.pAM.Controls.Add(Me.bAMFind)
        Me.pAM.Controls.Add(Me.bAMOpt)
        Me.pAM.Controls.Add(Me.bAMRef)
        Me.pAM.Controls.Add(Me.bAMLogs)
        Me.pAM.Controls.Add(Me.bAMPath)
        Me.pAM.Controls.Add(Me.bAMExclude)
        Me.pAM.Controls.Add(Me.rbAMSpecific)
        Me.pAM.Controls.Add(Me.rbAMExact)
        Me.pAM.Controls.Add(Me.cbAMExact)
        Me.pAM.Controls.Add(Me.dtpAMT)
        Me.pAM.Controls.Add(Me.dtpAMF)
        Me.pAM.Controls.Add(Me.lAMSub)
        Me.pAM.Controls.Add(Me.tlvAM)
        Me.pAM.Location = New System.Drawing.Point(0, 1000)
        Me.pAM.Name = "pAM"
        Me.pAM.Size = New System.Drawing.Size(751, 575)
        Me.pAM.TabIndex = 2
        Me.pAM.Tag = "800"
        Me.pAM.Visible = False
        '
        'rbAMSpecific
        '
        Me.rbAMSpecific.AccessibleDescription = "date_range"
        Me.rbAMSpecific.AutoSize = True
        Me.rbAMSpecific.Location = New System.Drawing.Point(168, 458)
        Me.rbAMSpecific.Name = "rbAMSpecific"
        Me.rbAMSpecific.Size = New System.Drawing.Size(125, 19)
        Me.rbAMSpecific.TabIndex = 8
        Me.rbAMSpecific.Text = "&Specific date range"
        Me.rbAMSpecific.UseVisualStyleBackColor = True
        '
        'rbAMExact
        '
        Me.rbAMExact.AccessibleDescription = "exact_period"
        Me.rbAMExact.AutoSize = True
        Me.rbAMExact.Checked = True
        Me.rbAMExact.Location = New System.Drawing.Point(9, 458)
        Me.rbAMExact.Name = "rbAMExact"
        Me.rbAMExact.Size = New System.Drawing.Size(90, 19)
        Me.rbAMExact.TabIndex = 7
        Me.rbAMExact.TabStop = True
        Me.rbAMExact.Text = "&Exact period"
        Me.rbAMExact.UseVisualStyleBackColor = True
        '
        'cbAMExact
        '
        Me.cbAMExact.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAMExact.FormattingEnabled = True
        Me.cbAMExact.Location = New System.Drawing.Point(9, 483)
        Me.cbAMExact.Name = "cbAMExact"
        Me.cbAMExact.Size = New System.Drawing.Size(150, 23)
        Me.cbAMExact.TabIndex = 9
        '
        'dtpAMT
        '
        Me.dtpAMT.CustomFormat = ""
        Me.dtpAMT.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.dtpAMT.Location = New System.Drawing.Point(431, 483)
        Me.dtpAMT.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpAMT.Name = "dtpAMT"
        Me.dtpAMT.Size = New System.Drawing.Size(233, 23)
        Me.dtpAMT.TabIndex = 12
        '
        'dtpAMF
        '
        Me.dtpAMF.CustomFormat = ""
        Me.dtpAMF.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.dtpAMF.Location = New System.Drawing.Point(168, 483)
        Me.dtpAMF.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpAMF.Name = "dtpAMF"
        Me.dtpAMF.Size = New System.Drawing.Size(233, 23)
        Me.dtpAMF.TabIndex = 10
        '
        'lAMSub
        '
        Me.lAMSub.AutoSize = True
        Me.lAMSub.Location = New System.Drawing.Point(410, 487)
        Me.lAMSub.Name = "lAMSub"
        Me.lAMSub.Size = New System.Drawing.Size(12, 15)
        Me.lAMSub.TabIndex = 11
        Me.lAMSub.Text = "-"
        '
        'tlvAM
        '
        Me.tlvAM.AllowColumnReorder = True
        Me.tlvAM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlvAM.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chAMTime, Me.chAMAction, Me.chAMResource, Me.chAMNewName})
        Me.tlvAM.ContextMenuStrip = Me.cmsAM
        Me.tlvAM.FullRowSelect = True
        Me.tlvAM.GridLines = True
        Me.tlvAM.HideSelection = False
        Me.tlvAM.Location = New System.Drawing.Point(-1, 51)
        Me.tlvAM.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tlvAM.MultiSelect = False
        Me.tlvAM.Name = "tlvAM"
        Me.tlvAM.ShowItemToolTips = True
        Me.tlvAM.Size = New System.Drawing.Size(698, 402)
        Me.tlvAM.TabIndex = 6
        Me.tlvAM.UseCompatibleStateImageBehavior = False
        Me.tlvAM.View = System.Windows.Forms.View.Details
        '
        'chAMTime
        '
        Me.chAMTime.Name = "chAMTime"
        Me.chAMTime.Tag = "170"
        Me.chAMTime.Text = "Time"
        Me.chAMTime.Width = 170
        '
        'chAMAction
        '
        Me.chAMAction.Name = "chAMAction"
        Me.chAMAction.Tag = "80"
        Me.chAMAction.Text = "Action"
        Me.chAMAction.Width = 80
        '
        'chAMResource
        '
        Me.chAMResource.Name = "chAMResource"
        Me.chAMResource.Tag = "265"
        Me.chAMResource.Text = "Resource"
        Me.chAMResource.Width = 265
        '
        'chAMNewName
        '
        Me.chAMNewName.Name = "chAMNewName"
        Me.chAMNewName.Tag = "110"
        Me.chAMNewName.Text = "New name"
        Me.chAMNewName.Width = 110
        '
        'cmsAM
        '
        Me.cmsAM.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsAM.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAMReload, Me.tsmiAMFind, Me.tsmiAMExclude, Me.tsmiAMPath, Me.tsmiAMLogs})
        Me.cmsAM.Name = "cms"
        Me.cmsAM.Size = New System.Drawing.Size(185, 194)
        '
        'pD2F
        '
        Me.pD2F.Controls.Add(Me.llResetSizes)
        Me.pD2F.Controls.Add(Me.llResetTypes)
        Me.pD2F.Controls.Add(Me.llResetRes)
        Me.pD2F.Controls.Add(Me.pD2FProgress)
        Me.pD2F.Controls.Add(Me.lD2FTypes)
        Me.pD2F.Controls.Add(Me.lDrives)
        Me.pD2F.Controls.Add(Me.lD2FCurrent)
        Me.pD2F.Controls.Add(Me.lD2FPrompt)
        Me.pD2F.Controls.Add(Me.pD2FTypes)
        Me.pD2F.Controls.Add(Me.pDrives)
        Me.pD2F.Controls.Add(Me.bD2FFind)
        Me.pD2F.Controls.Add(Me.bD2FOpt)
        Me.pD2F.Controls.Add(Me.bLoad)
        Me.pD2F.Controls.Add(Me.bReset)
        Me.pD2F.Controls.Add(Me.lSizes)
        Me.pD2F.Controls.Add(Me.pSize)
        Me.pD2F.Location = New System.Drawing.Point(110, 1000)
        Me.pD2F.Name = "pD2F"
        Me.pD2F.Size = New System.Drawing.Size(1159, 516)
        Me.pD2F.TabIndex = 533
        Me.pD2F.Tag = "815"
        '
        'llResetSizes
        '
        Me.llResetSizes.AccessibleDescription = "reset3"
        Me.llResetSizes.AutoSize = True
        Me.llResetSizes.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llResetSizes.Location = New System.Drawing.Point(344, 320)
        Me.llResetSizes.Name = "llResetSizes"
        Me.llResetSizes.Size = New System.Drawing.Size(35, 15)
        Me.llResetSizes.TabIndex = 182
        Me.llResetSizes.TabStop = True
        Me.llResetSizes.Text = "Reset"
        '
        'llResetTypes
        '
        Me.llResetTypes.AccessibleDescription = "reset3"
        Me.llResetTypes.AutoSize = True
        Me.llResetTypes.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llResetTypes.Location = New System.Drawing.Point(591, 7)
        Me.llResetTypes.Name = "llResetTypes"
        Me.llResetTypes.Size = New System.Drawing.Size(35, 15)
        Me.llResetTypes.TabIndex = 181
        Me.llResetTypes.TabStop = True
        Me.llResetTypes.Text = "Reset"
        '
        'llResetRes
        '
        Me.llResetRes.AccessibleDescription = "reset3"
        Me.llResetRes.AutoSize = True
        Me.llResetRes.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llResetRes.Location = New System.Drawing.Point(360, 7)
        Me.llResetRes.Name = "llResetRes"
        Me.llResetRes.Size = New System.Drawing.Size(35, 15)
        Me.llResetRes.TabIndex = 180
        Me.llResetRes.TabStop = True
        Me.llResetRes.Text = "Reset"
        '
        'pD2FProgress
        '
        Me.pD2FProgress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pD2FProgress.Controls.Add(Me.lD2FProgText)
        Me.pD2FProgress.Location = New System.Drawing.Point(424, 439)
        Me.pD2FProgress.Name = "pD2FProgress"
        Me.pD2FProgress.Size = New System.Drawing.Size(237, 25)
        Me.pD2FProgress.TabIndex = 179
        Me.pD2FProgress.Visible = False
        '
        'lD2FProgText
        '
        Me.lD2FProgText.AccessibleDescription = ""
        Me.lD2FProgText.Font = New System.Drawing.Font("Segoe UI", 9.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lD2FProgText.ForeColor = System.Drawing.Color.White
        Me.lD2FProgText.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lD2FProgText.Location = New System.Drawing.Point(0, 0)
        Me.lD2FProgText.Name = "lD2FProgText"
        Me.lD2FProgText.Size = New System.Drawing.Size(177, 23)
        Me.lD2FProgText.TabIndex = 176
        Me.lD2FProgText.Text = "2 / 5: Comparing..."
        Me.lD2FProgText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tAM
        '
        Me.tAM.Enabled = True
        Me.tAM.Interval = 120000
        '
        'cmsAMExclude
        '
        Me.cmsAMExclude.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsAMExclude.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAMExcludeSelected, Me.tsmiAMExcludeParent})
        Me.cmsAMExclude.Name = "cms"
        Me.cmsAMExclude.Size = New System.Drawing.Size(358, 48)
        '
        'tsmiAMExcludeSelected
        '
        Me.tsmiAMExcludeSelected.AccessibleDescription = "exclude_sel"
        Me.tsmiAMExcludeSelected.ForeColor = System.Drawing.Color.White
        Me.tsmiAMExcludeSelected.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiAMExcludeSelected.Name = "tsmiAMExcludeSelected"
        Me.tsmiAMExcludeSelected.ShortcutKeyDisplayString = ""
        Me.tsmiAMExcludeSelected.Size = New System.Drawing.Size(357, 22)
        Me.tsmiAMExcludeSelected.Text = "Add selected resource to excluding list"
        '
        'tsmiAMExcludeParent
        '
        Me.tsmiAMExcludeParent.AccessibleDescription = "exclude_loc"
        Me.tsmiAMExcludeParent.ForeColor = System.Drawing.Color.White
        Me.tsmiAMExcludeParent.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiAMExcludeParent.Name = "tsmiAMExcludeParent"
        Me.tsmiAMExcludeParent.ShortcutKeyDisplayString = ""
        Me.tsmiAMExcludeParent.Size = New System.Drawing.Size(357, 22)
        Me.tsmiAMExcludeParent.Text = "Add the location of selected resource to excluding list"
        '
        'pBO
        '
        Me.pBO.Controls.Add(Me.scBO)
        Me.pBO.Location = New System.Drawing.Point(110, 1000)
        Me.pBO.Name = "pBO"
        Me.pBO.Size = New System.Drawing.Size(1073, 692)
        Me.pBO.TabIndex = 151
        Me.pBO.Tag = "1024"
        Me.pBO.Visible = False
        '
        'scBO
        '
        Me.scBO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.scBO.Location = New System.Drawing.Point(-1, -1)
        Me.scBO.Name = "scBO"
        '
        'scBO.Panel1
        '
        Me.scBO.Panel1.Controls.Add(Me.tvBO)
        Me.scBO.Panel1MinSize = 240
        '
        'scBO.Panel2
        '
        Me.scBO.Panel2.Controls.Add(Me.scBORight)
        Me.scBO.Size = New System.Drawing.Size(1172, 647)
        Me.scBO.SplitterDistance = 240
        Me.scBO.TabIndex = 175
        '
        'tvBO
        '
        Me.tvBO.AccessibleDescription = ""
        Me.tvBO.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tvBO.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvBO.HideSelection = False
        Me.tvBO.ImageIndex = 0
        Me.tvBO.ImageList = Me.ilTV
        Me.tvBO.ItemHeight = 21
        Me.tvBO.Location = New System.Drawing.Point(0, 0)
        Me.tvBO.Name = "tvBO"
        Me.tvBO.SelectedImageIndex = 0
        Me.tvBO.Size = New System.Drawing.Size(238, 645)
        Me.tvBO.TabIndex = 0
        '
        'scBORight
        '
        Me.scBORight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.scBORight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scBORight.Location = New System.Drawing.Point(0, 0)
        Me.scBORight.Name = "scBORight"
        Me.scBORight.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'scBORight.Panel1
        '
        Me.scBORight.Panel1.Controls.Add(Me.bBOPath)
        Me.scBORight.Panel1.Controls.Add(Me.bBOPro)
        Me.scBORight.Panel1.Controls.Add(Me.bBORun)
        Me.scBORight.Panel1.Controls.Add(Me.bBOFind)
        Me.scBORight.Panel1.Controls.Add(Me.bBOAll)
        Me.scBORight.Panel1.Controls.Add(Me.bBOUp)
        Me.scBORight.Panel1.Controls.Add(Me.lBOCurrentPath)
        Me.scBORight.Panel1.Controls.Add(Me.tlvBOSource)
        Me.scBORight.Panel1.Controls.Add(Me.bBOInvert)
        Me.scBORight.Panel1MinSize = 150
        '
        'scBORight.Panel2
        '
        Me.scBORight.Panel2.Controls.Add(Me.tlvBOTarget)
        Me.scBORight.Panel2.Controls.Add(Me.bBOAdd)
        Me.scBORight.Panel2.Controls.Add(Me.bBOChgPro)
        Me.scBORight.Panel2.Controls.Add(Me.bBOOutput)
        Me.scBORight.Panel2.Controls.Add(Me.bBORemove)
        Me.scBORight.Panel2.Controls.Add(Me.bBORename)
        Me.scBORight.Panel2.Controls.Add(Me.bBOClear)
        Me.scBORight.Panel2.Controls.Add(Me.bBOMove)
        Me.scBORight.Panel2.Controls.Add(Me.bBOCopy)
        Me.scBORight.Panel2.Controls.Add(Me.bBODel)
        Me.scBORight.Panel2.Controls.Add(Me.bBORB)
        Me.scBORight.Panel2MinSize = 150
        Me.scBORight.Size = New System.Drawing.Size(928, 647)
        Me.scBORight.SplitterDistance = 300
        Me.scBORight.TabIndex = 175
        '
        'lBOCurrentPath
        '
        Me.lBOCurrentPath.AutoSize = True
        Me.lBOCurrentPath.Location = New System.Drawing.Point(303, 18)
        Me.lBOCurrentPath.Name = "lBOCurrentPath"
        Me.lBOCurrentPath.Size = New System.Drawing.Size(77, 15)
        Me.lBOCurrentPath.TabIndex = 8
        Me.lBOCurrentPath.Text = "Current path:"
        '
        'tlvBOSource
        '
        Me.tlvBOSource.AllowColumnReorder = True
        Me.tlvBOSource.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlvBOSource.CheckBoxes = True
        Me.tlvBOSource.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chBOSName, Me.chBOSSize, Me.chBOSType, Me.chBOSModified, Me.chBOSCreated})
        Me.tlvBOSource.ContextMenuStrip = Me.cmsBOSource
        Me.tlvBOSource.FullRowSelect = True
        Me.tlvBOSource.GridLines = True
        Me.tlvBOSource.HideSelection = False
        Me.tlvBOSource.Location = New System.Drawing.Point(-1, 51)
        Me.tlvBOSource.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tlvBOSource.Name = "tlvBOSource"
        Me.tlvBOSource.ShowItemToolTips = True
        Me.tlvBOSource.Size = New System.Drawing.Size(315, 107)
        Me.tlvBOSource.SmallImageList = Me.ilBOSource
        Me.tlvBOSource.TabIndex = 9
        Me.tlvBOSource.UseCompatibleStateImageBehavior = False
        Me.tlvBOSource.View = System.Windows.Forms.View.Details
        '
        'chBOSName
        '
        Me.chBOSName.Name = "chBOSName"
        Me.chBOSName.Tag = "170"
        Me.chBOSName.Text = "Name"
        Me.chBOSName.Width = 170
        '
        'chBOSSize
        '
        Me.chBOSSize.Name = "chBOSSize"
        Me.chBOSSize.Tag = "60"
        Me.chBOSSize.Text = "Size"
        Me.chBOSSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chBOSType
        '
        Me.chBOSType.Name = "chBOSType"
        Me.chBOSType.Tag = "140"
        Me.chBOSType.Text = "Type"
        Me.chBOSType.Width = 140
        '
        'chBOSModified
        '
        Me.chBOSModified.Name = "chBOSModified"
        Me.chBOSModified.Tag = "133"
        Me.chBOSModified.Text = "Date Modified"
        Me.chBOSModified.Width = 130
        '
        'chBOSCreated
        '
        Me.chBOSCreated.Name = "chBOSCreated"
        Me.chBOSCreated.Tag = "133"
        Me.chBOSCreated.Text = "Date Created"
        Me.chBOSCreated.Width = 130
        '
        'cmsBOSource
        '
        Me.cmsBOSource.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsBOSource.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiBOUp, Me.tsmiBOAll, Me.tsmiBOInvert, Me.tsmiBOFind, Me.tsmiBOPath, Me.tsmiBORun, Me.tsmiBOPro})
        Me.cmsBOSource.Name = "cms"
        Me.cmsBOSource.Size = New System.Drawing.Size(220, 270)
        '
        'ilBOSource
        '
        Me.ilBOSource.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilBOSource.ImageSize = New System.Drawing.Size(16, 16)
        Me.ilBOSource.TransparentColor = System.Drawing.Color.Transparent
        '
        'tlvBOTarget
        '
        Me.tlvBOTarget.AllowColumnReorder = True
        Me.tlvBOTarget.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlvBOTarget.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chBOTFullPath})
        Me.tlvBOTarget.ContextMenuStrip = Me.cmsBOTarget
        Me.tlvBOTarget.FullRowSelect = True
        Me.tlvBOTarget.GridLines = True
        Me.tlvBOTarget.HideSelection = False
        Me.tlvBOTarget.Location = New System.Drawing.Point(-1, 51)
        Me.tlvBOTarget.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tlvBOTarget.Name = "tlvBOTarget"
        Me.tlvBOTarget.ShowItemToolTips = True
        Me.tlvBOTarget.Size = New System.Drawing.Size(518, 136)
        Me.tlvBOTarget.SmallImageList = Me.ilBOTarget
        Me.tlvBOTarget.TabIndex = 20
        Me.tlvBOTarget.UseCompatibleStateImageBehavior = False
        Me.tlvBOTarget.View = System.Windows.Forms.View.Details
        '
        'chBOTFullPath
        '
        Me.chBOTFullPath.Name = "chBOTFullPath"
        Me.chBOTFullPath.Tag = "170"
        Me.chBOTFullPath.Text = "Target: the resources to be operated"
        Me.chBOTFullPath.Width = 495
        '
        'cmsBOTarget
        '
        Me.cmsBOTarget.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsBOTarget.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiBOAdd, Me.tsmiBORemove, Me.tsmiBOCls, Me.ToolStripSeparator1, Me.tsmiBORB, Me.tsmiBODel, Me.tsmiBOCopy, Me.tsmiBOMove, Me.tsmiBORename, Me.tsmiBOOutput, Me.tsmiBOChgPro})
        Me.cmsBOTarget.Name = "cms"
        Me.cmsBOTarget.Size = New System.Drawing.Size(274, 390)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(270, 6)
        '
        'ilBOTarget
        '
        Me.ilBOTarget.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilBOTarget.ImageSize = New System.Drawing.Size(16, 16)
        Me.ilBOTarget.TransparentColor = System.Drawing.Color.Transparent
        '
        'pSR
        '
        Me.pSR.Controls.Add(Me.lSRGoPro)
        Me.pSR.Controls.Add(Me.bSROpenTarget)
        Me.pSR.Controls.Add(Me.bSRSelSource)
        Me.pSR.Controls.Add(Me.bSRSelTarget)
        Me.pSR.Controls.Add(Me.pSROverride)
        Me.pSR.Controls.Add(Me.pSRStatus)
        Me.pSR.Controls.Add(Me.bSRSync)
        Me.pSR.Controls.Add(Me.bSRSave)
        Me.pSR.Controls.Add(Me.rbSRSpec)
        Me.pSR.Controls.Add(Me.rbSRInterval)
        Me.pSR.Controls.Add(Me.rbSRChanged)
        Me.pSR.Controls.Add(Me.lbSRTimes)
        Me.pSR.Controls.Add(Me.lbSRSource)
        Me.pSR.Controls.Add(Me.bSRAddTime)
        Me.pSR.Controls.Add(Me.bSRAdd)
        Me.pSR.Controls.Add(Me.bSRRename)
        Me.pSR.Controls.Add(Me.bSRRemoveTimes)
        Me.pSR.Controls.Add(Me.bSRRemove)
        Me.pSR.Controls.Add(Me.tbSRTarget)
        Me.pSR.Controls.Add(Me.cbSRSettings)
        Me.pSR.Controls.Add(Me.nudSRInterval)
        Me.pSR.Controls.Add(Me.lSRSource)
        Me.pSR.Controls.Add(Me.lSRSetting)
        Me.pSR.Controls.Add(Me.lSROverride)
        Me.pSR.Controls.Add(Me.lSRStatus)
        Me.pSR.Controls.Add(Me.lSRMode)
        Me.pSR.Controls.Add(Me.lSRTarget)
        Me.pSR.Location = New System.Drawing.Point(0, 1000)
        Me.pSR.Name = "pSR"
        Me.pSR.Size = New System.Drawing.Size(766, 646)
        Me.pSR.TabIndex = 151
        Me.pSR.Tag = "778"
        Me.pSR.Visible = False
        '
        'pSROverride
        '
        Me.pSROverride.Controls.Add(Me.rbSRCopy)
        Me.pSROverride.Controls.Add(Me.rbSROverride)
        Me.pSROverride.Location = New System.Drawing.Point(106, 417)
        Me.pSROverride.Name = "pSROverride"
        Me.pSROverride.Size = New System.Drawing.Size(325, 19)
        Me.pSROverride.TabIndex = 21
        '
        'rbSRCopy
        '
        Me.rbSRCopy.AccessibleDescription = "gen_copy"
        Me.rbSRCopy.AutoSize = True
        Me.rbSRCopy.Enabled = False
        Me.rbSRCopy.Location = New System.Drawing.Point(89, 0)
        Me.rbSRCopy.Name = "rbSRCopy"
        Me.rbSRCopy.Size = New System.Drawing.Size(110, 19)
        Me.rbSRCopy.TabIndex = 23
        Me.rbSRCopy.Text = "Generate a copy"
        Me.rbSRCopy.UseVisualStyleBackColor = True
        '
        'rbSROverride
        '
        Me.rbSROverride.AccessibleDescription = "override2"
        Me.rbSROverride.AutoSize = True
        Me.rbSROverride.Checked = True
        Me.rbSROverride.Location = New System.Drawing.Point(0, 0)
        Me.rbSROverride.Name = "rbSROverride"
        Me.rbSROverride.Size = New System.Drawing.Size(80, 19)
        Me.rbSROverride.TabIndex = 22
        Me.rbSROverride.TabStop = True
        Me.rbSROverride.Text = "Override it"
        Me.rbSROverride.UseVisualStyleBackColor = True
        '
        'pSRStatus
        '
        Me.pSRStatus.Controls.Add(Me.rbSRDisabled)
        Me.pSRStatus.Controls.Add(Me.rbSREnabled)
        Me.pSRStatus.Location = New System.Drawing.Point(108, 445)
        Me.pSRStatus.Name = "pSRStatus"
        Me.pSRStatus.Size = New System.Drawing.Size(467, 19)
        Me.pSRStatus.TabIndex = 25
        '
        'rbSRDisabled
        '
        Me.rbSRDisabled.AccessibleDescription = "disabled"
        Me.rbSRDisabled.AutoSize = True
        Me.rbSRDisabled.Location = New System.Drawing.Point(76, 0)
        Me.rbSRDisabled.Name = "rbSRDisabled"
        Me.rbSRDisabled.Size = New System.Drawing.Size(70, 19)
        Me.rbSRDisabled.TabIndex = 27
        Me.rbSRDisabled.Text = "Disabled"
        Me.rbSRDisabled.UseVisualStyleBackColor = True
        '
        'rbSREnabled
        '
        Me.rbSREnabled.AccessibleDescription = "enabled"
        Me.rbSREnabled.AutoSize = True
        Me.rbSREnabled.Checked = True
        Me.rbSREnabled.Location = New System.Drawing.Point(0, 0)
        Me.rbSREnabled.Name = "rbSREnabled"
        Me.rbSREnabled.Size = New System.Drawing.Size(67, 19)
        Me.rbSREnabled.TabIndex = 26
        Me.rbSREnabled.TabStop = True
        Me.rbSREnabled.Text = "Enabled"
        Me.rbSREnabled.UseVisualStyleBackColor = True
        '
        'bSRSync
        '
        Me.bSRSync.AccessibleDescription = "sync_now"
        Me.bSRSync.AccessibleName = ""
        Me.bSRSync.AutoSize = True
        Me.bSRSync.FlatAppearance.BorderSize = 0
        Me.bSRSync.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bSRSync.ForeColor = System.Drawing.Color.White
        Me.bSRSync.Location = New System.Drawing.Point(555, 473)
        Me.bSRSync.Name = "bSRSync"
        Me.bSRSync.Size = New System.Drawing.Size(87, 27)
        Me.bSRSync.TabIndex = 29
        Me.bSRSync.Text = "Sync now"
        Me.bSRSync.UseVisualStyleBackColor = False
        '
        'bSRSave
        '
        Me.bSRSave.AccessibleDescription = "save_set"
        Me.bSRSave.AccessibleName = ""
        Me.bSRSave.AutoSize = True
        Me.bSRSave.FlatAppearance.BorderSize = 0
        Me.bSRSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bSRSave.ForeColor = System.Drawing.Color.White
        Me.bSRSave.Location = New System.Drawing.Point(403, 473)
        Me.bSRSave.Name = "bSRSave"
        Me.bSRSave.Size = New System.Drawing.Size(143, 27)
        Me.bSRSave.TabIndex = 28
        Me.bSRSave.Text = "Save current setting"
        Me.bSRSave.UseVisualStyleBackColor = False
        '
        'rbSRSpec
        '
        Me.rbSRSpec.AccessibleDescription = "spec2"
        Me.rbSRSpec.AutoSize = True
        Me.rbSRSpec.Location = New System.Drawing.Point(113, 241)
        Me.rbSRSpec.Name = "rbSRSpec"
        Me.rbSRSpec.Size = New System.Drawing.Size(66, 19)
        Me.rbSRSpec.TabIndex = 16
        Me.rbSRSpec.Text = "Specific"
        Me.rbSRSpec.UseVisualStyleBackColor = True
        '
        'rbSRInterval
        '
        Me.rbSRInterval.AccessibleDescription = "fixed_frequency_unit"
        Me.rbSRInterval.AutoSize = True
        Me.rbSRInterval.Location = New System.Drawing.Point(113, 208)
        Me.rbSRInterval.Name = "rbSRInterval"
        Me.rbSRInterval.Size = New System.Drawing.Size(146, 19)
        Me.rbSRInterval.TabIndex = 14
        Me.rbSRInterval.Text = "Fixed frequency (mins)"
        Me.rbSRInterval.UseVisualStyleBackColor = True
        '
        'rbSRChanged
        '
        Me.rbSRChanged.AccessibleDescription = "changed"
        Me.rbSRChanged.AutoSize = True
        Me.rbSRChanged.Checked = True
        Me.rbSRChanged.Location = New System.Drawing.Point(113, 178)
        Me.rbSRChanged.Name = "rbSRChanged"
        Me.rbSRChanged.Size = New System.Drawing.Size(102, 19)
        Me.rbSRChanged.TabIndex = 13
        Me.rbSRChanged.TabStop = True
        Me.rbSRChanged.Text = "Once changed"
        Me.rbSRChanged.UseVisualStyleBackColor = True
        '
        'lbSRTimes
        '
        Me.lbSRTimes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbSRTimes.FormattingEnabled = True
        Me.lbSRTimes.HorizontalScrollbar = True
        Me.lbSRTimes.ItemHeight = 15
        Me.lbSRTimes.Location = New System.Drawing.Point(110, 272)
        Me.lbSRTimes.Name = "lbSRTimes"
        Me.lbSRTimes.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lbSRTimes.Size = New System.Drawing.Size(532, 107)
        Me.lbSRTimes.TabIndex = 19
        '
        'lbSRSource
        '
        Me.lbSRSource.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbSRSource.FormattingEnabled = True
        Me.lbSRSource.HorizontalScrollbar = True
        Me.lbSRSource.ItemHeight = 15
        Me.lbSRSource.Location = New System.Drawing.Point(114, 43)
        Me.lbSRSource.Name = "lbSRSource"
        Me.lbSRSource.Size = New System.Drawing.Size(528, 92)
        Me.lbSRSource.TabIndex = 7
        '
        'tbSRTarget
        '
        Me.tbSRTarget.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbSRTarget.Location = New System.Drawing.Point(113, 145)
        Me.tbSRTarget.Name = "tbSRTarget"
        Me.tbSRTarget.Size = New System.Drawing.Size(268, 23)
        Me.tbSRTarget.TabIndex = 9
        '
        'cbSRSettings
        '
        Me.cbSRSettings.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSRSettings.FormattingEnabled = True
        Me.cbSRSettings.Location = New System.Drawing.Point(115, 10)
        Me.cbSRSettings.Name = "cbSRSettings"
        Me.cbSRSettings.Size = New System.Drawing.Size(222, 23)
        Me.cbSRSettings.TabIndex = 1
        '
        'nudSRInterval
        '
        Me.nudSRInterval.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudSRInterval.Location = New System.Drawing.Point(268, 206)
        Me.nudSRInterval.Maximum = New Decimal(New Integer() {720, 0, 0, 0})
        Me.nudSRInterval.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudSRInterval.Name = "nudSRInterval"
        Me.nudSRInterval.Size = New System.Drawing.Size(120, 23)
        Me.nudSRInterval.TabIndex = 15
        Me.nudSRInterval.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'lSRSource
        '
        Me.lSRSource.AccessibleDescription = "source1"
        Me.lSRSource.AutoSize = True
        Me.lSRSource.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lSRSource.Location = New System.Drawing.Point(48, 43)
        Me.lSRSource.Name = "lSRSource"
        Me.lSRSource.Size = New System.Drawing.Size(43, 15)
        Me.lSRSource.TabIndex = 5
        Me.lSRSource.Text = "Source"
        '
        'lSRSetting
        '
        Me.lSRSetting.AccessibleDescription = "setting"
        Me.lSRSetting.AutoSize = True
        Me.lSRSetting.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lSRSetting.Location = New System.Drawing.Point(45, 14)
        Me.lSRSetting.Name = "lSRSetting"
        Me.lSRSetting.Size = New System.Drawing.Size(44, 15)
        Me.lSRSetting.TabIndex = 0
        Me.lSRSetting.Text = "Setting"
        '
        'lSROverride
        '
        Me.lSROverride.AccessibleDescription = "res_exists"
        Me.lSROverride.AutoSize = True
        Me.lSROverride.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lSROverride.Location = New System.Drawing.Point(107, 393)
        Me.lSROverride.Name = "lSROverride"
        Me.lSROverride.Size = New System.Drawing.Size(327, 15)
        Me.lSROverride.TabIndex = 20
        Me.lSROverride.Text = "If the resource (name) already exists in the target place, then:"
        '
        'lSRStatus
        '
        Me.lSRStatus.AccessibleDescription = "status"
        Me.lSRStatus.AutoSize = True
        Me.lSRStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lSRStatus.Location = New System.Drawing.Point(53, 447)
        Me.lSRStatus.Name = "lSRStatus"
        Me.lSRStatus.Size = New System.Drawing.Size(39, 15)
        Me.lSRStatus.TabIndex = 24
        Me.lSRStatus.Text = "Status"
        '
        'lSRMode
        '
        Me.lSRMode.AccessibleDescription = "mode"
        Me.lSRMode.AutoSize = True
        Me.lSRMode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lSRMode.Location = New System.Drawing.Point(56, 178)
        Me.lSRMode.Name = "lSRMode"
        Me.lSRMode.Size = New System.Drawing.Size(38, 15)
        Me.lSRMode.TabIndex = 12
        Me.lSRMode.Text = "Mode"
        '
        'lSRTarget
        '
        Me.lSRTarget.AccessibleDescription = "target"
        Me.lSRTarget.AutoSize = True
        Me.lSRTarget.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lSRTarget.Location = New System.Drawing.Point(58, 149)
        Me.lSRTarget.Name = "lSRTarget"
        Me.lSRTarget.Size = New System.Drawing.Size(39, 15)
        Me.lSRTarget.TabIndex = 8
        Me.lSRTarget.Text = "Target"
        '
        'tPos
        '
        Me.tPos.Enabled = True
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
        Me.tsmiBuy.ForeColor = System.Drawing.Color.White
        Me.tsmiBuy.Name = "tsmiBuy"
        Me.tsmiBuy.Size = New System.Drawing.Size(233, 22)
        Me.tsmiBuy.Text = "Purchase higher license"
        '
        'tsmiInputKey
        '
        Me.tsmiInputKey.AccessibleDescription = "input_newkey"
        Me.tsmiInputKey.ForeColor = System.Drawing.Color.White
        Me.tsmiInputKey.Name = "tsmiInputKey"
        Me.tsmiInputKey.Size = New System.Drawing.Size(233, 22)
        Me.tsmiInputKey.Text = "Input new license key…"
        '
        'tsmiRetrieve
        '
        Me.tsmiRetrieve.AccessibleDescription = "retrieve_key"
        Me.tsmiRetrieve.ForeColor = System.Drawing.Color.White
        Me.tsmiRetrieve.Name = "tsmiRetrieve"
        Me.tsmiRetrieve.Size = New System.Drawing.Size(233, 22)
        Me.tsmiRetrieve.Text = "Get/retrieve your license (free)"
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
        Me.tsmiVFS.Text = "860"
        Me.tsmiVFS.Visible = False
        '
        'tsmiVCU
        '
        Me.tsmiVCU.Name = "tsmiVCU"
        Me.tsmiVCU.Size = New System.Drawing.Size(326, 22)
        Me.tsmiVCU.Text = "|sanet.st|sampleuser|"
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
        'tNews
        '
        Me.tNews.Enabled = True
        Me.tNews.Interval = 360000
        '
        'tBg
        '
        Me.tBg.Enabled = True
        Me.tBg.Interval = 1000
        '
        'cmsRADel
        '
        Me.cmsRADel.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsRADel.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRARes, Me.tsmiRASC})
        Me.cmsRADel.Name = "cms"
        Me.cmsRADel.Size = New System.Drawing.Size(154, 48)
        '
        'tsmiRARes
        '
        Me.tsmiRARes.AccessibleDescription = "tar_res"
        Me.tsmiRARes.Name = "tsmiRARes"
        Me.tsmiRARes.Size = New System.Drawing.Size(153, 22)
        Me.tsmiRARes.Text = "target resource"
        '
        'tsmiRASC
        '
        Me.tsmiRASC.AccessibleDescription = "shortcut"
        Me.tsmiRASC.Name = "tsmiRASC"
        Me.tsmiRASC.Size = New System.Drawing.Size(153, 22)
        Me.tsmiRASC.Text = "shortcut"
        '
        'cmsThemes
        '
        Me.cmsThemes.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsThemes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiBlue, Me.ToolStripSeparator4, Me.tsmiGray, Me.ToolStripSeparator8, Me.tsmiEggplant, Me.ToolStripSeparator9, Me.tsmi139Mail})
        Me.cmsThemes.Name = "cms"
        Me.cmsThemes.Size = New System.Drawing.Size(68, 126)
        Me.cmsThemes.Text = "THEMES"
        '
        'tsmiBlue
        '
        Me.tsmiBlue.AccessibleDescription = ""
        Me.tsmiBlue.AutoSize = False
        Me.tsmiBlue.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.tsmiBlue.Name = "tsmiBlue"
        Me.tsmiBlue.Size = New System.Drawing.Size(90, 26)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(64, 6)
        '
        'tsmiGray
        '
        Me.tsmiGray.AccessibleDescription = ""
        Me.tsmiGray.AutoSize = False
        Me.tsmiGray.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.tsmiGray.Name = "tsmiGray"
        Me.tsmiGray.Size = New System.Drawing.Size(90, 26)
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(64, 6)
        '
        'tsmiEggplant
        '
        Me.tsmiEggplant.AutoSize = False
        Me.tsmiEggplant.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.tsmiEggplant.Name = "tsmiEggplant"
        Me.tsmiEggplant.Size = New System.Drawing.Size(90, 26)
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(64, 6)
        '
        'tsmi139Mail
        '
        Me.tsmi139Mail.AutoSize = False
        Me.tsmi139Mail.BackColor = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.tsmi139Mail.Name = "tsmi139Mail"
        Me.tsmi139Mail.Size = New System.Drawing.Size(90, 26)
        '
        'pCL
        '
        Me.pCL.Controls.Add(Me.bCLRegRestore)
        Me.pCL.Controls.Add(Me.llCLExport)
        Me.pCL.Controls.Add(Me.llCLNone)
        Me.pCL.Controls.Add(Me.llCLAll)
        Me.pCL.Controls.Add(Me.llCLPro)
        Me.pCL.Controls.Add(Me.llCLRecom)
        Me.pCL.Controls.Add(Me.llCLOpenLoc)
        Me.pCL.Controls.Add(Me.bCLClean)
        Me.pCL.Controls.Add(Me.scCL)
        Me.pCL.Controls.Add(Me.rbCLPrv)
        Me.pCL.Controls.Add(Me.rbCLSys)
        Me.pCL.Controls.Add(Me.rbCLReg)
        Me.pCL.Controls.Add(Me.lCLSum)
        Me.pCL.Controls.Add(Me.lCLDescProg)
        Me.pCL.Controls.Add(Me.bCLScan)
        Me.pCL.Controls.Add(Me.pCLProgress)
        Me.pCL.Location = New System.Drawing.Point(110, 1000)
        Me.pCL.Name = "pCL"
        Me.pCL.Size = New System.Drawing.Size(808, 646)
        Me.pCL.TabIndex = 5000
        Me.pCL.Tag = "1024"
        '
        'bCLRegRestore
        '
        Me.bCLRegRestore.AccessibleDescription = "restore_s2"
        Me.bCLRegRestore.AccessibleName = "restore_reg_tip"
        Me.bCLRegRestore.AutoSize = True
        Me.bCLRegRestore.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.bCLRegRestore.FlatAppearance.BorderSize = 0
        Me.bCLRegRestore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bCLRegRestore.ForeColor = System.Drawing.Color.White
        Me.bCLRegRestore.Location = New System.Drawing.Point(376, 310)
        Me.bCLRegRestore.Name = "bCLRegRestore"
        Me.bCLRegRestore.Size = New System.Drawing.Size(57, 27)
        Me.bCLRegRestore.TabIndex = 8006
        Me.bCLRegRestore.Tag = ""
        Me.bCLRegRestore.Text = "R&estore"
        Me.bCLRegRestore.UseVisualStyleBackColor = False
        '
        'llCLExport
        '
        Me.llCLExport.AccessibleDescription = "export_file"
        Me.llCLExport.AutoSize = True
        Me.llCLExport.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llCLExport.Location = New System.Drawing.Point(347, 610)
        Me.llCLExport.Name = "llCLExport"
        Me.llCLExport.Size = New System.Drawing.Size(83, 15)
        Me.llCLExport.TabIndex = 5011
        Me.llCLExport.TabStop = True
        Me.llCLExport.Text = "Export to file..."
        '
        'llCLNone
        '
        Me.llCLNone.AccessibleDescription = "uncheck_all"
        Me.llCLNone.AutoSize = True
        Me.llCLNone.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llCLNone.Location = New System.Drawing.Point(297, 573)
        Me.llCLNone.Name = "llCLNone"
        Me.llCLNone.Size = New System.Drawing.Size(68, 15)
        Me.llCLNone.TabIndex = 5008
        Me.llCLNone.TabStop = True
        Me.llCLNone.Text = "Uncheck all"
        '
        'llCLAll
        '
        Me.llCLAll.AccessibleDescription = "check_all1"
        Me.llCLAll.AutoSize = True
        Me.llCLAll.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llCLAll.Location = New System.Drawing.Point(650, 579)
        Me.llCLAll.Name = "llCLAll"
        Me.llCLAll.Size = New System.Drawing.Size(55, 15)
        Me.llCLAll.TabIndex = 5007
        Me.llCLAll.TabStop = True
        Me.llCLAll.Text = "Check all"
        '
        'llCLPro
        '
        Me.llCLPro.AccessibleDescription = "pro"
        Me.llCLPro.AutoSize = True
        Me.llCLPro.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llCLPro.Location = New System.Drawing.Point(555, 610)
        Me.llCLPro.Name = "llCLPro"
        Me.llCLPro.Size = New System.Drawing.Size(60, 15)
        Me.llCLPro.TabIndex = 5010
        Me.llCLPro.TabStop = True
        Me.llCLPro.Text = "Properties"
        '
        'llCLRecom
        '
        Me.llCLRecom.AccessibleDescription = "recom"
        Me.llCLRecom.AutoSize = True
        Me.llCLRecom.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llCLRecom.Location = New System.Drawing.Point(504, 579)
        Me.llCLRecom.Name = "llCLRecom"
        Me.llCLRecom.Size = New System.Drawing.Size(88, 15)
        Me.llCLRecom.TabIndex = 5006
        Me.llCLRecom.TabStop = True
        Me.llCLRecom.Text = "Recommended"
        '
        'llCLOpenLoc
        '
        Me.llCLOpenLoc.AccessibleDescription = "open_location"
        Me.llCLOpenLoc.AutoSize = True
        Me.llCLOpenLoc.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llCLOpenLoc.Location = New System.Drawing.Point(406, 585)
        Me.llCLOpenLoc.Name = "llCLOpenLoc"
        Me.llCLOpenLoc.Size = New System.Drawing.Size(82, 15)
        Me.llCLOpenLoc.TabIndex = 5009
        Me.llCLOpenLoc.TabStop = True
        Me.llCLOpenLoc.Text = "Open location"
        '
        'bCLClean
        '
        Me.bCLClean.AccessibleDescription = "fix"
        Me.bCLClean.AccessibleName = ""
        Me.bCLClean.AutoSize = True
        Me.bCLClean.FlatAppearance.BorderSize = 0
        Me.bCLClean.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bCLClean.ForeColor = System.Drawing.Color.White
        Me.bCLClean.Location = New System.Drawing.Point(99, 573)
        Me.bCLClean.Name = "bCLClean"
        Me.bCLClean.Size = New System.Drawing.Size(84, 27)
        Me.bCLClean.TabIndex = 5005
        Me.bCLClean.Tag = ""
        Me.bCLClean.Text = "Clean"
        Me.bCLClean.UseVisualStyleBackColor = False
        '
        'scCL
        '
        Me.scCL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.scCL.Location = New System.Drawing.Point(-1, 51)
        Me.scCL.Name = "scCL"
        '
        'scCL.Panel1
        '
        Me.scCL.Panel1.Controls.Add(Me.tvCLReg)
        Me.scCL.Panel1.Controls.Add(Me.tvCLSys)
        Me.scCL.Panel1.Controls.Add(Me.ttvCLPrv)
        Me.scCL.Panel1MinSize = 270
        '
        'scCL.Panel2
        '
        Me.scCL.Panel2.Controls.Add(Me.tlvCLReg)
        Me.scCL.Panel2.Controls.Add(Me.tlvCLPrv)
        Me.scCL.Panel2.Controls.Add(Me.tlvCLSys)
        Me.scCL.Size = New System.Drawing.Size(1172, 500)
        Me.scCL.SplitterDistance = 270
        Me.scCL.TabIndex = 194
        '
        'tvCLReg
        '
        Me.tvCLReg.AccessibleDescription = ""
        Me.tvCLReg.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.tvCLReg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tvCLReg.CheckBoxes = True
        Me.tvCLReg.ContextMenuStrip = Me.cmsCLOPLeft
        Me.tvCLReg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvCLReg.HideSelection = False
        Me.tvCLReg.ItemHeight = 20
        Me.tvCLReg.Location = New System.Drawing.Point(0, 0)
        Me.tvCLReg.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tvCLReg.Name = "tvCLReg"
        Me.tvCLReg.ShowLines = False
        Me.tvCLReg.ShowNodeToolTips = True
        Me.tvCLReg.ShowRootLines = False
        Me.tvCLReg.Size = New System.Drawing.Size(268, 498)
        Me.tvCLReg.TabIndex = 5012
        '
        'cmsCLOPLeft
        '
        Me.cmsCLOPLeft.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsCLOPLeft.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCLOPScan, Me.ToolStripSeparator10, Me.tsmiCLOPRecom, Me.tsmiCLOPAll, Me.tsmiCLOPNone})
        Me.cmsCLOPLeft.Name = "cms"
        Me.cmsCLOPLeft.Size = New System.Drawing.Size(165, 98)
        '
        'tsmiCLOPScan
        '
        Me.tsmiCLOPScan.AccessibleDescription = "scan"
        Me.tsmiCLOPScan.ForeColor = System.Drawing.Color.White
        Me.tsmiCLOPScan.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiCLOPScan.Name = "tsmiCLOPScan"
        Me.tsmiCLOPScan.ShortcutKeyDisplayString = ""
        Me.tsmiCLOPScan.Size = New System.Drawing.Size(164, 22)
        Me.tsmiCLOPScan.Text = "Scan"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(161, 6)
        '
        'tsmiCLOPRecom
        '
        Me.tsmiCLOPRecom.AccessibleDescription = "recom"
        Me.tsmiCLOPRecom.ForeColor = System.Drawing.Color.White
        Me.tsmiCLOPRecom.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiCLOPRecom.Name = "tsmiCLOPRecom"
        Me.tsmiCLOPRecom.ShortcutKeyDisplayString = ""
        Me.tsmiCLOPRecom.Size = New System.Drawing.Size(164, 22)
        Me.tsmiCLOPRecom.Text = "Check all"
        '
        'tsmiCLOPAll
        '
        Me.tsmiCLOPAll.AccessibleDescription = "check_all1"
        Me.tsmiCLOPAll.ForeColor = System.Drawing.Color.White
        Me.tsmiCLOPAll.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiCLOPAll.Name = "tsmiCLOPAll"
        Me.tsmiCLOPAll.ShortcutKeyDisplayString = ""
        Me.tsmiCLOPAll.Size = New System.Drawing.Size(164, 22)
        Me.tsmiCLOPAll.Text = "Invert checks"
        '
        'tsmiCLOPNone
        '
        Me.tsmiCLOPNone.AccessibleDescription = "uncheck_all"
        Me.tsmiCLOPNone.ForeColor = System.Drawing.Color.White
        Me.tsmiCLOPNone.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiCLOPNone.Name = "tsmiCLOPNone"
        Me.tsmiCLOPNone.ShortcutKeyDisplayString = ""
        Me.tsmiCLOPNone.Size = New System.Drawing.Size(164, 22)
        Me.tsmiCLOPNone.Text = "Check by finding"
        '
        'tvCLSys
        '
        Me.tvCLSys.AccessibleDescription = ""
        Me.tvCLSys.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.tvCLSys.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tvCLSys.CheckBoxes = True
        Me.tvCLSys.ContextMenuStrip = Me.cmsCLOPLeft
        Me.tvCLSys.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvCLSys.HideSelection = False
        Me.tvCLSys.ItemHeight = 20
        Me.tvCLSys.Location = New System.Drawing.Point(0, 0)
        Me.tvCLSys.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tvCLSys.Name = "tvCLSys"
        Me.tvCLSys.ShowLines = False
        Me.tvCLSys.ShowNodeToolTips = True
        Me.tvCLSys.ShowRootLines = False
        Me.tvCLSys.Size = New System.Drawing.Size(268, 498)
        Me.tvCLSys.TabIndex = 5014
        '
        'ttvCLPrv
        '
        Me.ttvCLPrv.AccessibleDescription = ""
        Me.ttvCLPrv.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ttvCLPrv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ttvCLPrv.ContextMenuStrip = Me.cmsCLOPLeft
        Me.ttvCLPrv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ttvCLPrv.HideSelection = False
        Me.ttvCLPrv.ImageIndex = 0
        Me.ttvCLPrv.ImageList = Me.ilCLPrv
        Me.ttvCLPrv.ItemHeight = 21
        Me.ttvCLPrv.Location = New System.Drawing.Point(0, 0)
        Me.ttvCLPrv.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ttvCLPrv.Name = "ttvCLPrv"
        Me.ttvCLPrv.SelectedImageIndex = 0
        Me.ttvCLPrv.Size = New System.Drawing.Size(268, 498)
        Me.ttvCLPrv.TabIndex = 5016
        '
        'ilCLPrv
        '
        Me.ilCLPrv.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilCLPrv.ImageSize = New System.Drawing.Size(20, 16)
        Me.ilCLPrv.TransparentColor = System.Drawing.Color.Transparent
        '
        'tlvCLReg
        '
        Me.tlvCLReg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tlvCLReg.CheckBoxes = True
        Me.tlvCLReg.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chCLRegType, Me.chCLRegIssue, Me.chCLRegLoc})
        Me.tlvCLReg.ContextMenuStrip = Me.cmsCLRight
        Me.tlvCLReg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlvCLReg.FullRowSelect = True
        Me.tlvCLReg.GridLines = True
        Me.tlvCLReg.HideSelection = False
        Me.tlvCLReg.Location = New System.Drawing.Point(0, 0)
        Me.tlvCLReg.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tlvCLReg.Name = "tlvCLReg"
        Me.tlvCLReg.ShowItemToolTips = True
        Me.tlvCLReg.Size = New System.Drawing.Size(896, 498)
        Me.tlvCLReg.SmallImageList = Me.ilBOSource
        Me.tlvCLReg.TabIndex = 5013
        Me.tlvCLReg.UseCompatibleStateImageBehavior = False
        Me.tlvCLReg.View = System.Windows.Forms.View.Details
        '
        'chCLRegType
        '
        Me.chCLRegType.Name = "chCLRegType"
        Me.chCLRegType.Tag = ""
        Me.chCLRegType.Text = "Type"
        Me.chCLRegType.Width = 185
        '
        'chCLRegIssue
        '
        Me.chCLRegIssue.Name = "chCLRegIssue"
        Me.chCLRegIssue.Tag = ""
        Me.chCLRegIssue.Text = "Issue"
        Me.chCLRegIssue.Width = 275
        '
        'chCLRegLoc
        '
        Me.chCLRegLoc.Name = "chCLRegLoc"
        Me.chCLRegLoc.Tag = ""
        Me.chCLRegLoc.Text = "Location"
        Me.chCLRegLoc.Width = 140
        '
        'cmsCLRight
        '
        Me.cmsCLRight.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsCLRight.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCLClean, Me.tsmiCLRegRestore, Me.ToolStripSeparator11, Me.tsmiCLOpenLoc, Me.tsmiCLPro, Me.tsmiCLExport})
        Me.cmsCLRight.Name = "cms"
        Me.cmsCLRight.Size = New System.Drawing.Size(151, 120)
        '
        'tsmiCLClean
        '
        Me.tsmiCLClean.AccessibleDescription = "fix"
        Me.tsmiCLClean.ForeColor = System.Drawing.Color.Black
        Me.tsmiCLClean.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiCLClean.Name = "tsmiCLClean"
        Me.tsmiCLClean.ShortcutKeyDisplayString = ""
        Me.tsmiCLClean.Size = New System.Drawing.Size(150, 22)
        Me.tsmiCLClean.Text = "Fix/Clean"
        '
        'tsmiCLRegRestore
        '
        Me.tsmiCLRegRestore.AccessibleDescription = "restore_s2"
        Me.tsmiCLRegRestore.ForeColor = System.Drawing.Color.Black
        Me.tsmiCLRegRestore.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiCLRegRestore.Name = "tsmiCLRegRestore"
        Me.tsmiCLRegRestore.ShortcutKeyDisplayString = ""
        Me.tsmiCLRegRestore.Size = New System.Drawing.Size(150, 22)
        Me.tsmiCLRegRestore.Text = "Restore"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(147, 6)
    End Sub

End Class
