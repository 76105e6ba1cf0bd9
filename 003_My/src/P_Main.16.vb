' Scans the items checked in the active tree and cleans what the scan found; the tree and result
' list come from GetFunTree and GetResultList. The scan button also cancels: while a scan runs its
' Tag is "S", so a second click only sets clCanceled. The scan loops check that flag between
' items, and Application.DoEvents lets the click get through. A scan counts the checked nodes and
' closes browsers for privacy items. It then runs ScanReg, ScanSys or ScanPrv for each checked
' node, sorts the list and writes a summary into lCLSum.
Partial Public Class P_Main
    Inherits System.Windows.Forms.Form

    Private Sub bCLScan_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bCLScan.Click
        ' Unless the start path ends in "Debug", errors in this handler are skipped and execution
        ' carries on with the next statement.
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If

        ' The Tag is "S" while a scan runs and "F" afterwards, so this click only raises the flag,
        ' and the running loop leaves at its next check.
        If bCLScan.Tag.ToString = "S" Then 'Stop
            clCanceled = True
            Return
        End If

        Dim haveChecked As Boolean
        Dim numChecked, i As Integer
        Dim listView = GetResultList()
        Dim treeView = GetFunTree()

        'Check for any items selected on treeview
        If treeView.Name <> "ttvCLPrv" Then
            ' The registry and system trees are flat, so only top-level nodes count. In the
            ' privacy tree ttvCLPrv the selectable items are the children of group nodes.
            ' numChecked later divides the progress.
            For k As Integer = 0 To treeView.Nodes.Count - 1
                If treeView.Nodes(k).Checked Then
                    haveChecked = True
                    numChecked += 1
                End If
            Next
        Else
            For Each nodeP As TreeNode In treeView.Nodes
                For Each nodeC As TreeNode In nodeP.Nodes
                    If nodeC.Checked Then
                        haveChecked = True
                        numChecked += 1
                    End If
                Next
            Next
        End If

        If Not haveChecked Then
            MsgBox(Nosa("check_one_item"), MsgBoxStyle.Information)
            Return
        End If

        'Check if file open for need close
        Dim node As TreeNode
        ' Checked privacy items in the GC, MF or ME group need that browser closed first. If
        ' CloseBrowser returns False, the scan ends before any control is changed.
        If treeView.Name = "ttvCLPrv" Then
            node = treeView.Nodes("prv.gc")
            If node.Nodes("prv.gc.c").Checked _
                OrElse node.Nodes("prv.gc.bh").Checked _
                OrElse node.Nodes("prv.gc.dh").Checked _
                OrElse node.Nodes("prv.gc.afd").Checked _
                OrElse node.Nodes("prv.gc.sp").Checked _
                Then
                If Not CloseBrowser("GC") Then
                    Return
                End If
            End If

            node = treeView.Nodes("prv.mf")
            If node.Nodes("prv.mf.bh").Checked _
                OrElse node.Nodes("prv.mf.dh").Checked _
                OrElse node.Nodes("prv.mf.c").Checked _
                OrElse node.Nodes("prv.mf.afd").Checked _
                Then
                If Not CloseBrowser("MF") Then
                    Return
                End If
            End If

            node = treeView.Nodes("prv.me")
            If node.Nodes("prv.me.c").Checked _
                OrElse node.Nodes("prv.me.bh").Checked _
                OrElse node.Nodes("prv.me.dh").Checked _
                OrElse node.Nodes("prv.me.afd").Checked _
                OrElse node.Nodes("prv.me.sp").Checked _
                Then
                If Not CloseBrowser("ME") Then
                    Return
                End If
            End If
        End If

        'init progress bar
        CLSetEnabled(False, "S")
        ' The controls are reset before scanning: the list and summary are cleared and the bar is
        ' emptied. resSize is zeroed here and read again in the summary.
        listView.Items.Clear()
        lCLSum.Text = String.Empty
        pCLProgress.Visible = True
        lCLProgText.Width = 0
        bCLScan.Tag = "S"
        bCLScan.Text = Nosa("cancel")
        tt.SetToolTip(bCLScan, Nosa("cancel_tip"))
        resSize = 0

        'Process all checked item
        Dim startTime As Date = Now
        If treeView.Name <> "ttvCLPrv" Then
            For Each node In treeView.Nodes
                If clCanceled Then Exit For

                If node.Checked Then
                    listView.BeginUpdate()
                    If treeView.Name = "tvCLReg" Then
                        ScanReg(node.Name)
                    Else
                        ScanSys(node.Name)
                    End If
                    listView.EndUpdate()

                    'Progress bar process
                    i += 1
                    ' Example: with 3 checked items, after the second one i/numChecked*100 =
                    ' 66.67, which CInt rounds to "67%". On a 300-pixel bar the width is 300/3*2 =
                    ' 200. The clamp below keeps rounding from passing the bar's width.
                    lCLProgText.Text = CInt(i / numChecked * 100) & "%"
                    lCLProgText.Width = CInt(pCLProgress.Width / numChecked * i)
                    If lCLProgText.Width > pCLProgress.Width Then
                        lCLProgText.Width = pCLProgress.Width
                    End If
                    ' Pumping messages here keeps the form responsive, so a cancel click can set
                    ' clCanceled before the next item.
                    Application.DoEvents()
                End If
            Next
        Else
            For Each nodeP As TreeNode In treeView.Nodes
                If clCanceled Then Exit For

                For Each nodeC As TreeNode In nodeP.Nodes
                    ' This inner check lets a cancel stop partway through a group, and the outer
                    ' check then leaves the loop.
                    If clCanceled Then Exit For

                    If nodeC.Checked Then
                        listView.BeginUpdate()
                        ScanPrv(nodeC.Name)
                        listView.EndUpdate()

                        'Progress bar process
                        i += 1
                        lCLProgText.Text = CInt(i / numChecked * 100) & "%"
                        lCLProgText.Width = CInt(pCLProgress.Width / numChecked * i)
                        If lCLProgText.Width > pCLProgress.Width Then
                            lCLProgText.Width = pCLProgress.Width
                        End If
                        Application.DoEvents()
                    End If
                Next
            Next
        End If

        ' The bar is shown full and at 100% even when the scan was cancelled.
        lCLProgText.Width = pCLProgress.Width
        lCLProgText.Text = "100%"

        'Sum result
        Dim nResign As Integer
        If listView.Name = "tlvCLReg" Then
            For Each lvi As ListViewItem In listView.Items
                ' Each registry result's Tag must be a string dictionary with a "location" key.
                ' Entries marked "REG:DoNothing" stay in the list but are left out of the issue
                ' count.
                If DirectCast(lvi.Tag, Dictionary(Of String, String))("location") = "REG:DoNothing" Then
                    nResign += 1
                End If
            Next
        End If

        'Sort
        listView.Sort()

        Select Case listView.Name
            Case "tlvCLReg"
                lCLSum.Text = Nosa("found2") & Format(listView.Items.Count - nResign, "#,0") & " " & Nosa("issues") & " - " & Nosa("spent2") & GetTimeWithUnit(DateDiff(DateInterval.Second, startTime, Now))
                ' The Tag packs "S|issues|seconds" for registry results and
                ' "S|bytes|items|seconds" otherwise. For example, 12 issues in 5 seconds gives
                ' "S|12|5".
                lCLSum.Tag = "S|" & listView.Items.Count - nResign & "|" & DateDiff(DateInterval.Second, startTime, Now)
            Case "tlvCLSys", "tlvCLPrv"
                lCLSum.Text = Nosa("found2") & IntelligentSize(resSize) & ", " & Format(listView.Items.Count, "#,0") & " " & Nosa("ress") & " - " & Nosa("spent2") & GetTimeWithUnit(DateDiff(DateInterval.Second, startTime, Now))
                lCLSum.Tag = "S|" & resSize & "|" & listView.Items.Count & "|" & DateDiff(DateInterval.Second, startTime, Now)
        End Select

        lCLSum.ForeColor = Color.FromArgb(243, 82, 37)
        lCLDescProg.Text = Nosa("done")
        bCLScan.Tag = "F"
        bCLScan.Text = Nosa("scan")
        tt.SetToolTip(bCLScan, Nosa("scan_tip"))
        ' The flag is cleared so the next scan is not cancelled at its first check, and the
        ' controls are enabled again.
        clCanceled = False
        CLSetEnabled(True, "S")

        ' The sound plays only when the configured path names an existing file.
        If FileIO.FileSystem.FileExists(My.Settings.play_sound) Then
            My.Computer.Audio.Play(My.Settings.play_sound)
        End If
    End Sub

    Private Sub bCLClean_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bCLClean.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' The same clean as CLW's, on the list the scan above fills.
        CleanResults(GetResultList(), bCLClean, lCLSum, lCLDescProg, pCLProgress, lCLProgText)
    End Sub
End Class
