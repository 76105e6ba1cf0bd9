<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OPTW
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pAM = New System.Windows.Forms.Panel()
        Me.nudAMKeepDays = New System.Windows.Forms.NumericUpDown()
        Me.rbAMDays = New System.Windows.Forms.RadioButton()
        Me.rbAMForever = New System.Windows.Forms.RadioButton()
        Me.lAMKeepLog = New System.Windows.Forms.Label()
        Me.nudAMRef = New System.Windows.Forms.NumericUpDown()
        Me.lAMRef = New System.Windows.Forms.Label()
        Me.cbAMEnable = New System.Windows.Forms.CheckBox()
        Me.bAMSave = New System.Windows.Forms.Button()
        Me.bAMReset = New System.Windows.Forms.Button()
        Me.pAMTypes = New System.Windows.Forms.Panel()
        Me.lExcludeTypes = New System.Windows.Forms.Label()
        Me.tbAMExcludeTypes = New System.Windows.Forms.TextBox()
        Me.tbAMOnlyTypes = New System.Windows.Forms.TextBox()
        Me.rbAMOnlyTypes = New System.Windows.Forms.RadioButton()
        Me.rbAMAllTypes = New System.Windows.Forms.RadioButton()
        Me.lAMTypes = New System.Windows.Forms.Label()
        Me.lAMActions = New System.Windows.Forms.Label()
        Me.pAMActions = New System.Windows.Forms.Panel()
        Me.cbAMModified = New System.Windows.Forms.CheckBox()
        Me.cbAMDeleted = New System.Windows.Forms.CheckBox()
        Me.cbAMRenamed = New System.Windows.Forms.CheckBox()
        Me.cbAMCreated = New System.Windows.Forms.CheckBox()
        Me.lAMMR = New System.Windows.Forms.Label()
        Me.pAMMR = New System.Windows.Forms.Panel()
        Me.lAMGoPro = New System.Windows.Forms.Label()
        Me.bAMSelExcludeRes = New System.Windows.Forms.Button()
        Me.bAMSelNeedRes = New System.Windows.Forms.Button()
        Me.lbAMExcludeRes = New System.Windows.Forms.ListBox()
        Me.lAMExclude = New System.Windows.Forms.Label()
        Me.lbAMNeedRes = New System.Windows.Forms.ListBox()
        Me.rbAMOnlyRes = New System.Windows.Forms.RadioButton()
        Me.rbAMAllRes = New System.Windows.Forms.RadioButton()
        Me.pFS = New System.Windows.Forms.Panel()
        Me.bFSSave = New System.Windows.Forms.Button()
        Me.bFSReset = New System.Windows.Forms.Button()
        Me.cbFSNet = New System.Windows.Forms.CheckBox()
        Me.cbFSCD = New System.Windows.Forms.CheckBox()
        Me.lFSDS = New System.Windows.Forms.Label()
        Me.cbFSSeparator = New System.Windows.Forms.ComboBox()
        Me.lSplitter = New System.Windows.Forms.Label()
        Me.pModule = New System.Windows.Forms.Panel()
        Me.bRA = New System.Windows.Forms.Button()
        Me.bP = New System.Windows.Forms.Button()
        Me.bAM = New System.Windows.Forms.Button()
        Me.bFS = New System.Windows.Forms.Button()
        Me.bD2F = New System.Windows.Forms.Button()
        Me.pP = New System.Windows.Forms.Panel()
        Me.lPSplitter0 = New System.Windows.Forms.Label()
        Me.cbModules = New System.Windows.Forms.ComboBox()
        Me.llStop = New System.Windows.Forms.LinkLabel()
        Me.llPlay = New System.Windows.Forms.LinkLabel()
        Me.llSelSound = New System.Windows.Forms.LinkLabel()
        Me.cbPlaySound = New System.Windows.Forms.CheckBox()
        Me.tbSound = New System.Windows.Forms.TextBox()
        Me.lPStartModule = New System.Windows.Forms.Label()
        Me.bPSave = New System.Windows.Forms.Button()
        Me.bPReset = New System.Windows.Forms.Button()
        Me.cbPAutoRun = New System.Windows.Forms.CheckBox()
        Me.rbPTray = New System.Windows.Forms.RadioButton()
        Me.rbPNormal = New System.Windows.Forms.RadioButton()
        Me.lPStartPos = New System.Windows.Forms.Label()
        Me.pD2F = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.llAutoScan = New System.Windows.Forms.LinkLabel()
        Me.lD2FSplitter0 = New System.Windows.Forms.Label()
        Me.llD2FCls = New System.Windows.Forms.LinkLabel()
        Me.llD2FDel = New System.Windows.Forms.LinkLabel()
        Me.llD2FAdd = New System.Windows.Forms.LinkLabel()
        Me.bD2FReset = New System.Windows.Forms.Button()
        Me.lbD2FExclude = New System.Windows.Forms.ListBox()
        Me.lD2FSplitter1 = New System.Windows.Forms.Label()
        Me.bD2FSave = New System.Windows.Forms.Button()
        Me.pPath = New System.Windows.Forms.Panel()
        Me.rbShort = New System.Windows.Forms.RadioButton()
        Me.rbLong = New System.Windows.Forms.RadioButton()
        Me.cbEmpty = New System.Windows.Forms.CheckBox()
        Me.pName = New System.Windows.Forms.Panel()
        Me.rbLongN = New System.Windows.Forms.RadioButton()
        Me.rbShortN = New System.Windows.Forms.RadioButton()
        Me.lD2FSplitter2 = New System.Windows.Forms.Label()
        Me.lSmart4 = New System.Windows.Forms.Label()
        Me.rbFC = New System.Windows.Forms.RadioButton()
        Me.pCreated = New System.Windows.Forms.Panel()
        Me.rbLate = New System.Windows.Forms.RadioButton()
        Me.rbEarly = New System.Windows.Forms.RadioButton()
        Me.rbSC = New System.Windows.Forms.RadioButton()
        Me.lSmart3 = New System.Windows.Forms.Label()
        Me.nudSize = New System.Windows.Forms.NumericUpDown()
        Me.lMB = New System.Windows.Forms.Label()
        Me.lSize = New System.Windows.Forms.Label()
        Me.lSmart2 = New System.Windows.Forms.Label()
        Me.cbSys = New System.Windows.Forms.CheckBox()
        Me.lSmart1 = New System.Windows.Forms.Label()
        Me.cbSub = New System.Windows.Forms.CheckBox()
        Me.cbSmart = New System.Windows.Forms.CheckBox()
        Me.cbHidden = New System.Windows.Forms.CheckBox()
        Me.lD2FExclude = New System.Windows.Forms.Label()
        Me.lTips = New System.Windows.Forms.Label()
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.pRA = New System.Windows.Forms.Panel()
        Me.tlvRAHidden = New BRIROVO.UIControl.TListView()
        Me.chRARes = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chRAAction = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lRAHiddenItems = New System.Windows.Forms.Label()
        Me.nudRARef = New System.Windows.Forms.NumericUpDown()
        Me.lRARef = New System.Windows.Forms.Label()
        Me.bRASave = New System.Windows.Forms.Button()
        Me.bRAReset = New System.Windows.Forms.Button()
        Me.il = New System.Windows.Forms.ImageList(Me.components)
        Me.pAM.SuspendLayout()
        CType(Me.nudAMKeepDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAMRef, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pAMTypes.SuspendLayout()
        Me.pAMActions.SuspendLayout()
        Me.pAMMR.SuspendLayout()
        Me.pFS.SuspendLayout()
        Me.pModule.SuspendLayout()
        Me.pP.SuspendLayout()
        Me.pD2F.SuspendLayout()
        Me.pPath.SuspendLayout()
        Me.pName.SuspendLayout()
        Me.pCreated.SuspendLayout()
        CType(Me.nudSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pRA.SuspendLayout()
        CType(Me.nudRARef, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pAM
        '
        Me.pAM.Controls.Add(Me.nudAMKeepDays)
        Me.pAM.Controls.Add(Me.rbAMDays)
        Me.pAM.Controls.Add(Me.rbAMForever)
        Me.pAM.Controls.Add(Me.lAMKeepLog)
        Me.pAM.Controls.Add(Me.nudAMRef)
        Me.pAM.Controls.Add(Me.lAMRef)
        Me.pAM.Controls.Add(Me.cbAMEnable)
        Me.pAM.Controls.Add(Me.bAMSave)
        Me.pAM.Controls.Add(Me.bAMReset)
        Me.pAM.Controls.Add(Me.pAMTypes)
        Me.pAM.Controls.Add(Me.lAMTypes)
        Me.pAM.Controls.Add(Me.lAMActions)
        Me.pAM.Controls.Add(Me.pAMActions)
        Me.pAM.Controls.Add(Me.lAMMR)
        Me.pAM.Controls.Add(Me.pAMMR)
        Me.pAM.Location = New System.Drawing.Point(200, 1000)
        Me.pAM.Name = "pAM"
        Me.pAM.Size = New System.Drawing.Size(808, 509)
        Me.pAM.TabIndex = 519
        '
        'nudAMKeepDays
        '
        Me.nudAMKeepDays.Location = New System.Drawing.Point(465, 317)
        Me.nudAMKeepDays.Maximum = New Decimal(New Integer() {365, 0, 0, 0})
        Me.nudAMKeepDays.Minimum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.nudAMKeepDays.Name = "nudAMKeepDays"
        Me.nudAMKeepDays.Size = New System.Drawing.Size(50, 23)
        Me.nudAMKeepDays.TabIndex = 27
        Me.nudAMKeepDays.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'rbAMDays
        '
        Me.rbAMDays.AccessibleDescription = "days4"
        Me.rbAMDays.AutoSize = True
        Me.rbAMDays.Location = New System.Drawing.Point(283, 319)
        Me.rbAMDays.Name = "rbAMDays"
        Me.rbAMDays.Size = New System.Drawing.Size(50, 19)
        Me.rbAMDays.TabIndex = 26
        Me.rbAMDays.Text = "Days"
        Me.rbAMDays.UseVisualStyleBackColor = True
        '
        'rbAMForever
        '
        Me.rbAMForever.AccessibleDescription = "forever"
        Me.rbAMForever.AutoSize = True
        Me.rbAMForever.Checked = True
        Me.rbAMForever.Location = New System.Drawing.Point(188, 319)
        Me.rbAMForever.Name = "rbAMForever"
        Me.rbAMForever.Size = New System.Drawing.Size(64, 19)
        Me.rbAMForever.TabIndex = 25
        Me.rbAMForever.TabStop = True
        Me.rbAMForever.Text = "Forever"
        Me.rbAMForever.UseVisualStyleBackColor = True
        '
        'lAMKeepLog
        '
        Me.lAMKeepLog.AccessibleDescription = "keep_log"
        Me.lAMKeepLog.AutoSize = True
        Me.lAMKeepLog.Location = New System.Drawing.Point(9, 321)
        Me.lAMKeepLog.Name = "lAMKeepLog"
        Me.lAMKeepLog.Size = New System.Drawing.Size(150, 15)
        Me.lAMKeepLog.TabIndex = 24
        Me.lAMKeepLog.Text = "How long to keep log files?"
        '
        'nudAMRef
        '
        Me.nudAMRef.Location = New System.Drawing.Point(469, 285)
        Me.nudAMRef.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.nudAMRef.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.nudAMRef.Name = "nudAMRef"
        Me.nudAMRef.Size = New System.Drawing.Size(50, 23)
        Me.nudAMRef.TabIndex = 23
        Me.nudAMRef.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'lAMRef
        '
        Me.lAMRef.AccessibleDescription = "refresh_s1"
        Me.lAMRef.AutoSize = True
        Me.lAMRef.Location = New System.Drawing.Point(9, 289)
        Me.lAMRef.Name = "lAMRef"
        Me.lAMRef.Size = New System.Drawing.Size(156, 15)
        Me.lAMRef.TabIndex = 22
        Me.lAMRef.Text = "Refresh frequency (seconds)"
        '
        'cbAMEnable
        '
        Me.cbAMEnable.AccessibleDescription = "enable_moni"
        Me.cbAMEnable.AutoSize = True
        Me.cbAMEnable.Checked = True
        Me.cbAMEnable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbAMEnable.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cbAMEnable.Location = New System.Drawing.Point(9, 350)
        Me.cbAMEnable.Name = "cbAMEnable"
        Me.cbAMEnable.Size = New System.Drawing.Size(157, 25)
        Me.cbAMEnable.TabIndex = 28
        Me.cbAMEnable.Text = "Enable monitoring"
        Me.cbAMEnable.UseVisualStyleBackColor = True
        '
        'bAMSave
        '
        Me.bAMSave.AccessibleDescription = "save_s"
        Me.bAMSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bAMSave.FlatAppearance.BorderSize = 0
        Me.bAMSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bAMSave.ForeColor = System.Drawing.Color.White
        Me.bAMSave.Location = New System.Drawing.Point(151, 349)
        Me.bAMSave.Name = "bAMSave"
        Me.bAMSave.Size = New System.Drawing.Size(117, 27)
        Me.bAMSave.TabIndex = 29
        Me.bAMSave.Text = "Save"
        Me.bAMSave.UseVisualStyleBackColor = False
        '
        'bAMReset
        '
        Me.bAMReset.AccessibleDescription = "reset4"
        Me.bAMReset.AutoSize = True
        Me.bAMReset.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bAMReset.FlatAppearance.BorderSize = 0
        Me.bAMReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bAMReset.ForeColor = System.Drawing.Color.White
        Me.bAMReset.Location = New System.Drawing.Point(277, 349)
        Me.bAMReset.Name = "bAMReset"
        Me.bAMReset.Size = New System.Drawing.Size(123, 27)
        Me.bAMReset.TabIndex = 30
        Me.bAMReset.Text = "Reset without save"
        Me.bAMReset.UseVisualStyleBackColor = False
        '
        'pAMTypes
        '
        Me.pAMTypes.BackColor = System.Drawing.Color.White
        Me.pAMTypes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pAMTypes.Controls.Add(Me.lExcludeTypes)
        Me.pAMTypes.Controls.Add(Me.tbAMExcludeTypes)
        Me.pAMTypes.Controls.Add(Me.tbAMOnlyTypes)
        Me.pAMTypes.Controls.Add(Me.rbAMOnlyTypes)
        Me.pAMTypes.Controls.Add(Me.rbAMAllTypes)
        Me.pAMTypes.Location = New System.Drawing.Point(342, 121)
        Me.pAMTypes.Name = "pAMTypes"
        Me.pAMTypes.Size = New System.Drawing.Size(202, 155)
        Me.pAMTypes.TabIndex = 16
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
        'tbAMExcludeTypes
        '
        Me.tbAMExcludeTypes.AccessibleDescription = "ext_format"
        Me.tbAMExcludeTypes.AccessibleName = "ext_format"
        Me.tbAMExcludeTypes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbAMExcludeTypes.Location = New System.Drawing.Point(9, 121)
        Me.tbAMExcludeTypes.Name = "tbAMExcludeTypes"
        Me.tbAMExcludeTypes.Size = New System.Drawing.Size(182, 23)
        Me.tbAMExcludeTypes.TabIndex = 21
        Me.tbAMExcludeTypes.Text = "Format: .ext1.ext2..."
        '
        'tbAMOnlyTypes
        '
        Me.tbAMOnlyTypes.AccessibleDescription = "ext_format"
        Me.tbAMOnlyTypes.AccessibleName = "ext_format"
        Me.tbAMOnlyTypes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbAMOnlyTypes.Location = New System.Drawing.Point(9, 65)
        Me.tbAMOnlyTypes.Name = "tbAMOnlyTypes"
        Me.tbAMOnlyTypes.Size = New System.Drawing.Size(182, 23)
        Me.tbAMOnlyTypes.TabIndex = 19
        Me.tbAMOnlyTypes.Text = "Format: .ext1.ext2..."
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
        'lAMTypes
        '
        Me.lAMTypes.AccessibleDescription = "moni_types"
        Me.lAMTypes.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lAMTypes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lAMTypes.Location = New System.Drawing.Point(342, 93)
        Me.lAMTypes.Name = "lAMTypes"
        Me.lAMTypes.Size = New System.Drawing.Size(202, 28)
        Me.lAMTypes.TabIndex = 15
        Me.lAMTypes.Text = "Monitored type(s)"
        Me.lAMTypes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lAMActions
        '
        Me.lAMActions.AccessibleDescription = "moni_actions"
        Me.lAMActions.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lAMActions.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lAMActions.Location = New System.Drawing.Point(342, 0)
        Me.lAMActions.Name = "lAMActions"
        Me.lAMActions.Size = New System.Drawing.Size(202, 28)
        Me.lAMActions.TabIndex = 9
        Me.lAMActions.Text = "Monitored action(s)"
        Me.lAMActions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pAMActions
        '
        Me.pAMActions.BackColor = System.Drawing.Color.White
        Me.pAMActions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pAMActions.Controls.Add(Me.cbAMModified)
        Me.pAMActions.Controls.Add(Me.cbAMDeleted)
        Me.pAMActions.Controls.Add(Me.cbAMRenamed)
        Me.pAMActions.Controls.Add(Me.cbAMCreated)
        Me.pAMActions.Location = New System.Drawing.Point(342, 28)
        Me.pAMActions.Name = "pAMActions"
        Me.pAMActions.Size = New System.Drawing.Size(202, 65)
        Me.pAMActions.TabIndex = 10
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
        'lAMMR
        '
        Me.lAMMR.AccessibleDescription = "moni_res"
        Me.lAMMR.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lAMMR.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lAMMR.Location = New System.Drawing.Point(9, 0)
        Me.lAMMR.Name = "lAMMR"
        Me.lAMMR.Size = New System.Drawing.Size(334, 28)
        Me.lAMMR.TabIndex = 0
        Me.lAMMR.Text = "Monitored resources"
        Me.lAMMR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pAMMR
        '
        Me.pAMMR.BackColor = System.Drawing.Color.White
        Me.pAMMR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pAMMR.Controls.Add(Me.lAMGoPro)
        Me.pAMMR.Controls.Add(Me.bAMSelExcludeRes)
        Me.pAMMR.Controls.Add(Me.bAMSelNeedRes)
        Me.pAMMR.Controls.Add(Me.lbAMExcludeRes)
        Me.pAMMR.Controls.Add(Me.lAMExclude)
        Me.pAMMR.Controls.Add(Me.lbAMNeedRes)
        Me.pAMMR.Controls.Add(Me.rbAMOnlyRes)
        Me.pAMMR.Controls.Add(Me.rbAMAllRes)
        Me.pAMMR.Location = New System.Drawing.Point(9, 28)
        Me.pAMMR.Name = "pAMMR"
        Me.pAMMR.Size = New System.Drawing.Size(324, 248)
        Me.pAMMR.TabIndex = 1
        '
        'lAMGoPro
        '
        Me.lAMGoPro.AccessibleName = "pro_key"
        Me.lAMGoPro.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lAMGoPro.Image = Global.My.Resources.Resources.pro_key24
        Me.lAMGoPro.Location = New System.Drawing.Point(289, 131)
        Me.lAMGoPro.Name = "lAMGoPro"
        Me.lAMGoPro.Size = New System.Drawing.Size(24, 24)
        Me.lAMGoPro.TabIndex = 525
        '
        'bAMSelExcludeRes
        '
        Me.bAMSelExcludeRes.AccessibleDescription = ""
        Me.bAMSelExcludeRes.AccessibleName = "sel"
        Me.bAMSelExcludeRes.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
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
        Me.bAMSelNeedRes.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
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
        'lAMExclude
        '
        Me.lAMExclude.AccessibleDescription = "not_monitor"
        Me.lAMExclude.AutoSize = True
        Me.lAMExclude.Enabled = False
        Me.lAMExclude.Location = New System.Drawing.Point(9, 136)
        Me.lAMExclude.Name = "lAMExclude"
        Me.lAMExclude.Size = New System.Drawing.Size(222, 15)
        Me.lAMExclude.TabIndex = 6
        Me.lAMExclude.Text = "Anyway, exclude the following resources"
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
        'pFS
        '
        Me.pFS.Controls.Add(Me.bFSSave)
        Me.pFS.Controls.Add(Me.bFSReset)
        Me.pFS.Controls.Add(Me.cbFSNet)
        Me.pFS.Controls.Add(Me.cbFSCD)
        Me.pFS.Controls.Add(Me.lFSDS)
        Me.pFS.Controls.Add(Me.cbFSSeparator)
        Me.pFS.Location = New System.Drawing.Point(726, 1000)
        Me.pFS.Name = "pFS"
        Me.pFS.Size = New System.Drawing.Size(526, 384)
        Me.pFS.TabIndex = 518
        '
        'bFSSave
        '
        Me.bFSSave.AccessibleDescription = "save_s"
        Me.bFSSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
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
        Me.bFSReset.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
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
        'lFSDS
        '
        Me.lFSDS.AccessibleDescription = "data_split"
        Me.lFSDS.AutoSize = True
        Me.lFSDS.Location = New System.Drawing.Point(9, 13)
        Me.lFSDS.Name = "lFSDS"
        Me.lFSDS.Size = New System.Drawing.Size(83, 15)
        Me.lFSDS.TabIndex = 0
        Me.lFSDS.Text = "&Data separator"
        '
        'cbFSSeparator
        '
        Me.cbFSSeparator.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFSSeparator.FormattingEnabled = True
        Me.cbFSSeparator.Items.AddRange(New Object() {"~", "!", "@", "#", "$", "%", "^", "*", "&", "<", ">", "|", "\", "/", ":", ",", "-", "_", "=", "+"})
        Me.cbFSSeparator.Location = New System.Drawing.Point(93, 9)
        Me.cbFSSeparator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbFSSeparator.Name = "cbFSSeparator"
        Me.cbFSSeparator.Size = New System.Drawing.Size(269, 23)
        Me.cbFSSeparator.TabIndex = 1
        '
        'lSplitter
        '
        Me.lSplitter.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.lSplitter.Location = New System.Drawing.Point(128, -2)
        Me.lSplitter.Name = "lSplitter"
        Me.lSplitter.Size = New System.Drawing.Size(1, 10000)
        Me.lSplitter.TabIndex = 516
        '
        'pModule
        '
        Me.pModule.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.pModule.Controls.Add(Me.bRA)
        Me.pModule.Controls.Add(Me.bP)
        Me.pModule.Controls.Add(Me.bAM)
        Me.pModule.Controls.Add(Me.bFS)
        Me.pModule.Controls.Add(Me.bD2F)
        Me.pModule.Location = New System.Drawing.Point(-1, -1)
        Me.pModule.Name = "pModule"
        Me.pModule.Size = New System.Drawing.Size(130, 10000)
        Me.pModule.TabIndex = 0
        '
        'bRA
        '
        Me.bRA.AccessibleDescription = "recent"
        Me.bRA.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.bRA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bRA.Location = New System.Drawing.Point(0, 105)
        Me.bRA.Name = "bRA"
        Me.bRA.Size = New System.Drawing.Size(130, 36)
        Me.bRA.TabIndex = 4
        Me.bRA.Text = "Recent   >"
        Me.bRA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bRA.UseVisualStyleBackColor = False
        '
        'bP
        '
        Me.bP.AccessibleDescription = "general"
        Me.bP.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.bP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bP.Location = New System.Drawing.Point(0, 0)
        Me.bP.Name = "bP"
        Me.bP.Size = New System.Drawing.Size(130, 36)
        Me.bP.TabIndex = 0
        Me.bP.Text = "General   >"
        Me.bP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bP.UseVisualStyleBackColor = False
        '
        'bAM
        '
        Me.bAM.AccessibleDescription = "activity"
        Me.bAM.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.bAM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bAM.Location = New System.Drawing.Point(0, 141)
        Me.bAM.Name = "bAM"
        Me.bAM.Size = New System.Drawing.Size(130, 36)
        Me.bAM.TabIndex = 3
        Me.bAM.Text = "Activity   >"
        Me.bAM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bAM.UseVisualStyleBackColor = False
        '
        'bFS
        '
        Me.bFS.AccessibleDescription = "sizes"
        Me.bFS.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.bFS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bFS.Location = New System.Drawing.Point(0, 70)
        Me.bFS.Name = "bFS"
        Me.bFS.Size = New System.Drawing.Size(130, 36)
        Me.bFS.TabIndex = 2
        Me.bFS.Text = "Sizes   >"
        Me.bFS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bFS.UseVisualStyleBackColor = False
        '
        'bD2F
        '
        Me.bD2F.AccessibleDescription = "dups"
        Me.bD2F.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.bD2F.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bD2F.Location = New System.Drawing.Point(0, 35)
        Me.bD2F.Name = "bD2F"
        Me.bD2F.Size = New System.Drawing.Size(130, 36)
        Me.bD2F.TabIndex = 1
        Me.bD2F.Text = "Duplicates   >"
        Me.bD2F.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bD2F.UseVisualStyleBackColor = False
        '
        'pP
        '
        Me.pP.Controls.Add(Me.lPSplitter0)
        Me.pP.Controls.Add(Me.cbModules)
        Me.pP.Controls.Add(Me.llStop)
        Me.pP.Controls.Add(Me.llPlay)
        Me.pP.Controls.Add(Me.llSelSound)
        Me.pP.Controls.Add(Me.cbPlaySound)
        Me.pP.Controls.Add(Me.tbSound)
        Me.pP.Controls.Add(Me.lPStartModule)
        Me.pP.Controls.Add(Me.bPSave)
        Me.pP.Controls.Add(Me.bPReset)
        Me.pP.Controls.Add(Me.cbPAutoRun)
        Me.pP.Controls.Add(Me.rbPTray)
        Me.pP.Controls.Add(Me.rbPNormal)
        Me.pP.Controls.Add(Me.lPStartPos)
        Me.pP.Location = New System.Drawing.Point(200, 1000)
        Me.pP.Name = "pP"
        Me.pP.Size = New System.Drawing.Size(720, 334)
        Me.pP.TabIndex = 24
        '
        'lPSplitter0
        '
        Me.lPSplitter0.BackColor = System.Drawing.Color.Gray
        Me.lPSplitter0.Location = New System.Drawing.Point(-4640, 92)
        Me.lPSplitter0.Name = "lPSplitter0"
        Me.lPSplitter0.Size = New System.Drawing.Size(10000, 1)
        Me.lPSplitter0.TabIndex = 538
        '
        'cbModules
        '
        Me.cbModules.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbModules.FormattingEnabled = True
        Me.cbModules.Location = New System.Drawing.Point(315, 65)
        Me.cbModules.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbModules.Name = "cbModules"
        Me.cbModules.Size = New System.Drawing.Size(126, 23)
        Me.cbModules.TabIndex = 20
        '
        'llStop
        '
        Me.llStop.AccessibleDescription = "stop"
        Me.llStop.AutoSize = True
        Me.llStop.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llStop.Location = New System.Drawing.Point(461, 129)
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
        Me.llPlay.Location = New System.Drawing.Point(417, 129)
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
        Me.llSelSound.Location = New System.Drawing.Point(359, 129)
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
        Me.cbPlaySound.Location = New System.Drawing.Point(9, 97)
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
        Me.tbSound.Location = New System.Drawing.Point(9, 125)
        Me.tbSound.Name = "tbSound"
        Me.tbSound.ReadOnly = True
        Me.tbSound.Size = New System.Drawing.Size(324, 23)
        Me.tbSound.TabIndex = 14
        '
        'lPStartModule
        '
        Me.lPStartModule.AccessibleDescription = "auto_switch"
        Me.lPStartModule.AutoSize = True
        Me.lPStartModule.Location = New System.Drawing.Point(9, 69)
        Me.lPStartModule.Name = "lPStartModule"
        Me.lPStartModule.Size = New System.Drawing.Size(267, 15)
        Me.lPStartModule.TabIndex = 4
        Me.lPStartModule.Text = "Automatically switch to this module after started:"
        '
        'bPSave
        '
        Me.bPSave.AccessibleDescription = "save_s"
        Me.bPSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bPSave.FlatAppearance.BorderSize = 0
        Me.bPSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bPSave.ForeColor = System.Drawing.Color.White
        Me.bPSave.Location = New System.Drawing.Point(509, 9)
        Me.bPSave.Name = "bPSave"
        Me.bPSave.Size = New System.Drawing.Size(117, 27)
        Me.bPSave.TabIndex = 18
        Me.bPSave.Text = "Save"
        Me.bPSave.UseVisualStyleBackColor = False
        '
        'bPReset
        '
        Me.bPReset.AccessibleDescription = "reset4"
        Me.bPReset.AutoSize = True
        Me.bPReset.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bPReset.FlatAppearance.BorderSize = 0
        Me.bPReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bPReset.ForeColor = System.Drawing.Color.White
        Me.bPReset.Location = New System.Drawing.Point(509, 45)
        Me.bPReset.Name = "bPReset"
        Me.bPReset.Size = New System.Drawing.Size(123, 27)
        Me.bPReset.TabIndex = 19
        Me.bPReset.Text = "Reset without save"
        Me.bPReset.UseVisualStyleBackColor = False
        '
        'cbPAutoRun
        '
        Me.cbPAutoRun.AccessibleDescription = "auto_run"
        Me.cbPAutoRun.AutoSize = True
        Me.cbPAutoRun.Location = New System.Drawing.Point(9, 9)
        Me.cbPAutoRun.Name = "cbPAutoRun"
        Me.cbPAutoRun.Size = New System.Drawing.Size(143, 19)
        Me.cbPAutoRun.TabIndex = 0
        Me.cbPAutoRun.Text = "R&un it when PC boots."
        Me.cbPAutoRun.UseVisualStyleBackColor = True
        '
        'rbPTray
        '
        Me.rbPTray.AccessibleDescription = "sys_tra"
        Me.rbPTray.AutoSize = True
        Me.rbPTray.Location = New System.Drawing.Point(213, 37)
        Me.rbPTray.Name = "rbPTray"
        Me.rbPTray.Size = New System.Drawing.Size(86, 19)
        Me.rbPTray.TabIndex = 3
        Me.rbPTray.Text = "System &tray"
        Me.rbPTray.UseVisualStyleBackColor = True
        '
        'rbPNormal
        '
        Me.rbPNormal.AccessibleDescription = "normal"
        Me.rbPNormal.AutoSize = True
        Me.rbPNormal.Checked = True
        Me.rbPNormal.Location = New System.Drawing.Point(111, 37)
        Me.rbPNormal.Name = "rbPNormal"
        Me.rbPNormal.Size = New System.Drawing.Size(65, 19)
        Me.rbPNormal.TabIndex = 2
        Me.rbPNormal.TabStop = True
        Me.rbPNormal.Text = "&Normal"
        Me.rbPNormal.UseVisualStyleBackColor = True
        '
        'lPStartPos
        '
        Me.lPStartPos.AccessibleDescription = "sta_pos"
        Me.lPStartPos.AutoSize = True
        Me.lPStartPos.Location = New System.Drawing.Point(9, 39)
        Me.lPStartPos.Name = "lPStartPos"
        Me.lPStartPos.Size = New System.Drawing.Size(91, 15)
        Me.lPStartPos.TabIndex = 1
        Me.lPStartPos.Text = "Startup position"
        '
        'pD2F
        '
        Me.pD2F.Controls.Add(Me.Label1)
        Me.pD2F.Controls.Add(Me.llAutoScan)
        Me.pD2F.Controls.Add(Me.lD2FSplitter0)
        Me.pD2F.Controls.Add(Me.llD2FCls)
        Me.pD2F.Controls.Add(Me.llD2FDel)
        Me.pD2F.Controls.Add(Me.llD2FAdd)
        Me.pD2F.Controls.Add(Me.bD2FReset)
        Me.pD2F.Controls.Add(Me.lbD2FExclude)
        Me.pD2F.Controls.Add(Me.lD2FSplitter1)
        Me.pD2F.Controls.Add(Me.bD2FSave)
        Me.pD2F.Controls.Add(Me.pPath)
        Me.pD2F.Controls.Add(Me.cbEmpty)
        Me.pD2F.Controls.Add(Me.pName)
        Me.pD2F.Controls.Add(Me.lD2FSplitter2)
        Me.pD2F.Controls.Add(Me.lSmart4)
        Me.pD2F.Controls.Add(Me.rbFC)
        Me.pD2F.Controls.Add(Me.pCreated)
        Me.pD2F.Controls.Add(Me.rbSC)
        Me.pD2F.Controls.Add(Me.lSmart3)
        Me.pD2F.Controls.Add(Me.nudSize)
        Me.pD2F.Controls.Add(Me.lMB)
        Me.pD2F.Controls.Add(Me.lSize)
        Me.pD2F.Controls.Add(Me.lSmart2)
        Me.pD2F.Controls.Add(Me.cbSys)
        Me.pD2F.Controls.Add(Me.lSmart1)
        Me.pD2F.Controls.Add(Me.cbSub)
        Me.pD2F.Controls.Add(Me.cbSmart)
        Me.pD2F.Controls.Add(Me.cbHidden)
        Me.pD2F.Controls.Add(Me.lD2FExclude)
        Me.pD2F.Controls.Add(Me.lTips)
        Me.pD2F.Location = New System.Drawing.Point(200, 1000)
        Me.pD2F.Name = "pD2F"
        Me.pD2F.Size = New System.Drawing.Size(659, 626)
        Me.pD2F.TabIndex = 517
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(-20, 341)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(10000, 1)
        Me.Label1.TabIndex = 541
        '
        'llAutoScan
        '
        Me.llAutoScan.AccessibleDescription = "auto_scan"
        Me.llAutoScan.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llAutoScan.Location = New System.Drawing.Point(-1, 322)
        Me.llAutoScan.Name = "llAutoScan"
        Me.llAutoScan.Size = New System.Drawing.Size(520, 15)
        Me.llAutoScan.TabIndex = 540
        Me.llAutoScan.TabStop = True
        Me.llAutoScan.Text = "Automatic and scheduled scanning"
        Me.llAutoScan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lD2FSplitter0
        '
        Me.lD2FSplitter0.BackColor = System.Drawing.Color.Gray
        Me.lD2FSplitter0.Location = New System.Drawing.Point(-4703, 168)
        Me.lD2FSplitter0.Name = "lD2FSplitter0"
        Me.lD2FSplitter0.Size = New System.Drawing.Size(10000, 1)
        Me.lD2FSplitter0.TabIndex = 539
        '
        'llD2FCls
        '
        Me.llD2FCls.AccessibleDescription = "clear1"
        Me.llD2FCls.AutoSize = True
        Me.llD2FCls.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llD2FCls.Location = New System.Drawing.Point(448, 442)
        Me.llD2FCls.Name = "llD2FCls"
        Me.llD2FCls.Size = New System.Drawing.Size(34, 15)
        Me.llD2FCls.TabIndex = 33
        Me.llD2FCls.TabStop = True
        Me.llD2FCls.Text = "Clear"
        '
        'llD2FDel
        '
        Me.llD2FDel.AccessibleDescription = "del"
        Me.llD2FDel.AutoSize = True
        Me.llD2FDel.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llD2FDel.Location = New System.Drawing.Point(429, 418)
        Me.llD2FDel.Name = "llD2FDel"
        Me.llD2FDel.Size = New System.Drawing.Size(40, 15)
        Me.llD2FDel.TabIndex = 32
        Me.llD2FDel.TabStop = True
        Me.llD2FDel.Text = "Delete"
        '
        'llD2FAdd
        '
        Me.llD2FAdd.AccessibleDescription = "add2"
        Me.llD2FAdd.AutoSize = True
        Me.llD2FAdd.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llD2FAdd.Location = New System.Drawing.Point(421, 394)
        Me.llD2FAdd.Name = "llD2FAdd"
        Me.llD2FAdd.Size = New System.Drawing.Size(38, 15)
        Me.llD2FAdd.TabIndex = 31
        Me.llD2FAdd.TabStop = True
        Me.llD2FAdd.Text = "Add..."
        '
        'bD2FReset
        '
        Me.bD2FReset.AccessibleDescription = "reset4"
        Me.bD2FReset.AutoSize = True
        Me.bD2FReset.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bD2FReset.FlatAppearance.BorderSize = 0
        Me.bD2FReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bD2FReset.ForeColor = System.Drawing.Color.White
        Me.bD2FReset.Location = New System.Drawing.Point(502, 45)
        Me.bD2FReset.Name = "bD2FReset"
        Me.bD2FReset.Size = New System.Drawing.Size(123, 27)
        Me.bD2FReset.TabIndex = 35
        Me.bD2FReset.Text = "Reset without save"
        Me.bD2FReset.UseVisualStyleBackColor = False
        '
        'lbD2FExclude
        '
        Me.lbD2FExclude.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbD2FExclude.FormattingEnabled = True
        Me.lbD2FExclude.HorizontalScrollbar = True
        Me.lbD2FExclude.ItemHeight = 15
        Me.lbD2FExclude.Location = New System.Drawing.Point(9, 394)
        Me.lbD2FExclude.Name = "lbD2FExclude"
        Me.lbD2FExclude.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lbD2FExclude.Size = New System.Drawing.Size(373, 107)
        Me.lbD2FExclude.TabIndex = 30
        '
        'lD2FSplitter1
        '
        Me.lD2FSplitter1.BackColor = System.Drawing.Color.Gray
        Me.lD2FSplitter1.Location = New System.Drawing.Point(-105, 233)
        Me.lD2FSplitter1.Name = "lD2FSplitter1"
        Me.lD2FSplitter1.Size = New System.Drawing.Size(10000, 1)
        Me.lD2FSplitter1.TabIndex = 537
        '
        'bD2FSave
        '
        Me.bD2FSave.AccessibleDescription = "save_s"
        Me.bD2FSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bD2FSave.FlatAppearance.BorderSize = 0
        Me.bD2FSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bD2FSave.ForeColor = System.Drawing.Color.White
        Me.bD2FSave.Location = New System.Drawing.Point(502, 9)
        Me.bD2FSave.Name = "bD2FSave"
        Me.bD2FSave.Size = New System.Drawing.Size(117, 27)
        Me.bD2FSave.TabIndex = 34
        Me.bD2FSave.Text = "Save"
        Me.bD2FSave.UseVisualStyleBackColor = False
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
        'lD2FSplitter2
        '
        Me.lD2FSplitter2.BackColor = System.Drawing.Color.Gray
        Me.lD2FSplitter2.Location = New System.Drawing.Point(-105, 317)
        Me.lD2FSplitter2.Name = "lD2FSplitter2"
        Me.lD2FSplitter2.Size = New System.Drawing.Size(10000, 1)
        Me.lD2FSplitter2.TabIndex = 522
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
        Me.rbFC.Location = New System.Drawing.Point(159, 205)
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
        Me.rbSC.Location = New System.Drawing.Point(9, 205)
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
        Me.nudSize.Location = New System.Drawing.Point(206, 173)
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
        Me.lMB.Location = New System.Drawing.Point(261, 177)
        Me.lMB.Name = "lMB"
        Me.lMB.Size = New System.Drawing.Size(25, 15)
        Me.lMB.TabIndex = 17
        Me.lMB.Text = "MB"
        '
        'lSize
        '
        Me.lSize.AccessibleDescription = "for_big"
        Me.lSize.AutoSize = True
        Me.lSize.Location = New System.Drawing.Point(9, 177)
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
        Me.cbSys.Location = New System.Drawing.Point(9, 266)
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
        Me.cbSub.Location = New System.Drawing.Point(9, 238)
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
        Me.cbHidden.Location = New System.Drawing.Point(9, 294)
        Me.cbHidden.Name = "cbHidden"
        Me.cbHidden.Size = New System.Drawing.Size(228, 19)
        Me.cbHidden.TabIndex = 27
        Me.cbHidden.Text = "Anyway, do NOT scan the &hidden files."
        Me.cbHidden.UseVisualStyleBackColor = True
        '
        'lD2FExclude
        '
        Me.lD2FExclude.AccessibleDescription = "no_below"
        Me.lD2FExclude.AutoSize = True
        Me.lD2FExclude.Location = New System.Drawing.Point(9, 346)
        Me.lD2FExclude.Name = "lD2FExclude"
        Me.lD2FExclude.Size = New System.Drawing.Size(324, 15)
        Me.lD2FExclude.TabIndex = 28
        Me.lD2FExclude.Text = "Anyway, do NOT scan the following system / special folders:"
        '
        'lTips
        '
        Me.lTips.AccessibleDescription = "warning"
        Me.lTips.AutoSize = True
        Me.lTips.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.lTips.Location = New System.Drawing.Point(9, 370)
        Me.lTips.Name = "lTips"
        Me.lTips.Size = New System.Drawing.Size(510, 15)
        Me.lTips.TabIndex = 29
        Me.lTips.Text = "Tips: we highly recommend that you do NOT modify this listing to protect your sys" & _
    "tem security."
        '
        'tt
        '
        Me.tt.IsBalloon = True
        '
        'pRA
        '
        Me.pRA.Controls.Add(Me.tlvRAHidden)
        Me.pRA.Controls.Add(Me.lRAHiddenItems)
        Me.pRA.Controls.Add(Me.nudRARef)
        Me.pRA.Controls.Add(Me.lRARef)
        Me.pRA.Controls.Add(Me.bRASave)
        Me.pRA.Controls.Add(Me.bRAReset)
        Me.pRA.Location = New System.Drawing.Point(163, 34)
        Me.pRA.Name = "pRA"
        Me.pRA.Size = New System.Drawing.Size(571, 532)
        Me.pRA.TabIndex = 520
        '
        'tlvRAHidden
        '
        Me.tlvRAHidden.AllowColumnReorder = True
        Me.tlvRAHidden.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chRARes, Me.chRAAction})
        Me.tlvRAHidden.FullRowSelect = True
        Me.tlvRAHidden.GridLines = True
        Me.tlvRAHidden.HideSelection = False
        Me.tlvRAHidden.Location = New System.Drawing.Point(9, 78)
        Me.tlvRAHidden.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tlvRAHidden.Name = "tlvRAHidden"
        Me.tlvRAHidden.ShowItemToolTips = True
        Me.tlvRAHidden.Size = New System.Drawing.Size(495, 336)
        Me.tlvRAHidden.SmallImageList = Me.il
        Me.tlvRAHidden.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.tlvRAHidden.TabIndex = 19
        Me.tlvRAHidden.UseCompatibleStateImageBehavior = False
        Me.tlvRAHidden.View = System.Windows.Forms.View.Details
        '
        'chRARes
        '
        Me.chRARes.Name = "chRARes"
        Me.chRARes.Tag = ""
        Me.chRARes.Text = "Resource"
        Me.chRARes.Width = 525
        '
        'chRAAction
        '
        Me.chRAAction.Name = "chRAAction"
        Me.chRAAction.Tag = ""
        Me.chRAAction.Text = "Action"
        Me.chRAAction.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chRAAction.Width = 113
        '
        'lRAHiddenItems
        '
        Me.lRAHiddenItems.AccessibleDescription = "hidden_items"
        Me.lRAHiddenItems.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lRAHiddenItems.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lRAHiddenItems.Location = New System.Drawing.Point(9, 41)
        Me.lRAHiddenItems.Name = "lRAHiddenItems"
        Me.lRAHiddenItems.Size = New System.Drawing.Size(202, 28)
        Me.lRAHiddenItems.TabIndex = 12
        Me.lRAHiddenItems.Text = "Hidden items"
        Me.lRAHiddenItems.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nudRARef
        '
        Me.nudRARef.Location = New System.Drawing.Point(300, 9)
        Me.nudRARef.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.nudRARef.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudRARef.Name = "nudRARef"
        Me.nudRARef.Size = New System.Drawing.Size(50, 23)
        Me.nudRARef.TabIndex = 9
        Me.nudRARef.Value = New Decimal(New Integer() {29, 0, 0, 0})
        '
        'lRARef
        '
        Me.lRARef.AccessibleDescription = "refresh_s"
        Me.lRARef.AutoSize = True
        Me.lRARef.Location = New System.Drawing.Point(9, 13)
        Me.lRARef.Name = "lRARef"
        Me.lRARef.Size = New System.Drawing.Size(156, 15)
        Me.lRARef.TabIndex = 8
        Me.lRARef.Text = "Refresh frequency (seconds)"
        '
        'bRASave
        '
        Me.bRASave.AccessibleDescription = "save_s"
        Me.bRASave.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bRASave.FlatAppearance.BorderSize = 0
        Me.bRASave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bRASave.ForeColor = System.Drawing.Color.White
        Me.bRASave.Location = New System.Drawing.Point(141, 423)
        Me.bRASave.Name = "bRASave"
        Me.bRASave.Size = New System.Drawing.Size(117, 27)
        Me.bRASave.TabIndex = 4
        Me.bRASave.Text = "Save"
        Me.bRASave.UseVisualStyleBackColor = False
        '
        'bRAReset
        '
        Me.bRAReset.AccessibleDescription = "reset4"
        Me.bRAReset.AutoSize = True
        Me.bRAReset.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bRAReset.FlatAppearance.BorderSize = 0
        Me.bRAReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bRAReset.ForeColor = System.Drawing.Color.White
        Me.bRAReset.Location = New System.Drawing.Point(342, 423)
        Me.bRAReset.Name = "bRAReset"
        Me.bRAReset.Size = New System.Drawing.Size(123, 27)
        Me.bRAReset.TabIndex = 5
        Me.bRAReset.Text = "Reset without save"
        Me.bRAReset.UseVisualStyleBackColor = False
        '
        'il
        '
        Me.il.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.il.ImageSize = New System.Drawing.Size(16, 16)
        Me.il.TransparentColor = System.Drawing.Color.Transparent
        '
        'OPTW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(933, 519)
        Me.Controls.Add(Me.pRA)
        Me.Controls.Add(Me.pP)
        Me.Controls.Add(Me.pFS)
        Me.Controls.Add(Me.pD2F)
        Me.Controls.Add(Me.lSplitter)
        Me.Controls.Add(Me.pModule)
        Me.Controls.Add(Me.pAM)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "OPTW"
        Me.Tag = "950"
        Me.Text = "OPTW"
        Me.pAM.ResumeLayout(False)
        Me.pAM.PerformLayout()
        CType(Me.nudAMKeepDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAMRef, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pAMTypes.ResumeLayout(False)
        Me.pAMTypes.PerformLayout()
        Me.pAMActions.ResumeLayout(False)
        Me.pAMActions.PerformLayout()
        Me.pAMMR.ResumeLayout(False)
        Me.pAMMR.PerformLayout()
        Me.pFS.ResumeLayout(False)
        Me.pFS.PerformLayout()
        Me.pModule.ResumeLayout(False)
        Me.pP.ResumeLayout(False)
        Me.pP.PerformLayout()
        Me.pD2F.ResumeLayout(False)
        Me.pD2F.PerformLayout()
        Me.pPath.ResumeLayout(False)
        Me.pPath.PerformLayout()
        Me.pName.ResumeLayout(False)
        Me.pName.PerformLayout()
        Me.pCreated.ResumeLayout(False)
        Me.pCreated.PerformLayout()
        CType(Me.nudSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pRA.ResumeLayout(False)
        Me.pRA.PerformLayout()
        CType(Me.nudRARef, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pAM As System.Windows.Forms.Panel
    Friend WithEvents cbAMEnable As System.Windows.Forms.CheckBox
    Friend WithEvents bAMSave As System.Windows.Forms.Button
    Friend WithEvents bAMReset As System.Windows.Forms.Button
    Friend WithEvents pAMTypes As System.Windows.Forms.Panel
    Friend WithEvents lExcludeTypes As System.Windows.Forms.Label
    Friend WithEvents tbAMExcludeTypes As System.Windows.Forms.TextBox
    Friend WithEvents tbAMOnlyTypes As System.Windows.Forms.TextBox
    Friend WithEvents rbAMOnlyTypes As System.Windows.Forms.RadioButton
    Friend WithEvents rbAMAllTypes As System.Windows.Forms.RadioButton
    Friend WithEvents lAMTypes As System.Windows.Forms.Label
    Friend WithEvents lAMActions As System.Windows.Forms.Label
    Friend WithEvents pAMActions As System.Windows.Forms.Panel
    Friend WithEvents cbAMModified As System.Windows.Forms.CheckBox
    Friend WithEvents cbAMDeleted As System.Windows.Forms.CheckBox
    Friend WithEvents cbAMRenamed As System.Windows.Forms.CheckBox
    Friend WithEvents cbAMCreated As System.Windows.Forms.CheckBox
    Friend WithEvents lAMMR As System.Windows.Forms.Label
    Friend WithEvents pAMMR As System.Windows.Forms.Panel
    Friend WithEvents lAMGoPro As System.Windows.Forms.Label
    Friend WithEvents bAMSelExcludeRes As System.Windows.Forms.Button
    Friend WithEvents bAMSelNeedRes As System.Windows.Forms.Button
    Friend WithEvents lbAMExcludeRes As System.Windows.Forms.ListBox
    Friend WithEvents lAMExclude As System.Windows.Forms.Label
    Friend WithEvents lbAMNeedRes As System.Windows.Forms.ListBox
    Friend WithEvents rbAMOnlyRes As System.Windows.Forms.RadioButton
    Friend WithEvents rbAMAllRes As System.Windows.Forms.RadioButton
    Friend WithEvents pFS As System.Windows.Forms.Panel
    Friend WithEvents bFSSave As System.Windows.Forms.Button
    Friend WithEvents bFSReset As System.Windows.Forms.Button
    Friend WithEvents cbFSNet As System.Windows.Forms.CheckBox
    Friend WithEvents cbFSCD As System.Windows.Forms.CheckBox
    Friend WithEvents lFSDS As System.Windows.Forms.Label
    Friend WithEvents cbFSSeparator As System.Windows.Forms.ComboBox
    Friend WithEvents lSplitter As System.Windows.Forms.Label
    Friend WithEvents pModule As System.Windows.Forms.Panel
    Friend WithEvents bP As System.Windows.Forms.Button
    Friend WithEvents bAM As System.Windows.Forms.Button
    Friend WithEvents bFS As System.Windows.Forms.Button
    Friend WithEvents bD2F As System.Windows.Forms.Button
    Friend WithEvents pP As System.Windows.Forms.Panel
    Friend WithEvents llStop As System.Windows.Forms.LinkLabel
    Friend WithEvents llPlay As System.Windows.Forms.LinkLabel
    Friend WithEvents llSelSound As System.Windows.Forms.LinkLabel
    Friend WithEvents cbPlaySound As System.Windows.Forms.CheckBox
    Friend WithEvents tbSound As System.Windows.Forms.TextBox
    Friend WithEvents lPStartModule As System.Windows.Forms.Label
    Friend WithEvents bPSave As System.Windows.Forms.Button
    Friend WithEvents bPReset As System.Windows.Forms.Button
    Friend WithEvents cbPAutoRun As System.Windows.Forms.CheckBox
    Friend WithEvents rbPTray As System.Windows.Forms.RadioButton
    Friend WithEvents rbPNormal As System.Windows.Forms.RadioButton
    Friend WithEvents lPStartPos As System.Windows.Forms.Label
    Friend WithEvents pD2F As System.Windows.Forms.Panel
    Friend WithEvents lD2FSplitter0 As System.Windows.Forms.Label
    Friend WithEvents llD2FCls As System.Windows.Forms.LinkLabel
    Friend WithEvents llD2FDel As System.Windows.Forms.LinkLabel
    Friend WithEvents llD2FAdd As System.Windows.Forms.LinkLabel
    Friend WithEvents bD2FReset As System.Windows.Forms.Button
    Friend WithEvents bD2FSave As System.Windows.Forms.Button
    Friend WithEvents lbD2FExclude As System.Windows.Forms.ListBox
    Friend WithEvents lD2FSplitter1 As System.Windows.Forms.Label
    Friend WithEvents pPath As System.Windows.Forms.Panel
    Friend WithEvents rbShort As System.Windows.Forms.RadioButton
    Friend WithEvents rbLong As System.Windows.Forms.RadioButton
    Friend WithEvents cbEmpty As System.Windows.Forms.CheckBox
    Friend WithEvents pName As System.Windows.Forms.Panel
    Friend WithEvents rbLongN As System.Windows.Forms.RadioButton
    Friend WithEvents rbShortN As System.Windows.Forms.RadioButton
    Friend WithEvents lD2FSplitter2 As System.Windows.Forms.Label
    Friend WithEvents lSmart4 As System.Windows.Forms.Label
    Friend WithEvents rbFC As System.Windows.Forms.RadioButton
    Friend WithEvents pCreated As System.Windows.Forms.Panel
    Friend WithEvents rbLate As System.Windows.Forms.RadioButton
    Friend WithEvents rbEarly As System.Windows.Forms.RadioButton
    Friend WithEvents rbSC As System.Windows.Forms.RadioButton
    Friend WithEvents lSmart3 As System.Windows.Forms.Label
    Friend WithEvents nudSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents lMB As System.Windows.Forms.Label
    Friend WithEvents lSize As System.Windows.Forms.Label
    Friend WithEvents lSmart2 As System.Windows.Forms.Label
    Friend WithEvents cbSys As System.Windows.Forms.CheckBox
    Friend WithEvents lSmart1 As System.Windows.Forms.Label
    Friend WithEvents cbSub As System.Windows.Forms.CheckBox
    Friend WithEvents cbSmart As System.Windows.Forms.CheckBox
    Friend WithEvents cbHidden As System.Windows.Forms.CheckBox
    Friend WithEvents lD2FExclude As System.Windows.Forms.Label
    Friend WithEvents lTips As System.Windows.Forms.Label
    Friend WithEvents tt As System.Windows.Forms.ToolTip
    Friend WithEvents cbModules As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents llAutoScan As System.Windows.Forms.LinkLabel
    Friend WithEvents bRA As System.Windows.Forms.Button
    Friend WithEvents pRA As System.Windows.Forms.Panel
    Friend WithEvents bRASave As System.Windows.Forms.Button
    Friend WithEvents bRAReset As System.Windows.Forms.Button
    Friend WithEvents nudRARef As System.Windows.Forms.NumericUpDown
    Friend WithEvents lRARef As System.Windows.Forms.Label
    Friend WithEvents nudAMRef As System.Windows.Forms.NumericUpDown
    Friend WithEvents lAMRef As System.Windows.Forms.Label
    Friend WithEvents nudAMKeepDays As System.Windows.Forms.NumericUpDown
    Friend WithEvents rbAMDays As System.Windows.Forms.RadioButton
    Friend WithEvents rbAMForever As System.Windows.Forms.RadioButton
    Friend WithEvents lAMKeepLog As System.Windows.Forms.Label
    Friend WithEvents lPSplitter0 As System.Windows.Forms.Label
    Friend WithEvents tlvRAHidden As BRIROVO.UIControl.TListView
    Friend WithEvents chRARes As System.Windows.Forms.ColumnHeader
    Friend WithEvents chRAAction As System.Windows.Forms.ColumnHeader
    Friend WithEvents lRAHiddenItems As System.Windows.Forms.Label
    Friend WithEvents il As System.Windows.Forms.ImageList
End Class
