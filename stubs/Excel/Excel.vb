' A stand-in for Excel's interop assembly: no Excel and no COM run here. It holds only the members that
' the program's Export Data buttons call. It keeps the cells that are written, and where Excel would
' show the workbook (Visible set to True) it writes each sheet as CSV to "<sheet name>.csv" in the
' working folder. The formatting calls are accepted and change nothing.
Imports System.IO

Public Class Application
    Public ReadOnly Property Workbooks As New Workbooks

    Public WriteOnly Property Visible As Boolean
        Set(value As Boolean)
            If value Then
                For Each book In Workbooks.Added
                    For Each sheet In book.Sheets.Added
                        sheet.WriteCsv()
                    Next
                Next
            End If
        End Set
    End Property
End Class

Public Class Workbooks
    Friend ReadOnly Added As New List(Of Workbook)

    ''' <summary>
    ''' A new workbook holds one sheet, "Sheet1".
    ''' </summary>
    Public Function Add(Optional Template As Object = Nothing) As Workbook
        Dim book As New Workbook
        book.Sheets.Added.Add(New Worksheet With {.Name = "Sheet1"})
        Added.Add(book)
        Return book
    End Function
End Class

Public Class Workbook
    Public ReadOnly Property Sheets As New Sheets
End Class

Public Class Sheets
    Friend ReadOnly Added As New List(Of Worksheet)

    ''' <summary>
    ''' A sheet by its name, compared without case as in Excel.
    ''' </summary>
    Default Public ReadOnly Property Item(Index As Object) As Worksheet
        Get
            Return Added.Find(Function(sheet) String.Equals(sheet.Name, Index, StringComparison.OrdinalIgnoreCase))
        End Get
    End Property
End Class

Public Class Worksheet
    Friend ReadOnly Values As New Dictionary(Of Tuple(Of Integer, Integer), Object)

    Public Property Name As String
    Public ReadOnly Property Tab As New Tab

    Public ReadOnly Property Cells As Global.Microsoft.Office.Interop.Excel.Range
        Get
            Return New Global.Microsoft.Office.Interop.Excel.Range(Me, 0, 0)
        End Get
    End Property

    Public ReadOnly Property Columns As Global.Microsoft.Office.Interop.Excel.Range
        Get
            Return Cells
        End Get
    End Property

    Public Function Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Global.Microsoft.Office.Interop.Excel.Range
        Return Cells
    End Function

    Friend Sub WriteCsv()
        Dim rows = If(Values.Count = 0, 0, Values.Keys.Max(Function(key) key.Item1))
        Dim columns = If(Values.Count = 0, 0, Values.Keys.Max(Function(key) key.Item2))
        Dim lines As New List(Of String)
        For row = 1 To rows
            Dim fields As New List(Of String)
            For column = 1 To columns
                Dim value As Object = Nothing
                Values.TryGetValue(Tuple.Create(row, column), value)
                fields.Add(CsvField(Convert.ToString(value)))
            Next
            lines.Add(String.Join(",", fields))
        Next
        File.WriteAllLines(Name & ".csv", lines)
    End Sub

    Private Shared Function CsvField(text As String) As String
        If text.IndexOfAny({","c, """"c, ControlChars.Cr, ControlChars.Lf}) < 0 Then Return text
        Return """" & text.Replace("""", """""") & """"
    End Function
End Class

''' <summary>
''' One cell of a sheet (Cells(row, column)), or, for the formatting calls, the whole sheet.
''' </summary>
Public Class Range
    Private ReadOnly sheet As Worksheet
    Private ReadOnly row, column As Integer

    Friend Sub New(sheet As Worksheet, row As Integer, column As Integer)
        Me.sheet = sheet
        Me.row = row
        Me.column = column
    End Sub

    Default Public ReadOnly Property Item(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Range
        Get
            Return New Range(sheet, CInt(RowIndex), CInt(ColumnIndex))
        End Get
    End Property

    Public WriteOnly Property Value As Object
        Set(value As Object)
            sheet.Values(Tuple.Create(row, column)) = value
        End Set
    End Property

    Public ReadOnly Property Font As New Font
    Public Property HorizontalAlignment As Object
    Public Property VerticalAlignment As Object

    Public Sub AutoFit()
    End Sub
End Class

Public Class Font
    Public Property Bold As Object
End Class

Public Class Tab
    Public Property Color As Object
End Class

Public Enum XlHAlign
    xlHAlignCenter = -4108
End Enum
