' Switches the main form between its nine module panels when one of the module buttons is clicked,
' and fills each module's controls the first time that module is shown. A single handler hides
' every panel, clears the button colours, and uses the clicked button's Name to pick the target
' panel and the form's width and height. It then places that panel in the shared work area and
' re-runs the form's resize logic. After layout, a branch for each module builds its tree views,
' list rows, drive lists or combo entries, behind checks for an empty control, so the setup runs
' once and later visits keep the user's choices. Display text comes from Nosa lookups, while the
' untranslated keys are kept in node names, tags and dictionaries.
Imports System.IO
Imports System.Xml
Imports BRIROVO.Utility

Partial Public Class P_Main
    Inherits Form

#Region "Module Buttons Click"
    ''' <summary>
    ''' Shared click handler for all nine module buttons. The sender must be one of the Buttons in
    ''' the Handles list, because it is cast with CType and its Name drives every branch below.
    ''' Calling it again for a module already opened is cheap: most populating blocks are skipped
    ''' once their control holds items, and only path detection, menu text and focus calls repeat.
    ''' </summary>
    Private Sub ModuleButtons_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bD2F.Click, bFS.Click, bRA.Click, bOPT.Click, bAM.Click, bBO.Click, bSR.Click, bCL.Click, bOP.Click
        ' Stays Nothing only if the clicked button's Name matches no Case. Each of the nine
        ' handled buttons has a Case of the same name, so the With block after the Select receives
        ' a panel as long as the designer names match these literals.
        Dim modulePanel As Panel = Nothing

        ' Like with a leading asterisk tests whether startPath ends in Debug. Outside such a
        ' folder, On Error Resume Next makes any run-time error continue at the next statement, so
        ' one failing step does not abort the rest of the switch. Inside a Debug folder, errors
        ' surface normally.
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If

        ' Hide all sub-panels
        pD2F.Visible = False
        pFS.Visible = False
        pOPT.Visible = False
        pRA.Visible = False
        pAM.Visible = False
        pBO.Visible = False
        pSR.Visible = False
        pCL.Visible = False
        pOP.Visible = False

        ' Reset buttons backcolors
        For Each btn As Control In pModule.Controls
            ' Only Button children of pModule are reset, so any other control in that strip keeps
            ' its colour.
            If TypeOf btn Is Button Then
                ' Nothing converts to Color.Empty, which clears the explicit colour so the button
                ' shows its inherited back colour again. Only the clicked button is recoloured
                ' below.
                CType(btn, Button).BackColor = Nothing
            End If
        Next

        ' Change the backcolor of the selected module
        With CType(sender, Button)

            ' Marks the active module with the theme's banner colour, so the theme lookup must
            ' contain a banner entry.
            .BackColor = theme.Item("banner")

            ' Each Case sets the info label from Nosa and chooses the panel, whose Tag must hold a
            ' value CInt can convert. For CL, OP, FS, RA, AM and BO the form only widens: with Tag
            ' 900, an 800-pixel form grows to 900 and a 1000-pixel form stays 1000.
            Select Case .Name
                Case "bCL"
                    lInfo.Text = Nosa("cl_desc")
                    modulePanel = pCL
                    With modulePanel

                        If Me.Width < CInt(.Tag) Then
                            ' Width takes the Tag through implicit conversion, the same value CInt
                            ' read in the comparison.
                            Me.Width = .Tag
                        End If
                    End With
                Case "bOP"
                    lInfo.Text = Nosa("op_desc")
                    modulePanel = pOP
                    With modulePanel

                        If Me.Width < CInt(.Tag) Then
                            Me.Width = .Tag
                        End If
                    End With
                Case "bD2F"
                    lInfo.Text = Nosa("d2f_desc")
                    modulePanel = pD2F
                    With modulePanel

                        ' D2F, OPT and SR force the exact Tag width instead of a minimum, so the
                        ' form can shrink as well: with Tag 900, a 1000-pixel form becomes 900
                        ' wide.
                        If Me.Width <> CInt(.Tag) Then
                            Me.Width = .Tag
                        End If

                        ' Resetting to MinimumSize.Height removes any extra height left by the
                        ' previous module. The comparison avoids a resize when the height already
                        ' matches.
                        If Me.Height <> Me.MinimumSize.Height Then
                            Me.Height = Me.MinimumSize.Height
                        End If
                    End With


                Case "bFS"
                    lInfo.Text = Nosa("fs_desc")
                    modulePanel = pFS
                    With modulePanel

                        If Me.Width < CInt(.Tag) Then
                            Me.Width = .Tag
                        End If
                    End With
                Case "bRA"
                    lInfo.Text = Nosa("ra_desc")
                    modulePanel = pRA
                    With modulePanel

                        If Me.Width < CInt(.Tag) Then
                            Me.Width = .Tag
                        End If
                    End With
                Case "bAM"
                    lInfo.Text = Nosa("am_desc")
                    modulePanel = pAM
                    With modulePanel

                        If Me.Width < CInt(.Tag) Then
                            Me.Width = .Tag
                        End If
                    End With
                Case "bBO"
                    lInfo.Text = Nosa("bo_desc")
                    modulePanel = pBO
                    With modulePanel

                        If Me.Width < CInt(.Tag) Then
                            Me.Width = .Tag
                        End If
                    End With
                Case "bOPT"
                    lInfo.Text = Nosa("opt_desc")
                    modulePanel = pOPT
                    With modulePanel

                        If Me.Width <> CInt(.Tag) Then
                            Me.Width = .Tag
                        End If

                        If Me.Height <> Me.MinimumSize.Height Then
                            Me.Height = Me.MinimumSize.Height
                        End If
                    End With

                Case "bSR"
                    lInfo.Text = Nosa("sr_desc")
                    modulePanel = pSR
                    With modulePanel

                        If Me.Width <> CInt(.Tag) Then
                            Me.Width = .Tag
                        End If

                        If Me.Height <> Me.MinimumSize.Height Then
                            Me.Height = Me.MinimumSize.Height
                        End If
                    End With
            End Select

            ' Runs for every module after the Select. The chosen panel is shown, moved to the
            ' shared workAreaLoc, and raised above the hidden panels that occupy the same spot.
            With modulePanel

                .Visible = True
                .Location = workAreaLoc

                .BringToFront()
            End With


            ' Raised after the module panel so the bottom strip stays above whichever panel now
            ' overlaps it.
            pBottom.BringToFront()

            ' Calls the form's resize handler directly, so layout is recomputed for the new panel
            ' and any size change made above. This happens even when the size stayed the same and
            ' no Resize event fired.
            Me_Resize(Me, New EventArgs)

            ' Read on every click, but only the BO and FS branches below use the drive list.
            Dim drives() As DriveInfo = DriveInfo.GetDrives

            ' From here each branch fills its module's controls. The populating work sits behind
            ' emptiness checks, while path detection, menu text and focus calls run on every
            ' visit.
            If .Name = "bOPT" Then
                ' Simulates a click on bOPTP, so the options module opens on that sub-page each
                ' time it is selected.
                OptButtons_Click(bOPTP, New EventArgs)
            ElseIf .Name = "bOP" Then
                ' tsmiCLOPScan is shared by the OP and CL modules. Text gets the translated label
                ' while AccessibleDescription keeps the untranslated key. The CL branch switches
                ' both to scan, so the item reflects whichever of the two modules was opened last.
                tsmiCLOPScan.Text = Nosa("analyse")
                tsmiCLOPScan.AccessibleDescription = "analyse"

                ' Initialize tree view (all items)
                If tvOP.Nodes.Count < 1 Then

                    ' CAT
                    tvOP.Nodes.Add("op.start_shut", Nosa("op.start_shut"), 0, 0)
                    ' Category keys and image indexes run from 0 to 5 in this order, starting with
                    ' op.start_shut at position 0. The rows below name their category by position
                    ' in tvOP.Nodes and reuse that number as image index, so reordering these Adds
                    ' would file rows under the wrong category.
                    tvOP.Nodes.Add("op.stability", Nosa("op.stability"), 1, 1)
                    tvOP.Nodes.Add("op.system", Nosa("op.system"), 2, 2)
                    tvOP.Nodes.Add("op.ui", Nosa("op.ui"), 3, 3)
                    tvOP.Nodes.Add("op.network", Nosa("op.network"), 4, 4)
                    tvOP.Nodes.Add("op.ssd", Nosa("op.ssd"), 5, 5)

                    ' ITEMS
                    ' Start and Shut
                    Dim lvi As ListViewItem = tlvOP.Items.Add(Nosa(tvOP.Nodes(0).Name), 0)
                    ' With item style turned off, each sub-item keeps its own colours and font
                    ' instead of copying the first column's style.
                    lvi.UseItemStyleForSubItems = False
                    ' The three sub-items are the item label, the current state (waiting until
                    ' analysed) and the optimum marker, all translated when the row is created.
                    lvi.SubItems.Add(Nosa("op.start_shut.hung"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    ' The Tag dictionary keeps the untranslated keys for the same columns, plus
                    ' reg_values, so the row can be relabelled or acted on without reversing a
                    ' translation. Each key is added once, because Dictionary.Add throws on a
                    ' repeated key.
                    Dim dctDetails0 As New Dictionary(Of String, String)
                    dctDetails0.Add("type.lang", tvOP.Nodes(0).Name)
                    dctDetails0.Add("item.lang", "op.start_shut.hung")
                    dctDetails0.Add("current.lang", "waiting")
                    dctDetails0.Add("optimum.lang", "yes")
                    ' reg_values holds one or more entries separated by an asterisk. Each entry
                    ' has five pipe-separated fields: key path, value name, a value, a fourth
                    ' field that may be empty, and a type such as SZ or DWORD. This string has two
                    ' entries. Splitting the first on the pipe gives the Control Panel\Desktop
                    ' key, WaitToKillAppTimeout, 4000, an empty field and SZ.
                    dctDetails0.Add("reg_values", "HKEY_CURRENT_USER\Control Panel\Desktop|WaitToKillAppTimeout|4000||SZ*HKEY_CURRENT_USER\Control Panel\Desktop|HungAppTimeout|4000||SZ")
                    lvi.Tag = dctDetails0
                    ' The lvi variable is reused for every row. Each Add returns a new item, so
                    ' earlier rows keep their own Tag dictionaries.
                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(0).Name), 0)
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.start_shut.sector"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails95 As New Dictionary(Of String, String)
                    dctDetails95.Add("type.lang", tvOP.Nodes(0).Name)
                    dctDetails95.Add("item.lang", "op.start_shut.sector")
                    dctDetails95.Add("current.lang", "waiting")
                    dctDetails95.Add("optimum.lang", "yes")
                    ' A single entry whose fourth field is empty, with the value stored as text
                    ' under type SZ.
                    dctDetails95.Add("reg_values", "HKEY_LOCAL_MACHINE\Software\Microsoft\Dfrg\BootOptimizeFunction|Enable|N||SZ")
                    lvi.Tag = dctDetails95
                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(0).Name), 0)
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.start_shut.page"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails1 As New Dictionary(Of String, String)
                    dctDetails1.Add("type.lang", tvOP.Nodes(0).Name)
                    dctDetails1.Add("item.lang", "op.start_shut.page")
                    dctDetails1.Add("current.lang", "waiting")
                    dctDetails1.Add("optimum.lang", "yes")
                    ' Here both the third and fourth fields are filled, both with 0, so the fourth
                    ' field is not always empty.
                    dctDetails1.Add("reg_values", "HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\Session Manager\Memory Management|ClearPageFileAtShutdown|0|0|DWORD")
                    lvi.Tag = dctDetails1

                    ' Stability
                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(1).Name), 1)
                    ' Stability rows use position and image index 1; six rows follow, from
                    ' op.stability.bsod to op.stability.frozen.
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.stability.bsod"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails2 As New Dictionary(Of String, String)
                    dctDetails2.Add("type.lang", tvOP.Nodes(1).Name)
                    dctDetails2.Add("item.lang", "op.stability.bsod")
                    dctDetails2.Add("current.lang", "waiting")
                    dctDetails2.Add("optimum.lang", "yes")
                    dctDetails2.Add("reg_values", "HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\CrashControl|AutoReboot|0|1|DWORD")
                    lvi.Tag = dctDetails2
                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(1).Name), 1)
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.stability.remote"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails3 As New Dictionary(Of String, String)
                    dctDetails3.Add("type.lang", tvOP.Nodes(1).Name)
                    dctDetails3.Add("item.lang", "op.stability.remote")
                    dctDetails3.Add("current.lang", "waiting")
                    dctDetails3.Add("optimum.lang", "yes")
                    dctDetails3.Add("reg_values", "HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\SecurePipeServers\winreg|RemoteRegAccess|0||DWORD")
                    lvi.Tag = dctDetails3
                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(1).Name), 1)
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.stability.separate"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails4 As New Dictionary(Of String, String)
                    dctDetails4.Add("type.lang", tvOP.Nodes(1).Name)
                    dctDetails4.Add("item.lang", "op.stability.separate")
                    dctDetails4.Add("current.lang", "waiting")
                    dctDetails4.Add("optimum.lang", "yes")
                    dctDetails4.Add("reg_values", "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced|SeparateProcess|1|0|DWORD")
                    lvi.Tag = dctDetails4
                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(1).Name), 1)
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.stability.restart"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails5 As New Dictionary(Of String, String)
                    dctDetails5.Add("type.lang", tvOP.Nodes(1).Name)
                    dctDetails5.Add("item.lang", "op.stability.restart")
                    dctDetails5.Add("current.lang", "waiting")
                    dctDetails5.Add("optimum.lang", "yes")
                    dctDetails5.Add("reg_values", "HKEY_LOCAL_MACHINE\Software\Microsoft\Windows NT\CurrentVersion\Winlogon|AutoRestartShell|1|1|DWORD")
                    lvi.Tag = dctDetails5
                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(1).Name), 1)
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.stability.processes"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails9 As New Dictionary(Of String, String)
                    dctDetails9.Add("type.lang", tvOP.Nodes(1).Name)
                    dctDetails9.Add("item.lang", "op.stability.processes")
                    dctDetails9.Add("current.lang", "waiting")
                    dctDetails9.Add("optimum.lang", "yes")
                    dctDetails9.Add("reg_values", "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer|DesktopProcess|1||DWORD")
                    lvi.Tag = dctDetails9
                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(1).Name), 1)
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.stability.frozen"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails42 As New Dictionary(Of String, String)
                    dctDetails42.Add("type.lang", tvOP.Nodes(1).Name)
                    dctDetails42.Add("item.lang", "op.stability.frozen")
                    dctDetails42.Add("current.lang", "waiting")
                    dctDetails42.Add("optimum.lang", "yes")
                    dctDetails42.Add("reg_values", "HKEY_CURRENT_USER\Control Panel\Desktop|AutoEndTasks|1||SZ")
                    lvi.Tag = dctDetails42

                    ' System 
                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(2).Name), 2)
                    ' System rows use position and image index 2; seven rows follow, from
                    ' op.system.page to op.system.error.
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.system.page"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails6 As New Dictionary(Of String, String)
                    dctDetails6.Add("type.lang", tvOP.Nodes(2).Name)
                    dctDetails6.Add("item.lang", "op.system.page")
                    dctDetails6.Add("current.lang", "waiting")
                    dctDetails6.Add("optimum.lang", "yes")
                    dctDetails6.Add("reg_values", "HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\Session Manager\Memory Management|DisablePagingExecutive|1|0|DWORD")
                    lvi.Tag = dctDetails6
                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(2).Name), 2)
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.system.processor"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails7 As New Dictionary(Of String, String)
                    dctDetails7.Add("type.lang", tvOP.Nodes(2).Name)
                    dctDetails7.Add("item.lang", "op.system.processor")
                    dctDetails7.Add("current.lang", "waiting")
                    dctDetails7.Add("optimum.lang", "yes")
                    dctDetails7.Add("reg_values", "HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\PriorityControl|Win32PrioritySeparation|38|2|DWORD")
                    lvi.Tag = dctDetails7

                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(2).Name), 2)
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.system.autoplay"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails15 As New Dictionary(Of String, String)
                    dctDetails15.Add("type.lang", tvOP.Nodes(2).Name)
                    dctDetails15.Add("item.lang", "op.system.autoplay")
                    dctDetails15.Add("current.lang", "waiting")
                    dctDetails15.Add("optimum.lang", "yes")
                    dctDetails15.Add("reg_values", "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer|NoDriveTypeAutoRun|221||DWORD")
                    lvi.Tag = dctDetails15

                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(2).Name), 2)
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.system.io"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails53 As New Dictionary(Of String, String)
                    dctDetails53.Add("type.lang", tvOP.Nodes(2).Name)
                    dctDetails53.Add("item.lang", "op.system.io")
                    dctDetails53.Add("current.lang", "waiting")
                    dctDetails53.Add("optimum.lang", "yes")
                    ' Two entries, one under the current-user hive and one under the local-machine
                    ' hive. Only the second fills both numeric fields, with 5 and 8.
                    dctDetails53.Add("reg_values", "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer|NoLowDiskSpaceChecks|1||DWORD*HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\Session Manager|AutoChkTimeOut|5|8|DWORD")
                    lvi.Tag = dctDetails53

                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(2).Name), 2)
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.system.memory"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails54 As New Dictionary(Of String, String)
                    dctDetails54.Add("type.lang", tvOP.Nodes(2).Name)
                    dctDetails54.Add("item.lang", "op.system.memory")
                    dctDetails54.Add("current.lang", "waiting")
                    dctDetails54.Add("optimum.lang", "yes")
                    ' Numbers are written as plain decimal text even for DWORD entries, here
                    ' 134217728.
                    dctDetails54.Add("reg_values", "HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\Session Manager\Memory Management|IoPageLockLimit|134217728||DWORD")
                    lvi.Tag = dctDetails54

                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(2).Name), 2)
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.system.debug"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails11 As New Dictionary(Of String, String)
                    dctDetails11.Add("type.lang", tvOP.Nodes(2).Name)
                    dctDetails11.Add("item.lang", "op.system.debug")
                    dctDetails11.Add("current.lang", "waiting")
                    dctDetails11.Add("optimum.lang", "yes")
                    dctDetails11.Add("reg_values", "HKEY_LOCAL_MACHINE\Software\Microsoft\Windows NT\CurrentVersion\AeDebug|Auto|0||SZ")
                    lvi.Tag = dctDetails11
                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(2).Name), 2)
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.system.error"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails36 As New Dictionary(Of String, String)
                    dctDetails36.Add("type.lang", tvOP.Nodes(2).Name)
                    dctDetails36.Add("item.lang", "op.system.error")
                    dctDetails36.Add("current.lang", "waiting")
                    dctDetails36.Add("optimum.lang", "yes")
                    dctDetails36.Add("reg_values", "HKEY_LOCAL_MACHINE\Software\Microsoft\PCHealth\ErrorReporting|DoReport|0||DWORD*HKEY_LOCAL_MACHINE\Software\Microsoft\PCHealth\ErrorReporting|ShowUI|0||DWORD")
                    lvi.Tag = dctDetails36

                    ' User Interface
                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(3).Name), 3)
                    ' User interface rows use position and image index 3; ten rows follow, from
                    ' op.ui.list to op.ui.start.
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.ui.list"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails8 As New Dictionary(Of String, String)
                    dctDetails8.Add("type.lang", tvOP.Nodes(3).Name)
                    dctDetails8.Add("item.lang", "op.ui.list")
                    dctDetails8.Add("current.lang", "waiting")
                    dctDetails8.Add("optimum.lang", "yes")
                    dctDetails8.Add("reg_values", "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer|NoSimpleNetIDList|1||DWORD")
                    lvi.Tag = dctDetails8

                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(3).Name), 3)
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.ui.taskbar"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails61 As New Dictionary(Of String, String)
                    dctDetails61.Add("type.lang", tvOP.Nodes(3).Name)
                    dctDetails61.Add("item.lang", "op.ui.taskbar")
                    dctDetails61.Add("current.lang", "waiting")
                    dctDetails61.Add("optimum.lang", "yes")
                    ' SZ entries also hold numbers as text; this one fills the third and fourth
                    ' fields with 100 and 400.
                    dctDetails61.Add("reg_values", "HKEY_CURRENT_USER\Control Panel\Mouse|MouseHoverTime|100|400|SZ")
                    lvi.Tag = dctDetails61

                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(3).Name), 3)
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.ui.snap"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails70 As New Dictionary(Of String, String)
                    dctDetails70.Add("type.lang", tvOP.Nodes(3).Name)
                    dctDetails70.Add("item.lang", "op.ui.snap")
                    dctDetails70.Add("current.lang", "waiting")
                    dctDetails70.Add("optimum.lang", "yes")
                    dctDetails70.Add("reg_values", "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced|ExtendedUIHoverTime|0||DWORD")
                    lvi.Tag = dctDetails70

                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(3).Name), 3)
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.ui.menu"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails62 As New Dictionary(Of String, String)
                    dctDetails62.Add("type.lang", tvOP.Nodes(3).Name)
                    dctDetails62.Add("item.lang", "op.ui.menu")
                    dctDetails62.Add("current.lang", "waiting")
                    dctDetails62.Add("optimum.lang", "yes")
                    dctDetails62.Add("reg_values", "HKEY_CURRENT_USER\Control Panel\Desktop|MenuShowDelay|0|400|SZ")
                    lvi.Tag = dctDetails62

                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(3).Name), 3)
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.ui.icon"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails60 As New Dictionary(Of String, String)
                    dctDetails60.Add("type.lang", tvOP.Nodes(3).Name)
                    dctDetails60.Add("item.lang", "op.ui.icon")
                    dctDetails60.Add("current.lang", "waiting")
                    dctDetails60.Add("optimum.lang", "yes")
                    ' The value name contains spaces. Only the asterisk and the pipe act as
                    ' separators, so names and paths may hold spaces but not those two characters.
                    dctDetails60.Add("reg_values", "HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Explorer|Max Cached Icons|2000||SZ")
                    lvi.Tag = dctDetails60

                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(3).Name), 3)
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.ui.fore"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails63 As New Dictionary(Of String, String)
                    dctDetails63.Add("type.lang", tvOP.Nodes(3).Name)
                    dctDetails63.Add("item.lang", "op.ui.fore")
                    dctDetails63.Add("current.lang", "waiting")
                    dctDetails63.Add("optimum.lang", "yes")
                    dctDetails63.Add("reg_values", "HKEY_CURRENT_USER\Control Panel\Desktop|ForegroundLockTimeout|0|200000|DWORD")
                    lvi.Tag = dctDetails63

                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(3).Name), 3)
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.ui.peek"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails67 As New Dictionary(Of String, String)
                    dctDetails67.Add("type.lang", tvOP.Nodes(3).Name)
                    dctDetails67.Add("item.lang", "op.ui.peek")
                    dctDetails67.Add("current.lang", "waiting")
                    dctDetails67.Add("optimum.lang", "yes")
                    dctDetails67.Add("reg_values", "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced|DesktopLivePreviewHoverTime|0||DWORD")
                    lvi.Tag = dctDetails67

                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(3).Name), 3)
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.ui.win"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails66 As New Dictionary(Of String, String)
                    dctDetails66.Add("type.lang", tvOP.Nodes(3).Name)
                    dctDetails66.Add("item.lang", "op.ui.win")
                    dctDetails66.Add("current.lang", "waiting")
                    dctDetails66.Add("optimum.lang", "yes")
                    dctDetails66.Add("reg_values", "HKEY_CURRENT_USER\Control Panel\Desktop\WindowMetrics|MinAnimate|0|1|SZ")
                    lvi.Tag = dctDetails66

                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(3).Name), 3)
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.ui.rect"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails65 As New Dictionary(Of String, String)
                    dctDetails65.Add("type.lang", tvOP.Nodes(3).Name)
                    dctDetails65.Add("item.lang", "op.ui.rect")
                    dctDetails65.Add("current.lang", "waiting")
                    dctDetails65.Add("optimum.lang", "yes")
                    dctDetails65.Add("reg_values", "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced|ListviewAlphaSelect|0|1|DWORD")
                    lvi.Tag = dctDetails65

                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(3).Name), 3)
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.ui.start"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails64 As New Dictionary(Of String, String)
                    dctDetails64.Add("type.lang", tvOP.Nodes(3).Name)
                    dctDetails64.Add("item.lang", "op.ui.start")
                    dctDetails64.Add("current.lang", "waiting")
                    dctDetails64.Add("optimum.lang", "yes")
                    dctDetails64.Add("reg_values", "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced|TaskbarAnimations|0|1|DWORD")
                    lvi.Tag = dctDetails64

                    ' network
                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(4).Name), 4)
                    ' Network rows use position and image index 4; eight rows follow, from
                    ' op.network.lan to op.network.ttl.
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.network.lan"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails13 As New Dictionary(Of String, String)
                    dctDetails13.Add("type.lang", tvOP.Nodes(4).Name)
                    dctDetails13.Add("item.lang", "op.network.lan")
                    dctDetails13.Add("current.lang", "waiting")
                    dctDetails13.Add("optimum.lang", "yes")
                    dctDetails13.Add("reg_values", "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced|NoNetCrawling|1||DWORD")
                    lvi.Tag = dctDetails13

                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(4).Name), 4)
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.network.dns"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails38 As New Dictionary(Of String, String)
                    dctDetails38.Add("type.lang", tvOP.Nodes(4).Name)
                    dctDetails38.Add("item.lang", "op.network.dns")
                    dctDetails38.Add("current.lang", "waiting")
                    dctDetails38.Add("optimum.lang", "yes")
                    ' Five entries under one key. Each entry repeats the full key path and carries
                    ' all five fields; entries do not share a path.
                    dctDetails38.Add("reg_values", "HKEY_LOCAL_MACHINE\System\CurrentControlSet\Services\Dnscache\Parameters|MaxCacheEntryTTLLimit|10800||DWORD*HKEY_LOCAL_MACHINE\System\CurrentControlSet\Services\Dnscache\Parameters|MaxCacheTTL|10800||DWORD*HKEY_LOCAL_MACHINE\System\CurrentControlSet\Services\Dnscache\Parameters|MaxNegativeCacheTTL|0||DWORD*HKEY_LOCAL_MACHINE\System\CurrentControlSet\Services\Dnscache\Parameters|NegativeSOACacheTime|0||DWORD*HKEY_LOCAL_MACHINE\System\CurrentControlSet\Services\Dnscache\Parameters|NetFailureCacheTime|0||DWORD")
                    lvi.Tag = dctDetails38
                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(4).Name), 4)
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.network.card"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails39 As New Dictionary(Of String, String)
                    dctDetails39.Add("type.lang", tvOP.Nodes(4).Name)
                    dctDetails39.Add("item.lang", "op.network.card")
                    dctDetails39.Add("current.lang", "waiting")
                    dctDetails39.Add("optimum.lang", "yes")
                    dctDetails39.Add("reg_values", "HKEY_LOCAL_MACHINE\System\CurrentControlSet\services\Tcpip\Parameters|MaxConnectionsPerServer|0||DWORD")
                    lvi.Tag = dctDetails39
                    lvi.Tag = dctDetails39
                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(4).Name), 4)
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.network.forward"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails31 As New Dictionary(Of String, String)
                    dctDetails31.Add("type.lang", tvOP.Nodes(4).Name)
                    dctDetails31.Add("item.lang", "op.network.forward")
                    dctDetails31.Add("current.lang", "waiting")
                    dctDetails31.Add("optimum.lang", "yes")
                    dctDetails31.Add("reg_values", "HKEY_LOCAL_MACHINE\System\CurrentControlSet\services\Tcpip\Parameters|TcpMaxDupAcks|2||DWORD*HKEY_LOCAL_MACHINE\System\CurrentControlSet\services\Tcpip\Parameters|SackOpts|1||DWORD*HKEY_LOCAL_MACHINE\System\CurrentControlSet\services\Tcpip\Parameters|Tcp1323Opts|1||DWORD")
                    lvi.Tag = dctDetails31
                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(4).Name), 4)
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.network.set"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails32 As New Dictionary(Of String, String)
                    dctDetails32.Add("type.lang", tvOP.Nodes(4).Name)
                    dctDetails32.Add("item.lang", "op.network.set")
                    dctDetails32.Add("current.lang", "waiting")
                    dctDetails32.Add("optimum.lang", "yes")
                    dctDetails32.Add("reg_values", "HKEY_LOCAL_MACHINE\System\CurrentControlSet\services\LanmanWorkstation\Parameters|MaxCmds|30||DWORD*HKEY_LOCAL_MACHINE\System\CurrentControlSet\services\LanmanWorkstation\Parameters|MaxThreads|30||DWORD*HKEY_LOCAL_MACHINE\System\CurrentControlSet\services\LanmanWorkstation\Parameters|MaxCollectionCount|32||DWORD")
                    lvi.Tag = dctDetails32
                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(4).Name), 4)
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.network.name"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails33 As New Dictionary(Of String, String)
                    dctDetails33.Add("type.lang", tvOP.Nodes(4).Name)
                    dctDetails33.Add("item.lang", "op.network.name")
                    dctDetails33.Add("current.lang", "waiting")
                    dctDetails33.Add("optimum.lang", "yes")
                    dctDetails33.Add("reg_values", "HKEY_LOCAL_MACHINE\System\CurrentControlSet\services\Tcpip\Parameters|NameSrvQueryTimeout|3000||DWORD")
                    lvi.Tag = dctDetails33
                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(4).Name), 4)
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.network.tcp"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails34 As New Dictionary(Of String, String)
                    dctDetails34.Add("type.lang", tvOP.Nodes(4).Name)
                    dctDetails34.Add("item.lang", "op.network.tcp")
                    dctDetails34.Add("current.lang", "waiting")
                    dctDetails34.Add("optimum.lang", "yes")
                    dctDetails34.Add("reg_values", "HKEY_LOCAL_MACHINE\System\CurrentControlSet\Services\Tcpip\Parameters|EnablePMTUBHDetect|1||DWORD*HKEY_LOCAL_MACHINE\System\CurrentControlSet\Services\Tcpip\Parameters|EnablePMTUDiscovery|1||DWORD")
                    lvi.Tag = dctDetails34
                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(4).Name), 4)
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.network.ttl"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails35 As New Dictionary(Of String, String)
                    dctDetails35.Add("type.lang", tvOP.Nodes(4).Name)
                    dctDetails35.Add("item.lang", "op.network.ttl")
                    dctDetails35.Add("current.lang", "waiting")
                    dctDetails35.Add("optimum.lang", "yes")
                    dctDetails35.Add("reg_values", "HKEY_LOCAL_MACHINE\System\CurrentControlSet\Services\Tcpip\Parameters|DefaultTTL|64||DWORD")
                    lvi.Tag = dctDetails35

                    ' SSD
                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(5).Name), 5)
                    ' SSD rows use position and image index 5; four rows follow, from
                    ' op.ssd.defrag to op.ssd.del.
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.ssd.defrag"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails59 As New Dictionary(Of String, String)
                    dctDetails59.Add("type.lang", tvOP.Nodes(5).Name)
                    dctDetails59.Add("item.lang", "op.ssd.defrag")
                    dctDetails59.Add("current.lang", "waiting")
                    dctDetails59.Add("optimum.lang", "yes")
                    ' Carries the same reg_values string as the op.start_shut.sector row, so one
                    ' registry value appears under two categories through two rows and two
                    ' dictionaries.
                    dctDetails59.Add("reg_values", "HKEY_LOCAL_MACHINE\Software\Microsoft\Dfrg\BootOptimizeFunction|Enable|N||SZ")
                    lvi.Tag = dctDetails59
                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(5).Name), 5)
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.ssd.idle"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails68 As New Dictionary(Of String, String)
                    dctDetails68.Add("type.lang", tvOP.Nodes(5).Name)
                    dctDetails68.Add("item.lang", "op.ssd.idle")
                    dctDetails68.Add("current.lang", "waiting")
                    dctDetails68.Add("optimum.lang", "yes")
                    dctDetails68.Add("reg_values", "HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\OptimalLayout|EnableAutoLayout|0||DWORD")
                    lvi.Tag = dctDetails68
                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(5).Name), 5)
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.ssd.prefetch"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails69 As New Dictionary(Of String, String)
                    dctDetails69.Add("type.lang", tvOP.Nodes(5).Name)
                    dctDetails69.Add("item.lang", "op.ssd.prefetch")
                    dctDetails69.Add("current.lang", "waiting")
                    dctDetails69.Add("optimum.lang", "yes")
                    dctDetails69.Add("reg_values", "HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\Session Manager\Memory Management\PrefetchParameters|EnablePrefetcher|0|3|DWORD")
                    lvi.Tag = dctDetails69
                    lvi = tlvOP.Items.Add(Nosa(tvOP.Nodes(5).Name), 5)
                    lvi.UseItemStyleForSubItems = False
                    lvi.SubItems.Add(Nosa("op.ssd.del"))
                    lvi.SubItems.Add(Nosa("waiting"))
                    lvi.SubItems.Add(Nosa("yes"))
                    Dim dctDetails72 As New Dictionary(Of String, String)
                    dctDetails72.Add("type.lang", tvOP.Nodes(5).Name)
                    dctDetails72.Add("item.lang", "op.ssd.del")
                    dctDetails72.Add("current.lang", "waiting")
                    dctDetails72.Add("optimum.lang", "yes")
                    dctDetails72.Add("reg_values", "HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\FileSystem|DisableDeleteNotification|0|0|DWORD")
                    lvi.Tag = dctDetails72

                    ' Check all nodes
                    For Each drNode As TreeNode In tvOP.Nodes
                        ' All six category nodes start checked on the first build.
                        drNode.Checked = True
                    Next

                    ' Selecting the first category gives the tree a current node on first display.
                    tvOP.SelectedNode = (tvOP.Nodes(0))
                End If

                ' Runs on every OP visit, so keyboard focus lands in the category tree.
                tvOP.Select()
            ElseIf .Name = "bCL" Then
#Region "Firefox"
                ' Get Firefox path
                Dim dInfo As New IO.DirectoryInfo(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Mozilla\Firefox\Profiles")
                ' Takes the first profile folder returned by GetDirectories that contains
                ' places.sqlite. The order comes from the file system. If no folder matches,
                ' mfDataPath keeps whatever value it already had.
                Dim dirInfos() As IO.DirectoryInfo = dInfo.GetDirectories
                For Each dir As IO.DirectoryInfo In dirInfos
                    If FileIO.FileSystem.FileExists(dir.FullName & "\places.sqlite") Then
                        mfDataPath = dir.FullName
                        Exit For
                    End If
                Next
#End Region
#Region "Microsoft Edge"
                ' Looks under LOCALAPPDATA\Packages. A missing folder yields an empty array, so
                ' the loop below does nothing and meOldDataPath keeps its previous value.
                dInfo = New IO.DirectoryInfo(Environment.GetEnvironmentVariable("LOCALAPPDATA") & "\Packages")
                If dInfo.Exists Then dirInfos = dInfo.GetDirectories Else dirInfos = New IO.DirectoryInfo() {}
                For Each dir As IO.DirectoryInfo In dirInfos
                    ' Both sides are lower-cased so the Like match ignores case. Any package
                    ' folder whose name starts with the given prefix and an underscore matches,
                    ' and the first one returned is used.
                    If dir.Name.ToLower Like "Microsoft.MicrosoftEdge_*".ToLower Then
                        meOldDataPath = dir.FullName
                        Exit For
                    End If
                Next
#End Region

                ' Switches the shared menu item to scan mode, the counterpart of the analyse
                ' assignment in the OP branch.
                tsmiCLOPScan.Text = Nosa("scan")
                tsmiCLOPScan.AccessibleDescription = "scan"

                ' Registry
                With tvCLReg.Nodes
                    ' CAT
                    If .Count < 1 Then
                        ' Twenty-six flat registry categories, each with its untranslated key as
                        ' Name and the translated text as Text.
                        .Add("reg.ri", Nosa("reg.ri"))
                        .Add("reg.as", Nosa("reg.as"))
                        .Add("reg.aci", Nosa("reg.aci"))
                        .Add("reg.api", Nosa("reg.api"))
                        .Add("reg.asi", Nosa("reg.asi"))
                        .Add("reg.arpci", Nosa("reg.arpci"))
                        .Add("reg.ddi", Nosa("reg.ddi"))
                        .Add("reg.fai", Nosa("reg.fai"))
                        .Add("reg.fi", Nosa("reg.fi"))
                        .Add("reg.hfi", Nosa("reg.hfi"))
                        .Add("reg.icmi", Nosa("reg.icmi"))
                        .Add("reg.ifs", Nosa("reg.ifs"))
                        .Add("reg.msd", Nosa("reg.msd"))
                        .Add("reg.mhi", Nosa("reg.mhi"))
                        .Add("reg.mci", Nosa("reg.mci"))
                        .Add("reg.os", Nosa("reg.os"))
                        .Add("reg.ris", Nosa("reg.ris"))
                        .Add("reg.rsi", Nosa("reg.rsi"))
                        .Add("reg.sai", Nosa("reg.sai"))
                        .Add("reg.smoi", Nosa("reg.smoi"))
                        .Add("reg.tli", Nosa("reg.tli"))
                        .Add("reg.ui", Nosa("reg.ui"))
                        .Add("reg.ufe", Nosa("reg.ufe"))
                        .Add("reg.vdi", Nosa("reg.vdi"))
                        .Add("reg.wsi", Nosa("reg.wsi"))
                        .Add("reg.sei", Nosa("reg.sei"))

                        ' Check all nodes
                        For Each drNode As TreeNode In tvCLReg.Nodes
                            ' Every registry category starts checked on the first build.
                            drNode.Checked = True
                        Next
                        tvCLReg.SelectedNode = .Item(0)
                    End If
                End With

                ' System
                With tvCLSys.Nodes
                    ' CAT & ITEMS
                    If .Count < 1 Then
                        ' Nineteen flat nodes. Their order matters, because the checking loop
                        ' below works by position rather than by key.
                        .Add("sys.stf", Nosa("sys.stf"))
                        .Add("sys.utf", Nosa("sys.utf"))
                        .Add("sys.wlf", Nosa("sys.wlf"))
                        .Add("sys.is", Nosa("sys.is"))
                        .Add("sys.rb", Nosa("sys.rb"))
                        .Add("sys.mdf", Nosa("sys.mdf"))
                        .Add("sys.wer", Nosa("sys.wer"))
                        .Add("sys.df", Nosa("sys.df"))
                        .Add("sys.wel", Nosa("sys.wel"))
                        .Add("sys.cff", Nosa("sys.cff"))
                        .Add("sys.tcf", Nosa("sys.tcf"))
                        .Add("sys.icf", Nosa("sys.icf"))
                        .Add("sys.dc", Nosa("sys.dc")) ' CAT
                        .Add("sys.c", Nosa("sys.c"))
                        .Add("sys.wu", Nosa("sys.wu"))
                        .Add("sys.opd", Nosa("sys.opd"))
                        .Add("sys.moc", Nosa("sys.moc"))
                        .Add("sys.tnc", Nosa("sys.tnc"))
                        .Add("sys.wslc", Nosa("sys.wslc"))

                        ' Check all nodes except the last five
                        For i As Integer = 0 To .Count - 6
                            ' With 19 nodes the loop runs from 0 to 13, checking 14 nodes and
                            ' leaving sys.wu, sys.opd, sys.moc, sys.tnc and sys.wslc unchecked. A
                            ' node appended at the end joins the unchecked five, and the earliest
                            ' of the current five becomes checked.
                            .Item(i).Checked = True
                        Next

                        ' The first system node becomes the current one.
                        tvCLSys.SelectedNode = .Item(0)
                    End If
                End With

                ' Private Browsing
                If ttvCLPrv.Nodes.Count < 1 Then

                    ' Windows Media Active X
                    Dim nCategory As TreeNode = ttvCLPrv.Nodes.Add("prv.wma", Nosa("prv.wma"), 0, 0)

                    ' The prv.wma category gets 17 children, all at image index 4, the shared
                    ' child image. The four categories use 0 to 3.
                    nCategory.Nodes.Add("prv.wma.rd", Nosa("prv.wma.rd"), 4, 4)
                    nCategory.Nodes.Add("prv.wma.rhsm", Nosa("prv.wma.rhsm"), 4, 4)
                    nCategory.Nodes.Add("prv.wma.sh", Nosa("prv.wma.sh"), 4, 4)
                    nCategory.Nodes.Add("prv.wma.osh", Nosa("prv.wma.osh"), 4, 4)
                    nCategory.Nodes.Add("prv.wma.mc", Nosa("prv.wma.mc"), 4, 4)
                    nCategory.Nodes.Add("prv.wma.suf", Nosa("prv.wma.suf"), 4, 4)
                    nCategory.Nodes.Add("prv.wma.oem", Nosa("prv.wma.oem"), 4, 4)
                    nCategory.Nodes.Add("prv.wma.ge", Nosa("prv.wma.ge"), 4, 4)
                    nCategory.Nodes.Add("prv.wma.mch", Nosa("prv.wma.mch"), 4, 4)
                    nCategory.Nodes.Add("prv.wma.o", Nosa("prv.wma.o"), 4, 4)
                    nCategory.Nodes.Add("prv.wma.wd", Nosa("prv.wma.wd"), 4, 4)
                    nCategory.Nodes.Add("prv.wma.n", Nosa("prv.wma.n"), 4, 4)
                    nCategory.Nodes.Add("prv.wma.p", Nosa("prv.wma.p"), 4, 4)
                    nCategory.Nodes.Add("prv.wma.wp", Nosa("prv.wma.wp"), 4, 4)
                    nCategory.Nodes.Add("prv.wma.re", Nosa("prv.wma.re"), 4, 4)
                    nCategory.Nodes.Add("prv.wma.rdt", Nosa("prv.wma.rdt"), 4, 4)
                    nCategory.Nodes.Add("prv.wma.m", Nosa("prv.wma.m"), 4, 4)
                    ' Only the category node's Checked is set here; its children are left as
                    ' added.
                    nCategory.Checked = True

                    ' Google Chrome
                    nCategory = ttvCLPrv.Nodes.Add("prv.gc", Nosa("prv.gc"), 1, 1)

                    ' Name carries the category prefix (prv.gc) so it stays unique in the tree,
                    ' while Text and Tag use the shared prv key. The three browser categories
                    ' therefore show identical labels and expose a common item key through Tag.
                    nCategory.Nodes.Add("prv.gc.bh", Nosa("prv.bh"), 4, 4).Tag = "prv.bh"
                    nCategory.Nodes.Add("prv.gc.dh", Nosa("prv.dh"), 4, 4).Tag = "prv.dh"
                    nCategory.Nodes.Add("prv.gc.c", Nosa("prv.c"), 4, 4).Tag = "prv.c"
                    nCategory.Nodes.Add("prv.gc.cdf", Nosa("prv.cdf"), 4, 4).Tag = "prv.cdf"
                    nCategory.Nodes.Add("prv.gc.sp", Nosa("prv.sp"), 4, 4).Tag = "prv.sp"
                    nCategory.Nodes.Add("prv.gc.afd", Nosa("prv.afd"), 4, 4).Tag = "prv.afd"
                    nCategory.Nodes.Add("prv.gc.s", Nosa("prv.s"), 4, 4).Tag = "prv.s"
                    nCategory.Nodes.Add("prv.gc.cd", Nosa("prv.cd"), 4, 4).Tag = "prv.cd"

                    ' Check all cache nodes
                    For Each fcDrNode As TreeNode In nCategory.Nodes
                        ' Only the first four children (bh, dh, c, cdf) are checked; sp, afd, s
                        ' and cd start unchecked. Names must match exactly, so a renamed node
                        ' would stay unchecked.
                        If General.InStrings(fcDrNode.Name, {"prv.gc.bh", "prv.gc.dh", "prv.gc.c", "prv.gc.cdf"}) Then
                            fcDrNode.Checked = True
                        End If
                    Next

                    ' Microsoft Edge
                    nCategory = ttvCLPrv.Nodes.Add("prv.me", Nosa("prv.me"), 2, 2)

                    ' The prv.me children mirror the prv.gc set with their own prefix and the same
                    ' Tag keys.
                    nCategory.Nodes.Add("prv.me.bh", Nosa("prv.bh"), 4, 4).Tag = "prv.bh"
                    nCategory.Nodes.Add("prv.me.dh", Nosa("prv.dh"), 4, 4).Tag = "prv.dh"
                    nCategory.Nodes.Add("prv.me.c", Nosa("prv.c"), 4, 4).Tag = "prv.c"
                    nCategory.Nodes.Add("prv.me.cdf", Nosa("prv.cdf"), 4, 4).Tag = "prv.cdf"
                    nCategory.Nodes.Add("prv.me.sp", Nosa("prv.sp"), 4, 4).Tag = "prv.sp"
                    nCategory.Nodes.Add("prv.me.afd", Nosa("prv.afd"), 4, 4).Tag = "prv.afd"
                    nCategory.Nodes.Add("prv.me.s", Nosa("prv.s"), 4, 4).Tag = "prv.s"
                    nCategory.Nodes.Add("prv.me.cd", Nosa("prv.cd"), 4, 4).Tag = "prv.cd"

                    ' Check all cache nodes
                    For Each fcDrNode As TreeNode In nCategory.Nodes
                        ' Same default as the prv.gc category: the four listed children checked,
                        ' the other four not.
                        If General.InStrings(fcDrNode.Name, {"prv.me.bh", "prv.me.dh", "prv.me.c", "prv.me.cdf"}) Then
                            fcDrNode.Checked = True
                        End If
                    Next

                    ' Mozilla Firefox
                    nCategory = ttvCLPrv.Nodes.Add("prv.mf", Nosa("prv.mf"), 3, 3)

                    ' The prv.mf children follow the same layout with the prv.mf prefix.
                    nCategory.Nodes.Add("prv.mf.bh", Nosa("prv.bh"), 4, 4).Tag = "prv.bh"
                    nCategory.Nodes.Add("prv.mf.dh", Nosa("prv.dh"), 4, 4).Tag = "prv.dh"
                    nCategory.Nodes.Add("prv.mf.c", Nosa("prv.c"), 4, 4).Tag = "prv.c"
                    nCategory.Nodes.Add("prv.mf.cdf", Nosa("prv.cdf"), 4, 4).Tag = "prv.cdf"
                    nCategory.Nodes.Add("prv.mf.sp", Nosa("prv.sp"), 4, 4).Tag = "prv.sp"
                    nCategory.Nodes.Add("prv.mf.afd", Nosa("prv.afd"), 4, 4).Tag = "prv.afd"
                    nCategory.Nodes.Add("prv.mf.s", Nosa("prv.s"), 4, 4).Tag = "prv.s"
                    nCategory.Nodes.Add("prv.mf.cd", Nosa("prv.cd"), 4, 4).Tag = "prv.cd"

                    ' Check all cache nodes
                    For Each fcDrNode As TreeNode In nCategory.Nodes
                        ' Same four-checked default for the prv.mf category.
                        If General.InStrings(fcDrNode.Name, {"prv.mf.bh", "prv.mf.dh", "prv.mf.c", "prv.mf.cdf"}) Then
                            fcDrNode.Checked = True
                        End If
                    Next

                    ' Finish
                    ttvCLPrv.SelectedNode = ttvCLPrv.Nodes(0)

                    ' Expanding every category can scroll the view, so TopNode is reset afterwards
                    ' to bring the first category back to the top.
                    ttvCLPrv.ExpandAll()

                    ttvCLPrv.TopNode = ttvCLPrv.Nodes(0)
                End If

                ' Focus goes to the registry tree on every CL visit, after all three trees exist.
                tvCLReg.Select()
            ElseIf .Name = "bBO" Then
                ' Initialize treeview only at first loading
                If tvBO.Nodes.Count < 1 Then

                    ' Add Special Folders
                    ' Desktop
                    Dim nFav As New TreeNode(Nosa("desktop"), 6, 6)
                    ' Name holds the full folder path while Text shows the translated label. Image
                    ' indexes 6 to 11 mark the six special folders apart from the drive images 0,
                    ' 3, 4 and 5.
                    nFav.Name = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)

                    tvBO.Nodes.Add(nFav)

                    ' My Documents
                    nFav = New TreeNode(Nosa("documents"), 7, 7)
                    nFav.Name = Environment.GetFolderPath(Environment.SpecialFolder.Personal)

                    tvBO.Nodes.Add(nFav)

                    nFav = New TreeNode(Nosa("downloads"), 8, 8)
                    ' Downloads comes from the TFile helper because Environment.SpecialFolder has
                    ' no Downloads member. Videos uses the same helper further down.
                    nFav.Name = TFile.GetSpecialFolder(TFile.SpecialFolder.Downloads)

                    tvBO.Nodes.Add(nFav)

                    ' My Music
                    nFav = New TreeNode(Nosa("music"), 9, 9)
                    nFav.Name = Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)

                    tvBO.Nodes.Add(nFav)

                    ' Pictures
                    nFav = New TreeNode(Nosa("pictures"), 10, 10)
                    nFav.Name = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)

                    tvBO.Nodes.Add(nFav)

                    ' videos
                    nFav = New TreeNode(Nosa("videos"), 11, 11)
                    nFav.Name = TFile.GetSpecialFolder(TFile.SpecialFolder.Videos)

                    tvBO.Nodes.Add(nFav)

                    ' Add Drive(s)
                    Dim dName As String
                    ' Drives that are not ready are skipped. This also avoids reading VolumeLabel
                    ' on an empty removable or CD drive, where that property throws.
                    For Each Drive As DriveInfo In drives
                        If Drive.IsReady Then
                            ' Add Drive Item
                            dName = Drive.VolumeLabel & " (" & Drive.Name.Replace(":\", ":") & ")"

                            ' Label example: volume Data on D:\ gives Data (D:). The image is
                            ' chosen in order CD (3), network (4), system drive (5), other (0), so
                            ' a CD or network drive never gets the system image.
                            If Drive.DriveType = DriveType.CDRom Then
                                nFav = New TreeNode(dName, 3, 3)
                            ElseIf Drive.DriveType = DriveType.Network Then
                                ' Network drives are labelled with the share name from the Windows
                                ' Script Host FileSystemObject instead of the volume label,
                                ' followed by the drive letter in parentheses.
                                dName = New IWshRuntimeLibrary.FileSystemObject().GetDrive(Drive.Name).ShareName & " (" & Drive.Name.Replace(":\", ":") & ")"

                                nFav = New TreeNode(dName, 4, 4)
                            ElseIf Drive.Name.ToLower.Contains(Environment.GetEnvironmentVariable("SystemDrive").ToLower) Then
                                ' SystemDrive has the form C:, so a lowered root such as c:\
                                ' contains it. Lowering both sides makes the test ignore case.
                                nFav = New TreeNode(dName, 5, 5)
                            Else
                                nFav = New TreeNode(dName, 0, 0)
                            End If
                            ' Name holds the lowered drive root, for example d:\, in the same slot
                            ' where the special-folder nodes hold a full path.
                            nFav.Name = Drive.Name.ToLower

                            tvBO.Nodes.Add(nFav)
                        End If
                    Next

                    ' Focus is given only on the first load, inside the guard.
                    tvBO.Select()
                End If
            ElseIf .Name = "bFS" Then
                If tvFS.Nodes.Count < 1 Then
                    ' WaitPrompt and AfterPrompt bracket the drive scan using lProgress. Both sit
                    ' inside the guard, so the prompt appears only when the tree is first built.
                    WaitPrompt(Nosa("computing"), Me, lProgress)

                    ' The sorter is attached before any node is added, so the drive nodes are
                    ' ordered by it from the start.
                    tvFS.TreeViewNodeSorter = New SizeSorter

                    ' Add Drive(s)
                    Dim dName As String
                    For Each Drive As DriveInfo In drives
                        If Drive.IsReady Then
                            ' CD and network drives are included only when the fs_cd and fs_net
                            ' settings are on. Continue For moves to the next drive without adding
                            ' a node.
                            If Drive.DriveType = DriveType.CDRom AndAlso Not My.Settings.fs_cd Then
                                Continue For
                            End If
                            If Drive.DriveType = DriveType.Network AndAlso Not My.Settings.fs_net Then
                                Continue For
                            End If

                            ' Add Drive Item
                            dName = Drive.VolumeLabel & " (" & Drive.Name.Replace(":\", ":") & ") " & My.Settings.fs_separator & " " & Nosa("total_size") & IntelligentSize(Drive.TotalSize) & Nosa("free_space") & IntelligentSize(Drive.TotalFreeSpace)

                            ' Label example: volume Data on D:\ becomes Data (D:), then the
                            ' fs_separator setting, then the translated total-size text with
                            ' IntelligentSize of the total and the free-space text with
                            ' IntelligentSize of the free bytes.
                            Dim nFav As TreeNode
                            If Drive.DriveType = DriveType.CDRom Then
                                nFav = New TreeNode(dName, 3, 3)
                            ElseIf Drive.DriveType = DriveType.Network Then
                                ' Network drives rebuild the label from the share name and keep
                                ' the same size suffix.
                                dName = New IWshRuntimeLibrary.FileSystemObject().GetDrive(Drive.Name).ShareName & " (" & Drive.Name.Replace(":\", ":") & ")" & My.Settings.fs_separator & " " & Nosa("total_size") & IntelligentSize(Drive.TotalSize) & Nosa("free_space") & IntelligentSize(Drive.TotalFreeSpace)

                                nFav = New TreeNode(dName, 4, 4)
                            ElseIf Drive.Name.ToLower.Contains(Environment.GetEnvironmentVariable("SystemDrive").ToLower) Then
                                nFav = New TreeNode(dName, 5, 5)
                            Else
                                nFav = New TreeNode(dName, 0, 0)
                            End If
                            nFav.Name = Drive.Name.ToLower
                            ' Tag carries the used bytes as a Long. A drive of 500 GB with 200 GB
                            ' free stores the byte count of 300 GB.
                            nFav.Tag = Drive.TotalSize - Drive.TotalFreeSpace
                            tvFS.Nodes.Add(nFav)
                        End If
                    Next

                    ' Selects whichever node sits last in the collection after sorting. This needs
                    ' at least one drive node, because an empty collection has no index -1.
                    tvFS.SelectedNode = tvFS.Nodes(tvFS.Nodes.Count - 1)

                    ' The checked-size total is recomputed once the drive nodes exist.
                    FSUpdateCheckedSum()

                    AfterPrompt(Me, lProgress)
                End If
            ElseIf .Name = "bSR" Then
                If cbSRSettings.Items.Count < 1 Then
                    ' Each child of the SR_DATA root in xdSR adds its name attribute as one combo
                    ' entry, in document order. Every child must carry that attribute, because
                    ' Attributes("name") returns Nothing when it is absent.
                    For Each drSRSetting As XmlNode In xdSR.Item("SR_DATA").ChildNodes
                        cbSRSettings.Items.Add(drSRSetting.Attributes("name").Value)
                    Next

                    ' Moving from no selection to index 0 raises SelectedIndexChanged for the
                    ' first entry. An empty SR_DATA leaves the combo with no selection.
                    If cbSRSettings.Items.Count > 0 Then
                        cbSRSettings.SelectedIndex = 0
                    End If
                End If
            End If
        End With

    End Sub
#End Region

End Class
