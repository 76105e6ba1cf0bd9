Imports BRIROVO.UIControl
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P_Upgrade
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"+", "Can process unlimited issues/resources per time (Clean)"}, -1, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(29, Byte), Integer)), System.Drawing.Color.Empty, New System.Drawing.Font("Segoe UI", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel))
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"+", "Customizable data separator (Sizes)"}, -1, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(29, Byte), Integer)), System.Drawing.Color.Empty, New System.Drawing.Font("Segoe UI", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel))
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"+", "Filters (Recent)"}, -1, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(29, Byte), Integer)), System.Drawing.Color.Empty, New System.Drawing.Font("Segoe UI", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel))
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"+", "Excluding resources (Activity)"}, -1, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(29, Byte), Integer)), System.Drawing.Color.Empty, New System.Drawing.Font("Segoe UI", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel))
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"+", "Makes batch operation on unlimited resources (Batch)"}, -1, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(29, Byte), Integer)), System.Drawing.Color.Empty, New System.Drawing.Font("Segoe UI", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel))
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"+", "Generating the copies (Sync)"}, -1, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(29, Byte), Integer)), System.Drawing.Color.Empty, New System.Drawing.Font("Segoe UI", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel))
        Me.bCancel = New System.Windows.Forms.Button
        Me.bUpgrade = New System.Windows.Forms.Button
        Me.lTitle = New System.Windows.Forms.Label
        Me.tlvFeatures = New BRIROVO.UIControl.TListView
        Me.chPlus = New System.Windows.Forms.ColumnHeader
        Me.chFeatures = New System.Windows.Forms.ColumnHeader
        Me.llCompare = New System.Windows.Forms.LinkLabel
        Me.p = New System.Windows.Forms.Panel
        Me.lLost = New System.Windows.Forms.Label
        Me.lUpgrade = New System.Windows.Forms.Label
        Me.lInput = New System.Windows.Forms.Label
        Me.lCancel = New System.Windows.Forms.Label
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.p.SuspendLayout()
        Me.SuspendLayout()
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
        Me.bCancel.Location = New System.Drawing.Point(571, 631)
        Me.bCancel.Name = "bCancel"
        Me.bCancel.Size = New System.Drawing.Size(81, 27)
        Me.bCancel.TabIndex = 6
        Me.bCancel.Text = "Cancel"
        Me.bCancel.UseVisualStyleBackColor = False
        '
        'bUpgrade
        '
        Me.bUpgrade.AccessibleDescription = "up_now"
        Me.bUpgrade.AutoSize = True
        Me.bUpgrade.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.bUpgrade.FlatAppearance.BorderSize = 0
        Me.bUpgrade.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.bUpgrade.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bUpgrade.ForeColor = System.Drawing.Color.White
        Me.bUpgrade.Location = New System.Drawing.Point(78, 631)
        Me.bUpgrade.Name = "bUpgrade"
        Me.bUpgrade.Size = New System.Drawing.Size(116, 29)
        Me.bUpgrade.TabIndex = 3
        Me.bUpgrade.Text = "Upgrade now!"
        Me.bUpgrade.UseVisualStyleBackColor = False
        '
        'lTitle
        '
        Me.lTitle.AccessibleDescription = "enjoy_pro"
        Me.lTitle.AutoSize = True
        Me.lTitle.Font = New System.Drawing.Font("Segoe UI", 17.9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.lTitle.Location = New System.Drawing.Point(9, 9)
        Me.lTitle.Name = "lTitle"
        Me.lTitle.Size = New System.Drawing.Size(608, 25)
        Me.lTitle.TabIndex = 0
        Me.lTitle.Text = "Enjoy the following professional features by upgrading to Pro edition!"
        '
        'tlvFeatures
        '
        Me.tlvFeatures.AllowColumnReorder = True
        Me.tlvFeatures.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.tlvFeatures.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tlvFeatures.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chPlus, Me.chFeatures})
        Me.tlvFeatures.Font = New System.Drawing.Font("Segoe UI", 14.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tlvFeatures.FullRowSelect = True
        Me.tlvFeatures.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.tlvFeatures.HideSelection = False
        ListViewItem1.Tag = "cl_unlimited"
        ListViewItem1.UseItemStyleForSubItems = False
        ListViewItem2.Tag = "cust_separator"
        ListViewItem2.UseItemStyleForSubItems = False
        ListViewItem3.Tag = "filters"
        ListViewItem3.UseItemStyleForSubItems = False
        ListViewItem4.Tag = "excluding"
        ListViewItem4.UseItemStyleForSubItems = False
        ListViewItem5.Tag = "unlimited_res"
        ListViewItem5.UseItemStyleForSubItems = False
        ListViewItem6.Tag = "gen_copies"
        ListViewItem6.UseItemStyleForSubItems = False
        Me.tlvFeatures.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6})
        Me.tlvFeatures.Location = New System.Drawing.Point(9, 41)
        Me.tlvFeatures.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tlvFeatures.Name = "tlvFeatures"
        Me.tlvFeatures.Scrollable = False
        Me.tlvFeatures.ShowItemToolTips = True
        Me.tlvFeatures.Size = New System.Drawing.Size(800, 150)
        Me.tlvFeatures.TabIndex = 1
        Me.tlvFeatures.UseCompatibleStateImageBehavior = False
        Me.tlvFeatures.View = System.Windows.Forms.View.Details
        '
        'chPlus
        '
        Me.chPlus.Width = 20
        '
        'chFeatures
        '
        Me.chFeatures.Tag = "170"
        Me.chFeatures.Text = ""
        Me.chFeatures.Width = 800
        '
        'llCompare
        '
        Me.llCompare.AccessibleDescription = "view_diff"
        Me.llCompare.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.llCompare.Font = New System.Drawing.Font("Segoe UI", 17.9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.llCompare.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.llCompare.Location = New System.Drawing.Point(-1, 200)
        Me.llCompare.Name = "llCompare"
        Me.llCompare.Size = New System.Drawing.Size(534, 25)
        Me.llCompare.TabIndex = 7
        Me.llCompare.TabStop = True
        Me.llCompare.Text = "View full features list && editions comparison"
        Me.llCompare.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.llCompare.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        '
        'p
        '
        Me.p.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.p.Controls.Add(Me.lTitle)
        Me.p.Controls.Add(Me.llCompare)
        Me.p.Controls.Add(Me.tlvFeatures)
        Me.p.Location = New System.Drawing.Point(9, 9)
        Me.p.Name = "p"
        Me.p.Size = New System.Drawing.Size(590, 234)
        Me.p.TabIndex = 8
        '
        'lLost
        '
        Me.lLost.AccessibleDescription = "retrieve_key"
        Me.lLost.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lLost.ForeColor = System.Drawing.Color.White
        Me.lLost.Location = New System.Drawing.Point(286, 252)
        Me.lLost.Name = "lLost"
        Me.lLost.Size = New System.Drawing.Size(74, 27)
        Me.lLost.TabIndex = 162
        Me.lLost.Text = "Lost key?"
        Me.lLost.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lUpgrade
        '
        Me.lUpgrade.AccessibleDescription = "up_now"
        Me.lUpgrade.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lUpgrade.ForeColor = System.Drawing.Color.White
        Me.lUpgrade.Location = New System.Drawing.Point(9, 252)
        Me.lUpgrade.Name = "lUpgrade"
        Me.lUpgrade.Size = New System.Drawing.Size(164, 27)
        Me.lUpgrade.TabIndex = 163
        Me.lUpgrade.Text = "Upgrade now!"
        Me.lUpgrade.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lInput
        '
        Me.lInput.AccessibleDescription = "input_key"
        Me.lInput.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lInput.ForeColor = System.Drawing.Color.White
        Me.lInput.Location = New System.Drawing.Point(170, 252)
        Me.lInput.Name = "lInput"
        Me.lInput.Size = New System.Drawing.Size(100, 27)
        Me.lInput.TabIndex = 164
        Me.lInput.Text = "Input key"
        Me.lInput.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lCancel
        '
        Me.lCancel.AccessibleDescription = "cancel"
        Me.lCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lCancel.ForeColor = System.Drawing.Color.White
        Me.lCancel.Location = New System.Drawing.Point(468, 252)
        Me.lCancel.Name = "lCancel"
        Me.lCancel.Size = New System.Drawing.Size(74, 27)
        Me.lCancel.TabIndex = 165
        Me.lCancel.Text = "Cancel"
        Me.lCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tt
        '
        Me.tt.IsBalloon = True
        '
        'P_Upgrade
        '
        Me.AcceptButton = Me.bUpgrade
        Me.AccessibleDescription = "upgrade_pro"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.CancelButton = Me.bCancel
        Me.ClientSize = New System.Drawing.Size(611, 291)
        Me.Controls.Add(Me.lCancel)
        Me.Controls.Add(Me.lInput)
        Me.Controls.Add(Me.lUpgrade)
        Me.Controls.Add(Me.lLost)
        Me.Controls.Add(Me.p)
        Me.Controls.Add(Me.bCancel)
        Me.Controls.Add(Me.bUpgrade)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "P_Upgrade"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Upgrade to Pro edition"
        Me.p.ResumeLayout(False)
        Me.p.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bCancel As System.Windows.Forms.Button
    Friend WithEvents bUpgrade As System.Windows.Forms.Button
    Friend WithEvents lTitle As System.Windows.Forms.Label
    Friend WithEvents tlvFeatures As BRIROVO.UIControl.TListView
    Friend WithEvents chFeatures As System.Windows.Forms.ColumnHeader
    Friend WithEvents chPlus As System.Windows.Forms.ColumnHeader
    Friend WithEvents llCompare As System.Windows.Forms.LinkLabel
    Friend WithEvents p As System.Windows.Forms.Panel
    Friend WithEvents lLost As System.Windows.Forms.Label
    Friend WithEvents lUpgrade As System.Windows.Forms.Label
    Friend WithEvents lInput As System.Windows.Forms.Label
    Friend WithEvents lCancel As System.Windows.Forms.Label
    Friend WithEvents tt As System.Windows.Forms.ToolTip
End Class
