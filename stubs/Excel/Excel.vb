' Stand-in for Excel's interop assembly (Microsoft.Office.Interop.Excel). There is no Excel and no
' COM on this machine, so these classes take the calls LogViewer's export makes and write a real
' .xlsx workbook through ClosedXML. Only the members that LogViewer calls are here.
Imports ClosedXML.Excel

Public Enum XlSheetVisibility
    xlSheetVisible = -1
End Enum

Public Class Application
    Public ReadOnly Property Workbooks As New Workbooks

    ' There is no Excel process to end; each workbook is released by its own Close.
    Public Sub Quit()
    End Sub
End Class

Public Class Workbooks
    ' A new workbook holds one sheet named "Sheet1"; the template argument is not used.
    Public Function Add(Optional template As Object = Nothing) As Workbook
        Return New Workbook
    End Function
End Class

Public Class Workbook
    Private ReadOnly book As New XLWorkbook

    Public Sub New()
        book.Worksheets.Add("Sheet1")
    End Sub

    ' The sheet name is matched without regard to case.
    Public ReadOnly Property Sheets(name As String) As Worksheet
        Get
            Return New Worksheet(book.Worksheets.First(Function(s) String.Equals(s.Name, name, StringComparison.OrdinalIgnoreCase)))
        End Get
    End Property

    Public Sub Close()
        book.Dispose()
    End Sub
End Class

Public Class Worksheet
    Private ReadOnly sheet As IXLWorksheet

    Friend Sub New(sheet As IXLWorksheet)
        Me.sheet = sheet
    End Sub

    Public WriteOnly Property Visible As XlSheetVisibility
        Set(value As XlSheetVisibility)
            sheet.Visibility = If(value = XlSheetVisibility.xlSheetVisible, XLWorksheetVisibility.Visible, XLWorksheetVisibility.Hidden)
        End Set
    End Property

    Public WriteOnly Property StandardWidth As Double
        Set(value As Double)
            sheet.ColumnWidth = value
        End Set
    End Property

    Public Function Range(address As String) As Range
        Return New Range(sheet.Range(address))
    End Function

    Public WriteOnly Property Cells(row As Integer, column As Integer) As Object
        Set(value As Object)
            sheet.Cell(row, column).Value = value
        End Set
    End Property

    ' Saves the whole workbook that holds this sheet.
    Public Sub SaveAs(filename As String)
        sheet.Workbook.SaveAs(filename)
    End Sub
End Class

Public Class Range
    Private ReadOnly cells As IXLRange

    Friend Sub New(cells As IXLRange)
        Me.cells = cells
    End Sub

    Public ReadOnly Property Font As Font
        Get
            Return New Font(cells.Style.Font)
        End Get
    End Property

    Public ReadOnly Property Borders As Borders
        Get
            Return New Borders(cells.Style.Border)
        End Get
    End Property
End Class

Public Class Font
    Private ReadOnly style As IXLFont

    Friend Sub New(style As IXLFont)
        Me.style = style
    End Sub

    Public WriteOnly Property Bold As Boolean
        Set(value As Boolean)
            style.Bold = value
        End Set
    End Property

    Public WriteOnly Property Italic As Boolean
        Set(value As Boolean)
            style.Italic = value
        End Set
    End Property

    Public WriteOnly Property Size As Double
        Set(value As Double)
            style.FontSize = value
        End Set
    End Property
End Class

' Setting a colour draws every border of the range, inside and outside, as a thin line of it.
Public Class Borders
    Private ReadOnly style As IXLBorder

    Friend Sub New(style As IXLBorder)
        Me.style = style
    End Sub

    Public WriteOnly Property Color As System.Drawing.Color
        Set(value As System.Drawing.Color)
            style.OutsideBorder = XLBorderStyleValues.Thin
            style.InsideBorder = XLBorderStyleValues.Thin
            style.OutsideBorderColor = XLColor.FromColor(value)
            style.InsideBorderColor = XLColor.FromColor(value)
        End Set
    End Property
End Class
