<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P_ResourcesSelector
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
        Me.tv = New System.Windows.Forms.TreeView()
        Me.ilTV = New System.Windows.Forms.ImageList(Me.components)
        Me.lbSelected = New System.Windows.Forms.ListBox()
        Me.lSelected = New System.Windows.Forms.Label()
        Me.lSource = New System.Windows.Forms.Label()
        Me.bCancel = New System.Windows.Forms.Button()
        Me.bOK = New System.Windows.Forms.Button()
        Me.lAdd = New System.Windows.Forms.Label()
        Me.lCls = New System.Windows.Forms.Label()
        Me.lRemove = New System.Windows.Forms.Label()
        Me.lCancel = New System.Windows.Forms.Label()
        Me.lOK = New System.Windows.Forms.Label()
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'tv
        '
        Me.tv.AccessibleDescription = ""
        Me.tv.BackColor = System.Drawing.Color.White
        Me.tv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tv.CheckBoxes = True
        Me.tv.HideSelection = False
        Me.tv.ImageIndex = 0
        Me.tv.ImageList = Me.ilTV
        Me.tv.ItemHeight = 21
        Me.tv.Location = New System.Drawing.Point(9, 37)
        Me.tv.Name = "tv"
        Me.tv.SelectedImageIndex = 0
        Me.tv.Size = New System.Drawing.Size(480, 591)
        Me.tv.TabIndex = 1
        '
        'ilTV
        '
        Me.ilTV.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilTV.ImageSize = New System.Drawing.Size(20, 16)
        Me.ilTV.TransparentColor = System.Drawing.Color.Transparent
        '
        'lbSelected
        '
        Me.lbSelected.BackColor = System.Drawing.Color.White
        Me.lbSelected.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbSelected.FormattingEnabled = True
        Me.lbSelected.HorizontalScrollbar = True
        Me.lbSelected.ItemHeight = 15
        Me.lbSelected.Location = New System.Drawing.Point(498, 37)
        Me.lbSelected.Name = "lbSelected"
        Me.lbSelected.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lbSelected.Size = New System.Drawing.Size(420, 555)
        Me.lbSelected.Sorted = True
        Me.lbSelected.TabIndex = 3
        '
        'lSelected
        '
        Me.lSelected.AccessibleDescription = "selected_resources"
        Me.lSelected.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.lSelected.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lSelected.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lSelected.Location = New System.Drawing.Point(498, 9)
        Me.lSelected.Name = "lSelected"
        Me.lSelected.Size = New System.Drawing.Size(420, 28)
        Me.lSelected.TabIndex = 2
        Me.lSelected.Text = "Selected Resources"
        Me.lSelected.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lSource
        '
        Me.lSource.AccessibleDescription = "all_selecting"
        Me.lSource.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.lSource.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lSource.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lSource.Location = New System.Drawing.Point(9, 9)
        Me.lSource.Name = "lSource"
        Me.lSource.Size = New System.Drawing.Size(480, 28)
        Me.lSource.TabIndex = 0
        Me.lSource.Text = "All Resources for Selecting"
        Me.lSource.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.bCancel.Location = New System.Drawing.Point(848, 1000)
        Me.bCancel.Name = "bCancel"
        Me.bCancel.Size = New System.Drawing.Size(81, 27)
        Me.bCancel.TabIndex = 8
        Me.bCancel.Text = "Cancel"
        Me.bCancel.UseVisualStyleBackColor = False
        '
        'bOK
        '
        Me.bOK.AccessibleDescription = "ok"
        Me.bOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.bOK.FlatAppearance.BorderSize = 0
        Me.bOK.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.bOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bOK.ForeColor = System.Drawing.Color.White
        Me.bOK.Location = New System.Drawing.Point(757, 1000)
        Me.bOK.Name = "bOK"
        Me.bOK.Size = New System.Drawing.Size(82, 29)
        Me.bOK.TabIndex = 7
        Me.bOK.Text = "OK"
        Me.bOK.UseVisualStyleBackColor = False
        '
        'lAdd
        '
        Me.lAdd.AccessibleDescription = "add_be"
        Me.lAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lAdd.ForeColor = System.Drawing.Color.White
        Me.lAdd.Location = New System.Drawing.Point(498, 601)
        Me.lAdd.Name = "lAdd"
        Me.lAdd.Size = New System.Drawing.Size(83, 27)
        Me.lAdd.TabIndex = 172
        Me.lAdd.Text = "Add"
        Me.lAdd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lCls
        '
        Me.lCls.AccessibleDescription = "clear1"
        Me.lCls.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lCls.ForeColor = System.Drawing.Color.White
        Me.lCls.Location = New System.Drawing.Point(668, 601)
        Me.lCls.Name = "lCls"
        Me.lCls.Size = New System.Drawing.Size(83, 27)
        Me.lCls.TabIndex = 171
        Me.lCls.Text = "Clear"
        Me.lCls.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lRemove
        '
        Me.lRemove.AccessibleDescription = "remove1"
        Me.lRemove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lRemove.ForeColor = System.Drawing.Color.White
        Me.lRemove.Location = New System.Drawing.Point(583, 601)
        Me.lRemove.Name = "lRemove"
        Me.lRemove.Size = New System.Drawing.Size(83, 27)
        Me.lRemove.TabIndex = 170
        Me.lRemove.Text = "Remove"
        Me.lRemove.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lCancel
        '
        Me.lCancel.AccessibleDescription = "cancel"
        Me.lCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lCancel.ForeColor = System.Drawing.Color.White
        Me.lCancel.Location = New System.Drawing.Point(837, 601)
        Me.lCancel.Name = "lCancel"
        Me.lCancel.Size = New System.Drawing.Size(81, 27)
        Me.lCancel.TabIndex = 169
        Me.lCancel.Text = "Cancel"
        Me.lCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lOK
        '
        Me.lOK.AccessibleDescription = "ok"
        Me.lOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lOK.ForeColor = System.Drawing.Color.White
        Me.lOK.Location = New System.Drawing.Point(753, 601)
        Me.lOK.Name = "lOK"
        Me.lOK.Size = New System.Drawing.Size(82, 27)
        Me.lOK.TabIndex = 168
        Me.lOK.Text = "OK"
        Me.lOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tt
        '
        Me.tt.IsBalloon = True
        '
        'P_ResourcesSelector
        '
        Me.AcceptButton = Me.bOK
        Me.AccessibleDescription = "ff_selector"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.CancelButton = Me.bCancel
        Me.ClientSize = New System.Drawing.Size(927, 637)
        Me.Controls.Add(Me.lAdd)
        Me.Controls.Add(Me.lCls)
        Me.Controls.Add(Me.lRemove)
        Me.Controls.Add(Me.lCancel)
        Me.Controls.Add(Me.lOK)
        Me.Controls.Add(Me.bCancel)
        Me.Controls.Add(Me.bOK)
        Me.Controls.Add(Me.lSource)
        Me.Controls.Add(Me.lSelected)
        Me.Controls.Add(Me.lbSelected)
        Me.Controls.Add(Me.tv)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "P_ResourcesSelector"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Folder(s) / File(s) Selector"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tv As System.Windows.Forms.TreeView
    Friend WithEvents ilTV As System.Windows.Forms.ImageList
    Friend WithEvents lbSelected As System.Windows.Forms.ListBox
    Friend WithEvents lSelected As System.Windows.Forms.Label
    Friend WithEvents lSource As System.Windows.Forms.Label
    Friend WithEvents bCancel As System.Windows.Forms.Button
    Friend WithEvents bOK As System.Windows.Forms.Button
    Friend WithEvents lAdd As System.Windows.Forms.Label
    Friend WithEvents lCls As System.Windows.Forms.Label
    Friend WithEvents lRemove As System.Windows.Forms.Label
    Friend WithEvents lCancel As System.Windows.Forms.Label
    Friend WithEvents lOK As System.Windows.Forms.Label
    Friend WithEvents tt As System.Windows.Forms.ToolTip
End Class
