<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OPW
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
        Me.bRestore = New System.Windows.Forms.Button
        Me.llExport = New System.Windows.Forms.LinkLabel
        Me.llNone = New System.Windows.Forms.LinkLabel
        Me.llAll = New System.Windows.Forms.LinkLabel
        Me.llRecom = New System.Windows.Forms.LinkLabel
        Me.bOptimize = New System.Windows.Forms.Button
        Me.sc = New System.Windows.Forms.SplitContainer
        Me.tv = New System.Windows.Forms.TreeView
        Me.cmsLeft = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAnalyse = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiRecom = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAll = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNone = New System.Windows.Forms.ToolStripMenuItem
        Me.il = New System.Windows.Forms.ImageList(Me.components)
        Me.tlv = New BRIROVO.UIControl.TListView
        Me.chType = New System.Windows.Forms.ColumnHeader
        Me.chItem = New System.Windows.Forms.ColumnHeader
        Me.chCurrent = New System.Windows.Forms.ColumnHeader
        Me.chOptimum = New System.Windows.Forms.ColumnHeader
        Me.cmsRight = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiOptimize = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRestore = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiExport = New System.Windows.Forms.ToolStripMenuItem
        Me.lSum = New System.Windows.Forms.Label
        Me.lDescProg = New System.Windows.Forms.Label
        Me.bAnalyse = New System.Windows.Forms.Button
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
        'bRestore
        '
        Me.bRestore.AccessibleDescription = "restore_s"
        Me.bRestore.AccessibleName = ""
        Me.bRestore.AutoSize = True
        Me.bRestore.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bRestore.FlatAppearance.BorderSize = 0
        Me.bRestore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bRestore.ForeColor = System.Drawing.Color.White
        Me.bRestore.Location = New System.Drawing.Point(648, 367)
        Me.bRestore.Name = "bRestore"
        Me.bRestore.Size = New System.Drawing.Size(57, 27)
        Me.bRestore.TabIndex = 8005
        Me.bRestore.Tag = ""
        Me.bRestore.Text = "&Restore"
        Me.bRestore.UseVisualStyleBackColor = False
        '
        'llExport
        '
        Me.llExport.AccessibleDescription = "export_file"
        Me.llExport.AutoSize = True
        Me.llExport.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llExport.Location = New System.Drawing.Point(655, 410)
        Me.llExport.Name = "llExport"
        Me.llExport.Size = New System.Drawing.Size(83, 15)
        Me.llExport.TabIndex = 8009
        Me.llExport.TabStop = True
        Me.llExport.Text = "Export to file..."
        '
        'llNone
        '
        Me.llNone.AccessibleDescription = "uncheck_all"
        Me.llNone.AutoSize = True
        Me.llNone.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llNone.Location = New System.Drawing.Point(467, 404)
        Me.llNone.Name = "llNone"
        Me.llNone.Size = New System.Drawing.Size(68, 15)
        Me.llNone.TabIndex = 8008
        Me.llNone.TabStop = True
        Me.llNone.Text = "Uncheck all"
        '
        'llAll
        '
        Me.llAll.AccessibleDescription = "check_all1"
        Me.llAll.AutoSize = True
        Me.llAll.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llAll.Location = New System.Drawing.Point(388, 404)
        Me.llAll.Name = "llAll"
        Me.llAll.Size = New System.Drawing.Size(55, 15)
        Me.llAll.TabIndex = 8007
        Me.llAll.TabStop = True
        Me.llAll.Text = "Check all"
        '
        'llRecom
        '
        Me.llRecom.AccessibleDescription = "recom"
        Me.llRecom.AutoSize = True
        Me.llRecom.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llRecom.Location = New System.Drawing.Point(295, 400)
        Me.llRecom.Name = "llRecom"
        Me.llRecom.Size = New System.Drawing.Size(88, 15)
        Me.llRecom.TabIndex = 8006
        Me.llRecom.TabStop = True
        Me.llRecom.Text = "Recommended"
        '
        'bOptimize
        '
        Me.bOptimize.AccessibleDescription = "optimize_s"
        Me.bOptimize.AccessibleName = ""
        Me.bOptimize.AutoSize = True
        Me.bOptimize.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bOptimize.Enabled = False
        Me.bOptimize.FlatAppearance.BorderSize = 0
        Me.bOptimize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bOptimize.ForeColor = System.Drawing.Color.White
        Me.bOptimize.Location = New System.Drawing.Point(184, 398)
        Me.bOptimize.Name = "bOptimize"
        Me.bOptimize.Size = New System.Drawing.Size(65, 27)
        Me.bOptimize.TabIndex = 8004
        Me.bOptimize.Tag = ""
        Me.bOptimize.Text = "Optimize"
        Me.bOptimize.UseVisualStyleBackColor = False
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
        Me.sc.Panel1MinSize = 200
        '
        'sc.Panel2
        '
        Me.sc.Panel2.Controls.Add(Me.tlv)
        Me.sc.Size = New System.Drawing.Size(1172, 363)
        Me.sc.SplitterDistance = 200
        Me.sc.TabIndex = 194
        '
        'tv
        '
        Me.tv.AccessibleDescription = ""
        Me.tv.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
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
        Me.tv.ShowLines = False
        Me.tv.ShowNodeToolTips = True
        Me.tv.ShowRootLines = False
        Me.tv.Size = New System.Drawing.Size(198, 361)
        Me.tv.TabIndex = 8001
        '
        'cmsLeft
        '
        Me.cmsLeft.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsLeft.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAnalyse, Me.ToolStripSeparator10, Me.tsmiRecom, Me.tsmiAll, Me.tsmiNone})
        Me.cmsLeft.Name = "cms"
        Me.cmsLeft.Size = New System.Drawing.Size(165, 98)
        '
        'tsmiAnalyse
        '
        Me.tsmiAnalyse.AccessibleDescription = "analyse"
        Me.tsmiAnalyse.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tsmiAnalyse.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiAnalyse.Name = "tsmiAnalyse"
        Me.tsmiAnalyse.ShortcutKeyDisplayString = ""
        Me.tsmiAnalyse.Size = New System.Drawing.Size(164, 22)
        Me.tsmiAnalyse.Text = "Analyse"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(161, 6)
        '
        'tsmiRecom
        '
        Me.tsmiRecom.AccessibleDescription = "recom"
        Me.tsmiRecom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tsmiRecom.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiRecom.Name = "tsmiRecom"
        Me.tsmiRecom.ShortcutKeyDisplayString = ""
        Me.tsmiRecom.Size = New System.Drawing.Size(164, 22)
        Me.tsmiRecom.Text = "Check all"
        '
        'tsmiAll
        '
        Me.tsmiAll.AccessibleDescription = "check_all1"
        Me.tsmiAll.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tsmiAll.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiAll.Name = "tsmiAll"
        Me.tsmiAll.ShortcutKeyDisplayString = ""
        Me.tsmiAll.Size = New System.Drawing.Size(164, 22)
        Me.tsmiAll.Text = "Invert checks"
        '
        'tsmiNone
        '
        Me.tsmiNone.AccessibleDescription = "uncheck_all"
        Me.tsmiNone.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tsmiNone.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiNone.Name = "tsmiNone"
        Me.tsmiNone.ShortcutKeyDisplayString = ""
        Me.tsmiNone.Size = New System.Drawing.Size(164, 22)
        Me.tsmiNone.Text = "Check by finding"
        '
        'il
        '
        Me.il.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.il.ImageSize = New System.Drawing.Size(20, 16)
        Me.il.TransparentColor = System.Drawing.Color.Transparent
        '
        'tlv
        '
        Me.tlv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tlv.CheckBoxes = True
        Me.tlv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chType, Me.chItem, Me.chCurrent, Me.chOptimum})
        Me.tlv.ContextMenuStrip = Me.cmsRight
        Me.tlv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlv.FullRowSelect = True
        Me.tlv.GridLines = True
        Me.tlv.HideSelection = False
        Me.tlv.Location = New System.Drawing.Point(0, 0)
        Me.tlv.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tlv.Name = "tlv"
        Me.tlv.ShowItemToolTips = True
        Me.tlv.Size = New System.Drawing.Size(966, 361)
        Me.tlv.SmallImageList = Me.il
        Me.tlv.TabIndex = 8002
        Me.tlv.UseCompatibleStateImageBehavior = False
        Me.tlv.View = System.Windows.Forms.View.Details
        '
        'chType
        '
        Me.chType.Name = "chType"
        Me.chType.Tag = ""
        Me.chType.Text = "Type"
        Me.chType.Width = 181
        '
        'chItem
        '
        Me.chItem.Name = "chItem"
        Me.chItem.Tag = ""
        Me.chItem.Text = "Item"
        Me.chItem.Width = 267
        '
        'chCurrent
        '
        Me.chCurrent.Name = "chCurrent"
        Me.chCurrent.Text = "Current"
        Me.chCurrent.Width = 143
        '
        'chOptimum
        '
        Me.chOptimum.Name = "chOptimum"
        Me.chOptimum.Text = "Optimum"
        Me.chOptimum.Width = 80
        '
        'cmsRight
        '
        Me.cmsRight.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsRight.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiOptimize, Me.tsmiRestore, Me.ToolStripSeparator12, Me.tsmiExport})
        Me.cmsRight.Name = "cms"
        Me.cmsRight.Size = New System.Drawing.Size(151, 76)
        '
        'tsmiOptimize
        '
        Me.tsmiOptimize.AccessibleDescription = "optimize_s"
        Me.tsmiOptimize.Enabled = False
        Me.tsmiOptimize.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiOptimize.Name = "tsmiOptimize"
        Me.tsmiOptimize.ShortcutKeyDisplayString = ""
        Me.tsmiOptimize.Size = New System.Drawing.Size(150, 22)
        Me.tsmiOptimize.Text = "Optimize"
        '
        'tsmiRestore
        '
        Me.tsmiRestore.AccessibleDescription = "restore_s"
        Me.tsmiRestore.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiRestore.Name = "tsmiRestore"
        Me.tsmiRestore.ShortcutKeyDisplayString = ""
        Me.tsmiRestore.Size = New System.Drawing.Size(150, 22)
        Me.tsmiRestore.Text = "Restore"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(147, 6)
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
        'lSum
        '
        Me.lSum.AutoSize = True
        Me.lSum.Location = New System.Drawing.Point(9, 27)
        Me.lSum.Name = "lSum"
        Me.lSum.Size = New System.Drawing.Size(0, 15)
        Me.lSum.TabIndex = 184
        '
        'lDescProg
        '
        Me.lDescProg.AutoSize = True
        Me.lDescProg.Location = New System.Drawing.Point(9, 460)
        Me.lDescProg.Name = "lDescProg"
        Me.lDescProg.Size = New System.Drawing.Size(82, 15)
        Me.lDescProg.TabIndex = 1
        Me.lDescProg.Text = "desc & progress"
        '
        'bAnalyse
        '
        Me.bAnalyse.AccessibleDescription = "analyse"
        Me.bAnalyse.AccessibleName = "analyse_tip"
        Me.bAnalyse.AutoSize = True
        Me.bAnalyse.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bAnalyse.FlatAppearance.BorderSize = 0
        Me.bAnalyse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bAnalyse.ForeColor = System.Drawing.Color.White
        Me.bAnalyse.Location = New System.Drawing.Point(9, 398)
        Me.bAnalyse.Name = "bAnalyse"
        Me.bAnalyse.Size = New System.Drawing.Size(58, 27)
        Me.bAnalyse.TabIndex = 8003
        Me.bAnalyse.Tag = ""
        Me.bAnalyse.Text = "Analyse"
        Me.bAnalyse.UseVisualStyleBackColor = False
        '
        'pProgress
        '
        Me.pProgress.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.pProgress.Controls.Add(Me.lProgText)
        Me.pProgress.Location = New System.Drawing.Point(9, 9)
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
        Me.lProgText.Text = "25%"
        Me.lProgText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tt
        '
        Me.tt.IsBalloon = True
        '
        'OPW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(873, 493)
        Me.Controls.Add(Me.lSum)
        Me.Controls.Add(Me.bRestore)
        Me.Controls.Add(Me.llExport)
        Me.Controls.Add(Me.sc)
        Me.Controls.Add(Me.llNone)
        Me.Controls.Add(Me.pProgress)
        Me.Controls.Add(Me.llAll)
        Me.Controls.Add(Me.bAnalyse)
        Me.Controls.Add(Me.llRecom)
        Me.Controls.Add(Me.lDescProg)
        Me.Controls.Add(Me.bOptimize)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "OPW"
        Me.Tag = "1024"
        Me.Text = "OP"
        Me.sc.Panel1.ResumeLayout(False)
        Me.sc.Panel2.ResumeLayout(False)
        Me.sc.ResumeLayout(False)
        Me.cmsLeft.ResumeLayout(False)
        Me.cmsRight.ResumeLayout(False)
        Me.pProgress.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bRestore As System.Windows.Forms.Button
    Friend WithEvents llExport As System.Windows.Forms.LinkLabel
    Friend WithEvents llNone As System.Windows.Forms.LinkLabel
    Friend WithEvents llAll As System.Windows.Forms.LinkLabel
    Friend WithEvents llRecom As System.Windows.Forms.LinkLabel
    Friend WithEvents bOptimize As System.Windows.Forms.Button
    Friend WithEvents sc As System.Windows.Forms.SplitContainer
    Friend WithEvents tv As System.Windows.Forms.TreeView
    Friend WithEvents tlv As BRIROVO.UIControl.TListView
    Friend WithEvents chType As System.Windows.Forms.ColumnHeader
    Friend WithEvents chItem As System.Windows.Forms.ColumnHeader
    Friend WithEvents chCurrent As System.Windows.Forms.ColumnHeader
    Friend WithEvents chOptimum As System.Windows.Forms.ColumnHeader
    Friend WithEvents lSum As System.Windows.Forms.Label
    Friend WithEvents lDescProg As System.Windows.Forms.Label
    Friend WithEvents bAnalyse As System.Windows.Forms.Button
    Friend WithEvents pProgress As System.Windows.Forms.Panel
    Friend WithEvents lProgText As System.Windows.Forms.Label
    Friend WithEvents cmsLeft As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiAnalyse As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiRecom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNone As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsRight As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiOptimize As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRestore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents il As System.Windows.Forms.ImageList
    Friend WithEvents tt As System.Windows.Forms.ToolTip
End Class
