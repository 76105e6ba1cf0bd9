<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class BO_Pro
    Inherits Form

    'Form overrides dispose to clean up the component list.
    <DebuggerNonUserCode()>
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
    <DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.bOK = New System.Windows.Forms.Button()
        Me.bCancel = New System.Windows.Forms.Button()
        Me.cbArchive = New System.Windows.Forms.CheckBox()
        Me.lProgress = New System.Windows.Forms.Label()
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.lFile = New System.Windows.Forms.Label()
        Me.cbReadonly = New System.Windows.Forms.CheckBox()
        Me.cbHidden = New System.Windows.Forms.CheckBox()
        Me.cbSys = New System.Windows.Forms.CheckBox()
        Me.cbCDC = New System.Windows.Forms.CheckBox()
        Me.cbCDM = New System.Windows.Forms.CheckBox()
        Me.dtpDCT = New System.Windows.Forms.DateTimePicker()
        Me.dtpDCD = New System.Windows.Forms.DateTimePicker()
        Me.dtpDMT = New System.Windows.Forms.DateTimePicker()
        Me.dtpDMD = New System.Windows.Forms.DateTimePicker()
        Me.p = New System.Windows.Forms.Panel()
        Me.lReset = New System.Windows.Forms.Label()
        Me.lCancel = New System.Windows.Forms.Label()
        Me.lOK = New System.Windows.Forms.Label()
        Me.dtpDAD = New System.Windows.Forms.DateTimePicker()
        Me.dtpDAT = New System.Windows.Forms.DateTimePicker()
        Me.cbCDA = New System.Windows.Forms.CheckBox()
        Me.p.SuspendLayout()
        Me.SuspendLayout()
        '
        'bOK
        '
        Me.bOK.AccessibleDescription = "ok"
        Me.bOK.FlatAppearance.BorderSize = 0
        Me.bOK.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.bOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bOK.ForeColor = System.Drawing.Color.White
        Me.bOK.Location = New System.Drawing.Point(267, 1000)
        Me.bOK.Name = "bOK"
        Me.bOK.Size = New System.Drawing.Size(74, 27)
        Me.bOK.TabIndex = 13
        Me.bOK.Text = "OK"
        Me.bOK.UseVisualStyleBackColor = False
        '
        'bCancel
        '
        Me.bCancel.AccessibleDescription = "cancel"
        Me.bCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bCancel.FlatAppearance.BorderSize = 0
        Me.bCancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.bCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bCancel.ForeColor = System.Drawing.Color.White
        Me.bCancel.Location = New System.Drawing.Point(350, 1000)
        Me.bCancel.Name = "bCancel"
        Me.bCancel.Size = New System.Drawing.Size(74, 27)
        Me.bCancel.TabIndex = 14
        Me.bCancel.Text = "Cancel"
        Me.bCancel.UseVisualStyleBackColor = False
        '
        'cbArchive
        '
        Me.cbArchive.AccessibleDescription = "arch"
        Me.cbArchive.AutoSize = True
        Me.cbArchive.Location = New System.Drawing.Point(9, 33)
        Me.cbArchive.Name = "cbArchive"
        Me.cbArchive.Size = New System.Drawing.Size(66, 19)
        Me.cbArchive.TabIndex = 1
        Me.cbArchive.Text = "&Archive"
        Me.cbArchive.UseVisualStyleBackColor = True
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
        'tt
        '
        Me.tt.IsBalloon = True
        '
        'lFile
        '
        Me.lFile.AccessibleDescription = "attr"
        Me.lFile.AutoSize = True
        Me.lFile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lFile.Location = New System.Drawing.Point(9, 9)
        Me.lFile.Name = "lFile"
        Me.lFile.Size = New System.Drawing.Size(59, 15)
        Me.lFile.TabIndex = 0
        Me.lFile.Text = "Attributes"
        '
        'cbReadonly
        '
        Me.cbReadonly.AccessibleDescription = "ro"
        Me.cbReadonly.AutoSize = True
        Me.cbReadonly.Location = New System.Drawing.Point(86, 33)
        Me.cbReadonly.Name = "cbReadonly"
        Me.cbReadonly.Size = New System.Drawing.Size(80, 19)
        Me.cbReadonly.TabIndex = 2
        Me.cbReadonly.Text = "Read-&only"
        Me.cbReadonly.UseVisualStyleBackColor = True
        '
        'cbHidden
        '
        Me.cbHidden.AccessibleDescription = "hidden"
        Me.cbHidden.AutoSize = True
        Me.cbHidden.Location = New System.Drawing.Point(172, 33)
        Me.cbHidden.Name = "cbHidden"
        Me.cbHidden.Size = New System.Drawing.Size(65, 19)
        Me.cbHidden.TabIndex = 3
        Me.cbHidden.Text = "&Hidden"
        Me.cbHidden.UseVisualStyleBackColor = True
        '
        'cbSys
        '
        Me.cbSys.AccessibleDescription = "system"
        Me.cbSys.AutoSize = True
        Me.cbSys.Location = New System.Drawing.Point(243, 33)
        Me.cbSys.Name = "cbSys"
        Me.cbSys.Size = New System.Drawing.Size(64, 19)
        Me.cbSys.TabIndex = 4
        Me.cbSys.Text = "&System"
        Me.cbSys.UseVisualStyleBackColor = True
        '
        'cbCDC
        '
        Me.cbCDC.AccessibleDescription = "chg_dc"
        Me.cbCDC.AutoSize = True
        Me.cbCDC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.cbCDC.Location = New System.Drawing.Point(9, 61)
        Me.cbCDC.Name = "cbCDC"
        Me.cbCDC.Size = New System.Drawing.Size(142, 19)
        Me.cbCDC.TabIndex = 5
        Me.cbCDC.Text = "Change 'Date created'"
        Me.cbCDC.UseVisualStyleBackColor = True
        '
        'cbCDM
        '
        Me.cbCDM.AccessibleDescription = "chg_dm"
        Me.cbCDM.AutoSize = True
        Me.cbCDM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.cbCDM.Location = New System.Drawing.Point(9, 121)
        Me.cbCDM.Name = "cbCDM"
        Me.cbCDM.Size = New System.Drawing.Size(151, 19)
        Me.cbCDM.TabIndex = 8
        Me.cbCDM.Text = "Change 'Date modified'"
        Me.cbCDM.UseVisualStyleBackColor = True
        '
        'dtpDCT
        '
        Me.dtpDCT.CustomFormat = "HH:mm:ss"
        Me.dtpDCT.Enabled = False
        Me.dtpDCT.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDCT.Location = New System.Drawing.Point(320, 89)
        Me.dtpDCT.Name = "dtpDCT"
        Me.dtpDCT.ShowUpDown = True
        Me.dtpDCT.Size = New System.Drawing.Size(86, 23)
        Me.dtpDCT.TabIndex = 7
        '
        'dtpDCD
        '
        Me.dtpDCD.CustomFormat = ""
        Me.dtpDCD.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.dtpDCD.Enabled = False
        Me.dtpDCD.Location = New System.Drawing.Point(9, 89)
        Me.dtpDCD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpDCD.Name = "dtpDCD"
        Me.dtpDCD.Size = New System.Drawing.Size(302, 23)
        Me.dtpDCD.TabIndex = 6
        '
        'dtpDMT
        '
        Me.dtpDMT.CustomFormat = "HH:mm:ss"
        Me.dtpDMT.Enabled = False
        Me.dtpDMT.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDMT.Location = New System.Drawing.Point(320, 149)
        Me.dtpDMT.Name = "dtpDMT"
        Me.dtpDMT.ShowUpDown = True
        Me.dtpDMT.Size = New System.Drawing.Size(86, 23)
        Me.dtpDMT.TabIndex = 10
        '
        'dtpDMD
        '
        Me.dtpDMD.CustomFormat = ""
        Me.dtpDMD.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.dtpDMD.Enabled = False
        Me.dtpDMD.Location = New System.Drawing.Point(9, 149)
        Me.dtpDMD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpDMD.Name = "dtpDMD"
        Me.dtpDMD.Size = New System.Drawing.Size(302, 23)
        Me.dtpDMD.TabIndex = 9
        '
        'p
        '
        Me.p.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.p.Controls.Add(Me.dtpDAD)
        Me.p.Controls.Add(Me.dtpDAT)
        Me.p.Controls.Add(Me.cbCDA)
        Me.p.Controls.Add(Me.cbArchive)
        Me.p.Controls.Add(Me.dtpDMD)
        Me.p.Controls.Add(Me.cbReadonly)
        Me.p.Controls.Add(Me.dtpDCD)
        Me.p.Controls.Add(Me.cbHidden)
        Me.p.Controls.Add(Me.dtpDMT)
        Me.p.Controls.Add(Me.cbSys)
        Me.p.Controls.Add(Me.dtpDCT)
        Me.p.Controls.Add(Me.cbCDC)
        Me.p.Controls.Add(Me.lFile)
        Me.p.Controls.Add(Me.cbCDM)
        Me.p.Location = New System.Drawing.Point(9, 9)
        Me.p.Name = "p"
        Me.p.Size = New System.Drawing.Size(415, 241)
        Me.p.TabIndex = 183
        '
        'lReset
        '
        Me.lReset.AccessibleDescription = "reset3"
        Me.lReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lReset.ForeColor = System.Drawing.Color.White
        Me.lReset.Location = New System.Drawing.Point(9, 259)
        Me.lReset.Name = "lReset"
        Me.lReset.Size = New System.Drawing.Size(81, 27)
        Me.lReset.TabIndex = 185
        Me.lReset.Text = "reset3"
        Me.lReset.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lCancel
        '
        Me.lCancel.AccessibleDescription = "cancel"
        Me.lCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lCancel.ForeColor = System.Drawing.Color.White
        Me.lCancel.Location = New System.Drawing.Point(350, 259)
        Me.lCancel.Name = "lCancel"
        Me.lCancel.Size = New System.Drawing.Size(74, 27)
        Me.lCancel.TabIndex = 188
        Me.lCancel.Text = "Cancel"
        Me.lCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lOK
        '
        Me.lOK.AccessibleDescription = "ok"
        Me.lOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lOK.ForeColor = System.Drawing.Color.White
        Me.lOK.Location = New System.Drawing.Point(274, 259)
        Me.lOK.Name = "lOK"
        Me.lOK.Size = New System.Drawing.Size(74, 27)
        Me.lOK.TabIndex = 187
        Me.lOK.Text = "OK"
        Me.lOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtpDAD
        '
        Me.dtpDAD.CustomFormat = ""
        Me.dtpDAD.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.dtpDAD.Enabled = False
        Me.dtpDAD.Location = New System.Drawing.Point(9, 209)
        Me.dtpDAD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpDAD.Name = "dtpDAD"
        Me.dtpDAD.Size = New System.Drawing.Size(302, 23)
        Me.dtpDAD.TabIndex = 12
        '
        'dtpDAT
        '
        Me.dtpDAT.CustomFormat = "HH:mm:ss"
        Me.dtpDAT.Enabled = False
        Me.dtpDAT.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDAT.Location = New System.Drawing.Point(320, 209)
        Me.dtpDAT.Name = "dtpDAT"
        Me.dtpDAT.ShowUpDown = True
        Me.dtpDAT.Size = New System.Drawing.Size(86, 23)
        Me.dtpDAT.TabIndex = 13
        '
        'cbCDA
        '
        Me.cbCDA.AccessibleDescription = "chg_da"
        Me.cbCDA.AutoSize = True
        Me.cbCDA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.cbCDA.Location = New System.Drawing.Point(9, 181)
        Me.cbCDA.Name = "cbCDA"
        Me.cbCDA.Size = New System.Drawing.Size(150, 19)
        Me.cbCDA.TabIndex = 11
        Me.cbCDA.Text = "Change 'Date accessed'"
        Me.cbCDA.UseVisualStyleBackColor = True
        '
        'BO_Pro
        '
        Me.AcceptButton = Me.bOK
        Me.AccessibleDescription = "chg_pro"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.CancelButton = Me.bCancel
        Me.ClientSize = New System.Drawing.Size(433, 296)
        Me.Controls.Add(Me.lCancel)
        Me.Controls.Add(Me.lOK)
        Me.Controls.Add(Me.lReset)
        Me.Controls.Add(Me.p)
        Me.Controls.Add(Me.lProgress)
        Me.Controls.Add(Me.bCancel)
        Me.Controls.Add(Me.bOK)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BO_Pro"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Change properties"
        Me.p.ResumeLayout(False)
        Me.p.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bOK As Button
    Friend WithEvents bCancel As Button
    Friend WithEvents cbArchive As CheckBox
    Friend WithEvents lProgress As Label
    Friend WithEvents tt As ToolTip
    Friend WithEvents lFile As Label
    Friend WithEvents cbReadonly As CheckBox
    Friend WithEvents cbHidden As CheckBox
    Friend WithEvents cbSys As CheckBox
    Friend WithEvents cbCDC As CheckBox
    Friend WithEvents cbCDM As CheckBox
    Friend WithEvents dtpDCT As DateTimePicker
    Friend WithEvents dtpDCD As DateTimePicker
    Friend WithEvents dtpDMT As DateTimePicker
    Friend WithEvents dtpDMD As DateTimePicker
    Friend WithEvents p As Panel
    Friend WithEvents lReset As Label
    Friend WithEvents lCancel As Label
    Friend WithEvents lOK As Label
    Friend WithEvents dtpDAD As DateTimePicker
    Friend WithEvents dtpDAT As DateTimePicker
    Friend WithEvents cbCDA As CheckBox
End Class
