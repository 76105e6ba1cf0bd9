' Loads tab-separated daily log files for a date range into the AMW list view, and checks and
' saves the OPTW monitoring options into My.Settings. AMLoadLog walks one day at a time from began
' to ended, reading amLog\yyyyMM\dd.log files, then sorts the rows descending on the first column.
' SaveSettingsAM runs every check before writing anything, stores lists as pipe-joined strings and
' actions as letter codes, then saves once and reports any error raised along the way.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Text
Imports Microsoft.VisualBasic.FileIO
Imports BRIROVO.Utility.General

Module AM_Services

    Public Sub AMLoadLog(ByVal began As Date, ByVal ended As Date)

        ' When the start path does not end in Debug, runtime errors are skipped and execution
        ' resumes at the next statement; a Debug path lets them throw.
        If P_Declarer.startPath Like "*Debug" = False Then
            On Error Resume Next
        End If

        Dim date_string As String = String.Empty
        Dim date_begin As Date
        Dim fields() As String
        Dim row_item As ListViewItem

        Dim pe As TextFieldParser

        With AMW

            'begin update listview
            .tlv.BeginUpdate()
            'delete all items in list
            .tlv.Items.Clear()
            ' Removing the sorter while rows are added keeps the list from being re-sorted on
            ' every Add; a new sorter is set after loading.
            .tlv.ListViewItemSorter = Nothing

            date_begin = began

            ' Comparing yyyyMMdd values as integers compares calendar days only, so a time of day
            ' on either bound cannot drop the last day from the range.
            Do While CInt(Format(date_begin, "yyyyMMdd")) <= CInt(Format(ended, "yyyyMMdd"))

                date_string = amLog & "\" & Format(date_begin, "yyyyMM") & "\" & Format(date_begin, "dd") & ".log"

                ' Days with no log file are skipped, but the date must still advance here or the
                ' loop would never end.
                If FileSystem.FileExists(date_string) = False Then
                    date_begin = date_begin.AddDays(1)
                    Continue Do
                End If

                pe = New TextFieldParser(date_string, Encoding.UTF8)
                pe.SetDelimiters(New [String]() {vbTab})

                Do Until pe.EndOfData

                    fields = Nothing
                    fields = pe.ReadFields
                    ' Lines with fewer than four fields are skipped; fields past the fourth are
                    ' ignored.
                    If fields Is Nothing OrElse fields.Length < 4 Then Continue Do

                    row_item = .tlv.Items.Add(fields(0))
                    row_item.SubItems.Add(fields(1))
                    row_item.SubItems.Add(fields(2))
                    row_item.SubItems.Add(fields(3))

                Loop

                pe.Close()

                date_begin = date_begin.AddDays(1)

            Loop

            'remove sort arrow from columns
            Dim cl As ColumnHeader
            ' Arrows are stripped from every header first so repeated loads do not stack them.
            For Each cl In .tlv.Columns
                cl.Text = cl.Text.Replace(" ▼", "").Replace(" ▲", "")
            Next
            'add sort arrow to selected-sort column
            .tlv.Columns.Item(0).Text &= " ▼"
            'sort selectedcolumn
            .tlv.ListViewItemSorter = New BRIROVO.UIControl.ListViewItemComparer(0, SortOrder.Descending)
            'end listview update
            .tlv.EndUpdate()

        End With


    End Sub

    Public Sub SaveSettingsAM()

        If P_Declarer.startPath Like "*Debug" = False Then
            On Error Resume Next
        End If

        'check option
        If OPTW.rbAMOnlyRes.Checked = True Then
            ' Limiting monitoring to specific resources needs at least one listed resource.
            If OPTW.lbAMNeedRes.Items.Count < 1 Then
                MsgBox(P_Services.Nosa("spec_res"), MsgBoxStyle.Information)
                Exit Sub
            End If
        End If

        If OPTW.cbAMCreated.Checked = False AndAlso
            OPTW.cbAMDeleted.Checked = False AndAlso
            OPTW.cbAMRenamed.Checked = False AndAlso
            OPTW.cbAMModified.Checked = False Then
            MsgBox(P_Services.Nosa("spec_actions"), MsgBoxStyle.Information)
            Exit Sub
        End If

        Select Case True
            Case OPTW.rbAMAllTypes.Checked
                ' A blank exclude box or one still holding the format hint means no exclusion, so
                ' it is not validated.
                If InStrings(OPTW.tbAMExcludeTypes.Text.Trim, {Nosa("ext_format"), ""}) = False Then
                    If P_Services.CheckExts(OPTW.tbAMExcludeTypes) = False Then
                        Exit Sub
                    End If
                End If
            Case OPTW.rbAMOnlyTypes.Checked
                If P_Services.CheckExts(OPTW.tbAMOnlyTypes) = False Then
                    Exit Sub
                End If
        End Select

        'set my settings
        With My.Settings
            Dim bufs As String = String.Empty

            ' "A" stands for all resources; otherwise items are joined with "|" and the trailing
            ' pipe removed, e.g. X and Y give "X|Y".
            If OPTW.rbAMAllRes.Checked = True Then
                .am_resources = "A"
            Else
                bufs = ""
                For Each item As Object In OPTW.lbAMNeedRes.Items
                    bufs = bufs & item.ToString & "|"
                Next
                .am_resources = bufs.Substring(0, bufs.Length - 1)
            End If

            If OPTW.lbAMExcludeRes.Items.Count > 0 Then
                bufs = ""
                For Each item As Object In OPTW.lbAMExcludeRes.Items
                    bufs = bufs & item.ToString & "|"
                Next
                .am_exclude_res = bufs.Substring(0, bufs.Length - 1)
            Else
                .am_exclude_res = ""
            End If

            bufs = ""
            ' Each checked action adds one letter, e.g. Created and Renamed give "CR"; the earlier
            ' check makes sure at least one is set.
            If OPTW.cbAMCreated.Checked = True Then bufs &= "C"
            If OPTW.cbAMDeleted.Checked = True Then bufs &= "D"
            If OPTW.cbAMRenamed.Checked = True Then bufs &= "R"
            If OPTW.cbAMModified.Checked = True Then bufs &= "M"

            .am_actions = bufs

            If OPTW.rbAMAllTypes.Checked = True Then
                .am_types = "A"
                If InStrings(OPTW.tbAMExcludeTypes.Text.Trim, {Nosa("ext_format"), ""}) = True Then
                    .am_exclude_ext = ""
                Else
                    .am_exclude_ext = OPTW.tbAMExcludeTypes.Text.Trim
                End If
            Else
                ' Only-types mode stores its own list and clears any exclusion.
                .am_types = OPTW.tbAMOnlyTypes.Text.Trim
                .am_exclude_ext = ""
            End If

            .am_enable_monitor = OPTW.cbAMEnable.Checked
            .am_refresh = CInt(OPTW.nudAMRef.Value)

            If OPTW.rbAMForever.Checked = True Then
                ' A value of 0 marks logs to be kept forever.
                .am_keep_days = 0
            Else
                .am_keep_days = CInt(OPTW.nudAMKeepDays.Value)
            End If

            .Save()

        End With

        ' With errors skipped, Err.Number still reports any failure from the steps above, so
        ' success is shown only when none occurred.
        If Err.Number <> 0 Then
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            Exit Sub
        End If

        MsgBox(P_Services.Nosa("save_succ"), MsgBoxStyle.Information)

    End Sub
End Module
