''' <summary>Start, compare, filter, swap, refresh, file mask and favourites.</summary>
Public Class CompareTests

    ''' <summary>
    ''' Runs the test assembly itself under mono, so that StartProgram.Main starts WingDir with
    ''' these arguments, prints its status labels and grid rows, and presses File &gt; Exit; the
    ''' printed text is returned for the assertions.
    ''' </summary>
    Private Shared Function RunProgram(ByVal settings As String, ParamArray args As String()) As String
        ' CodeBase is a URI, and LocalPath turns it into a plain file path that mono can take.
        Dim testsExe = New Uri(GetType(CompareTests).Assembly.CodeBase).LocalPath
        ' The assembly path is quoted, but the arguments are joined with single spaces and not
        ' quoted, so an argument holding a space would reach the child as two.
        Dim start As New Diagnostics.ProcessStartInfo("mono", """" & testsExe & """ " & String.Join(" ", args)) With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        ' The child keeps its settings under the given folder; two runs that share that folder see
        ' what the earlier one saved on exit.
        start.EnvironmentVariables("XDG_DATA_HOME") = settings
        Using program = Diagnostics.Process.Start(start)
            ' Standard output is read to the end before waiting, so a child that fills the pipe
            ' cannot stall; a child still running after 60 seconds fails the test.
            Dim output = program.StandardOutput.ReadToEnd()
            Assert.True(program.WaitForExit(60000))
            Return output
        End Using
    End Function

    <Fact>
    Public Sub Start_OpensTheFirstArgumentAndTheNextStartTheSavedFolder()
        Dim source = NewFolder("b.txt", "a.txt")
        Dim settings = NewFolder()
        ' The folder given as the first argument becomes Source, and its rows come out sorted by
        ' name even though b.txt was written first; the target side lists WingDir.exe, a file the
        ' source lacks.
        Dim first = RunProgram(settings, source)
        Assert.Contains("Source " & source, first)
        Assert.Contains("Row a.txt |", first)
        Assert.Contains("Row b.txt |", first)
        Assert.Contains("Row | WingDir.exe", first)
        ' With no argument the second run opens the Source that the first run's exit saved into
        ' the shared settings folder.
        Dim second = RunProgram(settings)
        Assert.Contains("Source " & source, second)
        Assert.Contains("Row a.txt |", second)
    End Sub

    <Fact>
    Public Sub Compare_PairsNamesWithoutCaseAndMarksEachPair()
        Dim source = NewFolder(), target = NewFolder()
        ' Put stamps each file a fixed hour less hoursAgo (default 1). Traced: a.txt/A.TXT pair
        ' with case ignored, same size and time, giving "="; B.txt (0) is newer than b.txt (1),
        ' giving ">"; c.txt (2) is older, giving "<"; d.txt has equal times but 2 bytes against 3,
        ' giving "+"; unpaired names show "|" on one side.
        Put(source, "e.txt") : Put(source, "d.txt", "xx") : Put(source, "c.txt", hoursAgo:=2) : Put(source, "B.txt", hoursAgo:=0) : Put(source, "a.txt") : Put(source, "Ωmega.txt")
        Put(target, "f.txt") : Put(target, "d.txt", "xxx") : Put(target, "c.txt") : Put(target, "b.txt") : Put(target, "A.TXT")
        ' The form opens on the target in both trees; the comparison under test is started by
        ' choosing the source in FV1.
        Dim f = Open(target, target)
        ' The colour is set before the source is chosen, so the rows painted by that comparison
        ' pick it up; B.txt is the pair newer in the source.
        WingDir.My.MySettings.Default.NewerB = Color.Red
        f.FV1.SelectNode(source, True)
        ' Rows sort by name ignoring case, and the name beginning with Ω comes after every ASCII
        ' name.
        Assert.Equal({"a.txt = A.TXT", "B.txt > b.txt", "c.txt < c.txt", "d.txt + d.txt", "e.txt |", "| f.txt", "Ωmega.txt |"}, Rows(f))
        Assert.Equal(Color.Red, RowOf(f, "B.txt").DefaultCellStyle.BackColor)
        Assert.Equal(source, f.tsPath1.Text)
        Shut(f)
    End Sub

    <Fact>
    Public Sub Compare_AFolderThatCannotBeReadShowsItsErrorInRed()
        Dim gone = NewFolder("t.txt")
        Dim f = Open(NewFolder("a.txt"), gone)
        ' The target is deleted after it has been read, so only the refresh meets the missing
        ' folder.
        Directory.Delete(gone, True)
        f.btnRefresh.PerformClick()
        Assert.Equal(Color.Red, f.tsPath2.ForeColor)
        Assert.Contains(gone, f.tsPath2.Text)
        ' The source is still listed, with every name unpaired.
        Assert.Equal({"a.txt |"}, Rows(f))
        Shut(f)
    End Sub

    <Fact>
    Public Sub Filter_ButtonsPresetTheTogglesAndTheTogglesChooseTheRows()
        Dim source = NewFolder("a.txt", "e.txt"), target = NewFolder("a.txt")
        Put(source, "b.txt", hoursAgo:=0) : Put(target, "b.txt")
        Dim f = Open(source, target)
        ' Traced from the files: a.txt is equal and b.txt is newer in the source, so Same shows
        ' both pairs, while Different shows b.txt and the unpaired e.txt.
        f.rbSame.PerformClick()
        Assert.Equal({"a.txt = a.txt", "b.txt > b.txt"}, Rows(f))
        f.rbDifferent.PerformClick()
        Assert.Equal({"b.txt > b.txt", "e.txt |"}, Rows(f))
        ' A right press leaves only that toggle's rows, and then no preset button matches, so none
        ' of the three is checked.
        Press(f.ckUnique, MouseButtons.Right)
        Assert.Equal({"e.txt |"}, Rows(f))
        Assert.False(f.rbAll.Checked OrElse f.rbSame.Checked OrElse f.rbDifferent.Checked)
        Press(f.ckEqual, MouseButtons.Left)
        Assert.Equal({"a.txt = a.txt", "e.txt |"}, Rows(f))
        Press(f.ckUnique, MouseButtons.Left)
        ' After these presses rbAll is checked again and every row shows; from there, turning
        ' Unique off leaves the pairs, which is the Same preset.
        Press(f.ckEqual, MouseButtons.Left)
        Assert.True(f.rbAll.Checked)
        Assert.Equal({"a.txt = a.txt", "b.txt > b.txt", "e.txt |"}, Rows(f))
        Press(f.ckUnique, MouseButtons.Left)
        Assert.True(f.rbSame.Checked)
        Shut(f)
    End Sub

    <Fact>
    Public Sub Swap_TradesSourceAndTarget()
        Dim source = NewFolder("s.txt"), target = NewFolder("t.txt")
        Dim f = Open(source, target)
        ' The two trees trade folders, so s.txt becomes target-only and t.txt source-only.
        f.btnSwap.PerformClick()
        Assert.Equal(target, f.FV1.SelectedNode.Path)
        Assert.Equal(source, f.FV2.SelectedNode.Path)
        Assert.Equal({"| s.txt", "t.txt |"}, Rows(f))
        Shut(f)
    End Sub

    <Fact>
    Public Sub Refresh_ReadsBothFoldersAgain()
        Dim source = NewFolder("a.txt"), target = NewFolder()
        Dim f = Open(source, target)
        ' The file is written after both folders were read, so it shows only once the refresh
        ' reads them again.
        Put(target, "b.txt")
        f.mnuRefresh.PerformClick()
        Assert.Equal({"a.txt |", "| b.txt"}, Rows(f))
        Shut(f)
    End Sub

    <Fact>
    Public Sub Mask_ListsOnlyMatchingFilesAndAnEmptyEntryGivesAll()
        Dim f = Open(NewFolder("a.txt", "b.log"), NewFolder("c.txt"))
        ' The resize moves tsMask within the status bar, so the click below reads its bounds fresh
        ' each time.
        f.Size = New Size(1000, 750)
        ' The mouse comes onto the mask where the status bar has it and clicks, after a resize and
        ' after a new mask.
        Dim click = Sub()
                        ' The move, down and up events go to the status strip at the centre of the
                        ' mask's current bounds, as a real mouse would send them.
                        Dim at = f.tsMask.Bounds.Location + New Size(f.tsMask.Width \ 2, f.tsMask.Height \ 2)
                        Raise(f.StatusStrip1, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, at.X, at.Y, 0))
                        Raise(f.StatusStrip1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, at.X, at.Y, 0))
                        Raise(f.StatusStrip1, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, at.X, at.Y, 0))
                    End Sub
        ' The Ui timer types InputText into the input dialog's text box and presses OK.
        InputText = "*.txt" : Answer("OK")
        click()
        Assert.Equal("*.txt", f.tsMask.Text)
        Assert.Equal({"a.txt |", "| c.txt"}, Rows(f))
        ' An empty entry is shown as "*.*", and all three files are listed again.
        InputText = "" : Answer("OK")
        click()
        Assert.Equal("*.*", f.tsMask.Text)
        Assert.Equal(3, Rows(f).Length)
        Shut(f)
    End Sub

    <Fact>
    Public Sub Favourites_ListTheLastNineFoldersNewestFirstAndOpenThem()
        Dim target = NewFolder()
        Dim f = Open(NewFolder(), target)
        ' Ten new folders are chosen in turn, on top of the source that Open chose first.
        Dim folders = Enumerable.Range(0, 10).Select(Function(i) NewFolder()).ToArray()
        For Each folder In folders
            f.FV1.SelectNode(folder, True)
        Next
        ' Choosing folders(5) again moves it to the front without a duplicate. Traced: nine slots
        ' hold 5, 9, 8, 7, 6, 4, 3, 2, 1, so folders(0) has dropped off.
        f.FV1.SelectNode(folders(5), True)
        Dim items = {f.mnuFavSource1, f.mnuFavSource2, f.mnuFavSource3, f.mnuFavSource4, f.mnuFavSource5, f.mnuFavSource6, f.mnuFavSource7, f.mnuFavSource8, f.mnuFavSource9}
        Assert.Equal({5, 9, 8, 7, 6, 4, 3, 2, 1}.Select(Function(i) folders(i)), items.Where(Function(m) m.Available).Select(Function(m) m.Text))
        ' The third item is folders(8), and clicking it selects that folder in the source tree.
        f.mnuFavSource3.PerformClick()
        Assert.Equal(folders(8), f.FV1.SelectedNode.Path)
        Assert.Equal(target, f.mnuFavTarget1.Text)
        ' Making the target the same as the source pushes the old target down to the second target
        ' favourite, which the next click opens.
        f.mnuMakeSameAsSource.PerformClick()
        Assert.Equal(folders(8), f.FV2.SelectedNode.Path)
        f.mnuFavTarget2.PerformClick()
        Assert.Equal(target, f.FV2.SelectedNode.Path)
        f.mnuMakeSameAsTarget.PerformClick()
        Assert.Equal(target, f.FV1.SelectedNode.Path)
        Shut(f)
    End Sub
End Class
