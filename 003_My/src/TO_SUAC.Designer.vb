<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TO_SUAC
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.tlv = New BRIROVO.UIControl.TListView()
        Me.il = New System.Windows.Forms.ImageList(Me.components)
        Me.lAdd = New System.Windows.Forms.Label()
        Me.lRemove = New System.Windows.Forms.Label()
        Me.lClose = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'tt
        '
        Me.tt.IsBalloon = True
        '
        'tlv
        '
        Me.tlv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tlv.HideSelection = False
        Me.tlv.Location = New System.Drawing.Point(9, 9)
        Me.tlv.Name = "tlv"
        Me.tlv.ShowItemToolTips = True
        Me.tlv.Size = New System.Drawing.Size(466, 286)
        Me.tlv.SmallImageList = Me.il
        Me.tlv.TabIndex = 8001
        Me.tlv.UseCompatibleStateImageBehavior = False
        Me.tlv.View = System.Windows.Forms.View.List
        '
        'il
        '
        Me.il.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.il.ImageSize = New System.Drawing.Size(16, 16)
        '
        'lAdd
        '
        Me.lAdd.AccessibleDescription = "add2"
        Me.lAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lAdd.ForeColor = System.Drawing.Color.White
        Me.lAdd.Location = New System.Drawing.Point(9, 304)
        Me.lAdd.Name = "lAdd"
        Me.lAdd.Size = New System.Drawing.Size(60, 27)
        Me.lAdd.TabIndex = 8002
        Me.lAdd.Text = "Add..."
        Me.lAdd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lRemove
        '
        Me.lRemove.AccessibleDescription = "remove1"
        Me.lRemove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lRemove.ForeColor = System.Drawing.Color.White
        Me.lRemove.Location = New System.Drawing.Point(78, 304)
        Me.lRemove.Name = "lRemove"
        Me.lRemove.Size = New System.Drawing.Size(66, 27)
        Me.lRemove.TabIndex = 8003
        Me.lRemove.Text = "Remove"
        Me.lRemove.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lClose
        '
        Me.lClose.AccessibleDescription = "close"
        Me.lClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lClose.ForeColor = System.Drawing.Color.White
        Me.lClose.Location = New System.Drawing.Point(415, 304)
        Me.lClose.Name = "lClose"
        Me.lClose.Size = New System.Drawing.Size(60, 27)
        Me.lClose.TabIndex = 8004
        Me.lClose.Text = "Close"
        Me.lClose.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TO_SUAC
        '
        Me.AccessibleDescription = "suac"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(484, 340)
        Me.Controls.Add(Me.lClose)
        Me.Controls.Add(Me.lRemove)
        Me.Controls.Add(Me.lAdd)
        Me.Controls.Add(Me.tlv)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TO_SUAC"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Skip UAC prompt"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents tt As System.Windows.Forms.ToolTip
    Friend WithEvents tlv As BRIROVO.UIControl.TListView
    Friend WithEvents il As System.Windows.Forms.ImageList
    Friend WithEvents lAdd As System.Windows.Forms.Label
    Friend WithEvents lRemove As System.Windows.Forms.Label
    Friend WithEvents lClose As System.Windows.Forms.Label
End Class
