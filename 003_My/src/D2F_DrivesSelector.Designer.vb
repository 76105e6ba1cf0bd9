<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class D2F_DrivesSelector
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
        Me.lv = New System.Windows.Forms.ListView()
        Me.il = New System.Windows.Forms.ImageList(Me.components)
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'lCancel
        '
        Me.lCancel.AccessibleDescription = "cancel"
        Me.lCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lCancel.ForeColor = System.Drawing.Color.White
        Me.lCancel.Location = New System.Drawing.Point(281, 269)
        Me.lCancel.Name = "lCancel"
        Me.lCancel.Size = New System.Drawing.Size(81, 27)
        Me.lCancel.TabIndex = 3
        Me.lCancel.Text = "cancel"
        Me.lCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lOK
        '
        Me.lOK.AccessibleDescription = "ok"
        Me.lOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lOK.ForeColor = System.Drawing.Color.White
        Me.lOK.Location = New System.Drawing.Point(190, 269)
        Me.lOK.Name = "lOK"
        Me.lOK.Size = New System.Drawing.Size(82, 27)
        Me.lOK.TabIndex = 2
        Me.lOK.Text = "ok"
        Me.lOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bCancel
        '
        Me.bCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bCancel.Location = New System.Drawing.Point(69, 1000)
        Me.bCancel.Name = "bCancel"
        Me.bCancel.Size = New System.Drawing.Size(75, 23)
        Me.bCancel.TabIndex = 4
        '
        'lv
        '
        Me.lv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lv.CheckBoxes = True
        Me.lv.Location = New System.Drawing.Point(9, 9)
        Me.lv.Name = "lv"
        Me.lv.Size = New System.Drawing.Size(353, 251)
        Me.lv.SmallImageList = Me.il
        Me.lv.TabIndex = 1
        Me.lv.UseCompatibleStateImageBehavior = False
        Me.lv.View = System.Windows.Forms.View.List
        '
        'il
        '
        Me.il.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.il.ImageSize = New System.Drawing.Size(16, 16)
        Me.il.TransparentColor = System.Drawing.Color.Transparent
        '
        'tt
        '
        Me.tt.IsBalloon = True
        '
        'D2F_DrivesSelector
        '
        Me.AccessibleDescription = "drives_title"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.CancelButton = Me.bCancel
        Me.ClientSize = New System.Drawing.Size(371, 305)
        Me.Controls.Add(Me.lv)
        Me.Controls.Add(Me.bCancel)
        Me.Controls.Add(Me.lCancel)
        Me.Controls.Add(Me.lOK)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "D2F_DrivesSelector"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "drives_title"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lCancel As Label
    Friend WithEvents lOK As Label
    Friend WithEvents bCancel As Button
    Friend WithEvents lv As ListView
    Friend WithEvents il As ImageList
    Friend WithEvents tt As ToolTip
End Class
