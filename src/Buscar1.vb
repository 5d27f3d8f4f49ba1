Imports System.IO
Public Class Buscar1
    Private Sub Buscar1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The list is the file Customize1 saves, one item per non-empty line; a missing file
            ' leaves it empty.
            Dim path As String = "C:\Users\Public\logviewer_cbo1.txt"
            Using sr As New StreamReader(path)
                Dim separator As String() = New String() {Environment.NewLine}
                cbo1.Items.AddRange(sr.ReadToEnd().Split(separator, StringSplitOptions.RemoveEmptyEntries))
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ' Selects, in the main window's grid, every row with a cell that contains the text, and makes
    ' the first of them the current row for Remove row, Edit, Paint, Previous and Next.
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim grid As DataGridView = Form1.Searching1
        Dim text As String = cbo1.Text
        If text = "" Then
            MsgBox("Write a text to search", MsgBoxStyle.Exclamation, "Search info")
            Exit Sub
        End If

        Dim found As New List(Of DataGridViewRow)
        For Each r As DataGridViewRow In grid.Rows
            For Each c As DataGridViewCell In r.Cells
                If c.Value IsNot Nothing AndAlso c.Value.ToString.Contains(text) Then
                    found.Add(r)
                    Exit For
                End If
            Next
        Next

        If found.Count = 0 Then
            grid.ClearSelection()
            MsgBox("No row holds the text to search", MsgBoxStyle.Exclamation, "Search info")
            Exit Sub
        End If

        grid.CurrentCell = found(0).Cells(0)
        grid.ClearSelection()
        For Each r As DataGridViewRow In found
            r.Selected = True
        Next
    End Sub

    Private Sub btnCustomize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomize.Click
        Dim customize As New Customize1
        customize.Show()
        Me.Close()
    End Sub
End Class
