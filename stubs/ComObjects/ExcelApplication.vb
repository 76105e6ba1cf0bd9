' Stand-in for Excel.Application, Microsoft Excel's automation server, which is not on this
' machine. CreateObject("Excel.Application") finds Excel.Application by its ProgId. It keeps the
' cells it is given, and SaveAs writes them to the named file as tab-separated text, one row a
' line. The number format, font and column width calls are taken; plain text has none of them.
Imports System.Runtime.InteropServices

Namespace Excel

    <ProgId("Excel.Application")>
    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks(Me)
        Public Property Selection As Range

        ' Excel 11 keeps the .xls name, under which a tab-separated text file opens; from 12 on the
        ' app saves under .xlsx, which must be a zip package.
        Public ReadOnly Property Version As String = "11.0"

        Public ReadOnly Property ActiveWorkbook As Workbook
            Get
                Return Workbooks.Last()
            End Get
        End Property

        ''' <summary>The active workbook's sheet; each workbook here has one.</summary>
        Public ReadOnly Property Worksheets(index As Integer) As Worksheet
            Get
                Return ActiveWorkbook.Sheet
            End Get
        End Property

        Public ReadOnly Property Cells As Range
            Get
                Return ActiveWorkbook.Sheet.Cells
            End Get
        End Property

        Public Sub Quit()
            Workbooks.Clear()
        End Sub
    End Class

    Public Class Workbooks
        Inherits List(Of Workbook)
        Private ReadOnly app As Application

        Friend Sub New(app As Application)
            Me.app = app
        End Sub

        Public Overloads Function Add() As Workbook
            MyBase.Add(New Workbook(app))
            Return Last()
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Sheet As Worksheet

        Friend Sub New(app As Application)
            Sheet = New Worksheet(app)
        End Sub

        Public Sub SaveAs(fileName As String)
            IO.File.WriteAllText(fileName, Sheet.ToText(), Text.Encoding.UTF8)
        End Sub
    End Class

    Public Class Worksheet
        Friend ReadOnly App As Application
        Private ReadOnly values As New Dictionary(Of Tuple(Of Integer, Integer), Object)

        Friend Sub New(app As Application)
            Me.App = app
        End Sub

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me)
            End Get
        End Property

        Public Property Cells(row As Integer, column As Integer) As Object
            Get
                Dim value As Object = Nothing
                values.TryGetValue(Tuple.Create(row, column), value)
                Return value
            End Get
            Set(value As Object)
                values(Tuple.Create(row, column)) = value
            End Set
        End Property

        Public ReadOnly Property Columns(address As String) As Range
            Get
                Return New Range(Me)
            End Get
        End Property

        ''' <summary>Rows 1 to the last one used, each cell to the last column used, joined by tabs.</summary>
        Friend Function ToText() As String
            If values.Count = 0 Then Return ""
            Dim lastRow As Integer = values.Keys.Max(Function(k) k.Item1)
            Dim lastColumn As Integer = values.Keys.Max(Function(k) k.Item2)
            Dim text As New Text.StringBuilder
            For row As Integer = 1 To lastRow
                text.AppendLine(String.Join(vbTab, Enumerable.Range(1, lastColumn).Select(Function(c) Convert.ToString(Cells(row, c)))))
            Next
            Return text.ToString()
        End Function
    End Class

    Public Class Range
        Private ReadOnly sheet As Worksheet
        Public Property NumberFormatLocal As String
        Public ReadOnly Property Font As New Font

        Friend Sub New(sheet As Worksheet)
            Me.sheet = sheet
        End Sub

        Public ReadOnly Property EntireColumn As Range
            Get
                Return Me
            End Get
        End Property

        Public Sub [Select]()
            sheet.App.Selection = Me
        End Sub

        Public Sub AutoFit()
        End Sub
    End Class

    Public Class Font
        Public Property Name As String
        Public Property Size As Double
    End Class

End Namespace
