' Declares the state of a Windows Forms window: its controls, a Shell32 ShellExecuteEx import with
' its flag constants, and fields for two file listings, each kept as a count plus parallel arrays
' of names, sizes and dates. The designer constructor only builds the controls. Dispose releases
' the component container before handing off to the base form.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Security

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
  Inherits System.Windows.Forms.Form

  Public Sub New()
    InitializeComponent()
  End Sub

  'Form overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    ' The Finally makes sure the base Form is always disposed, even if disposing the container
    ' throws.
    Try
      ' The container is only touched when disposing is True. On the finalizer path (False), other
      ' managed objects may already be gone.
      If disposing AndAlso components IsNot Nothing Then
        components.Dispose()
      End If
    Finally
      MyBase.Dispose(disposing)
    End Try
  End Sub

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  Friend WithEvents ckEqual As System.Windows.Forms.CheckBox
  Friend WithEvents ckOlder As System.Windows.Forms.CheckBox
  Friend WithEvents ckSize As System.Windows.Forms.CheckBox
  Friend WithEvents ckNewer As System.Windows.Forms.CheckBox
  Friend WithEvents ckUnique As System.Windows.Forms.CheckBox
  Friend WithEvents rbAll As System.Windows.Forms.RadioButton
  Friend WithEvents rbDifferent As System.Windows.Forms.RadioButton
  Friend WithEvents rbSame As System.Windows.Forms.RadioButton
  Friend WithEvents mnuContent As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
  Friend WithEvents mnuSep1 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents mnuProperties1 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
  Friend WithEvents ckToolTips As System.Windows.Forms.CheckBox
  Friend WithEvents mnuSource As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuMakeSameAsTarget As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuTarget As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuMakeSameAsSource As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuRename1 As System.Windows.Forms.ToolStripMenuItem
  ''' <summary>
  ''' There are nine favourite items per side, while FavSource and FavTarget each have ten slots (0
  ''' to 9).
  ''' </summary>
  Friend WithEvents mnuFavSource1 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuFavSource2 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuFavSource3 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuFavSource4 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuFavSource5 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuFavSource6 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuFavSource7 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuFavSource8 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuFavSource9 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents mnuFavTarget1 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuFavTarget2 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuFavTarget3 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuFavTarget4 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuFavTarget5 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuFavTarget6 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuFavTarget7 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuFavTarget8 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuFavTarget9 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents mnuDonations As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents btnExit2 As System.Windows.Forms.Button

#Region "*********** SHELL EXECUTE FOR PROPERTIES ***********"

  ''' <summary>
  ''' The structure is passed ByRef so Shell32 can write results back into it. SetLastError lets
  ''' Marshal.GetLastWin32Error report the cause when the call returns False.
  ''' </summary>
  <DllImport("Shell32", EntryPoint:="ShellExecuteEx", SetLastError:=True)> _
            Public Shared Function ShellExecuteEx(ByRef lpExecInfo As SHELLEXECUTEINFO) As Boolean
  End Function

  ''' <summary>
  ''' These bits are combined into the structure's fMask. For example, &amp;H40 Or &amp;H400 gives
  ''' &amp;H440. NOCLOSEPROCESS asks for a process handle to be returned, and FLAG_NO_UI suppresses
  ''' Shell error dialogs.
  ''' </summary>
  Const SEE_MASK_NOCLOSEPROCESS As Integer = &H40
  Const SEE_MASK_FLAG_NO_UI As Integer = &H400
  ''' <summary>
  ''' This is the show command passed in the structure, so the launched window is displayed.
  ''' </summary>
  Public Const SW_SHOW As Short = 5

#End Region

  Dim ErrorMsg As String
  Dim HoldFileName As String 'the file's name before a rename, for Grid1_CellEndEdit
  Dim HoldColumn As Integer
  Dim HoldRow As Integer
  Dim HV As String
  Dim LV As String
  Dim RC As DialogResult 'Return Code from Confirm form
  Dim Sep As String
  Dim strBeta As String = ""

  ''' <summary>
  ''' These flags start in their initial states and gate behaviour elsewhere. InFormLoad and
  ''' JustGettingStarted start True.
  ''' </summary>
  Dim ConfirmActions As Boolean = True
  Dim InFormLoad As Boolean = True
  Dim InRename As Boolean = False
  Dim JustGettingStarted As Boolean = True
  Dim SkipConflicts As Boolean = False

  ''' <summary>
  ''' Declaring with 9 gives an upper bound of 9, so each array has ten elements.
  ''' </summary>
  Dim FavSource(9) As String
  Dim FavTarget(9) As String

  Dim myPath1 As String
  Dim myPath2 As String
  ''' <summary>
  ''' "*.*" is the default file mask, which matches any name when used as a search pattern.
  ''' </summary>
  Dim myMask As String = "*.*"

  Dim strAbout As String = ""
  Dim strTitle As String

  ''' <summary>
  ''' The arrays have no bounds here, so they are Nothing until ReDim. The entry at one index in the
  ''' Name, Size and Date arrays must describe the same file, and a1/a2 hold the counts.
  ''' </summary>
  Dim a1 As Integer = 0, a1Name() As String, a1Size() As Long, a1Date() As Date 'to hold the array
  Dim a2 As Integer = 0, a2Name() As String, a2Size() As Long, a2Date() As Date 'for the right

  ''' <summary>
  ''' These scalars hold one file's name, date and size from each side, alongside the arrays.
  ''' </summary>
  Dim FileName1 As String, FileDate1 As Date, FileSize1 As Long
  Dim FileName2 As String, FileSize2 As Long, FileDate2 As Date

End Class
