Imports System.IO
Imports System.Windows.Forms
Imports Xunit

Public Class ModulesTests
    ''' <summary>A new folder holding the given sub-folders.</summary>
    Private Shared Function Folders(ParamArray subs() As String) As String
        Dim root As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        For Each s As String In subs
            Directory.CreateDirectory(Path.Combine(root, s))
        Next
        Return root
    End Function

    ''' <summary>Answers each modal dialog as a user would: names the file in a file dialog, and clicks Open, Yes, No or OK as given.</summary>
    Friend Shared Function AnswerDialogs(fileName As String, ParamArray buttons() As String) As Timer
        Dim answer As New Timer With {.Interval = 200}
        AddHandler answer.Tick,
            Sub()
                For Each dialog As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                    Dim nameBox As ComboBox = dialog.Controls.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                    If nameBox IsNot Nothing Then nameBox.Text = fileName
                    dialog.Controls.OfType(Of Button)().FirstOrDefault(Function(b) buttons.Contains(b.Text))?.PerformClick()
                Next
            End Sub
        answer.Start()
        Return answer
    End Function

    <Fact>
    Public Sub SizesTickingAFolderTakesTheTickedItemsInsideItOffTheList()
        Dim a As String = Folders("b")
        Using w As New FSW
            w.lbRight.Items.Add("prompt")
            Dim nodeA As TreeNode = w.tv.Nodes.Add("drive").Nodes.Add(a, "a")
            nodeA.Tag = 0L
            Dim nodeB As TreeNode = nodeA.Nodes.Add(Path.Combine(a, "b"), "b")
            nodeB.Tag = 0L
            nodeB.Checked = True
            nodeA.Checked = True
            Assert.Equal(2, w.lbRight.Items.Count)
            Assert.Equal(a, FSGetResFullPath(w.lbRight.Items(1).ToString))
        End Using
    End Sub

    <Fact>
    Public Sub SelectorTickingAFolderTakesTheResourcesInsideItOffTheList()
        Dim a As String = Folders("b")
        Using s As New P_ResourcesSelector With {.Tag = "SR"}
            Dim nodeA As TreeNode = s.tv.Nodes.Add(a, "a")
            nodeA.Nodes.Add(Path.Combine(a, "b"), "b").Checked = True
            nodeA.Checked = True
            Assert.Equal({a}, s.lbSelected.Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub ActivitySelectorRefusesAWatchedFolderInsideAnExcludedOneAndTheReverse()
        Dim root As String = Folders("in"), inside As String = Path.Combine(root, "in")
        Dim pickAndOK = Sub(tag As String, res As String)
                            Using s As New P_ResourcesSelector With {.Tag = tag}, answer As Timer = AnswerDialogs("", "OK")
                                s.Show()
                                s.lbSelected.Items.Add(res)
                                s.bOK.PerformClick()
                            End Using
                        End Sub
        With Global.My.MyProject.Forms.OPTW
            .lbAMExcludeRes.Items.Add(root)
            .rbAMOnlyRes.Checked = False
            pickAndOK("OPTAMSPECIAL", inside)
            Assert.False(.rbAMOnlyRes.Checked)
            .lbAMExcludeRes.Items.Clear()
            .lbAMNeedRes.Items.Add(inside)
            .rbAMOnlyRes.Checked = True
            pickAndOK("OPTAMEXCLUDE", root)
            Assert.Equal(0, .lbAMExcludeRes.Items.Count)
            .lbAMNeedRes.Items.Clear()
        End With
    End Sub

    <Fact>
    Public Sub ActivityCopyPathOfARenamedRowGivesTheNewPath()
        Using w As New AMW
            w.Show()
            Dim row As ListViewItem = w.tlv.Items.Add("time")
            row.SubItems.Add(Nosa("renamed1"))
            row.SubItems.AddRange({Path.Combine("dir", "old.txt"), "new.txt"})
            row.Selected = True
            Using AnswerDialogs("", "OK")
                w.tsmiPath.PerformClick()
            End Using
            Assert.Equal(Path.Combine("dir", "new.txt"), Clipboard.GetText())
        End Using
    End Sub

    <Fact>
    Public Sub SyncRefusesATargetInsideASource()
        Dim root As String = Folders(Path.Combine("src", "in"), "out")
        With Global.My.MyProject.Forms.SRW
            .cbSettings.Items.Add("t")
            .lbSource.Items.Add(Path.Combine(root, "src"))
            .tbTarget.Text = Path.Combine(root, "src", "in")
            Using AnswerDialogs("", "OK")
                Assert.False(SRCheckSettings())
                ' The source itself, typed without a closing separator, is refused too.
                .tbTarget.Text = Path.Combine(root, "src")
                Assert.False(SRCheckSettings())
            End Using
            .tbTarget.Text = Path.Combine(root, "out")
            Assert.True(SRCheckSettings())
        End With
    End Sub

    <Fact>
    Public Sub AddTimeAddsTheDailyTimeToTheSyncSetting()
        Global.My.MyProject.Forms.SRW.lbTimes.Items.Clear()
        Using d As New SR_AddTime
            d.Show()
            d.bAdd.PerformClick()
            Assert.Equal({Format(d.dtpD.Value, "HH:mm") & " (" & Nosa("daily2") & ")"}, Global.My.MyProject.Forms.SRW.lbTimes.Items.Cast(Of String)())
        End Using
    End Sub
End Class
