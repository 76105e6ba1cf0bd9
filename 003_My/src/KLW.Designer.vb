<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KLW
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
        Me.pKL = New System.Windows.Forms.Panel
        Me.SuspendLayout()
        '
        'tt
        '
        Me.tt.IsBalloon = True
        '
        'pKL
        '
        Me.pKL.AutoScroll = True
        Me.pKL.BackColor = System.Drawing.Color.White
        Me.pKL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pKL.Location = New System.Drawing.Point(9, 9)
        Me.pKL.Name = "pKL"
        Me.pKL.Size = New System.Drawing.Size(785, 502)
        Me.pKL.TabIndex = 1
        '
        'KLW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(819, 567)
        Me.Controls.Add(Me.pKL)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "KLW"
        Me.Tag = "929"
        Me.Text = "SRW"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tt As System.Windows.Forms.ToolTip
    Friend WithEvents pKL As System.Windows.Forms.Panel
End Class
