' Stand-in for Microsoft Excel's late-bound "Excel.Application" object: only what the list's
' export and import call, reading and writing real .xls (BIFF8) files with NPOI's HSSF.
Imports System.IO
Imports System.Runtime.InteropServices
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel

<ProgId("Excel.Application")>
Public Class Application
    Public ReadOnly Property Workbooks As New Workbooks

    ''' <summary>
    ''' Quit has an empty body and leaves nothing to end, unlike Excel's Application.Quit, which
    ''' closes the Excel application.
    ''' </summary>
    Public Sub Quit()
    End Sub
End Class

Public Class Workbooks
    Public Function Add() As Workbook
        Dim b As New HSSFWorkbook
        b.CreateSheet("Sheet1")
        Return New Workbook(b)
    End Function

    Public Function Open(fileName As String) As Workbook
        Using f As New FileStream(fileName, FileMode.Open, FileAccess.Read)
            Return New Workbook(New HSSFWorkbook(f))
        End Using
    End Function
End Class

Public Class Workbook
    Private ReadOnly book As HSSFWorkbook

    Public Sub New(b As HSSFWorkbook)
        book = b
    End Sub

    Public ReadOnly Property Worksheets(index As Integer) As Worksheet
        Get
            Return New Worksheet(book.GetSheetAt(index - 1))
        End Get
    End Property

    Public Sub SaveAs(fileName As String)
        Using f As New FileStream(fileName, FileMode.Create, FileAccess.Write)
            book.Write(f)
        End Using
    End Sub

    ''' <summary>
    ''' Close ignores saveChanges and never saves, unlike Excel's Workbook.Close, which saves the
    ''' workbook first when it is passed True.
    ''' </summary>
    Public Sub Close(Optional saveChanges As Object = Nothing)
    End Sub
End Class

Public Class Worksheet
    Private ReadOnly sheet As ISheet

    Public Sub New(s As ISheet)
        sheet = s
    End Sub

    Public ReadOnly Property Cells(row As Integer, column As Integer) As Range
        Get
            Return New Range(sheet, row, column)
        End Get
    End Property

    Public ReadOnly Property UsedRange As UsedRange
        Get
            Dim rows = 0, cols = 0
            For Each r As IRow In sheet
                If r.LastCellNum > 0 Then
                    rows = Math.Max(rows, r.RowNum + 1)
                    cols = Math.Max(cols, CInt(r.LastCellNum))
                End If
            Next
            Return New UsedRange(rows, cols)
        End Get
    End Property
End Class

Public Class Range
    Private ReadOnly sheet As ISheet
    Private ReadOnly row As Integer, column As Integer

    Public Sub New(s As ISheet, r As Integer, c As Integer)
        sheet = s : row = r - 1 : column = c - 1
    End Sub

    Public Property Value As Object
        Get
            Dim r = sheet.GetRow(row)
            Dim c = If(r Is Nothing, Nothing, r.GetCell(column))
            If c Is Nothing Then Return Nothing
            Select Case c.CellType
                Case CellType.String : Return c.StringCellValue
                ' A number comes back as a Double even when the cell is formatted as a date,
                ' unlike Excel's Range.Value, which gives a Date there; boolean and formula cells
                ' give Nothing here, where Excel gives their value.
                Case CellType.Numeric : Return c.NumericCellValue
                Case Else : Return Nothing
            End Select
        End Get
        Set(v As Object)
            Dim r = If(sheet.GetRow(row), sheet.CreateRow(row))
            Dim c = If(r.GetCell(column), r.CreateCell(column))
            c.SetCellValue(CStr(v))
        End Set
    End Property
End Class

Public Class UsedRange
    Public ReadOnly Property Rows As Counted
    Public ReadOnly Property Columns As Counted

    Public Sub New(r As Integer, c As Integer)
        Rows = New Counted(r) : Columns = New Counted(c)
    End Sub
End Class

Public Class Counted
    Public ReadOnly Property Count As Integer

    Public Sub New(n As Integer)
        Count = n
    End Sub
End Class
