' Loads a list file from the public users folder into a text box, lets the user edit or clear it,
' and writes it back on save. Cancel closes this form and opens a fresh Buscar1 form.
Imports System.IO
Public Class Customize1
    Private Sub Customize1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim path As String
            path = "C:\Users\Public\logviewer_cbo1.txt"
            If path IsNot Nothing Then
                Using sr As New StreamReader(path)
                    ' The whole file fills the box; if the file is missing or unreadable, the
                    ' empty Catch leaves the box with its designer text.
                    txtcontent1.Text = sr.ReadToEnd()
                End Using
            End If
        Catch ex As Exception
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Hands out the text box control itself, not a copy of its text.
    ''' </summary>
    Public Property custom1() As TextBox
        Get
            Return Me.txtcontent1
        End Get
        Set(ByVal value As TextBox)
            txtcontent1 = value
        End Set
    End Property
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Only the box is emptied; the file keeps its content until Save.
        Me.txtcontent1.Clear()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
        ' Code after Close still runs, so the new search form opens as this one goes away.
        Dim buscar As New Buscar1
        buscar.Show()
    End Sub
    
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Dim filename As String = "C:\Users\Public\logviewer_cbo1.txt"
            ' CreateText replaces the whole file, so the box becomes the entire list; a failure
            ' shows its message in place of the confirmation.
            Dim fs As StreamWriter = File.CreateText(filename)
            fs.Write(txtcontent1.Text)
            fs.Close()
            MsgBox("Your customization has been saved", MsgBoxStyle.Information, "Editor Items ComboBox info")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
