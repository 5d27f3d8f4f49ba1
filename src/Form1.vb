Imports System.IO
Imports System.Xml
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices.Marshal
Imports System.ComponentModel.Win32Exception
Imports System.Reflection
Imports Microsoft.Office.Interop

Public Class Form1



    Private loadedTable As New DataTable()
    Private _editButton As New DataGridViewButtonColumn()

    Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Grid actions start disabled, and both open handlers enable them once dgv2 has data.
        btnExport1.Enabled = False
        btnPrinter.Enabled = False
        btnSearch2.Enabled = False
        btnPrevious.Enabled = False
        btnNext.Enabled = False
        btnRefresh2.Enabled = False
        btnClear1.Enabled = False
        btnRemove1.Enabled = False
        btnPlus1.Enabled = False
        btnPaint.Enabled = False
        btnExport1.Enabled = False
        btnPrinter.Enabled = False

    End Sub


    ''Exit
    Public Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        End

    End Sub


    Public Property Searching1 As DataGridView
        Get
            ' Every handler in this form reads dgv2, so setting this property changes the grid
            ' they all act on.
            Return dgv2
        End Get
        Set(value As DataGridView)
            dgv2 = value
        End Set
    End Property

    Public Sub releaseObject(ByVal obj As Object)
        Try
            ' obj is passed ByVal, so setting it to Nothing clears only this parameter, not the
            ' caller's reference.
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub


    Sub btnWebpage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWebpage.Click
        Dim pagecustomshow As New PageCustom
        pagecustomshow.Show()
    End Sub

    Sub AboutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem1.Click
        Dim aboutshow As New About
        aboutshow.Show()
    End Sub


    Public Function txt_to_data(ByVal filename As String, ByVal header As Boolean, ByVal delimiter As String) As DataTable
        Dim dt As New DataTable()

        Dim lines() As String, columns() As String, line As String

        Dim row As DataRow, column As String, index As Integer

        Dim sr As New StreamReader(filename)

        Dim wholeFile As String = sr.ReadToEnd()
        sr.Close()



        ' Splitting on Environment.NewLine (CRLF on Windows) with RemoveEmptyEntries drops blank
        ' lines. A file with bare LF endings stays a single line.
        lines = wholeFile.Split(New String() {System.Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)



        If lines.Count = 0 Then Return Nothing



        index = 0

        ' Callers pass "" as delimiter. String.Split treats a separator list with no non-empty
        ' strings as whitespace, so fields break on spaces and tabs. The first line fixes the
        ' column count. An empty file returns Nothing above, as lines has no element 0.
        columns = lines(0).Split(New String() {delimiter}, StringSplitOptions.None)

        For Each column In columns

            If header = True Then

                ' A word already used as a name gets the default name, as Columns.Add would throw
                ' DuplicateNameException; the caption keeps the word.
                dt.Columns.Add(If(dt.Columns.Contains(column), "", column))

                dt.Columns(index).Caption = column

            Else 'ExtraRow NOT to be considered as columnname

                ' Names are zero-based and captions one-based, so the first column is named
                ' "Column0" with caption "Column1".
                dt.Columns.Add(String.Format("Column{0}", index))

                dt.Columns(index).Caption = String.Format("Column{0}", index + 1)

            End If

            index = index + 1

        Next



        If header = True Then

            ' The loop starts at 0, so the header line is also added as the first data row.
            For i = 0 To lines.Count - 1

                row = dt.NewRow

                index = 0

                columns = lines(i).Split(New String() {delimiter}, StringSplitOptions.None)

                For Each column In columns

                    ' A line with more fields than the first line gets a new column for each extra
                    ' field. A line with fewer fields leaves the rest of the row as DBNull.
                    If index = dt.Columns.Count Then dt.Columns.Add()
                    row.Item(index) = column

                    index = index + 1

                Next

                dt.Rows.Add(row)

            Next

        Else 'ExtraRow NOT considered as columnname

            For i = 0 To lines.Count - 1

                row = dt.NewRow

                index = 0

                columns = lines(i).Split(New String() {delimiter}, StringSplitOptions.None)

                For Each line In columns


                    If index = dt.Columns.Count Then dt.Columns.Add()
                    row.Item(index) = line

                    index = index + 1

                Next

                dt.Rows.Add(row)

            Next

        End If


        Return dt

    End Function


    Public Sub btnRefresh2_Click(sender As Object, e As EventArgs) Handles btnRefresh2.Click
        Try

            dgv2.ClearSelection()
            dgv2.Refresh()

            'REFRESH allways GRAY WITHOUT SELECTIONS

            If dgv2.Columns("Edit") IsNot Nothing Then

                ' The Edit column is removed first, so it does not take part in the grey pass and
                ' does not stay in the grid after a refresh.
                dgv2.Columns.Remove(_editButton)

            End If

            Dim a As Integer
            Dim b As Integer

            Dim cell As DataGridViewCell

            a = 0
            b = 0

            For Each r As DataGridViewRow In dgv2.Rows

                For Each c As DataGridViewColumn In dgv2.Columns

                    cell = dgv2.Rows(a).Cells(b)
                    ' A cell's own Style.BackColor overrides the row DefaultCellStyle, so this
                    ' pass clears the Paint and Edit colours from every cell.
                    cell.Style.BackColor = Color.LightGray
                    b = b + 1

                Next
                b = 0
                a = a + 1

            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    'Remove row

    Public Sub btnRemove1_Click(sender As Object, e As EventArgs) Handles btnRemove1.Click

        Try

            ' Only the current row's selection is checked; other selected rows are removed along
            ' with it. The uncommitted new row, if selected, has no item and is left out.
            If dgv2.CurrentRow.Selected Then

                ' The selected rows' items are taken first, because each deletion changes
                ' SelectedRows. They are deleted from the loaded table that dgv2 shows; under Mono,
                ' Rows.Remove drops only the grid row and leaves the table as it was. The current
                ' cell is cleared after the items are taken (before, Mono clears the selection) and
                ' before each deletion, since a deletion can make another row current: a deleted
                ' current row followed only by the new-row placeholder leaves Mono a broken current
                ' cell that fails at the next click.
                For Each item As DataRowView In dgv2.SelectedRows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.DataBoundItem).ToList()

                    dgv2.CurrentCell = Nothing
                    item.Delete()

                Next

            Else

                MsgBox("Select a row to remove", MsgBoxStyle.Exclamation, "Remove row info")

            End If

        Catch ex As Exception

        Finally


        End Try

    End Sub

    'Edit Row and Add Edit Button

    Private Sub btnPlus1_Click(sender As Object, e As EventArgs) Handles btnPlus1.Click

        Try


            ' This acts as a toggle. The column is found by the Name "Edit" set below, and a
            ' second click removes the same shared _editButton instance.
            If dgv2.Columns("Edit") IsNot Nothing Then

                dgv2.Columns.Remove(_editButton)

            Else

                ' With no current row, CurrentRow is Nothing, and the Catch shows the resulting
                ' NullReferenceException.
                If dgv2.CurrentRow.Selected Then

                    Dim cell As DataGridViewCell


                    ' Properties are set after Add on the same instance, so they still take
                    ' effect. Only cell 0 of each selected row is marked.
                    dgv2.Columns.Add(_editButton)
                    _editButton.HeaderText = ""
                    _editButton.Name = "Edit"
                    _editButton.Text = "Edit"
                    _editButton.UseColumnTextForButtonValue = True
                    _editButton.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

                    For i As Integer = dgv2.SelectedRows.Count - 1 To 0 Step -1
                        cell = dgv2.SelectedRows(i).Cells(0)
                        cell.Style.BackColor = Color.YellowGreen
                    Next

                Else

                    MsgBox("Select a row to edit", MsgBoxStyle.Exclamation, "Edit row info")

                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    'Open text and xml file

    Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click

        Try


            Dim open1 As New OpenFileDialog

            With open1

                .FileName = ""

                .Filter = "Log Files (*.log)|*.log|Text Files (*.txt)|*.txt|All files (*.*)|*.*"

                .Multiselect = True

            End With

            If open1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                ' Only FileName, the first selected file, is read, even with Multiselect on. The
                ' same file is opened three times: as a table, as raw text and as XML.
                dgv2.DataSource = txt_to_data(open1.FileName, True, "") 'Section to DGV

                For Each r As DataGridViewRow In dgv2.Rows
                    If dgv2.RowCount > 0 Then
                        r.DefaultCellStyle.ForeColor = Color.Black
                        r.DefaultCellStyle.BackColor = Color.LightGray
                        r.DefaultCellStyle.SelectionBackColor = Color.Gray

                    End If

                Next

                ' These buttons stay disabled from Form1_Load until a file has loaded into dgv2.
                btnExport1.Enabled = True
                btnPrinter.Enabled = True
                btnSearch2.Enabled = True
                btnPrevious.Enabled = True
                btnNext.Enabled = True
                btnRefresh2.Enabled = True
                btnClear1.Enabled = True
                btnRemove1.Enabled = True
                btnPlus1.Enabled = True
                btnPaint.Enabled = True
                btnExport1.Enabled = True
                btnPrinter.Enabled = True

                Dim lect As New IO.StreamReader(File.OpenRead(open1.FileName))

                Me.rtxt1.Text = lect.ReadToEnd() 'SourceFileSection rtxt1
                lect.Close()


                ' XML parsing runs last, so a file that is not XML throws only after the grid and
                ' raw text are filled. The empty Catch swallows that error and dgv0 keeps its
                ' previous source; Using closes the reader either way.
                Using xmlFile As XmlReader = XmlReader.Create(open1.FileName, New XmlReaderSettings())


                    Dim ds As New DataSet()

                    ds.ReadXml(xmlFile)

                    dgv0.DataSource = ds.Tables(0)

                End Using


            End If

        Catch ex As Exception

        Finally

        End Try

    End Sub

    'Open Print Preview Window

    Sub btnPrinter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrinter.Click

        Dim pp As New PrintPreviewDialog

        pp.Document = MyPrintDocument1
        pp.ShowIcon = False
        pp.WindowState = FormWindowState.Normal
        pp.StartPosition = FormStartPosition.CenterParent
        pp.Document.DocumentName = "LogViewer Print"
        ' Mono's preview leaves its own print controller on the document, and the next preview
        ' would draw no page with it, so the document gets a fresh one first.
        MyPrintDocument1.PrintController = New StandardPrintController

        pp.ShowDialog()

    End Sub

    'Paint row with a Color Dialog 

    Sub btnPaint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaint.Click

        Try

            Dim cell As DataGridViewCell

            If dgv2.CurrentRow.Selected Then

                If (ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then


                    For i As Integer = dgv2.SelectedRows.Count - 1 To 0 Step -1

                        ' Only the first cell of each selected row takes the colour, the same cell
                        ' that Edit marks.
                        cell = dgv2.SelectedRows(i).Cells(0)

                        cell.Style.BackColor = ColorDialog1.Color

                    Next

                Else

                    ColorDialog1.Dispose()

                End If


            Else

                MsgBox("Select a row to paint", MsgBoxStyle.Exclamation, "Paint row info")

            End If

        Catch ex As Exception

        Finally

        End Try

    End Sub

    'Excel File Export

    Sub btnExport1_Click(sender As System.Object, e As System.EventArgs) Handles btnExport1.Click

        Try

            Dim oSaveFileDialog As New SaveFileDialog()
            oSaveFileDialog.FileName = "LogViewer"
            oSaveFileDialog.DefaultExt = ".xlsx"
            oSaveFileDialog.Filter = "LogViewer Export (*.xlsx)|*.xlsx"
            oSaveFileDialog.RestoreDirectory = True

            Dim row, col As Integer
            If (oSaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK) Then

                Dim app As New Excel.Application
                ' Passing Missing.Value makes Workbooks.Add use its default template.
                Dim wb As Excel.Workbook = app.Workbooks.Add(Reflection.Missing.Value)
                ' The sheet is looked up by the default name Excel gives the first sheet of a new
                ' workbook.
                Dim hs As Excel.Worksheet = wb.Sheets("sheet1")

                With hs
                    .Visible = Excel.XlSheetVisibility.xlSheetVisible
                    .StandardWidth = 180
                    .Range("A1:A150").Font.Bold = True
                    .Range("A1:A150").Font.Size = 12
                    .Range("A1:A150").Font.Italic = True

                    .Range("A1:A150").Borders.Color = System.Drawing.Color.GreenYellow

                End With 'Frontpage Format 

                ' RowCount - 2 stops before the last row. That row is the new-row placeholder
                ' while AllowUserToAddRows keeps its default of True.
                For row = 0 To dgv2.RowCount - 2

                    For col = 0 To dgv2.ColumnCount - 1

                        For poscol As Integer = 1 To dgv2.Columns.Count

                            ' Header text is written even though the designer hides column headers
                            ' on screen.
                            hs.Cells(1, poscol) = dgv2.Columns(poscol - 1).HeaderText

                            ' Headers go to row 1 and data starts at row 2. Grid cell (column 0,
                            ' row 0) lands in A2, and (column 2, row 3) lands in C5. The formatted
                            ' value gives text for every cell, the Edit column's buttons included;
                            ' cells bound to DBNull export as empty text.
                            hs.Cells(row + 2, col + 1) = dgv2(col, row).FormattedValue.ToString

                        Next

                    Next

                Next

                hs.SaveAs(oSaveFileDialog.FileName)
                wb.Close()
                ' Excel is quit before the COM references are released. releaseObject then forces
                ' a collection.
                app.Quit()
                releaseObject(app)
                releaseObject(wb)
                releaseObject(hs)

            Else
                MsgBox("You must choose a path to export", MsgBoxStyle.Exclamation, "Export info")

            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub

    'Clear Button

    Sub btnClear1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear1.Click

        Try

            ' The rows are cleared in the loaded table that dgv2 shows, so the grid follows it.
            CType(dgv2.DataSource, DataTable).Rows.Clear()


        Catch ex As Exception

        End Try


    End Sub


    'Move to the previous row
    Private Sub btnPrevious_Click(sender As Object, e As EventArgs) Handles btnPrevious.Click
        Try
            Dim pos As Integer

            ' With no selected row, SelectedRows(0) throws and the empty Catch ends the click
            ' silently.
            If dgv2.SelectedRows(0).Index > 0 Then
                pos = dgv2.SelectedRows(0).Index - 1

            Else

                MsgBox("No rows to move previous", MsgBoxStyle.Exclamation, "Row previous info")

            End If

            ' pos keeps its default of 0 when the message is shown, so row 0 is selected after it.
            ' Setting Selected adds to the selection and does not clear the row already selected.
            dgv2.Rows(pos).Selected = True

        Catch ex As Exception
        Finally

        End Try


    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        Try
            Dim pos As Integer

            ' The last row of dgv2 is the new-row placeholder, so the last data row is RowCount - 2.
            If dgv2.SelectedRows(0).Index < dgv2.RowCount - 2 Then

                pos = dgv2.SelectedRows(0).Index + 1

            Else

                MsgBox("No rows to move next", MsgBoxStyle.Exclamation, "Row next info")
                pos = dgv2.SelectedRows(0).Index

            End If

            ' After the message pos is the selected row, so the selection stays as it was.
            dgv2.Rows(pos).Selected = True

        Catch ex As Exception

        Finally


        End Try

    End Sub

    'Run PowerShell
    Private Sub btnPower_Click(sender As Object, e As EventArgs) Handles btnPower.Click

        ' The bare executable name is resolved through the system path, and the started process is
        ' not tracked.
        System.Diagnostics.Process.Start("powershell.exe")

    End Sub

    'Run Event Viewer
    Private Sub btnEvent_Click(sender As Object, e As EventArgs) Handles btnEvent.Click
        System.Diagnostics.Process.Start("eventvwr.exe")

    End Sub

    'Open text and xml file from advanced button

    Private Sub AdvancedToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles AdvancedToolStripMenuItem2.Click

        Try


            Dim open1 As New OpenFileDialog

            With open1

                .FileName = ""

                .Filter = "Log Files (*.log)|*.log|Text Files (*.txt)|*.txt|All files (*.*)|*.*"

                .Multiselect = True

            End With

            If open1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                dgv2.DataSource = txt_to_data(open1.FileName, True, "") 'Section to DGV

                For Each r As DataGridViewRow In dgv2.Rows
                    If dgv2.RowCount > 0 Then
                        r.DefaultCellStyle.ForeColor = Color.Black
                        r.DefaultCellStyle.BackColor = Color.LightGray
                        r.DefaultCellStyle.SelectionBackColor = Color.Gray

                    End If

                Next

                btnExport1.Enabled = True
                btnPrinter.Enabled = True
                btnSearch2.Enabled = True
                btnPrevious.Enabled = True
                btnNext.Enabled = True
                btnRefresh2.Enabled = True
                btnClear1.Enabled = True
                btnRemove1.Enabled = True
                btnPlus1.Enabled = True
                btnPaint.Enabled = True
                btnExport1.Enabled = True
                btnPrinter.Enabled = True

                Dim lect As New IO.StreamReader(File.OpenRead(open1.FileName))

                Me.rtxt1.Text = lect.ReadToEnd() 'SourceFileSection rtxt1
                lect.Close()


                Using xmlFile As XmlReader = XmlReader.Create(open1.FileName, New XmlReaderSettings())


                    Dim ds As New DataSet()

                    ds.ReadXml(xmlFile)

                    dgv0.DataSource = ds.Tables(0)

                End Using


            End If

        Catch ex As Exception

        Finally

        End Try

    End Sub

    'Send email
    Private Sub HelpTopicF1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HelpTopicF1ToolStripMenuItem.Click

        ' The "mailto:" string goes to the shell, which opens the default mail handler.
        System.Diagnostics.Process.Start("mailto:info@logtool.example")

    End Sub

    'Advanced Export xlsx

    Private Sub AdvancedToolStripMenuItem_Click(sender As Object, e As EventArgs)

        Try

            Dim oSaveFileDialog As New SaveFileDialog()
            oSaveFileDialog.FileName = "LogViewer"
            oSaveFileDialog.DefaultExt = ".xlsx"
            oSaveFileDialog.Filter = "LogViewer Export (*.xlsx)|*.xlsx"
            oSaveFileDialog.RestoreDirectory = True

            Dim row, col As Integer
            If (oSaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK) Then

                Dim app As New Excel.Application
                Dim wb As Excel.Workbook = app.Workbooks.Add(Reflection.Missing.Value)
                Dim hs As Excel.Worksheet = wb.Sheets("sheet1")

                With hs
                    .Visible = Excel.XlSheetVisibility.xlSheetVisible
                    .StandardWidth = 180
                    .Range("A1:A150").Font.Bold = True
                    .Range("A1:A150").Font.Size = 12
                    .Range("A1:A150").Font.Italic = True

                    .Range("A1:A150").Borders.Color = Color.GreenYellow

                End With 'Frontpage Format 

                ' Same layout as btnExport1_Click: the header goes in row 1, data starts in row 2,
                ' and the placeholder row is skipped.
                For row = 0 To dgv2.RowCount - 2

                    For col = 0 To dgv2.ColumnCount - 1

                        For poscol As Integer = 1 To dgv2.Columns.Count

                            hs.Cells(1, poscol) = dgv2.Columns(poscol - 1).HeaderText

                            hs.Cells(row + 2, col + 1) = dgv2(col, row).Value.ToString

                        Next

                    Next

                Next

                hs.SaveAs(oSaveFileDialog.FileName)
                wb.Close()
                app.Quit()
                releaseObject(app)
                releaseObject(wb)
                releaseObject(hs)

            Else
                MsgBox("You must choose a path to export", MsgBoxStyle.Exclamation, "Export info")

            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try


    End Sub

    'Advanced Print

    Private Sub AdvancedToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles AdvancedToolStripMenuItem1.Click


        Dim pp As New PrintPreviewDialog

        pp.Document = MyPrintDocument1
        pp.ShowIcon = False
        pp.WindowState = FormWindowState.Normal
        pp.StartPosition = FormStartPosition.CenterParent
        pp.Document.DocumentName = "LogViewer Print"
        ' Mono's preview leaves its own print controller on the document, and the next preview
        ' would draw no page with it, so the document gets a fresh one first.
        MyPrintDocument1.PrintController = New StandardPrintController

        pp.ShowDialog()

    End Sub

    'Advanced Export xlsx

    Private Sub AdvancedToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles AdvancedToolStripMenuItem.Click

        Try

            Dim oSaveFileDialog As New SaveFileDialog()
            oSaveFileDialog.FileName = "LogViewer"
            oSaveFileDialog.DefaultExt = ".xlsx"
            oSaveFileDialog.Filter = "LogViewer Export (*.xlsx)|*.xlsx"
            oSaveFileDialog.RestoreDirectory = True

            Dim row, col As Integer
            If (oSaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK) Then

                Dim app As New Excel.Application
                Dim wb As Excel.Workbook = app.Workbooks.Add(Reflection.Missing.Value)
                Dim hs As Excel.Worksheet = wb.Sheets("sheet1")

                With hs
                    .Visible = Excel.XlSheetVisibility.xlSheetVisible
                    .StandardWidth = 180
                    .Range("A1:A150").Font.Bold = True
                    .Range("A1:A150").Font.Size = 12
                    .Range("A1:A150").Font.Italic = True

                    .Range("A1:A150").Borders.Color = Color.GreenYellow

                End With 'Frontpage Format 

                ' Same layout as btnExport1_Click: the header goes in row 1, data starts in row 2,
                ' and the placeholder row is skipped.
                For row = 0 To dgv2.RowCount - 2

                    For col = 0 To dgv2.ColumnCount - 1

                        For poscol As Integer = 1 To dgv2.Columns.Count

                            hs.Cells(1, poscol) = dgv2.Columns(poscol - 1).HeaderText

                            hs.Cells(row + 2, col + 1) = dgv2(col, row).FormattedValue.ToString

                        Next

                    Next

                Next

                hs.SaveAs(oSaveFileDialog.FileName)
                wb.Close()
                app.Quit()
                releaseObject(app)
                releaseObject(wb)
                releaseObject(hs)

            Else
                MsgBox("You must choose a path to export", MsgBoxStyle.Exclamation, "Export info")

            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    'Search

    Private Sub btnSearch2_Click(sender As Object, e As EventArgs) Handles btnSearch2.Click

        Dim pagebuscar As New Buscar1
        pagebuscar.Show()

    End Sub

    'Print page of the grid

    Private Sub MyPrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles MyPrintDocument1.PrintPage


        Dim grid As DataGridView = dgv2
        Dim dataGridViewCellStringFormat As New StringFormat(StringFormatFlags.LineLimit)
        ' rowNum is kept from one page to the next and reset after the last page, so the header
        ' text stands in for the first row of the first page only.
        Static rowNum As Integer = 0
        Dim iscolumnheader As Boolean = (rowNum = 0)
        Dim currentY As Single = e.MarginBounds.Top

        If MyPrintDocument1.DefaultPageSettings.Landscape = True Then

            dataGridViewCellStringFormat.LineAlignment = StringAlignment.Center
            dataGridViewCellStringFormat.Trimming = StringTrimming.EllipsisCharacter
            PrintPreviewDialog1.Document = MyPrintDocument1
            ' Margins changed here apply to later prints. e.MarginBounds for the page being drawn
            ' was already computed.
            MyPrintDocument1.DefaultPageSettings.Margins.Left = 100
            MyPrintDocument1.DefaultPageSettings.Margins.Right = 100
            MyPrintDocument1.DefaultPageSettings.Margins.Top = 50
            MyPrintDocument1.DefaultPageSettings.Margins.Bottom = 50
            ' currentY is replaced with a fixed start in hundredths of an inch, so
            ' MarginBounds.Top does not set the vertical start.
            currentY = 120


        Else

            dataGridViewCellStringFormat.LineAlignment = StringAlignment.Center
            dataGridViewCellStringFormat.Trimming = StringTrimming.EllipsisCharacter
            PrintPreviewDialog1.Document = MyPrintDocument1
            MyPrintDocument1.DefaultPageSettings.Margins.Left = 50
            MyPrintDocument1.DefaultPageSettings.Margins.Right = 50
            MyPrintDocument1.DefaultPageSettings.Margins.Top = 100
            MyPrintDocument1.DefaultPageSettings.Margins.Bottom = 100
            currentY = 100


        End If


        ' When the next row would pass the bottom margin, e.HasMorePages asks for another page
        ' and the rows go on there.
        While rowNum < grid.RowCount

            Dim gridrow As DataGridViewRow = grid.Rows(rowNum)
            Dim leftCellBoundary As Single = e.MarginBounds.Left
            Dim rowHeight As Single = 0.0F

            For Each gridcell As DataGridViewCell In gridrow.Cells

                ' Cell sizes come from screen pixels, but the print graphics draw in hundredths of
                ' an inch. A 100-pixel-wide cell prints 1 inch wide.
                Dim cellbounds As New RectangleF(leftCellBoundary, currentY, gridcell.Size.Width, gridcell.Size.Height)

                e.Graphics.DrawRectangle(Pens.Black, cellbounds.Left, cellbounds.Top, cellbounds.Width, cellbounds.Height)

                ' The first grid row is drawn with header text in place of its own values. Values
                ' are drawn from grid row 1 onward.
                If (iscolumnheader) Then
                    e.Graphics.DrawString(dgv2.Columns(gridcell.ColumnIndex).HeaderText, grid.Font, Brushes.Black, cellbounds, dataGridViewCellStringFormat)
                Else
                    e.Graphics.DrawString(dgv2.Rows(gridcell.RowIndex).Cells(gridcell.ColumnIndex).FormattedValue.ToString(), grid.Font, Brushes.Black, cellbounds, dataGridViewCellStringFormat)
                End If
                leftCellBoundary = leftCellBoundary + cellbounds.Width
                rowHeight = Math.Max(rowHeight, cellbounds.Height)
            Next

            iscolumnheader = False
            currentY = currentY + rowHeight
            rowNum = rowNum + 1

            If rowNum < grid.RowCount AndAlso currentY + grid.Rows(rowNum).Height > e.MarginBounds.Bottom Then
                e.HasMorePages = True
                Return
            End If

        End While

        rowNum = 0

    End Sub

    Private Sub dgv0_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv0.CellContentClick
        ' dgv0 sits on a tab page whose ForeColor is Gainsboro and takes it when unset. This click
        ' gives the grid its own black ForeColor.
        dgv0.ForeColor = Color.Black
    End Sub
    Private Sub VisitWebsiteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VisitWebsiteToolStripMenuItem.Click
        System.Diagnostics.Process.Start("www.logtool.example")

    End Sub

End Class
