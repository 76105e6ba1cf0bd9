' Switches the main MDI window between its module windows when one of the eleven module buttons is
' clicked, and fills each module's controls the first time that module opens. The shared handler
' highlights the clicked button and maps its name to a child form, a description and a one-letter
' code saved in My.Settings.last_module. It then shrinks every other MDI child to zero size, and
' shows, places and sizes the chosen child using the width held in that child's Tag. After the
' layout is re-run, a branch per button fills that module's trees, lists or combo box only while
' they are still empty, so later clicks reuse what the first click built. A wait prompt shown at
' the start is closed at the end, and when startPath does not end in "Debug", runtime errors
' inside the handler are skipped instead of raised.
Imports System.IO
Imports BRIROVO.Utility

Partial Public Class P_Frame
    Inherits Form

    ''' <summary>
    ''' One handler serves all eleven module buttons; everything after the first Select Case keys
    ''' off sender's Name, so a new button needs an entry in the Handles list, a Case in each Select
    ''' Case and, if its module needs first-time filling, its own branch below.
    ''' </summary>
    Sub ModuleButtons_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bOP.Click, bCL.Click, bOPT.Click, bSR.Click, bBO.Click, bAM.Click, bRA.Click, bFS.Click, bD2F.Click, bKL.Click, bTO.Click

        ' The Like pattern matches only when startPath ends with the text "Debug". In every other
        ' case, On Error Resume Next makes any failing statement in this handler fall through to
        ' the next one, so a missing folder or an unreadable drive leaves a partial result instead
        ' of an exception.
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If

        ' The prompt goes up before any slow work, because the bFS branch computes folder sizes
        ' synchronously and the first bOP and bCL clicks build long lists on the UI thread.
        WaitPrompt(Nosa("load_res") & "...", Me, lProgress)

        ' Clears the highlight from every button in the module panel, so only the clicked one is
        ' coloured afterwards; controls that are not buttons are left alone.
        For Each loo As Control In pModule.Controls
            If TypeOf loo Is Button Then
                ' Assigning Nothing to a Color gives Color.Empty, which makes the button fall back
                ' to its parent's background rather than a fixed colour.
                DirectCast(loo, Button).BackColor = Nothing
            End If
        Next

        Dim newWin As Form
        ' The sender is taken as a Button without an explicit cast; this holds because every event
        ' in the Handles list comes from a button.
        Dim selButt As Button = sender
        ' The highlight colour comes from the theme lookup under the "banner" key, so it follows
        ' whatever theme is loaded.
        selButt.BackColor = theme("banner")
        '----------------------------------------------- RECOGNIZE WINDOW OF SELECTED BUTTON
        Select Case selButt.Name
            ' Each Case sets three things together: the child form to show, the description text
            ' for lInfo, and the letter stored in last_module. The letters do not all follow the
            ' button name, for example bKL stores "U" and bSR stores "Y", so any code reading
            ' last_module must use these exact letters.
            Case "bKL"
                newWin = KLW
                lInfo.Text = Nosa("kl_desc")
                My.Settings.last_module = "U"
            ' Every button listed in the Handles clause has a Case here, so newWin is always
            ' assigned before it is used below; a button added without a Case would leave newWin
            ' as Nothing.
            Case "bCL"
                newWin = CLW
                lInfo.Text = Nosa("cl_desc")
                My.Settings.last_module = "C"
            Case "bOP"
                newWin = OPW
                lInfo.Text = Nosa("op_desc")
                My.Settings.last_module = "O"
            Case "bD2F"
                newWin = D2FW
                lInfo.Text = Nosa("d2f_desc")
                My.Settings.last_module = "D"
            Case "bFS"
                newWin = FSW
                lInfo.Text = Nosa("fs_desc")
                My.Settings.last_module = "S"
            Case "bRA"
                newWin = RAW
                lInfo.Text = Nosa("ra_desc")
                My.Settings.last_module = "R"
            Case "bAM"
                newWin = AMW
                lInfo.Text = Nosa("am_desc")
                My.Settings.last_module = "A"
            Case "bBO"
                newWin = BOW
                lInfo.Text = Nosa("bo_desc")
                My.Settings.last_module = "B"
            Case "bSR"
                newWin = SRW
                lInfo.Text = Nosa("sr_desc")
                My.Settings.last_module = "Y"
            Case "bTO"
                newWin = TOW
                lInfo.Text = Nosa("to_desc")
                My.Settings.last_module = "T"
            ' The options button sets no last_module letter, so opening options keeps whatever
            ' module was stored before it.
            Case "bOPT"
                newWin = OPTW
                lInfo.Text = Nosa("opt_desc")
        End Select
        '------------------------------------------------- FOR EVERY OPEN FORM
        For Each loo As Form In MdiChildren
            ' Windows are matched by Name, not by reference. Every MDI child except the chosen one
            ' is kept open but renamed "NC" and shrunk to zero size, so it keeps its filled lists.
            ' The Count checks in the branches below rely on that to skip rebuilding.
            If Not loo.Name = newWin.Name Then
                loo.Text = "NC"
                loo.Size = New Size(0, 0)
            End If
        Next
        ' Parenting happens on every click, because the chosen form may be opening for the first
        ' time; its caption becomes "C", the marker opposite to "NC" above.
        newWin.MdiParent = Me
        newWin.Text = "C"
        ' Show is called only while the form is hidden, so an already open child is moved and
        ' raised but not shown twice.
        If Not newWin.Visible Then newWin.Show()
        ' The child is placed at the shared workAreaLoc point, the same spot for every module.
        newWin.Location = workAreaLoc
        newWin.BringToFront()
        ' RESIZE ACCORDING TO THE WIN TAG
        Select Case selButt.Name
            ' For these modules the main window only grows: if it is narrower than the width
            ' stored in the child's Tag it widens, otherwise it is left as is. With Width 700 and
            ' Tag "900" it becomes 900; with Width 1000 it stays 1000. CInt converts the Tag,
            ' which must hold a number.
            Case "bOP", "bRA", "bFS", "bBO", "bCL"
                If Me.Width < CInt(newWin.Tag) Then Me.Width = CInt(newWin.Tag)
            ' These modules force an exact width from the Tag and reset the height to the form's
            ' minimum, so a window enlarged for another module snaps back.
            Case "bD2F", "bOPT", "bSR"
                If Me.Width <> CInt(newWin.Tag) Then Me.Width = CInt(newWin.Tag)
                If Me.Height <> MinimumSize.Height Then Me.Height = MinimumSize.Height
            ' The bKL module sets an exact width from the Tag but keeps the current height. With
            ' Width 1000 and Tag "900" it shrinks to 900, unlike the grow-only group above.
            Case "bKL"
                If Me.Width <> CInt(newWin.Tag) Then Me.Width = CInt(newWin.Tag)
            ' The bTO module ignores its Tag and returns the window to its minimum size in both
            ' directions. bAM has no Case here, so opening it keeps the current size.
            Case "bTO"
                If Me.Width <> MinimumSize.Width Then Me.Width = MinimumSize.Width
                If Me.Height <> MinimumSize.Height Then Me.Height = MinimumSize.Height
        End Select
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        Me_Resize(Me, New System.EventArgs)
        ' Raising the bottom panel after the child is brought forward keeps the panel on top of
        ' the newly shown window.
        pBottom.BringToFront()

        ' Drives are listed once per click, whatever the module; only the bBO and bFS branches
        ' read the list.
        Dim drvs() As DriveInfo = DriveInfo.GetDrives()
        '###########################################################

        If selButt.Name = "bOPT" Then
            ' Opening options simulates a click on OPTW's bP button, passing that button as the
            ' sender, so the same sub-page shows each time the module opens.
            OPTW.OPTButtons_Click(OPTW.bP, New EventArgs)

        ElseIf selButt.Name = "bOP" Then

            ' The optimisation list is built only while its category tree is empty, so it is
            ' created on the first bOP click only. The six category nodes are added first because
            ' every list row reads its category name and image index from these nodes by position,
            ' 0 to 5.
            If OPW.tv.Nodes.Count < 1 Then
                OPW.tv.Nodes.Add("op.start_shut", Nosa("op.start_shut"), 0, 0)
                OPW.tv.Nodes.Add("op.stability", Nosa("op.stability"), 1, 1)
                OPW.tv.Nodes.Add("op.system", Nosa("op.system"), 2, 2)
                OPW.tv.Nodes.Add("op.ui", Nosa("op.ui"), 3, 3)
                OPW.tv.Nodes.Add("op.network", Nosa("op.network"), 4, 4)
                OPW.tv.Nodes.Add("op.ssd", Nosa("op.ssd"), 5, 5)

                ' nLi and nLiData are reused for every row below: each block creates a new item
                ' and a new dictionary and then assigns the dictionary to that item's Tag.
                Dim nLi As ListViewItem
                Dim nLiData As Dictionary(Of String, String)

                ' Every row follows the same layout: the first column holds the category text with
                ' the category's image index, followed by three subitems for the item label, the
                ' "waiting" label and the "yes" label.
                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(0).Name), 0)
                ' With item styling turned off, each subitem can later have its own colours and
                ' font instead of copying the row's style.
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.start_shut.hung"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                ' The Tag dictionary keeps the raw text keys next to the displayed text: type.lang
                ' is the category node's Name, item.lang the item key, current.lang and
                ' optimum.lang the keys shown in the last two columns, so the labels can be
                ' fetched again by key.
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(0).Name)
                nLiData.Add("item.lang", "op.start_shut.hung")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' reg_values joins records with "*", and each record has five "|" fields: key
                ' path, value name, a value, a fourth field that is empty in some records, and the
                ' type, SZ or DWORD. This one holds two records, for WaitToKillAppTimeout and
                ' HungAppTimeout, each with value 4000, an empty fourth field and type SZ.
                nLiData.Add("reg_values", "HKEY_CURRENT_USER\Control Panel\Desktop|WaitToKillAppTimeout|4000||SZ*HKEY_CURRENT_USER\Control Panel\Desktop|HungAppTimeout|4000||SZ")
                nLi.Tag = nLiData

                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(0).Name), 0)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.start_shut.sector"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(0).Name)
                nLiData.Add("item.lang", "op.start_shut.sector")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' This entry holds a single string-typed record whose value field is the letter N
                ' and whose fourth field is empty; the same record appears again in the SSD
                ' category.
                nLiData.Add("reg_values", "HKEY_LOCAL_MACHINE\Software\Microsoft\Dfrg\BootOptimizeFunction|Enable|N||SZ")
                nLi.Tag = nLiData

                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(0).Name), 0)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.start_shut.page"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(0).Name)
                nLiData.Add("item.lang", "op.start_shut.page")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' The first start/shutdown entry to fill both value fields:
                ' ClearPageFileAtShutdown carries 0 and 0, typed DWORD.
                nLiData.Add("reg_values", "HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\Session Manager\Memory Management|ClearPageFileAtShutdown|0|0|DWORD")
                nLi.Tag = nLiData

                ' Rows for the second category use Nodes(1) for both the displayed name and the
                ' image index 1, following the same index pairing as the first three rows.
                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(1).Name), 1)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.stability.bsod"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(1).Name)
                nLiData.Add("item.lang", "op.stability.bsod")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' The fourth field can differ from the third: here AutoReboot holds 0 and then 1.
                nLiData.Add("reg_values", "HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\CrashControl|AutoReboot|0|1|DWORD")
                nLi.Tag = nLiData

                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(1).Name), 1)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.stability.remote"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(1).Name)
                nLiData.Add("item.lang", "op.stability.remote")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' A record may sit under HKEY_LOCAL_MACHINE or HKEY_CURRENT_USER; the hive is only
                ' the first part of the key path field.
                nLiData.Add("reg_values", "HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\SecurePipeServers\winreg|RemoteRegAccess|0||DWORD")
                nLi.Tag = nLiData

                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(1).Name), 1)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.stability.separate"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(1).Name)
                nLiData.Add("item.lang", "op.stability.separate")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' SeparateProcess under Explorer\Advanced carries 1 and then 0 as a DWORD.
                nLiData.Add("reg_values", "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced|SeparateProcess|1|0|DWORD")
                nLi.Tag = nLiData

                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(1).Name), 1)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.stability.restart"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(1).Name)
                nLiData.Add("item.lang", "op.stability.restart")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' AutoRestartShell holds the same number, 1, in both value fields.
                nLiData.Add("reg_values", "HKEY_LOCAL_MACHINE\Software\Microsoft\Windows NT\CurrentVersion\Winlogon|AutoRestartShell|1|1|DWORD")
                nLi.Tag = nLiData

                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(1).Name), 1)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.stability.processes"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(1).Name)
                nLiData.Add("item.lang", "op.stability.processes")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' DesktopProcess has only the third field set, 1, with the fourth left empty.
                nLiData.Add("reg_values", "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer|DesktopProcess|1||DWORD")
                nLi.Tag = nLiData

                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(1).Name), 1)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.stability.frozen"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(1).Name)
                nLiData.Add("item.lang", "op.stability.frozen")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' AutoEndTasks is stored as a string-typed value, so "1" here is text, not a
                ' number.
                nLiData.Add("reg_values", "HKEY_CURRENT_USER\Control Panel\Desktop|AutoEndTasks|1||SZ")
                nLi.Tag = nLiData

                ' The third category holds seven rows, all using image index 2 and Nodes(2) for
                ' the category.
                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(2).Name), 2)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.system.page"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(2).Name)
                nLiData.Add("item.lang", "op.system.page")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' DisablePagingExecutive shares the Memory Management key with the page-file row
                ' of the first category but names a different value.
                nLiData.Add("reg_values", "HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\Session Manager\Memory Management|DisablePagingExecutive|1|0|DWORD")
                nLi.Tag = nLiData

                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(2).Name), 2)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.system.processor"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(2).Name)
                nLiData.Add("item.lang", "op.system.processor")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' Win32PrioritySeparation carries 38 and 2 in its two value fields, both written
                ' here as decimal text.
                nLiData.Add("reg_values", "HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\PriorityControl|Win32PrioritySeparation|38|2|DWORD")
                nLi.Tag = nLiData

                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(2).Name), 2)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.system.autoplay"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(2).Name)
                nLiData.Add("item.lang", "op.system.autoplay")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' NoDriveTypeAutoRun sits under the Policies\Explorer key of the current user,
                ' with value 221 and an empty fourth field.
                nLiData.Add("reg_values", "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer|NoDriveTypeAutoRun|221||DWORD")
                nLi.Tag = nLiData

                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(2).Name), 2)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.system.io"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(2).Name)
                nLiData.Add("item.lang", "op.system.io")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' Records in one entry do not have to share a hive or key: the first is under
                ' HKEY_CURRENT_USER with an empty fourth field, the second under
                ' HKEY_LOCAL_MACHINE with 5 and 8.
                nLiData.Add("reg_values", "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer|NoLowDiskSpaceChecks|1||DWORD*HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\Session Manager|AutoChkTimeOut|5|8|DWORD")
                nLi.Tag = nLiData

                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(2).Name), 2)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.system.memory"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(2).Name)
                nLiData.Add("item.lang", "op.system.memory")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' The value field can hold a large number; 134217728 is stored as decimal text and
                ' typed DWORD.
                nLiData.Add("reg_values", "HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\Session Manager\Memory Management|IoPageLockLimit|134217728||DWORD")
                nLi.Tag = nLiData

                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(2).Name), 2)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.system.debug"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(2).Name)
                nLiData.Add("item.lang", "op.system.debug")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' Auto under AeDebug is string-typed with the text "0".
                nLiData.Add("reg_values", "HKEY_LOCAL_MACHINE\Software\Microsoft\Windows NT\CurrentVersion\AeDebug|Auto|0||SZ")
                nLi.Tag = nLiData

                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(2).Name), 2)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.system.error"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(2).Name)
                nLiData.Add("item.lang", "op.system.error")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' Two records under the same ErrorReporting key, DoReport and ShowUI, both set to
                ' 0 with empty fourth fields.
                nLiData.Add("reg_values", "HKEY_LOCAL_MACHINE\Software\Microsoft\PCHealth\ErrorReporting|DoReport|0||DWORD*HKEY_LOCAL_MACHINE\Software\Microsoft\PCHealth\ErrorReporting|ShowUI|0||DWORD")
                nLi.Tag = nLiData

                ' The fourth category is the largest, with ten rows that all use image index 3.
                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(3).Name), 3)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.ui.list"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(3).Name)
                nLiData.Add("item.lang", "op.ui.list")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                nLiData.Add("reg_values", "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer|NoSimpleNetIDList|1||DWORD")
                nLi.Tag = nLiData

                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(3).Name), 3)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.ui.taskbar"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(3).Name)
                nLiData.Add("item.lang", "op.ui.taskbar")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' MouseHoverTime is string-typed with 100 and then 400.
                nLiData.Add("reg_values", "HKEY_CURRENT_USER\Control Panel\Mouse|MouseHoverTime|100|400|SZ")
                nLi.Tag = nLiData

                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(3).Name), 3)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.ui.snap"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(3).Name)
                nLiData.Add("item.lang", "op.ui.snap")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' ExtendedUIHoverTime is a DWORD with 0 and an empty fourth field.
                nLiData.Add("reg_values", "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced|ExtendedUIHoverTime|0||DWORD")
                nLi.Tag = nLiData

                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(3).Name), 3)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.ui.menu"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(3).Name)
                nLiData.Add("item.lang", "op.ui.menu")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' MenuShowDelay is string-typed with 0 and 400.
                nLiData.Add("reg_values", "HKEY_CURRENT_USER\Control Panel\Desktop|MenuShowDelay|0|400|SZ")
                nLi.Tag = nLiData

                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(3).Name), 3)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.ui.icon"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(3).Name)
                nLiData.Add("item.lang", "op.ui.icon")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' The value name "Max Cached Icons" contains spaces; the "|" separator is what
                ' marks the end of each field, so spaces inside a field are allowed.
                nLiData.Add("reg_values", "HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Explorer|Max Cached Icons|2000||SZ")
                nLi.Tag = nLiData

                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(3).Name), 3)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.ui.fore"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(3).Name)
                nLiData.Add("item.lang", "op.ui.fore")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' ForegroundLockTimeout carries 0 and 200000, both typed DWORD.
                nLiData.Add("reg_values", "HKEY_CURRENT_USER\Control Panel\Desktop|ForegroundLockTimeout|0|200000|DWORD")
                nLi.Tag = nLiData

                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(3).Name), 3)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.ui.peek"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(3).Name)
                nLiData.Add("item.lang", "op.ui.peek")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' DesktopLivePreviewHoverTime is a DWORD of 0 with no fourth field.
                nLiData.Add("reg_values", "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced|DesktopLivePreviewHoverTime|0||DWORD")
                nLi.Tag = nLiData

                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(3).Name), 3)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.ui.win"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(3).Name)
                nLiData.Add("item.lang", "op.ui.win")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' MinAnimate under WindowMetrics is string-typed with 0 and 1.
                nLiData.Add("reg_values", "HKEY_CURRENT_USER\Control Panel\Desktop\WindowMetrics|MinAnimate|0|1|SZ")
                nLi.Tag = nLiData

                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(3).Name), 3)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.ui.rect"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(3).Name)
                nLiData.Add("item.lang", "op.ui.rect")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' ListviewAlphaSelect carries 0 and 1 as DWORD values under Explorer\Advanced.
                nLiData.Add("reg_values", "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced|ListviewAlphaSelect|0|1|DWORD")
                nLi.Tag = nLiData

                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(3).Name), 3)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.ui.start"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(3).Name)
                nLiData.Add("item.lang", "op.ui.start")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' TaskbarAnimations carries 0 and 1 as DWORD values under Explorer\Advanced.
                nLiData.Add("reg_values", "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced|TaskbarAnimations|0|1|DWORD")
                nLi.Tag = nLiData

                ' The fifth category holds eight rows with image index 4.
                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(4).Name), 4)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.network.lan"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(4).Name)
                nLiData.Add("item.lang", "op.network.lan")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                nLiData.Add("reg_values", "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced|NoNetCrawling|1||DWORD")
                nLi.Tag = nLiData

                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(4).Name), 4)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.network.dns"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(4).Name)
                nLiData.Add("item.lang", "op.network.dns")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' Five records under the same Dnscache\Parameters key, joined by "*": two set to
                ' 10800 and three set to 0, all DWORD with empty fourth fields.
                nLiData.Add("reg_values", "HKEY_LOCAL_MACHINE\System\CurrentControlSet\Services\Dnscache\Parameters|MaxCacheEntryTTLLimit|10800||DWORD*HKEY_LOCAL_MACHINE\System\CurrentControlSet\Services\Dnscache\Parameters|MaxCacheTTL|10800||DWORD*HKEY_LOCAL_MACHINE\System\CurrentControlSet\Services\Dnscache\Parameters|MaxNegativeCacheTTL|0||DWORD*HKEY_LOCAL_MACHINE\System\CurrentControlSet\Services\Dnscache\Parameters|NegativeSOACacheTime|0||DWORD*HKEY_LOCAL_MACHINE\System\CurrentControlSet\Services\Dnscache\Parameters|NetFailureCacheTime|0||DWORD")
                nLi.Tag = nLiData

                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(4).Name), 4)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.network.card"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(4).Name)
                nLiData.Add("item.lang", "op.network.card")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' MaxConnectionsPerServer under Tcpip\Parameters is a DWORD of 0.
                nLiData.Add("reg_values", "HKEY_LOCAL_MACHINE\System\CurrentControlSet\services\Tcpip\Parameters|MaxConnectionsPerServer|0||DWORD")
                ' The Tag is assigned twice with the same dictionary; the second assignment leaves
                ' the item unchanged.
                nLi.Tag = nLiData
                nLi.Tag = nLiData

                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(4).Name), 4)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.network.forward"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(4).Name)
                nLiData.Add("item.lang", "op.network.forward")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' Three Tcpip records in one entry: TcpMaxDupAcks 2, SackOpts 1 and Tcp1323Opts 1.
                nLiData.Add("reg_values", "HKEY_LOCAL_MACHINE\System\CurrentControlSet\services\Tcpip\Parameters|TcpMaxDupAcks|2||DWORD*HKEY_LOCAL_MACHINE\System\CurrentControlSet\services\Tcpip\Parameters|SackOpts|1||DWORD*HKEY_LOCAL_MACHINE\System\CurrentControlSet\services\Tcpip\Parameters|Tcp1323Opts|1||DWORD")
                nLi.Tag = nLiData

                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(4).Name), 4)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.network.set"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(4).Name)
                nLiData.Add("item.lang", "op.network.set")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' Three LanmanWorkstation records: MaxCmds and MaxThreads at 30 and
                ' MaxCollectionCount at 32.
                nLiData.Add("reg_values", "HKEY_LOCAL_MACHINE\System\CurrentControlSet\services\LanmanWorkstation\Parameters|MaxCmds|30||DWORD*HKEY_LOCAL_MACHINE\System\CurrentControlSet\services\LanmanWorkstation\Parameters|MaxThreads|30||DWORD*HKEY_LOCAL_MACHINE\System\CurrentControlSet\services\LanmanWorkstation\Parameters|MaxCollectionCount|32||DWORD")
                nLi.Tag = nLiData

                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(4).Name), 4)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.network.name"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(4).Name)
                nLiData.Add("item.lang", "op.network.name")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' NameSrvQueryTimeout is a single DWORD record of 3000.
                nLiData.Add("reg_values", "HKEY_LOCAL_MACHINE\System\CurrentControlSet\services\Tcpip\Parameters|NameSrvQueryTimeout|3000||DWORD")
                nLi.Tag = nLiData

                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(4).Name), 4)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.network.tcp"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(4).Name)
                nLiData.Add("item.lang", "op.network.tcp")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' Two Tcpip records, EnablePMTUBHDetect and EnablePMTUDiscovery, both set to 1.
                nLiData.Add("reg_values", "HKEY_LOCAL_MACHINE\System\CurrentControlSet\Services\Tcpip\Parameters|EnablePMTUBHDetect|1||DWORD*HKEY_LOCAL_MACHINE\System\CurrentControlSet\Services\Tcpip\Parameters|EnablePMTUDiscovery|1||DWORD")
                nLi.Tag = nLiData

                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(4).Name), 4)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.network.ttl"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(4).Name)
                nLiData.Add("item.lang", "op.network.ttl")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' DefaultTTL is a single DWORD record of 64.
                nLiData.Add("reg_values", "HKEY_LOCAL_MACHINE\System\CurrentControlSet\Services\Tcpip\Parameters|DefaultTTL|64||DWORD")
                nLi.Tag = nLiData

                ' The sixth category holds four rows with image index 5.
                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(5).Name), 5)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.ssd.defrag"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(5).Name)
                nLiData.Add("item.lang", "op.ssd.defrag")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' The same string-typed record as the second start/shutdown row, so both rows
                ' carry identical reg_values under different categories.
                nLiData.Add("reg_values", "HKEY_LOCAL_MACHINE\Software\Microsoft\Dfrg\BootOptimizeFunction|Enable|N||SZ")
                nLi.Tag = nLiData

                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(5).Name), 5)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.ssd.idle"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(5).Name)
                nLiData.Add("item.lang", "op.ssd.idle")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' EnableAutoLayout under OptimalLayout is a DWORD of 0.
                nLiData.Add("reg_values", "HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\OptimalLayout|EnableAutoLayout|0||DWORD")
                nLi.Tag = nLiData

                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(5).Name), 5)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.ssd.prefetch"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(5).Name)
                nLiData.Add("item.lang", "op.ssd.prefetch")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' EnablePrefetcher carries 0 and then 3.
                nLiData.Add("reg_values", "HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\Session Manager\Memory Management\PrefetchParameters|EnablePrefetcher|0|3|DWORD")
                nLi.Tag = nLiData

                nLi = OPW.tlv.Items.Add(Nosa(OPW.tv.Nodes(5).Name), 5)
                nLi.UseItemStyleForSubItems = False
                nLi.SubItems.Add(Nosa("op.ssd.del"))
                nLi.SubItems.Add(Nosa("waiting"))
                nLi.SubItems.Add(Nosa("yes"))
                nLiData = New Dictionary(Of String, String)
                nLiData.Add("type.lang", OPW.tv.Nodes(5).Name)
                nLiData.Add("item.lang", "op.ssd.del")
                nLiData.Add("current.lang", "waiting")
                nLiData.Add("optimum.lang", "yes")
                ' DisableDeleteNotification holds 0 in both value fields, like the page-file row
                ' at the start.
                nLiData.Add("reg_values", "HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\FileSystem|DisableDeleteNotification|0|0|DWORD")
                nLi.Tag = nLiData

                ' All six categories start checked once the rows exist. Selecting the first node
                ' gives the tree a starting point; this happens only on the first build.
                For Each checDen As TreeNode In OPW.tv.Nodes
                    checDen.Checked = True
                Next
                OPW.tv.SelectedNode = OPW.tv.Nodes(0)
            End If
            ' Focus goes to the category tree on every bOP click, not only on the first build.
            OPW.tv.Select()
            '###########################################################

        ElseIf selButt.Name = "bCL" Then

            ' firefox places db
            Dim ffRoamPathDI As New DirectoryInfo(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Mozilla\Firefox\Profiles")
            ' Takes the first Firefox profile folder that contains places.sqlite and stops; when
            ' none matches, mfDataPath keeps whatever value it already had.
            For Each dData In ffRoamPathDI.GetDirectories
                ' The file test uses the full path of each profile subfolder joined to the
                ' database file name.
                If FileIO.FileSystem.FileExists(dData.FullName & "\places.sqlite") Then
                    mfDataPath = dData.FullName
                    Exit For
                End If
            Next
            '=====================================================
            ' edge folder
            ffRoamPathDI = New DirectoryInfo(Environment.GetEnvironmentVariable("LOCALAPPDATA") & "\Packages")
            ' When the Packages folder does not exist, an empty array is used instead, so the loop
            ' runs zero times and meOldDataPath keeps its previous value.
            For Each dData In If(ffRoamPathDI.Exists, ffRoamPathDI.GetDirectories, New DirectoryInfo() {})
                ' Both sides are lowercased so the Like pattern matches package folders that begin
                ' with the Edge package prefix in any letter case; the first match wins.
                If dData.Name.ToLower Like "Microsoft.MicrosoftEdge_*".ToLower Then
                    meOldDataPath = dData.FullName
                    Exit For
                End If
            Next
            '=====================================================
            With CLW.tvReg.Nodes
                If .Count < 1 Then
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
                    ' All 26 registry categories start checked.
                    For Each checDen As TreeNode In CLW.tvReg.Nodes
                        checDen.Checked = True
                    Next
                    CLW.tvReg.SelectedNode = .Item(0)
                End If
            End With
            '==========================================

            With CLW.tvSys.Nodes
                ' The system-cleaning tree follows the same fill-once rule as the registry tree.
                If .Count < 1 Then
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
                    .Add("sys.dc", Nosa("sys.dc"))
                    .Add("sys.c", Nosa("sys.c"))
                    .Add("sys.wu", Nosa("sys.wu"))
                    .Add("sys.opd", Nosa("sys.opd"))
                    .Add("sys.moc", Nosa("sys.moc"))
                    .Add("sys.tnc", Nosa("sys.tnc"))
                    .Add("sys.wslc", Nosa("sys.wslc"))
                    Dim iCou As Integer
                    ' The loop bound .Count - 6 checks nodes 0 to 13 of the 19, from sys.stf
                    ' through sys.c, and leaves the last five (sys.wu, sys.opd, sys.moc, sys.tnc,
                    ' sys.wslc) unchecked. Because the split is by position, a node added or moved
                    ' in the list above changes which nodes start unchecked.
                    For iCou = 0 To .Count - 6
                        .Item(iCou).Checked = True
                    Next
                    CLW.tvSys.SelectedNode = .Item(0)
                End If
            End With
            '==========================================

            With CLW.ttvPrv
                ' The privacy tree has a parent node per group, each with its own image index 0 to
                ' 3, and children that all use image index 4.
                If .Nodes.Count < 1 Then
                    Dim prvNode As TreeNode
                    ' The first group's children use their own full keys for both Name and text.
                    prvNode = .Nodes.Add("prv.wma", Nosa("prv.wma"), 0, 0)
                    prvNode.Nodes.Add("prv.wma.rd", Nosa("prv.wma.rd"), 4, 4)
                    prvNode.Nodes.Add("prv.wma.rhsm", Nosa("prv.wma.rhsm"), 4, 4)
                    prvNode.Nodes.Add("prv.wma.sh", Nosa("prv.wma.sh"), 4, 4)
                    prvNode.Nodes.Add("prv.wma.osh", Nosa("prv.wma.osh"), 4, 4)
                    prvNode.Nodes.Add("prv.wma.mc", Nosa("prv.wma.mc"), 4, 4)
                    prvNode.Nodes.Add("prv.wma.suf", Nosa("prv.wma.suf"), 4, 4)
                    prvNode.Nodes.Add("prv.wma.oem", Nosa("prv.wma.oem"), 4, 4)
                    prvNode.Nodes.Add("prv.wma.ge", Nosa("prv.wma.ge"), 4, 4)
                    prvNode.Nodes.Add("prv.wma.mch", Nosa("prv.wma.mch"), 4, 4)
                    prvNode.Nodes.Add("prv.wma.o", Nosa("prv.wma.o"), 4, 4)
                    prvNode.Nodes.Add("prv.wma.wd", Nosa("prv.wma.wd"), 4, 4)
                    prvNode.Nodes.Add("prv.wma.n", Nosa("prv.wma.n"), 4, 4)
                    prvNode.Nodes.Add("prv.wma.p", Nosa("prv.wma.p"), 4, 4)
                    prvNode.Nodes.Add("prv.wma.wp", Nosa("prv.wma.wp"), 4, 4)
                    prvNode.Nodes.Add("prv.wma.re", Nosa("prv.wma.re"), 4, 4)
                    prvNode.Nodes.Add("prv.wma.rdt", Nosa("prv.wma.rdt"), 4, 4)
                    prvNode.Nodes.Add("prv.wma.m", Nosa("prv.wma.m"), 4, 4)
                    ' Only this group's parent node is set checked here; its children are not
                    ' checked individually in this block.
                    prvNode.Checked = True
                    '=======================================================================================================================================

                    prvNode = .Nodes.Add("prv.gc", Nosa("prv.gc"), 1, 1)
                    ' For the three browser groups, each child's Name carries the browser prefix
                    ' so it is unique in the tree, while its text and Tag use the shared key, so
                    ' the same option reads the same under every browser and can be recognised by
                    ' Tag.
                    prvNode.Nodes.Add("prv.gc.bh", Nosa("prv.bh"), 4, 4).Tag = "prv.bh"
                    prvNode.Nodes.Add("prv.gc.dh", Nosa("prv.dh"), 4, 4).Tag = "prv.dh"
                    prvNode.Nodes.Add("prv.gc.c", Nosa("prv.c"), 4, 4).Tag = "prv.c"
                    prvNode.Nodes.Add("prv.gc.cdf", Nosa("prv.cdf"), 4, 4).Tag = "prv.cdf"
                    prvNode.Nodes.Add("prv.gc.sp", Nosa("prv.sp"), 4, 4).Tag = "prv.sp"
                    prvNode.Nodes.Add("prv.gc.afd", Nosa("prv.afd"), 4, 4).Tag = "prv.afd"
                    prvNode.Nodes.Add("prv.gc.s", Nosa("prv.s"), 4, 4).Tag = "prv.s"
                    prvNode.Nodes.Add("prv.gc.cd", Nosa("prv.cd"), 4, 4).Tag = "prv.cd"
                    ' Within this group only the children named in the list passed to InStrings
                    ' start checked: bh, dh, c and cdf; the remaining four stay unchecked.
                    For Each tn As TreeNode In prvNode.Nodes
                        If InStrings(tn.Name, {"prv.gc.bh", "prv.gc.dh", "prv.gc.c", "prv.gc.cdf"}) Then
                            tn.Checked = True
                        End If
                    Next
                    '=======================================================================================================================================
                    prvNode = .Nodes.Add("prv.me", Nosa("prv.me"), 2, 2)
                    ' Same eight children as the previous group, with this group's prefix in the
                    ' Name and the same shared Tag values.
                    prvNode.Nodes.Add("prv.me.bh", Nosa("prv.bh"), 4, 4).Tag = "prv.bh"
                    prvNode.Nodes.Add("prv.me.dh", Nosa("prv.dh"), 4, 4).Tag = "prv.dh"
                    prvNode.Nodes.Add("prv.me.c", Nosa("prv.c"), 4, 4).Tag = "prv.c"
                    prvNode.Nodes.Add("prv.me.cdf", Nosa("prv.cdf"), 4, 4).Tag = "prv.cdf"
                    prvNode.Nodes.Add("prv.me.sp", Nosa("prv.sp"), 4, 4).Tag = "prv.sp"
                    prvNode.Nodes.Add("prv.me.afd", Nosa("prv.afd"), 4, 4).Tag = "prv.afd"
                    prvNode.Nodes.Add("prv.me.s", Nosa("prv.s"), 4, 4).Tag = "prv.s"
                    prvNode.Nodes.Add("prv.me.cd", Nosa("prv.cd"), 4, 4).Tag = "prv.cd"
                    ' Same default as the previous group: the bh, dh, c and cdf children start
                    ' checked.
                    For Each tn As TreeNode In prvNode.Nodes
                        If InStrings(tn.Name, {"prv.me.bh", "prv.me.dh", "prv.me.c", "prv.me.cdf"}) Then
                            tn.Checked = True
                        End If
                    Next
                    '=======================================================================================================================================
                    prvNode = .Nodes.Add("prv.mf", Nosa("prv.mf"), 3, 3)
                    ' The third browser group repeats the same eight children with its own prefix.
                    prvNode.Nodes.Add("prv.mf.bh", Nosa("prv.bh"), 4, 4).Tag = "prv.bh"
                    prvNode.Nodes.Add("prv.mf.dh", Nosa("prv.dh"), 4, 4).Tag = "prv.dh"
                    prvNode.Nodes.Add("prv.mf.c", Nosa("prv.c"), 4, 4).Tag = "prv.c"
                    prvNode.Nodes.Add("prv.mf.cdf", Nosa("prv.cdf"), 4, 4).Tag = "prv.cdf"
                    prvNode.Nodes.Add("prv.mf.sp", Nosa("prv.sp"), 4, 4).Tag = "prv.sp"
                    prvNode.Nodes.Add("prv.mf.afd", Nosa("prv.afd"), 4, 4).Tag = "prv.afd"
                    prvNode.Nodes.Add("prv.mf.s", Nosa("prv.s"), 4, 4).Tag = "prv.s"
                    prvNode.Nodes.Add("prv.mf.cd", Nosa("prv.cd"), 4, 4).Tag = "prv.cd"
                    ' Same default as the other two browser groups.
                    For Each tn As TreeNode In prvNode.Nodes
                        If InStrings(tn.Name, {"prv.mf.bh", "prv.mf.dh", "prv.mf.c", "prv.mf.cdf"}) Then
                            tn.Checked = True
                        End If
                    Next
                    '=======================================================================================================================================
                    .SelectedNode = .Nodes.Item(0)
                    .ExpandAll()
                    .TopNode = .Nodes.Item(0)
                End If
            End With
            ' Focus goes to the registry tree on every bCL click.
            CLW.tvReg.Select()
            '###########################################################

        ElseIf selButt.Name = "bBO" Then

            ' The folder/drive tree is built once. Each node's Name holds a path: full folder
            ' paths for the six user folders and the lowercased drive root for drives. Images 6 to
            ' 11 mark the folders.
            If BOW.tv.Nodes.Count < 1 Then
                Dim nNode As TreeNode
                nNode = New TreeNode(Nosa("desktop"), 6, 6)
                nNode.Name = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
                BOW.tv.Nodes.Add(nNode)

                nNode = New TreeNode(Nosa("documents"), 7, 7)
                nNode.Name = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
                BOW.tv.Nodes.Add(nNode)

                nNode = New TreeNode(Nosa("downloads"), 8, 8)
                ' Downloads and Videos come from TFile.GetSpecialFolder with known-folder values
                ' rather than Environment.GetFolderPath.
                nNode.Name = TFile.GetSpecialFolder(TFile.SpecialFolder.KnownFolderDownloads)
                BOW.tv.Nodes.Add(nNode)

                nNode = New TreeNode(Nosa("music"), 9, 9)
                nNode.Name = Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)
                BOW.tv.Nodes.Add(nNode)

                nNode = New TreeNode(Nosa("pictures"), 10, 10)
                nNode.Name = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
                BOW.tv.Nodes.Add(nNode)

                nNode = New TreeNode(Nosa("videos"), 11, 11)
                nNode.Name = TFile.GetSpecialFolder(TFile.SpecialFolder.KnownFolderVideos)
                BOW.tv.Nodes.Add(nNode)

                ' Only drives reporting IsReady are added, since VolumeLabel and the other drive
                ' properties are read from the drive itself. The label joins the volume label with
                ' the root trimmed to the letter, so drive "D:\" labelled "Data" becomes "Data
                ' (D:)".
                For Each dDrv In drvs
                    If dDrv.IsReady Then
                        Dim fName = dDrv.VolumeLabel & " (" & dDrv.Name.Replace(":\", ":") & ")"
                        If dDrv.DriveType = DriveType.CDRom Then
                            nNode = New TreeNode(fName, 3, 3)

                        ElseIf dDrv.DriveType = DriveType.Network Then
                            ' Network drives are labelled with the share name that the Windows
                            ' Script Host FileSystemObject reports for the drive, instead of the
                            ' volume label, and get image 4.
                            fName = (New IWshRuntimeLibrary.FileSystemObject).GetDrive(dDrv.Name).ShareName & " (" & dDrv.Name.Replace(":\", ":") & ")"
                            nNode = New TreeNode(fName, 4, 4)

                        ElseIf dDrv.Name.ToLower.Contains(Environment.GetEnvironmentVariable("SystemDrive").ToLower) Then
                            nNode = New TreeNode(fName, 5, 5)

                        Else
                            nNode = New TreeNode(fName, 0, 0)
                        End If
                        ' Drive roots are stored lowercased, for example "d:\", so any lookup by
                        ' Name must use the same case.
                        nNode.Name = dDrv.Name.ToLower
                        BOW.tv.Nodes.Add(nNode)
                    End If
                Next
                ' Focus is only moved here on the first build, because this call sits inside the
                ' fill-once block.
                BOW.tv.Select()
            End If
        ElseIf selButt.Name = "bFS" Then

            ' The size tree is built once; its prompt text changes to "computing" while folder
            ' sizes are measured.
            If FSW.tv.Nodes.Count < 1 Then

                WaitPrompt(Nosa("computing"), Me, lProgress)

                ' The sorter is installed before any node exists, so the tree uses it for every
                ' node added below.
                FSW.tv.TreeViewNodeSorter = New FS_Services.SizeSorter

                With FSW.tv
                    Dim nNode As TreeNode
                    Dim folderPath As String
                    Dim folderSize As Long

                    folderPath = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
                    ' Each user folder follows the same pattern: size from FSGetFolderSize, text
                    ' made of the formatted size, the configured separator and the folder label,
                    ' Name set to the full path and Tag set to the raw byte count as a Long.
                    folderSize = FS_Services.FSGetFolderSize(folderPath)
                    nNode = New TreeNode(IntelligentSize(folderSize) & " " & My.Settings.fs_separator & " " & Nosa("desktop"), 6, 6)
                    nNode.Name = folderPath
                    nNode.Tag = folderSize
                    .Nodes.Add(nNode)

                    folderPath = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
                    folderSize = FS_Services.FSGetFolderSize(folderPath)
                    nNode = New TreeNode(IntelligentSize(folderSize) & " " & My.Settings.fs_separator & " " & Nosa("documents"), 7, 7)
                    nNode.Name = folderPath
                    nNode.Tag = folderSize
                    .Nodes.Add(nNode)

                    ' Downloads and Videos again come from TFile.GetSpecialFolder, as in the bBO
                    ' branch.
                    folderPath = TFile.GetSpecialFolder(TFile.SpecialFolder.KnownFolderDownloads)
                    folderSize = FS_Services.FSGetFolderSize(folderPath)
                    nNode = New TreeNode(IntelligentSize(folderSize) & " " & My.Settings.fs_separator & " " & Nosa("downloads"), 8, 8)
                    nNode.Name = folderPath
                    nNode.Tag = folderSize
                    .Nodes.Add(nNode)

                    folderPath = Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)
                    folderSize = FS_Services.FSGetFolderSize(folderPath)
                    nNode = New TreeNode(IntelligentSize(folderSize) & " " & My.Settings.fs_separator & " " & Nosa("music"), 9, 9)
                    nNode.Name = folderPath
                    nNode.Tag = folderSize
                    .Nodes.Add(nNode)

                    folderPath = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
                    folderSize = FS_Services.FSGetFolderSize(folderPath)
                    nNode = New TreeNode(IntelligentSize(folderSize) & " " & My.Settings.fs_separator & " " & Nosa("pictures"), 10, 10)
                    nNode.Name = folderPath
                    nNode.Tag = folderSize
                    .Nodes.Add(nNode)

                    folderPath = TFile.GetSpecialFolder(TFile.SpecialFolder.KnownFolderVideos)
                    folderSize = FS_Services.FSGetFolderSize(folderPath)
                    nNode = New TreeNode(IntelligentSize(folderSize) & " " & My.Settings.fs_separator & " " & Nosa("videos"), 11, 11)
                    nNode.Name = folderPath
                    nNode.Tag = folderSize
                    .Nodes.Add(nNode)

                End With

                ' Drives go through the same readiness test as in the bBO branch, and CD and
                ' network drives are skipped unless their own setting, fs_cd or fs_net, is on.
                For Each dDrv In drvs
                    If dDrv.IsReady Then

                        If dDrv.DriveType = DriveType.CDRom Then
                            If Not My.Settings.fs_cd Then Continue For
                        End If

                        If dDrv.DriveType = DriveType.Network Then
                            If Not My.Settings.fs_net Then Continue For
                        End If

                        ' The drive label adds total size and free space to the volume label and
                        ' letter. Both figures pass through IntelligentSize and sit right after
                        ' their text labels.
                        Dim fName = dDrv.VolumeLabel & " (" & dDrv.Name.Replace(":\", ":") & ") " & My.Settings.fs_separator & " " & Nosa("total_size") & IntelligentSize(dDrv.TotalSize) & Nosa("free_space") & IntelligentSize(dDrv.TotalFreeSpace)
                        Dim nNode As TreeNode
                        If dDrv.DriveType = DriveType.CDRom Then
                            nNode = New TreeNode(fName, 3, 3)

                        ElseIf dDrv.DriveType = DriveType.Network Then
                            ' Network drives use the share name in place of the volume label, with
                            ' the same size figures appended.
                            fName = (New IWshRuntimeLibrary.FileSystemObject).GetDrive(dDrv.Name).ShareName & " (" & dDrv.Name.Replace(":\", ":") & ")" & My.Settings.fs_separator & " " & Nosa("total_size") & IntelligentSize(dDrv.TotalSize) & Nosa("free_space") & IntelligentSize(dDrv.TotalFreeSpace)
                            nNode = New TreeNode(fName, 4, 4)

                        ElseIf dDrv.Name.ToLower.Contains(Environment.GetEnvironmentVariable("SystemDrive").ToLower) Then
                            nNode = New TreeNode(fName, 5, 5)

                        Else
                            nNode = New TreeNode(fName, 0, 0)
                        End If
                        nNode.Name = dDrv.Name.ToLower
                        ' Tag holds used space in bytes: total minus free. A drive with
                        ' 500,000,000,000 bytes total and 200,000,000,000 free gets
                        ' 300,000,000,000, while folder nodes hold their measured size.
                        nNode.Tag = dDrv.TotalSize - dDrv.TotalFreeSpace
                        FSW.tv.Nodes.Add(nNode)
                    End If
                Next
                ' Selects whichever node is last in the tree's current order once all folders and
                ' drives are in.
                FSW.tv.SelectedNode = FSW.tv.Nodes(FSW.tv.Nodes.Count - 1)
                ' The checked-size total is recomputed only after every node exists, so it covers
                ' the full tree.
                FS_Services.FSUpdateCheckedSum()

                AfterPrompt(Me, lProgress)
            End If
        ElseIf selButt.Name = "bSR" Then
            ' The settings combo is filled once from the children of the SR_DATA element in xdSR.
            ' Each child must carry a name attribute, because Attributes returns Nothing for a
            ' missing one and .Value would then fail.
            If SRW.cbSettings.Items.Count < 1 Then
                For Each n As Xml.XmlNode In xdSR.Item("SR_DATA").ChildNodes
                    SRW.cbSettings.Items.Add(n.Attributes("name").Value)
                Next
                ' The first entry is selected only when the XML yielded at least one name, so an
                ' empty SR_DATA leaves the combo with no selection.
                If SRW.cbSettings.Items.Count > 0 Then
                    SRW.cbSettings.SelectedIndex = 0
                End If
            End If
            '##########################################################################
        End If
        ' Closes the prompt opened at the top of the handler; this runs for every button,
        ' including those with no branch of their own.
        AfterPrompt(Me, lProgress)
    End Sub

End Class
