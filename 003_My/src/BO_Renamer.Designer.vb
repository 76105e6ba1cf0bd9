<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BO_Renamer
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lPattern = New System.Windows.Forms.Label()
        Me.nudStart = New System.Windows.Forms.NumericUpDown()
        Me.lStart = New System.Windows.Forms.Label()
        Me.lCase = New System.Windows.Forms.Label()
        Me.cbCase = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tlvPreview = New BRIROVO.UIControl.TListView()
        Me.chBOCurrentName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chBONewName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.bOK = New System.Windows.Forms.Button()
        Me.lTemp = New System.Windows.Forms.Label()
        Me.cbTemplates = New System.Windows.Forms.ComboBox()
        Me.bCancel = New System.Windows.Forms.Button()
        Me.tbPattern = New System.Windows.Forms.TextBox()
        Me.bAdd = New System.Windows.Forms.Button()
        Me.bReset = New System.Windows.Forms.Button()
        Me.bRename = New System.Windows.Forms.Button()
        Me.bRemove = New System.Windows.Forms.Button()
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.p = New System.Windows.Forms.Panel()
        Me.lCancel = New System.Windows.Forms.Label()
        Me.lOK = New System.Windows.Forms.Label()
        CType(Me.nudStart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.p.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = "tips"
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(9, 73)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 15)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Tips"
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = "star_tip"
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 97)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(216, 15)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "* = original filename without extension."
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = "sn_tip"
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 121)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 15)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "# = serial number."
        '
        'lPattern
        '
        Me.lPattern.AccessibleDescription = "pattern"
        Me.lPattern.AutoSize = True
        Me.lPattern.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lPattern.Location = New System.Drawing.Point(12, 45)
        Me.lPattern.Name = "lPattern"
        Me.lPattern.Size = New System.Drawing.Size(45, 15)
        Me.lPattern.TabIndex = 6
        Me.lPattern.Text = "Pattern"
        '
        'nudStart
        '
        Me.nudStart.BackColor = System.Drawing.Color.White
        Me.nudStart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudStart.Location = New System.Drawing.Point(99, 169)
        Me.nudStart.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.nudStart.Name = "nudStart"
        Me.nudStart.Size = New System.Drawing.Size(120, 23)
        Me.nudStart.TabIndex = 13
        '
        'lStart
        '
        Me.lStart.AccessibleDescription = "sn_start"
        Me.lStart.AutoSize = True
        Me.lStart.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lStart.Location = New System.Drawing.Point(13, 173)
        Me.lStart.Name = "lStart"
        Me.lStart.Size = New System.Drawing.Size(58, 15)
        Me.lStart.TabIndex = 12
        Me.lStart.Text = "# starts at"
        '
        'lCase
        '
        Me.lCase.AccessibleDescription = "case"
        Me.lCase.AutoSize = True
        Me.lCase.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lCase.Location = New System.Drawing.Point(12, 205)
        Me.lCase.Name = "lCase"
        Me.lCase.Size = New System.Drawing.Size(32, 15)
        Me.lCase.TabIndex = 14
        Me.lCase.Text = "Case"
        '
        'cbCase
        '
        Me.cbCase.BackColor = System.Drawing.Color.White
        Me.cbCase.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCase.FormattingEnabled = True
        Me.cbCase.Items.AddRange(New Object() {"No change", "Only capitalize the first letter", "Change filename to lowercase", "Change extension to lowercase", "Change filename & extension to lowercase", "Change filename to UPPERCASE", "Change extension to UPPERCASE", "Change filename & extension to UPPERCASE"})
        Me.cbCase.Location = New System.Drawing.Point(52, 201)
        Me.cbCase.Name = "cbCase"
        Me.cbCase.Size = New System.Drawing.Size(297, 23)
        Me.cbCase.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = "other_tip"
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(9, 145)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(207, 15)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Other characters = remain as they are."
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = "preview"
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(512, 13)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 15)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Preview"
        '
        'tlvPreview
        '
        Me.tlvPreview.AllowColumnReorder = True
        Me.tlvPreview.BackColor = System.Drawing.Color.White
        Me.tlvPreview.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlvPreview.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chBOCurrentName, Me.chBONewName})
        Me.tlvPreview.FullRowSelect = True
        Me.tlvPreview.GridLines = True
        Me.tlvPreview.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.tlvPreview.HideSelection = False
        Me.tlvPreview.Location = New System.Drawing.Point(512, 33)
        Me.tlvPreview.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tlvPreview.MultiSelect = False
        Me.tlvPreview.Name = "tlvPreview"
        Me.tlvPreview.ShowItemToolTips = True
        Me.tlvPreview.Size = New System.Drawing.Size(372, 191)
        Me.tlvPreview.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.tlvPreview.TabIndex = 17
        Me.tlvPreview.UseCompatibleStateImageBehavior = False
        Me.tlvPreview.View = System.Windows.Forms.View.Details
        '
        'chBOCurrentName
        '
        Me.chBOCurrentName.Text = "Current name"
        Me.chBOCurrentName.Width = 170
        '
        'chBONewName
        '
        Me.chBONewName.Text = "New name"
        Me.chBONewName.Width = 170
        '
        'bOK
        '
        Me.bOK.AccessibleDescription = "ok"
        Me.bOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.bOK.FlatAppearance.BorderSize = 0
        Me.bOK.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.bOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bOK.ForeColor = System.Drawing.Color.White
        Me.bOK.Location = New System.Drawing.Point(745, 1000)
        Me.bOK.Name = "bOK"
        Me.bOK.Size = New System.Drawing.Size(74, 27)
        Me.bOK.TabIndex = 18
        Me.bOK.Text = "OK"
        Me.bOK.UseVisualStyleBackColor = False
        '
        'lTemp
        '
        Me.lTemp.AccessibleDescription = "temp_s"
        Me.lTemp.AutoSize = True
        Me.lTemp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lTemp.Location = New System.Drawing.Point(12, 13)
        Me.lTemp.Name = "lTemp"
        Me.lTemp.Size = New System.Drawing.Size(55, 15)
        Me.lTemp.TabIndex = 0
        Me.lTemp.Text = "Template"
        '
        'cbTemplates
        '
        Me.cbTemplates.BackColor = System.Drawing.Color.White
        Me.cbTemplates.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTemplates.FormattingEnabled = True
        Me.cbTemplates.Location = New System.Drawing.Point(70, 9)
        Me.cbTemplates.Name = "cbTemplates"
        Me.cbTemplates.Size = New System.Drawing.Size(102, 23)
        Me.cbTemplates.TabIndex = 1
        '
        'bCancel
        '
        Me.bCancel.AccessibleDescription = "cancel"
        Me.bCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.bCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bCancel.FlatAppearance.BorderSize = 0
        Me.bCancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.bCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bCancel.ForeColor = System.Drawing.Color.White
        Me.bCancel.Location = New System.Drawing.Point(828, 1000)
        Me.bCancel.Name = "bCancel"
        Me.bCancel.Size = New System.Drawing.Size(74, 27)
        Me.bCancel.TabIndex = 19
        Me.bCancel.Text = "Cancel"
        Me.bCancel.UseVisualStyleBackColor = False
        '
        'tbPattern
        '
        Me.tbPattern.BackColor = System.Drawing.Color.White
        Me.tbPattern.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPattern.Location = New System.Drawing.Point(67, 41)
        Me.tbPattern.Name = "tbPattern"
        Me.tbPattern.Size = New System.Drawing.Size(224, 23)
        Me.tbPattern.TabIndex = 7
        Me.tbPattern.Text = "*_##"
        '
        'bAdd
        '
        Me.bAdd.AccessibleDescription = ""
        Me.bAdd.AccessibleName = "add_be"
        Me.bAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.bAdd.FlatAppearance.BorderSize = 0
        Me.bAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.bAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bAdd.ForeColor = System.Drawing.Color.White
        Me.bAdd.Image = Global.My.Resources.Resources.add16
        Me.bAdd.Location = New System.Drawing.Point(376, 8)
        Me.bAdd.Name = "bAdd"
        Me.bAdd.Size = New System.Drawing.Size(25, 25)
        Me.bAdd.TabIndex = 2
        Me.tt.SetToolTip(Me.bAdd, "Add")
        Me.bAdd.UseVisualStyleBackColor = False
        '
        'bReset
        '
        Me.bReset.AccessibleDescription = ""
        Me.bReset.AccessibleName = "reset3"
        Me.bReset.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.bReset.FlatAppearance.BorderSize = 0
        Me.bReset.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.bReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bReset.ForeColor = System.Drawing.Color.White
        Me.bReset.Image = Global.My.Resources.Resources.reset16
        Me.bReset.Location = New System.Drawing.Point(478, 8)
        Me.bReset.Name = "bReset"
        Me.bReset.Size = New System.Drawing.Size(25, 25)
        Me.bReset.TabIndex = 5
        Me.tt.SetToolTip(Me.bReset, "Reset")
        Me.bReset.UseVisualStyleBackColor = False
        '
        'bRename
        '
        Me.bRename.AccessibleDescription = ""
        Me.bRename.AccessibleName = "rename"
        Me.bRename.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.bRename.FlatAppearance.BorderSize = 0
        Me.bRename.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.bRename.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bRename.ForeColor = System.Drawing.Color.White
        Me.bRename.Image = Global.My.Resources.Resources.rename16
        Me.bRename.Location = New System.Drawing.Point(444, 8)
        Me.bRename.Name = "bRename"
        Me.bRename.Size = New System.Drawing.Size(25, 25)
        Me.bRename.TabIndex = 4
        Me.tt.SetToolTip(Me.bRename, "Rename")
        Me.bRename.UseVisualStyleBackColor = False
        '
        'bRemove
        '
        Me.bRemove.AccessibleDescription = ""
        Me.bRemove.AccessibleName = "remove1"
        Me.bRemove.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.bRemove.FlatAppearance.BorderSize = 0
        Me.bRemove.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.bRemove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bRemove.ForeColor = System.Drawing.Color.White
        Me.bRemove.Image = Global.My.Resources.Resources.remove16
        Me.bRemove.Location = New System.Drawing.Point(410, 8)
        Me.bRemove.Name = "bRemove"
        Me.bRemove.Size = New System.Drawing.Size(25, 25)
        Me.bRemove.TabIndex = 3
        Me.tt.SetToolTip(Me.bRemove, "Remove")
        Me.bRemove.UseVisualStyleBackColor = False
        '
        'tt
        '
        Me.tt.IsBalloon = True
        '
        'p
        '
        Me.p.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.p.Controls.Add(Me.tlvPreview)
        Me.p.Controls.Add(Me.bAdd)
        Me.p.Controls.Add(Me.Label1)
        Me.p.Controls.Add(Me.bReset)
        Me.p.Controls.Add(Me.lPattern)
        Me.p.Controls.Add(Me.bRename)
        Me.p.Controls.Add(Me.lTemp)
        Me.p.Controls.Add(Me.bRemove)
        Me.p.Controls.Add(Me.lStart)
        Me.p.Controls.Add(Me.tbPattern)
        Me.p.Controls.Add(Me.Label2)
        Me.p.Controls.Add(Me.cbTemplates)
        Me.p.Controls.Add(Me.Label3)
        Me.p.Controls.Add(Me.Label7)
        Me.p.Controls.Add(Me.cbCase)
        Me.p.Controls.Add(Me.nudStart)
        Me.p.Controls.Add(Me.Label8)
        Me.p.Controls.Add(Me.lCase)
        Me.p.Location = New System.Drawing.Point(9, 9)
        Me.p.Name = "p"
        Me.p.Size = New System.Drawing.Size(893, 233)
        Me.p.TabIndex = 20
        '
        'lCancel
        '
        Me.lCancel.AccessibleDescription = "cancel"
        Me.lCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lCancel.ForeColor = System.Drawing.Color.White
        Me.lCancel.Location = New System.Drawing.Point(828, 251)
        Me.lCancel.Name = "lCancel"
        Me.lCancel.Size = New System.Drawing.Size(74, 27)
        Me.lCancel.TabIndex = 190
        Me.lCancel.Text = "Cancel"
        Me.lCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lOK
        '
        Me.lOK.AccessibleDescription = "ok"
        Me.lOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lOK.ForeColor = System.Drawing.Color.White
        Me.lOK.Location = New System.Drawing.Point(752, 251)
        Me.lOK.Name = "lOK"
        Me.lOK.Size = New System.Drawing.Size(74, 27)
        Me.lOK.TabIndex = 189
        Me.lOK.Text = "OK"
        Me.lOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BO_Renamer
        '
        Me.AcceptButton = Me.bOK
        Me.AccessibleDescription = "renamer"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.CancelButton = Me.bCancel
        Me.ClientSize = New System.Drawing.Size(912, 288)
        Me.Controls.Add(Me.lCancel)
        Me.Controls.Add(Me.lOK)
        Me.Controls.Add(Me.p)
        Me.Controls.Add(Me.bCancel)
        Me.Controls.Add(Me.bOK)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BO_Renamer"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Renamer"
        CType(Me.nudStart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.p.ResumeLayout(False)
        Me.p.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lPattern As System.Windows.Forms.Label
    Friend WithEvents nudStart As System.Windows.Forms.NumericUpDown
    Friend WithEvents lStart As System.Windows.Forms.Label
    Friend WithEvents lCase As System.Windows.Forms.Label
    Friend WithEvents cbCase As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tlvPreview As BRIROVO.UIControl.TListView
    Friend WithEvents chBOCurrentName As System.Windows.Forms.ColumnHeader
    Friend WithEvents chBONewName As System.Windows.Forms.ColumnHeader
    Friend WithEvents bOK As System.Windows.Forms.Button
    Friend WithEvents lTemp As System.Windows.Forms.Label
    Friend WithEvents cbTemplates As System.Windows.Forms.ComboBox
    Friend WithEvents bCancel As System.Windows.Forms.Button
    Friend WithEvents tbPattern As System.Windows.Forms.TextBox
    Friend WithEvents bAdd As System.Windows.Forms.Button
    Friend WithEvents bRemove As System.Windows.Forms.Button
    Friend WithEvents bRename As System.Windows.Forms.Button
    Friend WithEvents bReset As System.Windows.Forms.Button
    Friend WithEvents tt As System.Windows.Forms.ToolTip
    Friend WithEvents p As System.Windows.Forms.Panel
    Friend WithEvents lCancel As System.Windows.Forms.Label
    Friend WithEvents lOK As System.Windows.Forms.Label
End Class
