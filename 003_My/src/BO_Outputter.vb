' Edits the output settings (target file, standard or custom mode, header, chosen fields, size
' unit, precision), keeps them in My.Settings and starts the output. On load the controls are
' filled from the settings while _loading is True, so that SettingsChanged ignores the change
' events this raises. After loading, any later edit makes SettingsChanged write every control back
' and save at once. Reset writes defaults and reruns the load handler, while OK runs
' BOOutputChecker and then BOOutputResources between the wait and after prompts. Each procedure
' ignores errors unless startPath ends in "Debug".
Imports System.IO
Imports System.Security.Permissions
Imports System.Math
Imports System.Drawing.Text
Imports System.Drawing.Imaging

Public Class BO_Outputter
    Inherits System.Windows.Forms.Form
#Region "Style Events & Handlers"
    Private Sub Buttons_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lReset.MouseEnter, lOK.MouseEnter, lCancel.MouseEnter
        ' Outside a path ending in "Debug", a failing statement is skipped and execution continues
        ' with the next one; under Debug the exception surfaces.
        If Not startPath Like "*Debug" Then On Error Resume Next
        CType(sender, Control).BackColor = theme("banner")
    End Sub
    Private Sub Buttons_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lReset.MouseLeave, lOK.MouseLeave, lCancel.MouseLeave
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Assigning Nothing gives Color.Empty, so the label goes back to its parent's background
        ' and the hover color is undone.
        CType(sender, Control).BackColor = Nothing
    End Sub
    Private Sub lCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lCancel.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        Me.Close()
    End Sub
    Private Sub lOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lOK.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' The label only forwards to bOK, so the OK logic lives in the single Buttons_Click
        ' handler.
        bOK.PerformClick()
    End Sub
#End Region
    'Loading module
    Dim _loading As Boolean = True
    Private Sub Me_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not startPath Like "*Debug" Then On Error Resume Next
        LoadLangText()
        ' Set again because this handler is also called after a reset, when the flag is already
        ' False.
        _loading = True                                               'Load user preferences
        With My.Settings
            tbFile.Text = .bo_output_file
            ' Only "S" selects standard mode; any other stored value selects custom.
            If .bo_output_mode = "S" Then rbStandard.Checked = True Else rbCustom.Checked = True
            cbHeader.Checked = .bo_output_header
            ' The fields setting is a string of letter codes, and each box is checked if its
            ' letter appears anywhere in it, e.g. "FS" checks only cbFPath and cbSize.
            cbName.Checked = .bo_output_fields.Contains("N")
            cbPath.Checked = .bo_output_fields.Contains("P")
            cbFPath.Checked = .bo_output_fields.Contains("F")
            cbSize.Checked = .bo_output_fields.Contains("S")
            cbType.Checked = .bo_output_fields.Contains("T")
            cbCreated.Checked = .bo_output_fields.Contains("C")
            cbModified.Checked = .bo_output_fields.Contains("M")
            cbAccessed.Checked = .bo_output_fields.Contains("A")
            ' An unknown unit code matches no case and leaves the radio buttons as they were.
            Select Case .bo_output_unit
                Case "S" : rbSmart.Checked = True
                Case "B" : rbBytes.Checked = True
                Case "K" : rbKB.Checked = True
                Case "M" : rbMB.Checked = True
                Case "G" : rbGB.Checked = True
                Case "T" : rbTB.Checked = True
            End Select
            ' A stored value outside the control's Minimum to Maximum range raises an error, which
            ' is skipped outside Debug.
            nudPrecision.Value = .bo_output_precision
        End With
        ' From here on, control changes are saved, and the theme is applied after the settings.
        _loading = False
        SetTheme()
    End Sub
    ''' <summary>
    ''' Shared by three radio buttons and dispatched on the sender's name, so renaming a control
    ''' silently drops its case.
    ''' </summary>
    Private Sub rbStandard_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSmart.CheckedChanged, rbStandard.CheckedChanged, rbBytes.CheckedChanged
        If Not startPath Like "*Debug" Then On Error Resume Next
        Select Case CType(sender, Control).Name
            Case "rbStandard"                                         'Controls availablity of controls which should or should not be available in Standard mode
                cbHeader.Enabled = rbCustom.Checked
                lPro.Enabled = rbCustom.Checked
                cbName.Enabled = rbCustom.Checked
                cbPath.Enabled = rbCustom.Checked
                cbFPath.Enabled = rbCustom.Checked
                cbSize.Enabled = rbCustom.Checked
                cbType.Enabled = rbCustom.Checked
                cbCreated.Enabled = rbCustom.Checked
                cbModified.Enabled = rbCustom.Checked
                cbAccessed.Enabled = rbCustom.Checked
                lUnit.Enabled = rbCustom.Checked
                pUnit.Enabled = rbCustom.Checked
                ' Precision is usable only in custom mode with a unit other than Smart or Bytes.
                lPrecision.Enabled = rbCustom.Checked AndAlso Not rbSmart.Checked AndAlso Not rbBytes.Checked
                nudPrecision.Enabled = rbCustom.Checked AndAlso Not rbSmart.Checked AndAlso Not rbBytes.Checked
            Case "rbBytes"
                lPrecision.Enabled = Not rbBytes.Checked              'Precison availability in Bytes mode
                nudPrecision.Enabled = Not rbBytes.Checked
            Case "rbSmart"
                lPrecision.Enabled = Not rbSmart.Checked              'Precison availability in Smart mode
                nudPrecision.Enabled = Not rbSmart.Checked
        End Select
    End Sub
    Private Sub SettingsChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudPrecision.ValueChanged, cbCreated.CheckedChanged, cbFPath.CheckedChanged, tbFile.TextChanged, cbHeader.CheckedChanged, cbModified.CheckedChanged, cbName.CheckedChanged, cbPath.CheckedChanged, cbSize.CheckedChanged, cbType.CheckedChanged, cbAccessed.CheckedChanged, rbGB.CheckedChanged, rbKB.CheckedChanged, rbMB.CheckedChanged, rbSmart.CheckedChanged, rbStandard.CheckedChanged, rbTB.CheckedChanged
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Every change rewrites all settings together, not just the one that changed.
        If _loading Then Exit Sub
        With My.Settings
            .bo_output_file = tbFile.Text.Trim
            .bo_output_mode = IIf(rbStandard.Checked, "S", "C").ToString
            .bo_output_header = cbHeader.Checked
            ' Letters are joined in the fixed order N, P, F, S, T, C, M, A, so checking cbName and
            ' cbSize stores "NS", which the load handler reads back with Contains.
            .bo_output_fields = IIf(cbName.Checked, "N", "").ToString & IIf(cbPath.Checked, "P", "").ToString & IIf(cbFPath.Checked, "F", "").ToString & IIf(cbSize.Checked, "S", "").ToString & IIf(cbType.Checked, "T", "").ToString & IIf(cbCreated.Checked, "C", "").ToString & IIf(cbModified.Checked, "M", "").ToString & IIf(cbAccessed.Checked, "A", "").ToString
            ' The nested IIf picks the first checked unit in order, and falls through to "T" when
            ' none of Smart, Bytes, KB, MB or GB is checked.
            .bo_output_unit = IIf(rbSmart.Checked, "S", IIf(rbBytes.Checked, "B", IIf(rbKB.Checked, "K", IIf(rbMB.Checked, "M", IIf(rbGB.Checked, "G", "T"))))).ToString
            .bo_output_precision = nudPrecision.Value
            .Save()
        End With
    End Sub
    Private Sub Buttons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bOK.Click, lReset.Click, bSel.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        Select Case CType(sender, Control).Name
            Case "lReset"                                             'Reset user preferences
                With My.Settings
                    ' Defaults point the output at a text file on the user's desktop.
                    .bo_output_file = Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "\WE_Output.txt"
                    .bo_output_mode = "S"
                    .bo_output_header = True
                    .bo_output_fields = "FS"
                    .bo_output_unit = "S"
                    .bo_output_precision = 1
                    My.Settings.Save()
                    ' Reloading shows the defaults in the controls, and _loading stops that reload
                    ' from saving again; it also reapplies the language text and theme.
                    Me_Load(Me, New EventArgs)
                End With
            Case "bOK"
                ' Output runs only if the checker returns True, and lProgress shows the prompt
                ' while it runs.
                If Not BOOutputChecker() Then Exit Sub
                WaitPrompt(Nosa("outputting"), Me, lProgress)
                BOOutputResources()
                AfterPrompt(Me, lProgress)
            Case "bSel"                                               'Set output file
                Dim lf As New SaveFileDialog
                lf.Filter = Nosa("ams_filter")
                ' The suggested file name carries today's date as yyyyMMdd.
                lf.FileName = "WE_Output_" & Format(Now, "yyyyMMdd")
                With lf
                    Select Case .ShowDialog
                        Case Windows.Forms.DialogResult.OK, Windows.Forms.DialogResult.Yes
                            ' Setting the text raises TextChanged, so the chosen path is saved
                            ' through SettingsChanged.
                            tbFile.Text = .FileName
                    End Select
                End With
        End Select
    End Sub
    Private Sub LoadLangText()
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' The form's AccessibleDescription is the key passed to Nosa for the title.
        Me.Text = Nosa(Me.AccessibleDescription)                      'Form title
        LoadControlsText(Me, tt)                                      'All other controls' text
        ' Translated text changes control widths, so the controls are laid out again from left to
        ' right, with 9 pixel gaps between radio buttons and 2 pixel gaps between checkboxes.
        rbCustom.Left = rbStandard.Left + rbStandard.Width + 9
        cbPath.Left = cbName.Left + cbName.Width + 2
        cbFPath.Left = cbPath.Left + cbPath.Width + 2
        cbSize.Left = cbFPath.Left + cbFPath.Width + 2
        cbType.Left = cbSize.Left + cbSize.Width + 2
        cbCreated.Left = cbType.Left + cbType.Width + 2
        cbModified.Left = cbCreated.Left + cbCreated.Width + 2
        cbAccessed.Left = cbModified.Left + cbModified.Width + 2
        rbBytes.Left = rbSmart.Left + rbSmart.Width + 9
        rbKB.Left = rbBytes.Left + rbBytes.Width + 9
        rbMB.Left = rbKB.Left + rbKB.Width + 9
        rbGB.Left = rbMB.Left + rbMB.Width + 9
        rbTB.Left = rbGB.Left + rbGB.Width + 9
        nudPrecision.Left = lPrecision.Left + lPrecision.Width + 9
        ' Panel p ends 9 pixels past the last checkbox, and the form is made 18 pixels wider than
        ' the panel.
        p.Width = cbAccessed.Left + cbAccessed.Width + 9
        Me.ClientSize = New Size(p.Width + 18, Me.ClientSize.Height)
        ' bSel sits 9 pixels in from the panel's right edge, and tbFile stretches from lFile up to
        ' 9 pixels before bSel.
        bSel.Left = p.Width - 9 - bSel.Width
        tbFile.Left = lFile.Left + lFile.Width + 9
        tbFile.Width = bSel.Left - 9 - tbFile.Left
        With lCancel
            ' Turning AutoSize on and then off measures the width the text needs, then fixes the
            ' height at 27 while keeping that width; the same is done for lOK and lReset.
            .AutoSize = True
            Dim temp As Integer = .Width
            .AutoSize = False
            .Size = New Size(temp, 27)
        End With
        With lOK
            .AutoSize = True
            Dim temp As Integer = .Width
            .AutoSize = False
            .Size = New Size(temp, 27)
        End With
        With lReset
            .AutoSize = True
            Dim temp As Integer = .Width
            .AutoSize = False
            .Size = New Size(temp, 27)
        End With
        ' lCancel is placed 9 pixels in from the right edge and lOK 9 pixels to its left; lReset
        ' keeps its designer position.
        lCancel.Left = ClientSize.Width - 9 - lCancel.Width
        lOK.Left = lCancel.Left - 9 - lOK.Width
    End Sub
    Private Sub nudPrecision_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudPrecision.LostFocus
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Rewriting Text from Value throws away typed text that the control did not accept as a
        ' value.
        nudPrecision.Text = nudPrecision.Value.ToString               'To prevent entering erratic value
    End Sub
    Private Sub SetTheme()
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' These are the same theme entries used by the label hover handlers, so the bSel hover
        ' color matches them.
        Me.BackColor = theme("main")
        bSel.BackColor = theme("main")
        bSel.FlatAppearance.MouseOverBackColor = theme("banner")
    End Sub
End Class
