<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class D2FW
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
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

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.llResetSizes = New System.Windows.Forms.LinkLabel()
        Me.llResetTypes = New System.Windows.Forms.LinkLabel()
        Me.llResetRes = New System.Windows.Forms.LinkLabel()
        Me.pProgress = New System.Windows.Forms.Panel()
        Me.lProgText = New System.Windows.Forms.Label()
        Me.lTypes = New System.Windows.Forms.Label()
        Me.lDrives = New System.Windows.Forms.Label()
        Me.lCurrent = New System.Windows.Forms.Label()
        Me.lPrompt = New System.Windows.Forms.Label()
        Me.pTypes = New System.Windows.Forms.Panel()
        Me.cbTE = New System.Windows.Forms.CheckBox()
        Me.cbTS = New System.Windows.Forms.CheckBox()
        Me.cbTNoExt = New System.Windows.Forms.CheckBox()
        Me.cbTExt = New System.Windows.Forms.CheckBox()
        Me.cbTC = New System.Windows.Forms.CheckBox()
        Me.cbTAp = New System.Windows.Forms.CheckBox()
        Me.cbTI = New System.Windows.Forms.CheckBox()
        Me.cbTD = New System.Windows.Forms.CheckBox()
        Me.cbTAu = New System.Windows.Forms.CheckBox()
        Me.cbTV = New System.Windows.Forms.CheckBox()
        Me.cbTA = New System.Windows.Forms.CheckBox()
        Me.tbTE = New System.Windows.Forms.TextBox()
        Me.tbTS = New System.Windows.Forms.TextBox()
        Me.pDrives = New System.Windows.Forms.Panel()
        Me.llSelFF = New System.Windows.Forms.LinkLabel()
        Me.llSelDrives = New System.Windows.Forms.LinkLabel()
        Me.lbFF = New System.Windows.Forms.ListBox()
        Me.rbFF = New System.Windows.Forms.RadioButton()
        Me.cbNetwork = New System.Windows.Forms.CheckBox()
        Me.cbSystem = New System.Windows.Forms.CheckBox()
        Me.cbCD = New System.Windows.Forms.CheckBox()
        Me.rbExcept = New System.Windows.Forms.RadioButton()
        Me.rbSpecify = New System.Windows.Forms.RadioButton()
        Me.rbAll = New System.Windows.Forms.RadioButton()
        Me.tbDrives = New System.Windows.Forms.TextBox()
        Me.bFind = New System.Windows.Forms.Button()
        Me.bOpt = New System.Windows.Forms.Button()
        Me.bLoad = New System.Windows.Forms.Button()
        Me.bReset = New System.Windows.Forms.Button()
        Me.lSizes = New System.Windows.Forms.Label()
        Me.pSize = New System.Windows.Forms.Panel()
        Me.cbSE = New System.Windows.Forms.CheckBox()
        Me.cbST = New System.Windows.Forms.CheckBox()
        Me.cbSS = New System.Windows.Forms.CheckBox()
        Me.cbSM = New System.Windows.Forms.CheckBox()
        Me.cbSL = New System.Windows.Forms.CheckBox()
        Me.cbSG = New System.Windows.Forms.CheckBox()
        Me.cbSH = New System.Windows.Forms.CheckBox()
        Me.cbSA = New System.Windows.Forms.CheckBox()
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.llClsFF = New System.Windows.Forms.LinkLabel()
        Me.pProgress.SuspendLayout()
        Me.pTypes.SuspendLayout()
        Me.pDrives.SuspendLayout()
        Me.pSize.SuspendLayout()
        Me.SuspendLayout()
        '
        'llResetSizes
        '
        Me.llResetSizes.AccessibleDescription = "reset3"
        Me.llResetSizes.AutoSize = True
        Me.llResetSizes.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llResetSizes.Location = New System.Drawing.Point(347, 320)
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
        Me.llResetTypes.Location = New System.Drawing.Point(594, 7)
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
        Me.llResetRes.Location = New System.Drawing.Point(363, 7)
        Me.llResetRes.Name = "llResetRes"
        Me.llResetRes.Size = New System.Drawing.Size(35, 15)
        Me.llResetRes.TabIndex = 180
        Me.llResetRes.TabStop = True
        Me.llResetRes.Text = "Reset"
        '
        'pProgress
        '
        Me.pProgress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pProgress.Controls.Add(Me.lProgText)
        Me.pProgress.Location = New System.Drawing.Point(424, 439)
        Me.pProgress.Name = "pProgress"
        Me.pProgress.Size = New System.Drawing.Size(237, 25)
        Me.pProgress.TabIndex = 179
        Me.pProgress.Visible = False
        '
        'lProgText
        '
        Me.lProgText.AccessibleDescription = ""
        Me.lProgText.Font = New System.Drawing.Font("Segoe UI", 9.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lProgText.ForeColor = System.Drawing.Color.White
        Me.lProgText.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lProgText.Location = New System.Drawing.Point(0, 0)
        Me.lProgText.Name = "lProgText"
        Me.lProgText.Size = New System.Drawing.Size(177, 23)
        Me.lProgText.TabIndex = 176
        Me.lProgText.Text = "2 / 5: Comparing..."
        Me.lProgText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lTypes
        '
        Me.lTypes.AccessibleDescription = "sel_type"
        Me.lTypes.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lTypes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lTypes.Location = New System.Drawing.Point(424, 0)
        Me.lTypes.Name = "lTypes"
        Me.lTypes.Size = New System.Drawing.Size(237, 28)
        Me.lTypes.TabIndex = 23
        Me.lTypes.Text = "Select Type(s)"
        Me.lTypes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'lCurrent
        '
        Me.lCurrent.AccessibleDescription = "curr_prog"
        Me.lCurrent.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lCurrent.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lCurrent.Location = New System.Drawing.Point(424, 271)
        Me.lCurrent.Name = "lCurrent"
        Me.lCurrent.Size = New System.Drawing.Size(237, 28)
        Me.lCurrent.TabIndex = 38
        Me.lCurrent.Text = "Current Progress"
        Me.lCurrent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lPrompt
        '
        Me.lPrompt.AccessibleDescription = "d2f_prompt"
        Me.lPrompt.BackColor = System.Drawing.Color.White
        Me.lPrompt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lPrompt.Location = New System.Drawing.Point(424, 299)
        Me.lPrompt.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lPrompt.Name = "lPrompt"
        Me.lPrompt.Size = New System.Drawing.Size(237, 165)
        Me.lPrompt.TabIndex = 39
        '
        'pTypes
        '
        Me.pTypes.BackColor = System.Drawing.Color.White
        Me.pTypes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pTypes.Controls.Add(Me.cbTE)
        Me.pTypes.Controls.Add(Me.cbTS)
        Me.pTypes.Controls.Add(Me.cbTNoExt)
        Me.pTypes.Controls.Add(Me.cbTExt)
        Me.pTypes.Controls.Add(Me.cbTC)
        Me.pTypes.Controls.Add(Me.cbTAp)
        Me.pTypes.Controls.Add(Me.cbTI)
        Me.pTypes.Controls.Add(Me.cbTD)
        Me.pTypes.Controls.Add(Me.cbTAu)
        Me.pTypes.Controls.Add(Me.cbTV)
        Me.pTypes.Controls.Add(Me.cbTA)
        Me.pTypes.Controls.Add(Me.tbTE)
        Me.pTypes.Controls.Add(Me.tbTS)
        Me.pTypes.Location = New System.Drawing.Point(424, 28)
        Me.pTypes.Name = "pTypes"
        Me.pTypes.Size = New System.Drawing.Size(237, 243)
        Me.pTypes.TabIndex = 24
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
        Me.pDrives.Controls.Add(Me.llClsFF)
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
        'bFind
        '
        Me.bFind.AccessibleDescription = "find_now2"
        Me.bFind.AccessibleName = "find_tip2"
        Me.bFind.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bFind.FlatAppearance.BorderSize = 0
        Me.bFind.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bFind.ForeColor = System.Drawing.Color.White
        Me.bFind.Location = New System.Drawing.Point(550, 473)
        Me.bFind.Name = "bFind"
        Me.bFind.Size = New System.Drawing.Size(111, 27)
        Me.bFind.TabIndex = 43
        Me.bFind.Tag = "N"
        Me.bFind.Text = "Find now!"
        Me.bFind.UseVisualStyleBackColor = False
        '
        'bOpt
        '
        Me.bOpt.AccessibleDescription = "opt"
        Me.bOpt.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bOpt.FlatAppearance.BorderSize = 0
        Me.bOpt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bOpt.ForeColor = System.Drawing.Color.White
        Me.bOpt.Location = New System.Drawing.Point(249, 473)
        Me.bOpt.Name = "bOpt"
        Me.bOpt.Size = New System.Drawing.Size(111, 27)
        Me.bOpt.TabIndex = 42
        Me.bOpt.Text = "Options..."
        Me.bOpt.UseVisualStyleBackColor = False
        '
        'bLoad
        '
        Me.bLoad.AccessibleDescription = "load"
        Me.bLoad.AccessibleName = "load1"
        Me.bLoad.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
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
        Me.bReset.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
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
        Me.cbSM.Checked = True
        Me.cbSM.CheckState = System.Windows.Forms.CheckState.Checked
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
        'llClsFF
        '
        Me.llClsFF.AccessibleDescription = "clear1"
        Me.llClsFF.AutoSize = True
        Me.llClsFF.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llClsFF.Location = New System.Drawing.Point(230, 155)
        Me.llClsFF.Name = "llClsFF"
        Me.llClsFF.Size = New System.Drawing.Size(34, 15)
        Me.llClsFF.TabIndex = 167
        Me.llClsFF.TabStop = True
        Me.llClsFF.Text = "Clear"
        '
        'D2FW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(691, 557)
        Me.Controls.Add(Me.llResetSizes)
        Me.Controls.Add(Me.llResetTypes)
        Me.Controls.Add(Me.pTypes)
        Me.Controls.Add(Me.llResetRes)
        Me.Controls.Add(Me.pSize)
        Me.Controls.Add(Me.pProgress)
        Me.Controls.Add(Me.lSizes)
        Me.Controls.Add(Me.lTypes)
        Me.Controls.Add(Me.bReset)
        Me.Controls.Add(Me.lDrives)
        Me.Controls.Add(Me.bLoad)
        Me.Controls.Add(Me.lCurrent)
        Me.Controls.Add(Me.bOpt)
        Me.Controls.Add(Me.lPrompt)
        Me.Controls.Add(Me.bFind)
        Me.Controls.Add(Me.pDrives)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "D2FW"
        Me.Tag = "815"
        Me.Text = "D2F"
        Me.pProgress.ResumeLayout(False)
        Me.pTypes.ResumeLayout(False)
        Me.pTypes.PerformLayout()
        Me.pDrives.ResumeLayout(False)
        Me.pDrives.PerformLayout()
        Me.pSize.ResumeLayout(False)
        Me.pSize.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents llResetSizes As System.Windows.Forms.LinkLabel
    Friend WithEvents llResetTypes As System.Windows.Forms.LinkLabel
    Friend WithEvents llResetRes As System.Windows.Forms.LinkLabel
    Friend WithEvents pProgress As System.Windows.Forms.Panel
    Friend WithEvents lProgText As System.Windows.Forms.Label
    Friend WithEvents lTypes As System.Windows.Forms.Label
    Friend WithEvents lDrives As System.Windows.Forms.Label
    Friend WithEvents lCurrent As System.Windows.Forms.Label
    Friend WithEvents lPrompt As System.Windows.Forms.Label
    Friend WithEvents pTypes As System.Windows.Forms.Panel
    Friend WithEvents cbTE As System.Windows.Forms.CheckBox
    Friend WithEvents cbTS As System.Windows.Forms.CheckBox
    Friend WithEvents cbTNoExt As System.Windows.Forms.CheckBox
    Friend WithEvents cbTExt As System.Windows.Forms.CheckBox
    Friend WithEvents cbTC As System.Windows.Forms.CheckBox
    Friend WithEvents cbTAp As System.Windows.Forms.CheckBox
    Friend WithEvents cbTI As System.Windows.Forms.CheckBox
    Friend WithEvents cbTD As System.Windows.Forms.CheckBox
    Friend WithEvents cbTAu As System.Windows.Forms.CheckBox
    Friend WithEvents cbTV As System.Windows.Forms.CheckBox
    Friend WithEvents cbTA As System.Windows.Forms.CheckBox
    Friend WithEvents tbTE As System.Windows.Forms.TextBox
    Friend WithEvents tbTS As System.Windows.Forms.TextBox
    Friend WithEvents pDrives As System.Windows.Forms.Panel
    Friend WithEvents llSelFF As System.Windows.Forms.LinkLabel
    Friend WithEvents llSelDrives As System.Windows.Forms.LinkLabel
    Friend WithEvents lbFF As System.Windows.Forms.ListBox
    Friend WithEvents rbFF As System.Windows.Forms.RadioButton
    Friend WithEvents cbNetwork As System.Windows.Forms.CheckBox
    Friend WithEvents cbSystem As System.Windows.Forms.CheckBox
    Friend WithEvents cbCD As System.Windows.Forms.CheckBox
    Friend WithEvents rbExcept As System.Windows.Forms.RadioButton
    Friend WithEvents rbSpecify As System.Windows.Forms.RadioButton
    Friend WithEvents rbAll As System.Windows.Forms.RadioButton
    Friend WithEvents tbDrives As System.Windows.Forms.TextBox
    Friend WithEvents bFind As System.Windows.Forms.Button
    Friend WithEvents bOpt As System.Windows.Forms.Button
    Friend WithEvents bLoad As System.Windows.Forms.Button
    Friend WithEvents bReset As System.Windows.Forms.Button
    Friend WithEvents lSizes As System.Windows.Forms.Label
    Friend WithEvents pSize As System.Windows.Forms.Panel
    Friend WithEvents cbSE As System.Windows.Forms.CheckBox
    Friend WithEvents cbST As System.Windows.Forms.CheckBox
    Friend WithEvents cbSS As System.Windows.Forms.CheckBox
    Friend WithEvents cbSM As System.Windows.Forms.CheckBox
    Friend WithEvents cbSL As System.Windows.Forms.CheckBox
    Friend WithEvents cbSG As System.Windows.Forms.CheckBox
    Friend WithEvents cbSH As System.Windows.Forms.CheckBox
    Friend WithEvents cbSA As System.Windows.Forms.CheckBox
    Friend WithEvents tt As System.Windows.Forms.ToolTip
    Friend WithEvents llClsFF As System.Windows.Forms.LinkLabel
End Class
