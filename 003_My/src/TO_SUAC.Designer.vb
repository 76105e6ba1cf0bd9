<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TO_SUAC
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tlv = New BRIROVO.UIControl.TListView()
        Me.il = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'tlv
        '
        Me.tlv.Location = New System.Drawing.Point(12, 12)
        Me.tlv.Name = "tlv"
        Me.tlv.ShowItemToolTips = True
        Me.tlv.Size = New System.Drawing.Size(360, 240)
        Me.tlv.SmallImageList = Me.il
        Me.tlv.UseCompatibleStateImageBehavior = False
        Me.tlv.View = System.Windows.Forms.View.List
        '
        'il
        '
        Me.il.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.il.ImageSize = New System.Drawing.Size(16, 16)
        '
        'TO_SUAC
        '
        Me.ClientSize = New System.Drawing.Size(384, 300)
        Me.Controls.Add(Me.tlv)
        Me.Name = "TO_SUAC"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents tlv As BRIROVO.UIControl.TListView
    Friend WithEvents il As System.Windows.Forms.ImageList
End Class
