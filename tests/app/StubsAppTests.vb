Imports System.IO
Imports System.Windows.Forms
Imports Xunit

Public Class StubsAppTests
    ''' <summary>Answers the app's modal dialogs as a user would: names the file in the save dialog, and says No to the question after it.</summary>
    Private Shared Function AnswerDialogs(fileName As String) As Timer
        Dim answer As New Timer With {.Interval = 200}
        AddHandler answer.Tick,
            Sub()
                For Each dialog As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                    Dim nameBox As ComboBox = dialog.Controls.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                    If nameBox IsNot Nothing Then nameBox.Text = fileName
                    dialog.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = "Save" OrElse b.Text = "No")?.PerformClick()
                Next
            End Sub
        answer.Start()
        Return answer
    End Function

    <Fact>
    Public Sub ExportToXlsWritesTheListRows()
        ' The save dialog's filter comes from the language file, which the splash loads.
        P_Declarer.startPath = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c, "\"c)
        Using New P_Splash()
        End Using
        Dim file As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & ".xls")
        Dim list As ListView = P_Services.GetResultList()
        list.Items.Clear()
        list.Items.Add(New ListViewItem(Enumerable.Range(1, list.Columns.Count).Select(Function(i) "cell" & i).ToArray()))
        ' The save dialog opens in the folder it showed last or, where that is gone, on the desktop, which this machine may lack.
        Dim oldDesktop As String = Environment.GetEnvironmentVariable("XDG_DESKTOP_DIR")
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", Path.GetTempPath())
        Try
            Using AnswerDialogs(file)
                P_Services.OutputResources("CL")
            End Using
        Finally
            Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", oldDesktop)
        End Try
        Dim header As String = String.Join(vbTab, list.Columns.Cast(Of ColumnHeader)().Select(Function(c) c.Text.Trim()))
        Assert.Equal({header, String.Join(vbTab, list.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))}, IO.File.ReadAllLines(file))
    End Sub

    <Fact>
    Public Sub RecycleBinScanListsAFileInTheTrash()
        Dim dataHome As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Dim trashed As String = Path.Combine(dataHome, "Trash", "files", "note.txt")
        Directory.CreateDirectory(Path.GetDirectoryName(trashed))
        Directory.CreateDirectory(Path.Combine(dataHome, "Trash", "info"))
        IO.File.WriteAllText(trashed, "hello")
        IO.File.WriteAllText(Path.Combine(dataHome, "Trash", "info", "note.txt.trashinfo"), "[Trash Info]" & vbLf & "Path=/home/someone/my%20note.txt" & vbLf)
        Dim oldDataHome As String = Environment.GetEnvironmentVariable("XDG_DATA_HOME")
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", dataHome)
        Try
            CL_Services.ScanSys("sys.rb")
        Finally
            Environment.SetEnvironmentVariable("XDG_DATA_HOME", oldDataHome)
        End Try
        Dim item As ListViewItem = Global.My.MyProject.Forms.CLW.tlvSys.Items.Cast(Of ListViewItem)().Single(Function(i) CType(i.Tag, Dictionary(Of String, String))("location") = "FOF:" & trashed)
        Assert.Equal("/home/someone/my note.txt", item.SubItems(1).Text)
        Assert.Equal("BYNUM5", item.SubItems(2).Tag)
    End Sub
End Class
