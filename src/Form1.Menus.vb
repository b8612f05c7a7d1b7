' Handles the filter, grid and context-menu actions of the comparison form. Filter checkboxes
' decide which grid rows show, based on each row's separator symbol, and keep three summary radio
' buttons in step. A right click on a non-empty name in column 0 or 4 stores HoldRow and
' HoldColumn, which the Properties and Rename menu items read later; column 0 names resolve under
' myPath1 and column 4 names under myPath2. Rename opens a short InRename window so that
' CellBeginEdit accepts the edit, and CellEndEdit then renames the file on disk.
Imports System.Runtime.InteropServices

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Makes ShellExecuteEx use the item's shell context menu, which the "properties" verb needs.
    ''' </summary>
    Private Const SEE_MASK_INVOKEIDLIST As Integer = 12

    ''' <summary>
    ''' Field order and sequential layout must stay as they are, because the native side reads these
    ''' fields by offset; strings are marshalled as ANSI.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)> _
    Public Structure SHELLEXECUTEINFO

        Public cbSize As Integer

        Public fMask As Integer

        Public hwnd As IntPtr

        Public lpVerb As String

        Public lpFile As String

        Public lpParameters As String

        Public lpDirectory As String

        Public nShow As Integer

        Public hInstApp As IntPtr

        Public lpIDList As IntPtr

        Public lpClass As String

        Public hkeyClass As IntPtr

        Public dwHotKey As Integer

        Public hIcon As IntPtr

        Public hProcess As IntPtr

    End Structure

#Region "Button Routines"

    ''' <summary>
    ''' Keeps at least one category ticked: if none are ticked, all of them get ticked. It then sets
    ''' rbAll when all five are ticked, rbSame when all but Unique are ticked, and rbDifferent when
    ''' all but Equal are ticked. Returns at once while InFormLoad is True.
    ''' </summary>
    Private Sub SetFilters()
        If InFormLoad = True Then Exit Sub
        If ckEqual.Checked = False And _
        ckUnique.Checked = False And _
        ckOlder.Checked = False And _
        ckSize.Checked = False And _
        ckNewer.Checked = False Then
            ckEqual.Checked = True
            ckUnique.Checked = True
            ckOlder.Checked = True
            ckSize.Checked = True
            ckNewer.Checked = True
        End If
        ' All three are cleared first so that any other mix of checkboxes leaves no radio button
        ' selected.
        rbAll.Checked = False
        rbSame.Checked = False
        rbDifferent.Checked = False
        If ckEqual.Checked = True And _
        ckUnique.Checked = True And _
        ckOlder.Checked = True And _
        ckSize.Checked = True And _
        ckNewer.Checked = True Then
            rbAll.Checked = True
        End If
        If ckEqual.Checked = True And _
        ckUnique.Checked = False And _
        ckOlder.Checked = True And _
        ckSize.Checked = True And _
        ckNewer.Checked = True Then
            rbSame.Checked = True
        End If
        If ckEqual.Checked = False And _
        ckUnique.Checked = True And _
        ckOlder.Checked = True And _
        ckSize.Checked = True And _
        ckNewer.Checked = True Then
            rbDifferent.Checked = True
        End If
    End Sub

#End Region

#Region "Grid Routines"

    ''' <summary>
    ''' Sets each row's visibility from its colSep symbol and the matching checkbox: | unique, =
    ''' equal, &lt; older, &gt; newer, + size. A row with any other symbol keeps its current
    ''' visibility. For example, with only ckOlder ticked, a &lt; row shows and an = row hides.
    ''' </summary>
    Private Sub FilterTheGrid()
        Dim cnt As Integer
        Dim strSep As String
        For cnt = 0 To Grid1.RowCount - 1
            strSep = Grid1.Rows(cnt).Cells("colSep").Value.ToString
            If strSep = "|" Then
                If ckUnique.Checked = True Then
                    Grid1.Rows(cnt).Visible = True
                Else
                    Grid1.Rows(cnt).Visible = False
                End If
            ElseIf strSep = "=" Then
                If ckEqual.Checked = True Then
                    Grid1.Rows(cnt).Visible = True
                Else
                    Grid1.Rows(cnt).Visible = False
                End If
            ElseIf strSep = "<" Then
                If ckOlder.Checked = True Then
                    Grid1.Rows(cnt).Visible = True
                Else
                    Grid1.Rows(cnt).Visible = False
                End If
            ElseIf strSep = ">" Then
                If ckNewer.Checked = True Then
                    Grid1.Rows(cnt).Visible = True
                Else
                    Grid1.Rows(cnt).Visible = False
                End If
            ElseIf strSep = "+" Then
                If ckSize.Checked = True Then
                    Grid1.Rows(cnt).Visible = True
                Else
                    Grid1.Rows(cnt).Visible = False
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' If the text still equals HoldFileName, it returns without renaming or refreshing. Otherwise
    ''' the file in myPath1 is renamed from the held name to the typed one, and any error is shown
    ''' in a message box.
    ''' </summary>
    Private Sub Grid1_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid1.CellEndEdit
        If Grid1.CurrentCell.Value.ToString = HoldFileName Then Exit Sub
        Try
            Rename(myPath1 & "\" & HoldFileName, myPath1 & "\" & Grid1.CurrentCell.Value.ToString)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' The grid is refreshed even when the rename fails, so the shown name goes back to what is
        ' on disk, once the grid has finished moving off the edited cell.
        BeginInvoke(New MethodInvoker(AddressOf RefreshTheGrid))
    End Sub

    Private Sub Grid1_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles Grid1.CellBeginEdit
        ' Only Rename may begin an edit, as EditMode says. Mono's grid also begins one on a click
        ' of the current cell, and ending that edit would rename the file held in HoldFileName.
        If InRename = False Then e.Cancel = True
    End Sub

    Private Sub Grid1_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Grid1.CellMouseClick
        ' Only right clicks on a data row (not the header at index -1) in column 0 or 4 open the
        ' menu.
        If (e.Button = Windows.Forms.MouseButtons.Right) And (e.RowIndex >= 0) And ((e.ColumnIndex = 0) Or (e.ColumnIndex = 4)) Then
            ' These are kept because the menu handlers run later and read them instead of the
            ' mouse position.
            HoldRow = e.RowIndex
            HoldColumn = e.ColumnIndex
            If Grid1.Rows(HoldRow).Cells(HoldColumn).Value.ToString = "" Then Exit Sub
            ' Rename is offered only for column 0, matching mnuRename1_Click, which ignores other
            ' columns.
            If HoldColumn = 4 Then
                mnuRename1.Visible = False
                mnuSep1.Visible = False
            Else
                mnuRename1.Visible = True
                mnuSep1.Visible = True
            End If
            ContextMenuStrip1.Show(Cursor.Position)
        End If
    End Sub

    Private Sub mnuProperties1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProperties1.Click
        Dim info As SHELLEXECUTEINFO

        info = New SHELLEXECUTEINFO()

        ' cbSize is taken from the marshalled layout rather than a constant, so it stays correct
        ' if fields change.
        info.cbSize = System.Runtime.InteropServices.Marshal.SizeOf(info)

        info.lpVerb = "properties"
        info.lpFile = Grid1.Rows(HoldRow).Cells(HoldColumn).Value.ToString
        ' The grid holds bare names, e.g. a.txt in column 4 with myPath2 C:\B gives C:\B\a.txt.
        If HoldColumn = 0 Then
            info.lpFile = myPath1 & "\" & info.lpFile
        Else
            info.lpFile = myPath2 & "\" & info.lpFile
        End If
        info.nShow = SW_SHOW

        info.fMask = SEE_MASK_INVOKEIDLIST

        If Not ShellExecuteEx(info) Then
            Dim ex As New System.ComponentModel.Win32Exception(System.Runtime.InteropServices.Marshal.GetLastWin32Error())

            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

#End Region

#Region "Checkbox routines"

    ''' <summary>
    ''' Applies the choice to both the form tooltips and the grid cell tooltips, and stores it in
    ''' My.Settings.
    ''' </summary>
    Private Sub ckToolTips_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckToolTips.CheckedChanged
        ToolTip1.Active = ckToolTips.Checked
        Grid1.ShowCellToolTips = ckToolTips.Checked
        My.Settings.ShowToolTips = ckToolTips.Checked
    End Sub

#End Region

#Region "ToolstripStatuslabel routines"

    Private Sub tsMask_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsMask.Click
        Dim strNew As String
        ' InputBox returns an empty string on Cancel as well as on a blank entry, so both fall
        ' back to *.*.
        strNew = InputBox("Enter file mask...", strTitle, myMask)
        If strNew.Trim(" "c) = "" Then
            strNew = "*.*"
        End If
        If myMask = strNew Then Exit Sub
        myMask = strNew
        tsMask.Text = strNew
        GetFiles("S", FV1.SelectedNode.Path)
        GetFiles("T", FV2.SelectedNode.Path)
        ' The two path labels share the width left after the mask label and a 15 pixel margin. For
        ' example, a strip 816 wide with a 100 wide mask gives 701 / 2 = 350.5, which becomes 350
        ' when stored in the Integer width.
        tsPath1.Width = (StatusStrip1.Width - tsMask.Width - 15) / 2
        tsPath2.Width = tsPath1.Width
    End Sub

#End Region

#Region "Context menu routines"

    ''' <summary>
    ''' Copies the target path into the source path setting and selects it in FV1. When the paths
    ''' already match, it returns without reselecting.
    ''' </summary>
    Private Sub mnuMakeSameAsTarget_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMakeSameAsTarget.Click
        If My.Settings.Path1 = My.Settings.Path2 Then Exit Sub
        My.Settings.Path1 = My.Settings.Path2
        FV1.SelectNode(My.Settings.Path1, True)
    End Sub

    ''' <summary>
    ''' Copies the source path into the target path setting and selects it in FV2. When the paths
    ''' already match, it returns without reselecting.
    ''' </summary>
    Private Sub mnuMakeSameAsSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMakeSameAsSource.Click
        If My.Settings.Path1 = My.Settings.Path2 Then Exit Sub
        My.Settings.Path2 = My.Settings.Path1
        FV2.SelectNode(My.Settings.Path2, True)
    End Sub

    ''' <summary>
    ''' Starts an in-place edit of the held column 0 cell. HoldFileName keeps the old name for
    ''' CellEndEdit. InRename is True only while BeginEdit runs, so Grid1_CellBeginEdit allows this
    ''' edit and cancels any other. BeginEdit(False) places the caret without selecting the text.
    ''' </summary>
    Private Sub mnuRename1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRename1.Click
        ' The held cell is made current first, because BeginEdit and CellEndEdit both act on
        ' CurrentCell.
        Grid1.CurrentCell = Grid1.Rows(HoldRow).Cells(HoldColumn)
        If HoldColumn = 0 Then
            HoldFileName = Grid1.CurrentCell.Value.ToString
            InRename = True
            Grid1.BeginEdit(False)
            InRename = False
        End If
    End Sub

    ''' <summary>
    ''' A menu item's ToString gives its Text, which is used here as the folder path, so one handler
    ''' serves all nine source favourites.
    ''' </summary>
    Private Sub mnuFavSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFavSource1.Click, _
                                                                                                       mnuFavSource2.Click, _
                                                                                                       mnuFavSource3.Click, _
                                                                                                       mnuFavSource4.Click, _
                                                                                                       mnuFavSource5.Click, _
                                                                                                       mnuFavSource6.Click, _
                                                                                                       mnuFavSource7.Click, _
                                                                                                       mnuFavSource8.Click, _
                                                                                                       mnuFavSource9.Click
        My.Settings.Path1 = sender.ToString
        FV1.SelectNode(My.Settings.Path1, True)
    End Sub

    ''' <summary>
    ''' Works the same way as the source favourites, but sets Path2 and selects it in FV2.
    ''' </summary>
    Private Sub mnuFavTarget_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFavTarget1.Click, _
                                                                                                       mnuFavTarget2.Click, _
                                                                                                       mnuFavTarget3.Click, _
                                                                                                       mnuFavTarget4.Click, _
                                                                                                       mnuFavTarget5.Click, _
                                                                                                       mnuFavTarget6.Click, _
                                                                                                       mnuFavTarget7.Click, _
                                                                                                       mnuFavTarget8.Click, _
                                                                                                       mnuFavTarget9.Click
        My.Settings.Path2 = sender.ToString
        FV2.SelectNode(My.Settings.Path2, True)
    End Sub

#End Region

End Class
