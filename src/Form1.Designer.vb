Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMove = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuSwap = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRefresh = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSource = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFavSource1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFavSource2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFavSource3 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFavSource4 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFavSource5 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFavSource6 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFavSource7 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFavSource8 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFavSource9 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuMakeSameAsTarget = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTarget = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFavTarget1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFavTarget2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFavTarget3 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFavTarget4 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFavTarget5 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFavTarget6 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFavTarget7 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFavTarget8 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFavTarget9 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuMakeSameAsSource = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuContent = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDonations = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.tsPath1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsMask = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsPath2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tabCompare = New System.Windows.Forms.TabPage
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.rbAll = New System.Windows.Forms.RadioButton
        Me.rbDifferent = New System.Windows.Forms.RadioButton
        Me.btnSwap = New System.Windows.Forms.Button
        Me.rbSame = New System.Windows.Forms.RadioButton
        Me.ckEqual = New System.Windows.Forms.CheckBox
        Me.ckOlder = New System.Windows.Forms.CheckBox
        Me.ckSize = New System.Windows.Forms.CheckBox
        Me.ckNewer = New System.Windows.Forms.CheckBox
        Me.ckUnique = New System.Windows.Forms.CheckBox
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnCopy = New System.Windows.Forms.Button
        Me.btnMove = New System.Windows.Forms.Button
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.FV1 = New LogicNP.FolderViewControl.FolderView
        Me.FV2 = New LogicNP.FolderViewControl.FolderView
        Me.Grid1 = New System.Windows.Forms.DataGridView
        Me.tabOptions = New System.Windows.Forms.TabPage
        Me.ckToolTips = New System.Windows.Forms.CheckBox
        Me.btnSizeD = New System.Windows.Forms.Button
        Me.btnNewerD = New System.Windows.Forms.Button
        Me.btnOlderD = New System.Windows.Forms.Button
        Me.btnIdenticalD = New System.Windows.Forms.Button
        Me.btnUniqueD = New System.Windows.Forms.Button
        Me.btnSizeB = New System.Windows.Forms.Button
        Me.btnNewerB = New System.Windows.Forms.Button
        Me.btnOlderB = New System.Windows.Forms.Button
        Me.btnIdenticalB = New System.Windows.Forms.Button
        Me.btnUniqueB = New System.Windows.Forms.Button
        Me.btnSizeF = New System.Windows.Forms.Button
        Me.btnNewerF = New System.Windows.Forms.Button
        Me.btnOlderF = New System.Windows.Forms.Button
        Me.btnIdenticalF = New System.Windows.Forms.Button
        Me.btnUniqueF = New System.Windows.Forms.Button
        Me.lblSize = New System.Windows.Forms.Label
        Me.lblNewer = New System.Windows.Forms.Label
        Me.lblOlder = New System.Windows.Forms.Label
        Me.lblIdentical = New System.Windows.Forms.Label
        Me.lblUnique = New System.Windows.Forms.Label
        Me.lblTreeFont = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblGridFont = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuRename1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSep1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuProperties1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnExit2 = New System.Windows.Forms.Button
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tabCompare.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabOptions.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        'MenuStrip1
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.mnuSource, Me.mnuTarget, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(634, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        'FileToolStripMenuItem
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCopy, Me.mnuMove, Me.mnuDelete, Me.ToolStripMenuItem1, Me.mnuSwap, Me.mnuRefresh, Me.ToolStripMenuItem2, Me.mnuExit})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        'mnuCopy
        Me.mnuCopy.Name = "mnuCopy"
        Me.mnuCopy.Size = New System.Drawing.Size(113, 22)
        Me.mnuCopy.Text = "&Copy"
        'mnuMove
        Me.mnuMove.Name = "mnuMove"
        Me.mnuMove.Size = New System.Drawing.Size(113, 22)
        Me.mnuMove.Text = "&Move"
        'mnuDelete
        Me.mnuDelete.Name = "mnuDelete"
        Me.mnuDelete.Size = New System.Drawing.Size(113, 22)
        Me.mnuDelete.Text = "&Delete"
        'ToolStripMenuItem1
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(110, 6)
        'mnuSwap
        Me.mnuSwap.Name = "mnuSwap"
        Me.mnuSwap.Size = New System.Drawing.Size(113, 22)
        Me.mnuSwap.Text = "S&wap"
        'mnuRefresh
        Me.mnuRefresh.Name = "mnuRefresh"
        Me.mnuRefresh.Size = New System.Drawing.Size(113, 22)
        Me.mnuRefresh.Text = "&Refresh"
        'ToolStripMenuItem2
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(110, 6)
        'mnuExit
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(113, 22)
        Me.mnuExit.Text = "E&xit"
        'mnuSource
        Me.mnuSource.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFavSource1, Me.mnuFavSource2, Me.mnuFavSource3, Me.mnuFavSource4, Me.mnuFavSource5, Me.mnuFavSource6, Me.mnuFavSource7, Me.mnuFavSource8, Me.mnuFavSource9, Me.ToolStripMenuItem4, Me.mnuMakeSameAsTarget})
        Me.mnuSource.Name = "mnuSource"
        Me.mnuSource.Size = New System.Drawing.Size(55, 20)
        Me.mnuSource.Text = "&Source"
        'mnuFavSource1
        Me.mnuFavSource1.Name = "mnuFavSource1"
        Me.mnuFavSource1.Size = New System.Drawing.Size(186, 22)
        Me.mnuFavSource1.Text = "Empty"
        'mnuFavSource2
        Me.mnuFavSource2.Name = "mnuFavSource2"
        Me.mnuFavSource2.Size = New System.Drawing.Size(186, 22)
        Me.mnuFavSource2.Text = "Empty"
        'mnuFavSource3
        Me.mnuFavSource3.Name = "mnuFavSource3"
        Me.mnuFavSource3.Size = New System.Drawing.Size(186, 22)
        Me.mnuFavSource3.Text = "Empty"
        'mnuFavSource4
        Me.mnuFavSource4.Name = "mnuFavSource4"
        Me.mnuFavSource4.Size = New System.Drawing.Size(186, 22)
        Me.mnuFavSource4.Text = "Empty"
        'mnuFavSource5
        Me.mnuFavSource5.Name = "mnuFavSource5"
        Me.mnuFavSource5.Size = New System.Drawing.Size(186, 22)
        Me.mnuFavSource5.Text = "Empty"
        'mnuFavSource6
        Me.mnuFavSource6.Name = "mnuFavSource6"
        Me.mnuFavSource6.Size = New System.Drawing.Size(186, 22)
        Me.mnuFavSource6.Text = "Empty"
        'mnuFavSource7
        Me.mnuFavSource7.Name = "mnuFavSource7"
        Me.mnuFavSource7.Size = New System.Drawing.Size(186, 22)
        Me.mnuFavSource7.Text = "Empty"
        'mnuFavSource8
        Me.mnuFavSource8.Name = "mnuFavSource8"
        Me.mnuFavSource8.Size = New System.Drawing.Size(186, 22)
        Me.mnuFavSource8.Text = "Empty"
        'mnuFavSource9
        Me.mnuFavSource9.Name = "mnuFavSource9"
        Me.mnuFavSource9.Size = New System.Drawing.Size(186, 22)
        Me.mnuFavSource9.Text = "Empty"
        'ToolStripMenuItem4
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(183, 6)
        'mnuMakeSameAsTarget
        Me.mnuMakeSameAsTarget.Name = "mnuMakeSameAsTarget"
        Me.mnuMakeSameAsTarget.Size = New System.Drawing.Size(186, 22)
        Me.mnuMakeSameAsTarget.Text = "Make Same as Target"
        'mnuTarget
        Me.mnuTarget.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFavTarget1, Me.mnuFavTarget2, Me.mnuFavTarget3, Me.mnuFavTarget4, Me.mnuFavTarget5, Me.mnuFavTarget6, Me.mnuFavTarget7, Me.mnuFavTarget8, Me.mnuFavTarget9, Me.ToolStripMenuItem5, Me.mnuMakeSameAsSource})
        Me.mnuTarget.Name = "mnuTarget"
        Me.mnuTarget.Size = New System.Drawing.Size(53, 20)
        Me.mnuTarget.Text = "&Target"
        'mnuFavTarget1
        Me.mnuFavTarget1.Name = "mnuFavTarget1"
        Me.mnuFavTarget1.Size = New System.Drawing.Size(188, 22)
        Me.mnuFavTarget1.Text = "Empty"
        'mnuFavTarget2
        Me.mnuFavTarget2.Name = "mnuFavTarget2"
        Me.mnuFavTarget2.Size = New System.Drawing.Size(188, 22)
        Me.mnuFavTarget2.Text = "Empty"
        'mnuFavTarget3
        Me.mnuFavTarget3.Name = "mnuFavTarget3"
        Me.mnuFavTarget3.Size = New System.Drawing.Size(188, 22)
        Me.mnuFavTarget3.Text = "Empty"
        'mnuFavTarget4
        Me.mnuFavTarget4.Name = "mnuFavTarget4"
        Me.mnuFavTarget4.Size = New System.Drawing.Size(188, 22)
        Me.mnuFavTarget4.Text = "Empty"
        'mnuFavTarget5
        Me.mnuFavTarget5.Name = "mnuFavTarget5"
        Me.mnuFavTarget5.Size = New System.Drawing.Size(188, 22)
        Me.mnuFavTarget5.Text = "Empty"
        'mnuFavTarget6
        Me.mnuFavTarget6.Name = "mnuFavTarget6"
        Me.mnuFavTarget6.Size = New System.Drawing.Size(188, 22)
        Me.mnuFavTarget6.Text = "Empty"
        'mnuFavTarget7
        Me.mnuFavTarget7.Name = "mnuFavTarget7"
        Me.mnuFavTarget7.Size = New System.Drawing.Size(188, 22)
        Me.mnuFavTarget7.Text = "Empty"
        'mnuFavTarget8
        Me.mnuFavTarget8.Name = "mnuFavTarget8"
        Me.mnuFavTarget8.Size = New System.Drawing.Size(188, 22)
        Me.mnuFavTarget8.Text = "Empty"
        'mnuFavTarget9
        Me.mnuFavTarget9.Name = "mnuFavTarget9"
        Me.mnuFavTarget9.Size = New System.Drawing.Size(188, 22)
        Me.mnuFavTarget9.Text = "Empty"
        'ToolStripMenuItem5
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(185, 6)
        'mnuMakeSameAsSource
        Me.mnuMakeSameAsSource.Name = "mnuMakeSameAsSource"
        Me.mnuMakeSameAsSource.Size = New System.Drawing.Size(188, 22)
        Me.mnuMakeSameAsSource.Text = "Make Same as Source"
        'HelpToolStripMenuItem
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuContent, Me.mnuDonations, Me.ToolStripMenuItem3, Me.mnuAbout})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        'mnuContent
        Me.mnuContent.Name = "mnuContent"
        Me.mnuContent.Size = New System.Drawing.Size(153, 22)
        Me.mnuContent.Text = "&Content"
        'mnuDonations
        Me.mnuDonations.Name = "mnuDonations"
        Me.mnuDonations.Size = New System.Drawing.Size(153, 22)
        Me.mnuDonations.Text = "&Donations"
        'ToolStripMenuItem3
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(150, 6)
        'mnuAbout
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(153, 22)
        Me.mnuAbout.Text = "&About WingDir"
        'StatusStrip1
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsPath1, Me.tsMask, Me.tsPath2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 444)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(634, 27)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        'tsPath1
        Me.tsPath1.AutoSize = False
        Me.tsPath1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                        Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                        Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tsPath1.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.tsPath1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsPath1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsPath1.Name = "tsPath1"
        Me.tsPath1.Size = New System.Drawing.Size(50, 22)
        Me.tsPath1.Text = "tsPath1"
        Me.tsPath1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'tsMask
        Me.tsMask.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                        Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                        Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tsMask.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.tsMask.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsMask.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsMask.Name = "tsMask"
        Me.tsMask.Size = New System.Drawing.Size(55, 22)
        Me.tsMask.Text = "tsMask"
        'tsPath2
        Me.tsPath2.AutoSize = False
        Me.tsPath2.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                        Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                        Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tsPath2.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.tsPath2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsPath2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsPath2.Name = "tsPath2"
        Me.tsPath2.Size = New System.Drawing.Size(50, 22)
        Me.tsPath2.Text = "tsPath2"
        Me.tsPath2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'TabControl1
        Me.TabControl1.Controls.Add(Me.tabCompare)
        Me.TabControl1.Controls.Add(Me.tabOptions)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 24)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(634, 420)
        Me.TabControl1.TabIndex = 2
        'tabCompare
        Me.tabCompare.BackColor = System.Drawing.SystemColors.Control
        Me.tabCompare.Controls.Add(Me.btnRefresh)
        Me.tabCompare.Controls.Add(Me.rbAll)
        Me.tabCompare.Controls.Add(Me.rbDifferent)
        Me.tabCompare.Controls.Add(Me.btnSwap)
        Me.tabCompare.Controls.Add(Me.rbSame)
        Me.tabCompare.Controls.Add(Me.ckEqual)
        Me.tabCompare.Controls.Add(Me.ckOlder)
        Me.tabCompare.Controls.Add(Me.ckSize)
        Me.tabCompare.Controls.Add(Me.ckNewer)
        Me.tabCompare.Controls.Add(Me.ckUnique)
        Me.tabCompare.Controls.Add(Me.btnExit)
        Me.tabCompare.Controls.Add(Me.btnDelete)
        Me.tabCompare.Controls.Add(Me.btnCopy)
        Me.tabCompare.Controls.Add(Me.btnMove)
        Me.tabCompare.Controls.Add(Me.SplitContainer1)
        Me.tabCompare.Location = New System.Drawing.Point(4, 22)
        Me.tabCompare.Name = "tabCompare"
        Me.tabCompare.Padding = New System.Windows.Forms.Padding(3)
        Me.tabCompare.Size = New System.Drawing.Size(626, 394)
        Me.tabCompare.TabIndex = 0
        Me.tabCompare.Text = "Compare"
        'btnRefresh
        Me.btnRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresh.Location = New System.Drawing.Point(8, 366)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(65, 23)
        Me.btnRefresh.TabIndex = 7
        Me.btnRefresh.Text = "&Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = True
        'rbAll
        Me.rbAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbAll.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbAll.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbAll.Location = New System.Drawing.Point(340, 341)
        Me.rbAll.Name = "rbAll"
        Me.rbAll.Size = New System.Drawing.Size(68, 23)
        Me.rbAll.TabIndex = 15
        Me.rbAll.TabStop = True
        Me.rbAll.Text = "All"
        Me.rbAll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbAll.UseVisualStyleBackColor = True
        'rbDifferent
        Me.rbDifferent.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbDifferent.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbDifferent.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbDifferent.Location = New System.Drawing.Point(474, 341)
        Me.rbDifferent.Name = "rbDifferent"
        Me.rbDifferent.Size = New System.Drawing.Size(68, 23)
        Me.rbDifferent.TabIndex = 14
        Me.rbDifferent.TabStop = True
        Me.rbDifferent.Text = "Different"
        Me.rbDifferent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbDifferent.UseVisualStyleBackColor = True
        'btnSwap
        Me.btnSwap.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSwap.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSwap.Location = New System.Drawing.Point(8, 341)
        Me.btnSwap.Name = "btnSwap"
        Me.btnSwap.Size = New System.Drawing.Size(65, 23)
        Me.btnSwap.TabIndex = 6
        Me.btnSwap.Text = "S&wap"
        Me.btnSwap.UseVisualStyleBackColor = True
        'rbSame
        Me.rbSame.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbSame.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbSame.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSame.Location = New System.Drawing.Point(407, 341)
        Me.rbSame.Name = "rbSame"
        Me.rbSame.Size = New System.Drawing.Size(68, 23)
        Me.rbSame.TabIndex = 13
        Me.rbSame.TabStop = True
        Me.rbSame.Text = "Same"
        Me.rbSame.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbSame.UseVisualStyleBackColor = True
        'ckEqual
        Me.ckEqual.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ckEqual.Appearance = System.Windows.Forms.Appearance.Button
        Me.ckEqual.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckEqual.Location = New System.Drawing.Point(340, 366)
        Me.ckEqual.Name = "ckEqual"
        Me.ckEqual.Size = New System.Drawing.Size(35, 23)
        Me.ckEqual.TabIndex = 12
        Me.ckEqual.Text = "="
        Me.ckEqual.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ckEqual.UseVisualStyleBackColor = True
        'ckOlder
        Me.ckOlder.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ckOlder.Appearance = System.Windows.Forms.Appearance.Button
        Me.ckOlder.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckOlder.Location = New System.Drawing.Point(424, 366)
        Me.ckOlder.Name = "ckOlder"
        Me.ckOlder.Size = New System.Drawing.Size(35, 23)
        Me.ckOlder.TabIndex = 11
        Me.ckOlder.Text = "<"
        Me.ckOlder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ckOlder.UseVisualStyleBackColor = True
        'ckSize
        Me.ckSize.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ckSize.Appearance = System.Windows.Forms.Appearance.Button
        Me.ckSize.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckSize.Location = New System.Drawing.Point(466, 366)
        Me.ckSize.Name = "ckSize"
        Me.ckSize.Size = New System.Drawing.Size(35, 23)
        Me.ckSize.TabIndex = 10
        Me.ckSize.Text = "+"
        Me.ckSize.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ckSize.UseVisualStyleBackColor = True
        'ckNewer
        Me.ckNewer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ckNewer.Appearance = System.Windows.Forms.Appearance.Button
        Me.ckNewer.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckNewer.Location = New System.Drawing.Point(508, 366)
        Me.ckNewer.Name = "ckNewer"
        Me.ckNewer.Size = New System.Drawing.Size(35, 23)
        Me.ckNewer.TabIndex = 9
        Me.ckNewer.Text = ">"
        Me.ckNewer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ckNewer.UseVisualStyleBackColor = True
        'ckUnique
        Me.ckUnique.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ckUnique.Appearance = System.Windows.Forms.Appearance.Button
        Me.ckUnique.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckUnique.Location = New System.Drawing.Point(382, 366)
        Me.ckUnique.Name = "ckUnique"
        Me.ckUnique.Size = New System.Drawing.Size(35, 23)
        Me.ckUnique.TabIndex = 8
        Me.ckUnique.Text = "|"
        Me.ckUnique.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ckUnique.UseVisualStyleBackColor = True
        'btnExit
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Location = New System.Drawing.Point(560, 347)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(58, 35)
        Me.btnExit.TabIndex = 5
        Me.btnExit.Text = "E&xit"
        Me.btnExit.UseVisualStyleBackColor = True
        'btnDelete
        Me.btnDelete.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnDelete.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.Location = New System.Drawing.Point(235, 341)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(58, 48)
        Me.btnDelete.TabIndex = 3
        Me.btnDelete.Text = "&Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        'btnCopy
        Me.btnCopy.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCopy.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.btnCopy.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.btnCopy.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCopy.Location = New System.Drawing.Point(103, 341)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(58, 48)
        Me.btnCopy.TabIndex = 2
        Me.btnCopy.Text = "&Copy"
        Me.btnCopy.UseVisualStyleBackColor = True
        'btnMove
        Me.btnMove.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnMove.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.btnMove.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMove.Location = New System.Drawing.Point(169, 341)
        Me.btnMove.Name = "btnMove"
        Me.btnMove.Size = New System.Drawing.Size(58, 48)
        Me.btnMove.TabIndex = 1
        Me.btnMove.Text = "&Move"
        Me.btnMove.UseVisualStyleBackColor = True
        'SplitContainer1
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        'SplitContainer1.Panel1
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        'SplitContainer1.Panel2
        Me.SplitContainer1.Panel2.Controls.Add(Me.Grid1)
        Me.SplitContainer1.Size = New System.Drawing.Size(626, 335)
        Me.SplitContainer1.SplitterDistance = 164
        Me.SplitContainer1.TabIndex = 0
        'SplitContainer2
        Me.SplitContainer2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        'SplitContainer2.Panel1
        Me.SplitContainer2.Panel1.Controls.Add(Me.FV1)
        'SplitContainer2.Panel2
        Me.SplitContainer2.Panel2.Controls.Add(Me.FV2)
        Me.SplitContainer2.Size = New System.Drawing.Size(626, 164)
        Me.SplitContainer2.SplitterDistance = 208
        Me.SplitContainer2.TabIndex = 0
        'FV1
        Me.FV1.BorderStyle = LogicNP.FolderViewControl.BorderStyles.Line
        Me.FV1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FV1.Location = New System.Drawing.Point(0, 0)
        Me.FV1.Name = "FV1"
        Me.FV1.ShowSpecialFolders = False
        Me.FV1.Size = New System.Drawing.Size(204, 160)
        Me.FV1.TabIndex = 0
        Me.FV1.Text = "FolderView1"
        'FV2
        Me.FV2.BorderStyle = LogicNP.FolderViewControl.BorderStyles.Line
        Me.FV2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FV2.Location = New System.Drawing.Point(0, 0)
        Me.FV2.Name = "FV2"
        Me.FV2.ShowSpecialFolders = False
        Me.FV2.Size = New System.Drawing.Size(410, 160)
        Me.FV2.TabIndex = 0
        Me.FV2.Text = "FolderView2"
        'Grid1
        Me.Grid1.AllowUserToAddRows = False
        Me.Grid1.AllowUserToDeleteRows = False
        Me.Grid1.AllowUserToResizeRows = False
        Me.Grid1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid1.GridColor = System.Drawing.Color.Black
        Me.Grid1.Location = New System.Drawing.Point(0, 0)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.RowHeadersVisible = False
        Me.Grid1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid1.Size = New System.Drawing.Size(622, 163)
        Me.Grid1.TabIndex = 0
        'tabOptions
        Me.tabOptions.BackColor = System.Drawing.SystemColors.Control
        Me.tabOptions.Controls.Add(Me.btnExit2)
        Me.tabOptions.Controls.Add(Me.ckToolTips)
        Me.tabOptions.Controls.Add(Me.btnSizeD)
        Me.tabOptions.Controls.Add(Me.btnNewerD)
        Me.tabOptions.Controls.Add(Me.btnOlderD)
        Me.tabOptions.Controls.Add(Me.btnIdenticalD)
        Me.tabOptions.Controls.Add(Me.btnUniqueD)
        Me.tabOptions.Controls.Add(Me.btnSizeB)
        Me.tabOptions.Controls.Add(Me.btnNewerB)
        Me.tabOptions.Controls.Add(Me.btnOlderB)
        Me.tabOptions.Controls.Add(Me.btnIdenticalB)
        Me.tabOptions.Controls.Add(Me.btnUniqueB)
        Me.tabOptions.Controls.Add(Me.btnSizeF)
        Me.tabOptions.Controls.Add(Me.btnNewerF)
        Me.tabOptions.Controls.Add(Me.btnOlderF)
        Me.tabOptions.Controls.Add(Me.btnIdenticalF)
        Me.tabOptions.Controls.Add(Me.btnUniqueF)
        Me.tabOptions.Controls.Add(Me.lblSize)
        Me.tabOptions.Controls.Add(Me.lblNewer)
        Me.tabOptions.Controls.Add(Me.lblOlder)
        Me.tabOptions.Controls.Add(Me.lblIdentical)
        Me.tabOptions.Controls.Add(Me.lblUnique)
        Me.tabOptions.Controls.Add(Me.lblTreeFont)
        Me.tabOptions.Controls.Add(Me.Label3)
        Me.tabOptions.Controls.Add(Me.lblGridFont)
        Me.tabOptions.Controls.Add(Me.Label1)
        Me.tabOptions.Location = New System.Drawing.Point(4, 22)
        Me.tabOptions.Name = "tabOptions"
        Me.tabOptions.Padding = New System.Windows.Forms.Padding(3)
        Me.tabOptions.Size = New System.Drawing.Size(626, 394)
        Me.tabOptions.TabIndex = 1
        Me.tabOptions.Text = "Options"
        'ckToolTips
        Me.ckToolTips.AutoSize = True
        Me.ckToolTips.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ckToolTips.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckToolTips.Location = New System.Drawing.Point(23, 119)
        Me.ckToolTips.Name = "ckToolTips"
        Me.ckToolTips.Size = New System.Drawing.Size(115, 22)
        Me.ckToolTips.TabIndex = 24
        Me.ckToolTips.Text = "Show ToolTips"
        Me.ckToolTips.UseVisualStyleBackColor = True
        'btnSizeD
        Me.btnSizeD.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSizeD.Location = New System.Drawing.Point(259, 293)
        Me.btnSizeD.Name = "btnSizeD"
        Me.btnSizeD.Size = New System.Drawing.Size(67, 26)
        Me.btnSizeD.TabIndex = 23
        Me.btnSizeD.Text = "Default"
        Me.btnSizeD.UseVisualStyleBackColor = True
        'btnNewerD
        Me.btnNewerD.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewerD.Location = New System.Drawing.Point(259, 263)
        Me.btnNewerD.Name = "btnNewerD"
        Me.btnNewerD.Size = New System.Drawing.Size(67, 26)
        Me.btnNewerD.TabIndex = 22
        Me.btnNewerD.Text = "Default"
        Me.btnNewerD.UseVisualStyleBackColor = True
        'btnOlderD
        Me.btnOlderD.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOlderD.Location = New System.Drawing.Point(259, 233)
        Me.btnOlderD.Name = "btnOlderD"
        Me.btnOlderD.Size = New System.Drawing.Size(67, 26)
        Me.btnOlderD.TabIndex = 21
        Me.btnOlderD.Text = "Default"
        Me.btnOlderD.UseVisualStyleBackColor = True
        'btnIdenticalD
        Me.btnIdenticalD.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIdenticalD.Location = New System.Drawing.Point(259, 203)
        Me.btnIdenticalD.Name = "btnIdenticalD"
        Me.btnIdenticalD.Size = New System.Drawing.Size(67, 26)
        Me.btnIdenticalD.TabIndex = 20
        Me.btnIdenticalD.Text = "Default"
        Me.btnIdenticalD.UseVisualStyleBackColor = True
        'btnUniqueD
        Me.btnUniqueD.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUniqueD.Location = New System.Drawing.Point(259, 174)
        Me.btnUniqueD.Name = "btnUniqueD"
        Me.btnUniqueD.Size = New System.Drawing.Size(67, 26)
        Me.btnUniqueD.TabIndex = 19
        Me.btnUniqueD.Text = "Default"
        Me.btnUniqueD.UseVisualStyleBackColor = True
        'btnSizeB
        Me.btnSizeB.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSizeB.Location = New System.Drawing.Point(192, 293)
        Me.btnSizeB.Name = "btnSizeB"
        Me.btnSizeB.Size = New System.Drawing.Size(67, 26)
        Me.btnSizeB.TabIndex = 18
        Me.btnSizeB.Text = "Back"
        Me.btnSizeB.UseVisualStyleBackColor = True
        'btnNewerB
        Me.btnNewerB.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewerB.Location = New System.Drawing.Point(192, 263)
        Me.btnNewerB.Name = "btnNewerB"
        Me.btnNewerB.Size = New System.Drawing.Size(67, 26)
        Me.btnNewerB.TabIndex = 17
        Me.btnNewerB.Text = "Back"
        Me.btnNewerB.UseVisualStyleBackColor = True
        'btnOlderB
        Me.btnOlderB.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOlderB.Location = New System.Drawing.Point(192, 233)
        Me.btnOlderB.Name = "btnOlderB"
        Me.btnOlderB.Size = New System.Drawing.Size(67, 26)
        Me.btnOlderB.TabIndex = 16
        Me.btnOlderB.Text = "Back"
        Me.btnOlderB.UseVisualStyleBackColor = True
        'btnIdenticalB
        Me.btnIdenticalB.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIdenticalB.Location = New System.Drawing.Point(192, 203)
        Me.btnIdenticalB.Name = "btnIdenticalB"
        Me.btnIdenticalB.Size = New System.Drawing.Size(67, 26)
        Me.btnIdenticalB.TabIndex = 15
        Me.btnIdenticalB.Text = "Back"
        Me.btnIdenticalB.UseVisualStyleBackColor = True
        'btnUniqueB
        Me.btnUniqueB.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUniqueB.Location = New System.Drawing.Point(192, 174)
        Me.btnUniqueB.Name = "btnUniqueB"
        Me.btnUniqueB.Size = New System.Drawing.Size(67, 26)
        Me.btnUniqueB.TabIndex = 14
        Me.btnUniqueB.Text = "Back"
        Me.btnUniqueB.UseVisualStyleBackColor = True
        'btnSizeF
        Me.btnSizeF.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSizeF.Location = New System.Drawing.Point(125, 293)
        Me.btnSizeF.Name = "btnSizeF"
        Me.btnSizeF.Size = New System.Drawing.Size(67, 26)
        Me.btnSizeF.TabIndex = 13
        Me.btnSizeF.Text = "Fore"
        Me.btnSizeF.UseVisualStyleBackColor = True
        'btnNewerF
        Me.btnNewerF.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewerF.Location = New System.Drawing.Point(125, 263)
        Me.btnNewerF.Name = "btnNewerF"
        Me.btnNewerF.Size = New System.Drawing.Size(67, 26)
        Me.btnNewerF.TabIndex = 12
        Me.btnNewerF.Text = "Fore"
        Me.btnNewerF.UseVisualStyleBackColor = True
        'btnOlderF
        Me.btnOlderF.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOlderF.Location = New System.Drawing.Point(125, 233)
        Me.btnOlderF.Name = "btnOlderF"
        Me.btnOlderF.Size = New System.Drawing.Size(67, 26)
        Me.btnOlderF.TabIndex = 11
        Me.btnOlderF.Text = "Fore"
        Me.btnOlderF.UseVisualStyleBackColor = True
        'btnIdenticalF
        Me.btnIdenticalF.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIdenticalF.Location = New System.Drawing.Point(125, 203)
        Me.btnIdenticalF.Name = "btnIdenticalF"
        Me.btnIdenticalF.Size = New System.Drawing.Size(67, 26)
        Me.btnIdenticalF.TabIndex = 10
        Me.btnIdenticalF.Text = "Fore"
        Me.btnIdenticalF.UseVisualStyleBackColor = True
        'btnUniqueF
        Me.btnUniqueF.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUniqueF.Location = New System.Drawing.Point(125, 174)
        Me.btnUniqueF.Name = "btnUniqueF"
        Me.btnUniqueF.Size = New System.Drawing.Size(67, 26)
        Me.btnUniqueF.TabIndex = 9
        Me.btnUniqueF.Text = "Fore"
        Me.btnUniqueF.UseVisualStyleBackColor = True
        'lblSize
        Me.lblSize.BackColor = System.Drawing.SystemColors.Window
        Me.lblSize.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSize.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSize.Location = New System.Drawing.Point(23, 294)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.Size = New System.Drawing.Size(96, 24)
        Me.lblSize.TabIndex = 8
        Me.lblSize.Text = "Size ( + )"
        Me.lblSize.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblNewer
        Me.lblNewer.BackColor = System.Drawing.SystemColors.Window
        Me.lblNewer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNewer.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewer.Location = New System.Drawing.Point(23, 264)
        Me.lblNewer.Name = "lblNewer"
        Me.lblNewer.Size = New System.Drawing.Size(96, 24)
        Me.lblNewer.TabIndex = 7
        Me.lblNewer.Text = "Newer ( > )"
        Me.lblNewer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblOlder
        Me.lblOlder.BackColor = System.Drawing.SystemColors.Window
        Me.lblOlder.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOlder.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOlder.Location = New System.Drawing.Point(23, 234)
        Me.lblOlder.Name = "lblOlder"
        Me.lblOlder.Size = New System.Drawing.Size(96, 24)
        Me.lblOlder.TabIndex = 6
        Me.lblOlder.Text = "Older ( < )"
        Me.lblOlder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblIdentical
        Me.lblIdentical.BackColor = System.Drawing.SystemColors.Window
        Me.lblIdentical.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblIdentical.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIdentical.Location = New System.Drawing.Point(23, 204)
        Me.lblIdentical.Name = "lblIdentical"
        Me.lblIdentical.Size = New System.Drawing.Size(96, 24)
        Me.lblIdentical.TabIndex = 5
        Me.lblIdentical.Text = "Identical ( = )"
        Me.lblIdentical.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblUnique
        Me.lblUnique.BackColor = System.Drawing.SystemColors.Window
        Me.lblUnique.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUnique.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnique.Location = New System.Drawing.Point(23, 175)
        Me.lblUnique.Name = "lblUnique"
        Me.lblUnique.Size = New System.Drawing.Size(96, 24)
        Me.lblUnique.TabIndex = 4
        Me.lblUnique.Text = "Unique ( | )"
        Me.lblUnique.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblTreeFont
        Me.lblTreeFont.BackColor = System.Drawing.SystemColors.Window
        Me.lblTreeFont.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTreeFont.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTreeFont.Location = New System.Drawing.Point(90, 33)
        Me.lblTreeFont.Name = "lblTreeFont"
        Me.lblTreeFont.Size = New System.Drawing.Size(188, 23)
        Me.lblTreeFont.TabIndex = 3
        Me.lblTreeFont.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(23, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 18)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Tree Font"
        'lblGridFont
        Me.lblGridFont.BackColor = System.Drawing.SystemColors.Window
        Me.lblGridFont.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGridFont.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGridFont.Location = New System.Drawing.Point(90, 61)
        Me.lblGridFont.Name = "lblGridFont"
        Me.lblGridFont.Size = New System.Drawing.Size(188, 23)
        Me.lblGridFont.TabIndex = 1
        Me.lblGridFont.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(23, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Grid Font"
        'ContextMenuStrip1
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRename1, Me.mnuSep1, Me.mnuProperties1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(128, 54)
        'mnuRename1
        Me.mnuRename1.Name = "mnuRename1"
        Me.mnuRename1.Size = New System.Drawing.Size(127, 22)
        Me.mnuRename1.Text = "Rename"
        'mnuSep1
        Me.mnuSep1.Name = "mnuSep1"
        Me.mnuSep1.Size = New System.Drawing.Size(124, 6)
        'mnuProperties1
        Me.mnuProperties1.Name = "mnuProperties1"
        Me.mnuProperties1.Size = New System.Drawing.Size(127, 22)
        Me.mnuProperties1.Text = "Properties"
        'btnExit2
        Me.btnExit2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit2.Location = New System.Drawing.Point(560, 347)
        Me.btnExit2.Name = "btnExit2"
        Me.btnExit2.Size = New System.Drawing.Size(58, 35)
        Me.btnExit2.TabIndex = 25
        Me.btnExit2.Text = "E&xit"
        Me.btnExit2.UseVisualStyleBackColor = True
        'Form1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(634, 471)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(650, 500)
        Me.Name = "Form1"
        Me.Text = "WingDir"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.tabCompare.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabOptions.ResumeLayout(False)
        Me.tabOptions.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
