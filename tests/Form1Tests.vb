' The main window's jobs, through the real Form1 as the program starts it.
Public Class Form1Tests
    Inherits WorkFolder

    <Fact>
    Sub StartShowsTheToolbarAndGridAndLoadsTheSavedListUnticked()
        Dim form = Open()
        Assert.Equal({"Hide", "Unhide", "Password", "How to"}, form.ToolStrip1.Items.OfType(Of ToolStripButton).Select(Function(b) b.Text))
        Assert.Equal({"Currently Hidden folders", "Select to Unhide"}, form.grdShowHidden.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText))
        Assert.Empty(Rows(form))
        form.Close()

        File.WriteAllLines(Locked, {"/one", "/two"})
        form = Open()
        Assert.Equal({"/one|False", "/two|False"}, Rows(form))
        form.Close()
    End Sub

    <Fact>
    Sub HideAddsTheFolderChosenInTheBrowserUnticked()
        Dim form = Open()
        Dim folder = NewFolder("chosen")
        form.FolderBrowserDialog1.SelectedPath = folder
        Dim dialogs = New Answers().Answer("DialogForm", Answers.Click("OK"))
        form.hide.PerformClick()
        Assert.True(dialogs.Finish())
        Assert.Equal({folder & "|False"}, Rows(form))
        form.Close()
    End Sub

    <Fact>
    Sub ClickingTheBoxTicksAndClickingAgainUnticks()
        File.WriteAllLines(Locked, {"/one", "/two"})
        Dim form = Open()
        ClickBox(form, 0)
        Assert.Equal({"/one|True", "/two|False"}, Rows(form))
        ClickBox(form, 0)
        Assert.Equal({"/one|False", "/two|False"}, Rows(form))
        ' Once the grid is sorted, the box ticks the row shown, not the row at that place in the table.
        form.grdShowHidden.Sort(form.grdShowHidden.Columns(0), ComponentModel.ListSortDirection.Descending)
        ClickBox(form, 0)
        Assert.Equal({"/two|True", "/one|False"}, Rows(form))
        form.Close()
    End Sub

    <Fact>
    Sub UnhideRemovesExactlyTheTickedRows()
        ' The third was deleted after it was listed: there is nothing left to unhide, and its row goes too.
        Dim folders = {NewFolder("a"), NewFolder("b"), Path.Combine(Work, "deleted"), NewFolder("c")}
        File.WriteAllLines(Locked, folders)
        Dim form = Open()
        ClickBox(form, 0)
        ClickBox(form, 2)
        ClickBox(form, 3)
        form.unhide.PerformClick()
        Assert.Equal({folders(1) & "|False"}, Rows(form))
        form.Close()
    End Sub

    ' Seen in use: the tick of a removed row moved to the row that took its place, and the next Unhide took it.
    <Fact>
    Sub UnhideLeavesNoTickOnTheRowThatMovesUp()
        Dim folders = {NewFolder("a"), NewFolder("b"), NewFolder("c")}
        File.WriteAllLines(Locked, folders)
        Dim form = Open()
        ClickBox(form, 1)
        form.unhide.PerformClick()
        form.unhide.PerformClick()
        Assert.Equal({folders(0) & "|False", folders(2) & "|False"}, Rows(form))
        form.Close()
    End Sub

    <Fact>
    Sub CloseSavesTheListAndTheNextStartShowsIt()
        Dim folders = {NewFolder("a"), NewFolder("b")}
        File.WriteAllLines(Locked, folders)
        Dim form = Open()
        ClickBox(form, 0)
        form.unhide.PerformClick()
        form.Close()
        Assert.Equal({folders(1)}, File.ReadAllLines(Locked))
        form = Open()
        Assert.Equal({folders(1) & "|False"}, Rows(form))
        form.Close()
    End Sub
End Class
