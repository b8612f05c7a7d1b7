Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: settings kept in a folder of their own, temporary folders, Form1 started
''' and driven through its own controls, and a timer that answers the dialogs it opens.
''' </summary>
Public Module Ui
    ''' <summary>The text of each dialog answered, in order.</summary>
    Public ReadOnly Seen As New List(Of String)
    ''' <summary>What is typed into the next dialog's text box (InputBox), when not Nothing.</summary>
    Public InputText As String
    Private ReadOnly answers As New Queue(Of String)
    Private ReadOnly answered As New HashSet(Of Form)
    Private WithEvents Clock As Timer

    Sub New()
        ' The user's own saved settings stay untouched.
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", NewFolder())
    End Sub

    Function NewFolder(ParamArray names As String()) As String
        Dim folder = Path.Combine(Path.GetTempPath(), "wingdir-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        For Each name In names
            Put(folder, name)
        Next
        Return folder
    End Function

    ''' <summary>Writes a file whose time is a fixed hour less hoursAgo, so equal ages compare equal.</summary>
    Sub Put(ByVal folder As String, ByVal name As String, Optional ByVal text As String = "x", Optional ByVal hoursAgo As Integer = 1)
        Dim file = Path.Combine(folder, name)
        IO.File.WriteAllText(file, text)
        IO.File.SetLastWriteTime(file, New Date(2026, 1, 1, 12, 0, 0).AddHours(-hoursAgo))
    End Sub

    ''' <summary>Form1 from default settings, shown, with both folders chosen in its trees.</summary>
    Function Open(ByVal source As String, ByVal target As String) As WingDir.Form1
        WingDir.My.MySettings.Default.Reset()
        Seen.Clear() : answers.Clear() : InputText = Nothing
        Dim f As New WingDir.Form1()
        f.Show()
        Clock = New Timer With {.Interval = 100}
        Clock.Start()
        f.FV1.SelectNode(source, True)
        f.FV2.SelectNode(target, True)
        Return f
    End Function

    Sub Shut(ByVal f As WingDir.Form1)
        Clock.Stop()
        f.Close()
        f.Dispose()
    End Sub

    ''' <summary>The buttons to press, one for each dialog that opens next; any other is cancelled.</summary>
    Sub Answer(ParamArray buttons As String())
        For Each button In buttons
            answers.Enqueue(button)
        Next
    End Sub

    Private Sub Clock_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Clock.Tick
        Dim dialog = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso Not answered.Contains(x))
        If dialog Is Nothing Then Exit Sub
        ' A dialog may be shown again: once hidden it waits for its next answer.
        If answered.Add(dialog) Then AddHandler dialog.VisibleChanged, Sub() If Not dialog.Visible Then answered.Remove(dialog)
        Dim message = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Seen.Add(If(message Is Nothing, dialog.Text, CStr(message.GetValue(dialog))))
        Dim box = dialog.Controls.OfType(Of TextBox).FirstOrDefault()
        If InputText IsNot Nothing AndAlso box IsNot Nothing Then box.Text = InputText
        Dim wanted = If(answers.Count > 0, answers.Dequeue(), "Cancel")
        Dim button = dialog.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.Visible AndAlso b.Text.Replace("&", "") = wanted)
        If button Is Nothing Then dialog.DialogResult = DialogResult.Cancel Else button.PerformClick()
    End Sub

    ''' <summary>Each visible row as "Name1 marker Name2".</summary>
    Function Rows(ByVal f As WingDir.Form1) As String()
        Return f.Grid1.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Visible) _
            .Select(Function(r) $"{r.Cells(0).Value} {r.Cells(3).Value} {r.Cells(4).Value}".Trim()).ToArray()
    End Function

    Function RowOf(ByVal f As WingDir.Form1, ByVal name As String) As DataGridViewRow
        Return f.Grid1.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(0).Value) = name OrElse CStr(r.Cells(4).Value) = name)
    End Function

    Sub Pick(ByVal f As WingDir.Form1, ParamArray names As String())
        f.Grid1.ClearSelection()
        For Each name In names
            RowOf(f, name).Selected = True
        Next
    End Sub

    ''' <summary>Calls a control's own protected method, as the mouse or the keyboard would.</summary>
    Sub Raise(ByVal control As Object, ByVal method As String, ByVal e As Object)
        control.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {e})
    End Sub

    ''' <summary>A click on a filter toggle: a left click turns it over first.</summary>
    Sub Press(ByVal toggle As CheckBox, ByVal button As MouseButtons)
        If button = MouseButtons.Left Then toggle.Checked = Not toggle.Checked
        Raise(toggle, "OnMouseUp", New MouseEventArgs(button, 1, 0, 0, 0))
    End Sub

    Sub RightClick(ByVal f As WingDir.Form1, ByVal name As String, ByVal column As Integer)
        Raise(f.Grid1, "OnCellMouseClick", New DataGridViewCellMouseEventArgs(column, RowOf(f, name).Index, 0, 0, New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0)))
        f.ContextMenuStrip1.Close()
    End Sub
End Module

''' <summary>
''' Run by the Start test as a process of its own: WingDir's own start with this process's
''' arguments; once the main window idles, its status labels and grid are printed and File > Exit
''' is pressed.
''' </summary>
Public Module StartProgram
    Sub Main(ByVal args As String())
        AddHandler Application.Idle, AddressOf Report
        GetType(WingDir.Form1).Assembly.EntryPoint.Invoke(Nothing, {args})
    End Sub

    Private Sub Report(ByVal sender As Object, ByVal e As EventArgs)
        Dim f = Application.OpenForms.OfType(Of WingDir.Form1).FirstOrDefault()
        If f Is Nothing OrElse Not f.Visible Then Exit Sub
        RemoveHandler Application.Idle, AddressOf Report
        Console.WriteLine("Source " & f.tsPath1.Text)
        Console.WriteLine("Target " & f.tsPath2.Text)
        For Each row In Rows(f)
            Console.WriteLine("Row " & row)
        Next
        f.mnuExit.PerformClick()
    End Sub
End Module
