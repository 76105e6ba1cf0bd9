<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class D2F_Result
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
        Me.tlv = New BRIROVO.UIControl.TListView()
        Me.chName = New System.Windows.Forms.ColumnHeader()
        Me.chPath = New System.Windows.Forms.ColumnHeader()
        Me.chSize = New System.Windows.Forms.ColumnHeader()
        Me.chType = New System.Windows.Forms.ColumnHeader()
        Me.chCreated = New System.Windows.Forms.ColumnHeader()
        Me.chModified = New System.Windows.Forms.ColumnHeader()
        Me.lScanned = New System.Windows.Forms.Label()
        Me.lSScanned = New System.Windows.Forms.Label()
        Me.lFound = New System.Windows.Forms.Label()
        Me.lSFound = New System.Windows.Forms.Label()
        Me.lFiltered = New System.Windows.Forms.Label()
        Me.lSFiltered = New System.Windows.Forms.Label()
        Me.lDone = New System.Windows.Forms.Label()
        Me.lSDone = New System.Windows.Forms.Label()
        Me.cbSA = New System.Windows.Forms.CheckBox()
        Me.cbSG = New System.Windows.Forms.CheckBox()
        Me.cbSH = New System.Windows.Forms.CheckBox()
        Me.cbSL = New System.Windows.Forms.CheckBox()
        Me.cbSM = New System.Windows.Forms.CheckBox()
        Me.cbSS = New System.Windows.Forms.CheckBox()
        Me.cbST = New System.Windows.Forms.CheckBox()
        Me.cbSE = New System.Windows.Forms.CheckBox()
        Me.bPaths = New System.Windows.Forms.Button()
        Me.bRB = New System.Windows.Forms.Button()
        Me.bDel = New System.Windows.Forms.Button()
        Me.bMove = New System.Windows.Forms.Button()
        Me.bRun = New System.Windows.Forms.Button()
        Me.bLoc = New System.Windows.Forms.Button()
        Me.bPro = New System.Windows.Forms.Button()
        Me.bSave = New System.Windows.Forms.Button()
        Me.lClose = New System.Windows.Forms.Label()
        Me.bCancel = New System.Windows.Forms.Button()
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'tlv
        '
        Me.tlv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tlv.CheckBoxes = True
        Me.tlv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chName, Me.chPath, Me.chSize, Me.chType, Me.chCreated, Me.chModified})
        Me.tlv.FullRowSelect = True
        Me.tlv.HideSelection = False
        Me.tlv.Location = New System.Drawing.Point(9, 51)
        Me.tlv.Name = "tlv"
        Me.tlv.ShowItemToolTips = True
        Me.tlv.Size = New System.Drawing.Size(882, 420)
        Me.tlv.TabIndex = 0
        Me.tlv.UseCompatibleStateImageBehavior = False
        Me.tlv.View = System.Windows.Forms.View.Details
        '
        'chName
        '
        Me.chName.Text = "name"
        Me.chName.Width = 170
        '
        'chPath
        '
        Me.chPath.Text = "path"
        Me.chPath.Width = 250
        '
        'chSize
        '
        Me.chSize.Text = "size"
        Me.chSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.chSize.Width = 80
        '
        'chType
        '
        Me.chType.Text = "type"
        Me.chType.Width = 90
        '
        'chCreated
        '
        Me.chCreated.Text = "created"
        Me.chCreated.Width = 140
        '
        'chModified
        '
        Me.chModified.Text = "modified"
        Me.chModified.Width = 140
        '
        'lScanned
        '
        Me.lScanned.AccessibleDescription = "scanned1"
        Me.lScanned.AutoSize = True
        Me.lScanned.ForeColor = System.Drawing.Color.White
        Me.lScanned.Location = New System.Drawing.Point(9, 482)
        Me.lScanned.Name = "lScanned"
        Me.lScanned.Text = "scanned1"
        '
        'lSScanned
        '
        Me.lSScanned.AutoSize = True
        Me.lSScanned.ForeColor = System.Drawing.Color.White
        Me.lSScanned.Location = New System.Drawing.Point(120, 482)
        Me.lSScanned.Name = "lSScanned"
        '
        'lFound
        '
        Me.lFound.AccessibleDescription = "found2"
        Me.lFound.AutoSize = True
        Me.lFound.ForeColor = System.Drawing.Color.White
        Me.lFound.Location = New System.Drawing.Point(9, 506)
        Me.lFound.Name = "lFound"
        Me.lFound.Text = "found2"
        '
        'lSFound
        '
        Me.lSFound.AutoSize = True
        Me.lSFound.ForeColor = System.Drawing.Color.White
        Me.lSFound.Location = New System.Drawing.Point(120, 506)
        Me.lSFound.Name = "lSFound"
        '
        'lFiltered
        '
        Me.lFiltered.AccessibleDescription = "filtered1"
        Me.lFiltered.AutoSize = True
        Me.lFiltered.ForeColor = System.Drawing.Color.White
        Me.lFiltered.Location = New System.Drawing.Point(9, 530)
        Me.lFiltered.Name = "lFiltered"
        Me.lFiltered.Text = "filtered1"
        '
        'lSFiltered
        '
        Me.lSFiltered.AutoSize = True
        Me.lSFiltered.ForeColor = System.Drawing.Color.White
        Me.lSFiltered.Location = New System.Drawing.Point(120, 530)
        Me.lSFiltered.Name = "lSFiltered"
        '
        'lDone
        '
        Me.lDone.AccessibleDescription = "spent2"
        Me.lDone.AutoSize = True
        Me.lDone.ForeColor = System.Drawing.Color.White
        Me.lDone.Location = New System.Drawing.Point(9, 554)
        Me.lDone.Name = "lDone"
        Me.lDone.Text = "spent2"
        '
        'lSDone
        '
        Me.lSDone.AutoSize = True
        Me.lSDone.ForeColor = System.Drawing.Color.White
        Me.lSDone.Location = New System.Drawing.Point(120, 554)
        Me.lSDone.Name = "lSDone"
        '
        'cbSA
        '
        Me.cbSA.AccessibleDescription = "check1"
        Me.cbSA.AutoSize = True
        Me.cbSA.Checked = True
        Me.cbSA.ForeColor = System.Drawing.Color.White
        Me.cbSA.Location = New System.Drawing.Point(520, 480)
        Me.cbSA.Name = "cbSA"
        Me.cbSA.Text = "check1"
        '
        'cbSG
        '
        Me.cbSG.AccessibleDescription = "gigantic1"
        Me.cbSG.AutoSize = True
        Me.cbSG.Checked = True
        Me.cbSG.ForeColor = System.Drawing.Color.White
        Me.cbSG.Location = New System.Drawing.Point(710, 480)
        Me.cbSG.Name = "cbSG"
        Me.cbSG.Text = "gigantic1"
        '
        'cbSH
        '
        Me.cbSH.AccessibleDescription = "huge1"
        Me.cbSH.AutoSize = True
        Me.cbSH.Checked = True
        Me.cbSH.ForeColor = System.Drawing.Color.White
        Me.cbSH.Location = New System.Drawing.Point(520, 504)
        Me.cbSH.Name = "cbSH"
        Me.cbSH.Text = "huge1"
        '
        'cbSL
        '
        Me.cbSL.AccessibleDescription = "large1"
        Me.cbSL.AutoSize = True
        Me.cbSL.Checked = True
        Me.cbSL.ForeColor = System.Drawing.Color.White
        Me.cbSL.Location = New System.Drawing.Point(710, 504)
        Me.cbSL.Name = "cbSL"
        Me.cbSL.Text = "large1"
        '
        'cbSM
        '
        Me.cbSM.AccessibleDescription = "medium1"
        Me.cbSM.AutoSize = True
        Me.cbSM.Checked = True
        Me.cbSM.ForeColor = System.Drawing.Color.White
        Me.cbSM.Location = New System.Drawing.Point(520, 528)
        Me.cbSM.Name = "cbSM"
        Me.cbSM.Text = "medium1"
        '
        'cbSS
        '
        Me.cbSS.AccessibleDescription = "small1"
        Me.cbSS.AutoSize = True
        Me.cbSS.Checked = True
        Me.cbSS.ForeColor = System.Drawing.Color.White
        Me.cbSS.Location = New System.Drawing.Point(710, 528)
        Me.cbSS.Name = "cbSS"
        Me.cbSS.Text = "small1"
        '
        'cbST
        '
        Me.cbST.AccessibleDescription = "tiny1"
        Me.cbST.AutoSize = True
        Me.cbST.Checked = True
        Me.cbST.ForeColor = System.Drawing.Color.White
        Me.cbST.Location = New System.Drawing.Point(520, 552)
        Me.cbST.Name = "cbST"
        Me.cbST.Text = "tiny1"
        '
        'cbSE
        '
        Me.cbSE.AccessibleDescription = "empty2"
        Me.cbSE.AutoSize = True
        Me.cbSE.Checked = True
        Me.cbSE.ForeColor = System.Drawing.Color.White
        Me.cbSE.Location = New System.Drawing.Point(710, 552)
        Me.cbSE.Name = "cbSE"
        Me.cbSE.Text = "empty2"
        '
        'bPaths
        '
        Me.bPaths.AccessibleName = "paths_title"
        Me.bPaths.FlatAppearance.BorderSize = 0
        Me.bPaths.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bPaths.Image = Global.My.Resources.Resources.path32
        Me.bPaths.Location = New System.Drawing.Point(9, 9)
        Me.bPaths.Name = "bPaths"
        Me.bPaths.Size = New System.Drawing.Size(33, 33)
        Me.bPaths.TabIndex = 1
        '
        'bRB
        '
        Me.bRB.AccessibleName = "rec_tip"
        Me.bRB.FlatAppearance.BorderSize = 0
        Me.bRB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bRB.Image = Global.My.Resources.Resources.recycle32
        Me.bRB.Location = New System.Drawing.Point(51, 9)
        Me.bRB.Name = "bRB"
        Me.bRB.Size = New System.Drawing.Size(33, 33)
        Me.bRB.TabIndex = 2
        '
        'bDel
        '
        Me.bDel.AccessibleName = "del_tip2"
        Me.bDel.FlatAppearance.BorderSize = 0
        Me.bDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bDel.Image = Global.My.Resources.Resources.del32
        Me.bDel.Location = New System.Drawing.Point(93, 9)
        Me.bDel.Name = "bDel"
        Me.bDel.Size = New System.Drawing.Size(33, 33)
        Me.bDel.TabIndex = 3
        '
        'bMove
        '
        Me.bMove.AccessibleName = "move_tip1"
        Me.bMove.FlatAppearance.BorderSize = 0
        Me.bMove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bMove.Image = Global.My.Resources.Resources.move32
        Me.bMove.Location = New System.Drawing.Point(135, 9)
        Me.bMove.Name = "bMove"
        Me.bMove.Size = New System.Drawing.Size(33, 33)
        Me.bMove.TabIndex = 4
        '
        'bRun
        '
        Me.bRun.AccessibleName = "run_tip3"
        Me.bRun.FlatAppearance.BorderSize = 0
        Me.bRun.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bRun.Image = Global.My.Resources.Resources.run32
        Me.bRun.Location = New System.Drawing.Point(177, 9)
        Me.bRun.Name = "bRun"
        Me.bRun.Size = New System.Drawing.Size(33, 33)
        Me.bRun.TabIndex = 5
        '
        'bLoc
        '
        Me.bLoc.AccessibleName = "open_tip"
        Me.bLoc.FlatAppearance.BorderSize = 0
        Me.bLoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bLoc.Image = Global.My.Resources.Resources.location32
        Me.bLoc.Location = New System.Drawing.Point(219, 9)
        Me.bLoc.Name = "bLoc"
        Me.bLoc.Size = New System.Drawing.Size(33, 33)
        Me.bLoc.TabIndex = 6
        '
        'bPro
        '
        Me.bPro.AccessibleName = "pro_tip"
        Me.bPro.FlatAppearance.BorderSize = 0
        Me.bPro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bPro.Image = Global.My.Resources.Resources.info32
        Me.bPro.Location = New System.Drawing.Point(261, 9)
        Me.bPro.Name = "bPro"
        Me.bPro.Size = New System.Drawing.Size(33, 33)
        Me.bPro.TabIndex = 7
        '
        'bSave
        '
        Me.bSave.AccessibleName = "save_s"
        Me.bSave.FlatAppearance.BorderSize = 0
        Me.bSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bSave.Image = Global.My.Resources.Resources.save32
        Me.bSave.Location = New System.Drawing.Point(303, 9)
        Me.bSave.Name = "bSave"
        Me.bSave.Size = New System.Drawing.Size(33, 33)
        Me.bSave.TabIndex = 8
        '
        'lClose
        '
        Me.lClose.AccessibleDescription = "close"
        Me.lClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lClose.ForeColor = System.Drawing.Color.White
        Me.lClose.Location = New System.Drawing.Point(810, 12)
        Me.lClose.Name = "lClose"
        Me.lClose.Size = New System.Drawing.Size(81, 27)
        Me.lClose.TabIndex = 9
        Me.lClose.Text = "close"
        Me.lClose.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bCancel
        '
        Me.bCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bCancel.Location = New System.Drawing.Point(69, 1000)
        Me.bCancel.Name = "bCancel"
        Me.bCancel.Size = New System.Drawing.Size(75, 23)
        Me.bCancel.TabIndex = 10
        '
        'tt
        '
        Me.tt.IsBalloon = True
        '
        'D2F_Result
        '
        Me.AccessibleDescription = "result_title"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.CancelButton = Me.bCancel
        Me.ClientSize = New System.Drawing.Size(900, 587)
        Me.Controls.Add(Me.tlv)
        Me.Controls.Add(Me.lScanned)
        Me.Controls.Add(Me.lSScanned)
        Me.Controls.Add(Me.lFound)
        Me.Controls.Add(Me.lSFound)
        Me.Controls.Add(Me.lFiltered)
        Me.Controls.Add(Me.lSFiltered)
        Me.Controls.Add(Me.lDone)
        Me.Controls.Add(Me.lSDone)
        Me.Controls.Add(Me.cbSA)
        Me.Controls.Add(Me.cbSG)
        Me.Controls.Add(Me.cbSH)
        Me.Controls.Add(Me.cbSL)
        Me.Controls.Add(Me.cbSM)
        Me.Controls.Add(Me.cbSS)
        Me.Controls.Add(Me.cbST)
        Me.Controls.Add(Me.cbSE)
        Me.Controls.Add(Me.bPaths)
        Me.Controls.Add(Me.bRB)
        Me.Controls.Add(Me.bDel)
        Me.Controls.Add(Me.bMove)
        Me.Controls.Add(Me.bRun)
        Me.Controls.Add(Me.bLoc)
        Me.Controls.Add(Me.bPro)
        Me.Controls.Add(Me.bSave)
        Me.Controls.Add(Me.lClose)
        Me.Controls.Add(Me.bCancel)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "D2F_Result"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "result_title"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tlv As BRIROVO.UIControl.TListView
    Friend WithEvents chName As ColumnHeader
    Friend WithEvents chPath As ColumnHeader
    Friend WithEvents chSize As ColumnHeader
    Friend WithEvents chType As ColumnHeader
    Friend WithEvents chCreated As ColumnHeader
    Friend WithEvents chModified As ColumnHeader
    Friend WithEvents lScanned As Label
    Friend WithEvents lSScanned As Label
    Friend WithEvents lFound As Label
    Friend WithEvents lSFound As Label
    Friend WithEvents lFiltered As Label
    Friend WithEvents lSFiltered As Label
    Friend WithEvents lDone As Label
    Friend WithEvents lSDone As Label
    Friend WithEvents cbSA As CheckBox
    Friend WithEvents cbSG As CheckBox
    Friend WithEvents cbSH As CheckBox
    Friend WithEvents cbSL As CheckBox
    Friend WithEvents cbSM As CheckBox
    Friend WithEvents cbSS As CheckBox
    Friend WithEvents cbST As CheckBox
    Friend WithEvents cbSE As CheckBox
    Friend WithEvents bPaths As Button
    Friend WithEvents bRB As Button
    Friend WithEvents bDel As Button
    Friend WithEvents bMove As Button
    Friend WithEvents bRun As Button
    Friend WithEvents bLoc As Button
    Friend WithEvents bPro As Button
    Friend WithEvents bSave As Button
    Friend WithEvents lClose As Label
    Friend WithEvents bCancel As Button
    Friend WithEvents tt As ToolTip
End Class
