<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class D2F_CheckByPaths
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
        Me.lCancel = New System.Windows.Forms.Label()
        Me.lOK = New System.Windows.Forms.Label()
        Me.bCancel = New System.Windows.Forms.Button()
        Me.clb = New System.Windows.Forms.CheckedListBox()
        Me.cbAll = New System.Windows.Forms.CheckBox()
        Me.tbFind = New System.Windows.Forms.TextBox()
        Me.lFind = New System.Windows.Forms.Label()
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'lCancel
        '
        Me.lCancel.AccessibleDescription = "cancel"
        Me.lCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lCancel.ForeColor = System.Drawing.Color.White
        Me.lCancel.Location = New System.Drawing.Point(521, 589)
        Me.lCancel.Name = "lCancel"
        Me.lCancel.Size = New System.Drawing.Size(81, 27)
        Me.lCancel.TabIndex = 4
        Me.lCancel.Text = "cancel"
        Me.lCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lOK
        '
        Me.lOK.AccessibleDescription = "ok"
        Me.lOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lOK.ForeColor = System.Drawing.Color.White
        Me.lOK.Location = New System.Drawing.Point(437, 589)
        Me.lOK.Name = "lOK"
        Me.lOK.Size = New System.Drawing.Size(82, 27)
        Me.lOK.TabIndex = 3
        Me.lOK.Text = "ok"
        Me.lOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bCancel
        '
        Me.bCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bCancel.Location = New System.Drawing.Point(69, 1000)
        Me.bCancel.Name = "bCancel"
        Me.bCancel.Size = New System.Drawing.Size(75, 23)
        Me.bCancel.TabIndex = 6
        Me.bCancel.Text = "Button1"
        Me.bCancel.UseVisualStyleBackColor = True
        '
        'clb
        '
        Me.clb.BackColor = System.Drawing.Color.White
        Me.clb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.clb.CheckOnClick = True
        Me.clb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.clb.FormattingEnabled = True
        Me.clb.Location = New System.Drawing.Point(9, 9)
        Me.clb.Name = "clb"
        Me.clb.Size = New System.Drawing.Size(593, 558)
        Me.clb.TabIndex = 1
        '
        'cbAll
        '
        Me.cbAll.AccessibleDescription = "all"
        Me.cbAll.AutoSize = True
        Me.cbAll.ForeColor = System.Drawing.Color.White
        Me.cbAll.Location = New System.Drawing.Point(9, 593)
        Me.cbAll.Name = "cbAll"
        Me.cbAll.Size = New System.Drawing.Size(40, 19)
        Me.cbAll.TabIndex = 8
        Me.cbAll.Text = "All"
        Me.cbAll.UseVisualStyleBackColor = True
        '
        'tbFind
        '
        Me.tbFind.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFind.Location = New System.Drawing.Point(147, 589)
        Me.tbFind.Name = "tbFind"
        Me.tbFind.Size = New System.Drawing.Size(128, 23)
        Me.tbFind.TabIndex = 10
        '
        'lFind
        '
        Me.lFind.AccessibleDescription = ""
        Me.lFind.AccessibleName = "find_tip6"
        Me.lFind.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lFind.ForeColor = System.Drawing.Color.White
        Me.lFind.Image = Global.My.Resources.Resources.find32
        Me.lFind.Location = New System.Drawing.Point(284, 587)
        Me.lFind.Name = "lFind"
        Me.lFind.Size = New System.Drawing.Size(27, 27)
        Me.lFind.TabIndex = 11
        Me.lFind.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tt
        '
        Me.tt.IsBalloon = True
        '
        'D2F_CheckByPaths
        '
        Me.AccessibleDescription = "paths_title"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.CancelButton = Me.bCancel
        Me.ClientSize = New System.Drawing.Size(611, 623)
        Me.Controls.Add(Me.tbFind)
        Me.Controls.Add(Me.lFind)
        Me.Controls.Add(Me.cbAll)
        Me.Controls.Add(Me.bCancel)
        Me.Controls.Add(Me.lCancel)
        Me.Controls.Add(Me.lOK)
        Me.Controls.Add(Me.clb)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "D2F_CheckByPaths"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Check item(s) by paths"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lCancel As Label
    Friend WithEvents lOK As Label
    Friend WithEvents bCancel As Button
    Friend WithEvents clb As CheckedListBox
    Friend WithEvents cbAll As CheckBox
    Friend WithEvents tbFind As TextBox
    Friend WithEvents lFind As Label
    Friend WithEvents tt As ToolTip
End Class
