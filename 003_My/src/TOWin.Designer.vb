<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TOW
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
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.llCMM = New System.Windows.Forms.LinkLabel()
        Me.lSCMMTip = New System.Windows.Forms.Label()
        Me.lSUACTip = New System.Windows.Forms.Label()
        Me.llSUAC = New System.Windows.Forms.LinkLabel()
        Me.llTFC = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.bTFC = New System.Windows.Forms.Button()
        Me.bSUAC = New System.Windows.Forms.Button()
        Me.bCMM = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'tt
        '
        Me.tt.IsBalloon = True
        '
        'llCMM
        '
        Me.llCMM.AccessibleDescription = "cmm"
        Me.llCMM.AutoSize = True
        Me.llCMM.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llCMM.Location = New System.Drawing.Point(66, 15)
        Me.llCMM.Name = "llCMM"
        Me.llCMM.Size = New System.Drawing.Size(138, 15)
        Me.llCMM.TabIndex = 8010
        Me.llCMM.TabStop = True
        Me.llCMM.Text = "Context menus manager"
        '
        'lSCMMTip
        '
        Me.lSCMMTip.AccessibleDescription = "cmm_desc"
        Me.lSCMMTip.AutoSize = True
        Me.lSCMMTip.Location = New System.Drawing.Point(66, 36)
        Me.lSCMMTip.Name = "lSCMMTip"
        Me.lSCMMTip.Size = New System.Drawing.Size(379, 15)
        Me.lSCMMTip.TabIndex = 8011
        Me.lSCMMTip.Text = "Disables or removes the unwanted context menus for files, folders, etc."
        '
        'lSUACTip
        '
        Me.lSUACTip.AccessibleDescription = "suac_desc"
        Me.lSUACTip.AutoSize = True
        Me.lSUACTip.Location = New System.Drawing.Point(66, 93)
        Me.lSUACTip.Name = "lSUACTip"
        Me.lSUACTip.Size = New System.Drawing.Size(271, 15)
        Me.lSUACTip.TabIndex = 8014
        Me.lSUACTip.Text = "Runs your trusted programs without UAC prompt."
        '
        'llSUAC
        '
        Me.llSUAC.AccessibleDescription = "suac"
        Me.llSUAC.AutoSize = True
        Me.llSUAC.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llSUAC.Location = New System.Drawing.Point(66, 72)
        Me.llSUAC.Name = "llSUAC"
        Me.llSUAC.Size = New System.Drawing.Size(99, 15)
        Me.llSUAC.TabIndex = 8013
        Me.llSUAC.TabStop = True
        Me.llSUAC.Text = "Skip UAC prompt"
        '
        'llTFC
        '
        Me.llTFC.AccessibleDescription = "tfc"
        Me.llTFC.AutoSize = True
        Me.llTFC.LinkColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.llTFC.Location = New System.Drawing.Point(66, 129)
        Me.llTFC.Name = "llTFC"
        Me.llTFC.Size = New System.Drawing.Size(100, 15)
        Me.llTFC.TabIndex = 8013
        Me.llTFC.TabStop = True
        Me.llTFC.Text = "Trace file changes"
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = "tfc_desc"
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(66, 150)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(170, 15)
        Me.Label1.TabIndex = 8014
        Me.Label1.Text = "Traces file changes in real time."
        '
        'bTFC
        '
        Me.bTFC.AccessibleDescription = ""
        Me.bTFC.AccessibleName = "tfc"
        Me.bTFC.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bTFC.FlatAppearance.BorderSize = 0
        Me.bTFC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bTFC.ForeColor = System.Drawing.Color.White
        Me.bTFC.Image = Global.My.Resources.Resources.tail48_6
        Me.bTFC.Location = New System.Drawing.Point(9, 123)
        Me.bTFC.Name = "bTFC"
        Me.bTFC.Size = New System.Drawing.Size(48, 48)
        Me.bTFC.TabIndex = 8012
        Me.bTFC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bTFC.UseVisualStyleBackColor = False
        '
        'bSUAC
        '
        Me.bSUAC.AccessibleDescription = ""
        Me.bSUAC.AccessibleName = "suac"
        Me.bSUAC.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bSUAC.FlatAppearance.BorderSize = 0
        Me.bSUAC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bSUAC.ForeColor = System.Drawing.Color.White
        Me.bSUAC.Image = Global.My.Resources.Resources.uac48_6
        Me.bSUAC.Location = New System.Drawing.Point(9, 66)
        Me.bSUAC.Name = "bSUAC"
        Me.bSUAC.Size = New System.Drawing.Size(48, 48)
        Me.bSUAC.TabIndex = 8012
        Me.bSUAC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bSUAC.UseVisualStyleBackColor = False
        '
        'bCMM
        '
        Me.bCMM.AccessibleDescription = ""
        Me.bCMM.AccessibleName = "cmm"
        Me.bCMM.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.bCMM.FlatAppearance.BorderSize = 0
        Me.bCMM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bCMM.ForeColor = System.Drawing.Color.White
        Me.bCMM.Image = Global.My.Resources.Resources.menu48_6
        Me.bCMM.Location = New System.Drawing.Point(9, 9)
        Me.bCMM.Name = "bCMM"
        Me.bCMM.Size = New System.Drawing.Size(48, 48)
        Me.bCMM.TabIndex = 2
        Me.bCMM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bCMM.UseVisualStyleBackColor = False
        '
        'TOW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(683, 567)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lSUACTip)
        Me.Controls.Add(Me.llTFC)
        Me.Controls.Add(Me.llSUAC)
        Me.Controls.Add(Me.bTFC)
        Me.Controls.Add(Me.bSUAC)
        Me.Controls.Add(Me.lSCMMTip)
        Me.Controls.Add(Me.llCMM)
        Me.Controls.Add(Me.bCMM)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "TOW"
        Me.Tag = "778"
        Me.Text = "SRW"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bCMM As System.Windows.Forms.Button
    Friend WithEvents tt As System.Windows.Forms.ToolTip
    Friend WithEvents llCMM As System.Windows.Forms.LinkLabel
    Friend WithEvents lSCMMTip As System.Windows.Forms.Label
    Friend WithEvents lSUACTip As System.Windows.Forms.Label
    Friend WithEvents llSUAC As System.Windows.Forms.LinkLabel
    Friend WithEvents bSUAC As System.Windows.Forms.Button
    Friend WithEvents bTFC As System.Windows.Forms.Button
    Friend WithEvents llTFC As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
