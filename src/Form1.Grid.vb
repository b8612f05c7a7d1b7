' Builds the side-by-side folder comparison grid and runs the menus and buttons around it.
' GetFiles reads one folder into sorted parallel name, size and date arrays: a1Name, a1Size and
' a1Date with counter a1 for the source, and the a2 set for the target. It ends the name list with
' the HV marker and then calls LoadTheGrid. LoadTheGrid merges both lists into rows tagged with a
' one-character separator, ColorTheGrid paints rows by that tag from the color settings, and
' FilterTheGrid runs last. Color buttons, favorites menus and FormClosing keep My.Settings in step
' with the form.
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hides all nine menu items of one side, then shows and labels only those whose slot 1 to 9 in
    ''' FavSource or FavTarget is not empty, so cleared slots drop out of the menu. Slot 0 is never
    ''' read, and a side other than "Source" or "Target" changes nothing.
    ''' </summary>
    Private Sub BuildFavorites(ByVal side As String)

        If side = "Source" Then
            mnuFavSource1.Visible = False
            mnuFavSource2.Visible = False
            mnuFavSource3.Visible = False
            mnuFavSource4.Visible = False
            mnuFavSource5.Visible = False
            mnuFavSource6.Visible = False
            mnuFavSource7.Visible = False
            mnuFavSource8.Visible = False
            mnuFavSource9.Visible = False

            If FavSource(1) <> "" Then
                mnuFavSource1.Text = FavSource(1)
                mnuFavSource1.Visible = True
            End If
            If FavSource(2) <> "" Then
                mnuFavSource2.Text = FavSource(2)
                mnuFavSource2.Visible = True
            End If
            If FavSource(3) <> "" Then
                mnuFavSource3.Text = FavSource(3)
                mnuFavSource3.Visible = True
            End If
            If FavSource(4) <> "" Then
                mnuFavSource4.Text = FavSource(4)
                mnuFavSource4.Visible = True
            End If
            If FavSource(5) <> "" Then
                mnuFavSource5.Text = FavSource(5)
                mnuFavSource5.Visible = True
            End If
            If FavSource(6) <> "" Then
                mnuFavSource6.Text = FavSource(6)
                mnuFavSource6.Visible = True
            End If
            If FavSource(7) <> "" Then
                mnuFavSource7.Text = FavSource(7)
                mnuFavSource7.Visible = True
            End If
            If FavSource(8) <> "" Then
                mnuFavSource8.Text = FavSource(8)
                mnuFavSource8.Visible = True
            End If
            If FavSource(9) <> "" Then
                mnuFavSource9.Text = FavSource(9)
                mnuFavSource9.Visible = True
            End If

        End If

        If side = "Target" Then
            mnuFavTarget1.Visible = False
            mnuFavTarget2.Visible = False
            mnuFavTarget3.Visible = False
            mnuFavTarget4.Visible = False
            mnuFavTarget5.Visible = False
            mnuFavTarget6.Visible = False
            mnuFavTarget7.Visible = False
            mnuFavTarget8.Visible = False
            mnuFavTarget9.Visible = False

            If FavTarget(1) <> "" Then
                mnuFavTarget1.Text = FavTarget(1)
                mnuFavTarget1.Visible = True
            End If
            If FavTarget(2) <> "" Then
                mnuFavTarget2.Text = FavTarget(2)
                mnuFavTarget2.Visible = True
            End If
            If FavTarget(3) <> "" Then
                mnuFavTarget3.Text = FavTarget(3)
                mnuFavTarget3.Visible = True
            End If
            If FavTarget(4) <> "" Then
                mnuFavTarget4.Text = FavTarget(4)
                mnuFavTarget4.Visible = True
            End If
            If FavTarget(5) <> "" Then
                mnuFavTarget5.Text = FavTarget(5)
                mnuFavTarget5.Visible = True
            End If
            If FavTarget(6) <> "" Then
                mnuFavTarget6.Text = FavTarget(6)
                mnuFavTarget6.Visible = True
            End If
            If FavTarget(7) <> "" Then
                mnuFavTarget7.Text = FavTarget(7)
                mnuFavTarget7.Visible = True
            End If
            If FavTarget(8) <> "" Then
                mnuFavTarget8.Text = FavTarget(8)
                mnuFavTarget8.Visible = True
            End If
            If FavTarget(9) <> "" Then
                mnuFavTarget9.Text = FavTarget(9)
                mnuFavTarget9.Visible = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' One handler serves the menu item and both exit buttons. Application.Exit raises FormClosing
    ''' on open forms, so settings are still saved on this path.
    ''' </summary>
    Private Sub ExitApp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click, btnExit.Click, btnExit2.Click
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Replaces one side's file arrays with the files in stPath that match myMask, then rebuilds
    ''' the whole grid from both sides' arrays.
    ''' </summary>
    Private Sub GetFiles(ByVal side As String, ByVal stPath As String)
        Dim FileDate As String
        Dim FileName As String
        Dim FileSize As Long
        Dim strFiles() As String
        Dim strFile As String
        Dim f As System.IO.FileInfo

        Cursor = Cursors.WaitCursor

        ' "S" selects the source arrays; any other value, including the "T" from RefreshTheGrid,
        ' fills the target arrays. The reset leaves slots 0 and 1 empty, so a failed read looks
        ' like an empty folder to LoadTheGrid.
        If side = "S" Then
            a1 = 1
            ReDim a1Name(1)
            ReDim a1Size(1)
            ReDim a1Date(1)
        Else
            a2 = 1
            ReDim a2Name(1)
            ReDim a2Size(1)
            ReDim a2Date(1)
        End If

        Try
            strFiles = Directory.GetFiles(stPath, myMask)
            ' Sorts full paths by ordinal comparison of their upper-cased text. All paths share
            ' the folder prefix, so this orders files by name ignoring case, which is the order
            ' the merge in LoadTheGrid relies on.
            Array.Sort(strFiles, Function(x, y) String.CompareOrdinal(UCase(x), UCase(y)))
            For Each strFile In strFiles
                f = New System.IO.FileInfo(strFile)
                FileName = f.Name
                FileSize = f.Length
                ' The time goes through its current-culture text form and back through CDate, so
                ' detail the text drops, such as fractions of a second, is lost before dates are
                ' compared.
                FileDate = CStr(f.LastWriteTime)

                If side = "S" Then
                    ' Each file grows the three arrays by one slot, so the counter ends one past
                    ' the last filled index.
                    ReDim Preserve a1Name(a1)
                    ReDim Preserve a1Date(a1)
                    ReDim Preserve a1Size(a1)
                    a1Name(a1) = FileName
                    a1Size(a1) = FileSize
                    a1Date(a1) = CDate(FileDate)
                    a1 = a1 + 1
                Else
                    ReDim Preserve a2Name(a2)
                    ReDim Preserve a2Date(a2)
                    ReDim Preserve a2Size(a2)
                    a2Name(a2) = FileName
                    a2Size(a2) = FileSize
                    a2Date(a2) = CDate(FileDate)
                    a2 = a2 + 1
                End If
            Next
            ' For three files, names sit in slots 1 to 3 and the counter is 4, so slot 4 stays
            ' empty and slot 5 holds HV. Only the name array grows, because LoadTheGrid reads size
            ' and date only for slots holding a real name.
            If side = "S" Then
                ReDim Preserve a1Name(a1 + 1)
                a1Name(a1 + 1) = HV
            Else
                ReDim Preserve a2Name(a2 + 1)
                a2Name(a2 + 1) = HV
            End If

            ' Both status labels go back to normal text color, clearing the red left by an earlier
            ' error on either side.
            tsPath1.ForeColor = SystemColors.WindowText
            tsPath2.ForeColor = SystemColors.WindowText

        Catch ex As Exception

            ' The error text replaces the path on that side's status label, and the side keeps its
            ' emptied arrays.
            If side = "S" Then
                tsPath1.Text = ex.Message
                tsPath1.ForeColor = Color.Red
            Else
                tsPath2.Text = ex.Message
                tsPath2.ForeColor = Color.Red
            End If

        End Try

        ' Runs after success or failure, so RefreshTheGrid builds the grid twice, and the first
        ' pass pairs the new source list with the old target list.
        LoadTheGrid()

        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Paints each row from the color pair in My.Settings chosen by its separator cell: "|" unique,
    ''' "=" identical, "&lt;" older, "&gt;" newer, "+" size.
    ''' </summary>
    Private Sub ColorTheGrid()

        Dim e As Integer
        Dim Separator As String

        For e = 0 To Grid1.RowCount - 1
            ' Every row built by LoadTheGrid sets cell 3. A value other than the five tags leaves
            ' the row's colors as they were.
            Separator = Grid1.Rows(e).Cells(3).Value.ToString
            If Separator = "|" Then
                Grid1.Rows(e).DefaultCellStyle.BackColor = My.Settings.UniqueB
                Grid1.Rows(e).DefaultCellStyle.ForeColor = My.Settings.UniqueF
            ElseIf Separator = "=" Then
                Grid1.Rows(e).DefaultCellStyle.BackColor = My.Settings.IdenticalB
                Grid1.Rows(e).DefaultCellStyle.ForeColor = My.Settings.IdenticalF
            ElseIf Separator = "<" Then
                Grid1.Rows(e).DefaultCellStyle.BackColor = My.Settings.OlderB
                Grid1.Rows(e).DefaultCellStyle.ForeColor = My.Settings.OlderF
            ElseIf Separator = ">" Then
                Grid1.Rows(e).DefaultCellStyle.BackColor = My.Settings.NewerB
                Grid1.Rows(e).DefaultCellStyle.ForeColor = My.Settings.NewerF
            ElseIf Separator = "+" Then
                Grid1.Rows(e).DefaultCellStyle.BackColor = My.Settings.SizeB
                Grid1.Rows(e).DefaultCellStyle.ForeColor = My.Settings.SizeF
            End If
        Next

    End Sub

    ''' <summary>
    ''' Clears the grid and rebuilds it with a two-pointer merge of the sorted source and target
    ''' name lists. Each pass emits one row and advances one or both pointers, and the merge stops
    ''' when both sides reach the HV marker.
    ''' </summary>
    Private Sub LoadTheGrid()

        ' Seven cells per row: 0 to 2 source name, size and date, 3 the separator tag, 4 to 6 the
        ' target name, size and date.
        Dim b(6) As Object

        ' Skipped while the form is loading, so the arrays are not read before startup has
        ' prepared them.
        If InFormLoad Then Exit Sub
        Grid1.RowCount = 0

        a1 = 1
        a2 = 1

        ' An array holding only slot 0 gets an HV end marker in slot 1 so the merge can start.
        If UBound(a1Name) = 0 Then
            ReDim a1Name(1)
            a1Name(1) = HV
        End If

        If UBound(a2Name) = 0 Then
            ReDim a2Name(1)
            a2Name(1) = HV
        End If

        Do
            ' Only a name that is non-empty and below HV counts. An empty slot, such as the one
            ' GetFiles leaves after the last file, ends that side just as HV does.
            If a1Name(a1) > "" And a1Name(a1) < HV Then
                FileName1 = a1Name(a1)
                FileSize1 = a1Size(a1)
                FileDate1 = a1Date(a1)
            Else
                FileName1 = HV
            End If

            If a2Name(a2) > "" And a2Name(a2) < HV Then
                FileName2 = a2Name(a2)
                FileSize2 = a2Size(a2)
                FileDate2 = a2Date(a2)
            Else
                FileName2 = HV
            End If

            If FileName1 = "" Then FileName1 = HV
            If FileName2 = "" Then FileName2 = HV
            ' Both sides exhausted; the grid is complete.
            If FileName1 = HV And FileName2 = HV Then Exit Do

            ' The merge relies on HV sorting after every real upper-cased name, so a finished side
            ' never wins this test. Only the side with the smaller name advances, and its file
            ' shows as unique with the other half blank.
            If UCase(FileName1) < UCase(FileName2) Then
                b(0) = FileName1
                b(1) = FileSize1
                b(2) = FileDate1
                b(3) = "|"
                b(4) = ""
                b(5) = ""
                b(6) = ""

                Grid1.Rows.Add(b)
                a1 = a1 + 1
            ElseIf UCase(FileName1) > UCase(FileName2) Then
                b(0) = ""
                b(1) = ""
                b(2) = ""
                b(3) = "|"
                b(4) = FileName2
                b(5) = FileSize2
                b(6) = FileDate2

                Grid1.Rows.Add(b)
                a2 = a2 + 1
            Else

                ' Same name on both sides: both pointers move, and the row compares the pair.
                a1 = a1 + 1
                a2 = a2 + 1

                If FileSize1 = FileSize2 And FileDate1 = FileDate2 Then
                    b(0) = FileName1
                    b(1) = FileSize1
                    b(2) = FileDate1
                    b(3) = "="
                    b(4) = FileName2
                    b(5) = FileSize2
                    b(6) = FileDate2

                    Grid1.Rows.Add(b)
                Else
                    ' The separator depends only on dates once size or date differs. For example,
                    ' same date but 100 versus 120 bytes gives "+", and a source dated later than
                    ' the target gives ">", whatever the sizes.
                    If FileDate1 = FileDate2 Then Sep = "+"
                    If FileDate1 > FileDate2 Then Sep = ">"
                    If FileDate1 < FileDate2 Then Sep = "<"

                    b(0) = FileName1
                    b(1) = FileSize1
                    b(2) = FileDate1
                    b(3) = Sep
                    b(4) = FileName2
                    b(5) = FileSize2
                    b(6) = FileDate2
                    Grid1.Rows.Add(b)

                End If
            End If
            ' Keeps a pointer inside its array when a list has no end marker past its last slot,
            ' by turning that last slot into HV.
            If a1 > UBound(a1Name) Then
                a1 = UBound(a1Name)
                a1Name(a1) = HV
            End If
            If a2 > UBound(a2Name) Then
                a2 = UBound(a2Name)
                a2Name(a2) = HV
            End If
        Loop

        ' Coloring reads the separators just written, and FilterTheGrid runs after it.
        ColorTheGrid()
        FilterTheGrid()
    End Sub

    ''' <summary>
    ''' Reloads source then target from the folders selected in the two trees. A selected node is
    ''' required on both, and the grid ends up reflecting both new lists only after the second call.
    ''' </summary>
    Private Sub RefreshTheGrid()
        GetFiles("S", FV1.SelectedNode.Path)
        GetFiles("T", FV2.SelectedNode.Path)
    End Sub

    ''' <summary>
    ''' The five labels hold the current colors. D buttons reset a label to the window colors
    ''' without a dialog, while B and F buttons set its back or fore color from the dialog.
    ''' </summary>
    Private Sub btnSetColors(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSizeD.Click, btnNewerD.Click, btnOlderD.Click, btnIdenticalD.Click, btnUniqueD.Click, btnSizeB.Click, btnNewerB.Click, btnOlderB.Click, btnIdenticalB.Click, btnUniqueB.Click, btnSizeF.Click, btnNewerF.Click, btnOlderF.Click, btnIdenticalF.Click, btnUniqueF.Click

        If sender.Equals(btnUniqueD) Then
            lblUnique.BackColor = SystemColors.Window
            lblUnique.ForeColor = SystemColors.WindowText
        ElseIf sender.Equals(btnIdenticalD) Then
            lblIdentical.BackColor = SystemColors.Window
            lblIdentical.ForeColor = SystemColors.WindowText
        ElseIf sender.Equals(btnOlderD) Then
            lblOlder.BackColor = SystemColors.Window
            lblOlder.ForeColor = SystemColors.WindowText
        ElseIf sender.Equals(btnNewerD) Then
            lblNewer.BackColor = SystemColors.Window
            lblNewer.ForeColor = SystemColors.WindowText
        ElseIf sender.Equals(btnSizeD) Then
            lblSize.BackColor = SystemColors.Window
            lblSize.ForeColor = SystemColors.WindowText
        Else
            ' A cancelled dialog changes no label, but the settings are still rewritten and the
            ' grid recolored below.
            If ColorDialog1.ShowDialog() = DialogResult.OK Then
                If sender.Equals(btnUniqueB) Then
                    lblUnique.BackColor = ColorDialog1.Color
                End If
                If sender.Equals(btnUniqueF) Then
                    lblUnique.ForeColor = ColorDialog1.Color
                End If
                If sender.Equals(btnIdenticalB) Then
                    lblIdentical.BackColor = ColorDialog1.Color
                End If
                If sender.Equals(btnIdenticalF) Then
                    lblIdentical.ForeColor = ColorDialog1.Color
                End If
                If sender.Equals(btnOlderB) Then
                    lblOlder.BackColor = ColorDialog1.Color
                End If
                If sender.Equals(btnOlderF) Then
                    lblOlder.ForeColor = ColorDialog1.Color
                End If
                If sender.Equals(btnNewerB) Then
                    lblNewer.BackColor = ColorDialog1.Color
                End If
                If sender.Equals(btnNewerF) Then
                    lblNewer.ForeColor = ColorDialog1.Color
                End If
                If sender.Equals(btnSizeB) Then
                    lblSize.BackColor = ColorDialog1.Color
                End If
                If sender.Equals(btnSizeF) Then
                    lblSize.ForeColor = ColorDialog1.Color
                End If
            End If
        End If
        ' All ten settings are copied from the labels on every click, so the labels and
        ' My.Settings stay identical.
        My.Settings.UniqueB = lblUnique.BackColor
        My.Settings.UniqueF = lblUnique.ForeColor
        My.Settings.IdenticalB = lblIdentical.BackColor
        My.Settings.IdenticalF = lblIdentical.ForeColor
        My.Settings.OlderB = lblOlder.BackColor
        My.Settings.OlderF = lblOlder.ForeColor
        My.Settings.NewerB = lblNewer.BackColor
        My.Settings.NewerF = lblNewer.ForeColor
        My.Settings.SizeB = lblSize.BackColor
        My.Settings.SizeF = lblSize.ForeColor
        ColorTheGrid()
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        strAbout = strTitle & vbCrLf & vbCrLf & My.Application.Info.Copyright & vbCrLf & My.Application.Info.CompanyName
        MessageBox.Show(strAbout, strTitle)
    End Sub

    Private Sub mnuContent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuContent.Click
        OpenPage("http://www.vendor-site.example/wingdir50help.htm")
    End Sub

    Private Sub mnuDonations_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDonations.Click
        OpenPage("http://www.vendor-site.example/donations.htm")
    End Sub

    ''' <summary>
    ''' Hands a web page to the desktop. Mono's Process.Start finds no program for a web address
    ''' and throws, so the page then goes to xdg-open, the desktop's opener, by name.
    ''' </summary>
    Private Sub OpenPage(ByVal strUrl As String)
        ' Only Win32Exception falls back to xdg-open; any other failure, or a failure of xdg-open
        ' itself, reaches the caller.
        Try
            System.Diagnostics.Process.Start(strUrl)
        Catch ex As System.ComponentModel.Win32Exception
            System.Diagnostics.Process.Start("xdg-open", strUrl)
        End Try
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Geometry is stored only in the normal window state, so a maximized or minimized size
        ' never becomes the saved size.
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.FormLocation = Me.Location
            My.Settings.FormSize = Me.Size
            My.Settings.Splitter1Distance = SplitContainer1.SplitterDistance
            My.Settings.Splitter2Distance = SplitContainer2.SplitterDistance
        End If
        ' Both trees need a selected node here, or closing fails before the settings are saved.
        My.Settings.Path1 = FV1.SelectedNode.Path
        My.Settings.Path2 = FV2.SelectedNode.Path
        ' Favorite slots 1 to 9 are saved on each side, including empty ones, so a cleared
        ' favorite stays cleared on the next start.
        My.Settings.FavSource1 = FavSource(1)
        My.Settings.FavSource2 = FavSource(2)
        My.Settings.FavSource3 = FavSource(3)
        My.Settings.FavSource4 = FavSource(4)
        My.Settings.FavSource5 = FavSource(5)
        My.Settings.FavSource6 = FavSource(6)
        My.Settings.FavSource7 = FavSource(7)
        My.Settings.FavSource8 = FavSource(8)
        My.Settings.FavSource9 = FavSource(9)
        My.Settings.FavTarget1 = FavTarget(1)
        My.Settings.FavTarget2 = FavTarget(2)
        My.Settings.FavTarget3 = FavTarget(3)
        My.Settings.FavTarget4 = FavTarget(4)
        My.Settings.FavTarget5 = FavTarget(5)
        My.Settings.FavTarget6 = FavTarget(6)
        My.Settings.FavTarget7 = FavTarget(7)
        My.Settings.FavTarget8 = FavTarget(8)
        My.Settings.FavTarget9 = FavTarget(9)
        ' Writes the changed settings, including the colors set through the color buttons, to
        ' storage.
        My.Settings.Save()

    End Sub

End Class
