#Region " Imports "
Imports System.IO
#End Region

''' <summary>
''' Lists the ready drives with check boxes for D2FW's "only these drives" scope. OK fills
''' selectedDrives with the drive roots and D2FW.tbDrives with their names.
''' </summary>
Public Class D2F_DrivesSelector

#Region " Standard Form Cosmetics & Language "
    Private Sub Buttons_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles lCancel.MouseEnter, lOK.MouseEnter
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        CType(sender, Control).BackColor = theme("banner")
    End Sub
    Private Sub Buttons_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles lCancel.MouseLeave, lOK.MouseLeave
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        CType(sender, Control).BackColor = Nothing
    End Sub

    Sub New()
        InitializeComponent()
        LoadLangText()
        ' The image order sets each item's index: 0 drive, 1 CD, 2 network, 3 system drive.
        il.Images.Add(My.Resources.drive16)
        il.Images.Add(My.Resources.rom16)
        il.Images.Add(My.Resources.network16)
        il.Images.Add(My.Resources.sys_drive16)
    End Sub

    Private Sub LoadLangText()
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        Text = Nosa(AccessibleDescription)
        P_Services.LoadControlsText(Me, Me.tt)
    End Sub

    Private Sub SetTheme()
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        BackColor = theme("main")
    End Sub

    Private Sub Me_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        SetTheme()
        LoadDrives()
    End Sub
#End Region

    ''' <summary>
    ''' Lists the ready drives as "Label (D:)", network drives by their share name, and checks
    ''' those in selectedDrives.
    ''' </summary>
    Private Sub LoadDrives()
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        lv.Items.Clear()
        Dim sysdrv As String = Environment.GetEnvironmentVariable("SystemDrive") & ""
        For Each drive As DriveInfo In DriveInfo.GetDrives()
            If Not drive.IsReady Then Continue For
            Dim root As String = " (" & drive.Name.ToUpper.Replace(":\", ":") & ")"
            Dim item As ListViewItem
            If drive.DriveType = DriveType.CDRom Then
                item = lv.Items.Add(drive.Name, drive.VolumeLabel & root, 1)
            ElseIf drive.DriveType = DriveType.Network Then
                item = lv.Items.Add(drive.Name, CType(New IWshRuntimeLibrary.FileSystemObjectClass().GetDrive(drive.Name), IWshRuntimeLibrary.IDrive).ShareName & root, 2)
            ElseIf sysdrv.Length > 0 AndAlso drive.Name.ToLower.StartsWith(sysdrv.ToLower) Then
                item = lv.Items.Add(drive.Name, drive.VolumeLabel & root, 3)
            Else
                item = lv.Items.Add(drive.Name, drive.VolumeLabel & root, 0)
            End If
            item.Checked = selectedDrives.Contains(drive.Name)
        Next
    End Sub

    Private Sub Buttons_Click(sender As Object, e As EventArgs) Handles lOK.Click, lCancel.Click
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        If CType(sender, Control).Name = "lOK" Then
            selectedDrives.Clear()
            Dim names As New List(Of String)
            For Each item As ListViewItem In lv.CheckedItems
                selectedDrives.Add(item.Name)
                names.Add(item.Text)
            Next
            D2FW.tbDrives.Text = String.Join(", ", names)
            D2FW.rbSpecify.Checked = True
        End If
        Close()
    End Sub

End Class
