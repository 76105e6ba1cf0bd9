Imports Microsoft.Win32
Imports System.ComponentModel
Imports System.Threading
Imports System.Media

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class P_Main
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The timers on this form are all UI-thread timers of the same type. Only one Tick handler
    ''' runs at a time, and a long one delays every other timer and all input.
    ''' </summary>
    Friend WithEvents tPos As System.Windows.Forms.Timer
    ''' <summary>
    ''' Each WithEvents field is a property whose setter detaches the Handles-clause handlers from
    ''' the old control and attaches them to the new one, so assigning Nothing or a fresh control
    ''' here moves all event wiring along with it.
    ''' </summary>
    Friend WithEvents lSRGoPro As System.Windows.Forms.Label
    Friend WithEvents lOPTAMGoPro As System.Windows.Forms.Label
    Friend WithEvents lAMGoPro As System.Windows.Forms.Label
    Friend WithEvents lRAGoPro As System.Windows.Forms.Label
    Friend WithEvents lFB As System.Windows.Forms.Label
    Friend WithEvents lTwitter As System.Windows.Forms.Label
    ''' <summary>
    ''' A ContextMenuStrip stays hidden until it is assigned to a control's ContextMenuStrip
    ''' property or shown with Show; its items then raise their own Click events, not the strip.
    ''' </summary>
    Friend WithEvents cmsLicense As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiBuy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiInputKey As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRetrieve As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lYTB As System.Windows.Forms.Label
    Friend WithEvents lMenu As System.Windows.Forms.Label
    Friend WithEvents cmsHelp As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSupport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiODL As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ToolStripSeparator entries take an index in their strip's Items collection like real menu
    ''' items, so any code that reaches items by position must count the separators too.
    ''' </summary>
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiHome As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCHome As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiTrans As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiRecommend As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCheckVersion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFree As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This button and the menu item with the matching name each raise Click with a different
    ''' sender type, so a handler serving both must not cast sender to one of them.
    ''' </summary>
    Friend WithEvents bBOChgPro As System.Windows.Forms.Button
    Friend WithEvents tsmiBOChgPro As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lOPTPStartModule As System.Windows.Forms.Label
    ''' <summary>
    ''' Radio buttons that share one parent container uncheck each other automatically, and
    ''' CheckedChanged fires for the button turning off as well as the one turning on, so a handler
    ''' should test Checked before acting.
    ''' </summary>
    Friend WithEvents rbOPTPSync As System.Windows.Forms.RadioButton
    Friend WithEvents rbOPTPBatch As System.Windows.Forms.RadioButton
    Friend WithEvents rbOPTPActivity As System.Windows.Forms.RadioButton
    Friend WithEvents rbOPTPRecent As System.Windows.Forms.RadioButton
    Friend WithEvents rbOPTPSizes As System.Windows.Forms.RadioButton
    Friend WithEvents rbOPTPDups As System.Windows.Forms.RadioButton
    Friend WithEvents p As System.Windows.Forms.Panel
    Friend WithEvents tsmiNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCompare As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' CheckedChanged on a CheckBox also fires when code sets Checked, not only on a user click, so
    ''' loading a stored value into this box runs its handler.
    ''' </summary>
    Friend WithEvents cbOPTAMEnable As System.Windows.Forms.CheckBox
    Friend WithEvents lNews As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms Timer starts disabled with an Interval of 100 milliseconds, and Tick only
    ''' begins after Enabled is set to True or Start is called.
    ''' </summary>
    Friend WithEvents tNews As System.Windows.Forms.Timer
    Friend WithEvents pD2FProgress As System.Windows.Forms.Panel
    Friend WithEvents lD2FProgText As System.Windows.Forms.Label
    ''' <summary>
    ''' A LinkLabel reports clicks through LinkClicked. Code that handles Click instead also fires
    ''' when the user clicks outside the link area.
    ''' </summary>
    Friend WithEvents llResetRes As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' The LinkClicked arguments name the Link that was clicked, and the control does not mark it
    ''' visited by itself; a handler sets LinkVisited if that look is wanted.
    ''' </summary>
    Friend WithEvents llResetTypes As System.Windows.Forms.LinkLabel
    Friend WithEvents llResetSizes As System.Windows.Forms.LinkLabel
    Friend WithEvents llSelDrives As System.Windows.Forms.LinkLabel
    Friend WithEvents llSelFF As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' Stopping a Timer keeps its Interval, and starting it again counts a full Interval from zero
    ''' rather than resuming the old count.
    ''' </summary>
    Friend WithEvents tBg As System.Windows.Forms.Timer
    Friend WithEvents cbTE As System.Windows.Forms.CheckBox
    Friend WithEvents tbTE As System.Windows.Forms.TextBox
    ''' <summary>
    ''' TextChanged fires on every keystroke and on every assignment to Text, so work done in that
    ''' handler runs once per character typed.
    ''' </summary>
    Friend WithEvents tbRAFilter As System.Windows.Forms.TextBox
    Friend WithEvents bRARename As System.Windows.Forms.Button
    Friend WithEvents bRAMove As System.Windows.Forms.Button
    Friend WithEvents bRACopy As System.Windows.Forms.Button
    ''' <summary>
    ''' Disabling a button does not disable the menu item with the matching name; each control's
    ''' Enabled must be set on its own to keep them in step.
    ''' </summary>
    Friend WithEvents tsmiRACopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRAMove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRARename As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bRAReset As System.Windows.Forms.Button
    Friend WithEvents tsmiRAReset As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A ContextMenuStrip raises Opening before it appears, and setting e.Cancel there keeps it
    ''' closed; that is the point where item states can be set for the current selection.
    ''' </summary>
    Friend WithEvents cmsRADel As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiRARes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRASC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRARecRes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRARecSC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRADelRes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRADelSC As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' CheckOnClick is off by default on these menu items, so marking the chosen item needs code
    ''' that sets Checked on it and clears the others.
    ''' </summary>
    Friend WithEvents cmsThemes As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiBlue As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiGray As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiEggplant As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmi139Mail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lThemes As System.Windows.Forms.Label
    ''' <summary>
    ''' Click on a Button fires for a mouse click, for Space or Enter while it has focus, and for
    ''' PerformClick from code, and all of these reach the same handler.
    ''' </summary>
    Friend WithEvents bCL As System.Windows.Forms.Button
    Friend WithEvents pCL As System.Windows.Forms.Panel
    Friend WithEvents lCLDescProg As System.Windows.Forms.Label
    Friend WithEvents pCLProgress As System.Windows.Forms.Panel
    Friend WithEvents lCLProgText As System.Windows.Forms.Label
    Friend WithEvents bCLScan As System.Windows.Forms.Button
    Friend WithEvents tlvCLReg As BRIROVO.UIControl.TListView
    ''' <summary>
    ''' SubItems of each ListViewItem line up with columns by their Index in the Columns collection,
    ''' so adding or removing a column in code shifts which sub-item shows under each header.
    ''' </summary>
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chCLRegType As System.Windows.Forms.ColumnHeader
    Friend WithEvents chCLRegIssue As System.Windows.Forms.ColumnHeader
    Friend WithEvents chCLRegLoc As System.Windows.Forms.ColumnHeader
    Friend WithEvents lCLSum As System.Windows.Forms.Label
    ''' <summary>
    ''' rbCLSys, rbCLReg and rbCLPrv exclude each other only while they share one parent container;
    ''' radio buttons placed in different containers are checked independently.
    ''' </summary>
    Friend WithEvents rbCLSys As System.Windows.Forms.RadioButton
    Friend WithEvents rbCLReg As System.Windows.Forms.RadioButton
    Friend WithEvents tlvCLSys As BRIROVO.UIControl.TListView
    Friend WithEvents chCLSysType As System.Windows.Forms.ColumnHeader
    Friend WithEvents chCLSysRes As System.Windows.Forms.ColumnHeader
    Friend WithEvents chCLSysSize As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' This tree and the list beside it are separate controls. Keeping their selection in step is
    ''' up to the handlers, not the controls themselves.
    ''' </summary>
    Friend WithEvents ttvCLPrv As BRIROVO.UIControl.TTreeView
    Friend WithEvents rbCLPrv As System.Windows.Forms.RadioButton
    Friend WithEvents tlvCLPrv As BRIROVO.UIControl.TListView
    Friend WithEvents chCLPrvType As System.Windows.Forms.ColumnHeader
    Friend WithEvents chCLPrvRes As System.Windows.Forms.ColumnHeader
    Friend WithEvents chCLPrvSize As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' A TreeView raises AfterCheck when code sets a node's Checked as well as on a click, with
    ''' e.Action set to TreeViewAction.Unknown for the code case, so a handler that checks child
    ''' nodes is called again for each child.
    ''' </summary>
    Friend WithEvents tvCLSys As System.Windows.Forms.TreeView
    Friend WithEvents tvCLReg As System.Windows.Forms.TreeView
    Friend WithEvents bOPRestore As System.Windows.Forms.Button
    Friend WithEvents cmsOPRight As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiOPOptimize As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiOPExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiOPRestore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rbOPTPOP As System.Windows.Forms.RadioButton
    Friend WithEvents bCLRegRestore As System.Windows.Forms.Button
    Friend WithEvents tsmiCLRegRestore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cbRAApps As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' This timer raises Tick on the UI thread like the others, so its handler shares the thread
    ''' with user input and with every other timer here.
    ''' </summary>
    Friend WithEvents tDS As System.Windows.Forms.Timer
    Friend WithEvents tsmiVFS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiVCU As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Ticks that fall due while the UI thread is busy are not queued up; at most one pending Tick
    ''' per timer is delivered once the thread is free.
    ''' </summary>
    Friend WithEvents tCU As System.Windows.Forms.Timer
    ''' <summary>
    ''' If a Tick handler shows a modal dialog or calls Application.DoEvents, the message loop keeps
    ''' running and this timer can raise Tick again before the first call returns unless it is
    ''' stopped first.
    ''' </summary>
    Friend WithEvents tLK As System.Windows.Forms.Timer

#Region "Variables"

    ''' <summary>
    ''' P_Main is a partial class, so these Private fields are shared by every part of it, not only
    ''' this file. Until they are assigned, _startTime holds Date's default of midnight on 1 January
    ''' 0001, _seconds holds 0 and _showing holds False. Code that reads them early gets these
    ''' defaults and no error.
    ''' </summary>
    Private _
         _startTime As Date, _
         _seconds As Long, _
         _showing As Boolean

#End Region

End Class
