Imports System.IO
Imports System.Windows.Forms
Imports Xunit

Public Class BOTests
    ''' <summary>The new names BORenamePreview gives to items named as given.</summary>
    Private Shared Function Preview(pattern As String, start As Integer, caseIndex As Integer, ParamArray names() As String) As String()
        Dim lv As New ListView
        For Each n As String In names
            lv.Items.Add(n).SubItems.Add("")
        Next
        BORenamePreview(pattern, start, GetCaseCodeByIndex(caseIndex), lv)
        Return lv.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text).ToArray
    End Function

    <Fact>
    Public Sub RenamePreviewAppliesNameCounterAndExtension()
        Assert.Equal({"a_09.txt", "b_10.JPG", "c_11"}, Preview("*_##", 9, 0, "a.txt", "b.JPG", "c"))
        Assert.Equal({"a.txt"}, Preview("*.", 1, 0, "a.txt"))
        Assert.Equal({"x1-a.log"}, Preview("x#-*.log", 1, 0, "a.txt"))
    End Sub

    <Fact>
    Public Sub RenamePreviewAppliesEachCaseCode()
        Dim expected() As String = {"my File.Txt", "My File.Txt", "my file.Txt", "my File.txt", "my file.txt", "MY FILE.Txt", "my File.TXT", "MY FILE.TXT"}
        For i As Integer = 0 To 7
            Assert.Equal(expected(i), Preview("*", 1, i, "my File.Txt")(0))
        Next
    End Sub

    ''' <summary>Runs BOOutputResources and closes the message box it shows when it is done.</summary>
    Private Shared Sub OutputClosingMessageBox()
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                       If f.Modal Then t.Stop() : f.Close()
                                   Next
                               End Sub
            t.Start()
            BOOutputResources()
        End Using
    End Sub

    <Fact>
    Public Sub OutputWritesTargetsInStandardAndCustomMode()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "bo-output-" & Guid.NewGuid.ToString("N"))
        Dim src As String = Path.Combine(dir, "src")
        Directory.CreateDirectory(src)
        Dim f As String = Path.Combine(src, "a.txt")
        File.WriteAllBytes(f, New Byte(2047) {})
        Global.My.MyProject.Forms.BOW.tlvTarget.Items.Clear()
        Global.My.MyProject.Forms.BOW.tlvTarget.Items.Add(f)
        Global.My.MyProject.Forms.BOW.tlvTarget.Items.Add(src)
        With Global.My.MySettings.Default
            .bo_output_file = Path.Combine(dir, "out.csv")
            .bo_output_mode = "S"
            OutputClosingMessageBox()
            Assert.Equal({"""" & f & """", """" & src & """"}, File.ReadAllLines(.bo_output_file))

            .bo_output_file = Path.Combine(dir, "out.txt")
            .bo_output_mode = "C"
            .bo_output_header = True
            .bo_output_fields = "NS"
            .bo_output_unit = "K"
            .bo_output_precision = 1
            OutputClosingMessageBox()
            Assert.Equal({Nosa("name1") & vbTab & Nosa("size1"), "a.txt" & vbTab & "2.0 KB", "src" & vbTab & "2.0 KB"}, File.ReadAllLines(.bo_output_file))
        End With
        Directory.Delete(dir, True)
    End Sub

    <Fact>
    Public Sub RenameGivesTheTargetListTheNewPath()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "bo-rename-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(dir)
        Dim f As String = Path.Combine(dir, "a.txt")
        File.WriteAllText(f, "a")
        Global.My.MyProject.Forms.BOW.tlvTarget.Items.Clear()
        Global.My.MyProject.Forms.BOW.tlvTarget.Items.Add(f)
        ' The first template's entry is also the tail of the second's; only the first is rewritten.
        Global.My.Settings.bo_rename_temps = "|T:*_#:1:NO|MyT:*_#:1:NO|"
        Dim renamer As BO_Renamer = Global.My.MyProject.Forms.BO_Renamer
        ' Once the renamer shows, the pattern is typed and OK clicked; the question and the notice that follow are answered Yes and OK.
        Dim typed As Boolean = False
        Using t As New Timer With {.Interval = 100}, answer As Timer = ModulesTests.AnswerDialogs("", "Yes", "OK")
            AddHandler t.Tick, Sub() If renamer.Visible AndAlso Not typed Then typed = True : renamer.tbPattern.Text = "DOC_#" : renamer.bOK.PerformClick() : renamer.Close()
            t.Start()
            BORenameResources(f)
        End Using
        Assert.Equal(Path.Combine(dir, "DOC_1.txt"), Global.My.MyProject.Forms.BOW.tlvTarget.Items(0).Text)
        Assert.Equal("|T:DOC_#:1:NO|MyT:*_#:1:NO|", Global.My.Settings.bo_rename_temps)
        Directory.Delete(dir, True)
    End Sub
End Class
