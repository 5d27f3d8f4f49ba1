Imports System.IO
Imports LogViewer

' The helper windows: About, the search window Buscar1, Customize1 and PageCustom.
Public Class WindowsTests
    ''' <summary>
    ''' These are fixed paths the program itself reads and writes: SearchList is the list Buscar1
    ''' loads, and WebsiteList is the one PageCustom saves.
    ''' </summary>
    Const SearchList As String = "C:\Users\Public\logviewer_cbo1.txt"
    Const WebsiteList As String = "C:\Users\Public\logviewer_cbo2.txt"

    ''' <summary>
    ''' Single throws unless exactly one window of type T is open, so each test must leave no such
    ''' window behind.
    ''' </summary>
    Shared Function OpenWindow(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    <Fact>
    Sub AboutShowsTheNameAndVersionAndOkClosesIt()
        Using window As New Form1
            window.Show()
            window.AboutToolStripMenuItem1.PerformClick()
            Dim about As About = OpenWindow(Of About)()
            Assert.Equal("LogViewer", about.lblName.Text)
            ' The label holds "Version " followed by the assembly version, and only its leading
            ' part is checked.
            Assert.StartsWith("Version 1.", about.lblVersion.Text)
            about.btnOK.PerformClick()
            Assert.True(about.IsDisposed)
        End Using
    End Sub

    <Fact>
    Sub SearchSelectsTheRowsOfTheMainWindowThatHoldTheText()
        ' Buscar1 searches through Form1's default instance, so the test opens that instance
        ' rather than a new Form1.
        Using window As Form1 = Opened(Global.LogViewer.My.MyProject.Forms.Form1)
            window.btnSearch2.PerformClick()
            Using search As Buscar1 = OpenWindow(Of Buscar1)()
                search.cbo1.Text = "alpha"
                search.btnSearch.PerformClick()
                ' alpha is in rows 0 and 3. Both are selected, and the first becomes current.
                Assert.Equal({0, 3}, Selected(window.dgv2))
                Assert.Equal(0, window.dgv2.CurrentRow.Index)

                ' Remove row then acts on the rows found.
                window.btnRemove1.PerformClick()
                ' Both found rows go, so 4 - 2 data rows plus the placeholder leave 3.
                Assert.Equal(3, window.dgv2.RowCount)

                search.cbo1.Text = "zeta"
                Assert.Equal({"Search info"}, Answer(Sub() search.btnSearch.PerformClick(), AddressOf Dismiss))
                ' A text with no match clears the selection after its message.
                Assert.Empty(Selected(window.dgv2))
                search.cbo1.Text = ""
                Assert.Equal({"Search info"}, Answer(Sub() search.btnSearch.PerformClick(), AddressOf Dismiss))
            End Using
        End Using
    End Sub

    <Fact>
    Sub ListSavedFromTheSearchWindowFillsTheNextSearchWindow()
        Using search As New Buscar1
            search.Show()
            search.btnCustomize.PerformClick()
            ' Customize opens Customize1 and closes the search window.
            Assert.True(search.IsDisposed)
        End Using
        Using custom As Customize1 = OpenWindow(Of Customize1)()
            custom.txtcontent1.Text = String.Join(Environment.NewLine, "gamma", "", "beta")
            Assert.Equal({"Editor Items ComboBox info"}, Answer(Sub() custom.btnSave.PerformClick(), AddressOf Dismiss))
            custom.btnCancel.PerformClick()
        End Using
        ' Cancel on Customize1 leaves a new Buscar1 open, which loads the saved list with the
        ' empty line skipped.
        Using search As Buscar1 = OpenWindow(Of Buscar1)()
            Assert.Equal({"gamma", "beta"}, search.cbo1.Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Sub CustomizeLoadsTheSavedListAndRemoveAllEmptiesTheBox()
        Dim list As String = String.Join(Environment.NewLine, "error", "warning")
        Using custom As New Customize1
            custom.Show()
            custom.txtcontent1.Text = list
            Answer(Sub() custom.btnSave.PerformClick(), AddressOf Dismiss)
        End Using
        ' Save writes the box's text unchanged, so the file reads back equal to it.
        Assert.Equal(list, File.ReadAllText(SearchList))
        Using custom As New Customize1
            custom.Show()
            Assert.Equal(list, custom.txtcontent1.Text)
            custom.btnClear.PerformClick()
            Assert.Equal("", custom.txtcontent1.Text)
        End Using
        ' Remove all only empties the box, and the file keeps the saved list.
        Assert.Equal(list, File.ReadAllText(SearchList))
    End Sub

    <Fact>
    Sub PageCustomSavesAndListsTheWebsites()
        File.Delete(WebsiteList)
        Using page As New PageCustom
            page.Show()
            ' With no list on disk, dropping down the website box shows a message.
            Assert.Equal({"Customize info"}, Answer(Sub() page.cbo1.DroppedDown = True, AddressOf Dismiss))
            page.Button1.PerformClick()
            ' Button1 sets the page to 437 by 352, and Button2 later brings the height back to
            ' 127.
            Assert.Equal(New Size(437, 352), page.Size)
            page.txtPage1.Text = String.Join(Environment.NewLine, "www.one.example", "", "www.two.example")
            ' A list that cannot be written says so, and the page stays open.
            Directory.CreateDirectory(WebsiteList)
            ' A directory at the list's path makes the save fail.
            Dim messages As List(Of String) = Answer(Sub() page.btnSave.PerformClick(), AddressOf Dismiss)
            Directory.Delete(WebsiteList)
            Assert.Single(messages)
            Assert.True(page.Visible)
            Answer(Sub() page.btnSave.PerformClick(), AddressOf Dismiss)
            ' Once the directory is gone, Save succeeds and hides the page.
            Assert.False(page.Visible)
        End Using
        Using page As New PageCustom
            page.Show()
            ' The next page loads the saved list with its empty line dropped.
            Assert.Equal({"www.one.example", "www.two.example"}, page.cbo1.Items.Cast(Of String)())
            page.Button1.PerformClick()
            page.Button2.PerformClick()
            Assert.Equal(New Size(437, 127), page.Size)
        End Using
    End Sub
End Class
