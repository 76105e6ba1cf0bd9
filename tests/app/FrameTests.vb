Imports System.Windows.Forms
Imports Xunit

Public Class FrameTests
    ' Shows a new frame the way the start does; its Load opens the start module.
    Private Shared Function ShowFrame(startModule As String, lastModule As String) As P_Frame
        Global.My.MySettings.Default.start_module = startModule
        Global.My.MySettings.Default.last_module = lastModule
        Dim f As New P_Frame
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub StartModuleLOpensTheLastModule()
        Dim f As P_Frame = ShowFrame("L", "T")
        Assert.IsType(Of TOW)(f.MdiChildren.Single(Function(c) c.Text = "C"))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ClosingAsksWhileAFindRuns()
        Dim f As P_Frame = ShowFrame("D", "")
        Dim d2f As D2FW = f.MdiChildren.OfType(Of D2FW).Single()
        d2f.bFind.Tag = "F"
        ' Answers each question the close asks with the current answer.
        Dim answer As DialogResult = DialogResult.Cancel, asked As Integer
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each o As Form In Application.OpenForms
                                   If o.Modal Then asked += 1 : o.DialogResult = answer : Exit For
                               Next
                           End Sub
        t.Start()
        f.Close()
        Assert.False(f.IsDisposed)
        answer = DialogResult.Yes
        f.Close()
        t.Dispose()
        Assert.Equal(2, asked)
        Assert.True(f.IsDisposed)
        Assert.Equal("S", d2f.bFind.Tag)
    End Sub

    <Fact>
    Public Sub ExitSavesTheDuplicatesScopeSetInTheSession()
        Dim folder As String = IO.Path.GetTempPath().TrimEnd(IO.Path.DirectorySeparatorChar)
        Dim f As P_Frame = ShowFrame("D", "")
        With f.MdiChildren.OfType(Of D2FW).Single()
            .rbFF.Checked = True
            .lbFF.Items.Clear()
            .lbFF.Items.Add(folder)
        End With
        Using ModulesTests.AnswerDialogs("", "Yes")
            f.Close()
        End Using
        Assert.Equal("OF|" & folder, Global.My.MySettings.Default.sel_res)
    End Sub
End Class
