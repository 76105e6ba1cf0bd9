<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SRW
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
        Me.lGoPro = New System.Windows.Forms.Label
        Me.bOpenTarget = New System.Windows.Forms.Button
        Me.bSelSource = New System.Windows.Forms.Button
        Me.bSelTarget = New System.Windows.Forms.Button
        Me.pOverride = New System.Windows.Forms.Panel
        Me.rbCopy = New System.Windows.Forms.RadioButton
        Me.rbOverride = New System.Windows.Forms.RadioButton
        Me.pStatus = New System.Windows.Forms.Panel
        Me.rbDisabled = New System.Windows.Forms.RadioButton
        Me.rbEnabled = New System.Windows.Forms.RadioButton
        Me.bSync = New System.Windows.Forms.Button
        Me.bSave = New System.Windows.Forms.Button
        Me.rbSpec = New System.Windows.Forms.RadioButton
        Me.rbInterval = New System.Windows.Forms.RadioButton
        Me.rbChanged = New System.Windows.Forms.RadioButton
        Me.lbTimes = New System.Windows.Forms.ListBox
        Me.lbSource = New System.Windows.Forms.ListBox
        Me.bAddTime = New System.Windows.Forms.Button
        Me.bAdd = New System.Windows.Forms.Button
        Me.bRename = New System.Windows.Forms.Button
        Me.bRemoveTimes = New System.Windows.Forms.Button
        Me.bRemove = New System.Windows.Forms.Button
        Me.tbTarget = New System.Windows.Forms.TextBox
        Me.cbSettings = New System.Windows.Forms.ComboBox
        Me.nudInterval = New System.Windows.Forms.NumericUpDown
        Me.lSource = New System.Windows.Forms.Label
        Me.lSetting = New System.Windows.Forms.Label
        Me.lOverride = New System.Windows.Forms.Label
        Me.lStatus = New System.Windows.Forms.Label
        Me.lMode = New System.Windows.Forms.Label
        Me.lTarget = New System.Windows.Forms.Label
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.pOverride.SuspendLayout()
        Me.pStatus.SuspendLayout()
        CType(Me.nudInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lGoPro
        '
        Me.lGoPro.AccessibleName = "pro_key"
        Me.lGoPro.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lGoPro.Image = Global.My.Resources.Resources.pro_key24
        Me.lGoPro.Location = New System.Drawing.Point(456, 414)
        Me.lGoPro.Name = "lGoPro"
        Me.lGoPro.Size = New System.Drawing.Size(24, 24)
        Me.lGoPro.TabIndex = 30
        '
        'bOpenTarget
        '
        Me.bOpenTarget.AccessibleDescription = ""
        Me.bOpenTarget.AccessibleName = "open1"
        Me.bOpenTarget.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bOpenTarget.FlatAppearance.BorderSize = 0
        Me.bOpenTarget.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bOpenTarget.ForeColor = System.Drawing.Color.White
        Me.bOpenTarget.Image = Global.My.Resources.Resources.open16
        Me.bOpenTarget.Location = New System.Drawing.Point(617, 144)
        Me.bOpenTarget.Name = "bOpenTarget"
        Me.bOpenTarget.Size = New System.Drawing.Size(25, 25)
        Me.bOpenTarget.TabIndex = 11
        Me.bOpenTarget.UseVisualStyleBackColor = False
        '
        'bSelSource
        '
        Me.bSelSource.AccessibleDescription = ""
        Me.bSelSource.AccessibleName = "sel"
        Me.bSelSource.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bSelSource.FlatAppearance.BorderSize = 0
        Me.bSelSource.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bSelSource.ForeColor = System.Drawing.Color.White
        Me.bSelSource.Image = Global.My.Resources.Resources.select16
        Me.bSelSource.Location = New System.Drawing.Point(69, 67)
        Me.bSelSource.Name = "bSelSource"
        Me.bSelSource.Size = New System.Drawing.Size(25, 25)
        Me.bSelSource.TabIndex = 6
        Me.bSelSource.UseVisualStyleBackColor = False
        '
        'bSelTarget
        '
        Me.bSelTarget.AccessibleDescription = ""
        Me.bSelTarget.AccessibleName = "sel"
        Me.bSelTarget.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bSelTarget.FlatAppearance.BorderSize = 0
        Me.bSelTarget.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bSelTarget.ForeColor = System.Drawing.Color.White
        Me.bSelTarget.Image = Global.My.Resources.Resources.select16
        Me.bSelTarget.Location = New System.Drawing.Point(583, 144)
        Me.bSelTarget.Name = "bSelTarget"
        Me.bSelTarget.Size = New System.Drawing.Size(25, 25)
        Me.bSelTarget.TabIndex = 10
        Me.bSelTarget.UseVisualStyleBackColor = False
        '
        'pOverride
        '
        Me.pOverride.Controls.Add(Me.rbCopy)
        Me.pOverride.Controls.Add(Me.rbOverride)
        Me.pOverride.Location = New System.Drawing.Point(106, 417)
        Me.pOverride.Name = "pOverride"
        Me.pOverride.Size = New System.Drawing.Size(325, 19)
        Me.pOverride.TabIndex = 21
        '
        'rbCopy
        '
        Me.rbCopy.AccessibleDescription = "gen_copy"
        Me.rbCopy.AutoSize = True
        Me.rbCopy.Enabled = False
        Me.rbCopy.Location = New System.Drawing.Point(166, 0)
        Me.rbCopy.Name = "rbCopy"
        Me.rbCopy.Size = New System.Drawing.Size(110, 19)
        Me.rbCopy.TabIndex = 23
        Me.rbCopy.Text = "Generate a copy"
        Me.rbCopy.UseVisualStyleBackColor = True
        '
        'rbOverride
        '
        Me.rbOverride.AccessibleDescription = "override2"
        Me.rbOverride.AutoSize = True
        Me.rbOverride.Checked = True
        Me.rbOverride.Location = New System.Drawing.Point(0, 0)
        Me.rbOverride.Name = "rbOverride"
        Me.rbOverride.Size = New System.Drawing.Size(80, 19)
        Me.rbOverride.TabIndex = 22
        Me.rbOverride.TabStop = True
        Me.rbOverride.Text = "Override it"
        Me.rbOverride.UseVisualStyleBackColor = True
        '
        'pStatus
        '
        Me.pStatus.Controls.Add(Me.rbDisabled)
        Me.pStatus.Controls.Add(Me.rbEnabled)
        Me.pStatus.Location = New System.Drawing.Point(108, 445)
        Me.pStatus.Name = "pStatus"
        Me.pStatus.Size = New System.Drawing.Size(467, 19)
        Me.pStatus.TabIndex = 25
        '
        'rbDisabled
        '
        Me.rbDisabled.AccessibleDescription = "disabled"
        Me.rbDisabled.AutoSize = True
        Me.rbDisabled.Location = New System.Drawing.Point(153, 0)
        Me.rbDisabled.Name = "rbDisabled"
        Me.rbDisabled.Size = New System.Drawing.Size(70, 19)
        Me.rbDisabled.TabIndex = 27
        Me.rbDisabled.Text = "Disabled"
        Me.rbDisabled.UseVisualStyleBackColor = True
        '
        'rbEnabled
        '
        Me.rbEnabled.AccessibleDescription = "enabled"
        Me.rbEnabled.AutoSize = True
        Me.rbEnabled.Checked = True
        Me.rbEnabled.Location = New System.Drawing.Point(0, 0)
        Me.rbEnabled.Name = "rbEnabled"
        Me.rbEnabled.Size = New System.Drawing.Size(67, 19)
        Me.rbEnabled.TabIndex = 26
        Me.rbEnabled.TabStop = True
        Me.rbEnabled.Text = "Enabled"
        Me.rbEnabled.UseVisualStyleBackColor = True
        '
        'bSync
        '
        Me.bSync.AccessibleDescription = "sync_now"
        Me.bSync.AccessibleName = ""
        Me.bSync.AutoSize = True
        Me.bSync.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bSync.FlatAppearance.BorderSize = 0
        Me.bSync.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bSync.ForeColor = System.Drawing.Color.White
        Me.bSync.Location = New System.Drawing.Point(555, 473)
        Me.bSync.Name = "bSync"
        Me.bSync.Size = New System.Drawing.Size(87, 27)
        Me.bSync.TabIndex = 29
        Me.bSync.Text = "Sync now"
        Me.bSync.UseVisualStyleBackColor = False
        '
        'bSave
        '
        Me.bSave.AccessibleDescription = "save_set"
        Me.bSave.AccessibleName = ""
        Me.bSave.AutoSize = True
        Me.bSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bSave.FlatAppearance.BorderSize = 0
        Me.bSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bSave.ForeColor = System.Drawing.Color.White
        Me.bSave.Location = New System.Drawing.Point(403, 473)
        Me.bSave.Name = "bSave"
        Me.bSave.Size = New System.Drawing.Size(143, 27)
        Me.bSave.TabIndex = 28
        Me.bSave.Text = "Save current setting"
        Me.bSave.UseVisualStyleBackColor = False
        '
        'rbSpec
        '
        Me.rbSpec.AccessibleDescription = "spec2"
        Me.rbSpec.AutoSize = True
        Me.rbSpec.Location = New System.Drawing.Point(113, 241)
        Me.rbSpec.Name = "rbSpec"
        Me.rbSpec.Size = New System.Drawing.Size(66, 19)
        Me.rbSpec.TabIndex = 16
        Me.rbSpec.Text = "Specific"
        Me.rbSpec.UseVisualStyleBackColor = True
        '
        'rbInterval
        '
        Me.rbInterval.AccessibleDescription = "fixed_frequency_unit"
        Me.rbInterval.AutoSize = True
        Me.rbInterval.Location = New System.Drawing.Point(113, 208)
        Me.rbInterval.Name = "rbInterval"
        Me.rbInterval.Size = New System.Drawing.Size(146, 19)
        Me.rbInterval.TabIndex = 14
        Me.rbInterval.Text = "Fixed frequency (mins)"
        Me.rbInterval.UseVisualStyleBackColor = True
        '
        'rbChanged
        '
        Me.rbChanged.AccessibleDescription = "changed"
        Me.rbChanged.AutoSize = True
        Me.rbChanged.Checked = True
        Me.rbChanged.Location = New System.Drawing.Point(113, 178)
        Me.rbChanged.Name = "rbChanged"
        Me.rbChanged.Size = New System.Drawing.Size(102, 19)
        Me.rbChanged.TabIndex = 13
        Me.rbChanged.TabStop = True
        Me.rbChanged.Text = "Once changed"
        Me.rbChanged.UseVisualStyleBackColor = True
        '
        'lbTimes
        '
        Me.lbTimes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTimes.FormattingEnabled = True
        Me.lbTimes.HorizontalScrollbar = True
        Me.lbTimes.ItemHeight = 15
        Me.lbTimes.Location = New System.Drawing.Point(110, 272)
        Me.lbTimes.Name = "lbTimes"
        Me.lbTimes.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lbTimes.Size = New System.Drawing.Size(532, 107)
        Me.lbTimes.TabIndex = 19
        '
        'lbSource
        '
        Me.lbSource.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbSource.FormattingEnabled = True
        Me.lbSource.HorizontalScrollbar = True
        Me.lbSource.ItemHeight = 15
        Me.lbSource.Location = New System.Drawing.Point(114, 43)
        Me.lbSource.Name = "lbSource"
        Me.lbSource.Size = New System.Drawing.Size(528, 92)
        Me.lbSource.TabIndex = 7
        '
        'bAddTime
        '
        Me.bAddTime.AccessibleDescription = ""
        Me.bAddTime.AccessibleName = "add_be"
        Me.bAddTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bAddTime.FlatAppearance.BorderSize = 0
        Me.bAddTime.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bAddTime.ForeColor = System.Drawing.Color.White
        Me.bAddTime.Image = Global.My.Resources.Resources.add16
        Me.bAddTime.Location = New System.Drawing.Point(186, 238)
        Me.bAddTime.Name = "bAddTime"
        Me.bAddTime.Size = New System.Drawing.Size(25, 25)
        Me.bAddTime.TabIndex = 17
        Me.bAddTime.UseVisualStyleBackColor = False
        '
        'bAdd
        '
        Me.bAdd.AccessibleDescription = ""
        Me.bAdd.AccessibleName = "add_be"
        Me.bAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bAdd.FlatAppearance.BorderSize = 0
        Me.bAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bAdd.ForeColor = System.Drawing.Color.White
        Me.bAdd.Image = Global.My.Resources.Resources.add16
        Me.bAdd.Location = New System.Drawing.Point(549, 9)
        Me.bAdd.Name = "bAdd"
        Me.bAdd.Size = New System.Drawing.Size(25, 25)
        Me.bAdd.TabIndex = 2
        Me.bAdd.UseVisualStyleBackColor = False
        '
        'bRename
        '
        Me.bRename.AccessibleDescription = ""
        Me.bRename.AccessibleName = "rename"
        Me.bRename.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bRename.FlatAppearance.BorderSize = 0
        Me.bRename.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bRename.ForeColor = System.Drawing.Color.White
        Me.bRename.Image = Global.My.Resources.Resources.rename16
        Me.bRename.Location = New System.Drawing.Point(617, 9)
        Me.bRename.Name = "bRename"
        Me.bRename.Size = New System.Drawing.Size(25, 25)
        Me.bRename.TabIndex = 4
        Me.bRename.UseVisualStyleBackColor = False
        '
        'bRemoveTimes
        '
        Me.bRemoveTimes.AccessibleDescription = ""
        Me.bRemoveTimes.AccessibleName = "remove1"
        Me.bRemoveTimes.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bRemoveTimes.FlatAppearance.BorderSize = 0
        Me.bRemoveTimes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bRemoveTimes.ForeColor = System.Drawing.Color.White
        Me.bRemoveTimes.Image = Global.My.Resources.Resources.remove16
        Me.bRemoveTimes.Location = New System.Drawing.Point(216, 238)
        Me.bRemoveTimes.Name = "bRemoveTimes"
        Me.bRemoveTimes.Size = New System.Drawing.Size(25, 25)
        Me.bRemoveTimes.TabIndex = 18
        Me.bRemoveTimes.UseVisualStyleBackColor = False
        '
        'bRemove
        '
        Me.bRemove.AccessibleDescription = ""
        Me.bRemove.AccessibleName = "remove1"
        Me.bRemove.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bRemove.FlatAppearance.BorderSize = 0
        Me.bRemove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bRemove.ForeColor = System.Drawing.Color.White
        Me.bRemove.Image = Global.My.Resources.Resources.remove16
        Me.bRemove.Location = New System.Drawing.Point(583, 9)
        Me.bRemove.Name = "bRemove"
        Me.bRemove.Size = New System.Drawing.Size(25, 25)
        Me.bRemove.TabIndex = 3
        Me.bRemove.UseVisualStyleBackColor = False
        '
        'tbTarget
        '
        Me.tbTarget.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbTarget.Location = New System.Drawing.Point(113, 145)
        Me.tbTarget.Name = "tbTarget"
        Me.tbTarget.Size = New System.Drawing.Size(268, 23)
        Me.tbTarget.TabIndex = 9
        '
        'cbSettings
        '
        Me.cbSettings.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSettings.FormattingEnabled = True
        Me.cbSettings.Location = New System.Drawing.Point(115, 10)
        Me.cbSettings.Name = "cbSettings"
        Me.cbSettings.Size = New System.Drawing.Size(222, 23)
        Me.cbSettings.TabIndex = 1
        '
        'nudInterval
        '
        Me.nudInterval.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudInterval.Location = New System.Drawing.Point(268, 206)
        Me.nudInterval.Maximum = New Decimal(New Integer() {720, 0, 0, 0})
        Me.nudInterval.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudInterval.Name = "nudInterval"
        Me.nudInterval.Size = New System.Drawing.Size(120, 23)
        Me.nudInterval.TabIndex = 15
        Me.nudInterval.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'lSource
        '
        Me.lSource.AccessibleDescription = "source1"
        Me.lSource.AutoSize = True
        Me.lSource.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lSource.Location = New System.Drawing.Point(48, 43)
        Me.lSource.Name = "lSource"
        Me.lSource.Size = New System.Drawing.Size(43, 15)
        Me.lSource.TabIndex = 5
        Me.lSource.Text = "Source"
        '
        'lSetting
        '
        Me.lSetting.AccessibleDescription = "setting"
        Me.lSetting.AutoSize = True
        Me.lSetting.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lSetting.Location = New System.Drawing.Point(45, 14)
        Me.lSetting.Name = "lSetting"
        Me.lSetting.Size = New System.Drawing.Size(44, 15)
        Me.lSetting.TabIndex = 0
        Me.lSetting.Text = "Setting"
        '
        'lOverride
        '
        Me.lOverride.AccessibleDescription = "res_exists"
        Me.lOverride.AutoSize = True
        Me.lOverride.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lOverride.Location = New System.Drawing.Point(107, 393)
        Me.lOverride.Name = "lOverride"
        Me.lOverride.Size = New System.Drawing.Size(327, 15)
        Me.lOverride.TabIndex = 20
        Me.lOverride.Text = "If the resource (name) already exists in the target place, then:"
        '
        'lStatus
        '
        Me.lStatus.AccessibleDescription = "status"
        Me.lStatus.AutoSize = True
        Me.lStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lStatus.Location = New System.Drawing.Point(53, 447)
        Me.lStatus.Name = "lStatus"
        Me.lStatus.Size = New System.Drawing.Size(39, 15)
        Me.lStatus.TabIndex = 24
        Me.lStatus.Text = "Status"
        '
        'lMode
        '
        Me.lMode.AccessibleDescription = "mode"
        Me.lMode.AutoSize = True
        Me.lMode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lMode.Location = New System.Drawing.Point(56, 178)
        Me.lMode.Name = "lMode"
        Me.lMode.Size = New System.Drawing.Size(38, 15)
        Me.lMode.TabIndex = 12
        Me.lMode.Text = "Mode"
        '
        'lTarget
        '
        Me.lTarget.AccessibleDescription = "target"
        Me.lTarget.AutoSize = True
        Me.lTarget.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lTarget.Location = New System.Drawing.Point(58, 149)
        Me.lTarget.Name = "lTarget"
        Me.lTarget.Size = New System.Drawing.Size(39, 15)
        Me.lTarget.TabIndex = 8
        Me.lTarget.Text = "Target"
        '
        'tt
        '
        Me.tt.IsBalloon = True
        '
        'SRW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(683, 567)
        Me.Controls.Add(Me.lGoPro)
        Me.Controls.Add(Me.bOpenTarget)
        Me.Controls.Add(Me.lbSource)
        Me.Controls.Add(Me.bSelSource)
        Me.Controls.Add(Me.lTarget)
        Me.Controls.Add(Me.bSelTarget)
        Me.Controls.Add(Me.lMode)
        Me.Controls.Add(Me.pOverride)
        Me.Controls.Add(Me.lStatus)
        Me.Controls.Add(Me.pStatus)
        Me.Controls.Add(Me.lOverride)
        Me.Controls.Add(Me.bSync)
        Me.Controls.Add(Me.lSetting)
        Me.Controls.Add(Me.bSave)
        Me.Controls.Add(Me.lSource)
        Me.Controls.Add(Me.rbSpec)
        Me.Controls.Add(Me.nudInterval)
        Me.Controls.Add(Me.rbInterval)
        Me.Controls.Add(Me.cbSettings)
        Me.Controls.Add(Me.rbChanged)
        Me.Controls.Add(Me.tbTarget)
        Me.Controls.Add(Me.lbTimes)
        Me.Controls.Add(Me.bRemove)
        Me.Controls.Add(Me.bRemoveTimes)
        Me.Controls.Add(Me.bAddTime)
        Me.Controls.Add(Me.bRename)
        Me.Controls.Add(Me.bAdd)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "SRW"
        Me.Tag = "778"
        Me.Text = "SRW"
        Me.pOverride.ResumeLayout(False)
        Me.pOverride.PerformLayout()
        Me.pStatus.ResumeLayout(False)
        Me.pStatus.PerformLayout()
        CType(Me.nudInterval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lGoPro As System.Windows.Forms.Label
    Friend WithEvents bOpenTarget As System.Windows.Forms.Button
    Friend WithEvents bSelSource As System.Windows.Forms.Button
    Friend WithEvents bSelTarget As System.Windows.Forms.Button
    Friend WithEvents pOverride As System.Windows.Forms.Panel
    Friend WithEvents rbCopy As System.Windows.Forms.RadioButton
    Friend WithEvents rbOverride As System.Windows.Forms.RadioButton
    Friend WithEvents pStatus As System.Windows.Forms.Panel
    Friend WithEvents rbDisabled As System.Windows.Forms.RadioButton
    Friend WithEvents rbEnabled As System.Windows.Forms.RadioButton
    Friend WithEvents bSync As System.Windows.Forms.Button
    Friend WithEvents bSave As System.Windows.Forms.Button
    Friend WithEvents rbSpec As System.Windows.Forms.RadioButton
    Friend WithEvents rbInterval As System.Windows.Forms.RadioButton
    Friend WithEvents rbChanged As System.Windows.Forms.RadioButton
    Friend WithEvents lbTimes As System.Windows.Forms.ListBox
    Friend WithEvents lbSource As System.Windows.Forms.ListBox
    Friend WithEvents bAddTime As System.Windows.Forms.Button
    Friend WithEvents bAdd As System.Windows.Forms.Button
    Friend WithEvents bRename As System.Windows.Forms.Button
    Friend WithEvents bRemoveTimes As System.Windows.Forms.Button
    Friend WithEvents bRemove As System.Windows.Forms.Button
    Friend WithEvents tbTarget As System.Windows.Forms.TextBox
    Friend WithEvents cbSettings As System.Windows.Forms.ComboBox
    Friend WithEvents nudInterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents lSource As System.Windows.Forms.Label
    Friend WithEvents lSetting As System.Windows.Forms.Label
    Friend WithEvents lOverride As System.Windows.Forms.Label
    Friend WithEvents lStatus As System.Windows.Forms.Label
    Friend WithEvents lMode As System.Windows.Forms.Label
    Friend WithEvents lTarget As System.Windows.Forms.Label
    Friend WithEvents tt As System.Windows.Forms.ToolTip
End Class
