<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P_Splash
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
        Me.pbProdLogo = New System.Windows.Forms.PictureBox()
        Me.lEFN = New System.Windows.Forms.Label()
        Me.lMember = New System.Windows.Forms.Label()
        Me.lVer = New System.Windows.Forms.Label()
        Me.lCopyright = New System.Windows.Forms.Label()
        CType(Me.pbProdLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pbProdLogo
        '
        Me.pbProdLogo.Image = Global.My.Resources.Resources.logo128
        Me.pbProdLogo.Location = New System.Drawing.Point(9, 9)
        Me.pbProdLogo.Name = "pbProdLogo"
        Me.pbProdLogo.Size = New System.Drawing.Size(128, 128)
        Me.pbProdLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbProdLogo.TabIndex = 0
        Me.pbProdLogo.TabStop = False
        '
        'lEFN
        '
        Me.lEFN.AutoSize = True
        Me.lEFN.Font = New System.Drawing.Font("Segoe UI", 16.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lEFN.Location = New System.Drawing.Point(146, 18)
        Me.lEFN.Name = "lEFN"
        Me.lEFN.Size = New System.Drawing.Size(78, 23)
        Me.lEFN.TabIndex = 1
        Me.lEFN.Text = "WinExt®"
        '
        'lMember
        '
        Me.lMember.AutoSize = True
        Me.lMember.Location = New System.Drawing.Point(146, 57)
        Me.lMember.Name = "lMember"
        Me.lMember.Size = New System.Drawing.Size(283, 15)
        Me.lMember.TabIndex = 2
        Me.lMember.Text = "Member of ZaldaNor Software Personal/Home Solution"
        '
        'lVer
        '
        Me.lVer.AutoSize = True
        Me.lVer.Location = New System.Drawing.Point(146, 81)
        Me.lVer.Name = "lVer"
        Me.lVer.Size = New System.Drawing.Size(54, 15)
        Me.lVer.TabIndex = 3
        Me.lVer.Text = "Version..."
        '
        'lCopyright
        '
        Me.lCopyright.AutoSize = True
        Me.lCopyright.Location = New System.Drawing.Point(146, 105)
        Me.lCopyright.Name = "lCopyright"
        Me.lCopyright.Size = New System.Drawing.Size(69, 15)
        Me.lCopyright.TabIndex = 4
        Me.lCopyright.Text = "Copyright..."
        '
        'P_Splash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(560, 146)
        Me.Controls.Add(Me.lCopyright)
        Me.Controls.Add(Me.lVer)
        Me.Controls.Add(Me.lMember)
        Me.Controls.Add(Me.lEFN)
        Me.Controls.Add(Me.pbProdLogo)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "P_Splash"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WinExt®"
        CType(Me.pbProdLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pbProdLogo As System.Windows.Forms.PictureBox
    Friend WithEvents lEFN As System.Windows.Forms.Label
    Friend WithEvents lMember As System.Windows.Forms.Label
    Friend WithEvents lVer As System.Windows.Forms.Label
    Friend WithEvents lCopyright As System.Windows.Forms.Label
End Class
