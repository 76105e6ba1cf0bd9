<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AMW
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
        Me.lGoPro = New System.Windows.Forms.Label()
        Me.bFind = New System.Windows.Forms.Button()
        Me.bOpt = New System.Windows.Forms.Button()
        Me.bRef = New System.Windows.Forms.Button()
        Me.bLogs = New System.Windows.Forms.Button()
        Me.bPath = New System.Windows.Forms.Button()
        Me.bExclude = New System.Windows.Forms.Button()
        Me.rbSpecific = New System.Windows.Forms.RadioButton()
        Me.rbExact = New System.Windows.Forms.RadioButton()
        Me.cbExact = New System.Windows.Forms.ComboBox()
        Me.dtpT = New System.Windows.Forms.DateTimePicker()
        Me.dtpF = New System.Windows.Forms.DateTimePicker()
        Me.lSub = New System.Windows.Forms.Label()
        Me.tlv = New BRIROVO.UIControl.TListView()
        Me.chAMTime = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAMAction = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAMResource = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAMNewName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cms = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiReload = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiFind = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiExclude = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiExcludeSelectedRight = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiExcludeParentRight = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPath = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLogs = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsExclude = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiExcludeSelected = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiExcludeParent = New System.Windows.Forms.ToolStripMenuItem()
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.t = New System.Windows.Forms.Timer(Me.components)
        Me.cms.SuspendLayout()
        Me.cmsExclude.SuspendLayout()
        Me.SuspendLayout()
        '
        'lGoPro
        '
        Me.lGoPro.AccessibleName = "pro_key"
        Me.lGoPro.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lGoPro.Image = Global.My.Resources.Resources.pro_key24
        Me.lGoPro.Location = New System.Drawing.Point(457, 13)
        Me.lGoPro.Name = "lGoPro"
        Me.lGoPro.Size = New System.Drawing.Size(24, 24)
        Me.lGoPro.TabIndex = 526
        '
        'bFind
        '
        Me.bFind.AccessibleDescription = ""
        Me.bFind.AccessibleName = "find_tip5"
        Me.bFind.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bFind.FlatAppearance.BorderSize = 0
        Me.bFind.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bFind.ForeColor = System.Drawing.Color.White
        Me.bFind.Image = Global.My.Resources.Resources.find32
        Me.bFind.Location = New System.Drawing.Point(51, 9)
        Me.bFind.Name = "bFind"
        Me.bFind.Size = New System.Drawing.Size(33, 33)
        Me.bFind.TabIndex = 1
        Me.bFind.UseVisualStyleBackColor = False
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
        Me.bOpt.Location = New System.Drawing.Point(675, 9)
        Me.bOpt.Name = "bOpt"
        Me.bOpt.Size = New System.Drawing.Size(33, 33)
        Me.bOpt.TabIndex = 5
        Me.bOpt.UseVisualStyleBackColor = False
        '
        'bRef
        '
        Me.bRef.AccessibleDescription = ""
        Me.bRef.AccessibleName = "reload3"
        Me.bRef.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bRef.FlatAppearance.BorderSize = 0
        Me.bRef.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bRef.ForeColor = System.Drawing.Color.White
        Me.bRef.Image = Global.My.Resources.Resources.refresh32
        Me.bRef.Location = New System.Drawing.Point(9, 9)
        Me.bRef.Name = "bRef"
        Me.bRef.Size = New System.Drawing.Size(33, 33)
        Me.bRef.TabIndex = 0
        Me.bRef.UseVisualStyleBackColor = False
        '
        'bLogs
        '
        Me.bLogs.AccessibleDescription = "man_log"
        Me.bLogs.AccessibleName = "man_log_tip"
        Me.bLogs.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bLogs.FlatAppearance.BorderSize = 0
        Me.bLogs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bLogs.ForeColor = System.Drawing.Color.White
        Me.bLogs.Image = Global.My.Resources.Resources.logs32
        Me.bLogs.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bLogs.Location = New System.Drawing.Point(323, 9)
        Me.bLogs.Name = "bLogs"
        Me.bLogs.Size = New System.Drawing.Size(118, 33)
        Me.bLogs.TabIndex = 4
        Me.bLogs.Text = "Manage logs"
        Me.bLogs.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bLogs.UseVisualStyleBackColor = False
        '
        'bPath
        '
        Me.bPath.AccessibleDescription = "fpath"
        Me.bPath.AccessibleName = "path_res"
        Me.bPath.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bPath.FlatAppearance.BorderSize = 0
        Me.bPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bPath.ForeColor = System.Drawing.Color.White
        Me.bPath.Image = Global.My.Resources.Resources.path32
        Me.bPath.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bPath.Location = New System.Drawing.Point(192, 9)
        Me.bPath.Name = "bPath"
        Me.bPath.Size = New System.Drawing.Size(123, 33)
        Me.bPath.TabIndex = 3
        Me.bPath.Text = "Copy full path"
        Me.bPath.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bPath.UseVisualStyleBackColor = False
        '
        'bExclude
        '
        Me.bExclude.AccessibleDescription = "exclude"
        Me.bExclude.AccessibleName = ""
        Me.bExclude.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bExclude.Enabled = False
        Me.bExclude.FlatAppearance.BorderSize = 0
        Me.bExclude.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bExclude.ForeColor = System.Drawing.Color.White
        Me.bExclude.Image = Global.My.Resources.Resources.exclude32
        Me.bExclude.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bExclude.Location = New System.Drawing.Point(93, 9)
        Me.bExclude.Name = "bExclude"
        Me.bExclude.Size = New System.Drawing.Size(98, 33)
        Me.bExclude.TabIndex = 2
        Me.bExclude.Text = "Exclude"
        Me.bExclude.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bExclude.UseVisualStyleBackColor = False
        '
        'rbSpecific
        '
        Me.rbSpecific.AccessibleDescription = "date_range"
        Me.rbSpecific.AutoSize = True
        Me.rbSpecific.Location = New System.Drawing.Point(168, 458)
        Me.rbSpecific.Name = "rbSpecific"
        Me.rbSpecific.Size = New System.Drawing.Size(125, 19)
        Me.rbSpecific.TabIndex = 8
        Me.rbSpecific.Text = "&Specific date range"
        Me.rbSpecific.UseVisualStyleBackColor = True
        '
        'rbExact
        '
        Me.rbExact.AccessibleDescription = "exact_period"
        Me.rbExact.AutoSize = True
        Me.rbExact.Checked = True
        Me.rbExact.Location = New System.Drawing.Point(9, 458)
        Me.rbExact.Name = "rbExact"
        Me.rbExact.Size = New System.Drawing.Size(90, 19)
        Me.rbExact.TabIndex = 7
        Me.rbExact.TabStop = True
        Me.rbExact.Text = "&Exact period"
        Me.rbExact.UseVisualStyleBackColor = True
        '
        'cbExact
        '
        Me.cbExact.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbExact.FormattingEnabled = True
        Me.cbExact.Location = New System.Drawing.Point(9, 483)
        Me.cbExact.Name = "cbExact"
        Me.cbExact.Size = New System.Drawing.Size(150, 23)
        Me.cbExact.TabIndex = 9
        '
        'dtpT
        '
        Me.dtpT.CustomFormat = ""
        Me.dtpT.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.dtpT.Location = New System.Drawing.Point(431, 483)
        Me.dtpT.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpT.Name = "dtpT"
        Me.dtpT.Size = New System.Drawing.Size(233, 23)
        Me.dtpT.TabIndex = 12
        '
        'dtpF
        '
        Me.dtpF.CustomFormat = ""
        Me.dtpF.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.dtpF.Location = New System.Drawing.Point(168, 483)
        Me.dtpF.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpF.Name = "dtpF"
        Me.dtpF.Size = New System.Drawing.Size(233, 23)
        Me.dtpF.TabIndex = 10
        '
        'lSub
        '
        Me.lSub.AutoSize = True
        Me.lSub.Location = New System.Drawing.Point(410, 487)
        Me.lSub.Name = "lSub"
        Me.lSub.Size = New System.Drawing.Size(12, 15)
        Me.lSub.TabIndex = 11
        Me.lSub.Text = "-"
        '
        'tlv
        '
        Me.tlv.AllowColumnReorder = True
        Me.tlv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chAMTime, Me.chAMAction, Me.chAMResource, Me.chAMNewName})
        Me.tlv.ContextMenuStrip = Me.cms
        Me.tlv.FullRowSelect = True
        Me.tlv.GridLines = True
        Me.tlv.HideSelection = False
        Me.tlv.Location = New System.Drawing.Point(-1, 51)
        Me.tlv.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tlv.MultiSelect = False
        Me.tlv.Name = "tlv"
        Me.tlv.ShowItemToolTips = True
        Me.tlv.Size = New System.Drawing.Size(698, 402)
        Me.tlv.TabIndex = 6
        Me.tlv.UseCompatibleStateImageBehavior = False
        Me.tlv.View = System.Windows.Forms.View.Details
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
        'cms
        '
        Me.cms.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cms.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiReload, Me.tsmiFind, Me.tsmiExclude, Me.tsmiPath, Me.tsmiLogs})
        Me.cms.Name = "cms"
        Me.cms.Size = New System.Drawing.Size(185, 194)
        '
        'tsmiReload
        '
        Me.tsmiReload.AccessibleDescription = "reload4"
        Me.tsmiReload.Image = Global.My.Resources.Resources.refresh32
        Me.tsmiReload.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiReload.Name = "tsmiReload"
        Me.tsmiReload.ShortcutKeyDisplayString = "F5"
        Me.tsmiReload.Size = New System.Drawing.Size(184, 38)
        Me.tsmiReload.Text = "Reload"
        '
        'tsmiFind
        '
        Me.tsmiFind.AccessibleDescription = "find"
        Me.tsmiFind.Image = Global.My.Resources.Resources.find32
        Me.tsmiFind.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiFind.Name = "tsmiFind"
        Me.tsmiFind.ShortcutKeyDisplayString = "F3"
        Me.tsmiFind.Size = New System.Drawing.Size(184, 38)
        Me.tsmiFind.Text = "Find..."
        '
        'tsmiExclude
        '
        Me.tsmiExclude.AccessibleDescription = "exclude"
        Me.tsmiExclude.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiExcludeSelectedRight, Me.tsmiExcludeParentRight})
        Me.tsmiExclude.Image = Global.My.Resources.Resources.exclude32
        Me.tsmiExclude.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiExclude.Name = "tsmiExclude"
        Me.tsmiExclude.ShortcutKeyDisplayString = ""
        Me.tsmiExclude.Size = New System.Drawing.Size(184, 38)
        Me.tsmiExclude.Text = "Exclude"
        '
        'tsmiExcludeSelectedRight
        '
        Me.tsmiExcludeSelectedRight.AccessibleDescription = "exclude_sel"
        Me.tsmiExcludeSelectedRight.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(11, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.tsmiExcludeSelectedRight.ForeColor = System.Drawing.Color.White
        Me.tsmiExcludeSelectedRight.Name = "tsmiExcludeSelectedRight"
        Me.tsmiExcludeSelectedRight.Size = New System.Drawing.Size(357, 22)
        Me.tsmiExcludeSelectedRight.Text = "Add selected resource to excluding list"
        '
        'tsmiExcludeParentRight
        '
        Me.tsmiExcludeParentRight.AccessibleDescription = "exclude_loc"
        Me.tsmiExcludeParentRight.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(11, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.tsmiExcludeParentRight.ForeColor = System.Drawing.Color.White
        Me.tsmiExcludeParentRight.Name = "tsmiExcludeParentRight"
        Me.tsmiExcludeParentRight.Size = New System.Drawing.Size(357, 22)
        Me.tsmiExcludeParentRight.Text = "Add the location of selected resource to excluding list"
        '
        'tsmiPath
        '
        Me.tsmiPath.AccessibleDescription = "fpath"
        Me.tsmiPath.Image = Global.My.Resources.Resources.path32
        Me.tsmiPath.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiPath.Name = "tsmiPath"
        Me.tsmiPath.ShortcutKeyDisplayString = "F4"
        Me.tsmiPath.Size = New System.Drawing.Size(184, 38)
        Me.tsmiPath.Text = "Copy full path"
        '
        'tsmiLogs
        '
        Me.tsmiLogs.AccessibleDescription = "man_log"
        Me.tsmiLogs.Image = Global.My.Resources.Resources.logs32
        Me.tsmiLogs.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiLogs.Name = "tsmiLogs"
        Me.tsmiLogs.ShortcutKeyDisplayString = ""
        Me.tsmiLogs.Size = New System.Drawing.Size(184, 38)
        Me.tsmiLogs.Text = "Manage logs"
        '
        'cmsExclude
        '
        Me.cmsExclude.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsExclude.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiExcludeSelected, Me.tsmiExcludeParent})
        Me.cmsExclude.Name = "cms"
        Me.cmsExclude.Size = New System.Drawing.Size(358, 48)
        '
        'tsmiExcludeSelected
        '
        Me.tsmiExcludeSelected.AccessibleDescription = "exclude_sel"
        Me.tsmiExcludeSelected.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiExcludeSelected.Name = "tsmiExcludeSelected"
        Me.tsmiExcludeSelected.ShortcutKeyDisplayString = ""
        Me.tsmiExcludeSelected.Size = New System.Drawing.Size(357, 22)
        Me.tsmiExcludeSelected.Text = "Add selected resource to excluding list"
        '
        'tsmiExcludeParent
        '
        Me.tsmiExcludeParent.AccessibleDescription = "exclude_loc"
        Me.tsmiExcludeParent.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiExcludeParent.Name = "tsmiExcludeParent"
        Me.tsmiExcludeParent.ShortcutKeyDisplayString = ""
        Me.tsmiExcludeParent.Size = New System.Drawing.Size(357, 22)
        Me.tsmiExcludeParent.Text = "Add the location of selected resource to excluding list"
        '
        'tt
        '
        Me.tt.IsBalloon = True
        '
        't
        '
        Me.t.Enabled = True
        Me.t.Interval = 120000
        '
        'AMW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(768, 601)
        Me.Controls.Add(Me.lGoPro)
        Me.Controls.Add(Me.bFind)
        Me.Controls.Add(Me.bLogs)
        Me.Controls.Add(Me.bOpt)
        Me.Controls.Add(Me.tlv)
        Me.Controls.Add(Me.bRef)
        Me.Controls.Add(Me.lSub)
        Me.Controls.Add(Me.dtpF)
        Me.Controls.Add(Me.bPath)
        Me.Controls.Add(Me.dtpT)
        Me.Controls.Add(Me.bExclude)
        Me.Controls.Add(Me.cbExact)
        Me.Controls.Add(Me.rbSpecific)
        Me.Controls.Add(Me.rbExact)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "AMW"
        Me.Text = "AM"
        Me.cms.ResumeLayout(False)
        Me.cmsExclude.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lGoPro As System.Windows.Forms.Label
    Friend WithEvents bFind As System.Windows.Forms.Button
    Friend WithEvents bOpt As System.Windows.Forms.Button
    Friend WithEvents bRef As System.Windows.Forms.Button
    Friend WithEvents bLogs As System.Windows.Forms.Button
    Friend WithEvents bPath As System.Windows.Forms.Button
    Friend WithEvents bExclude As System.Windows.Forms.Button
    Friend WithEvents rbSpecific As System.Windows.Forms.RadioButton
    Friend WithEvents rbExact As System.Windows.Forms.RadioButton
    Friend WithEvents cbExact As System.Windows.Forms.ComboBox
    Friend WithEvents dtpT As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpF As System.Windows.Forms.DateTimePicker
    Friend WithEvents lSub As System.Windows.Forms.Label
    Friend WithEvents tlv As BRIROVO.UIControl.TListView
    Friend WithEvents chAMTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents chAMAction As System.Windows.Forms.ColumnHeader
    Friend WithEvents chAMResource As System.Windows.Forms.ColumnHeader
    Friend WithEvents chAMNewName As System.Windows.Forms.ColumnHeader
    Friend WithEvents cms As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiReload As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFind As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiExclude As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiExcludeSelectedRight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiExcludeParentRight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPath As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLogs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsExclude As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiExcludeSelected As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiExcludeParent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tt As System.Windows.Forms.ToolTip
    Friend WithEvents t As System.Windows.Forms.Timer
End Class
