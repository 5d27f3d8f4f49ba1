' A form that keeps a list of web addresses in a shared text file, one per line, and opens the
' chosen one in the browser. Load reads the file into txtPage1 and splits it into the items of
' cbo1. Save writes txtPage1 back over the file. Since cbo1 is filled only in Load, saved edits do
' not reach it while this form instance lives. Button1 and Button2 switch the form between a tall
' size that shows the editor and a short one.
Imports System
Imports System.IO


Public Class PageCustom

    Private Sub btnSave_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try

            ' Save the combobox items to file
            Dim filepath As String = "C:\Users\Public\logviewer_cbo2.txt"
            ' CreateText replaces any existing file, so the box's full text becomes the whole
            ' list.
            Dim sw As StreamWriter = File.CreateText(filepath)

            sw.Write(txtPage1.Text)

            sw.Close()

            MsgBox("Your customization has been saved", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Editor Items ComboBox info")
            Me.Hide()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only the box is emptied; the file changes on the next Add.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        'clear the textbox
        txtPage1.Clear()
    End Sub

    Private Sub PageCustom_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Load from text file and populate in combobox
            Me.Size = New Size(437, 127)
            Dim filepath As String = "C:\Users\Public\logviewer_cbo2.txt"
            If Not filepath Is Nothing Then

                ' A missing file throws here, and the empty Catch swallows it, leaving the box and
                ' cbo1 empty.
                Using sr As New StreamReader(filepath)

                    txtPage1.Text = sr.ReadToEnd()

                End Using


                Dim stringToBeDisplayed As String = txtPage1.Text

                Dim separator As String() = New String() {Environment.NewLine}
                ' Splitting on line breaks with RemoveEmptyEntries drops blank lines, so "a.com",
                ' an empty line and "b.org" give two items.
                Dim tokens As String() = stringToBeDisplayed _
                                            .Split(separator, StringSplitOptions.RemoveEmptyEntries)

                For i As Integer = 0 To tokens.Length - 1
                    cbo1.Items.Add(tokens(i))
                Next

            End If

        Catch ex As Exception
        Finally
        End Try
    End Sub


    Private Sub cbo1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo1.SelectedIndexChanged
        Try
            ' Only indexes 0 to 9 open a page, so items after the tenth, or no selection (-1), do
            ' nothing.
            Select Case cbo1.SelectedIndex
                Case 0
                    web()
                Case 1
                    web()
                Case 2
                    web()
                Case 3
                    web()
                Case 4
                    web()
                Case 5
                    web()
                Case 6
                    web()
                Case 7
                    web()
                Case 8
                    web()
                Case 9
                    web()
            End Select
        Catch ex As Exception

        Finally

        End Try
    End Sub
    Private Sub web()
        Dim url = cbo1.SelectedItem.ToString
        Dim address As Uri = Nothing
        If Not Uri.TryCreate(url, UriKind.Absolute, address) OrElse _
           (address.Scheme <> Uri.UriSchemeHttp AndAlso address.Scheme <> Uri.UriSchemeHttps) Then
            If Not Uri.TryCreate(Uri.UriSchemeHttp & Uri.SchemeDelimiter & url, UriKind.Absolute, address) Then
                Return
            End If
        End If
        Process.Start(address.AbsoluteUri)
    End Sub

    Private Sub cbo1_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo1.DropDown
        ' The hint appears when the file was missing or held only blank lines.
        If Me.cbo1.Items.Count = 0 Then
            MessageBox.Show("Customize your website is strongly recommended", "Customize info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The 352 height shows the edit area, and the 127 height from Load and Button2 hides it.
        Me.Size = New Size(437, 352)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Size = New Size(437, 127)
    End Sub
End Class
