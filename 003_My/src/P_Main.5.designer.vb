Partial Class P_Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(P_Main))
        '
        'bRAPro
        '
        Me.bRAPro.Location = New System.Drawing.Point(380, 9)
        Me.bRAPro.Name = "bRAPro"
        Me.bRAPro.Size = New System.Drawing.Size(99, 33)
        Me.bRAPro.TabIndex = 3
        Me.bRAPro.Text = "Properties"
        Me.bRAPro.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bRAPro.UseVisualStyleBackColor = False
        '
        'bRARun
        '
        Me.bRARun.AccessibleDescription = "open"
        Me.bRARun.AccessibleName = "run_tip3"
        Me.bRARun.FlatAppearance.BorderSize = 0
        Me.bRARun.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bRARun.ForeColor = System.Drawing.Color.White
        Me.bRARun.Image = Global.My.Resources.Resources.run32
        Me.bRARun.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bRARun.Location = New System.Drawing.Point(9, 9)
        Me.bRARun.Name = "bRARun"
        Me.bRARun.Size = New System.Drawing.Size(98, 33)
        Me.bRARun.TabIndex = 0
        Me.bRARun.Text = "Open/run"
        Me.bRARun.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bRARun.UseVisualStyleBackColor = False
        '
        'tsmiRARun
        '
        Me.tsmiRARun.AccessibleDescription = "open"
        Me.tsmiRARun.AccessibleName = "enter"
        Me.tsmiRARun.ForeColor = System.Drawing.Color.White
        Me.tsmiRARun.Image = Global.My.Resources.Resources.run32
        Me.tsmiRARun.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiRARun.Name = "tsmiRARun"
        Me.tsmiRARun.ShortcutKeyDisplayString = "Double-click"
        Me.tsmiRARun.Size = New System.Drawing.Size(225, 38)
        Me.tsmiRARun.Text = "Open / Run"
        '
        'tsmiRALocation
        '
        Me.tsmiRALocation.AccessibleDescription = "open_location"
        Me.tsmiRALocation.ForeColor = System.Drawing.Color.White
        Me.tsmiRALocation.Image = Global.My.Resources.Resources.location32
        Me.tsmiRALocation.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiRALocation.Name = "tsmiRALocation"
        Me.tsmiRALocation.ShortcutKeyDisplayString = "Ctrl+L"
        Me.tsmiRALocation.Size = New System.Drawing.Size(225, 38)
        Me.tsmiRALocation.Text = "Open Location"
        '
        'tsmiRAPath
        '
        Me.tsmiRAPath.AccessibleDescription = "fpath"
        Me.tsmiRAPath.ForeColor = System.Drawing.Color.White
        Me.tsmiRAPath.Image = Global.My.Resources.Resources.path32
        Me.tsmiRAPath.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiRAPath.Name = "tsmiRAPath"
        Me.tsmiRAPath.ShortcutKeyDisplayString = "F4"
        Me.tsmiRAPath.Size = New System.Drawing.Size(225, 38)
        Me.tsmiRAPath.Text = "Copy full path"
        '
        'tsmiRAPro
        '
        Me.tsmiRAPro.AccessibleDescription = "pro"
        Me.tsmiRAPro.ForeColor = System.Drawing.Color.White
        Me.tsmiRAPro.Image = Global.My.Resources.Resources.info32
        Me.tsmiRAPro.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiRAPro.Name = "tsmiRAPro"
        Me.tsmiRAPro.ShortcutKeyDisplayString = "Alt+Enter"
        Me.tsmiRAPro.Size = New System.Drawing.Size(225, 38)
        Me.tsmiRAPro.Text = "Properties..."
        '
        'tsmiRARecycle
        '
        Me.tsmiRARecycle.AccessibleDescription = "recycle_menu"
        Me.tsmiRARecycle.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRARecRes, Me.tsmiRARecSC})
        Me.tsmiRARecycle.ForeColor = System.Drawing.Color.White
        Me.tsmiRARecycle.Image = Global.My.Resources.Resources.recycle32
        Me.tsmiRARecycle.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiRARecycle.Name = "tsmiRARecycle"
        Me.tsmiRARecycle.ShortcutKeyDisplayString = ""
        Me.tsmiRARecycle.Size = New System.Drawing.Size(225, 38)
        Me.tsmiRARecycle.Text = "Move to Recycle Bin"
        '
        'tsmiRARecRes
        '
        Me.tsmiRARecRes.AccessibleDescription = "tar_res"
        Me.tsmiRARecRes.ForeColor = System.Drawing.Color.White
        Me.tsmiRARecRes.Name = "tsmiRARecRes"
        Me.tsmiRARecRes.Size = New System.Drawing.Size(153, 22)
        Me.tsmiRARecRes.Text = "target resource"
        '
        'tsmiRARecSC
        '
        Me.tsmiRARecSC.AccessibleDescription = "shortcut"
        Me.tsmiRARecSC.ForeColor = System.Drawing.Color.White
        Me.tsmiRARecSC.Name = "tsmiRARecSC"
        Me.tsmiRARecSC.Size = New System.Drawing.Size(153, 22)
        Me.tsmiRARecSC.Text = "shortcut"
        '
        'tsmiRADel
        '
        Me.tsmiRADel.AccessibleDescription = "del"
        Me.tsmiRADel.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRADelRes, Me.tsmiRADelSC})
        Me.tsmiRADel.ForeColor = System.Drawing.Color.White
        Me.tsmiRADel.Image = Global.My.Resources.Resources.del32
        Me.tsmiRADel.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiRADel.Name = "tsmiRADel"
        Me.tsmiRADel.ShortcutKeyDisplayString = ""
        Me.tsmiRADel.Size = New System.Drawing.Size(225, 38)
        Me.tsmiRADel.Text = "Delete"
        '
        'tsmiRADelRes
        '
        Me.tsmiRADelRes.AccessibleDescription = "tar_res"
        Me.tsmiRADelRes.ForeColor = System.Drawing.Color.White
        Me.tsmiRADelRes.Name = "tsmiRADelRes"
        Me.tsmiRADelRes.Size = New System.Drawing.Size(118, 22)
        Me.tsmiRADelRes.Text = "target"
        '
        'tsmiRADelSC
        '
        Me.tsmiRADelSC.AccessibleDescription = "shortcut"
        Me.tsmiRADelSC.ForeColor = System.Drawing.Color.White
        Me.tsmiRADelSC.Name = "tsmiRADelSC"
        Me.tsmiRADelSC.Size = New System.Drawing.Size(118, 22)
        Me.tsmiRADelSC.Text = "shortcut"
        '
        'tsmiRACopy
        '
        Me.tsmiRACopy.AccessibleDescription = "copy_folder"
        Me.tsmiRACopy.ForeColor = System.Drawing.Color.White
        Me.tsmiRACopy.Image = Global.My.Resources.Resources.copy32
        Me.tsmiRACopy.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiRACopy.Name = "tsmiRACopy"
        Me.tsmiRACopy.ShortcutKeyDisplayString = "Ctrl+C"
        Me.tsmiRACopy.Size = New System.Drawing.Size(225, 38)
        Me.tsmiRACopy.Text = "copy"
        '
        'tsmiRAMove
        '
        Me.tsmiRAMove.AccessibleDescription = "move_folder"
        Me.tsmiRAMove.ForeColor = System.Drawing.Color.White
        Me.tsmiRAMove.Image = Global.My.Resources.Resources.move32
        Me.tsmiRAMove.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiRAMove.Name = "tsmiRAMove"
        Me.tsmiRAMove.ShortcutKeyDisplayString = "Ctrl+M"
        Me.tsmiRAMove.Size = New System.Drawing.Size(225, 38)
        Me.tsmiRAMove.Text = "move"
        '
        'tsmiRARename
        '
        Me.tsmiRARename.AccessibleDescription = "rename2"
        Me.tsmiRARename.ForeColor = System.Drawing.Color.White
        Me.tsmiRARename.Image = Global.My.Resources.Resources.rename32
        Me.tsmiRARename.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiRARename.Name = "tsmiRARename"
        Me.tsmiRARename.ShortcutKeyDisplayString = "F2"
        Me.tsmiRARename.Size = New System.Drawing.Size(225, 38)
        Me.tsmiRARename.Text = "rename"
        '
        'tsmiRAReset
        '
        Me.tsmiRAReset.AccessibleDescription = "reset_times1"
        Me.tsmiRAReset.ForeColor = System.Drawing.Color.White
        Me.tsmiRAReset.Image = Global.My.Resources.Resources.reset32
        Me.tsmiRAReset.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiRAReset.Name = "tsmiRAReset"
        Me.tsmiRAReset.ShortcutKeyDisplayString = "Ctrl+R"
        Me.tsmiRAReset.Size = New System.Drawing.Size(225, 38)
        Me.tsmiRAReset.Text = "reset"
        '
        'bFSOpt
        '
        Me.bFSOpt.AccessibleDescription = ""
        Me.bFSOpt.AccessibleName = "options1"
        Me.bFSOpt.FlatAppearance.BorderSize = 0
        Me.bFSOpt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bFSOpt.ForeColor = System.Drawing.Color.White
        Me.bFSOpt.Image = Global.My.Resources.Resources.opt32_2
        Me.bFSOpt.Location = New System.Drawing.Point(584, 9)
        Me.bFSOpt.Name = "bFSOpt"
        Me.bFSOpt.Size = New System.Drawing.Size(33, 33)
        Me.bFSOpt.TabIndex = 11
        Me.bFSOpt.UseVisualStyleBackColor = False
        '
        'bFSRename
        '
        Me.bFSRename.AccessibleDescription = ""
        Me.bFSRename.AccessibleName = "rename_res"
        Me.bFSRename.FlatAppearance.BorderSize = 0
        Me.bFSRename.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bFSRename.ForeColor = System.Drawing.Color.White
        Me.bFSRename.Image = Global.My.Resources.Resources.rename32
        Me.bFSRename.Location = New System.Drawing.Point(51, 9)
        Me.bFSRename.Name = "bFSRename"
        Me.bFSRename.Size = New System.Drawing.Size(33, 33)
        Me.bFSRename.TabIndex = 3
        Me.bFSRename.UseVisualStyleBackColor = False
        '
        'bFSPath
        '
        Me.bFSPath.AccessibleDescription = ""
        Me.bFSPath.AccessibleName = "path_res"
        Me.bFSPath.FlatAppearance.BorderSize = 0
        Me.bFSPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bFSPath.ForeColor = System.Drawing.Color.White
        Me.bFSPath.Image = Global.My.Resources.Resources.path32
        Me.bFSPath.Location = New System.Drawing.Point(93, 9)
        Me.bFSPath.Name = "bFSPath"
        Me.bFSPath.Size = New System.Drawing.Size(33, 33)
        Me.bFSPath.TabIndex = 4
        Me.bFSPath.UseVisualStyleBackColor = False
        '
        'bFSDel
        '
        Me.bFSDel.AccessibleDescription = ""
        Me.bFSDel.AccessibleName = "del_target"
        Me.bFSDel.FlatAppearance.BorderSize = 0
        Me.bFSDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bFSDel.ForeColor = System.Drawing.Color.White
        Me.bFSDel.Image = Global.My.Resources.Resources.del32
        Me.bFSDel.Location = New System.Drawing.Point(343, 9)
        Me.bFSDel.Name = "bFSDel"
        Me.bFSDel.Size = New System.Drawing.Size(33, 33)
        Me.bFSDel.TabIndex = 8
        Me.bFSDel.UseVisualStyleBackColor = False
        '
        'bFSMove
        '
        Me.bFSMove.AccessibleDescription = ""
        Me.bFSMove.AccessibleName = "move_target"
        Me.bFSMove.FlatAppearance.BorderSize = 0
        Me.bFSMove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bFSMove.ForeColor = System.Drawing.Color.White
        Me.bFSMove.Image = Global.My.Resources.Resources.move32
        Me.bFSMove.Location = New System.Drawing.Point(427, 9)
        Me.bFSMove.Name = "bFSMove"
        Me.bFSMove.Size = New System.Drawing.Size(33, 33)
        Me.bFSMove.TabIndex = 10
        Me.bFSMove.UseVisualStyleBackColor = False
        '
        'bFSCopy
        '
        Me.bFSCopy.AccessibleDescription = ""
        Me.bFSCopy.AccessibleName = "copy_target"
        Me.bFSCopy.FlatAppearance.BorderSize = 0
        Me.bFSCopy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bFSCopy.ForeColor = System.Drawing.Color.White
        Me.bFSCopy.Image = Global.My.Resources.Resources.copy32
        Me.bFSCopy.Location = New System.Drawing.Point(385, 9)
        Me.bFSCopy.Name = "bFSCopy"
        Me.bFSCopy.Size = New System.Drawing.Size(33, 33)
        Me.bFSCopy.TabIndex = 9
        Me.bFSCopy.UseVisualStyleBackColor = False
        '
        'bFSRB
        '
        Me.bFSRB.AccessibleDescription = ""
        Me.bFSRB.AccessibleName = "rb_target"
        Me.bFSRB.FlatAppearance.BorderSize = 0
        Me.bFSRB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bFSRB.ForeColor = System.Drawing.Color.White
        Me.bFSRB.Image = Global.My.Resources.Resources.recycle32
        Me.bFSRB.Location = New System.Drawing.Point(301, 9)
        Me.bFSRB.Name = "bFSRB"
        Me.bFSRB.Size = New System.Drawing.Size(33, 33)
        Me.bFSRB.TabIndex = 7
        Me.bFSRB.UseVisualStyleBackColor = False
        '
        'bFSProp
        '
        Me.bFSProp.AccessibleDescription = ""
        Me.bFSProp.AccessibleName = "pro_res"
        Me.bFSProp.FlatAppearance.BorderSize = 0
        Me.bFSProp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bFSProp.ForeColor = System.Drawing.Color.White
        Me.bFSProp.Image = Global.My.Resources.Resources.info32
        Me.bFSProp.Location = New System.Drawing.Point(177, 9)
        Me.bFSProp.Name = "bFSProp"
        Me.bFSProp.Size = New System.Drawing.Size(33, 33)
        Me.bFSProp.TabIndex = 6
        Me.bFSProp.UseVisualStyleBackColor = False
        '
        'bFSRun
        '
        Me.bFSRun.AccessibleDescription = ""
        Me.bFSRun.AccessibleName = "run_res"
        Me.bFSRun.FlatAppearance.BorderSize = 0
        Me.bFSRun.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bFSRun.ForeColor = System.Drawing.Color.White
        Me.bFSRun.Image = Global.My.Resources.Resources.run32
        Me.bFSRun.Location = New System.Drawing.Point(135, 9)
        Me.bFSRun.Name = "bFSRun"
        Me.bFSRun.Size = New System.Drawing.Size(33, 33)
        Me.bFSRun.TabIndex = 5
        Me.bFSRun.UseVisualStyleBackColor = False
        '
        'bFSRef
        '
        Me.bFSRef.AccessibleDescription = ""
        Me.bFSRef.AccessibleName = "ref_tip"
        Me.bFSRef.FlatAppearance.BorderSize = 0
        Me.bFSRef.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bFSRef.ForeColor = System.Drawing.Color.White
        Me.bFSRef.Image = Global.My.Resources.Resources.refresh32
        Me.bFSRef.Location = New System.Drawing.Point(9, 9)
        Me.bFSRef.Name = "bFSRef"
        Me.bFSRef.Size = New System.Drawing.Size(33, 33)
        Me.bFSRef.TabIndex = 2
        Me.bFSRef.UseVisualStyleBackColor = False
        '
        'tsmiFSRename
        '
        Me.tsmiFSRename.AccessibleDescription = "rename2"
        Me.tsmiFSRename.ForeColor = System.Drawing.Color.White
        Me.tsmiFSRename.Image = Global.My.Resources.Resources.rename32
        Me.tsmiFSRename.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiFSRename.Name = "tsmiFSRename"
        Me.tsmiFSRename.ShortcutKeyDisplayString = "F2"
        Me.tsmiFSRename.Size = New System.Drawing.Size(219, 38)
        Me.tsmiFSRename.Text = "Rename..."
        '
        'tsmiFSPath
        '
        Me.tsmiFSPath.AccessibleDescription = "fpath"
        Me.tsmiFSPath.ForeColor = System.Drawing.Color.White
        Me.tsmiFSPath.Image = Global.My.Resources.Resources.path32
        Me.tsmiFSPath.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiFSPath.Name = "tsmiFSPath"
        Me.tsmiFSPath.ShortcutKeyDisplayString = "F4"
        Me.tsmiFSPath.Size = New System.Drawing.Size(219, 38)
        Me.tsmiFSPath.Text = "Copy full path"
        '
        'tsmiFSRun
        '
        Me.tsmiFSRun.AccessibleDescription = "open"
        Me.tsmiFSRun.ForeColor = System.Drawing.Color.White
        Me.tsmiFSRun.Image = Global.My.Resources.Resources.run32
        Me.tsmiFSRun.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiFSRun.Name = "tsmiFSRun"
        Me.tsmiFSRun.ShortcutKeyDisplayString = "Double-click"
        Me.tsmiFSRun.Size = New System.Drawing.Size(219, 38)
        Me.tsmiFSRun.Text = "Run/Open"
        '
        'tsmiFSProp
        '
        Me.tsmiFSProp.AccessibleDescription = "pro1"
        Me.tsmiFSProp.ForeColor = System.Drawing.Color.White
        Me.tsmiFSProp.Image = Global.My.Resources.Resources.info32
        Me.tsmiFSProp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiFSProp.Name = "tsmiFSProp"
        Me.tsmiFSProp.ShortcutKeyDisplayString = "Alt+Enter"
        Me.tsmiFSProp.Size = New System.Drawing.Size(219, 38)
        Me.tsmiFSProp.Text = "Properties..."
        '
        'tsmiFSRecycle
        '
        Me.tsmiFSRecycle.AccessibleDescription = "recycle_menu"
        Me.tsmiFSRecycle.ForeColor = System.Drawing.Color.White
        Me.tsmiFSRecycle.Image = Global.My.Resources.Resources.recycle32
        Me.tsmiFSRecycle.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiFSRecycle.Name = "tsmiFSRecycle"
        Me.tsmiFSRecycle.ShortcutKeyDisplayString = "Del"
        Me.tsmiFSRecycle.Size = New System.Drawing.Size(222, 38)
        Me.tsmiFSRecycle.Text = "Move to Recycle Bin"
        '
        'tsmiFSDel
        '
        Me.tsmiFSDel.AccessibleDescription = "del"
        Me.tsmiFSDel.ForeColor = System.Drawing.Color.White
        Me.tsmiFSDel.Image = Global.My.Resources.Resources.del32
        Me.tsmiFSDel.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiFSDel.Name = "tsmiFSDel"
        Me.tsmiFSDel.ShortcutKeyDisplayString = "Shift+Del"
        Me.tsmiFSDel.Size = New System.Drawing.Size(222, 38)
        Me.tsmiFSDel.Text = "Delete"
        '
        'tsmiFSCopy
        '
        Me.tsmiFSCopy.AccessibleDescription = "copy_folder"
        Me.tsmiFSCopy.ForeColor = System.Drawing.Color.White
        Me.tsmiFSCopy.Image = Global.My.Resources.Resources.copy32
        Me.tsmiFSCopy.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiFSCopy.Name = "tsmiFSCopy"
        Me.tsmiFSCopy.ShortcutKeyDisplayString = "Ctrl+C"
        Me.tsmiFSCopy.Size = New System.Drawing.Size(222, 38)
        Me.tsmiFSCopy.Text = "Copy to folder..."
        '
        'tsmiFSMove
        '
        Me.tsmiFSMove.AccessibleDescription = "move_folder"
        Me.tsmiFSMove.ForeColor = System.Drawing.Color.White
        Me.tsmiFSMove.Image = Global.My.Resources.Resources.move32
        Me.tsmiFSMove.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiFSMove.Name = "tsmiFSMove"
        Me.tsmiFSMove.ShortcutKeyDisplayString = "Ctrl+M"
        Me.tsmiFSMove.Size = New System.Drawing.Size(222, 38)
        Me.tsmiFSMove.Text = "Move to folder..."
        '
        'lOPTAMGoPro
        '
        Me.lOPTAMGoPro.AccessibleName = "pro_key"
        Me.lOPTAMGoPro.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lOPTAMGoPro.Image = Global.My.Resources.Resources.pro_key24
        Me.lOPTAMGoPro.Location = New System.Drawing.Point(289, 131)
        Me.lOPTAMGoPro.Name = "lOPTAMGoPro"
        Me.lOPTAMGoPro.Size = New System.Drawing.Size(24, 24)
        Me.lOPTAMGoPro.TabIndex = 525
        '
        'bAMSelExcludeRes
        '
        Me.bAMSelExcludeRes.AccessibleDescription = ""
        Me.bAMSelExcludeRes.AccessibleName = "sel"
        Me.bAMSelExcludeRes.Enabled = False
        Me.bAMSelExcludeRes.FlatAppearance.BorderSize = 0
        Me.bAMSelExcludeRes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bAMSelExcludeRes.ForeColor = System.Drawing.Color.White
        Me.bAMSelExcludeRes.Image = Global.My.Resources.Resources.select16
        Me.bAMSelExcludeRes.Location = New System.Drawing.Point(262, 131)
        Me.bAMSelExcludeRes.Name = "bAMSelExcludeRes"
        Me.bAMSelExcludeRes.Size = New System.Drawing.Size(25, 25)
        Me.bAMSelExcludeRes.TabIndex = 7
        Me.bAMSelExcludeRes.UseVisualStyleBackColor = False
        '
        'bAMSelNeedRes
        '
        Me.bAMSelNeedRes.AccessibleDescription = ""
        Me.bAMSelNeedRes.AccessibleName = "sel"
        Me.bAMSelNeedRes.FlatAppearance.BorderSize = 0
        Me.bAMSelNeedRes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bAMSelNeedRes.ForeColor = System.Drawing.Color.White
        Me.bAMSelNeedRes.Image = Global.My.Resources.Resources.select16
        Me.bAMSelNeedRes.Location = New System.Drawing.Point(288, 34)
        Me.bAMSelNeedRes.Name = "bAMSelNeedRes"
        Me.bAMSelNeedRes.Size = New System.Drawing.Size(25, 25)
        Me.bAMSelNeedRes.TabIndex = 4
        Me.bAMSelNeedRes.UseVisualStyleBackColor = False
        '
        'lFB
        '
        Me.lFB.AccessibleName = "facebook"
        Me.lFB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lFB.ForeColor = System.Drawing.Color.White
        Me.lFB.Image = Global.My.Resources.Resources.facebook32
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
        Me.lTwitter.Image = Global.My.Resources.Resources.twitter_32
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
        Me.lYTB.Image = Global.My.Resources.Resources.ytb32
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
        Me.lMenu.Image = Global.My.Resources.Resources.menu32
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
        Me.lThemes.Image = Global.My.Resources.Resources.themes32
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
        Me.lLang.Image = Global.My.Resources.Resources.lang32
        Me.lLang.Location = New System.Drawing.Point(567, 9)
        Me.lLang.Name = "lLang"
        Me.lLang.Size = New System.Drawing.Size(32, 32)
        Me.lLang.TabIndex = 170
        Me.lLang.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pbInfo
        '
        Me.pbInfo.Image = Global.My.Resources.Resources.info32
        Me.pbInfo.Location = New System.Drawing.Point(0, 0)
        Me.pbInfo.Name = "pbInfo"
        Me.pbInfo.Size = New System.Drawing.Size(32, 32)
        Me.pbInfo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbInfo.TabIndex = 1
        Me.pbInfo.TabStop = False
        '
        'bOP
        '
        Me.bOP.AccessibleDescription = "optimize"
        Me.bOP.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(119, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(119, Byte), Integer))
        Me.bOP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bOP.Image = Global.My.Resources.Resources.optimize32_1
        Me.bOP.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bOP.Location = New System.Drawing.Point(-1, 66)
        Me.bOP.Name = "bOP"
        Me.bOP.Size = New System.Drawing.Size(111, 67)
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
        Me.bCL.Image = Global.My.Resources.Resources.clear32_0
        Me.bCL.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bCL.Location = New System.Drawing.Point(-1, 0)
        Me.bCL.Name = "bCL"
        Me.bCL.Size = New System.Drawing.Size(111, 67)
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
        Me.bOPT.Image = Global.My.Resources.Resources.opt32
        Me.bOPT.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bOPT.Location = New System.Drawing.Point(-1, 522)
        Me.bOPT.Name = "bOPT"
        Me.bOPT.Size = New System.Drawing.Size(111, 67)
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
        Me.bSR.Image = Global.My.Resources.Resources.sync32
        Me.bSR.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bSR.Location = New System.Drawing.Point(-1, 457)
        Me.bSR.Name = "bSR"
        Me.bSR.Size = New System.Drawing.Size(111, 67)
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
        Me.bBO.Image = Global.My.Resources.Resources.batch32
        Me.bBO.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bBO.Location = New System.Drawing.Point(-1, 392)
        Me.bBO.Name = "bBO"
        Me.bBO.Size = New System.Drawing.Size(111, 67)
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
        Me.bAM.Image = Global.My.Resources.Resources.activity32
        Me.bAM.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bAM.Location = New System.Drawing.Point(-1, 327)
        Me.bAM.Name = "bAM"
        Me.bAM.Size = New System.Drawing.Size(111, 67)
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
        Me.bRA.Image = Global.My.Resources.Resources.recent32
        Me.bRA.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bRA.Location = New System.Drawing.Point(-1, 262)
        Me.bRA.Name = "bRA"
        Me.bRA.Size = New System.Drawing.Size(111, 67)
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
        Me.bFS.Image = Global.My.Resources.Resources.size32
        Me.bFS.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bFS.Location = New System.Drawing.Point(-1, 197)
        Me.bFS.Name = "bFS"
        Me.bFS.Size = New System.Drawing.Size(111, 67)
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
        Me.bD2F.Image = Global.My.Resources.Resources.duplicates32
        Me.bD2F.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bD2F.Location = New System.Drawing.Point(-1, 132)
        Me.bD2F.Name = "bD2F"
        Me.bD2F.Size = New System.Drawing.Size(111, 67)
        Me.bD2F.TabIndex = 8001
        Me.bD2F.Text = "Duplicates"
        Me.bD2F.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bD2F.UseVisualStyleBackColor = False
        '
        'lCompLogo
        '
        Me.lCompLogo.AccessibleName = "comp_home"
        Me.lCompLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lCompLogo.Image = Global.My.Resources.Resources.tsslogo
        Me.lCompLogo.Location = New System.Drawing.Point(627, 2)
        Me.lCompLogo.Name = "lCompLogo"
        Me.lCompLogo.Size = New System.Drawing.Size(132, 60)
        Me.lCompLogo.TabIndex = 150
        '
        'lLogo
        '
        Me.lLogo.AccessibleName = "prod_home"
        Me.lLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lLogo.Image = Global.My.Resources.Resources.logo64
        Me.lLogo.Location = New System.Drawing.Point(26, 0)
        Me.lLogo.Name = "lLogo"
        Me.lLogo.Size = New System.Drawing.Size(64, 64)
        Me.lLogo.TabIndex = 1
        '
        'P_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(784, 654)
        Me.Controls.Add(Me.pOP)
        Me.Controls.Add(Me.pCL)
        Me.Controls.Add(Me.pSR)
        Me.Controls.Add(Me.pBO)
        Me.Controls.Add(Me.pAM)
        Me.Controls.Add(Me.pRA)
        Me.Controls.Add(Me.pFS)
        Me.Controls.Add(Me.pOPT)
        Me.Controls.Add(Me.pBottom)
        Me.Controls.Add(Me.pInfo)
        Me.Controls.Add(Me.pModule)
        Me.Controls.Add(Me.pBanner)
        Me.Controls.Add(Me.lProgress)
        Me.Controls.Add(Me.pD2F)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MinimumSize = New System.Drawing.Size(800, 693)
        Me.Name = "P_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WinExt®"
        Me.pD2FTypes.ResumeLayout(False)
        Me.pD2FTypes.PerformLayout()
        Me.pDrives.ResumeLayout(False)
        Me.pDrives.PerformLayout()
        Me.pSize.ResumeLayout(False)
        Me.pSize.PerformLayout()
        Me.pBanner.ResumeLayout(False)
        Me.pBanner.PerformLayout()
        Me.pModule.ResumeLayout(False)
        Me.pInfo.ResumeLayout(False)
        Me.pInfo.PerformLayout()
        Me.pBottom.ResumeLayout(False)
        Me.pBottom.PerformLayout()
        Me.pOPT.ResumeLayout(False)
        Me.pOPTAM.ResumeLayout(False)
        Me.pOPTAM.PerformLayout()
        Me.pOPTAMTypes.ResumeLayout(False)
        Me.pOPTAMTypes.PerformLayout()
        Me.pOPTAMActions.ResumeLayout(False)
        Me.pOPTAMActions.PerformLayout()
        Me.pOPTAMMR.ResumeLayout(False)
        Me.pOPTAMMR.PerformLayout()
        Me.pOPTFS.ResumeLayout(False)
        Me.pOPTFS.PerformLayout()
        Me.pOPTButtons.ResumeLayout(False)
        Me.pOPTP.ResumeLayout(False)
        Me.pOPTP.PerformLayout()
        Me.p.ResumeLayout(False)
        Me.p.PerformLayout()
        Me.pOPTD2F.ResumeLayout(False)
        Me.pOPTD2F.PerformLayout()
        Me.pPath.ResumeLayout(False)
        Me.pPath.PerformLayout()
        Me.pName.ResumeLayout(False)
        Me.pName.PerformLayout()
        Me.pCreated.ResumeLayout(False)
        Me.pCreated.PerformLayout()
        CType(Me.nudSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFS.ResumeLayout(False)
        Me.pFS.PerformLayout()
        Me.scFS.Panel1.ResumeLayout(False)
        Me.scFS.Panel2.ResumeLayout(False)
        Me.scFS.ResumeLayout(False)
        Me.cmsFSLeft.ResumeLayout(False)
        Me.cmsFSRight.ResumeLayout(False)
        Me.cmsFSReload.ResumeLayout(False)
        Me.pRA.ResumeLayout(False)
        Me.pRAFilter.ResumeLayout(False)
        Me.pRAFilter.PerformLayout()
        Me.cmsRA.ResumeLayout(False)
        Me.pAM.ResumeLayout(False)
        Me.pAM.PerformLayout()
        Me.cmsAM.ResumeLayout(False)
        Me.pD2F.ResumeLayout(False)
        Me.pD2F.PerformLayout()
        Me.pD2FProgress.ResumeLayout(False)
        Me.cmsAMExclude.ResumeLayout(False)
        Me.pBO.ResumeLayout(False)
        Me.scBO.Panel1.ResumeLayout(False)
        Me.scBO.Panel2.ResumeLayout(False)
        Me.scBO.ResumeLayout(False)
        Me.scBORight.Panel1.ResumeLayout(False)
        Me.scBORight.Panel1.PerformLayout()
        Me.scBORight.Panel2.ResumeLayout(False)
        Me.scBORight.ResumeLayout(False)
        Me.cmsBOSource.ResumeLayout(False)
        Me.cmsBOTarget.ResumeLayout(False)
        Me.pSR.ResumeLayout(False)
        Me.pSR.PerformLayout()
        Me.pSROverride.ResumeLayout(False)
        Me.pSROverride.PerformLayout()
        Me.pSRStatus.ResumeLayout(False)
        Me.pSRStatus.PerformLayout()
        CType(Me.nudSRInterval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsLicense.ResumeLayout(False)
        Me.cmsHelp.ResumeLayout(False)
        Me.cmsRADel.ResumeLayout(False)
        Me.cmsThemes.ResumeLayout(False)
        Me.pCL.ResumeLayout(False)
        Me.pCL.PerformLayout()
        Me.scCL.Panel1.ResumeLayout(False)
        Me.scCL.Panel2.ResumeLayout(False)
        Me.scCL.ResumeLayout(False)
        Me.cmsCLOPLeft.ResumeLayout(False)
        Me.cmsCLRight.ResumeLayout(False)
        Me.pCLProgress.ResumeLayout(False)
        Me.pOP.ResumeLayout(False)
        Me.pOP.PerformLayout()
        Me.scOP.Panel1.ResumeLayout(False)
        Me.scOP.Panel2.ResumeLayout(False)
        Me.scOP.ResumeLayout(False)
        Me.cmsOPRight.ResumeLayout(False)
        Me.pOPProgress.ResumeLayout(False)
        CType(Me.pbInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
