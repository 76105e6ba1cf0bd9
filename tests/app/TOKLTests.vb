Imports System.IO
Imports System.Windows.Forms
Imports Xunit

Public Class TOKLTests
    ''' <summary>An executable script that creates the file marker when it runs.</summary>
    Private Shared Function Script(marker As String) As String
        Dim p As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        File.WriteAllText(p, "#!/bin/sh" & vbLf & "touch '" & marker & "'" & vbLf)
        Process.Start("chmod", "+x " & p).WaitForExit()
        Return p
    End Function

    <Fact>
    Public Sub AHotkeyLaunchesTheTileWhoseKeysMatch()
        Dim marker As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        KL_Declarer.allSBs.Clear()
        KL_Declarer.allSBs.Add(New KL_StartBlock(Script(marker), "Ctrl+L1"))
        Try
            Assert.False(KL_Services.LaunchSB(Keys.D1, Keys.None))
            Assert.False(KL_Services.LaunchSB(Keys.D1, Keys.Alt))
            Assert.False(KL_Services.LaunchSB(Keys.D2, Keys.Control))
            Assert.False(File.Exists(marker))
            ' Ctrl is read before Alt, as the key box writes it.
            Assert.True(KL_Services.LaunchSB(Keys.D1, Keys.Control Or Keys.Alt))
            Dim waited As Integer
            While Not File.Exists(marker) AndAlso waited < 5000
                Threading.Thread.Sleep(100) : waited += 100
            End While
            Assert.True(File.Exists(marker))
        Finally
            KL_Declarer.allSBs.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub TheSkipUacListIsKeptAndFillsTheTrayMenu()
        Dim program As String = Script(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()))
        Dim gone As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Global.My.Settings.to_suac = ""
        Try
            TO_Services.LoadSUACList()
            TO_Services.LoadSUACApp(program)
            TO_Services.LoadSUACApp(program)
            TO_Services.LoadSUACApp(gone)
            TO_Services.SaveSUACList()
            Assert.Equal(program, Global.My.Settings.to_suac)
            Dim tray As ContextMenuStrip = Global.My.MyProject.Forms.P_Frame.cmsSUAC
            Assert.Equal({Path.GetFileNameWithoutExtension(program) & "|" & program}, tray.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text & "|" & i.Tag.ToString))
            ' A program that is gone is left out when the list is loaded again.
            File.Delete(program)
            TO_Services.LoadSUACList()
            Assert.Empty(Global.My.MyProject.Forms.TO_SUAC.tlv.Items)
            Assert.Empty(tray.Items)
        Finally
            Global.My.Settings.to_suac = ""
            Global.My.Settings.Save()
            TO_Services.LoadSUACList()
        End Try
    End Sub
End Class
