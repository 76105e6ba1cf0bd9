<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TO_TFC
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
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.il = New System.Windows.Forms.ImageList(Me.components)
        Me.p = New System.Windows.Forms.Panel
        Me.cbFile = New System.Windows.Forms.ComboBox
        Me.llCLI = New System.Windows.Forms.LinkLabel
        Me.bTrace = New System.Windows.Forms.Button
        Me.tbTrace = New System.Windows.Forms.TextBox
        Me.bSelFile = New System.Windows.Forms.Button
        Me.lFile = New System.Windows.Forms.Label
        Me.p.SuspendLayout()
        Me.SuspendLayout()
        '
        'tt
        '
        Me.tt.IsBalloon = True
        '
        'il
        '
        Me.il.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.il.ImageSize = New System.Drawing.Size(32, 32)
        Me.il.TransparentColor = System.Drawing.Color.Transparent
        '
        'p
        '
        Me.p.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.p.Controls.Add(Me.cbFile)
        Me.p.Controls.Add(Me.llCLI)
        Me.p.Controls.Add(Me.bTrace)
        Me.p.Controls.Add(Me.tbTrace)
        Me.p.Controls.Add(Me.bSelFile)
        Me.p.Controls.Add(Me.lFile)
        Me.p.Location = New System.Drawing.Point(9, 9)
        Me.p.Name = "p"
        Me.p.Size = New System.Drawing.Size(766, 540)
        Me.p.TabIndex = 0
        '
        'cbFile
        '
        Me.cbFile.FormattingEnabled = True
        Me.cbFile.Location = New System.Drawing.Point(84, 10)
        Me.cbFile.Name = "cbFile"
        Me.cbFile.Size = New System.Drawing.Size(150, 23)
        Me.cbFile.Sorted = True
        Me.cbFile.TabIndex = 2
        '
        'llCLI
        '
        Me.llCLI.AccessibleDescription = "we_to_tfc_cli"
        Me.llCLI.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llCLI.Location = New System.Drawing.Point(0, 400)
        Me.llCLI.Name = "llCLI"
        Me.llCLI.Size = New System.Drawing.Size(766, 30)
        Me.llCLI.TabIndex = 8007
        Me.llCLI.TabStop = True
        Me.llCLI.Text = "CLI"
        Me.llCLI.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bTrace
        '
        Me.bTrace.AccessibleDescription = ""
        Me.bTrace.AccessibleName = "trace"
        Me.bTrace.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bTrace.FlatAppearance.BorderSize = 0
        Me.bTrace.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bTrace.ForeColor = System.Drawing.Color.White
        Me.bTrace.Image = Global.My.Resources.Resources.tail16_0
        Me.bTrace.Location = New System.Drawing.Point(354, 9)
        Me.bTrace.Name = "bTrace"
        Me.bTrace.Size = New System.Drawing.Size(25, 25)
        Me.bTrace.TabIndex = 4
        Me.bTrace.UseVisualStyleBackColor = False
        '
        'tbTrace
        '
        Me.tbTrace.BackColor = System.Drawing.Color.White
        Me.tbTrace.Location = New System.Drawing.Point(9, 43)
        Me.tbTrace.Multiline = True
        Me.tbTrace.Name = "tbTrace"
        Me.tbTrace.ReadOnly = True
        Me.tbTrace.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbTrace.Size = New System.Drawing.Size(507, 241)
        Me.tbTrace.TabIndex = 5
        '
        'bSelFile
        '
        Me.bSelFile.AccessibleDescription = ""
        Me.bSelFile.AccessibleName = "sel"
        Me.bSelFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bSelFile.FlatAppearance.BorderSize = 0
        Me.bSelFile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bSelFile.ForeColor = System.Drawing.Color.White
        Me.bSelFile.Image = Global.My.Resources.Resources.select16
        Me.bSelFile.Location = New System.Drawing.Point(323, 9)
        Me.bSelFile.Name = "bSelFile"
        Me.bSelFile.Size = New System.Drawing.Size(25, 25)
        Me.bSelFile.TabIndex = 3
        Me.bSelFile.UseVisualStyleBackColor = False
        '
        'lFile
        '
        Me.lFile.AccessibleDescription = "file"
        Me.lFile.AutoSize = True
        Me.lFile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lFile.Location = New System.Drawing.Point(9, 14)
        Me.lFile.Name = "lFile"
        Me.lFile.Size = New System.Drawing.Size(25, 15)
        Me.lFile.TabIndex = 1
        Me.lFile.Text = "File"
        '
        'TO_TFC
        '
        Me.AccessibleDescription = "tfc"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(784, 661)
        Me.Controls.Add(Me.p)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "TO_TFC"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Trace file changes"
        Me.p.ResumeLayout(False)
        Me.p.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tt As System.Windows.Forms.ToolTip
    Friend WithEvents il As System.Windows.Forms.ImageList
    Friend WithEvents p As System.Windows.Forms.Panel
    Friend WithEvents lFile As System.Windows.Forms.Label
    Friend WithEvents bSelFile As System.Windows.Forms.Button
    Friend WithEvents tbTrace As System.Windows.Forms.TextBox
    Friend WithEvents bTrace As System.Windows.Forms.Button
    Friend WithEvents llCLI As System.Windows.Forms.LinkLabel
    Friend WithEvents cbFile As System.Windows.Forms.ComboBox

End Class
