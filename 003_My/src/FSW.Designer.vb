<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FSW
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
        Me.bOpt = New System.Windows.Forms.Button()
        Me.bRename = New System.Windows.Forms.Button()
        Me.bPath = New System.Windows.Forms.Button()
        Me.bDel = New System.Windows.Forms.Button()
        Me.bMove = New System.Windows.Forms.Button()
        Me.bCopy = New System.Windows.Forms.Button()
        Me.bRB = New System.Windows.Forms.Button()
        Me.bProp = New System.Windows.Forms.Button()
        Me.bRun = New System.Windows.Forms.Button()
        Me.bRef = New System.Windows.Forms.Button()
        Me.lHL = New System.Windows.Forms.Label()
        Me.lChecked = New System.Windows.Forms.Label()
        Me.sc = New System.Windows.Forms.SplitContainer()
        Me.tv = New System.Windows.Forms.TreeView()
        Me.cmsLeft = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiRename = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPath = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRun = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiProp = New System.Windows.Forms.ToolStripMenuItem()
        Me.il = New System.Windows.Forms.ImageList(Me.components)
        Me.lbRight = New System.Windows.Forms.ListBox()
        Me.cmsRight = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiRecycle = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDel = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiMove = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsReload = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiReloadSel = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiReloadAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.sc.Panel1.SuspendLayout()
        Me.sc.Panel2.SuspendLayout()
        Me.sc.SuspendLayout()
        Me.cmsLeft.SuspendLayout()
        Me.cmsRight.SuspendLayout()
        Me.cmsReload.SuspendLayout()
        Me.SuspendLayout()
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
        Me.bOpt.Location = New System.Drawing.Point(584, 9)
        Me.bOpt.Name = "bOpt"
        Me.bOpt.Size = New System.Drawing.Size(33, 33)
        Me.bOpt.TabIndex = 11
        Me.bOpt.UseVisualStyleBackColor = False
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
        Me.bRename.Location = New System.Drawing.Point(51, 9)
        Me.bRename.Name = "bRename"
        Me.bRename.Size = New System.Drawing.Size(33, 33)
        Me.bRename.TabIndex = 3
        Me.bRename.UseVisualStyleBackColor = False
        '
        'bPath
        '
        Me.bPath.AccessibleDescription = ""
        Me.bPath.AccessibleName = "path_res"
        Me.bPath.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bPath.FlatAppearance.BorderSize = 0
        Me.bPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bPath.ForeColor = System.Drawing.Color.White
        Me.bPath.Image = Global.My.Resources.Resources.path32
        Me.bPath.Location = New System.Drawing.Point(93, 9)
        Me.bPath.Name = "bPath"
        Me.bPath.Size = New System.Drawing.Size(33, 33)
        Me.bPath.TabIndex = 4
        Me.bPath.UseVisualStyleBackColor = False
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
        Me.bDel.Location = New System.Drawing.Point(343, 9)
        Me.bDel.Name = "bDel"
        Me.bDel.Size = New System.Drawing.Size(33, 33)
        Me.bDel.TabIndex = 8
        Me.bDel.UseVisualStyleBackColor = False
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
        Me.bMove.Location = New System.Drawing.Point(427, 9)
        Me.bMove.Name = "bMove"
        Me.bMove.Size = New System.Drawing.Size(33, 33)
        Me.bMove.TabIndex = 10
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
        Me.bCopy.Location = New System.Drawing.Point(385, 9)
        Me.bCopy.Name = "bCopy"
        Me.bCopy.Size = New System.Drawing.Size(33, 33)
        Me.bCopy.TabIndex = 9
        Me.bCopy.UseVisualStyleBackColor = False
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
        Me.bRB.Location = New System.Drawing.Point(301, 9)
        Me.bRB.Name = "bRB"
        Me.bRB.Size = New System.Drawing.Size(33, 33)
        Me.bRB.TabIndex = 7
        Me.bRB.UseVisualStyleBackColor = False
        '
        'bProp
        '
        Me.bProp.AccessibleDescription = ""
        Me.bProp.AccessibleName = "pro_res"
        Me.bProp.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bProp.FlatAppearance.BorderSize = 0
        Me.bProp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bProp.ForeColor = System.Drawing.Color.White
        Me.bProp.Image = Global.My.Resources.Resources.info32
        Me.bProp.Location = New System.Drawing.Point(177, 9)
        Me.bProp.Name = "bProp"
        Me.bProp.Size = New System.Drawing.Size(33, 33)
        Me.bProp.TabIndex = 6
        Me.bProp.UseVisualStyleBackColor = False
        '
        'bRun
        '
        Me.bRun.AccessibleDescription = ""
        Me.bRun.AccessibleName = "run_res"
        Me.bRun.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bRun.FlatAppearance.BorderSize = 0
        Me.bRun.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bRun.ForeColor = System.Drawing.Color.White
        Me.bRun.Image = Global.My.Resources.Resources.run32
        Me.bRun.Location = New System.Drawing.Point(135, 9)
        Me.bRun.Name = "bRun"
        Me.bRun.Size = New System.Drawing.Size(33, 33)
        Me.bRun.TabIndex = 5
        Me.bRun.UseVisualStyleBackColor = False
        '
        'bRef
        '
        Me.bRef.AccessibleDescription = ""
        Me.bRef.AccessibleName = "ref_tip"
        Me.bRef.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bRef.FlatAppearance.BorderSize = 0
        Me.bRef.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bRef.ForeColor = System.Drawing.Color.White
        Me.bRef.Image = Global.My.Resources.Resources.refresh32
        Me.bRef.Location = New System.Drawing.Point(9, 9)
        Me.bRef.Name = "bRef"
        Me.bRef.Size = New System.Drawing.Size(33, 33)
        Me.bRef.TabIndex = 2
        Me.bRef.UseVisualStyleBackColor = False
        '
        'lHL
        '
        Me.lHL.AutoSize = True
        Me.lHL.Location = New System.Drawing.Point(9, 471)
        Me.lHL.Name = "lHL"
        Me.lHL.Size = New System.Drawing.Size(137, 15)
        Me.lHL.TabIndex = 17
        Me.lHL.Text = "Highlighted Node: None"
        '
        'lChecked
        '
        Me.lChecked.AutoSize = True
        Me.lChecked.Location = New System.Drawing.Point(9, 495)
        Me.lChecked.Name = "lChecked"
        Me.lChecked.Size = New System.Drawing.Size(155, 15)
        Me.lChecked.TabIndex = 16
        Me.lChecked.Text = "Checked Resource(s): None."
        '
        'sc
        '
        Me.sc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sc.Location = New System.Drawing.Point(-1, 51)
        Me.sc.Name = "sc"
        '
        'sc.Panel1
        '
        Me.sc.Panel1.Controls.Add(Me.tv)
        Me.sc.Panel1MinSize = 210
        '
        'sc.Panel2
        '
        Me.sc.Panel2.Controls.Add(Me.lbRight)
        Me.sc.Size = New System.Drawing.Size(750, 412)
        Me.sc.SplitterDistance = 393
        Me.sc.TabIndex = 15
        '
        'tv
        '
        Me.tv.AccessibleDescription = ""
        Me.tv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tv.CheckBoxes = True
        Me.tv.ContextMenuStrip = Me.cmsLeft
        Me.tv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tv.HideSelection = False
        Me.tv.ImageIndex = 0
        Me.tv.ImageList = Me.il
        Me.tv.ItemHeight = 21
        Me.tv.Location = New System.Drawing.Point(0, 0)
        Me.tv.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tv.Name = "tv"
        Me.tv.SelectedImageIndex = 0
        Me.tv.Size = New System.Drawing.Size(391, 410)
        Me.tv.TabIndex = 0
        '
        'cmsLeft
        '
        Me.cmsLeft.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsLeft.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRename, Me.tsmiPath, Me.tsmiRun, Me.tsmiProp})
        Me.cmsLeft.Name = "cms"
        Me.cmsLeft.Size = New System.Drawing.Size(220, 156)
        '
        'tsmiRename
        '
        Me.tsmiRename.AccessibleDescription = "rename2"
        Me.tsmiRename.Image = Global.My.Resources.Resources.rename32
        Me.tsmiRename.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiRename.Name = "tsmiRename"
        Me.tsmiRename.ShortcutKeyDisplayString = "F2"
        Me.tsmiRename.Size = New System.Drawing.Size(219, 38)
        Me.tsmiRename.Text = "Rename..."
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
        'tsmiProp
        '
        Me.tsmiProp.AccessibleDescription = "pro1"
        Me.tsmiProp.Image = Global.My.Resources.Resources.info32
        Me.tsmiProp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiProp.Name = "tsmiProp"
        Me.tsmiProp.ShortcutKeyDisplayString = "Alt+Enter"
        Me.tsmiProp.Size = New System.Drawing.Size(219, 38)
        Me.tsmiProp.Text = "Properties..."
        '
        'il
        '
        Me.il.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.il.ImageSize = New System.Drawing.Size(20, 16)
        Me.il.TransparentColor = System.Drawing.Color.Transparent
        '
        'lbRight
        '
        Me.lbRight.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbRight.ContextMenuStrip = Me.cmsRight
        Me.lbRight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbRight.FormattingEnabled = True
        Me.lbRight.ItemHeight = 15
        Me.lbRight.Location = New System.Drawing.Point(0, 0)
        Me.lbRight.Name = "lbRight"
        Me.lbRight.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lbRight.Size = New System.Drawing.Size(351, 410)
        Me.lbRight.TabIndex = 1
        '
        'cmsRight
        '
        Me.cmsRight.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsRight.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRecycle, Me.tsmiDel, Me.tsmiCopy, Me.tsmiMove})
        Me.cmsRight.Name = "cms"
        Me.cmsRight.Size = New System.Drawing.Size(223, 156)
        '
        'tsmiRecycle
        '
        Me.tsmiRecycle.AccessibleDescription = "recycle_menu"
        Me.tsmiRecycle.Image = Global.My.Resources.Resources.recycle32
        Me.tsmiRecycle.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiRecycle.Name = "tsmiRecycle"
        Me.tsmiRecycle.ShortcutKeyDisplayString = "Del"
        Me.tsmiRecycle.Size = New System.Drawing.Size(222, 38)
        Me.tsmiRecycle.Text = "Move to Recycle Bin"
        '
        'tsmiDel
        '
        Me.tsmiDel.AccessibleDescription = "del"
        Me.tsmiDel.Image = Global.My.Resources.Resources.del32
        Me.tsmiDel.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiDel.Name = "tsmiDel"
        Me.tsmiDel.ShortcutKeyDisplayString = "Shift+Del"
        Me.tsmiDel.Size = New System.Drawing.Size(222, 38)
        Me.tsmiDel.Text = "Delete"
        '
        'tsmiCopy
        '
        Me.tsmiCopy.AccessibleDescription = "copy_folder"
        Me.tsmiCopy.Image = Global.My.Resources.Resources.copy32
        Me.tsmiCopy.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiCopy.Name = "tsmiCopy"
        Me.tsmiCopy.ShortcutKeyDisplayString = "Ctrl+C"
        Me.tsmiCopy.Size = New System.Drawing.Size(222, 38)
        Me.tsmiCopy.Text = "Copy to folder..."
        '
        'tsmiMove
        '
        Me.tsmiMove.AccessibleDescription = "move_folder"
        Me.tsmiMove.Image = Global.My.Resources.Resources.move32
        Me.tsmiMove.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiMove.Name = "tsmiMove"
        Me.tsmiMove.ShortcutKeyDisplayString = "Ctrl+M"
        Me.tsmiMove.Size = New System.Drawing.Size(222, 38)
        Me.tsmiMove.Text = "Move to folder..."
        '
        'cmsReload
        '
        Me.cmsReload.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsReload.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiReloadSel, Me.tsmiReloadAll})
        Me.cmsReload.Name = "cms"
        Me.cmsReload.Size = New System.Drawing.Size(241, 48)
        '
        'tsmiReloadSel
        '
        Me.tsmiReloadSel.AccessibleDescription = "reload_hl"
        Me.tsmiReloadSel.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiReloadSel.Name = "tsmiReloadSel"
        Me.tsmiReloadSel.ShortcutKeyDisplayString = ""
        Me.tsmiReloadSel.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.tsmiReloadSel.Size = New System.Drawing.Size(240, 22)
        Me.tsmiReloadSel.Text = "Reload selected resource"
        '
        'tsmiReloadAll
        '
        Me.tsmiReloadAll.AccessibleDescription = "reload_all"
        Me.tsmiReloadAll.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiReloadAll.Name = "tsmiReloadAll"
        Me.tsmiReloadAll.ShortcutKeyDisplayString = ""
        Me.tsmiReloadAll.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.tsmiReloadAll.Size = New System.Drawing.Size(240, 22)
        Me.tsmiReloadAll.Text = "Reload whole resources tree"
        '
        'tt
        '
        Me.tt.IsBalloon = True
        '
        'FSW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(804, 555)
        Me.Controls.Add(Me.bOpt)
        Me.Controls.Add(Me.bRename)
        Me.Controls.Add(Me.sc)
        Me.Controls.Add(Me.bPath)
        Me.Controls.Add(Me.lChecked)
        Me.Controls.Add(Me.bDel)
        Me.Controls.Add(Me.lHL)
        Me.Controls.Add(Me.bMove)
        Me.Controls.Add(Me.bRef)
        Me.Controls.Add(Me.bCopy)
        Me.Controls.Add(Me.bRun)
        Me.Controls.Add(Me.bRB)
        Me.Controls.Add(Me.bProp)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FSW"
        Me.Tag = "930"
        Me.Text = "FS"
        Me.sc.Panel1.ResumeLayout(False)
        Me.sc.Panel2.ResumeLayout(False)
        Me.sc.ResumeLayout(False)
        Me.cmsLeft.ResumeLayout(False)
        Me.cmsRight.ResumeLayout(False)
        Me.cmsReload.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bOpt As System.Windows.Forms.Button
    Friend WithEvents bRename As System.Windows.Forms.Button
    Friend WithEvents bPath As System.Windows.Forms.Button
    Friend WithEvents bDel As System.Windows.Forms.Button
    Friend WithEvents bMove As System.Windows.Forms.Button
    Friend WithEvents bCopy As System.Windows.Forms.Button
    Friend WithEvents bRB As System.Windows.Forms.Button
    Friend WithEvents bProp As System.Windows.Forms.Button
    Friend WithEvents bRun As System.Windows.Forms.Button
    Friend WithEvents bRef As System.Windows.Forms.Button
    Friend WithEvents lHL As System.Windows.Forms.Label
    Friend WithEvents lChecked As System.Windows.Forms.Label
    Friend WithEvents sc As System.Windows.Forms.SplitContainer
    Friend WithEvents tv As System.Windows.Forms.TreeView
    Friend WithEvents lbRight As System.Windows.Forms.ListBox
    Friend WithEvents cmsRight As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiRecycle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiDel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiMove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsLeft As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiRename As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPath As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRun As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiProp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsReload As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiReloadSel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiReloadAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents il As System.Windows.Forms.ImageList
    Friend WithEvents tt As System.Windows.Forms.ToolTip
End Class
