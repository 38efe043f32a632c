' Stand-in for Microsoft.Office.Interop.Excel: Excel itself is a host program that this machine
' lacks. Only what the import (AddInfo_Many_) and the export (AttenceRecordDisplay) call, working on
' the real .xls files through NPOI's HSSF.
Imports System.IO
Imports System.Runtime.InteropServices
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel

Namespace Global.Microsoft.Office.Interop.Excel

    <ProgId("Excel.Application")>
    Friend Class Application
        Public Property Visible() As Boolean
        Public Property DisplayAlerts() As Boolean = True
        Public ReadOnly Workbooks As New Workbooks
        Public Selection As Range

        Public ReadOnly Property Application() As Application
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property Sheets() As Sheets
            Get
                Return ActiveWorkbook.Worksheets
            End Get
        End Property

        Public ReadOnly Property Cells() As Range
            Get
                Dim Book As Workbook = ActiveWorkbook
                Return New Range(Me, Book.File.GetSheetAt(Book.File.ActiveSheetIndex), 0, 0, 65535, 255)
            End Get
        End Property

        Public ReadOnly Property ActiveWorkbook() As Workbook
            Get
                Return Workbooks.Last
            End Get
        End Property

        Public Sub Quit()
            ' Quit only drops the opened workbooks, losing anything unsaved, and ends no process,
            ' unlike Excel, where Quit shuts the application down.
            Workbooks.Clear()
        End Sub
    End Class

    Friend Class ApplicationClass
        Inherits Application
    End Class

    Friend Class Workbooks
        Inherits List(Of Workbook)

        ''' <summary>
        ''' Only .xls files open, since each is read by HSSFWorkbook, unlike Excel, which opens
        ''' other formats too.
        ''' </summary>
        Public Function Open(ByVal Filename As String) As Workbook
            Using Stream As New FileStream(Filename, FileMode.Open, FileAccess.Read)
                Add(New Workbook With {.FullName = Filename, .File = New HSSFWorkbook(Stream)})
            End Using
            Return Last
        End Function
    End Class

    Friend Class Workbook
        Public FullName As String
        Public File As HSSFWorkbook

        Public Sub Save()
            Using Stream As New FileStream(FullName, FileMode.Create)
                File.Write(Stream)
            End Using
        End Sub

        Public ReadOnly Property Worksheets() As Sheets
            Get
                Return New Sheets With {.Book = Me}
            End Get
        End Property
    End Class

    Friend Class Sheets
        Public Book As Workbook

        ''' <summary>
        ''' Sheets are counted from 1.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal Index As Object) As Worksheet
            Get
                Return New Worksheet With {.Sheet = Book.File.GetSheetAt(CInt(Index) - 1)}
            End Get
        End Property
    End Class

    Friend Class Worksheet
        Public Sheet As ISheet

        ''' <summary>
        ''' One cell named by its address, such as "B7".
        ''' </summary>
        Public ReadOnly Property Range(ByVal Cell As String) As Range
            Get
                Dim Address As New NPOI.SS.Util.CellReference(Cell)
                Return New Range(Nothing, Sheet, Address.Row, Address.Col, Address.Row, Address.Col)
            End Get
        End Property

        ''' <summary>
        ''' The rows from the first used one to the last.
        ''' </summary>
        Public ReadOnly Property UsedRange() As Range
            Get
                Return New Range(Nothing, Sheet, Sheet.FirstRowNum, 0, Sheet.LastRowNum, 255)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A block of cells, rows Top to Bottom and columns Left to Right, counted from 0.
    ''' </summary>
    Friend Class Range
        Private ReadOnly Owner As Application
        Private ReadOnly Sheet As ISheet
        Private ReadOnly Top, Left, Bottom, Right As Integer

        Public Sub New(ByVal Owner As Application, ByVal Sheet As ISheet, ByVal Top As Integer, ByVal Left As Integer, ByVal Bottom As Integer, ByVal Right As Integer)
            Me.Owner = Owner
            Me.Sheet = Sheet
            Me.Top = Top
            Me.Left = Left
            Me.Bottom = Bottom
            Me.Right = Right
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Bottom - Top + 1
            End Get
        End Property

        ''' <summary>
        ''' Rows and Columns both return the same block, so Columns.Count gives the row count in
        ''' this stub, unlike Excel, where it counts columns.
        ''' </summary>
        Public ReadOnly Property Rows() As Range
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property Columns() As Range
            Get
                Return Me
            End Get
        End Property

        ''' <summary>
        ''' The cell at Row and Column of this block, counted from 1.
        ''' </summary>
        Default Public Property Item(ByVal Row As Object, ByVal Column As Object) As Object
            Get
                Return New Range(Owner, Sheet, Top + CInt(Row) - 1, Left + CInt(Column) - 1, Top + CInt(Row) - 1, Left + CInt(Column) - 1)
            End Get
            Set(ByVal value As Object)
                Dim Cell As Range = Item(Row, Column)
                Cell.Value = value
            End Set
        End Property

        ''' <summary>
        ''' The top left cell's value: a number as Double, text as String, an empty cell as Nothing.
        ''' </summary>
        Public Property Value() As Object
            Get
                Dim Cell As ICell = Sheet.GetRow(Top)?.GetCell(Left)
                If Cell Is Nothing Then Return Nothing
                Select Case If(Cell.CellType = CellType.Formula, Cell.CachedFormulaResultType, Cell.CellType)
                    Case CellType.Numeric
                        Return Cell.NumericCellValue
                    Case CellType.String
                        Return Cell.StringCellValue
                    Case CellType.Boolean
                        Return Cell.BooleanCellValue
                    Case Else
                        Return Nothing
                End Select
            End Get
            Set(ByVal value As Object)
                Dim Row As IRow = If(Sheet.GetRow(Top), Sheet.CreateRow(Top))
                Dim Cell As ICell = If(Row.GetCell(Left), Row.CreateCell(Left))
                ' Only Double and Integer are stored as numbers; a Date, Decimal or any other
                ' value is written as its CStr text, unlike Excel, which keeps dates and other
                ' numbers numeric.
                If TypeOf value Is Double OrElse TypeOf value Is Integer Then
                    Cell.SetCellValue(CDbl(value))
                Else
                    Cell.SetCellValue(CStr(value))
                End If
            End Set
        End Property

        ''' <summary>
        ''' Select only records the block in Selection; nothing on screen changes.
        ''' </summary>
        Public Sub [Select]()
            Owner.Selection = Me
        End Sub

        ''' <summary>
        ''' Sizes each used column of the block to its contents.
        ''' </summary>
        Public Sub AutoFit()
            Dim Last As Integer = 0
            For r As Integer = Sheet.FirstRowNum To Sheet.LastRowNum
                If Sheet.GetRow(r) IsNot Nothing Then Last = Math.Max(Last, Sheet.GetRow(r).LastCellNum)
            Next
            For c As Integer = Left To Math.Min(Right, Last - 1)
                Sheet.AutoSizeColumn(c)
            Next
        End Sub
    End Class
End Namespace
