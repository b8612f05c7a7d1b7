Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '12/07/07 initialize
        JustGettingStarted = False

        '12/07/07 check settings
        If My.Settings.UpdateSettings = True Then
            ' Upgrade pulls user values from the previous version's settings. Clearing the flag
            ' makes later starts skip it once this value is saved.
            My.Settings.Upgrade()
            My.Settings.UpdateSettings = False
        End If

        'set the way everything looks
        strTitle = My.Application.Info.Title & " " & _
                   My.Application.Info.Version.Major.ToString & "." & _
                   My.Application.Info.Version.Minor.ToString
        strTitle &= strBeta
        Me.Text = strTitle

        'restore form location and size from prior session
        Me.Location = My.Settings.FormLocation
        Me.Size = My.Settings.FormSize

        'don't let splitters move past the edge of the main form
        SplitContainer1.Panel1MinSize = 50
        ' SplitterDistance must lie between Panel1MinSize and the container width minus
        ' Panel2MinSize. Setting the limits first makes them apply to the restored distances
        ' below.
        SplitContainer1.Panel2MinSize = 50
        SplitContainer2.Panel1MinSize = 50
        SplitContainer2.Panel2MinSize = 50

        'restore the splitter locations (if previously set)
        SplitContainer1.SplitterDistance = My.Settings.Splitter1Distance
        SplitContainer2.SplitterDistance = My.Settings.Splitter2Distance

        'setup the tooltips
        ToolTip1.SetToolTip(Me.FV1, "SOURCE Folder")
        ToolTip1.SetToolTip(Me.FV2, "TARGET Folder")
        ToolTip1.SetToolTip(Me.btnCopy, "COPY files to Target folder")
        ToolTip1.SetToolTip(Me.btnMove, "MOVE files to Target folder")
        ToolTip1.SetToolTip(Me.btnDelete, "DELETE files in Source folder")
        ToolTip1.SetToolTip(Me.btnRefresh, "REFRESH the file grid")
        ToolTip1.SetToolTip(Me.btnSwap, "SWAP Source/Target folders")
        ToolTip1.SetToolTip(Me.rbAll, "Show ALL files")
        ToolTip1.SetToolTip(Me.rbSame, "Show files with SAME name")
        ToolTip1.SetToolTip(Me.rbDifferent, "Show DIFFERENT files (not Unique)")
        ToolTip1.SetToolTip(Me.ckEqual, "Show files that are IDENTICAL")
        ToolTip1.SetToolTip(Me.ckUnique, "Show files that are UNIQUE")
        ToolTip1.SetToolTip(Me.ckOlder, "Show Source files that are OLDER than Target files")
        ToolTip1.SetToolTip(Me.ckSize, "Show files that are the same except for the SIZE")
        ToolTip1.SetToolTip(Me.ckNewer, "Show Source files that are NEWER than Target files")
        ToolTip1.SetToolTip(Me.btnExit, "EXIT the application")
        ToolTip1.SetToolTip(Me.lblTreeFont, "Set the Folder Treeview Font")
        ToolTip1.SetToolTip(Me.lblGridFont, "Set the Grid Font")
        ToolTip1.SetToolTip(Me.ckToolTips, "Turn Tooltips On/Off")
        ToolTip1.SetToolTip(Me.btnUniqueF, "Set the Foreground color for ""Unique"" files")
        ToolTip1.SetToolTip(Me.btnUniqueB, "Set the Background color for ""Unique"" files")
        ToolTip1.SetToolTip(Me.btnUniqueD, "Reset the colors for ""Unique"" files")
        ToolTip1.SetToolTip(Me.btnIdenticalF, "Set the Foreground color for ""Identical"" files")
        ToolTip1.SetToolTip(Me.btnIdenticalB, "Set the Background color for ""Identical"" files")
        ToolTip1.SetToolTip(Me.btnIdenticalD, "Reset the colors for ""Identical"" files")
        ToolTip1.SetToolTip(Me.btnOlderF, "Set the Foreground color for ""Older"" files")
        ToolTip1.SetToolTip(Me.btnOlderB, "Set the Background color for ""Older"" files")
        ToolTip1.SetToolTip(Me.btnOlderD, "Reset the colors for ""Older"" files")
        ToolTip1.SetToolTip(Me.btnNewerF, "Set the Foreground color for ""Newer"" files")
        ToolTip1.SetToolTip(Me.btnNewerB, "Set the Background color for ""Newer"" files")
        ToolTip1.SetToolTip(Me.btnNewerD, "Reset the colors for ""Newer"" files")
        ToolTip1.SetToolTip(Me.btnSizeF, "Set the Foreground color for files with different ""Sizes""")
        ToolTip1.SetToolTip(Me.btnSizeB, "Set the Background color for files with different ""Sizes""")
        ToolTip1.SetToolTip(Me.btnSizeD, "Reset the colors for files with different ""Sizes""")
        '12/07/07 set the tooltip active status
        ckToolTips.Checked = My.Settings.ShowToolTips
        ToolTip1.Active = ckToolTips.Checked
        Grid1.ShowCellToolTips = ckToolTips.Checked

        'set the columns of the file grid
        With Grid1
            'first define seven columns to match the file records
            'colName1 - Source file name
            'colSize1 - Source file size
            'colDate1 - Source file date
            'colSep   - Separator
            'colName2 - Target file name
            'colSize2 - Target file size
            'colDate2 - Target file date
            .Columns.Add("colName1", "Name1")
            .Columns.Add("colSize1", "Size1")
            .Columns.Add("colDate1", "Date1")
            ' Cells are read and written by these column names in the action handlers. Renaming a
            ' column breaks those lookups.
            .Columns.Add("colSep", "")
            .Columns.Add("colName2", "Name2")
            .Columns.Add("colSize2", "Size2")
            .Columns.Add("colDate2", "Date2")
            '12/24/06 adjust the column widths to match the contents
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            ' The two name columns share whatever width the content-sized columns leave.
            .Columns("colName1").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .Columns("colName2").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            '12/24/06 set the file size cells to right align
            .Columns("colSize1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns("colSize2").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            '12/24/06 set the separator cells to center align
            .Columns("colSep").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            '12/24/06 set the column headers to center align
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With

        '10/04/06 setup the font labels
        lblGridFont.Text = My.Settings.GridFont.Name & " (" & My.Settings.GridFont.Size & ")"
        lblTreeFont.Text = My.Settings.TreeFont.Name & " (" & My.Settings.TreeFont.Size & ")"
        '10/04/06 update the fonts
        Grid1.Font = My.Settings.GridFont
        Me.FV1.Font = My.Settings.TreeFont
        Me.FV2.Font = My.Settings.TreeFont

        '12/24/06 show the filter colors
        lblUnique.BackColor = My.Settings.UniqueB : lblUnique.ForeColor = My.Settings.UniqueF
        lblIdentical.BackColor = My.Settings.IdenticalB : lblIdentical.ForeColor = My.Settings.IdenticalF
        lblOlder.BackColor = My.Settings.OlderB : lblOlder.ForeColor = My.Settings.OlderF
        lblNewer.BackColor = My.Settings.NewerB : lblNewer.ForeColor = My.Settings.NewerF
        lblSize.BackColor = My.Settings.SizeB : lblSize.ForeColor = My.Settings.SizeF

        'filter settings
        rbAll.Checked = True
        ckEqual.Checked = True
        ckUnique.Checked = True
        ckOlder.Checked = True
        ckSize.Checked = True
        ckNewer.Checked = True

        'initialization
        ' The end marker is made of the highest character, so that a name in Greek or Cyrillic
        ' letters still sorts below it and is not taken for the end of its list.
        HV = StrDup(10, ChrW(&HFFFF))
        LV = HexToString("00000000000000000000")
        ' An empty mask would match nothing, so it defaults to all files.
        If myMask = "" Then myMask = "*.*"
        tsMask.Text = myMask
        '10/06/06 add the last several folders to the favorites list
        FavSource(1) = My.Settings.FavSource1
        FavSource(2) = My.Settings.FavSource2
        FavSource(3) = My.Settings.FavSource3
        FavSource(4) = My.Settings.FavSource4
        FavSource(5) = My.Settings.FavSource5
        FavSource(6) = My.Settings.FavSource6
        FavSource(7) = My.Settings.FavSource7
        FavSource(8) = My.Settings.FavSource8
        FavSource(9) = My.Settings.FavSource9
        BuildFavorites("Source")
        '10/06/06 add the last several folders to the favorites list
        FavTarget(1) = My.Settings.FavTarget1
        FavTarget(2) = My.Settings.FavTarget2
        FavTarget(3) = My.Settings.FavTarget3
        FavTarget(4) = My.Settings.FavTarget4
        FavTarget(5) = My.Settings.FavTarget5
        FavTarget(6) = My.Settings.FavTarget6
        FavTarget(7) = My.Settings.FavTarget7
        FavTarget(8) = My.Settings.FavTarget8
        FavTarget(9) = My.Settings.FavTarget9
        BuildFavorites("Target")
        ' ReDim (1) gives indices 0 and 1. Only index 1 is set here.
        ReDim a1Name(1) : ReDim a2Name(1) : a1Name(1) = LV : a2Name(1) = LV
        '12/13/06 get path1 from the command line
        Dim ArgCount As Integer = 0
        Dim strName As String
        ' Element 0 of GetCommandLineArgs is the program itself, so ArgCount = 2 picks the first
        ' real argument. Any further arguments are ignored. A path that is not a folder is
        ' replaced just below.
        For Each strName In System.Environment.GetCommandLineArgs
            ArgCount = ArgCount + 1
            If ArgCount = 2 Then My.Settings.Path1 = strName
        Next
        'folder1
        If Not System.IO.Directory.Exists(My.Settings.Path1) Then My.Settings.Path1 = My.Application.Info.DirectoryPath
        If Not System.IO.Directory.Exists(My.Settings.Path2) Then My.Settings.Path2 = My.Application.Info.DirectoryPath
        ' InFormLoad is cleared only after both trees have been given their start folders.
        ' JustGettingStarted was already cleared at the top of Load.
        FV1.SelectNode(My.Settings.Path1, True)
        FV2.SelectNode(My.Settings.Path2, True)
        InFormLoad = False
        '12/26/06 changed ColorTheGrid to load the grid and add color
        LoadTheGrid()
        ColorTheGrid()
        ' Splits the width left after the mask box between the two paths. Example: strip 800, mask
        ' 100 gives (800 - 100 - 17) / 2 = 341.5, which CInt rounds to even, 342.
        tsPath1.Width = CInt((StatusStrip1.Width - tsMask.Width - 17) / 2)
        tsPath2.Width = tsPath1.Width
        '09/10/08 don't allow selected tab page text color to change...
        TabControl1.TabPages(0).BackColor = System.Drawing.SystemColors.Control
        TabControl1.TabPages(1).BackColor = System.Drawing.SystemColors.Control
    End Sub

    Private Sub Form1_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        '07/26/08 adjust the statusStrip controls
        tsPath1.Width = CInt((StatusStrip1.Width - tsMask.Width - 15) / 2)
        tsPath2.Width = tsPath1.Width
        ' Mono's status strip does not lay its items out again when a resize changes their widths,
        ' so the mask would be clicked where tsPath1 now lies.
        StatusStrip1.PerformLayout()
    End Sub

    Private Sub FV1_AfterSelect(ByVal sender As Object, ByVal e As LogicNP.FolderViewControl.FolderViewEventArgs) Handles FV1.AfterSelect
        ' Does nothing while JustGettingStarted is True. Load clears it first, so the folder
        ' selections made in Load are handled.
        If JustGettingStarted = True Then Exit Sub
        tsPath1.Text = FV1.SelectedNode.Path
        'get Path 1
        myPath1 = FV1.SelectedNode.Path
        My.Settings.Path1 = FV1.SelectedNode.Path
        '10/06/06 add the last several folders to the favorites list
        AddToFavorites("Source")
        '07/12/06 Get the files from the folder
        GetFiles("S", FV1.SelectedNode.Path)
    End Sub

    Private Sub FV2_AfterSelect(ByVal sender As Object, ByVal e As LogicNP.FolderViewControl.FolderViewEventArgs) Handles FV2.AfterSelect
        If JustGettingStarted = True Then Exit Sub
        tsPath2.Text = FV2.SelectedNode.Path
        'get Path 2
        myPath2 = FV2.SelectedNode.Path
        My.Settings.Path2 = FV2.SelectedNode.Path
        '10/06/06 add the last several folders to the favorites list
        AddToFavorites("Target")
        '07/12/06 Get the files from the folder
        GetFiles("T", FV2.SelectedNode.Path)
    End Sub

    Private Sub lblGridFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblGridFont.Click
        '10/04/06 set the font using FontDialog1
        FontDialog1.Font = My.Settings.GridFont
        ' Settings and controls change only on OK. Cancel leaves the current font.
        If FontDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            lblGridFont.Text = FontDialog1.Font.Name & " (" & FontDialog1.Font.Size & ")"
            My.Settings.GridFont = FontDialog1.Font
            Grid1.Font = FontDialog1.Font
        End If
    End Sub

    Private Sub Grid1_FontChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid1.FontChanged
        ' Mono's grid keeps the cell and header fonts it was made with, and draws no text in a row
        ' or header lower than the font, so fonts and heights follow its Font here.
        Grid1.DefaultCellStyle.Font = Grid1.Font
        Grid1.ColumnHeadersDefaultCellStyle.Font = Grid1.Font
        Grid1.RowTemplate.Height = Grid1.Font.Height + 9
        Grid1.ColumnHeadersHeight = Grid1.RowTemplate.Height
        For Each row As DataGridViewRow In Grid1.Rows
            row.Height = Grid1.RowTemplate.Height
        Next
    End Sub

    Private Sub lblTreeFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTreeFont.Click
        '10/04/06 set the font using FontDialog1
        FontDialog1.Font = My.Settings.TreeFont
        If FontDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            lblTreeFont.Text = FontDialog1.Font.Name & " (" & FontDialog1.Font.Size & ")"
            My.Settings.TreeFont = FontDialog1.Font
            Me.FV1.Font = FontDialog1.Font
            Me.FV2.Font = FontDialog1.Font
        End If
    End Sub

    Private Sub ActionCopy(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopy.Click, mnuCopy.Click
        'is the source the same as the target?
        If myPath1 = myPath2 Then
            MessageBox.Show("COPY not valid when Source and Target are the same...", strTitle) : Exit Sub
        End If
        'check for no files selected
        If Grid1.SelectedRows.Count <= 0 Then MessageBox.Show("No files selected...", strTitle, MessageBoxButtons.OK) : Exit Sub
        '12/04/06 bring up the RC window
        RC = MessageBox.Show("Are you sure you want to COPY the selected files?", strTitle, MessageBoxButtons.YesNo)
        If RC <> Windows.Forms.DialogResult.Yes Then Exit Sub
        '01/24/07 add skip conflicts
        Dim row As System.Windows.Forms.DataGridViewRow, file1 As String = ""
        Dim r As Integer
        SkipConflicts = False

        For Each row In Me.Grid1.SelectedRows
            Try
                r = row.Index
                ' And evaluates every operand, so every test below always runs. A Nothing cell
                ' value makes ToString throw, and the Catch marks that row "- Skipped -". Hidden
                ' (filtered-out) rows are passed by even when selected. A row whose Size1 is empty
                ' or already holds a status marker is never acted on twice.
                If Grid1.Rows(r).Visible = True And _
                Grid1.Rows(r).Cells("colSize1").Value.ToString <> "" And _
                Grid1.Rows(r).Cells("colSize1").Value.ToString <> "- Skipped -" And _
                Grid1.Rows(r).Cells("colSize1").Value.ToString <> "- Deleted -" And _
                Grid1.Rows(r).Cells("colSize1").Value.ToString <> "- Copied -" And _
                Grid1.Rows(r).Cells("colSize1").Value.ToString <> "- Moved -" Then
                    'make sure the filename has been defined to catch errors
                    file1 = Grid1.Rows(r).Cells("colName1").Value.ToString
                    ' Overwrite is True, so an existing target file is replaced. The Catch below
                    ' assumes a failure here is a read-only target.
                    My.Computer.FileSystem.CopyFile(myPath1 & "\" & file1, myPath2 & "\" & file1, True)
                    'OK, you did the action, now clean up the mess...
                    Grid1.Rows(r).Cells("colSep").Value = "="
                    Grid1.Rows(r).Cells("colName2").Value = Grid1.Rows(r).Cells("colName1").Value
                    ' Size1 is copied into Size2 before it is replaced by the "- Copied -" marker.
                    ' Reversing these lines would put the marker in the target column.
                    Grid1.Rows(r).Cells("colSize2").Value = Grid1.Rows(r).Cells("colSize1").Value
                    Grid1.Rows(r).Cells("colDate2").Value = Grid1.Rows(r).Cells("colDate1").Value
                    Grid1.Rows(r).Cells("colSize1").Value = "- Copied -"
                    'oops forgot to change the color, too
                    Grid1.Rows(r).DefaultCellStyle.BackColor = My.Settings.IdenticalB
                    Grid1.Rows(r).DefaultCellStyle.ForeColor = My.Settings.IdenticalF
                End If
            Catch ex As Exception
                ' The row is marked so a later action in this grid load passes it by.
                ' SkipConflicts is reset per action. After a Yes, later failures only mark their
                ' rows, with no prompt.
                Grid1.Rows(r).Cells("colSize1").Value = "- Skipped -"
                If SkipConflicts = False Then
                    ErrorMsg = ex.Message & vbCrLf & vbCrLf
                    ErrorMsg = ErrorMsg & """" & file1 & """ in TARGET folder is probably ""READ-ONLY""." & vbCrLf & vbCrLf
                    ErrorMsg = ErrorMsg & "Should remaining conflicts be skipped?"
                    RC = MessageBox.Show(ErrorMsg, strTitle, MessageBoxButtons.YesNo)
                    If RC = Windows.Forms.DialogResult.Yes Then SkipConflicts = True
                End If
            End Try
        Next
    End Sub

    Private Sub ActionDelete(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click, mnuDelete.Click
        'check for no files selected
        If Grid1.SelectedRows.Count <= 0 Then MessageBox.Show("No files selected...", strTitle, MessageBoxButtons.OK) : Exit Sub
        '12/04/06 bring up the RC window
        RC = MessageBox.Show("Are you sure you want to DELETE the selected files?", strTitle, MessageBoxButtons.YesNo)
        If RC <> Windows.Forms.DialogResult.Yes Then Exit Sub
        '01/24/07 add skip conflicts
        Dim row As System.Windows.Forms.DataGridViewRow, file1 As String = ""
        Dim r As Integer
        SkipConflicts = False

        For Each row In Me.Grid1.SelectedRows
            Try
                r = row.Index
                If Grid1.Rows(r).Visible = True And _
                Grid1.Rows(r).Cells("colSize1").Value.ToString <> "" And _
                Grid1.Rows(r).Cells("colSize1").Value.ToString <> "- Skipped -" And _
                Grid1.Rows(r).Cells("colSize1").Value.ToString <> "- Deleted -" And _
                Grid1.Rows(r).Cells("colSize1").Value.ToString <> "- Copied -" And _
                Grid1.Rows(r).Cells("colSize1").Value.ToString <> "- Moved -" Then
                    'make sure the filename has been defined to catch errors
                    file1 = Grid1.Rows(r).Cells("colName1").Value.ToString
                    ' DeleteFile with only a path deletes permanently, not to the Recycle Bin. The
                    ' name stays in colName1 so the row still shows what was removed.
                    My.Computer.FileSystem.DeleteFile(myPath1 & "\" & file1)
                    'OK, you did the action, now clean up the mess...
                    Grid1.Rows(r).Cells("colSize1").Value = "- Deleted -"
                    Grid1.Rows(r).Cells("colDate1").Value = ""
                    Grid1.Rows(r).Cells("colSep").Value = "|"
                    'oops forgot to change the color, too
                    Grid1.Rows(r).DefaultCellStyle.BackColor = My.Settings.UniqueB
                    Grid1.Rows(r).DefaultCellStyle.ForeColor = My.Settings.UniqueF
                End If
            Catch ex As Exception
                Grid1.Rows(r).Cells("colSize1").Value = "- Skipped -"
                If SkipConflicts = False Then
                    ErrorMsg = ex.Message & vbCrLf & vbCrLf
                    ErrorMsg = ErrorMsg & """" & file1 & """ is probably ""READ-ONLY""." & vbCrLf & vbCrLf
                    ErrorMsg = ErrorMsg & "Should remaining conflicts be skipped?"
                    RC = MessageBox.Show(ErrorMsg, strTitle, MessageBoxButtons.YesNo)
                    If RC = Windows.Forms.DialogResult.Yes Then SkipConflicts = True
                End If
            End Try
        Next
    End Sub

    Private Sub ActionMove(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMove.Click, mnuMove.Click
        'is the source the same as the target?
        If myPath1 = myPath2 Then
            MessageBox.Show("MOVE not valid when Source and Target are the same...", strTitle) : Exit Sub
        End If
        'check for no files selected
        If Grid1.SelectedRows.Count <= 0 Then MessageBox.Show("No files selected...", strTitle, MessageBoxButtons.OK) : Exit Sub
        '12/04/06 bring up the RC window
        RC = MessageBox.Show("Are you sure you want to MOVE the selected files?", strTitle, MessageBoxButtons.YesNo)
        If RC <> Windows.Forms.DialogResult.Yes Then Exit Sub
        '01/24/07 add skip conflicts
        Dim row As System.Windows.Forms.DataGridViewRow, file1 As String = ""
        Dim r As Integer
        SkipConflicts = False

        For Each row In Me.Grid1.SelectedRows
            Try
                r = row.Index
                If Grid1.Rows(r).Visible = True And _
                Grid1.Rows(r).Cells("colSize1").Value.ToString <> "" And _
                Grid1.Rows(r).Cells("colSize1").Value.ToString <> "- Skipped -" And _
                Grid1.Rows(r).Cells("colSize1").Value.ToString <> "- Deleted -" And _
                Grid1.Rows(r).Cells("colSize1").Value.ToString <> "- Copied -" And _
                Grid1.Rows(r).Cells("colSize1").Value.ToString <> "- Moved -" Then
                    'make sure the filename has been defined to catch errors
                    file1 = Grid1.Rows(r).Cells("colName1").Value.ToString
                    My.Computer.FileSystem.MoveFile(myPath1 & "\" & file1, myPath2 & "\" & file1, True)
                    'OK, you did the action, now clean up the mess...
                    Grid1.Rows(r).Cells("colSep").Value = "|"
                    ' Target columns are filled from the source columns before the source columns
                    ' are cleared. This order is required.
                    Grid1.Rows(r).Cells("colName2").Value = Grid1.Rows(r).Cells("colName1").Value
                    Grid1.Rows(r).Cells("colSize2").Value = Grid1.Rows(r).Cells("colSize1").Value
                    Grid1.Rows(r).Cells("colDate2").Value = Grid1.Rows(r).Cells("colDate1").Value
                    Grid1.Rows(r).Cells("colName1").Value = ""
                    Grid1.Rows(r).Cells("colSize1").Value = "- Moved -"
                    Grid1.Rows(r).Cells("colDate1").Value = ""
                    'oops forgot to change the color, too
                    Grid1.Rows(r).DefaultCellStyle.BackColor = My.Settings.UniqueB
                    Grid1.Rows(r).DefaultCellStyle.ForeColor = My.Settings.UniqueF
                End If
            Catch ex As Exception
                Grid1.Rows(r).Cells("colSize1").Value = "- Skipped -"
                If SkipConflicts = False Then
                    ErrorMsg = ex.Message & vbCrLf & vbCrLf
                    ErrorMsg = ErrorMsg & """" & file1 & """ in TARGET folder is probably ""READ-ONLY""." & vbCrLf & vbCrLf
                    ErrorMsg = ErrorMsg & "Should remaining conflicts be skipped?"
                    RC = MessageBox.Show(ErrorMsg, strTitle, MessageBoxButtons.YesNo)
                    If RC = Windows.Forms.DialogResult.Yes Then SkipConflicts = True
                End If
            End Try
        Next
    End Sub

    Private Sub ActionSwap(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSwap.Click, mnuSwap.Click
        'swap your paths
        If My.Settings.Path1 <> My.Settings.Path2 Then
            Dim tmpFolder As String
            '07/12/06
            tmpFolder = My.Settings.Path1
            My.Settings.Path1 = My.Settings.Path2
            My.Settings.Path2 = tmpFolder
            FV1.SelectNode(My.Settings.Path1, True)
            FV2.SelectNode(My.Settings.Path2, True)
        End If
    End Sub

    Private Sub ActionRefresh(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefresh.Click, mnuRefresh.Click
        '07/12/06 refresh the grid
        RefreshTheGrid()
    End Sub
    ''' <summary>
    ''' The radio buttons only preset the checkboxes. This calls FilterTheGrid without SetFilters,
    ''' unlike the checkbox handlers.
    ''' </summary>
    Private Sub rbAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAll.Click
        '07/12/06 radio buttons = reset the file filter
        ckEqual.Checked = True
        ckUnique.Checked = True
        ckOlder.Checked = True
        ckSize.Checked = True
        ckNewer.Checked = True
        FilterTheGrid()
    End Sub

    Private Sub rbSame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSame.Click
        '07/12/06 radio buttons = reset the file filter
        ckEqual.Checked = True
        ' Same-name view: every category except Unique.
        ckUnique.Checked = False
        ckOlder.Checked = True
        ckSize.Checked = True
        ckNewer.Checked = True
        FilterTheGrid()
    End Sub

    Private Sub rbDifferent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDifferent.Click
        '07/12/06 radio buttons = reset the file filter
        ckEqual.Checked = False
        ckUnique.Checked = True
        ckOlder.Checked = True
        ckSize.Checked = True
        ckNewer.Checked = True
        FilterTheGrid()
    End Sub

    '12/08/06 add single-click control (with right-click "isolate" option)
    Private Sub ckEqual_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ckEqual.MouseUp
        ' MouseUp serves both buttons. A right click isolates this category, and a left click
        ' keeps whatever check state the box now has.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            'right-click "Isolate" the view
            ckEqual.Checked = True
            ckUnique.Checked = False
            ckOlder.Checked = False
            ckSize.Checked = False
            ckNewer.Checked = False
        End If
        'build the status
        SetFilters() : FilterTheGrid()
    End Sub

    Private Sub ckUnique_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ckUnique.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            'right-click "Isolate" the view
            ckEqual.Checked = False
            ckUnique.Checked = True
            ckOlder.Checked = False
            ckSize.Checked = False
            ckNewer.Checked = False
        End If
        'build the status
        SetFilters() : FilterTheGrid()
    End Sub

    Private Sub ckOlder_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ckOlder.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            'right-click "Isolate" the view
            ckEqual.Checked = False
            ckUnique.Checked = False
            ckOlder.Checked = True
            ckSize.Checked = False
            ckNewer.Checked = False
        End If
        'build the status
        SetFilters() : FilterTheGrid()
    End Sub

    Private Sub ckSize_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ckSize.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            'right-click "Isolate" the view
            ckEqual.Checked = False
            ckUnique.Checked = False
            ckOlder.Checked = False
            ckSize.Checked = True
            ckNewer.Checked = False
        End If
        'build the status
        SetFilters() : FilterTheGrid()
    End Sub

    Private Sub ckNewer_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ckNewer.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            'right-click "Isolate" the view
            ckEqual.Checked = False
            ckUnique.Checked = False
            ckOlder.Checked = False
            ckSize.Checked = False
            ckNewer.Checked = True
        End If
        'build the status
        SetFilters() : FilterTheGrid()
    End Sub

End Class
