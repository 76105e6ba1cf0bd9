<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SR_AddTime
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
        Me.cbWeekday = New System.Windows.Forms.ComboBox()
        Me.dtpD = New System.Windows.Forms.DateTimePicker()
        Me.dtpW = New System.Windows.Forms.DateTimePicker()
        Me.rbDaily = New System.Windows.Forms.RadioButton()
        Me.rbWeekly = New System.Windows.Forms.RadioButton()
        Me.bClose = New System.Windows.Forms.Button()
        Me.bAdd = New System.Windows.Forms.Button()
        Me.p = New System.Windows.Forms.Panel()
        Me.lClose = New System.Windows.Forms.Label()
        Me.lAdd = New System.Windows.Forms.Label()
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.p.SuspendLayout()
        Me.SuspendLayout()
        '
        'cbWeekday
        '
        Me.cbWeekday.BackColor = System.Drawing.Color.White
        Me.cbWeekday.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbWeekday.Enabled = False
        Me.cbWeekday.FormattingEnabled = True
        Me.cbWeekday.Location = New System.Drawing.Point(99, 41)
        Me.cbWeekday.Name = "cbWeekday"
        Me.cbWeekday.Size = New System.Drawing.Size(209, 23)
        Me.cbWeekday.TabIndex = 3
        '
        'dtpD
        '
        Me.dtpD.CustomFormat = "HH:mm"
        Me.dtpD.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpD.Location = New System.Drawing.Point(99, 9)
        Me.dtpD.Name = "dtpD"
        Me.dtpD.ShowUpDown = True
        Me.dtpD.Size = New System.Drawing.Size(280, 23)
        Me.dtpD.TabIndex = 1
        '
        'dtpW
        '
        Me.dtpW.CustomFormat = "HH:mm"
        Me.dtpW.Enabled = False
        Me.dtpW.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpW.Location = New System.Drawing.Point(317, 41)
        Me.dtpW.Name = "dtpW"
        Me.dtpW.ShowUpDown = True
        Me.dtpW.Size = New System.Drawing.Size(62, 23)
        Me.dtpW.TabIndex = 4
        '
        'rbDaily
        '
        Me.rbDaily.AccessibleDescription = "daily"
        Me.rbDaily.AutoSize = True
        Me.rbDaily.Checked = True
        Me.rbDaily.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.rbDaily.Location = New System.Drawing.Point(20, 11)
        Me.rbDaily.Name = "rbDaily"
        Me.rbDaily.Size = New System.Drawing.Size(51, 19)
        Me.rbDaily.TabIndex = 0
        Me.rbDaily.TabStop = True
        Me.rbDaily.Text = "&Daily"
        Me.rbDaily.UseVisualStyleBackColor = True
        '
        'rbWeekly
        '
        Me.rbWeekly.AccessibleDescription = "weekly"
        Me.rbWeekly.AutoSize = True
        Me.rbWeekly.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.rbWeekly.Location = New System.Drawing.Point(20, 43)
        Me.rbWeekly.Name = "rbWeekly"
        Me.rbWeekly.Size = New System.Drawing.Size(63, 19)
        Me.rbWeekly.TabIndex = 2
        Me.rbWeekly.Text = "&Weekly"
        Me.rbWeekly.UseVisualStyleBackColor = True
        '
        'bClose
        '
        Me.bClose.AccessibleDescription = "close"
        Me.bClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.bClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bClose.FlatAppearance.BorderSize = 0
        Me.bClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.bClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bClose.ForeColor = System.Drawing.Color.White
        Me.bClose.Location = New System.Drawing.Point(373, 392)
        Me.bClose.Name = "bClose"
        Me.bClose.Size = New System.Drawing.Size(81, 27)
        Me.bClose.TabIndex = 12
        Me.bClose.Text = "Close"
        Me.bClose.UseVisualStyleBackColor = False
        '
        'bAdd
        '
        Me.bAdd.AccessibleDescription = "add_be"
        Me.bAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.bAdd.FlatAppearance.BorderSize = 0
        Me.bAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.bAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bAdd.ForeColor = System.Drawing.Color.White
        Me.bAdd.Location = New System.Drawing.Point(285, 392)
        Me.bAdd.Name = "bAdd"
        Me.bAdd.Size = New System.Drawing.Size(82, 29)
        Me.bAdd.TabIndex = 11
        Me.bAdd.Text = "Add"
        Me.bAdd.UseVisualStyleBackColor = False
        '
        'p
        '
        Me.p.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.p.Controls.Add(Me.rbDaily)
        Me.p.Controls.Add(Me.rbWeekly)
        Me.p.Controls.Add(Me.cbWeekday)
        Me.p.Controls.Add(Me.dtpW)
        Me.p.Controls.Add(Me.dtpD)
        Me.p.Location = New System.Drawing.Point(9, 9)
        Me.p.Name = "p"
        Me.p.Size = New System.Drawing.Size(384, 73)
        Me.p.TabIndex = 13
        '
        'lClose
        '
        Me.lClose.AccessibleDescription = "close"
        Me.lClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lClose.ForeColor = System.Drawing.Color.White
        Me.lClose.Location = New System.Drawing.Point(312, 91)
        Me.lClose.Name = "lClose"
        Me.lClose.Size = New System.Drawing.Size(81, 27)
        Me.lClose.TabIndex = 163
        Me.lClose.Text = "Close"
        Me.lClose.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lAdd
        '
        Me.lAdd.AccessibleDescription = "add_be"
        Me.lAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lAdd.ForeColor = System.Drawing.Color.White
        Me.lAdd.Location = New System.Drawing.Point(221, 91)
        Me.lAdd.Name = "lAdd"
        Me.lAdd.Size = New System.Drawing.Size(82, 27)
        Me.lAdd.TabIndex = 162
        Me.lAdd.Text = "Add"
        Me.lAdd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tt
        '
        Me.tt.IsBalloon = True
        '
        'SR_AddTime
        '
        Me.AcceptButton = Me.bAdd
        Me.AccessibleDescription = "add_time"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.CancelButton = Me.bClose
        Me.ClientSize = New System.Drawing.Size(401, 128)
        Me.Controls.Add(Me.lClose)
        Me.Controls.Add(Me.lAdd)
        Me.Controls.Add(Me.p)
        Me.Controls.Add(Me.bClose)
        Me.Controls.Add(Me.bAdd)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SR_AddTime"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add time"
        Me.p.ResumeLayout(False)
        Me.p.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cbWeekday As System.Windows.Forms.ComboBox
    Friend WithEvents dtpD As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpW As System.Windows.Forms.DateTimePicker
    Friend WithEvents rbDaily As System.Windows.Forms.RadioButton
    Friend WithEvents rbWeekly As System.Windows.Forms.RadioButton
    Friend WithEvents bClose As System.Windows.Forms.Button
    Friend WithEvents bAdd As System.Windows.Forms.Button
    Friend WithEvents p As System.Windows.Forms.Panel
    Friend WithEvents lClose As System.Windows.Forms.Label
    Friend WithEvents lAdd As System.Windows.Forms.Label
    Friend WithEvents tt As System.Windows.Forms.ToolTip
End Class
