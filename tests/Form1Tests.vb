Imports System.IO
Imports ClosedXML.Excel
Imports LogViewer

''' <summary>
''' Each test drives the main window through its buttons and menu items and answers its dialogs
''' through Dialogs.Answer. Tests run one at a time because Answer treats any new modal window of
''' the process as the one to answer.
''' </summary>
Public Class Form1Tests
    <Fact>
    Sub StartLeavesTheGridButtonsDisabled()
        Using window As New Form1
            window.Show()
            ' A new window with no file loaded must have all ten grid buttons below disabled, and
            ' a failing button reports its own name.
            Dim buttons As Button() = {window.btnSearch2, window.btnPrevious, window.btnNext, window.btnRefresh2, window.btnClear1,
                                       window.btnRemove1, window.btnPlus1, window.btnPaint, window.btnExport1, window.btnPrinter}
            Assert.All(buttons, Sub(b) Assert.False(b.Enabled, b.Name))
            Assert.Equal("LogViewer Utility", window.Text)
        End Using
    End Sub

    <Fact>
    Sub OpenFillsTheGridAndTheSourceTextAndEnablesTheButtons()
        Using window As Form1 = Opened(New Form1)
            ' The first line is a row too, and the new-row placeholder follows the data.
            Assert.Equal(LogLines.Length + 1, window.dgv2.RowCount)
            Assert.StartsWith("alpha", CStr(window.dgv2(0, 0).Value))
            ' Row 2 starts with gamma, the third line of the file, so rows keep the file's order.
            Assert.StartsWith("gamma", CStr(window.dgv2(0, 2).Value))
            Assert.Contains("beta two 2", window.rtxt1.Text)
            Assert.True(window.btnSearch2.Enabled)
            Assert.True(window.btnPrinter.Enabled)

            ' Split into words (Mono does not split on "" as .NET Framework does): a repeated word
            ' in the first line and a longer later line still load every word.
            Dim words As DataTable = window.txt_to_data(TempFile(".log", "code code 1", "code 2 more words"), True, " ")
            ' The whole ItemArray is compared, so the table has exactly four columns: the word
            ' count of the longer second line, not the three of the first.
            Assert.Equal({"code", "2", "more", "words"}, words.Rows(1).ItemArray)
        End Using
    End Sub

    <Fact>
    Sub OpenLogFilesMenuFillsTheXmlGridWithAnXmlFile()
        Dim xml As String = TempFile(".xml", "<?xml version=""1.0""?>", "<events><event><id>1</id><msg>start</msg></event><event><id>2</id><msg>stop</msg></event></events>")
        Using window As New Form1
            window.Show()
            ' The menu item opens a file dialog, which is answered by choosing the XML file
            ' written above.
            Answer(Sub() window.AdvancedToolStripMenuItem2.PerformClick(), Choosing(xml))
            ' Columns of dgv0 are named after each event's child elements, and row 1 is the second
            ' event, whose msg is stop.
            Assert.Equal("stop", window.dgv0.Rows(1).Cells("msg").Value)
            Assert.Contains("<msg>start</msg>", window.rtxt1.Text)
            Assert.True(window.dgv2.RowCount > 1)
        End Using
    End Sub

    <Fact>
    Sub PreviousAndNextMoveTheSelection()
        Using window As Form1 = Opened(New Form1)
            SelectRow(window.dgv2, 1)
            ' With row 1 current and selected alone, Next selects the row below it. Previous from
            ' row 2 selects the row above.
            window.btnNext.PerformClick()
            Assert.True(window.dgv2.Rows(2).Selected)
            SelectRow(window.dgv2, 2)
            window.btnPrevious.PerformClick()
            Assert.True(window.dgv2.Rows(1).Selected)

            SelectRow(window.dgv2, LogLines.Length - 1)
            ' Row 3 is the last data row, with only the placeholder after it, so Next answers with
            ' a message window instead of moving.
            Assert.Equal({"Row next info"}, Answer(Sub() window.btnNext.PerformClick(), AddressOf Dismiss))
            window.dgv2.ClearSelection()
            ' Row 0 is selected by itself while the current cell stays on row 3, where SelectRow
            ' put it. Previous must still answer with its message.
            window.dgv2.Rows(0).Selected = True
            Assert.Equal({"Row previous info"}, Answer(Sub() window.btnPrevious.PerformClick(), AddressOf Dismiss))
        End Using
    End Sub

    <Fact>
    Sub RefreshGreysEveryCellAndRemovesTheEditColumn()
        Using window As Form1 = Opened(New Form1)
            SelectRow(window.dgv2, 1)
            ' Edit adds the Edit column and a cell is painted red, so Refresh has both to undo.
            window.btnPlus1.PerformClick()
            window.dgv2(0, 2).Style.BackColor = Color.Red
            window.btnRefresh2.PerformClick()
            Assert.Null(window.dgv2.Columns("Edit"))
            Assert.Empty(window.dgv2.SelectedRows)
            For Each r As DataGridViewRow In window.dgv2.Rows
                ' Every row, placeholder included, ends with a light grey first cell, and this
                ' overrides the red set above.
                Assert.Equal(Color.LightGray, r.Cells(0).Style.BackColor)
            Next
        End Using
    End Sub

    <Fact>
    Sub ClearRemovesEveryDataRow()
        Using window As Form1 = Opened(New Form1)
            window.btnClear1.PerformClick()
            Assert.All(window.dgv2.Rows.Cast(Of DataGridViewRow)(), Sub(r) Assert.True(r.IsNewRow))
        End Using
    End Sub

    <Fact>
    Sub RemoveRowTakesTheSelectedRowsOnly()
        Using window As Form1 = Opened(New Form1)
            ' The last data row is current and selected first; only the placeholder follows it.
            SelectRow(window.dgv2, 3)
            window.dgv2.Rows(2).Selected = True
            ' Rows 2 and 3 go, leaving two data rows plus the placeholder, with the first two
            ' lines still in order.
            window.btnRemove1.PerformClick()
            Assert.Equal(3, window.dgv2.RowCount)
            Assert.StartsWith("alpha one", CStr(window.dgv2(0, 0).Value))
            Assert.StartsWith("beta", CStr(window.dgv2(0, 1).Value))

            ' Another row can then be made current, as a click does; here the current row is not
            ' among the selected ones.
            SelectRow(window.dgv2, 0)
            window.dgv2.Rows(0).Selected = False
            window.dgv2.Rows(1).Selected = True
            ' The current row 0 is not selected, so Remove shows its message and removes nothing,
            ' and the count stays at 3.
            Assert.Equal({"Remove row info"}, Answer(Sub() window.btnRemove1.PerformClick(), AddressOf Dismiss))
            Assert.Equal(3, window.dgv2.RowCount)
        End Using
    End Sub

    <Fact>
    Sub EditTogglesTheEditColumnAndMarksTheSelectedRows()
        Using window As Form1 = Opened(New Form1)
            SelectRow(window.dgv2, 2)
            ' One press of Edit adds the Edit column and paints the first cell of the selected row
            ' 2 yellow-green. A second press takes the column away.
            window.btnPlus1.PerformClick()
            Assert.NotNull(window.dgv2.Columns("Edit"))
            Assert.Equal(Color.YellowGreen, window.dgv2(0, 2).Style.BackColor)
            window.btnPlus1.PerformClick()
            Assert.Null(window.dgv2.Columns("Edit"))

            window.dgv2.Rows(2).Selected = False
            ' With no row selected, though row 2 is still current, Edit shows its message and does
            ' not add the column.
            Assert.Equal({"Edit row info"}, Answer(Sub() window.btnPlus1.PerformClick(), AddressOf Dismiss))
            Assert.Null(window.dgv2.Columns("Edit"))
        End Using
    End Sub

    <Fact>
    Sub PaintColoursTheFirstCellOfTheSelectedRows()
        Using window As Form1 = Opened(New Form1)
            SelectRow(window.dgv2, 2)
            window.dgv2.Rows(3).Selected = True
            window.ColorDialog1.Color = Color.Red
            ' The dialog is preset to red, so pressing OK on the window captioned Color leaves red
            ' as the chosen colour.
            Assert.Equal({"Color"}, Answer(Sub() window.btnPaint.PerformClick(), Pressing("OK")))
            ' Color equality also weighs whether a colour is named, so two reds of the same value
            ' are compared by ARGB.
            Assert.Equal(Color.Red.ToArgb(), window.dgv2(0, 2).Style.BackColor.ToArgb())
            Assert.Equal(Color.Red.ToArgb(), window.dgv2(0, 3).Style.BackColor.ToArgb())
            Assert.True(window.dgv2(0, 1).Style.BackColor.IsEmpty)

            window.dgv2.Rows(2).Selected = False
            ' Row 3 is still selected but the current row 2 no longer is. Paint then shows its
            ' message instead of the colour dialog.
            Assert.Equal({"Paint row info"}, Answer(Sub() window.btnPaint.PerformClick(), AddressOf Dismiss))
        End Using
    End Sub

    <Fact>
    Sub ExcelExportWritesTheHeaderAndTheRowsWithTheEditColumnShown()
        Using window As Form1 = Opened(New Form1)
            SelectRow(window.dgv2, 1)
            window.btnPlus1.PerformClick()
            ' Export > Excel, then File > Save As > Log Files as Excel; a message would be dismissed.
            For Each click As Action In New Action() {AddressOf window.btnExport1.PerformClick, AddressOf window.AdvancedToolStripMenuItem.PerformClick}
                Dim path As String = TempPath(".xlsx")
                ' The first window is the Save dialog, given the new .xlsx path. A message window
                ' after it, if any, is dismissed.
                Answer(click, Choosing(path), AddressOf Dismiss)
                Using book As New XLWorkbook(path)
                    Dim sheet As IXLWorksheet = book.Worksheet("Sheet1")
                    Assert.Equal(window.dgv2.Columns(0).HeaderText, sheet.Cell(1, 1).GetString())
                    For row As Integer = 0 To LogLines.Length - 1
                        ' Sheet row 1 holds the header, so grid row r lands in sheet row r + 2.
                        ' For example, grid row 0 (alpha one 1) is in sheet row 2.
                        Assert.Equal(CStr(window.dgv2(0, row).Value), sheet.Cell(row + 2, 1).GetString())
                    Next
                    Assert.True(sheet.Cell(1, 1).Style.Font.Bold)
                End Using
            Next

            ' File > Save As > Log Files as Excel, cancelled.
            Dim before As Integer = Directory.GetFiles(IO.Path.GetTempPath(), "*.xlsx").Length
            ' Cancel is pressed on the Save dialog. The second window answered must be the export
            ' message, and no .xlsx file may be added to the temp folder.
            Dim captions As List(Of String) = Answer(Sub() window.AdvancedToolStripMenuItem.PerformClick(), Pressing("Cancel"), AddressOf Dismiss)
            Assert.Equal("Export info", captions(1))
            Assert.Equal(before, Directory.GetFiles(IO.Path.GetTempPath(), "*.xlsx").Length)
        End Using
    End Sub

    <Fact>
    Sub PrinterShowsAPreviewOfTheGridEveryTime()
        Using window As Form1 = Opened(New Form1)
            ' Export > Printer, then File > Print > Document Text: each preview draws the grid, seen
            ' as ink: pixels neither of the preview's background nor of the blank page.
            Dim ink As New List(Of Integer)
            ' The action renders the preview to a bitmap and counts the pixels that are neither
            ' the top-left colour, taken as the background, nor white. It stores that count as a
            ' new entry and then closes the preview.
            Dim look As Action(Of Form) =
                Sub(d)
                    Dim control As PrintPreviewControl = Find(Of PrintPreviewControl)(d, Function(c) True)
                    Dim page As New Bitmap(control.Width, control.Height)
                    control.DrawToBitmap(page, New Rectangle(Point.Empty, page.Size))
                    Dim plain As Integer() = {page.GetPixel(0, 0).ToArgb(), Color.White.ToArgb()}
                    ink.Add(0)
                    For x As Integer = 0 To page.Width - 1
                        For y As Integer = 0 To page.Height - 1
                            If Not plain.Contains(page.GetPixel(x, y).ToArgb()) Then ink(ink.Count - 1) += 1
                        Next
                    Next
                    d.Close()
                End Sub
            Answer(Sub() window.btnPrinter.PerformClick(), look)
            Answer(Sub() window.AdvancedToolStripMenuItem1.PerformClick(), look)
            Assert.Equal(2, ink.Count)
            Assert.All(ink, Sub(n) Assert.True(n > 0))

            ' Rows past the bottom margin go on to a second page.
            Dim pages As Integer
            ' BeginPrint zeroes the count at the start of each print run, so pages holds the pages
            ' of the last run only.
            AddHandler window.MyPrintDocument1.BeginPrint, Sub() pages = 0
            AddHandler window.MyPrintDocument1.PrintPage, Sub() pages += 1
            ' Sixty lines are opened through Open, and the preview must then print exactly two
            ' pages.
            Answer(Sub() window.btnOpen.PerformClick(), Choosing(TempFile(".log", Enumerable.Range(1, 60).Select(Function(i) "line " & i).ToArray())))
            Answer(Sub() window.btnPrinter.PerformClick(), look)
            Assert.Equal(2, pages)
        End Using
    End Sub

    <Fact>
    Sub PowerShellAndEventViewerStartTheirPrograms()
        Dim folder As String = TempPath("")
        Directory.CreateDirectory(folder)
        ' Both program names are linked below to one shell script, found four folders above the
        ' test output directory.
        Dim program As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/program.sh"))
        For Each name As String In {"powershell.exe", "eventvwr.exe"}
            Process.Start("ln", "-s " & program & " " & IO.Path.Combine(folder, name)).WaitForExit()
        Next
        Dim path As String = Environment.GetEnvironmentVariable("PATH")
        Dim temp As String = Environment.GetEnvironmentVariable("TMPDIR")
        ' The folder goes first in PATH, so the program names resolve to the links. TMPDIR points
        ' to the same folder, where the log is then looked for.
        Environment.SetEnvironmentVariable("PATH", folder & ":" & path)
        Environment.SetEnvironmentVariable("TMPDIR", folder)
        Using window As New Form1
            window.Show()
            window.btnPower.PerformClick()
            window.btnEvent.PerformClick()
        End Using
        Environment.SetEnvironmentVariable("PATH", path)
        Environment.SetEnvironmentVariable("TMPDIR", temp)
        Dim log As String = IO.Path.Combine(folder, "logviewer-programs.log")
        ' The programs run on their own, so the log is polled every 100 ms, up to 100 times (about
        ' 10 seconds), until it holds two lines.
        For i As Integer = 1 To 100
            If File.Exists(log) AndAlso File.ReadAllLines(log).Length = 2 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        ' OrderByDescending puts the line starting with p first, since True sorts above False, so
        ' the check does not depend on which program wrote first.
        Assert.Equal({"powershell.exe", "eventvwr.exe"}, File.ReadAllLines(log).Select(Function(l) l.Trim()).OrderByDescending(Function(l) l.StartsWith("p")))
    End Sub
End Class
