''' <summary>Properties, the Options tab, Help and the settings kept on exit.</summary>
Public Class OptionsTests

    <Fact>
    Public Sub Properties_AsksTheShellForTheFileInItsOwnFolderAndShowsAFailure()
        Dim source = NewFolder("a.txt")
        Dim f = Open(source, NewFolder("t.txt"))
        ' Column 4 holds a target-only name; Properties there opens no dialog at all.
        RightClick(f, "t.txt", 4)
        f.mnuProperties1.PerformClick()
        Assert.Empty(Seen)
        ' The file is removed after it was listed, so the shell request fails.
        File.Delete(Path.Combine(source, "a.txt"))
        RightClick(f, "a.txt", 0)
        Answer("OK")
        f.mnuProperties1.PerformClick()
        ' The message shown is the system text for Win32 error 2, file not found.
        Assert.Equal({New ComponentModel.Win32Exception(2).Message}, Seen)
        Shut(f)
    End Sub

    <Fact>
    Public Sub Options_ColoursAreChosenAndResetOnTheGrid()
        Dim source = NewFolder(), target = NewFolder("b.txt")
        Put(source, "b.txt", hoursAgo:=0)
        Dim f = Open(source, target)
        f.TabControl1.SelectedTab = f.tabOptions
        ' The colour dialog opens on this colour, and the timer presses OK, so red is chosen.
        f.ColorDialog1.Color = Color.Red
        Answer("OK")
        f.btnNewerB.PerformClick()
        ' Colours are compared by ToArgb, because Color equality also compares how a colour was
        ' named.
        Assert.Equal(Color.Red.ToArgb(), RowOf(f, "b.txt").DefaultCellStyle.BackColor.ToArgb())
        Assert.Equal(Color.Red.ToArgb(), WingDir.My.MySettings.Default.NewerB.ToArgb())
        ' No answer is queued; the button gives the row back the plain window colour.
        f.btnNewerD.PerformClick()
        Assert.Equal(SystemColors.Window, RowOf(f, "b.txt").DefaultCellStyle.BackColor)
        Shut(f)
    End Sub

    <Fact>
    Public Sub Options_AFontIsAppliedOnOkAndKeptAsItWasOnCancel()
        Dim f = Open(NewFolder("a.txt"), NewFolder())
        Dim before = f.Grid1.Font
        ' The font dialogs start from these settings, so OK yields a 16-point font.
        WingDir.My.MySettings.Default.GridFont = New Font(FontFamily.GenericSansSerif, 16)
        WingDir.My.MySettings.Default.TreeFont = WingDir.My.MySettings.Default.GridFont
        Answer("Cancel")
        Raise(f.lblGridFont, "OnClick", EventArgs.Empty)
        ' Cancel leaves the grid on the very same Font object.
        Assert.Same(before, f.Grid1.Font)
        Answer("OK", "OK")
        Raise(f.lblGridFont, "OnClick", EventArgs.Empty)
        Raise(f.lblTreeFont, "OnClick", EventArgs.Empty)
        ' On OK the 16-point font reaches the cells and headers, rows and headers grow taller than
        ' the grid's font, the target tree takes the tree font, and the label ends with its size.
        Assert.Equal(16, f.Grid1.Rows(0).Cells(0).InheritedStyle.Font.Size)
        Assert.Equal(16, f.Grid1.ColumnHeadersDefaultCellStyle.Font.Size)
        Assert.True(f.Grid1.Rows(0).Height > f.Grid1.Font.Height)
        Assert.True(f.Grid1.ColumnHeadersHeight > f.Grid1.Font.Height)
        Assert.Equal(16, f.FV2.Font.Size)
        Assert.EndsWith("(16)", f.lblGridFont.Text)
        Shut(f)
    End Sub

    <Fact>
    Public Sub Help_AboutShowsTitleVersionCopyrightAndCompany()
        Dim f = Open(NewFolder(), NewFolder())
        Answer("OK")
        f.mnuAbout.PerformClick()
        Assert.Equal({"WingDir 5.0" & vbCrLf & vbCrLf & "Copyright © WingDir" & vbCrLf & "WingDir"}, Seen)
        Shut(f)
    End Sub

    <Fact>
    Public Sub Help_ContentAndDonationsHandTheirPagesToTheDesktopOpener()
        ' A stand-in xdg-open at the front of PATH writes down each address; nothing reaches the network.
        Dim bin = NewFolder(), opened = Path.Combine(bin, "opened"), path0 = Environment.GetEnvironmentVariable("PATH")
        ' The script appends its first argument to the "opened" file, and PATH is changed so that
        ' this script is found first.
        File.WriteAllText(Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> """ & opened & """" & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(bin, "xdg-open")).WaitForExit()
        Environment.SetEnvironmentVariable("PATH", bin & ":" & path0)
        Dim f = Open(NewFolder(), NewFolder())
        Try
            f.mnuContent.PerformClick()
            ' Waiting for the first line before the second click keeps the two appends in click
            ' order.
            Lines(opened, 1)
            f.mnuDonations.PerformClick()
            Assert.Equal({"http://www.vendor-site.example/wingdir50help.htm", "http://www.vendor-site.example/donations.htm"}, Lines(opened, 2))
            ' Handing pages to the opener leaves the form open.
            Assert.True(f.Visible)
        Finally
            ' PATH is restored even when an assertion fails, so later tests find the usual
            ' programs.
            Environment.SetEnvironmentVariable("PATH", path0)
            Shut(f)
        End Try
    End Sub

    ''' <summary>The file's lines once it holds count of them, or as it is after ten seconds.</summary>
    Private Function Lines(ByVal file As String, ByVal count As Integer) As String()
        ' Polls up to 100 times at 100 ms, about ten seconds, because the opener runs in a process
        ' of its own.
        For i = 1 To 100
            If IO.File.Exists(file) AndAlso IO.File.ReadAllLines(file).Length >= count Then Exit For
            Threading.Thread.Sleep(100)
        Next
        ' A file never written gives an empty array, so the assertion shows what was expected.
        Return If(IO.File.Exists(file), IO.File.ReadAllLines(file), {})
    End Function

    <Fact>
    Public Sub Exit_SavesTheSettingsThatTheNextFormShows()
        Dim target = NewFolder("t.txt")
        Dim f = Open(NewFolder(), target)
        f.ckToolTips.Checked = False
        f.Location = New Point(40, 50)
        f.SplitContainer2.SplitterDistance = 150
        WingDir.My.MySettings.Default.SizeF = Color.Blue
        WingDir.My.MySettings.Default.GridFont = New Font(FontFamily.GenericSerif, 14)
        ' Closing the form saves its settings; Reload then reads them back from disk rather than
        ' from memory.
        f.Close()
        WingDir.My.MySettings.Default.Reload()
        ' The new form is made directly rather than through Open, so the settings are not reset
        ' and no dialog timer is started.
        Dim g As New WingDir.Form1()
        g.Show()
        Assert.Equal(target, g.FV2.SelectedNode.Path)
        Assert.Equal(target, g.mnuFavTarget1.Text)
        Assert.False(g.ckToolTips.Checked)
        ' Turning the tool-tips box off also turns the tool tips off in the next form.
        Assert.False(g.ToolTip1.Active)
        Assert.Equal(New Point(40, 50), g.Location)
        Assert.Equal(150, g.SplitContainer2.SplitterDistance)
        ' The SizeF colour appears as the foreground of lblSize.
        Assert.Equal(Color.Blue.ToArgb(), g.lblSize.ForeColor.ToArgb())
        ' Only the t.txt row is checked, because the next form's source folder is not chosen here.
        Assert.Equal({"| t.txt"}, Rows(g).Where(Function(r) r.EndsWith("t.txt")))
        Assert.Equal(14, g.Grid1.Rows(0).Cells(0).InheritedStyle.Font.Size)
        Assert.True(g.Grid1.Rows(0).Height > g.Grid1.Font.Height)
        Shut(g)
    End Sub
End Class
