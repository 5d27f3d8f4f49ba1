Imports System.IO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Answers, as a user would, the dialogs that the program's handlers open, and loads files through
' the program's own Open button.
Friend Module Dialogs
    Public ReadOnly LogLines As String() = {"alpha one 1", "beta two 2", "gamma three 3", "alpha four 4"}

    ' Runs open; each modal window it shows is handed in turn to the next answer. Returns the
    ' captions of the windows answered.
    Function Answer(open As Action, ParamArray answers As Action(Of Form)()) As List(Of String)
        Dim known As New List(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim captions As New List(Of String)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(w) w.Modal AndAlso w.Visible AndAlso Not known.Contains(w))
                If dialog Is Nothing OrElse captions.Count = answers.Length Then Return
                known.Add(dialog)
                captions.Add(dialog.Text)
                answers(captions.Count - 1)(dialog)
            End Sub
        timer.Start()
        Try
            open()
        Finally
            timer.Dispose()
        End Try
        Return captions
    End Function

    Sub Dismiss(dialog As Form)
        dialog.Close()
    End Sub

    Function Find(Of T As Control)(parent As Control, match As Func(Of T, Boolean)) As T
        For Each child As Control In parent.Controls
            If TypeOf child Is T AndAlso match(CType(child, T)) Then Return CType(child, T)
            Dim inner As T = Find(child, match)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    Function Pressing(text As String) As Action(Of Form)
        Return Sub(dialog) Find(Of Button)(dialog, Function(b) b.Text = text).PerformClick()
    End Function

    ' Types path into a file dialog's File name box and presses Open or Save.
    Function Choosing(path As String) As Action(Of Form)
        Return Sub(dialog)
                   Find(Of ComboBox)(dialog, Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                   Find(Of Button)(dialog, Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
               End Sub
    End Function

    ' A new name in the temp folder.
    Function TempPath(extension As String) As String
        Return IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & extension)
    End Function

    Function TempFile(extension As String, ParamArray lines As String()) As String
        Dim path As String = TempPath(extension)
        File.WriteAllText(path, String.Join(Environment.NewLine, lines) & Environment.NewLine)
        Return path
    End Function

    ' Shows the window and opens a log file of LogLines through Open > File.
    Function Opened(window As LogViewer.Form1) As LogViewer.Form1
        window.Show()
        Answer(Sub() window.btnOpen.PerformClick(), Choosing(TempFile(".log", LogLines)))
        Return window
    End Function

    Function Selected(grid As DataGridView) As Integer()
        Return grid.SelectedRows.Cast(Of DataGridViewRow)().Select(Function(r) r.Index).OrderBy(Function(i) i).ToArray()
    End Function

    ' Makes row the current row, selected alone, as a click on its cell and then its header does.
    Sub SelectRow(grid As DataGridView, row As Integer)
        grid.CurrentCell = grid(0, row)
        grid.ClearSelection()
        grid.Rows(row).Selected = True
    End Sub
End Module
