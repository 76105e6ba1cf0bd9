Imports System
Imports System.Collections
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.BRIROVO.UIControl
    Public Class TListView
        Inherits ListView

        Public Sub New()
            DoubleBuffered = True
        End Sub
    End Class

    ''' <summary>
    ''' A tree with check boxes, in which a node's check carries to its children.
    ''' </summary>
    Public Class TTreeView
        Inherits TreeView

        Public Sub New()
            CheckBoxes = True
        End Sub

        Protected Overrides Sub OnAfterCheck(ByVal e As TreeViewEventArgs)
            MyBase.OnAfterCheck(e)
            For Each child As TreeNode In e.Node.Nodes
                If child.Checked <> e.Node.Checked Then child.Checked = e.Node.Checked
            Next
        End Sub
    End Class

    Public Class TLinkLabel
        Inherits LinkLabel
    End Class

    ''' <summary>
    ''' Sorts list items by one column: by number for "BYNUM&lt;number&gt;" tags, else by number or
    ''' date when both values parse, else as text.
    ''' </summary>
    Public Class ListViewItemComparer
        Implements IComparer

        Private _column As Integer
        Private _order As SortOrder

        Public Sub New(ByVal column As Integer, ByVal order As SortOrder)
            _column = column
            _order = order
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Dim a As ListViewItem.ListViewSubItem = SubItemOf(x)
            Dim b As ListViewItem.ListViewSubItem = SubItemOf(y)
            Dim result As Integer
            Dim numA, numB As Double
            Dim dateA, dateB As Date
            If NumberTag(a, numA) AndAlso NumberTag(b, numB) Then
                result = numA.CompareTo(numB)
            ElseIf Double.TryParse(a.Text, numA) AndAlso Double.TryParse(b.Text, numB) Then
                result = numA.CompareTo(numB)
            ElseIf Date.TryParse(a.Text, dateA) AndAlso Date.TryParse(b.Text, dateB) Then
                result = dateA.CompareTo(dateB)
            Else
                result = String.Compare(a.Text, b.Text)
            End If
            If _order = SortOrder.Descending Then Return -result
            Return result
        End Function

        Private Function SubItemOf(ByVal item As Object) As ListViewItem.ListViewSubItem
            Dim lvi As ListViewItem = CType(item, ListViewItem)
            If _column < lvi.SubItems.Count Then Return lvi.SubItems(_column)
            Return New ListViewItem.ListViewSubItem()
        End Function

        Private Shared Function NumberTag(ByVal subItem As ListViewItem.ListViewSubItem, ByRef value As Double) As Boolean
            Dim tag As String = TryCast(subItem.Tag, String)
            Return tag IsNot Nothing AndAlso tag.StartsWith("BYNUM") AndAlso Double.TryParse(tag.Substring(5), value)
        End Function
    End Class

    ''' <summary>
    ''' Paints the hovered menu item in the given colour.
    ''' </summary>
    Public Class CMSMouseOverColorRenderer
        Inherits ToolStripProfessionalRenderer

        Private _hoverColor As Color

        Public Sub New(ByVal hoverColor As Color)
            _hoverColor = hoverColor
        End Sub

        Protected Overrides Sub OnRenderMenuItemBackground(ByVal e As ToolStripItemRenderEventArgs)
            If e.Item.Selected AndAlso e.Item.Enabled Then
                Using brush As New SolidBrush(_hoverColor)
                    e.Graphics.FillRectangle(brush, New Rectangle(Point.Empty, e.Item.Size))
                End Using
            Else
                MyBase.OnRenderMenuItemBackground(e)
            End If
        End Sub
    End Class
End Namespace
