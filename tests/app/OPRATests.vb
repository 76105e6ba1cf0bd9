Imports System.IO
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports Xunit

Public Class OPRATests
    ''' <summary>Answers each modal dialog: an input box gets the next of the given names, then OK; a message box gets the first of its buttons named in buttons.</summary>
    Private Shared Function Answer(names As Queue(Of String), ParamArray buttons() As String) As Timer
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each d As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                   Dim box As TextBox = d.Controls.OfType(Of TextBox)().FirstOrDefault()
                                   If box IsNot Nothing Then box.Text = names.Dequeue()
                                   d.Controls.OfType(Of Button)().FirstOrDefault(Function(b) If(box Is Nothing, buttons.Contains(b.Text), b.Text = "OK"))?.PerformClick()
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    <Fact>
    Public Sub AnalyseOptimizeOneItemAndRestoreFollowTheRegistry()
        Dim key As String = "HKEY_CURRENT_USER\Software\OPTest" & Guid.NewGuid.ToString("N")
        Dim opw As OPW = Global.My.MyProject.Forms.OPW
        opw.Show()
        opw.tlv.Items.Clear()
        ' Two items as the frame builds them, each wanting its own two DWORDs set to 1, which did not exist before.
        For Each name As String In {"A", "B"}
            Dim row As ListViewItem = opw.tlv.Items.Add(name)
            row.UseItemStyleForSubItems = False
            row.SubItems.AddRange({name, "", ""})
            row.Tag = New Dictionary(Of String, String) From {{"reg_values", key & "|" & name & "|1||DWORD*" & key & "|" & name & "2|1||DWORD"}}
            row.Checked = True
        Next

        opw.bAnalyse.PerformClick()
        Assert.StartsWith("A|2|", opw.lSum.Tag.ToString)
        Assert.True(opw.bOptimize.Enabled)
        ' The Free edition writes one item: the upgrade offer is declined, then the restart notice closed.
        Using Answer(Nothing, "No", "OK")
            opw.bOptimize.PerformClick()
        End Using
        Assert.Equal(1, Registry.GetValue(key, "A", Nothing))
        Assert.Equal(1, Registry.GetValue(key, "A2", Nothing))
        Assert.Null(Registry.GetValue(key, "B", Nothing))
        Assert.Equal({False, True}, opw.tlv.Items.Cast(Of ListViewItem).Select(Function(r) r.Checked))

        opw.tlv.Items(0).Checked = True
        opw.bAnalyse.PerformClick()
        Assert.StartsWith("A|1|", opw.lSum.Tag.ToString)
        Assert.Equal("F", opw.bAnalyse.Tag)

        opw.tlv.Items(0).Checked = True
        Using Answer(Nothing, "Yes", "OK")
            opw.bRestore.PerformClick()
        End Using
        Assert.Null(Registry.GetValue(key, "A", Nothing))
        Assert.Null(Registry.GetValue(key, "A2", Nothing))
        Assert.Equal(2, opw.tlv.CheckedItems.Count)
        Registry.CurrentUser.DeleteSubKeyTree(key.Substring("HKEY_CURRENT_USER\".Length))
    End Sub

    ''' <summary>A shortcut file whose relative path (here absolute) names target.</summary>
    Private Shared Sub WriteShortcut(lnk As String, target As String)
        Dim data As New List(Of Byte)(New Byte(&H4B) {})
        data(0) = &H4C
        data(&H14) = &H88 ' HasRelativePath, IsUnicode
        data.AddRange(BitConverter.GetBytes(CUShort(target.Length)))
        data.AddRange(Text.Encoding.Unicode.GetBytes(target))
        File.WriteAllBytes(lnk, data.ToArray)
    End Sub

    <Fact>
    Public Sub LoadListsRecentAndAddedItemsAndRenameFollowsTheItem()
        ' Paths with capitals: the file system here tells case apart.
        Dim dir As String = Path.Combine(Path.GetTempPath(), "RA-" & Guid.NewGuid.ToString("N"))
        Dim recent As String = Path.Combine(dir, "Microsoft", "Windows", "Recent")
        Directory.CreateDirectory(recent)
        Dim doc As String = Path.Combine(dir, "Doc.txt"), added As String = Path.Combine(dir, "Added.txt")
        File.WriteAllText(doc, "d")
        File.WriteAllText(added, "a")
        WriteShortcut(Path.Combine(recent, "Doc.txt.lnk"), doc)
        WriteShortcut(Path.Combine(recent, "gone.txt.lnk"), Path.Combine(dir, "gone.txt"))
        raData = Path.Combine(dir, "ra.xml")
        xdRA.LoadXml("<RA_DATA><I1 path=""" & added & """ times=""3"" hidden=""N"" added=""Y"" /></RA_DATA>")
        Dim oldConfig As String = Environment.GetEnvironmentVariable("XDG_CONFIG_HOME")
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", dir)

        Dim raw As RAW = Global.My.MyProject.Forms.RAW
        raw.Show()
        raw.cbAll.Checked = True
        raw.tlv.Items.Clear()
        RALoadToList()
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", oldConfig)
        Assert.Equal({"Added.txt", "Doc.txt"}, raw.tlv.Items.Cast(Of ListViewItem).Select(Function(r) r.Text).OrderBy(Function(s) s))
        Assert.Equal(2, raAllItems.Count)
        Dim row As ListViewItem = raw.tlv.Items(doc)
        Assert.Equal({"1", "3"}, {row.SubItems("times").Text, raw.tlv.Items(added).SubItems("times").Text})

        ' A name with a character that can't stand in a file name is asked again.
        row.Selected = True
        Using Answer(New Queue(Of String)({"a:b.txt", "New.txt"}), "OK")
            RAToolbarClicked("Rename")
        End Using
        Dim renamed As String = Path.Combine(dir, "New.txt")
        Assert.True(File.Exists(renamed))
        Assert.False(File.Exists(doc))
        Assert.Equal({"New.txt", renamed}, {row.Text, row.Name})
        Assert.Contains(row, raAllItems)
        ' The exit's clean-up keeps the entries whose files exist.
        RACleanData()
        Assert.Equal("1", QueryItem(renamed).GetAttribute("times"))
        Assert.DoesNotContain(doc, File.ReadAllText(raData))
        Directory.Delete(dir, True)
    End Sub
End Class
