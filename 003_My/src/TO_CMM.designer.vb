Imports BRIROVO
Imports BRIROVO.Utility
Imports BRIROVO.UIControl
Imports BRIROVO.Graphics

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TO_CMM
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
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

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.tlv = New BRIROVO.UIControl.TListView()
        Me.chMenu = New System.Windows.Forms.ColumnHeader()
        Me.chStatus = New System.Windows.Forms.ColumnHeader()
        Me.chApplied = New System.Windows.Forms.ColumnHeader()
        Me.chFile = New System.Windows.Forms.ColumnHeader()
        Me.cms = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiReload = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPro = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiEnDisable = New System.Windows.Forms.ToolStripMenuItem()
        Me.lReload = New System.Windows.Forms.Label()
        Me.lPro = New System.Windows.Forms.Label()
        Me.lEnDisable = New System.Windows.Forms.Label()
        Me.cbSys = New System.Windows.Forms.CheckBox()
        Me.lClose = New System.Windows.Forms.Label()
        Me.cms.SuspendLayout()
        Me.SuspendLayout()
        '
        'tt
        '
        Me.tt.IsBalloon = True
        '
        'tlv
        '
        Me.tlv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tlv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chMenu, Me.chStatus, Me.chApplied, Me.chFile})
        Me.tlv.ContextMenuStrip = Me.cms
        Me.tlv.FullRowSelect = True
        Me.tlv.GridLines = True
        Me.tlv.HideSelection = False
        Me.tlv.Location = New System.Drawing.Point(9, 9)
        Me.tlv.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tlv.Name = "tlv"
        Me.tlv.ShowItemToolTips = True
        Me.tlv.Size = New System.Drawing.Size(766, 502)
        Me.tlv.TabIndex = 8003
        Me.tlv.UseCompatibleStateImageBehavior = False
        Me.tlv.View = System.Windows.Forms.View.Details
        '
        'chMenu
        '
        Me.chMenu.Name = "chMenu"
        Me.chMenu.Text = "Menu item"
        Me.chMenu.Width = 210
        '
        'chStatus
        '
        Me.chStatus.Name = "chStatus"
        Me.chStatus.Text = "Status"
        Me.chStatus.Width = 84
        '
        'chApplied
        '
        Me.chApplied.Name = "chApplied"
        Me.chApplied.Text = "Applied to"
        Me.chApplied.Width = 130
        '
        'chFile
        '
        Me.chFile.Name = "chFile"
        Me.chFile.Text = "Corresponding file"
        Me.chFile.Width = 320
        '
        'cms
        '
        Me.cms.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cms.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiReload, Me.tsmiPro, Me.ToolStripSeparator10, Me.tsmiEnDisable})
        Me.cms.Name = "cms"
        Me.cms.Size = New System.Drawing.Size(158, 76)
        '
        'tsmiReload
        '
        Me.tsmiReload.AccessibleDescription = "reload4"
        Me.tsmiReload.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tsmiReload.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiReload.Name = "tsmiReload"
        Me.tsmiReload.ShortcutKeyDisplayString = ""
        Me.tsmiReload.Size = New System.Drawing.Size(157, 22)
        Me.tsmiReload.Text = "Reload"
        '
        'tsmiPro
        '
        Me.tsmiPro.AccessibleDescription = "pro1"
        Me.tsmiPro.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tsmiPro.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiPro.Name = "tsmiPro"
        Me.tsmiPro.ShortcutKeyDisplayString = ""
        Me.tsmiPro.Size = New System.Drawing.Size(157, 22)
        Me.tsmiPro.Text = "Properties..."
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(154, 6)
        '
        'tsmiEnDisable
        '
        Me.tsmiEnDisable.AccessibleDescription = "en_disable"
        Me.tsmiEnDisable.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tsmiEnDisable.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiEnDisable.Name = "tsmiEnDisable"
        Me.tsmiEnDisable.ShortcutKeyDisplayString = ""
        Me.tsmiEnDisable.Size = New System.Drawing.Size(157, 22)
        Me.tsmiEnDisable.Text = "Enable / disable"
        '
        'lReload
        '
        Me.lReload.AccessibleDescription = "reload4"
        Me.lReload.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lReload.ForeColor = System.Drawing.Color.White
        Me.lReload.Location = New System.Drawing.Point(391, 520)
        Me.lReload.Name = "lReload"
        Me.lReload.Size = New System.Drawing.Size(77, 27)
        Me.lReload.TabIndex = 8004
        Me.lReload.Text = "Reload"
        Me.lReload.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lPro
        '
        Me.lPro.AccessibleDescription = "pro1"
        Me.lPro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lPro.ForeColor = System.Drawing.Color.White
        Me.lPro.Location = New System.Drawing.Point(477, 520)
        Me.lPro.Name = "lPro"
        Me.lPro.Size = New System.Drawing.Size(81, 27)
        Me.lPro.TabIndex = 8005
        Me.lPro.Text = "Properties..."
        Me.lPro.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lEnDisable
        '
        Me.lEnDisable.AccessibleDescription = "en_disable"
        Me.lEnDisable.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lEnDisable.ForeColor = System.Drawing.Color.White
        Me.lEnDisable.Location = New System.Drawing.Point(567, 520)
        Me.lEnDisable.Name = "lEnDisable"
        Me.lEnDisable.Size = New System.Drawing.Size(118, 27)
        Me.lEnDisable.TabIndex = 8006
        Me.lEnDisable.Text = "Enable / disable"
        Me.lEnDisable.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbSys
        '
        Me.cbSys.AccessibleDescription = "sys_menu"
        Me.cbSys.AutoSize = True
        Me.cbSys.ForeColor = System.Drawing.Color.White
        Me.cbSys.Location = New System.Drawing.Point(9, 524)
        Me.cbSys.Name = "cbSys"
        Me.cbSys.Size = New System.Drawing.Size(182, 19)
        Me.cbSys.TabIndex = 8007
        Me.cbSys.Text = "Loads system context menus."
        Me.cbSys.UseVisualStyleBackColor = True
        '
        'lClose
        '
        Me.lClose.AccessibleDescription = "close"
        Me.lClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lClose.ForeColor = System.Drawing.Color.White
        Me.lClose.Location = New System.Drawing.Point(694, 520)
        Me.lClose.Name = "lClose"
        Me.lClose.Size = New System.Drawing.Size(81, 27)
        Me.lClose.TabIndex = 8008
        Me.lClose.Text = "Close"
        Me.lClose.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TO_CMM
        '
        Me.AccessibleDescription = "cmm"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(784, 556)
        Me.Controls.Add(Me.lClose)
        Me.Controls.Add(Me.cbSys)
        Me.Controls.Add(Me.lEnDisable)
        Me.Controls.Add(Me.lPro)
        Me.Controls.Add(Me.lReload)
        Me.Controls.Add(Me.tlv)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TO_CMM"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Context menus manager"
        Me.cms.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tt As System.Windows.Forms.ToolTip
    Friend WithEvents tlv As BRIROVO.UIControl.TListView
    Friend WithEvents chMenu As System.Windows.Forms.ColumnHeader
    Friend WithEvents chApplied As System.Windows.Forms.ColumnHeader
    Friend WithEvents chFile As System.Windows.Forms.ColumnHeader
    Friend WithEvents chStatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents lReload As System.Windows.Forms.Label
    Friend WithEvents lPro As System.Windows.Forms.Label
    Friend WithEvents lEnDisable As System.Windows.Forms.Label
    Friend WithEvents cbSys As System.Windows.Forms.CheckBox
    Friend WithEvents cms As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiReload As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPro As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiEnDisable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lClose As System.Windows.Forms.Label
End Class
