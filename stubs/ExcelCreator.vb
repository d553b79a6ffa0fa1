' Stands for AdvanceSoftware ExcelCreator for .NET (Xlsx), the Excel-file writer component that
' IO.配筋DataExcelCreator uses and frmMain holds as XlsxCreator1. Only the members the program calls;
' ClosedXML does the work. Coordinates are 0-based as the caller uses them: Pos(x, y) is column x,
' row y (Pos(0, 0) is cell A1), and ColumnDelete/RowDelete count the same way.
Imports System.ComponentModel
Imports ClosedXML.Excel

Namespace AdvanceSoftware.ExcelCreator.Xlsx
    Public Class XlsxCreator
        Inherits Component

        Private Book As XLWorkbook
        Private OutName As String
        ' Attribute numbers handed out by AttrNo: the style of the cell read is copied to the row of
        ' this scratch sheet (never saved), so later row and column deletions don't change it.
        Private Attrs As IXLWorksheet
        Private AttrCount As Integer

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        ' Name and sheet references follow deletions in ClosedXML anyway; no temporary files are used.
        Public Property ChangeNameAddressMode As Boolean
        Public Property ChangeRefSheetAddressMode As Boolean
        Public Property TemporaryPath As String = ""
        ''' <summary>Current sheet, 0 for the first.</summary>
        Public Property SheetNo As Integer

        ''' <summary>
        ''' Opens the template overlayFileName; CloseBook(True) saves it as fileName. Returns True
        ''' when the template can't be opened.
        ''' </summary>
        Public Function OpenBook(fileName As String, overlayFileName As String) As Boolean
            Try
                Book = New XLWorkbook(overlayFileName)
            Catch ex As Exception
                Return True
            End Try
            OutName = fileName
            SheetNo = 0
            Attrs = New XLWorkbook().AddWorksheet("Attr")
            AttrCount = 0
            Return False
        End Function

        Private ReadOnly Property Sheet As IXLWorksheet
            Get
                Return Book.Worksheet(SheetNo + 1)
            End Get
        End Property

        Public Function Pos(x As Integer, y As Integer) As XlsxCell
            Return New XlsxCell(Me, Sheet.Cell(y + 1, x + 1))
        End Function

        Public Function Pos(x1 As Integer, y1 As Integer, x2 As Integer, y2 As Integer) As XlsxRange
            Return New XlsxRange(Sheet.Range(y1 + 1, x1 + 1, y2 + 1, x2 + 1))
        End Function

        ''' <summary>Deletes count columns from column col; the columns to the right move left.</summary>
        Public Sub ColumnDelete(col As Integer, count As Integer)
            If count > 0 Then Sheet.Columns(col + 1, col + count).Delete()
        End Sub

        ''' <summary>Deletes count rows from row row; the rows below move up.</summary>
        Public Sub RowDelete(row As Integer, count As Integer)
            If count > 0 Then Sheet.Rows(row + 1, row + count).Delete()
        End Sub

        Public Sub CloseBook(save As Boolean)
            If save Then Book.SaveAs(OutName)
            Book.Dispose()
            Book = Nothing
        End Sub

        Friend Function AddAttr(style As IXLStyle) As Integer
            AttrCount += 1
            Attrs.Cell(AttrCount, 1).Style = style
            Return AttrCount
        End Function

        Friend Function Attr(no As Integer) As IXLStyle
            Return Attrs.Cell(no, 1).Style
        End Function
    End Class

    ''' <summary>One cell, as Pos(x, y) returns it.</summary>
    Public Class XlsxCell
        Private ReadOnly Owner As XlsxCreator
        Private ReadOnly Cell As IXLCell

        Friend Sub New(owner As XlsxCreator, cell As IXLCell)
            Me.Owner = owner
            Me.Cell = cell
        End Sub

        ''' <summary>The cell's value (Nothing when empty); setting it keeps the cell's style.</summary>
        Public Property Value As Object
            Get
                If Cell.IsEmpty() Then Return Nothing
                Return Cell.Value
            End Get
            Set(v As Object)
                Cell.Value = v
            End Set
        End Property

        ''' <summary>Attribute number of the cell's style, for Value2.</summary>
        Public ReadOnly Property AttrNo As Integer
            Get
                Return Owner.AddAttr(Cell.Style)
            End Get
        End Property

        ''' <summary>Sets the value and gives the cell the style of attribute number attrNo.</summary>
        Public Sub Value2(v As Object, attrNo As Integer)
            Cell.Value = v
            Cell.Style = Owner.Attr(attrNo)
        End Sub
    End Class

    ''' <summary>A block of cells, as Pos(x1, y1, x2, y2) returns it.</summary>
    Public Class XlsxRange
        Public ReadOnly Property Attr As XlsxAttr

        Friend Sub New(range As IXLRange)
            Attr = New XlsxAttr(range)
        End Sub
    End Class

    Public Class XlsxAttr
        Private ReadOnly Range As IXLRange

        Friend Sub New(range As IXLRange)
            Me.Range = range
        End Sub

        ''' <summary>
        ''' Draws a box round the block. Line styles sit in the top byte, numbered as in the file
        ''' format (0 none, 1 thin, 2 medium, 3 dashed, 4 dotted, 5 thick, 6 double, …): line is the
        ''' box's, inside that of the lines between the cells (0 leaves them as they are). color
        ''' holds a palette index in its low bytes (8 is black).
        ''' </summary>
        Public Sub Box(inside As Integer, line As Integer, color As Integer)
            Dim c = XLColor.FromIndex(color And &HFFFFFF)
            With Range.Style.Border
                .OutsideBorder = LineStyle(line)
                .OutsideBorderColor = c
                If inside <> 0 Then
                    .InsideBorder = LineStyle(inside)
                    .InsideBorderColor = c
                End If
            End With
        End Sub

        Private Shared Function LineStyle(v As Integer) As XLBorderStyleValues
            Dim n = CType((v >> 24) And &HFF, DocumentFormat.OpenXml.Spreadsheet.BorderStyleValues)
            Return [Enum].Parse(GetType(XLBorderStyleValues), n.ToString())
        End Function
    End Class
End Namespace
