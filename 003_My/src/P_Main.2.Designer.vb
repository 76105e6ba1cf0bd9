Partial Class P_Main
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.pBottom.Location = New System.Drawing.Point(109, 605)
        Me.pBottom.Name = "pBottom"
        Me.pBottom.Size = New System.Drawing.Size(10000, 50)
        Me.pBottom.TabIndex = 149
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
        'cmsLangs
        '
        Me.cmsLangs.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsLangs.Name = "cms"
        Me.cmsLangs.Size = New System.Drawing.Size(61, 4)
        '
        'pOPT
        '
        Me.pOPT.Controls.Add(Me.pOPTAM)
        Me.pOPT.Controls.Add(Me.pOPTFS)
        Me.pOPT.Controls.Add(Me.lOptSplitter)
        Me.pOPT.Controls.Add(Me.pOPTButtons)
        Me.pOPT.Controls.Add(Me.pOPTP)
        Me.pOPT.Controls.Add(Me.pOPTD2F)
        Me.pOPT.Location = New System.Drawing.Point(110, 1000)
        Me.pOPT.Name = "pOPT"
        Me.pOPT.Size = New System.Drawing.Size(1061, 648)
        Me.pOPT.TabIndex = 162
        Me.pOPT.Tag = "950"
        Me.pOPT.Visible = False
        '
        'pOPTAM
        '
        Me.pOPTAM.Controls.Add(Me.cbOPTAMEnable)
        Me.pOPTAM.Controls.Add(Me.bAMSave)
        Me.pOPTAM.Controls.Add(Me.bAMReset)
        Me.pOPTAM.Controls.Add(Me.pOPTAMTypes)
        Me.pOPTAM.Controls.Add(Me.lOPTAMTypes)
        Me.pOPTAM.Controls.Add(Me.lOPTAMActions)
        Me.pOPTAM.Controls.Add(Me.pOPTAMActions)
        Me.pOPTAM.Controls.Add(Me.lOPTAMMR)
        Me.pOPTAM.Controls.Add(Me.pOPTAMMR)
        Me.pOPTAM.Location = New System.Drawing.Point(115, 1000)
        Me.pOPTAM.Name = "pOPTAM"
        Me.pOPTAM.Size = New System.Drawing.Size(808, 509)
        Me.pOPTAM.TabIndex = 519
        '
        'cbOPTAMEnable
        '
        Me.cbOPTAMEnable.AccessibleDescription = "enable_moni"
        Me.cbOPTAMEnable.AutoSize = True
        Me.cbOPTAMEnable.Checked = True
        Me.cbOPTAMEnable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbOPTAMEnable.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cbOPTAMEnable.Location = New System.Drawing.Point(9, 286)
        Me.cbOPTAMEnable.Name = "cbOPTAMEnable"
        Me.cbOPTAMEnable.Size = New System.Drawing.Size(157, 25)
        Me.cbOPTAMEnable.TabIndex = 22
        Me.cbOPTAMEnable.Text = "Enable monitoring"
        Me.cbOPTAMEnable.UseVisualStyleBackColor = True
        '
        'bAMSave
        '
        Me.bAMSave.AccessibleDescription = "save_s"
        Me.bAMSave.FlatAppearance.BorderSize = 0
        Me.bAMSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bAMSave.ForeColor = System.Drawing.Color.White
        Me.bAMSave.Location = New System.Drawing.Point(151, 285)
        Me.bAMSave.Name = "bAMSave"
        Me.bAMSave.Size = New System.Drawing.Size(117, 27)
        Me.bAMSave.TabIndex = 23
        Me.bAMSave.Text = "Save"
        Me.bAMSave.UseVisualStyleBackColor = False
        '
        'bAMReset
        '
        Me.bAMReset.AccessibleDescription = "reset4"
        Me.bAMReset.AutoSize = True
        Me.bAMReset.FlatAppearance.BorderSize = 0
        Me.bAMReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bAMReset.ForeColor = System.Drawing.Color.White
        Me.bAMReset.Location = New System.Drawing.Point(277, 285)
        Me.bAMReset.Name = "bAMReset"
        Me.bAMReset.Size = New System.Drawing.Size(123, 29)
        Me.bAMReset.TabIndex = 24
        Me.bAMReset.Text = "Reset without save"
        Me.bAMReset.UseVisualStyleBackColor = False
        '
        'pOPTAMTypes
        '
        Me.pOPTAMTypes.BackColor = System.Drawing.Color.White
        Me.pOPTAMTypes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pOPTAMTypes.Controls.Add(Me.lExcludeTypes)
        Me.pOPTAMTypes.Controls.Add(Me.tbAMExcludeTypes)
        Me.pOPTAMTypes.Controls.Add(Me.tbAMOnlyTypes)
        Me.pOPTAMTypes.Controls.Add(Me.rbAMOnlyTypes)
        Me.pOPTAMTypes.Controls.Add(Me.rbAMAllTypes)
        Me.pOPTAMTypes.Location = New System.Drawing.Point(342, 121)
        Me.pOPTAMTypes.Name = "pOPTAMTypes"
        Me.pOPTAMTypes.Size = New System.Drawing.Size(202, 155)
        Me.pOPTAMTypes.TabIndex = 16
        '
        'lExcludeTypes
        '
        Me.lExcludeTypes.AccessibleDescription = "not_ext"
        Me.lExcludeTypes.AutoSize = True
        Me.lExcludeTypes.Location = New System.Drawing.Point(9, 97)
        Me.lExcludeTypes.Name = "lExcludeTypes"
        Me.lExcludeTypes.Size = New System.Drawing.Size(141, 15)
        Me.lExcludeTypes.TabIndex = 20
        Me.lExcludeTypes.Text = "Anyway, do NOT monitor"
        '
        'rbAMOnlyTypes
        '
        Me.rbAMOnlyTypes.AccessibleDescription = "only_ext"
        Me.rbAMOnlyTypes.AutoSize = True
        Me.rbAMOnlyTypes.Location = New System.Drawing.Point(9, 37)
        Me.rbAMOnlyTypes.Name = "rbAMOnlyTypes"
        Me.rbAMOnlyTypes.Size = New System.Drawing.Size(96, 19)
        Me.rbAMOnlyTypes.TabIndex = 18
        Me.rbAMOnlyTypes.Text = "Only monitor"
        Me.rbAMOnlyTypes.UseVisualStyleBackColor = True
        '
        'rbAMAllTypes
        '
        Me.rbAMAllTypes.AccessibleDescription = "all_types"
        Me.rbAMAllTypes.AutoSize = True
        Me.rbAMAllTypes.Checked = True
        Me.rbAMAllTypes.Location = New System.Drawing.Point(9, 9)
        Me.rbAMAllTypes.Name = "rbAMAllTypes"
        Me.rbAMAllTypes.Size = New System.Drawing.Size(70, 19)
        Me.rbAMAllTypes.TabIndex = 17
        Me.rbAMAllTypes.TabStop = True
        Me.rbAMAllTypes.Text = "All &types"
        Me.rbAMAllTypes.UseVisualStyleBackColor = True
        '
        'lOPTAMTypes
        '
        Me.lOPTAMTypes.AccessibleDescription = "moni_types"
        Me.lOPTAMTypes.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lOPTAMTypes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lOPTAMTypes.Location = New System.Drawing.Point(342, 93)
        Me.lOPTAMTypes.Name = "lOPTAMTypes"
        Me.lOPTAMTypes.Size = New System.Drawing.Size(202, 28)
        Me.lOPTAMTypes.TabIndex = 15
        Me.lOPTAMTypes.Text = "Monitored type(s)"
        Me.lOPTAMTypes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lOPTAMActions
        '
        Me.lOPTAMActions.AccessibleDescription = "moni_actions"
        Me.lOPTAMActions.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lOPTAMActions.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lOPTAMActions.Location = New System.Drawing.Point(342, 0)
        Me.lOPTAMActions.Name = "lOPTAMActions"
        Me.lOPTAMActions.Size = New System.Drawing.Size(202, 28)
        Me.lOPTAMActions.TabIndex = 9
        Me.lOPTAMActions.Text = "Monitored action(s)"
        Me.lOPTAMActions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pOPTAMActions
        '
        Me.pOPTAMActions.BackColor = System.Drawing.Color.White
        Me.pOPTAMActions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pOPTAMActions.Controls.Add(Me.cbAMModified)
        Me.pOPTAMActions.Controls.Add(Me.cbAMDeleted)
        Me.pOPTAMActions.Controls.Add(Me.cbAMRenamed)
        Me.pOPTAMActions.Controls.Add(Me.cbAMCreated)
        Me.pOPTAMActions.Location = New System.Drawing.Point(342, 28)
        Me.pOPTAMActions.Name = "pOPTAMActions"
        Me.pOPTAMActions.Size = New System.Drawing.Size(202, 65)
        Me.pOPTAMActions.TabIndex = 10
        '
        'cbAMModified
        '
        Me.cbAMModified.AccessibleDescription = "modified"
        Me.cbAMModified.AutoSize = True
        Me.cbAMModified.Checked = True
        Me.cbAMModified.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbAMModified.Location = New System.Drawing.Point(85, 37)
        Me.cbAMModified.Name = "cbAMModified"
        Me.cbAMModified.Size = New System.Drawing.Size(74, 19)
        Me.cbAMModified.TabIndex = 14
        Me.cbAMModified.Text = "Modified"
        Me.cbAMModified.UseVisualStyleBackColor = True
        '
        'cbAMDeleted
        '
        Me.cbAMDeleted.AccessibleDescription = "deleted"
        Me.cbAMDeleted.AutoSize = True
        Me.cbAMDeleted.Checked = True
        Me.cbAMDeleted.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbAMDeleted.Location = New System.Drawing.Point(85, 9)
        Me.cbAMDeleted.Name = "cbAMDeleted"
        Me.cbAMDeleted.Size = New System.Drawing.Size(66, 19)
        Me.cbAMDeleted.TabIndex = 12
        Me.cbAMDeleted.Text = "Deleted"
        Me.cbAMDeleted.UseVisualStyleBackColor = True
        '
        'cbAMRenamed
        '
        Me.cbAMRenamed.AccessibleDescription = "renamed"
        Me.cbAMRenamed.AutoSize = True
        Me.cbAMRenamed.Checked = True
        Me.cbAMRenamed.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbAMRenamed.Location = New System.Drawing.Point(9, 37)
        Me.cbAMRenamed.Name = "cbAMRenamed"
        Me.cbAMRenamed.Size = New System.Drawing.Size(76, 19)
        Me.cbAMRenamed.TabIndex = 13
        Me.cbAMRenamed.Text = "Renamed"
        Me.cbAMRenamed.UseVisualStyleBackColor = True
        '
        'cbAMCreated
        '
        Me.cbAMCreated.AccessibleDescription = "created"
        Me.cbAMCreated.AutoSize = True
        Me.cbAMCreated.Checked = True
        Me.cbAMCreated.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbAMCreated.Location = New System.Drawing.Point(9, 9)
        Me.cbAMCreated.Name = "cbAMCreated"
        Me.cbAMCreated.Size = New System.Drawing.Size(67, 19)
        Me.cbAMCreated.TabIndex = 11
        Me.cbAMCreated.Text = "Created"
        Me.cbAMCreated.UseVisualStyleBackColor = True
        '
        'lOPTAMMR
        '
        Me.lOPTAMMR.AccessibleDescription = "moni_res"
        Me.lOPTAMMR.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lOPTAMMR.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lOPTAMMR.Location = New System.Drawing.Point(9, 0)
        Me.lOPTAMMR.Name = "lOPTAMMR"
        Me.lOPTAMMR.Size = New System.Drawing.Size(334, 28)
        Me.lOPTAMMR.TabIndex = 0
        Me.lOPTAMMR.Text = "Monitored resources"
        Me.lOPTAMMR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pOPTAMMR
        '
        Me.pOPTAMMR.BackColor = System.Drawing.Color.White
        Me.pOPTAMMR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pOPTAMMR.Controls.Add(Me.lOPTAMGoPro)
        Me.pOPTAMMR.Controls.Add(Me.bAMSelExcludeRes)
        Me.pOPTAMMR.Controls.Add(Me.bAMSelNeedRes)
        Me.pOPTAMMR.Controls.Add(Me.lbAMExcludeRes)
        Me.pOPTAMMR.Controls.Add(Me.lOPTAMExclude)
        Me.pOPTAMMR.Controls.Add(Me.lbAMNeedRes)
        Me.pOPTAMMR.Controls.Add(Me.rbAMOnlyRes)
        Me.pOPTAMMR.Controls.Add(Me.rbAMAllRes)
        Me.pOPTAMMR.Location = New System.Drawing.Point(9, 28)
        Me.pOPTAMMR.Name = "pOPTAMMR"
        Me.pOPTAMMR.Size = New System.Drawing.Size(324, 248)
        Me.pOPTAMMR.TabIndex = 1
        '
        'lbAMExcludeRes
        '
        Me.lbAMExcludeRes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbAMExcludeRes.Enabled = False
        Me.lbAMExcludeRes.FormattingEnabled = True
        Me.lbAMExcludeRes.HorizontalScrollbar = True
        Me.lbAMExcludeRes.ItemHeight = 15
        Me.lbAMExcludeRes.Location = New System.Drawing.Point(9, 160)
        Me.lbAMExcludeRes.Name = "lbAMExcludeRes"
        Me.lbAMExcludeRes.Size = New System.Drawing.Size(304, 77)
        Me.lbAMExcludeRes.TabIndex = 8
        '
        'lOPTAMExclude
        '
        Me.lOPTAMExclude.AccessibleDescription = "not_monitor"
        Me.lOPTAMExclude.AutoSize = True
        Me.lOPTAMExclude.Enabled = False
        Me.lOPTAMExclude.Location = New System.Drawing.Point(9, 136)
        Me.lOPTAMExclude.Name = "lOPTAMExclude"
        Me.lOPTAMExclude.Size = New System.Drawing.Size(222, 15)
        Me.lOPTAMExclude.TabIndex = 6
        Me.lOPTAMExclude.Text = "Anyway, exclude the following resources"
        '
        'lbAMNeedRes
        '
        Me.lbAMNeedRes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbAMNeedRes.FormattingEnabled = True
        Me.lbAMNeedRes.HorizontalScrollbar = True
        Me.lbAMNeedRes.ItemHeight = 15
        Me.lbAMNeedRes.Location = New System.Drawing.Point(9, 65)
        Me.lbAMNeedRes.Name = "lbAMNeedRes"
        Me.lbAMNeedRes.Size = New System.Drawing.Size(304, 62)
        Me.lbAMNeedRes.TabIndex = 5
        '
        'rbAMOnlyRes
        '
        Me.rbAMOnlyRes.AccessibleDescription = "only_monitor"
        Me.rbAMOnlyRes.AutoSize = True
        Me.rbAMOnlyRes.Location = New System.Drawing.Point(9, 37)
        Me.rbAMOnlyRes.Name = "rbAMOnlyRes"
        Me.rbAMOnlyRes.Size = New System.Drawing.Size(176, 19)
        Me.rbAMOnlyRes.TabIndex = 3
        Me.rbAMOnlyRes.Text = "&Only the following resources"
        Me.rbAMOnlyRes.UseVisualStyleBackColor = True
        '
        'rbAMAllRes
        '
        Me.rbAMAllRes.AccessibleDescription = "all_res"
        Me.rbAMAllRes.AutoSize = True
        Me.rbAMAllRes.Checked = True
        Me.rbAMAllRes.Location = New System.Drawing.Point(9, 9)
        Me.rbAMAllRes.Name = "rbAMAllRes"
        Me.rbAMAllRes.Size = New System.Drawing.Size(95, 19)
        Me.rbAMAllRes.TabIndex = 2
        Me.rbAMAllRes.TabStop = True
        Me.rbAMAllRes.Text = "&All resources."
        Me.rbAMAllRes.UseVisualStyleBackColor = True
        '
        'pOPTFS
        '
        Me.pOPTFS.Controls.Add(Me.bFSSave)
        Me.pOPTFS.Controls.Add(Me.bFSReset)
        Me.pOPTFS.Controls.Add(Me.cbFSNet)
        Me.pOPTFS.Controls.Add(Me.cbFSCD)
        Me.pOPTFS.Controls.Add(Me.lOPTFSDS)
        Me.pOPTFS.Controls.Add(Me.cbFSSeparator)
        Me.pOPTFS.Location = New System.Drawing.Point(157, 1000)
        Me.pOPTFS.Name = "pOPTFS"
        Me.pOPTFS.Size = New System.Drawing.Size(526, 384)
        Me.pOPTFS.TabIndex = 518
        '
        'bFSSave
        '
        Me.bFSSave.AccessibleDescription = "save_s"
        Me.bFSSave.FlatAppearance.BorderSize = 0
        Me.bFSSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bFSSave.ForeColor = System.Drawing.Color.White
        Me.bFSSave.Location = New System.Drawing.Point(375, 9)
        Me.bFSSave.Name = "bFSSave"
        Me.bFSSave.Size = New System.Drawing.Size(117, 27)
        Me.bFSSave.TabIndex = 4
        Me.bFSSave.Text = "Save"
        Me.bFSSave.UseVisualStyleBackColor = False
        '
        'bFSReset
        '
        Me.bFSReset.AccessibleDescription = "reset4"
        Me.bFSReset.AutoSize = True
        Me.bFSReset.FlatAppearance.BorderSize = 0
        Me.bFSReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bFSReset.ForeColor = System.Drawing.Color.White
        Me.bFSReset.Location = New System.Drawing.Point(375, 45)
        Me.bFSReset.Name = "bFSReset"
        Me.bFSReset.Size = New System.Drawing.Size(123, 27)
        Me.bFSReset.TabIndex = 5
        Me.bFSReset.Text = "Reset without save"
        Me.bFSReset.UseVisualStyleBackColor = False
        '
        'cbFSNet
        '
        Me.cbFSNet.AccessibleDescription = "show_net"
        Me.cbFSNet.AutoSize = True
        Me.cbFSNet.Location = New System.Drawing.Point(154, 41)
        Me.cbFSNet.Name = "cbFSNet"
        Me.cbFSNet.Size = New System.Drawing.Size(146, 19)
        Me.cbFSNet.TabIndex = 3
        Me.cbFSNet.Text = "Show Network Drive(s)"
        Me.cbFSNet.UseVisualStyleBackColor = True
        '
        'cbFSCD
        '
        Me.cbFSCD.AccessibleDescription = "show_cd"
        Me.cbFSCD.AutoSize = True
        Me.cbFSCD.Location = New System.Drawing.Point(9, 41)
        Me.cbFSCD.Name = "cbFSCD"
        Me.cbFSCD.Size = New System.Drawing.Size(117, 19)
        Me.cbFSCD.TabIndex = 2
        Me.cbFSCD.Text = "Show CD Drive(s)"
        Me.cbFSCD.UseVisualStyleBackColor = True
        '
        'lOPTFSDS
        '
        Me.lOPTFSDS.AccessibleDescription = "data_split"
        Me.lOPTFSDS.AutoSize = True
        Me.lOPTFSDS.Location = New System.Drawing.Point(9, 13)
        Me.lOPTFSDS.Name = "lOPTFSDS"
        Me.lOPTFSDS.Size = New System.Drawing.Size(83, 15)
        Me.lOPTFSDS.TabIndex = 0
        Me.lOPTFSDS.Text = "&Data separator"
        '
        'cbFSSeparator
        '
        Me.cbFSSeparator.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFSSeparator.FormattingEnabled = True
        Me.cbFSSeparator.Items.AddRange(New Object() {"~", "!", "@", "#", "$", "%", "^", "*", "&", "<", ">", "|", "\", "/", ":", ",", "-", "_", "=", "+"})
        Me.cbFSSeparator.Location = New System.Drawing.Point(85, 9)
        Me.cbFSSeparator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbFSSeparator.Name = "cbFSSeparator"
        Me.cbFSSeparator.Size = New System.Drawing.Size(269, 23)
        Me.cbFSSeparator.TabIndex = 1
        '
        'lOptSplitter
        '
        Me.lOptSplitter.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.lOptSplitter.Location = New System.Drawing.Point(128, -2)
        Me.lOptSplitter.Name = "lOptSplitter"
        Me.lOptSplitter.Size = New System.Drawing.Size(1, 10000)
        Me.lOptSplitter.TabIndex = 516
        '
        'pOPTButtons
        '
        Me.pOPTButtons.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.pOPTButtons.Controls.Add(Me.bOPTP)
        Me.pOPTButtons.Controls.Add(Me.bOPTAM)
        Me.pOPTButtons.Controls.Add(Me.bOPTFS)
        Me.pOPTButtons.Controls.Add(Me.bOPTD2F)
        Me.pOPTButtons.Location = New System.Drawing.Point(-1, -1)
        Me.pOPTButtons.Name = "pOPTButtons"
        Me.pOPTButtons.Size = New System.Drawing.Size(130, 10000)
        Me.pOPTButtons.TabIndex = 0
        '
        'bOPTP
        '
        Me.bOPTP.AccessibleDescription = "general"
        Me.bOPTP.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.bOPTP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bOPTP.Location = New System.Drawing.Point(0, 0)
        Me.bOPTP.Name = "bOPTP"
        Me.bOPTP.Size = New System.Drawing.Size(130, 36)
        Me.bOPTP.TabIndex = 0
        Me.bOPTP.Text = "General   >"
        Me.bOPTP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bOPTP.UseVisualStyleBackColor = False
        '
        'bOPTAM
        '
        Me.bOPTAM.AccessibleDescription = "activity"
        Me.bOPTAM.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.bOPTAM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bOPTAM.Location = New System.Drawing.Point(0, 105)
        Me.bOPTAM.Name = "bOPTAM"
        Me.bOPTAM.Size = New System.Drawing.Size(130, 36)
        Me.bOPTAM.TabIndex = 3
        Me.bOPTAM.Text = "Activity   >"
        Me.bOPTAM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bOPTAM.UseVisualStyleBackColor = False
        '
        'bOPTFS
        '
        Me.bOPTFS.AccessibleDescription = "sizes"
        Me.bOPTFS.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.bOPTFS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bOPTFS.Location = New System.Drawing.Point(0, 70)
        Me.bOPTFS.Name = "bOPTFS"
        Me.bOPTFS.Size = New System.Drawing.Size(130, 36)
        Me.bOPTFS.TabIndex = 2
        Me.bOPTFS.Text = "Sizes   >"
        Me.bOPTFS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bOPTFS.UseVisualStyleBackColor = False
        '
        'bOPTD2F
        '
        Me.bOPTD2F.AccessibleDescription = "dups"
        Me.bOPTD2F.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.bOPTD2F.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bOPTD2F.Location = New System.Drawing.Point(0, 35)
        Me.bOPTD2F.Name = "bOPTD2F"
        Me.bOPTD2F.Size = New System.Drawing.Size(130, 36)
        Me.bOPTD2F.TabIndex = 1
        Me.bOPTD2F.Text = "Duplicates   >"
        Me.bOPTD2F.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bOPTD2F.UseVisualStyleBackColor = False
        '
        'pOPTP
        '
        Me.pOPTP.Controls.Add(Me.llStop)
        Me.pOPTP.Controls.Add(Me.llPlay)
        Me.pOPTP.Controls.Add(Me.llSelSound)
        Me.pOPTP.Controls.Add(Me.cbPlaySound)
        Me.pOPTP.Controls.Add(Me.tbSound)
        Me.pOPTP.Controls.Add(Me.p)
        Me.pOPTP.Controls.Add(Me.lOPTPStartModule)
        Me.pOPTP.Controls.Add(Me.bOPTPSave)
        Me.pOPTP.Controls.Add(Me.bOPTPReset)
        Me.pOPTP.Controls.Add(Me.cbOPTPAutoRun)
        Me.pOPTP.Controls.Add(Me.rbOPTPTray)
        Me.pOPTP.Controls.Add(Me.rbOPTPNormal)
        Me.pOPTP.Controls.Add(Me.lOPTPStart)
        Me.pOPTP.Location = New System.Drawing.Point(130, 1000)
        Me.pOPTP.Name = "pOPTP"
        Me.pOPTP.Size = New System.Drawing.Size(562, 334)
        Me.pOPTP.TabIndex = 24
        '
        'llStop
        '
        Me.llStop.AccessibleDescription = "stop"
        Me.llStop.AutoSize = True
        Me.llStop.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llStop.Location = New System.Drawing.Point(461, 149)
        Me.llStop.Name = "llStop"
        Me.llStop.Size = New System.Drawing.Size(31, 15)
        Me.llStop.TabIndex = 17
        Me.llStop.TabStop = True
        Me.llStop.Text = "Stop"
        '
        'llPlay
        '
        Me.llPlay.AccessibleDescription = "play"
        Me.llPlay.AutoSize = True
        Me.llPlay.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llPlay.Location = New System.Drawing.Point(417, 149)
        Me.llPlay.Name = "llPlay"
        Me.llPlay.Size = New System.Drawing.Size(29, 15)
        Me.llPlay.TabIndex = 16
        Me.llPlay.TabStop = True
        Me.llPlay.Text = "Play"
        '
        'llSelSound
        '
        Me.llSelSound.AccessibleDescription = "sel"
        Me.llSelSound.AutoSize = True
        Me.llSelSound.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llSelSound.Location = New System.Drawing.Point(359, 149)
        Me.llSelSound.Name = "llSelSound"
        Me.llSelSound.Size = New System.Drawing.Size(38, 15)
        Me.llSelSound.TabIndex = 15
        Me.llSelSound.TabStop = True
        Me.llSelSound.Text = "Select"
        '
        'cbPlaySound
        '
        Me.cbPlaySound.AccessibleDescription = "play_sound_we"
        Me.cbPlaySound.AutoSize = True
        Me.cbPlaySound.Checked = True
        Me.cbPlaySound.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbPlaySound.Location = New System.Drawing.Point(9, 117)
        Me.cbPlaySound.Name = "cbPlaySound"
        Me.cbPlaySound.Size = New System.Drawing.Size(238, 19)
        Me.cbPlaySound.TabIndex = 13
        Me.cbPlaySound.Text = "Play the following sound after scanning:"
        Me.cbPlaySound.UseVisualStyleBackColor = True
        '
        'tbSound
        '
        Me.tbSound.BackColor = System.Drawing.Color.White
        Me.tbSound.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbSound.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.tbSound.Location = New System.Drawing.Point(9, 145)
        Me.tbSound.Name = "tbSound"
        Me.tbSound.ReadOnly = True
        Me.tbSound.Size = New System.Drawing.Size(324, 23)
        Me.tbSound.TabIndex = 14
        '
        'p
        '
        Me.p.Controls.Add(Me.rbOPTPOP)
        Me.p.Controls.Add(Me.rbOPTPClean)
        Me.p.Controls.Add(Me.rbOPTPDups)
        Me.p.Controls.Add(Me.rbOPTPSizes)
        Me.p.Controls.Add(Me.rbOPTPRecent)
        Me.p.Controls.Add(Me.rbOPTPActivity)
        Me.p.Controls.Add(Me.rbOPTPBatch)
        Me.p.Controls.Add(Me.rbOPTPSync)
        Me.p.Location = New System.Drawing.Point(9, 89)
        Me.p.Name = "p"
        Me.p.Size = New System.Drawing.Size(1000, 19)
        Me.p.TabIndex = 5
        '
        'rbOPTPOP
        '
        Me.rbOPTPOP.AccessibleDescription = "optimize"
        Me.rbOPTPOP.AutoSize = True
        Me.rbOPTPOP.Location = New System.Drawing.Point(64, 0)
        Me.rbOPTPOP.Name = "rbOPTPOP"
        Me.rbOPTPOP.Size = New System.Drawing.Size(73, 19)
        Me.rbOPTPOP.TabIndex = 13
        Me.rbOPTPOP.Text = "Optimize"
        Me.rbOPTPOP.UseVisualStyleBackColor = True
        '
        'rbOPTPClean
        '
        Me.rbOPTPClean.AccessibleDescription = "clean_c"
        Me.rbOPTPClean.AutoSize = True
        Me.rbOPTPClean.Checked = True
        Me.rbOPTPClean.Location = New System.Drawing.Point(0, 0)
        Me.rbOPTPClean.Name = "rbOPTPClean"
        Me.rbOPTPClean.Size = New System.Drawing.Size(55, 19)
        Me.rbOPTPClean.TabIndex = 6
        Me.rbOPTPClean.TabStop = True
        Me.rbOPTPClean.Text = "Clean"
        Me.rbOPTPClean.UseVisualStyleBackColor = True
        '
        'rbOPTPDups
        '
        Me.rbOPTPDups.AccessibleDescription = "dups"
        Me.rbOPTPDups.AutoSize = True
        Me.rbOPTPDups.Location = New System.Drawing.Point(163, 0)
        Me.rbOPTPDups.Name = "rbOPTPDups"
        Me.rbOPTPDups.Size = New System.Drawing.Size(80, 19)
        Me.rbOPTPDups.TabIndex = 7
        Me.rbOPTPDups.Text = "Duplicates"
        Me.rbOPTPDups.UseVisualStyleBackColor = True
        '
        'rbOPTPSizes
        '
        Me.rbOPTPSizes.AccessibleDescription = "sizes"
        Me.rbOPTPSizes.AutoSize = True
        Me.rbOPTPSizes.Location = New System.Drawing.Point(249, 0)
        Me.rbOPTPSizes.Name = "rbOPTPSizes"
        Me.rbOPTPSizes.Size = New System.Drawing.Size(50, 19)
        Me.rbOPTPSizes.TabIndex = 8
        Me.rbOPTPSizes.Text = "Sizes"
        Me.rbOPTPSizes.UseVisualStyleBackColor = True
        '
        'rbOPTPRecent
        '
        Me.rbOPTPRecent.AccessibleDescription = "recent"
        Me.rbOPTPRecent.AutoSize = True
        Me.rbOPTPRecent.Location = New System.Drawing.Point(306, 0)
        Me.rbOPTPRecent.Name = "rbOPTPRecent"
        Me.rbOPTPRecent.Size = New System.Drawing.Size(61, 19)
        Me.rbOPTPRecent.TabIndex = 9
        Me.rbOPTPRecent.Text = "Recent"
        Me.rbOPTPRecent.UseVisualStyleBackColor = True
        '
        'rbOPTPActivity
        '
        Me.rbOPTPActivity.AccessibleDescription = "activity"
        Me.rbOPTPActivity.AutoSize = True
        Me.rbOPTPActivity.Location = New System.Drawing.Point(378, 0)
        Me.rbOPTPActivity.Name = "rbOPTPActivity"
        Me.rbOPTPActivity.Size = New System.Drawing.Size(65, 19)
        Me.rbOPTPActivity.TabIndex = 10
        Me.rbOPTPActivity.Text = "Activity"
        Me.rbOPTPActivity.UseVisualStyleBackColor = True
        '
        'rbOPTPBatch
        '
        Me.rbOPTPBatch.AccessibleDescription = "batch"
        Me.rbOPTPBatch.AutoSize = True
        Me.rbOPTPBatch.Location = New System.Drawing.Point(452, 0)
        Me.rbOPTPBatch.Name = "rbOPTPBatch"
        Me.rbOPTPBatch.Size = New System.Drawing.Size(55, 19)
        Me.rbOPTPBatch.TabIndex = 11
        Me.rbOPTPBatch.Text = "Batch"
        Me.rbOPTPBatch.UseVisualStyleBackColor = True
        '
        'rbOPTPSync
        '
        Me.rbOPTPSync.AccessibleDescription = "sync"
        Me.rbOPTPSync.AutoSize = True
        Me.rbOPTPSync.Location = New System.Drawing.Point(509, 0)
        Me.rbOPTPSync.Name = "rbOPTPSync"
        Me.rbOPTPSync.Size = New System.Drawing.Size(50, 19)
        Me.rbOPTPSync.TabIndex = 12
        Me.rbOPTPSync.Text = "Sync"
        Me.rbOPTPSync.UseVisualStyleBackColor = True
        '
        'lOPTPStartModule
        '
        Me.lOPTPStartModule.AccessibleDescription = "auto_switch"
        Me.lOPTPStartModule.AutoSize = True
        Me.lOPTPStartModule.Location = New System.Drawing.Point(9, 65)
        Me.lOPTPStartModule.Name = "lOPTPStartModule"
        Me.lOPTPStartModule.Size = New System.Drawing.Size(318, 15)
        Me.lOPTPStartModule.TabIndex = 4
        Me.lOPTPStartModule.Text = "Automatically switch to the following module after started:"
        '
        'bOPTPSave
        '
        Me.bOPTPSave.AccessibleDescription = "save_s"
        Me.bOPTPSave.FlatAppearance.BorderSize = 0
        Me.bOPTPSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bOPTPSave.ForeColor = System.Drawing.Color.White
        Me.bOPTPSave.Location = New System.Drawing.Point(396, 9)
        Me.bOPTPSave.Name = "bOPTPSave"
        Me.bOPTPSave.Size = New System.Drawing.Size(117, 27)
        Me.bOPTPSave.TabIndex = 18
        Me.bOPTPSave.Text = "Save"
        Me.bOPTPSave.UseVisualStyleBackColor = False
        '
        'bOPTPReset
        '
        Me.bOPTPReset.AccessibleDescription = "reset4"
        Me.bOPTPReset.AutoSize = True
        Me.bOPTPReset.FlatAppearance.BorderSize = 0
        Me.bOPTPReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bOPTPReset.ForeColor = System.Drawing.Color.White
        Me.bOPTPReset.Location = New System.Drawing.Point(396, 45)
        Me.bOPTPReset.Name = "bOPTPReset"
        Me.bOPTPReset.Size = New System.Drawing.Size(123, 27)
        Me.bOPTPReset.TabIndex = 19
        Me.bOPTPReset.Text = "Reset without save"
        Me.bOPTPReset.UseVisualStyleBackColor = False
        '
        'cbOPTPAutoRun
        '
        Me.cbOPTPAutoRun.AccessibleDescription = "auto_run"
        Me.cbOPTPAutoRun.AutoSize = True
        Me.cbOPTPAutoRun.Location = New System.Drawing.Point(9, 9)
        Me.cbOPTPAutoRun.Name = "cbOPTPAutoRun"
        Me.cbOPTPAutoRun.Size = New System.Drawing.Size(143, 19)
        Me.cbOPTPAutoRun.TabIndex = 0
        Me.cbOPTPAutoRun.Text = "R&un it when PC boots."
        Me.cbOPTPAutoRun.UseVisualStyleBackColor = True
        '
        'rbOPTPTray
        '
        Me.rbOPTPTray.AccessibleDescription = "sys_tra"
        Me.rbOPTPTray.AutoSize = True
        Me.rbOPTPTray.Location = New System.Drawing.Point(213, 37)
        Me.rbOPTPTray.Name = "rbOPTPTray"
        Me.rbOPTPTray.Size = New System.Drawing.Size(86, 19)
        Me.rbOPTPTray.TabIndex = 3
        Me.rbOPTPTray.Text = "System &tray"
        Me.rbOPTPTray.UseVisualStyleBackColor = True
        '
        'rbOPTPNormal
        '
        Me.rbOPTPNormal.AccessibleDescription = "normal"
        Me.rbOPTPNormal.AutoSize = True
        Me.rbOPTPNormal.Checked = True
        Me.rbOPTPNormal.Location = New System.Drawing.Point(111, 37)
        Me.rbOPTPNormal.Name = "rbOPTPNormal"
        Me.rbOPTPNormal.Size = New System.Drawing.Size(65, 19)
        Me.rbOPTPNormal.TabIndex = 2
        Me.rbOPTPNormal.TabStop = True
        Me.rbOPTPNormal.Text = "&Normal"
        Me.rbOPTPNormal.UseVisualStyleBackColor = True
        '
        'lOPTPStart
        '
        Me.lOPTPStart.AccessibleDescription = "sta_pos"
        Me.lOPTPStart.AutoSize = True
        Me.lOPTPStart.Location = New System.Drawing.Point(9, 39)
        Me.lOPTPStart.Name = "lOPTPStart"
        Me.lOPTPStart.Size = New System.Drawing.Size(91, 15)
        Me.lOPTPStart.TabIndex = 1
        Me.lOPTPStart.Text = "Startup position"
        '
        'pOPTD2F
        '
        Me.pOPTD2F.Controls.Add(Me.lOPTD2FSplitter0)
        Me.pOPTD2F.Controls.Add(Me.llOPTD2FCls)
        Me.pOPTD2F.Controls.Add(Me.llOPTD2FDel)
        Me.pOPTD2F.Controls.Add(Me.llOPTD2FAdd)
        Me.pOPTD2F.Controls.Add(Me.bOPTD2FReset)
        Me.pOPTD2F.Controls.Add(Me.bOPTD2FSave)
        Me.pOPTD2F.Controls.Add(Me.lbOPTD2FExclude)
        Me.pOPTD2F.Controls.Add(Me.lOPTD2FSplitter1)
        Me.pOPTD2F.Controls.Add(Me.pPath)
        Me.pOPTD2F.Controls.Add(Me.cbEmpty)
        Me.pOPTD2F.Controls.Add(Me.pName)
        Me.pOPTD2F.Controls.Add(Me.lOPTD2FSplitter2)
        Me.pOPTD2F.Controls.Add(Me.lSmart4)
        Me.pOPTD2F.Controls.Add(Me.rbFC)
        Me.pOPTD2F.Controls.Add(Me.pCreated)
        Me.pOPTD2F.Controls.Add(Me.rbSC)
        Me.pOPTD2F.Controls.Add(Me.lSmart3)
        Me.pOPTD2F.Controls.Add(Me.nudSize)
        Me.pOPTD2F.Controls.Add(Me.lMB)
        Me.pOPTD2F.Controls.Add(Me.lSize)
        Me.pOPTD2F.Controls.Add(Me.lSmart2)
        Me.pOPTD2F.Controls.Add(Me.cbSys)
        Me.pOPTD2F.Controls.Add(Me.lSmart1)
        Me.pOPTD2F.Controls.Add(Me.cbSub)
        Me.pOPTD2F.Controls.Add(Me.cbSmart)
        Me.pOPTD2F.Controls.Add(Me.cbHidden)
        Me.pOPTD2F.Controls.Add(Me.lOPTD2FExclude)
        Me.pOPTD2F.Controls.Add(Me.l2)
        Me.pOPTD2F.Location = New System.Drawing.Point(150, 0)
        Me.pOPTD2F.Name = "pOPTD2F"
        Me.pOPTD2F.Size = New System.Drawing.Size(594, 626)
        Me.pOPTD2F.TabIndex = 517
        '
        'lOPTD2FSplitter0
        '
        Me.lOPTD2FSplitter0.BackColor = System.Drawing.Color.Gray
        Me.lOPTD2FSplitter0.Location = New System.Drawing.Point(-4703, 173)
        Me.lOPTD2FSplitter0.Name = "lOPTD2FSplitter0"
        Me.lOPTD2FSplitter0.Size = New System.Drawing.Size(10000, 1)
        Me.lOPTD2FSplitter0.TabIndex = 539
        '
        'llOPTD2FCls
        '
        Me.llOPTD2FCls.AccessibleDescription = "clear1"
        Me.llOPTD2FCls.AutoSize = True
        Me.llOPTD2FCls.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llOPTD2FCls.Location = New System.Drawing.Point(448, 444)
        Me.llOPTD2FCls.Name = "llOPTD2FCls"
        Me.llOPTD2FCls.Size = New System.Drawing.Size(34, 15)
        Me.llOPTD2FCls.TabIndex = 33
        Me.llOPTD2FCls.TabStop = True
        Me.llOPTD2FCls.Text = "Clear"
        '
        'llOPTD2FDel
        '
        Me.llOPTD2FDel.AccessibleDescription = "del"
        Me.llOPTD2FDel.AutoSize = True
        Me.llOPTD2FDel.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llOPTD2FDel.Location = New System.Drawing.Point(429, 420)
        Me.llOPTD2FDel.Name = "llOPTD2FDel"
        Me.llOPTD2FDel.Size = New System.Drawing.Size(40, 15)
        Me.llOPTD2FDel.TabIndex = 32
        Me.llOPTD2FDel.TabStop = True
        Me.llOPTD2FDel.Text = "Delete"
        '
        'llOPTD2FAdd
        '
        Me.llOPTD2FAdd.AccessibleDescription = "add2"
        Me.llOPTD2FAdd.AutoSize = True
        Me.llOPTD2FAdd.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llOPTD2FAdd.Location = New System.Drawing.Point(421, 396)
        Me.llOPTD2FAdd.Name = "llOPTD2FAdd"
        Me.llOPTD2FAdd.Size = New System.Drawing.Size(38, 15)
        Me.llOPTD2FAdd.TabIndex = 31
        Me.llOPTD2FAdd.TabStop = True
        Me.llOPTD2FAdd.Text = "Add..."
        '
        'bOPTD2FReset
        '
        Me.bOPTD2FReset.AccessibleDescription = "reset4"
        Me.bOPTD2FReset.AutoSize = True
        Me.bOPTD2FReset.FlatAppearance.BorderSize = 0
        Me.bOPTD2FReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bOPTD2FReset.ForeColor = System.Drawing.Color.White
        Me.bOPTD2FReset.Location = New System.Drawing.Point(419, 45)
        Me.bOPTD2FReset.Name = "bOPTD2FReset"
        Me.bOPTD2FReset.Size = New System.Drawing.Size(123, 27)
        Me.bOPTD2FReset.TabIndex = 35
        Me.bOPTD2FReset.Text = "Reset without save"
        Me.bOPTD2FReset.UseVisualStyleBackColor = False
        '
        'bOPTD2FSave
        '
        Me.bOPTD2FSave.AccessibleDescription = "save_s"
        Me.bOPTD2FSave.FlatAppearance.BorderSize = 0
        Me.bOPTD2FSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bOPTD2FSave.ForeColor = System.Drawing.Color.White
        Me.bOPTD2FSave.Location = New System.Drawing.Point(419, 9)
        Me.bOPTD2FSave.Name = "bOPTD2FSave"
        Me.bOPTD2FSave.Size = New System.Drawing.Size(117, 27)
        Me.bOPTD2FSave.TabIndex = 34
        Me.bOPTD2FSave.Text = "Save"
        Me.bOPTD2FSave.UseVisualStyleBackColor = False
        '
        'lbOPTD2FExclude
        '
        Me.lbOPTD2FExclude.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbOPTD2FExclude.FormattingEnabled = True
        Me.lbOPTD2FExclude.HorizontalScrollbar = True
        Me.lbOPTD2FExclude.ItemHeight = 15
        Me.lbOPTD2FExclude.Location = New System.Drawing.Point(9, 396)
        Me.lbOPTD2FExclude.Name = "lbOPTD2FExclude"
        Me.lbOPTD2FExclude.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lbOPTD2FExclude.Size = New System.Drawing.Size(373, 107)
        Me.lbOPTD2FExclude.TabIndex = 30
        '
        'lOPTD2FSplitter1
        '
        Me.lOPTD2FSplitter1.BackColor = System.Drawing.Color.Gray
        Me.lOPTD2FSplitter1.Location = New System.Drawing.Point(-105, 243)
        Me.lOPTD2FSplitter1.Name = "lOPTD2FSplitter1"
        Me.lOPTD2FSplitter1.Size = New System.Drawing.Size(10000, 1)
        Me.lOPTD2FSplitter1.TabIndex = 537
        '
        'pPath
        '
        Me.pPath.Controls.Add(Me.rbShort)
        Me.pPath.Controls.Add(Me.rbLong)
        Me.pPath.Location = New System.Drawing.Point(170, 89)
        Me.pPath.Name = "pPath"
        Me.pPath.Size = New System.Drawing.Size(531, 19)
        Me.pPath.TabIndex = 7
        '
        'rbShort
        '
        Me.rbShort.AccessibleDescription = "shortest"
        Me.rbShort.AutoSize = True
        Me.rbShort.Checked = True
        Me.rbShort.Location = New System.Drawing.Point(0, 0)
        Me.rbShort.Name = "rbShort"
        Me.rbShort.Size = New System.Drawing.Size(68, 19)
        Me.rbShort.TabIndex = 8
        Me.rbShort.TabStop = True
        Me.rbShort.Text = "Sh&ortest"
        Me.rbShort.UseVisualStyleBackColor = True
        '
        'rbLong
        '
        Me.rbLong.AccessibleDescription = "longest"
        Me.rbLong.AutoSize = True
        Me.rbLong.Location = New System.Drawing.Point(77, 0)
        Me.rbLong.Name = "rbLong"
        Me.rbLong.Size = New System.Drawing.Size(67, 19)
        Me.rbLong.TabIndex = 9
        Me.rbLong.Text = "&Longest"
        Me.rbLong.UseVisualStyleBackColor = True
        '
        'cbEmpty
        '
        Me.cbEmpty.AccessibleDescription = "keep_empty"
        Me.cbEmpty.AutoSize = True
        Me.cbEmpty.Checked = True
        Me.cbEmpty.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbEmpty.Location = New System.Drawing.Point(9, 145)
        Me.cbEmpty.Name = "cbEmpty"
        Me.cbEmpty.Size = New System.Drawing.Size(193, 19)
        Me.cbEmpty.TabIndex = 14
        Me.cbEmpty.Text = "&Keep all empty files and folders."
        Me.cbEmpty.UseVisualStyleBackColor = True
        '
        'pName
        '
        Me.pName.Controls.Add(Me.rbLongN)
        Me.pName.Controls.Add(Me.rbShortN)
        Me.pName.Location = New System.Drawing.Point(213, 117)
        Me.pName.Name = "pName"
        Me.pName.Size = New System.Drawing.Size(393, 19)
        Me.pName.TabIndex = 11
        '
        'rbLongN
        '
        Me.rbLongN.AccessibleDescription = "longest1"
        Me.rbLongN.AutoSize = True
        Me.rbLongN.Location = New System.Drawing.Point(77, 0)
        Me.rbLongN.Name = "rbLongN"
        Me.rbLongN.Size = New System.Drawing.Size(67, 19)
        Me.rbLongN.TabIndex = 13
        Me.rbLongN.Text = "Lo&ngest"
        Me.rbLongN.UseVisualStyleBackColor = True
        '
        'rbShortN
        '
        Me.rbShortN.AccessibleDescription = "shortest1"
        Me.rbShortN.AutoSize = True
        Me.rbShortN.Checked = True
        Me.rbShortN.Location = New System.Drawing.Point(0, 0)
        Me.rbShortN.Name = "rbShortN"
        Me.rbShortN.Size = New System.Drawing.Size(68, 19)
        Me.rbShortN.TabIndex = 12
        Me.rbShortN.TabStop = True
        Me.rbShortN.Text = "Sho&rtest"
        Me.rbShortN.UseVisualStyleBackColor = True
        '
        'lOPTD2FSplitter2
        '
        Me.lOPTD2FSplitter2.BackColor = System.Drawing.Color.Gray
        Me.lOPTD2FSplitter2.Location = New System.Drawing.Point(-105, 338)
        Me.lOPTD2FSplitter2.Name = "lOPTD2FSplitter2"
        Me.lOPTD2FSplitter2.Size = New System.Drawing.Size(10000, 1)
        Me.lOPTD2FSplitter2.TabIndex = 522
        '
        'lSmart4
        '
        Me.lSmart4.AccessibleDescription = "still_same"
        Me.lSmart4.AutoSize = True
        Me.lSmart4.Location = New System.Drawing.Point(9, 119)
        Me.lSmart4.Name = "lSmart4"
        Me.lSmart4.Size = New System.Drawing.Size(195, 15)
        Me.lSmart4.TabIndex = 10
        Me.lSmart4.Text = "If still same, then compare filename"
        '
        'rbFC
        '
        Me.rbFC.AccessibleDescription = "full_comp"
        Me.rbFC.AutoSize = True
        Me.rbFC.Location = New System.Drawing.Point(159, 215)
        Me.rbFC.Name = "rbFC"
        Me.rbFC.Size = New System.Drawing.Size(110, 19)
        Me.rbFC.TabIndex = 19
        Me.rbFC.Text = "F&ull comparison"
        Me.rbFC.UseVisualStyleBackColor = True
        '
        'pCreated
        '
        Me.pCreated.Controls.Add(Me.rbLate)
        Me.pCreated.Controls.Add(Me.rbEarly)
        Me.pCreated.Location = New System.Drawing.Point(91, 61)
        Me.pCreated.Name = "pCreated"
        Me.pCreated.Size = New System.Drawing.Size(629, 19)
        Me.pCreated.TabIndex = 3
        '
        'rbLate
        '
        Me.rbLate.AccessibleDescription = "latest"
        Me.rbLate.AutoSize = True
        Me.rbLate.Checked = True
        Me.rbLate.Location = New System.Drawing.Point(71, 0)
        Me.rbLate.Name = "rbLate"
        Me.rbLate.Size = New System.Drawing.Size(56, 19)
        Me.rbLate.TabIndex = 5
        Me.rbLate.TabStop = True
        Me.rbLate.Text = "La&test"
        Me.rbLate.UseVisualStyleBackColor = True
        '
        'rbEarly
        '
        Me.rbEarly.AccessibleDescription = "earliest"
        Me.rbEarly.AutoSize = True
        Me.rbEarly.Location = New System.Drawing.Point(0, 0)
        Me.rbEarly.Name = "rbEarly"
        Me.rbEarly.Size = New System.Drawing.Size(62, 19)
        Me.rbEarly.TabIndex = 4
        Me.rbEarly.Text = "&Earliest"
        Me.rbEarly.UseVisualStyleBackColor = True
        '
        'rbSC
        '
        Me.rbSC.AccessibleDescription = "samp_comp"
        Me.rbSC.AutoSize = True
        Me.rbSC.Checked = True
        Me.rbSC.Location = New System.Drawing.Point(9, 215)
        Me.rbSC.Name = "rbSC"
        Me.rbSC.Size = New System.Drawing.Size(141, 19)
        Me.rbSC.TabIndex = 18
        Me.rbSC.TabStop = True
        Me.rbSC.Text = "S&ampling comparison"
        Me.rbSC.UseVisualStyleBackColor = True
        '
        'lSmart3
        '
        Me.lSmart3.AccessibleDescription = "crea_date"
        Me.lSmart3.AutoSize = True
        Me.lSmart3.Location = New System.Drawing.Point(9, 63)
        Me.lSmart3.Name = "lSmart3"
        Me.lSmart3.Size = New System.Drawing.Size(73, 15)
        Me.lSmart3.TabIndex = 2
        Me.lSmart3.Text = "Date created"
        '
        'nudSize
        '
        Me.nudSize.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudSize.Increment = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nudSize.Location = New System.Drawing.Point(206, 183)
        Me.nudSize.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.nudSize.Minimum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.nudSize.Name = "nudSize"
        Me.nudSize.Size = New System.Drawing.Size(46, 23)
        Me.nudSize.TabIndex = 16
        Me.nudSize.Value = New Decimal(New Integer() {16, 0, 0, 0})
        '
        'lMB
        '
        Me.lMB.AutoSize = True
        Me.lMB.Location = New System.Drawing.Point(261, 187)
        Me.lMB.Name = "lMB"
        Me.lMB.Size = New System.Drawing.Size(25, 15)
        Me.lMB.TabIndex = 17
        Me.lMB.Text = "MB"
        '
        'lSize
        '
        Me.lSize.AccessibleDescription = "for_big"
        Me.lSize.AutoSize = True
        Me.lSize.Location = New System.Drawing.Point(9, 187)
        Me.lSize.Name = "lSize"
        Me.lSize.Size = New System.Drawing.Size(188, 15)
        Me.lSize.TabIndex = 15
        Me.lSize.Text = "&For the big files that reach this size"
        '
        'lSmart2
        '
        Me.lSmart2.AccessibleDescription = "same_path"
        Me.lSmart2.AccessibleName = ""
        Me.lSmart2.AutoSize = True
        Me.lSmart2.Location = New System.Drawing.Point(9, 91)
        Me.lSmart2.Name = "lSmart2"
        Me.lSmart2.Size = New System.Drawing.Size(152, 15)
        Me.lSmart2.TabIndex = 6
        Me.lSmart2.Text = "If same, then compare path"
        '
        'cbSys
        '
        Me.cbSys.AccessibleDescription = "no_sys"
        Me.cbSys.AutoSize = True
        Me.cbSys.Checked = True
        Me.cbSys.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSys.Location = New System.Drawing.Point(9, 282)
        Me.cbSys.Name = "cbSys"
        Me.cbSys.Size = New System.Drawing.Size(228, 19)
        Me.cbSys.TabIndex = 26
        Me.cbSys.Text = "Anyway, do NOT scan the &system files."
        Me.cbSys.UseVisualStyleBackColor = True
        '
        'lSmart1
        '
        Me.lSmart1.AccessibleDescription = "keep_file"
        Me.lSmart1.AutoSize = True
        Me.lSmart1.Location = New System.Drawing.Point(9, 37)
        Me.lSmart1.Name = "lSmart1"
        Me.lSmart1.Size = New System.Drawing.Size(360, 15)
        Me.lSmart1.TabIndex = 1
        Me.lSmart1.Text = "Only keep the following file, and check others in a duplicate group."
        '
        'cbSub
        '
        Me.cbSub.AccessibleDescription = "scan_sub"
        Me.cbSub.AutoSize = True
        Me.cbSub.Checked = True
        Me.cbSub.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSub.Location = New System.Drawing.Point(9, 253)
        Me.cbSub.Name = "cbSub"
        Me.cbSub.Size = New System.Drawing.Size(234, 19)
        Me.cbSub.TabIndex = 25
        Me.cbSub.Text = "S&can all sub folders for a specified path."
        Me.cbSub.UseVisualStyleBackColor = True
        '
        'cbSmart
        '
        Me.cbSmart.AccessibleDescription = "smart_selection"
        Me.cbSmart.AutoSize = True
        Me.cbSmart.Checked = True
        Me.cbSmart.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSmart.Location = New System.Drawing.Point(9, 9)
        Me.cbSmart.Name = "cbSmart"
        Me.cbSmart.Size = New System.Drawing.Size(236, 19)
        Me.cbSmart.TabIndex = 0
        Me.cbSmart.Text = "Use s&mart selection for the result listing."
        Me.cbSmart.UseVisualStyleBackColor = True
        '
        'cbHidden
        '
        Me.cbHidden.AccessibleDescription = "no_hidden"
        Me.cbHidden.AutoSize = True
        Me.cbHidden.Checked = True
        Me.cbHidden.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbHidden.Location = New System.Drawing.Point(9, 310)
        Me.cbHidden.Name = "cbHidden"
        Me.cbHidden.Size = New System.Drawing.Size(228, 19)
        Me.cbHidden.TabIndex = 27
        Me.cbHidden.Text = "Anyway, do NOT scan the &hidden files."
        Me.cbHidden.UseVisualStyleBackColor = True
        '
        'lOPTD2FExclude
        '
        Me.lOPTD2FExclude.AccessibleDescription = "no_below"
        Me.lOPTD2FExclude.AutoSize = True
        Me.lOPTD2FExclude.Location = New System.Drawing.Point(9, 348)
        Me.lOPTD2FExclude.Name = "lOPTD2FExclude"
        Me.lOPTD2FExclude.Size = New System.Drawing.Size(324, 15)
        Me.lOPTD2FExclude.TabIndex = 28
        Me.lOPTD2FExclude.Text = "Anyway, do NOT scan the following system / special folders:"
        '
        'l2
        '
        Me.l2.AccessibleDescription = "warning"
        Me.l2.AutoSize = True
        Me.l2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.l2.Location = New System.Drawing.Point(9, 372)
        Me.l2.Name = "l2"
        Me.l2.Size = New System.Drawing.Size(544, 15)
        Me.l2.TabIndex = 29
        Me.l2.Text = "WARNING: we highly recommend that you do NOT modify this listing to protect your " & _
            "system security."
        '
        'pFS
        '
        Me.pFS.Controls.Add(Me.bFSOpt)
        Me.pFS.Controls.Add(Me.bFSRename)
        Me.pFS.Controls.Add(Me.bFSPath)
        Me.pFS.Controls.Add(Me.bFSDel)
        Me.pFS.Controls.Add(Me.bFSMove)
        Me.pFS.Controls.Add(Me.bFSCopy)
        Me.pFS.Controls.Add(Me.bFSRB)
        Me.pFS.Controls.Add(Me.bFSProp)
        Me.pFS.Controls.Add(Me.bFSRun)
        Me.pFS.Controls.Add(Me.bFSRef)
        Me.pFS.Controls.Add(Me.lFSHL)
        Me.pFS.Controls.Add(Me.lFSChecked)
        Me.pFS.Controls.Add(Me.scFS)
        Me.pFS.Location = New System.Drawing.Point(110, 1000)
        Me.pFS.Name = "pFS"
        Me.pFS.Size = New System.Drawing.Size(744, 575)
        Me.pFS.TabIndex = 148
        Me.pFS.Tag = "930"
        Me.pFS.Visible = False
        '
        'lFSHL
        '
        Me.lFSHL.AutoSize = True
        Me.lFSHL.Location = New System.Drawing.Point(9, 471)
        Me.lFSHL.Name = "lFSHL"
        Me.lFSHL.Size = New System.Drawing.Size(137, 15)
        Me.lFSHL.TabIndex = 17
        Me.lFSHL.Text = "Highlighted Node: None"
        '
        'lFSChecked
        '
        Me.lFSChecked.AutoSize = True
        Me.lFSChecked.Location = New System.Drawing.Point(9, 495)
        Me.lFSChecked.Name = "lFSChecked"
        Me.lFSChecked.Size = New System.Drawing.Size(155, 15)
        Me.lFSChecked.TabIndex = 16
        Me.lFSChecked.Text = "Checked Resource(s): None."
        '
        'scFS
        '
        Me.scFS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.scFS.Location = New System.Drawing.Point(-1, 51)
        Me.scFS.Name = "scFS"
        '
        'scFS.Panel1
        '
        Me.scFS.Panel1.Controls.Add(Me.tvFS)
        Me.scFS.Panel1MinSize = 210
        '
        'scFS.Panel2
        '
        Me.scFS.Panel2.Controls.Add(Me.lbFSRight)
        Me.scFS.Size = New System.Drawing.Size(750, 412)
        Me.scFS.SplitterDistance = 393
        Me.scFS.TabIndex = 15
        '
        'tvFS
        '
        Me.tvFS.AccessibleDescription = ""
        Me.tvFS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tvFS.CheckBoxes = True
        Me.tvFS.ContextMenuStrip = Me.cmsFSLeft
        Me.tvFS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvFS.HideSelection = False
        Me.tvFS.ImageIndex = 0
        Me.tvFS.ImageList = Me.ilTV
        Me.tvFS.ItemHeight = 21
        Me.tvFS.Location = New System.Drawing.Point(0, 0)
        Me.tvFS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tvFS.Name = "tvFS"
        Me.tvFS.SelectedImageIndex = 0
        Me.tvFS.Size = New System.Drawing.Size(391, 410)
        Me.tvFS.TabIndex = 0
        '
        'cmsFSLeft
        '
        Me.cmsFSLeft.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsFSLeft.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiFSRename, Me.tsmiFSPath, Me.tsmiFSRun, Me.tsmiFSProp})
        Me.cmsFSLeft.Name = "cms"
        Me.cmsFSLeft.Size = New System.Drawing.Size(220, 156)
        '
        'ilTV
        '
        Me.ilTV.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilTV.ImageSize = New System.Drawing.Size(20, 16)
        Me.ilTV.TransparentColor = System.Drawing.Color.Transparent
        '
        'lbFSRight
        '
        Me.lbFSRight.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbFSRight.ContextMenuStrip = Me.cmsFSRight
        Me.lbFSRight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbFSRight.FormattingEnabled = True
        Me.lbFSRight.ItemHeight = 15
        Me.lbFSRight.Location = New System.Drawing.Point(0, 0)
        Me.lbFSRight.Name = "lbFSRight"
        Me.lbFSRight.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lbFSRight.Size = New System.Drawing.Size(351, 410)
        Me.lbFSRight.TabIndex = 1
        '
        'cmsFSRight
        '
        Me.cmsFSRight.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsFSRight.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiFSRecycle, Me.tsmiFSDel, Me.tsmiFSCopy, Me.tsmiFSMove})
        Me.cmsFSRight.Name = "cms"
        Me.cmsFSRight.Size = New System.Drawing.Size(223, 156)
        '
        'cmsFSReload
        '
        Me.cmsFSReload.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsFSReload.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiFSReloadSel, Me.tsmiFSReloadAll})
        Me.cmsFSReload.Name = "cms"
        Me.cmsFSReload.Size = New System.Drawing.Size(241, 48)
        '
        'tsmiFSReloadSel
        '
        Me.tsmiFSReloadSel.AccessibleDescription = "reload_hl"
        Me.tsmiFSReloadSel.ForeColor = System.Drawing.Color.White
        Me.tsmiFSReloadSel.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiFSReloadSel.Name = "tsmiFSReloadSel"
        Me.tsmiFSReloadSel.ShortcutKeyDisplayString = ""
        Me.tsmiFSReloadSel.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.tsmiFSReloadSel.Size = New System.Drawing.Size(240, 22)
        Me.tsmiFSReloadSel.Text = "Reload selected resource"
        '
        'tsmiFSReloadAll
        '
        Me.tsmiFSReloadAll.AccessibleDescription = "reload_all"
        Me.tsmiFSReloadAll.ForeColor = System.Drawing.Color.White
        Me.tsmiFSReloadAll.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiFSReloadAll.Name = "tsmiFSReloadAll"
        Me.tsmiFSReloadAll.ShortcutKeyDisplayString = ""
        Me.tsmiFSReloadAll.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.tsmiFSReloadAll.Size = New System.Drawing.Size(240, 22)
        Me.tsmiFSReloadAll.Text = "Reload whole resources tree"
        '
        'pRA
        '
        Me.pRA.Controls.Add(Me.bRAReset)
        Me.pRA.Controls.Add(Me.bRARename)
        Me.pRA.Controls.Add(Me.bRAMove)
        Me.pRA.Controls.Add(Me.bRACopy)
        Me.pRA.Controls.Add(Me.bRAPath)
        Me.pRA.Controls.Add(Me.pRAFilter)
        Me.pRA.Controls.Add(Me.bRALoc)
        Me.pRA.Controls.Add(Me.bRADel)
        Me.pRA.Controls.Add(Me.bRARB)
        Me.pRA.Controls.Add(Me.bRAPro)
        Me.pRA.Controls.Add(Me.bRARun)
        Me.pRA.Controls.Add(Me.tlvRA)
        Me.pRA.Location = New System.Drawing.Point(110, 1000)
        Me.pRA.Name = "pRA"
        Me.pRA.Size = New System.Drawing.Size(753, 626)
        Me.pRA.TabIndex = 151
        Me.pRA.Tag = "1114"
        Me.pRA.Visible = False
        '
        'pRAFilter
        '
        Me.pRAFilter.Controls.Add(Me.cbRAApps)
        Me.pRAFilter.Controls.Add(Me.tbRAFilter)
        Me.pRAFilter.Controls.Add(Me.lRAGoPro)
        Me.pRAFilter.Controls.Add(Me.cbRAOthers)
        Me.pRAFilter.Controls.Add(Me.cbRADirs)
        Me.pRAFilter.Controls.Add(Me.cbRAComs)
        Me.pRAFilter.Controls.Add(Me.cbRAVideos)
        Me.pRAFilter.Controls.Add(Me.cbRAAudio)
        Me.pRAFilter.Controls.Add(Me.cbRAImages)
        Me.pRAFilter.Controls.Add(Me.cbRADocs)
        Me.pRAFilter.Controls.Add(Me.cbRAAll)
        Me.pRAFilter.Location = New System.Drawing.Point(0, 459)
        Me.pRAFilter.Name = "pRAFilter"
        Me.pRAFilter.Size = New System.Drawing.Size(747, 37)
        Me.pRAFilter.TabIndex = 8
        '
        'cbRAApps
        '
        Me.cbRAApps.AccessibleDescription = "app"
        Me.cbRAApps.AutoSize = True
        Me.cbRAApps.Enabled = False
        Me.cbRAApps.Location = New System.Drawing.Point(64, 9)
        Me.cbRAApps.Name = "cbRAApps"
        Me.cbRAApps.Size = New System.Drawing.Size(92, 19)
        Me.cbRAApps.TabIndex = 10
        Me.cbRAApps.Text = "A&pplications"
        Me.cbRAApps.UseVisualStyleBackColor = True
        '
        'tbRAFilter
        '
        Me.tbRAFilter.AccessibleName = "txt_filter"
        Me.tbRAFilter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbRAFilter.Location = New System.Drawing.Point(239, 7)
        Me.tbRAFilter.Name = "tbRAFilter"
        Me.tbRAFilter.Size = New System.Drawing.Size(268, 23)
        Me.tbRAFilter.TabIndex = 185
        '
        'cbRAOthers
        '
        Me.cbRAOthers.AccessibleDescription = "others"
        Me.cbRAOthers.AutoSize = True
        Me.cbRAOthers.Enabled = False
        Me.cbRAOthers.Location = New System.Drawing.Point(680, 9)
        Me.cbRAOthers.Name = "cbRAOthers"
        Me.cbRAOthers.Size = New System.Drawing.Size(61, 19)
        Me.cbRAOthers.TabIndex = 16
        Me.cbRAOthers.Text = "O&thers"
        Me.cbRAOthers.UseVisualStyleBackColor = True
        '
        'cbRADirs
        '
        Me.cbRADirs.AccessibleDescription = "direct"
        Me.cbRADirs.AutoSize = True
        Me.cbRADirs.Enabled = False
        Me.cbRADirs.Location = New System.Drawing.Point(157, 9)
        Me.cbRADirs.Name = "cbRADirs"
        Me.cbRADirs.Size = New System.Drawing.Size(82, 19)
        Me.cbRADirs.TabIndex = 10
        Me.cbRADirs.Text = "&Directories"
        Me.cbRADirs.UseVisualStyleBackColor = True
        '
        'cbRAComs
        '
        Me.cbRAComs.AccessibleDescription = "comp"
        Me.cbRAComs.AutoSize = True
        Me.cbRAComs.Enabled = False
        Me.cbRAComs.Location = New System.Drawing.Point(573, 9)
        Me.cbRAComs.Name = "cbRAComs"
        Me.cbRAComs.Size = New System.Drawing.Size(92, 19)
        Me.cbRAComs.TabIndex = 15
        Me.cbRAComs.Text = "&Compressed"
        Me.cbRAComs.UseVisualStyleBackColor = True
        '
        'cbRAVideos
        '
        Me.cbRAVideos.AccessibleDescription = "video"
        Me.cbRAVideos.AutoSize = True
        Me.cbRAVideos.Enabled = False
        Me.cbRAVideos.Location = New System.Drawing.Point(499, 9)
        Me.cbRAVideos.Name = "cbRAVideos"
        Me.cbRAVideos.Size = New System.Drawing.Size(61, 19)
        Me.cbRAVideos.TabIndex = 14
        Me.cbRAVideos.Text = "&Videos"
        Me.cbRAVideos.UseVisualStyleBackColor = True
        '
        'cbRAAudio
        '
        Me.cbRAAudio.AccessibleDescription = "audio_s"
        Me.cbRAAudio.AutoSize = True
        Me.cbRAAudio.Enabled = False
        Me.cbRAAudio.Location = New System.Drawing.Point(431, 9)
        Me.cbRAAudio.Name = "cbRAAudio"
        Me.cbRAAudio.Size = New System.Drawing.Size(58, 19)
        Me.cbRAAudio.TabIndex = 13
        Me.cbRAAudio.Text = "A&udio"
        Me.cbRAAudio.UseVisualStyleBackColor = True
        '
        'cbRAImages
        '
        Me.cbRAImages.AccessibleDescription = "img"
        Me.cbRAImages.AutoSize = True
        Me.cbRAImages.Enabled = False
        Me.cbRAImages.Location = New System.Drawing.Point(353, 9)
        Me.cbRAImages.Name = "cbRAImages"
        Me.cbRAImages.Size = New System.Drawing.Size(64, 19)
        Me.cbRAImages.TabIndex = 12
        Me.cbRAImages.Text = "&Images"
        Me.cbRAImages.UseVisualStyleBackColor = True
        '
        'cbRADocs
        '
        Me.cbRADocs.AccessibleDescription = "doc"
        Me.cbRADocs.AutoSize = True
        Me.cbRADocs.Enabled = False
        Me.cbRADocs.Location = New System.Drawing.Point(254, 9)
        Me.cbRADocs.Name = "cbRADocs"
        Me.cbRADocs.Size = New System.Drawing.Size(87, 19)
        Me.cbRADocs.TabIndex = 11
        Me.cbRADocs.Text = "D&ocuments"
        Me.cbRADocs.UseVisualStyleBackColor = True
        '
        'cbRAAll
        '
        Me.cbRAAll.AccessibleDescription = "all_s"
        Me.cbRAAll.AutoSize = True
        Me.cbRAAll.Enabled = False
    End Sub

End Class
