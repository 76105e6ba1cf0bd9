<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Partial Class BO_Outputter
    Inherits System.Windows.Forms.Form

    'Ovveride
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
        Me.bOK = New System.Windows.Forms.Button()
        Me.lFile = New System.Windows.Forms.Label()
        Me.bCancel = New System.Windows.Forms.Button()
        Me.tbFile = New System.Windows.Forms.TextBox()
        Me.rbStandard = New System.Windows.Forms.RadioButton()
        Me.rbCustom = New System.Windows.Forms.RadioButton()
        Me.cbHeader = New System.Windows.Forms.CheckBox()
        Me.lPro = New System.Windows.Forms.Label()
        Me.cbName = New System.Windows.Forms.CheckBox()
        Me.cbPath = New System.Windows.Forms.CheckBox()
        Me.cbFPath = New System.Windows.Forms.CheckBox()
        Me.cbSize = New System.Windows.Forms.CheckBox()
        Me.cbType = New System.Windows.Forms.CheckBox()
        Me.cbCreated = New System.Windows.Forms.CheckBox()
        Me.cbModified = New System.Windows.Forms.CheckBox()
        Me.lUnit = New System.Windows.Forms.Label()
        Me.rbSmart = New System.Windows.Forms.RadioButton()
        Me.rbBytes = New System.Windows.Forms.RadioButton()
        Me.rbKB = New System.Windows.Forms.RadioButton()
        Me.rbMB = New System.Windows.Forms.RadioButton()
        Me.rbGB = New System.Windows.Forms.RadioButton()
        Me.rbTB = New System.Windows.Forms.RadioButton()
        Me.lPrecision = New System.Windows.Forms.Label()
        Me.nudPrecision = New System.Windows.Forms.NumericUpDown()
        Me.pUnit = New System.Windows.Forms.Panel()
        Me.lProgress = New System.Windows.Forms.Label()
        Me.bSel = New System.Windows.Forms.Button()
        Me.p = New System.Windows.Forms.Panel()
        Me.lReset = New System.Windows.Forms.Label()
        Me.lCancel = New System.Windows.Forms.Label()
        Me.lOK = New System.Windows.Forms.Label()
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.cbAccessed = New System.Windows.Forms.CheckBox()
        CType(Me.nudPrecision, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pUnit.SuspendLayout()
        Me.p.SuspendLayout()
        Me.SuspendLayout()
        '
        'bOK
        '
        Me.bOK.AccessibleDescription = "ok"
        Me.bOK.FlatAppearance.BorderSize = 0
        Me.bOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bOK.ForeColor = System.Drawing.Color.White
        Me.bOK.Location = New System.Drawing.Point(504, 1000)
        Me.bOK.Name = "bOK"
        Me.bOK.Size = New System.Drawing.Size(74, 27)
        Me.bOK.TabIndex = 25
        Me.bOK.Text = "OK"
        Me.bOK.UseVisualStyleBackColor = False
        '
        'lFile
        '
        Me.lFile.AccessibleDescription = "out_file"
        Me.lFile.AutoSize = True
        Me.lFile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lFile.Location = New System.Drawing.Point(9, 13)
        Me.lFile.Name = "lFile"
        Me.lFile.Size = New System.Drawing.Size(64, 15)
        Me.lFile.TabIndex = 0
        Me.lFile.Text = "Output file"
        '
        'bCancel
        '
        Me.bCancel.AccessibleDescription = "cancel"
        Me.bCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bCancel.FlatAppearance.BorderSize = 0
        Me.bCancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.bCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bCancel.ForeColor = System.Drawing.Color.White
        Me.bCancel.Location = New System.Drawing.Point(588, 1000)
        Me.bCancel.Name = "bCancel"
        Me.bCancel.Size = New System.Drawing.Size(74, 27)
        Me.bCancel.TabIndex = 26
        Me.bCancel.Text = "Cancel"
        Me.bCancel.UseVisualStyleBackColor = False
        '
        'tbFile
        '
        Me.tbFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFile.Location = New System.Drawing.Point(87, 9)
        Me.tbFile.Name = "tbFile"
        Me.tbFile.ReadOnly = True
        Me.tbFile.Size = New System.Drawing.Size(543, 23)
        Me.tbFile.TabIndex = 1
        '
        'rbStandard
        '
        Me.rbStandard.AccessibleDescription = "standard_mode"
        Me.rbStandard.AutoSize = True
        Me.rbStandard.Location = New System.Drawing.Point(9, 41)
        Me.rbStandard.Name = "rbStandard"
        Me.rbStandard.Size = New System.Drawing.Size(161, 19)
        Me.rbStandard.TabIndex = 3
        Me.rbStandard.Text = "Standard mode (full path)"
        Me.rbStandard.UseVisualStyleBackColor = True
        '
        'rbCustom
        '
        Me.rbCustom.AccessibleDescription = "custom"
        Me.rbCustom.AutoSize = True
        Me.rbCustom.Location = New System.Drawing.Point(231, 41)
        Me.rbCustom.Name = "rbCustom"
        Me.rbCustom.Size = New System.Drawing.Size(67, 19)
        Me.rbCustom.TabIndex = 4
        Me.rbCustom.Text = "Custom"
        Me.rbCustom.UseVisualStyleBackColor = True
        '
        'cbHeader
        '
        Me.cbHeader.AccessibleDescription = "out_header"
        Me.cbHeader.AutoSize = True
        Me.cbHeader.Location = New System.Drawing.Point(9, 69)
        Me.cbHeader.Name = "cbHeader"
        Me.cbHeader.Size = New System.Drawing.Size(103, 19)
        Me.cbHeader.TabIndex = 5
        Me.cbHeader.Text = "Output header"
        Me.cbHeader.UseVisualStyleBackColor = True
        '
        'lPro
        '
        Me.lPro.AccessibleDescription = "pro"
        Me.lPro.AutoSize = True
        Me.lPro.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lPro.Location = New System.Drawing.Point(9, 97)
        Me.lPro.Name = "lPro"
        Me.lPro.Size = New System.Drawing.Size(60, 15)
        Me.lPro.TabIndex = 6
        Me.lPro.Text = "Properties"
        '
        'cbName
        '
        Me.cbName.AccessibleDescription = "name1"
        Me.cbName.AutoSize = True
        Me.cbName.Location = New System.Drawing.Point(9, 121)
        Me.cbName.Name = "cbName"
        Me.cbName.Size = New System.Drawing.Size(58, 19)
        Me.cbName.TabIndex = 7
        Me.cbName.Text = "Name"
        Me.cbName.UseVisualStyleBackColor = True
        '
        'cbPath
        '
        Me.cbPath.AccessibleDescription = "path1"
        Me.cbPath.AutoSize = True
        Me.cbPath.Location = New System.Drawing.Point(76, 121)
        Me.cbPath.Name = "cbPath"
        Me.cbPath.Size = New System.Drawing.Size(50, 19)
        Me.cbPath.TabIndex = 8
        Me.cbPath.Text = "Path"
        Me.cbPath.UseVisualStyleBackColor = True
        '
        'cbFPath
        '
        Me.cbFPath.AccessibleDescription = "fpath1"
        Me.cbFPath.AutoSize = True
        Me.cbFPath.Checked = True
        Me.cbFPath.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbFPath.Location = New System.Drawing.Point(132, 121)
        Me.cbFPath.Name = "cbFPath"
        Me.cbFPath.Size = New System.Drawing.Size(72, 19)
        Me.cbFPath.TabIndex = 9
        Me.cbFPath.Text = "Full path"
        Me.cbFPath.UseVisualStyleBackColor = True
        '
        'cbSize
        '
        Me.cbSize.AccessibleDescription = "size1"
        Me.cbSize.AutoSize = True
        Me.cbSize.Checked = True
        Me.cbSize.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSize.Location = New System.Drawing.Point(223, 121)
        Me.cbSize.Name = "cbSize"
        Me.cbSize.Size = New System.Drawing.Size(46, 19)
        Me.cbSize.TabIndex = 10
        Me.cbSize.Text = "Size"
        Me.cbSize.UseVisualStyleBackColor = True
        '
        'cbType
        '
        Me.cbType.AccessibleDescription = "type1"
        Me.cbType.AutoSize = True
        Me.cbType.Checked = True
        Me.cbType.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbType.Location = New System.Drawing.Point(275, 121)
        Me.cbType.Name = "cbType"
        Me.cbType.Size = New System.Drawing.Size(50, 19)
        Me.cbType.TabIndex = 11
        Me.cbType.Text = "Type"
        Me.cbType.UseVisualStyleBackColor = True
        '
        'cbCreated
        '
        Me.cbCreated.AccessibleDescription = "created2"
        Me.cbCreated.AutoSize = True
        Me.cbCreated.Location = New System.Drawing.Point(340, 121)
        Me.cbCreated.Name = "cbCreated"
        Me.cbCreated.Size = New System.Drawing.Size(92, 19)
        Me.cbCreated.TabIndex = 12
        Me.cbCreated.Text = "Date created"
        Me.cbCreated.UseVisualStyleBackColor = True
        '
        'cbModified
        '
        Me.cbModified.AccessibleDescription = "modified2"
        Me.cbModified.AutoSize = True
        Me.cbModified.Location = New System.Drawing.Point(438, 121)
        Me.cbModified.Name = "cbModified"
        Me.cbModified.Size = New System.Drawing.Size(101, 19)
        Me.cbModified.TabIndex = 13
        Me.cbModified.Text = "Date modified"
        Me.cbModified.UseVisualStyleBackColor = True
        '
        'lUnit
        '
        Me.lUnit.AccessibleDescription = "size_unit"
        Me.lUnit.AutoSize = True
        Me.lUnit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lUnit.Location = New System.Drawing.Point(9, 149)
        Me.lUnit.Name = "lUnit"
        Me.lUnit.Size = New System.Drawing.Size(65, 15)
        Me.lUnit.TabIndex = 15
        Me.lUnit.Text = "Unit of size"
        '
        'rbSmart
        '
        Me.rbSmart.AccessibleDescription = "smart"
        Me.rbSmart.AutoSize = True
        Me.rbSmart.Location = New System.Drawing.Point(0, 0)
        Me.rbSmart.Name = "rbSmart"
        Me.rbSmart.Size = New System.Drawing.Size(56, 19)
        Me.rbSmart.TabIndex = 17
        Me.rbSmart.Text = "Smart"
        Me.rbSmart.UseVisualStyleBackColor = True
        '
        'rbBytes
        '
        Me.rbBytes.AccessibleDescription = "bytes1"
        Me.rbBytes.AutoSize = True
        Me.rbBytes.Location = New System.Drawing.Point(74, 0)
        Me.rbBytes.Name = "rbBytes"
        Me.rbBytes.Size = New System.Drawing.Size(53, 19)
        Me.rbBytes.TabIndex = 18
        Me.rbBytes.Text = "Bytes"
        Me.rbBytes.UseVisualStyleBackColor = True
        '
        'rbKB
        '
        Me.rbKB.AutoSize = True
        Me.rbKB.Location = New System.Drawing.Point(150, 0)
        Me.rbKB.Name = "rbKB"
        Me.rbKB.Size = New System.Drawing.Size(39, 19)
        Me.rbKB.TabIndex = 19
        Me.rbKB.Text = "&KB"
        Me.rbKB.UseVisualStyleBackColor = True
        '
        'rbMB
        '
        Me.rbMB.AutoSize = True
        Me.rbMB.Location = New System.Drawing.Point(216, 0)
        Me.rbMB.Name = "rbMB"
        Me.rbMB.Size = New System.Drawing.Size(43, 19)
        Me.rbMB.TabIndex = 20
        Me.rbMB.Text = "&MB"
        Me.rbMB.UseVisualStyleBackColor = True
        '
        'rbGB
        '
        Me.rbGB.AutoSize = True
        Me.rbGB.Location = New System.Drawing.Point(272, 0)
        Me.rbGB.Name = "rbGB"
        Me.rbGB.Size = New System.Drawing.Size(40, 19)
        Me.rbGB.TabIndex = 21
        Me.rbGB.Text = "&GB"
        Me.rbGB.UseVisualStyleBackColor = True
        '
        'rbTB
        '
        Me.rbTB.AutoSize = True
        Me.rbTB.Location = New System.Drawing.Point(318, 0)
        Me.rbTB.Name = "rbTB"
        Me.rbTB.Size = New System.Drawing.Size(38, 19)
        Me.rbTB.TabIndex = 22
        Me.rbTB.Text = "&TB"
        Me.rbTB.UseVisualStyleBackColor = True
        '
        'lPrecision
        '
        Me.lPrecision.AccessibleDescription = "size_precision"
        Me.lPrecision.AutoSize = True
        Me.lPrecision.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lPrecision.Location = New System.Drawing.Point(9, 205)
        Me.lPrecision.Name = "lPrecision"
        Me.lPrecision.Size = New System.Drawing.Size(91, 15)
        Me.lPrecision.TabIndex = 23
        Me.lPrecision.Text = "Precision of size"
        '
        'nudPrecision
        '
        Me.nudPrecision.BackColor = System.Drawing.Color.White
        Me.nudPrecision.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudPrecision.Location = New System.Drawing.Point(112, 201)
        Me.nudPrecision.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.nudPrecision.Name = "nudPrecision"
        Me.nudPrecision.Size = New System.Drawing.Size(51, 23)
        Me.nudPrecision.TabIndex = 24
        '
        'pUnit
        '
        Me.pUnit.Controls.Add(Me.rbMB)
        Me.pUnit.Controls.Add(Me.rbBytes)
        Me.pUnit.Controls.Add(Me.rbKB)
        Me.pUnit.Controls.Add(Me.rbGB)
        Me.pUnit.Controls.Add(Me.rbTB)
        Me.pUnit.Controls.Add(Me.rbSmart)
        Me.pUnit.Location = New System.Drawing.Point(9, 173)
        Me.pUnit.Name = "pUnit"
        Me.pUnit.Size = New System.Drawing.Size(633, 19)
        Me.pUnit.TabIndex = 16
        '
        'lProgress
        '
        Me.lProgress.AutoSize = True
        Me.lProgress.BackColor = System.Drawing.Color.Maroon
        Me.lProgress.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lProgress.Font = New System.Drawing.Font("Segoe UI", 26.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lProgress.ForeColor = System.Drawing.Color.Lime
        Me.lProgress.Location = New System.Drawing.Point(126, 1000)
        Me.lProgress.Name = "lProgress"
        Me.lProgress.Size = New System.Drawing.Size(266, 39)
        Me.lProgress.TabIndex = 182
        Me.lProgress.Text = "Testing, please wait..."
        Me.lProgress.Visible = False
        '
        'bSel
        '
        Me.bSel.AccessibleDescription = ""
        Me.bSel.AccessibleName = "sel"
        Me.bSel.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.bSel.FlatAppearance.BorderSize = 0
        Me.bSel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.bSel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bSel.ForeColor = System.Drawing.Color.White
        Me.bSel.Image = Global.My.Resources.Resources.select16
        Me.bSel.Location = New System.Drawing.Point(719, 8)
        Me.bSel.Name = "bSel"
        Me.bSel.Size = New System.Drawing.Size(25, 25)
        Me.bSel.TabIndex = 2
        Me.bSel.UseVisualStyleBackColor = False
        '
        'p
        '
        Me.p.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.p.Controls.Add(Me.cbAccessed)
        Me.p.Controls.Add(Me.cbType)
        Me.p.Controls.Add(Me.lPro)
        Me.p.Controls.Add(Me.bSel)
        Me.p.Controls.Add(Me.lUnit)
        Me.p.Controls.Add(Me.lPrecision)
        Me.p.Controls.Add(Me.lFile)
        Me.p.Controls.Add(Me.pUnit)
        Me.p.Controls.Add(Me.nudPrecision)
        Me.p.Controls.Add(Me.cbFPath)
        Me.p.Controls.Add(Me.cbModified)
        Me.p.Controls.Add(Me.cbCreated)
        Me.p.Controls.Add(Me.tbFile)
        Me.p.Controls.Add(Me.rbStandard)
        Me.p.Controls.Add(Me.cbSize)
        Me.p.Controls.Add(Me.rbCustom)
        Me.p.Controls.Add(Me.cbPath)
        Me.p.Controls.Add(Me.cbHeader)
        Me.p.Controls.Add(Me.cbName)
        Me.p.Location = New System.Drawing.Point(9, 9)
        Me.p.Name = "p"
        Me.p.Size = New System.Drawing.Size(753, 233)
        Me.p.TabIndex = 183
        '
        'lReset
        '
        Me.lReset.AccessibleDescription = "reset3"
        Me.lReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lReset.ForeColor = System.Drawing.Color.White
        Me.lReset.Location = New System.Drawing.Point(9, 251)
        Me.lReset.Name = "lReset"
        Me.lReset.Size = New System.Drawing.Size(81, 27)
        Me.lReset.TabIndex = 184
        Me.lReset.Text = "reset3"
        Me.lReset.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lCancel
        '
        Me.lCancel.AccessibleDescription = "cancel"
        Me.lCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lCancel.ForeColor = System.Drawing.Color.White
        Me.lCancel.Location = New System.Drawing.Point(688, 251)
        Me.lCancel.Name = "lCancel"
        Me.lCancel.Size = New System.Drawing.Size(74, 27)
        Me.lCancel.TabIndex = 186
        Me.lCancel.Text = "Cancel"
        Me.lCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lOK
        '
        Me.lOK.AccessibleDescription = "ok"
        Me.lOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lOK.ForeColor = System.Drawing.Color.White
        Me.lOK.Location = New System.Drawing.Point(612, 251)
        Me.lOK.Name = "lOK"
        Me.lOK.Size = New System.Drawing.Size(74, 27)
        Me.lOK.TabIndex = 185
        Me.lOK.Text = "OK"
        Me.lOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tt
        '
        Me.tt.IsBalloon = True
        '
        'cbAccessed
        '
        Me.cbAccessed.AccessibleDescription = "acc_date_s"
        Me.cbAccessed.AutoSize = True
        Me.cbAccessed.Location = New System.Drawing.Point(563, 121)
        Me.cbAccessed.Name = "cbAccessed"
        Me.cbAccessed.Size = New System.Drawing.Size(100, 19)
        Me.cbAccessed.TabIndex = 14
        Me.cbAccessed.Text = "Date accessed"
        Me.cbAccessed.UseVisualStyleBackColor = True
        '
        'BO_Outputter
        '
        Me.AcceptButton = Me.bOK
        Me.AccessibleDescription = "outputter"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.CancelButton = Me.bCancel
        Me.ClientSize = New System.Drawing.Size(772, 288)
        Me.Controls.Add(Me.lCancel)
        Me.Controls.Add(Me.lOK)
        Me.Controls.Add(Me.lReset)
        Me.Controls.Add(Me.p)
        Me.Controls.Add(Me.lProgress)
        Me.Controls.Add(Me.bOK)
        Me.Controls.Add(Me.bCancel)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BO_Outputter"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Outputter"
        CType(Me.nudPrecision, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pUnit.ResumeLayout(False)
        Me.pUnit.PerformLayout()
        Me.p.ResumeLayout(False)
        Me.p.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bOK As System.Windows.Forms.Button
    Friend WithEvents lFile As System.Windows.Forms.Label
    Friend WithEvents bCancel As System.Windows.Forms.Button
    Friend WithEvents tbFile As System.Windows.Forms.TextBox
    Friend WithEvents rbStandard As System.Windows.Forms.RadioButton
    Friend WithEvents rbCustom As System.Windows.Forms.RadioButton
    Friend WithEvents cbHeader As System.Windows.Forms.CheckBox
    Friend WithEvents lPro As System.Windows.Forms.Label
    Friend WithEvents cbName As System.Windows.Forms.CheckBox
    Friend WithEvents cbPath As System.Windows.Forms.CheckBox
    Friend WithEvents cbFPath As System.Windows.Forms.CheckBox
    Friend WithEvents cbSize As System.Windows.Forms.CheckBox
    Friend WithEvents cbType As System.Windows.Forms.CheckBox
    Friend WithEvents cbCreated As System.Windows.Forms.CheckBox
    Friend WithEvents cbModified As System.Windows.Forms.CheckBox
    Friend WithEvents lUnit As System.Windows.Forms.Label
    Friend WithEvents rbSmart As System.Windows.Forms.RadioButton
    Friend WithEvents rbBytes As System.Windows.Forms.RadioButton
    Friend WithEvents rbKB As System.Windows.Forms.RadioButton
    Friend WithEvents rbMB As System.Windows.Forms.RadioButton
    Friend WithEvents rbGB As System.Windows.Forms.RadioButton
    Friend WithEvents rbTB As System.Windows.Forms.RadioButton
    Friend WithEvents lPrecision As System.Windows.Forms.Label
    Friend WithEvents nudPrecision As System.Windows.Forms.NumericUpDown
    Friend WithEvents pUnit As System.Windows.Forms.Panel
    Friend WithEvents lProgress As System.Windows.Forms.Label
    Friend WithEvents bSel As System.Windows.Forms.Button
    Friend WithEvents p As System.Windows.Forms.Panel
    Friend WithEvents lReset As System.Windows.Forms.Label
    Friend WithEvents lCancel As System.Windows.Forms.Label
    Friend WithEvents lOK As System.Windows.Forms.Label
    Friend WithEvents tt As System.Windows.Forms.ToolTip
    Friend WithEvents cbAccessed As System.Windows.Forms.CheckBox

End Class
