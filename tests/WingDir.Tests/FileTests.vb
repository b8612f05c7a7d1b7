''' <summary>Copy, move, delete and rename, on the rows selected in the grid.</summary>
Public Class FileTests

    <Fact>
    Public Sub Copy_CopiesTheSelectedSourceFilesIntoTarget()
        Dim source = NewFolder("e.txt"), target = NewFolder()
        Put(source, "a.txt", "new", 0) : Put(target, "a.txt", "old", 5)
        Dim f = Open(source, target)
        ' a.txt is newer in the source ("new", 0 hours) than in the target ("old", 5 hours).
        Pick(f, "a.txt", "e.txt")
        Answer("Yes")
        f.btnCopy.PerformClick()
        ' Only the confirmation is asked; overwriting the older target copy raises no further
        ' dialog.
        Assert.Equal({"Are you sure you want to COPY the selected files?"}, Seen)
        Assert.Equal("new", File.ReadAllText(Path.Combine(target, "a.txt")))
        Assert.True(File.Exists(Path.Combine(target, "e.txt")))
        Assert.True(File.Exists(Path.Combine(source, "e.txt")))
        ' After the copy both pairs compare equal, so the copies keep the source's size and time,
        ' and the source side of each row is marked.
        Assert.Equal({"a.txt = a.txt", "e.txt = e.txt"}, Rows(f))
        Assert.Equal("- Copied -", RowOf(f, "e.txt").Cells("colSize1").Value)
        Shut(f)
    End Sub

    <Fact>
    Public Sub Copy_IsRefusedForOneFolderOrNoSelectionAndSkipsAFileItCannotCopy()
        Dim source = NewFolder("a.txt", "b.txt")
        ' With the same folder on both sides the copy is refused with a message, before anything
        ' is selected or confirmed.
        Dim f = Open(source, source)
        Answer("OK")
        f.mnuCopy.PerformClick()
        Assert.Equal("COPY not valid when Source and Target are the same...", Seen.Last())
        f.FV2.SelectNode(NewFolder(), True)
        f.Grid1.ClearSelection()
        Answer("OK")
        f.btnCopy.PerformClick()
        Assert.Equal("No files selected...", Seen.Last())
        Pick(f, "a.txt")
        ' The file is deleted after it was listed, so the copy fails; the answers are "Yes" to
        ' confirm and "Yes" to skip the rest.
        File.Delete(Path.Combine(source, "a.txt"))
        Answer("Yes", "Yes")
        f.btnCopy.PerformClick()
        ' The last dialog is the failure asking whether the remaining conflicts should be skipped,
        ' and the row is then marked Skipped.
        Assert.EndsWith("Should remaining conflicts be skipped?", Seen.Last())
        Assert.Equal("- Skipped -", RowOf(f, "a.txt").Cells("colSize1").Value)
        ' A marked row is passed by: only the confirmation is asked.
        Dim asked = Seen.Count
        Answer("Yes")
        f.btnCopy.PerformClick()
        Assert.Equal(asked + 1, Seen.Count)
        Shut(f)
    End Sub

    <Fact>
    Public Sub Move_MovesTheSelectedFileIntoTarget()
        Dim source = NewFolder("e.txt", "k.txt"), target = NewFolder()
        Dim f = Open(source, target)
        Pick(f, "e.txt")
        Answer("Yes")
        f.btnMove.PerformClick()
        Assert.False(File.Exists(Path.Combine(source, "e.txt")))
        Assert.True(File.Exists(Path.Combine(target, "e.txt")))
        ' The moved file now shows only on the target side, and its row is still marked Moved.
        Assert.Equal({"| e.txt", "k.txt |"}, Rows(f))
        Assert.Equal("- Moved -", RowOf(f, "e.txt").Cells("colSize1").Value)
        Shut(f)
    End Sub

    <Fact>
    Public Sub Delete_DeletesTheSelectedSourceFileOnlyWhenConfirmed()
        Dim source = NewFolder("e.txt"), target = NewFolder("e.txt")
        Dim f = Open(source, target)
        Pick(f, "e.txt")
        ' Answering "No" to the confirmation leaves the file on disk.
        Answer("No")
        f.mnuDelete.PerformClick()
        Assert.True(File.Exists(Path.Combine(source, "e.txt")))
        Answer("Yes")
        f.btnDelete.PerformClick()
        Assert.Equal("Are you sure you want to DELETE the selected files?", Seen.Last())
        Assert.False(File.Exists(Path.Combine(source, "e.txt")))
        ' Only the source copy is deleted; its row then shows the separator of a target-only name.
        Assert.True(File.Exists(Path.Combine(target, "e.txt")))
        Assert.Equal("- Deleted -", RowOf(f, "e.txt").Cells("colSize1").Value)
        Assert.Equal("|", RowOf(f, "e.txt").Cells("colSep").Value)
        Shut(f)
    End Sub

    <Fact>
    Public Sub Rename_RenamesTheSourceFileOnDiskOnlyFromTheMenu()
        Dim source = NewFolder("a.txt", "b.txt")
        Dim f = Open(source, NewFolder())
        ' The right click is on column 0, the source name, which is where Rename is offered.
        RightClick(f, "a.txt", 0)
        f.mnuRename1.PerformClick()
        f.Grid1.EndEdit()
        ' Mono's grid begins an edit on a click of the current cell; that edit renames nothing.
        f.Grid1.CurrentCell = RowOf(f, "b.txt").Cells(0)
        If f.Grid1.BeginEdit(False) Then f.Grid1.EditingControl.Text = "c.txt"
        f.Grid1.EndEdit()
        Application.DoEvents()
        ' Neither the menu edit ended unchanged nor the edit begun outside the menu renamed any
        ' file.
        Assert.Equal({"a.txt", "b.txt"}, Directory.GetFiles(source).Select(AddressOf Path.GetFileName).OrderBy(Function(n) n))
        RightClick(f, "a.txt", 0)
        f.mnuRename1.PerformClick()
        f.Grid1.EditingControl.Text = "z.txt"
        ' Enter goes through the grid's ProcessDialogKey, as a key press would, to commit the
        ' edit.
        Raise(f.Grid1, "ProcessDialogKey", Keys.Enter)
        Application.DoEvents()
        Assert.True(File.Exists(Path.Combine(source, "z.txt")))
        Assert.False(File.Exists(Path.Combine(source, "a.txt")))
        ' The renamed file takes its new place in the name order.
        Assert.Equal({"b.txt |", "z.txt |"}, Rows(f))
        Shut(f)
    End Sub

    <Fact>
    Public Sub Rename_IsOfferedForSourceNamesOnlyAndAFailureShowsItsMessage()
        Dim source = NewFolder("a.txt")
        Dim f = Open(source, NewFolder("t.txt"))
        ' A right click on column 4, a target-only name, hides Rename; on column 0 it shows again.
        RightClick(f, "t.txt", 4)
        Assert.False(f.mnuRename1.Available)
        RightClick(f, "a.txt", 0)
        Assert.True(f.mnuRename1.Available)
        f.mnuRename1.PerformClick()
        ' The new name points into folders that do not exist, so the rename fails.
        f.Grid1.EditingControl.Text = "no/such/z.txt"
        Answer("OK")
        f.Grid1.EndEdit()
        Application.DoEvents()
        ' The failure's message is the only dialog, and the file and rows stay as they were.
        Assert.Single(Seen)
        Assert.True(File.Exists(Path.Combine(source, "a.txt")))
        Assert.Equal({"a.txt |", "| t.txt"}, Rows(f))
        Shut(f)
    End Sub
End Class
