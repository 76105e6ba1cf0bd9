<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P_About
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
        Me.p = New System.Windows.Forms.Panel()
        Me.llCompare = New System.Windows.Forms.LinkLabel()
        Me.pbCompLogo = New System.Windows.Forms.PictureBox()
        Me.lMember = New System.Windows.Forms.Label()
        Me.lSplitter = New System.Windows.Forms.Label()
        Me.bOK = New System.Windows.Forms.Button()
        Me.lCUName = New System.Windows.Forms.Label()
        Me.lLicensed = New System.Windows.Forms.Label()
        Me.lCopyright = New System.Windows.Forms.Label()
        Me.lVer = New System.Windows.Forms.Label()
        Me.lLicenseType = New System.Windows.Forms.Label()
        Me.lEFN = New System.Windows.Forms.Label()
        Me.pbProdLogo = New System.Windows.Forms.PictureBox()
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.p.SuspendLayout()
        CType(Me.pbCompLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProdLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'p
        '
        Me.p.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p.Controls.Add(Me.llCompare)
        Me.p.Controls.Add(Me.pbCompLogo)
        Me.p.Controls.Add(Me.lMember)
        Me.p.Controls.Add(Me.lSplitter)
        Me.p.Controls.Add(Me.bOK)
        Me.p.Controls.Add(Me.lCUName)
        Me.p.Controls.Add(Me.lLicensed)
        Me.p.Controls.Add(Me.lCopyright)
        Me.p.Controls.Add(Me.lVer)
        Me.p.Controls.Add(Me.lLicenseType)
        Me.p.Controls.Add(Me.lEFN)
        Me.p.Controls.Add(Me.pbProdLogo)
        Me.p.Location = New System.Drawing.Point(9, 9)
        Me.p.Name = "p"
        Me.p.Size = New System.Drawing.Size(636, 203)
        Me.p.TabIndex = 2
        '
        'llCompare
        '
        Me.llCompare.AccessibleDescription = "view_diff"
        Me.llCompare.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.llCompare.Font = New System.Drawing.Font("Segoe UI", 15.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.llCompare.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.llCompare.Location = New System.Drawing.Point(-1, 170)
        Me.llCompare.Name = "llCompare"
        Me.llCompare.Size = New System.Drawing.Size(534, 21)
        Me.llCompare.TabIndex = 12
        Me.llCompare.TabStop = True
        Me.llCompare.Text = "View full features list && editions comparison"
        Me.llCompare.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.llCompare.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        '
        'pbCompLogo
        '
        Me.pbCompLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbCompLogo.Image = Global.My.Resources.Resources.tsslogo
        Me.pbCompLogo.Location = New System.Drawing.Point(475, 2)
        Me.pbCompLogo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbCompLogo.Name = "pbCompLogo"
        Me.pbCompLogo.Size = New System.Drawing.Size(132, 60)
        Me.pbCompLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbCompLogo.TabIndex = 10
        Me.pbCompLogo.TabStop = False
        Me.tt.SetToolTip(Me.pbCompLogo, "Visits our homepage.")
        '
        'lMember
        '
        Me.lMember.AutoSize = True
        Me.lMember.Location = New System.Drawing.Point(137, 73)
        Me.lMember.Name = "lMember"
        Me.lMember.Size = New System.Drawing.Size(283, 15)
        Me.lMember.TabIndex = 11
        Me.lMember.Text = "Member of ZaldaNor Software Personal/Home Solution"
        '
        'lSplitter
        '
        Me.lSplitter.BackColor = System.Drawing.Color.Gray
        Me.lSplitter.Location = New System.Drawing.Point(-1, 145)
        Me.lSplitter.Name = "lSplitter"
        Me.lSplitter.Size = New System.Drawing.Size(1000, 1)
        Me.lSplitter.TabIndex = 9
        '
        'bOK
        '
        Me.bOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bOK.Location = New System.Drawing.Point(414, 1000)
        Me.bOK.Name = "bOK"
        Me.bOK.Size = New System.Drawing.Size(57, 27)
        Me.bOK.TabIndex = 8
        Me.bOK.Text = "OK"
        Me.bOK.UseVisualStyleBackColor = True
        '
        'lCUName
        '
        Me.lCUName.ForeColor = System.Drawing.Color.Blue
        Me.lCUName.Location = New System.Drawing.Point(9, 179)
        Me.lCUName.Name = "lCUName"
        Me.lCUName.Size = New System.Drawing.Size(500, 15)
        Me.lCUName.TabIndex = 7
        Me.lCUName.Text = "Licensed to..."
        '
        'lLicensed
        '
        Me.lLicensed.AutoSize = True
        Me.lLicensed.Location = New System.Drawing.Point(9, 155)
        Me.lLicensed.Name = "lLicensed"
        Me.lLicensed.Size = New System.Drawing.Size(144, 15)
        Me.lLicensed.TabIndex = 4
        Me.lLicensed.Text = "This product is licensed to"
        '
        'lCopyright
        '
        Me.lCopyright.AutoSize = True
        Me.lCopyright.Location = New System.Drawing.Point(137, 121)
        Me.lCopyright.Name = "lCopyright"
        Me.lCopyright.Size = New System.Drawing.Size(69, 15)
        Me.lCopyright.TabIndex = 5
        Me.lCopyright.Text = "Copyright..."
        '
        'lVer
        '
        Me.lVer.AutoSize = True
        Me.lVer.Location = New System.Drawing.Point(137, 97)
        Me.lVer.Name = "lVer"
        Me.lVer.Size = New System.Drawing.Size(54, 15)
        Me.lVer.TabIndex = 4
        Me.lVer.Text = "Version..."
        '
        'lLicenseType
        '
        Me.lLicenseType.AutoSize = True
        Me.lLicenseType.Font = New System.Drawing.Font("Segoe UI", 16.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lLicenseType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.lLicenseType.Location = New System.Drawing.Point(137, 41)
        Me.lLicenseType.Name = "lLicenseType"
        Me.lLicenseType.Size = New System.Drawing.Size(117, 23)
        Me.lLicenseType.TabIndex = 3
        Me.lLicenseType.Text = "License Type..."
        '
        'lEFN
        '
        Me.lEFN.AutoSize = True
        Me.lEFN.Font = New System.Drawing.Font("Segoe UI", 16.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lEFN.Location = New System.Drawing.Point(137, 9)
        Me.lEFN.Name = "lEFN"
        Me.lEFN.Size = New System.Drawing.Size(78, 23)
        Me.lEFN.TabIndex = 3
        Me.lEFN.Text = "WinExt®"
        '
        'pbProdLogo
        '
        Me.pbProdLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbProdLogo.Image = Global.My.Resources.Resources.logo128
        Me.pbProdLogo.Location = New System.Drawing.Point(-2, -9)
        Me.pbProdLogo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbProdLogo.Name = "pbProdLogo"
        Me.pbProdLogo.Size = New System.Drawing.Size(128, 128)
        Me.pbProdLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbProdLogo.TabIndex = 0
        Me.pbProdLogo.TabStop = False
        Me.tt.SetToolTip(Me.pbProdLogo, "Visits product homepage.")
        '
        'tt
        '
        Me.tt.IsBalloon = True
        '
        'P_About
        '
        Me.AcceptButton = Me.bOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.CancelButton = Me.bOK
        Me.ClientSize = New System.Drawing.Size(654, 222)
        Me.Controls.Add(Me.p)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "P_About"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About WinExt®"
        Me.p.ResumeLayout(False)
        Me.p.PerformLayout()
        CType(Me.pbCompLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProdLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pbProdLogo As System.Windows.Forms.PictureBox
    Friend WithEvents p As System.Windows.Forms.Panel
    Friend WithEvents lEFN As System.Windows.Forms.Label
    Friend WithEvents lLicenseType As System.Windows.Forms.Label
    Friend WithEvents lVer As System.Windows.Forms.Label
    Friend WithEvents lCopyright As System.Windows.Forms.Label
    Friend WithEvents lCUName As System.Windows.Forms.Label
    Friend WithEvents lLicensed As System.Windows.Forms.Label
    Friend WithEvents bOK As System.Windows.Forms.Button
    Friend WithEvents tt As System.Windows.Forms.ToolTip
    Friend WithEvents lSplitter As System.Windows.Forms.Label
    Friend WithEvents pbCompLogo As System.Windows.Forms.PictureBox
    Friend WithEvents lMember As System.Windows.Forms.Label
    Friend WithEvents llCompare As System.Windows.Forms.LinkLabel
End Class
