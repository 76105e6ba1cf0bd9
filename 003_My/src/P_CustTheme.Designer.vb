<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class P_CustTheme
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()>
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
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.bClose = New System.Windows.Forms.Button()
		Me.p = New System.Windows.Forms.Panel()
		Me.lTitleColor = New System.Windows.Forms.Label()
		Me.lTitle = New System.Windows.Forms.Label()
		Me.lDarkColor = New System.Windows.Forms.Label()
		Me.lDark = New System.Windows.Forms.Label()
		Me.lLightColor = New System.Windows.Forms.Label()
		Me.lLight = New System.Windows.Forms.Label()
		Me.lCancel = New System.Windows.Forms.Label()
		Me.lOK = New System.Windows.Forms.Label()
		Me.tt = New System.Windows.Forms.ToolTip(Me.components)
		Me.bOK = New System.Windows.Forms.Button()
		Me.p.SuspendLayout()
		Me.SuspendLayout()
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
		'p
		'
		Me.p.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.p.Controls.Add(Me.lTitleColor)
		Me.p.Controls.Add(Me.lTitle)
		Me.p.Controls.Add(Me.lDarkColor)
		Me.p.Controls.Add(Me.lDark)
		Me.p.Controls.Add(Me.lLightColor)
		Me.p.Controls.Add(Me.lLight)
		Me.p.Location = New System.Drawing.Point(9, 9)
		Me.p.Name = "p"
		Me.p.Size = New System.Drawing.Size(370, 105)
		Me.p.TabIndex = 13
		'
		'lTitleColor
		'
		Me.lTitleColor.BackColor = System.Drawing.Color.White
		Me.lTitleColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lTitleColor.Cursor = System.Windows.Forms.Cursors.Hand
		Me.lTitleColor.Location = New System.Drawing.Point(84, 73)
		Me.lTitleColor.Name = "lTitleColor"
		Me.lTitleColor.Size = New System.Drawing.Size(259, 23)
		Me.lTitleColor.TabIndex = 39
		'
		'lTitle
		'
		Me.lTitle.AccessibleDescription = "tt"
		Me.lTitle.AutoSize = True
		Me.lTitle.Location = New System.Drawing.Point(28, 77)
		Me.lTitle.Name = "lTitle"
		Me.lTitle.Size = New System.Drawing.Size(29, 15)
		Me.lTitle.TabIndex = 38
		Me.lTitle.Text = "Title"
		'
		'lDarkColor
		'
		Me.lDarkColor.BackColor = System.Drawing.Color.White
		Me.lDarkColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lDarkColor.Cursor = System.Windows.Forms.Cursors.Hand
		Me.lDarkColor.Location = New System.Drawing.Point(84, 41)
		Me.lDarkColor.Name = "lDarkColor"
		Me.lDarkColor.Size = New System.Drawing.Size(259, 23)
		Me.lDarkColor.TabIndex = 37
		'
		'lDark
		'
		Me.lDark.AccessibleDescription = "dark"
		Me.lDark.AutoSize = True
		Me.lDark.Location = New System.Drawing.Point(26, 45)
		Me.lDark.Name = "lDark"
		Me.lDark.Size = New System.Drawing.Size(31, 15)
		Me.lDark.TabIndex = 36
		Me.lDark.Text = "Dark"
		'
		'lLightColor
		'
		Me.lLightColor.BackColor = System.Drawing.Color.White
		Me.lLightColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lLightColor.Cursor = System.Windows.Forms.Cursors.Hand
		Me.lLightColor.Location = New System.Drawing.Point(84, 9)
		Me.lLightColor.Name = "lLightColor"
		Me.lLightColor.Size = New System.Drawing.Size(259, 23)
		Me.lLightColor.TabIndex = 35
		'
		'lLight
		'
		Me.lLight.AccessibleDescription = "light"
		Me.lLight.AutoSize = True
		Me.lLight.Location = New System.Drawing.Point(26, 13)
		Me.lLight.Name = "lLight"
		Me.lLight.Size = New System.Drawing.Size(34, 15)
		Me.lLight.TabIndex = 34
		Me.lLight.Text = "Light"
		'
		'lCancel
		'
		Me.lCancel.AccessibleDescription = "cancel"
		Me.lCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.lCancel.ForeColor = System.Drawing.Color.White
		Me.lCancel.Location = New System.Drawing.Point(288, 123)
		Me.lCancel.Name = "lCancel"
		Me.lCancel.Size = New System.Drawing.Size(81, 27)
		Me.lCancel.TabIndex = 1
		Me.lCancel.Text = "Cancel"
		Me.lCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lOK
		'
		Me.lOK.AccessibleDescription = "ok"
		Me.lOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.lOK.ForeColor = System.Drawing.Color.White
		Me.lOK.Location = New System.Drawing.Point(221, 123)
		Me.lOK.Name = "lOK"
		Me.lOK.Size = New System.Drawing.Size(82, 27)
		Me.lOK.TabIndex = 162
		Me.lOK.Text = "OK"
		Me.lOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'tt
		'
		Me.tt.IsBalloon = True
		'
		'bOK
		'
		Me.bOK.Location = New System.Drawing.Point(79, 2000)
		Me.bOK.Name = "bOK"
		Me.bOK.Size = New System.Drawing.Size(41, 16)
		Me.bOK.TabIndex = 0
		Me.bOK.Text = "Button1"
		Me.bOK.UseVisualStyleBackColor = True
		'
		'P_CustTheme
		'
		Me.AcceptButton = Me.bOK
		Me.AccessibleDescription = "cust_theme"
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
		Me.CancelButton = Me.bClose
		Me.ClientSize = New System.Drawing.Size(390, 154)
		Me.Controls.Add(Me.bOK)
		Me.Controls.Add(Me.lCancel)
		Me.Controls.Add(Me.lOK)
		Me.Controls.Add(Me.p)
		Me.Controls.Add(Me.bClose)
		Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "P_CustTheme"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Custom theme"
		Me.p.ResumeLayout(False)
		Me.p.PerformLayout()
		Me.ResumeLayout(False)

	End Sub

	Friend WithEvents bClose As Button
	Friend WithEvents p As Panel
	Friend WithEvents lCancel As Label
	Friend WithEvents lOK As Label
	Friend WithEvents tt As ToolTip
	Friend WithEvents lTitleColor As Label
	Friend WithEvents lTitle As Label
	Friend WithEvents lDarkColor As Label
	Friend WithEvents lDark As Label
	Friend WithEvents lLightColor As Label
	Friend WithEvents lLight As Label
	Friend WithEvents bOK As Button
End Class
