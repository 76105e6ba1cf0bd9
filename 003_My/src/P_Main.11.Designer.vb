Partial Class P_Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents bAMSelExcludeRes As Button
    Friend WithEvents bAMOpt As Button
    Friend WithEvents bSRSelSource As Button
    Friend WithEvents scBO As SplitContainer
    Friend WithEvents scBORight As SplitContainer
    Friend WithEvents bRAPath As Button
    Friend WithEvents bAMFind As Button
    Friend WithEvents bBOFind As Button
    Friend WithEvents bBOPath As Button
    Friend WithEvents bBOPro As Button
    Friend WithEvents bBORun As Button
    Friend WithEvents tsmiRAPath As ToolStripMenuItem
    Friend WithEvents cmsBOSource As ContextMenuStrip
    Friend WithEvents tsmiBOUp As ToolStripMenuItem
    Friend WithEvents tsmiBOPath As ToolStripMenuItem
    Friend WithEvents tsmiBORun As ToolStripMenuItem
    Friend WithEvents tsmiBOPro As ToolStripMenuItem
    Friend WithEvents tsmiBOAll As ToolStripMenuItem
    Friend WithEvents tsmiBOInvert As ToolStripMenuItem
    Friend WithEvents tsmiBOFind As ToolStripMenuItem
    Friend WithEvents cmsBOTarget As ContextMenuStrip
    Friend WithEvents tsmiBOAdd As ToolStripMenuItem
    Friend WithEvents tsmiBORemove As ToolStripMenuItem
    Friend WithEvents tsmiBOCls As ToolStripMenuItem
    Friend WithEvents tsmiBORB As ToolStripMenuItem
    Friend WithEvents tsmiBODel As ToolStripMenuItem
    Friend WithEvents tsmiBOCopy As ToolStripMenuItem
    Friend WithEvents tsmiBOOutput As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents tsmiBOMove As ToolStripMenuItem
    Friend WithEvents tsmiBORename As ToolStripMenuItem
    Friend WithEvents cmsAM As ContextMenuStrip
    Friend WithEvents tsmiAMReload As ToolStripMenuItem
    Friend WithEvents tsmiAMExclude As ToolStripMenuItem
    Friend WithEvents tsmiAMFind As ToolStripMenuItem
    Friend WithEvents tsmiAMPath As ToolStripMenuItem
    Friend WithEvents tsmiAMLogs As ToolStripMenuItem
    Friend WithEvents tsmiAMExcludeSelectedRight As ToolStripMenuItem
    Friend WithEvents tsmiAMExcludeParentRight As ToolStripMenuItem
    Friend WithEvents bOPTP As Button
    Friend WithEvents pOPTP As Panel
    Friend WithEvents lOPTPStart As Label
    Friend WithEvents cbOPTPAutoRun As CheckBox
    Friend WithEvents rbOPTPTray As RadioButton
    Friend WithEvents rbOPTPNormal As RadioButton
    Friend WithEvents bOPTPSave As Button
    Friend WithEvents bOPTPReset As Button

End Class
