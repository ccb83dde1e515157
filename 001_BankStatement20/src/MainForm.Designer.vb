Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MainForm))
        Me.ToolBar1 = New System.Windows.Forms.ToolBar
        Me.toolNew = New System.Windows.Forms.ToolBarButton
        Me.toolOpen = New System.Windows.Forms.ToolBarButton
        Me.toolSave = New System.Windows.Forms.ToolBarButton
        Me.toolPrint = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.toolExplorer = New System.Windows.Forms.ToolBarButton
        Me.toolNotes = New System.Windows.Forms.ToolBarButton
        Me.toolFind = New System.Windows.Forms.ToolBarButton
        Me.toolFont = New System.Windows.Forms.ToolBarButton
        Me.Separate1 = New System.Windows.Forms.ToolBarButton
        Me.toolEdit = New System.Windows.Forms.ToolBarButton
        Me.toolUndo = New System.Windows.Forms.ToolBarButton
        Me.toolRedo = New System.Windows.Forms.ToolBarButton
        Me.toolDelete = New System.Windows.Forms.ToolBarButton
        Me.Separate2 = New System.Windows.Forms.ToolBarButton
        Me.toolTrans = New System.Windows.Forms.ToolBarButton
        Me.transMnu = New System.Windows.Forms.ContextMenu
        Me.toolTransDebit = New System.Windows.Forms.MenuItem
        Me.toolTransCheck = New System.Windows.Forms.MenuItem
        Me.toolTransDeposit = New System.Windows.Forms.MenuItem
        Me.toolTransATM = New System.Windows.Forms.MenuItem
        Me.toolTransWithdrawal = New System.Windows.Forms.MenuItem
        Me.toolTransTransfer = New System.Windows.Forms.MenuItem
        Me.toolDown = New System.Windows.Forms.ToolBarButton
        Me.toolUp = New System.Windows.Forms.ToolBarButton
        Me.Separate3 = New System.Windows.Forms.ToolBarButton
        Me.toolCalculator = New System.Windows.Forms.ToolBarButton
        Me.toolCalendar = New System.Windows.Forms.ToolBarButton
        Me.toolGraph = New System.Windows.Forms.ToolBarButton
        Me.toolFilter = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton
        Me.toolUser = New System.Windows.Forms.ToolBarButton
        Me.toolHelp = New System.Windows.Forms.ToolBarButton
        Me.ToolbarImages = New System.Windows.Forms.ImageList(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuFileNew = New System.Windows.Forms.MenuItem
        Me.mnuFileOpen = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.mnuFileSave = New System.Windows.Forms.MenuItem
        Me.mnuFilePrint = New System.Windows.Forms.MenuItem
        Me.mnuFileBackup = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.mnuFileExit = New System.Windows.Forms.MenuItem
        Me.mnuEdit = New System.Windows.Forms.MenuItem
        Me.mnuEditEdit = New System.Windows.Forms.MenuItem
        Me.mnuEditFont = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.mnuEditUndo = New System.Windows.Forms.MenuItem
        Me.mnuEditRedo = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.mnuEditMoveDown = New System.Windows.Forms.MenuItem
        Me.mnuEditMoveUp = New System.Windows.Forms.MenuItem
        Me.MenuItem20 = New System.Windows.Forms.MenuItem
        Me.mnuEditDelete = New System.Windows.Forms.MenuItem
        Me.MenuItem27 = New System.Windows.Forms.MenuItem
        Me.mnuViewExplorer = New System.Windows.Forms.MenuItem
        Me.mnuViewNotes = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.mnuViewStartup = New System.Windows.Forms.MenuItem
        Me.mnuViewPref = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.mnuToolFind = New System.Windows.Forms.MenuItem
        Me.mnuToolFilter = New System.Windows.Forms.MenuItem
        Me.mnuToolChart = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.mnuToolDescEdit = New System.Windows.Forms.MenuItem
        Me.mnuToolUser = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.mnuToolCalendar = New System.Windows.Forms.MenuItem
        Me.mnuToolCalculator = New System.Windows.Forms.MenuItem
        Me.mnuTrans = New System.Windows.Forms.MenuItem
        Me.mnuTransDebit = New System.Windows.Forms.MenuItem
        Me.mnuTransCheck = New System.Windows.Forms.MenuItem
        Me.mnuTransDeposit = New System.Windows.Forms.MenuItem
        Me.mnuTransATM = New System.Windows.Forms.MenuItem
        Me.mnuTransWithdraw = New System.Windows.Forms.MenuItem
        Me.mnuTransTransfer = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.mnuHelpContents = New System.Windows.Forms.MenuItem
        Me.mnuHelpReg = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.mnuHelpLicense = New System.Windows.Forms.MenuItem
        Me.mnuHelpAbout = New System.Windows.Forms.MenuItem
        Me.MenuIcons = New MenuIconProvider.MenuIconProvider
        Me.mnuNotesClear = New System.Windows.Forms.MenuItem
        Me.mnuNotesFont = New System.Windows.Forms.MenuItem
        Me.mnuNotesHide = New System.Windows.Forms.MenuItem
        Me.mnuTreeAddNewAcct = New System.Windows.Forms.MenuItem
        Me.mnuTreeExpand = New System.Windows.Forms.MenuItem
        Me.mnuTreeCollapse = New System.Windows.Forms.MenuItem
        Me.mnuTreeAddRemoveUser = New System.Windows.Forms.MenuItem
        Me.mnuTreeRemoveAcct = New System.Windows.Forms.MenuItem
        Me.mnuTreeOpen = New System.Windows.Forms.MenuItem
        Me.mnuTreeSplit = New System.Windows.Forms.MenuItem
        Me.mnuTreeAddAcct = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.mnuTreeHide = New System.Windows.Forms.MenuItem
        Me.mnuTreeExpandAll = New System.Windows.Forms.MenuItem
        Me.mnuTreeCollapseAll = New System.Windows.Forms.MenuItem
        Me.mnuTreeClose = New System.Windows.Forms.MenuItem
        Me.mnuTreeLogout = New System.Windows.Forms.MenuItem
        Me.mnuTreePasswd = New System.Windows.Forms.MenuItem
        Me.mnuTreeChangeAcctNme = New System.Windows.Forms.MenuItem
        Me.MainPanel = New System.Windows.Forms.Panel
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.NoteBox = New System.Windows.Forms.RichTextBox
        Me.NotePanel = New System.Windows.Forms.Panel
        Me.buttCloseNotes = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.TreeBox = New System.Windows.Forms.TreeView
        Me.treeImages = New System.Windows.Forms.ImageList(Me.components)
        Me.treePanel = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.buttCloseExplorer = New System.Windows.Forms.Button
        Me.ClosePanel = New System.Windows.Forms.Panel
        Me.buttClosePanel = New System.Windows.Forms.Button
        Me.splitterPanel = New System.Windows.Forms.Panel
        Me.splitterMain = New System.Windows.Forms.Splitter
        Me.rClickMnuNotes = New System.Windows.Forms.ContextMenu
        Me.notesFont = New System.Windows.Forms.FontDialog
        Me.rClickMnuTree = New System.Windows.Forms.ContextMenu
        Me.helpProvide = New System.Windows.Forms.HelpProvider
        Me.MainPanel.SuspendLayout()
        Me.NotePanel.SuspendLayout()
        Me.treePanel.SuspendLayout()
        Me.ClosePanel.SuspendLayout()
        Me.splitterPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolBar1
        '
        Me.ToolBar1.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.toolNew, Me.toolOpen, Me.toolSave, Me.toolPrint, Me.ToolBarButton1, Me.toolExplorer, Me.toolNotes, Me.toolFind, Me.toolFont, Me.Separate1, Me.toolEdit, Me.toolUndo, Me.toolRedo, Me.toolDelete, Me.Separate2, Me.toolTrans, Me.toolDown, Me.toolUp, Me.Separate3, Me.toolCalculator, Me.toolCalendar, Me.toolGraph, Me.toolFilter, Me.ToolBarButton3, Me.toolUser, Me.toolHelp})
        Me.ToolBar1.DropDownArrows = True
        Me.ToolBar1.ImageList = Me.ToolbarImages
        Me.ToolBar1.Location = New System.Drawing.Point(0, 0)
        Me.ToolBar1.Name = "ToolBar1"
        Me.ToolBar1.ShowToolTips = True
        Me.ToolBar1.Size = New System.Drawing.Size(776, 28)
        Me.ToolBar1.TabIndex = 1
        '
        'toolNew
        '
        Me.toolNew.ImageIndex = 15
        Me.toolNew.ToolTipText = "New Account (Ctrl+N)"
        '
        'toolOpen
        '
        Me.toolOpen.ImageIndex = 0
        Me.toolOpen.ToolTipText = "Open Account (Ctrl+O)"
        '
        'toolSave
        '
        Me.toolSave.ImageIndex = 1
        Me.toolSave.ToolTipText = "Save (Ctrl+S)"
        '
        'toolPrint
        '
        Me.toolPrint.ImageIndex = 7
        Me.toolPrint.ToolTipText = "Print (Ctrl+P)"
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'toolExplorer
        '
        Me.toolExplorer.ImageIndex = 16
        Me.toolExplorer.ToolTipText = "Show Explorer"
        '
        'toolNotes
        '
        Me.toolNotes.ImageIndex = 17
        Me.toolNotes.ToolTipText = "Show Notes"
        '
        'toolFind
        '
        Me.toolFind.ImageIndex = 11
        Me.toolFind.ToolTipText = "Search (Ctrl+F)"
        '
        'toolFont
        '
        Me.toolFont.ImageIndex = 18
        Me.toolFont.ToolTipText = "Change Account Font"
        '
        'Separate1
        '
        Me.Separate1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'toolEdit
        '
        Me.toolEdit.ImageIndex = 10
        Me.toolEdit.ToolTipText = "Edit (Ctrl+E)"
        '
        'toolUndo
        '
        Me.toolUndo.ImageIndex = 5
        Me.toolUndo.ToolTipText = "Undo (Ctrl+Z)"
        '
        'toolRedo
        '
        Me.toolRedo.ImageIndex = 6
        Me.toolRedo.ToolTipText = "Redo (Ctrl+Y)"
        '
        'toolDelete
        '
        Me.toolDelete.ImageIndex = 14
        Me.toolDelete.ToolTipText = "Delete"
        '
        'Separate2
        '
        Me.Separate2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'toolTrans
        '
        Me.toolTrans.DropDownMenu = Me.transMnu
        Me.toolTrans.ImageIndex = 2
        Me.toolTrans.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.toolTrans.ToolTipText = "New Transaction (Ctrl+T)"
        '
        'transMnu
        '
        Me.transMnu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.toolTransDebit, Me.toolTransCheck, Me.toolTransDeposit, Me.toolTransATM, Me.toolTransWithdrawal, Me.toolTransTransfer})
        '
        'toolTransDebit
        '
        Me.MenuIcons.SetDrawSpecial(Me.toolTransDebit, True)
        Me.toolTransDebit.Index = 0
        Me.toolTransDebit.Text = "Debit"
        '
        'toolTransCheck
        '
        Me.MenuIcons.SetDrawSpecial(Me.toolTransCheck, True)
        Me.toolTransCheck.Index = 1
        Me.toolTransCheck.Text = "Check"
        '
        'toolTransDeposit
        '
        Me.MenuIcons.SetDrawSpecial(Me.toolTransDeposit, True)
        Me.toolTransDeposit.Index = 2
        Me.toolTransDeposit.Text = "Deposit"
        '
        'toolTransATM
        '
        Me.MenuIcons.SetDrawSpecial(Me.toolTransATM, True)
        Me.toolTransATM.Index = 3
        Me.toolTransATM.Text = "ATM"
        '
        'toolTransWithdrawal
        '
        Me.MenuIcons.SetDrawSpecial(Me.toolTransWithdrawal, True)
        Me.toolTransWithdrawal.Index = 4
        Me.toolTransWithdrawal.Text = "Withdrawal"
        '
        'toolTransTransfer
        '
        Me.MenuIcons.SetDrawSpecial(Me.toolTransTransfer, True)
        Me.toolTransTransfer.Index = 5
        Me.toolTransTransfer.Text = "Transfer"
        '
        'toolDown
        '
        Me.toolDown.ImageIndex = 12
        Me.toolDown.ToolTipText = "Move Transaction Down"
        '
        'toolUp
        '
        Me.toolUp.ImageIndex = 13
        Me.toolUp.ToolTipText = "Move Transaction Up"
        '
        'Separate3
        '
        Me.Separate3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'toolCalculator
        '
        Me.toolCalculator.ImageIndex = 8
        Me.toolCalculator.ToolTipText = "Show Calculator"
        '
        'toolCalendar
        '
        Me.toolCalendar.ImageIndex = 3
        Me.toolCalendar.ToolTipText = "Show Calendar"
        '
        'toolGraph
        '
        Me.toolGraph.ImageIndex = 9
        Me.toolGraph.ToolTipText = "Build Graphical Report"
        '
        'toolFilter
        '
        Me.toolFilter.ImageIndex = 19
        Me.toolFilter.ToolTipText = "Filter Transactions"
        '
        'ToolBarButton3
        '
        Me.ToolBarButton3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'toolUser
        '
        Me.toolUser.ImageIndex = 4
        Me.toolUser.ToolTipText = "Add / Remove User(s)"
        '
        'toolHelp
        '
        Me.toolHelp.ImageIndex = 20
        Me.toolHelp.ToolTipText = "Show Help Contents (F1)"
        '
        'ToolbarImages
        '
        Me.ToolbarImages.ImageSize = New System.Drawing.Size(16, 16)
        Me.ToolbarImages.ImageStream = CType(resources.GetObject("ToolbarImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ToolbarImages.TransparentColor = System.Drawing.Color.Transparent
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.mnuEdit, Me.MenuItem27, Me.MenuItem7, Me.mnuTrans, Me.MenuItem10})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFileNew, Me.mnuFileOpen, Me.MenuItem6, Me.mnuFileSave, Me.mnuFilePrint, Me.mnuFileBackup, Me.MenuItem4, Me.mnuFileExit})
        Me.MenuItem1.Text = "&File"
        '
        'mnuFileNew
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuFileNew, True)
        Me.MenuIcons.SetImageIndex(Me.mnuFileNew, 15)
        Me.mnuFileNew.Index = 0
        Me.mnuFileNew.Shortcut = System.Windows.Forms.Shortcut.CtrlN
        Me.mnuFileNew.Text = "&New ..."
        '
        'mnuFileOpen
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuFileOpen, True)
        Me.MenuIcons.SetImageIndex(Me.mnuFileOpen, 0)
        Me.mnuFileOpen.Index = 1
        Me.mnuFileOpen.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Me.mnuFileOpen.Text = "&Open ..."
        '
        'MenuItem6
        '
        Me.MenuIcons.SetDrawSpecial(Me.MenuItem6, True)
        Me.MenuItem6.Index = 2
        Me.MenuItem6.Text = "-"
        '
        'mnuFileSave
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuFileSave, True)
        Me.MenuIcons.SetImageIndex(Me.mnuFileSave, 1)
        Me.mnuFileSave.Index = 3
        Me.mnuFileSave.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.mnuFileSave.Text = "&Save"
        '
        'mnuFilePrint
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuFilePrint, True)
        Me.MenuIcons.SetImageIndex(Me.mnuFilePrint, 7)
        Me.mnuFilePrint.Index = 4
        Me.mnuFilePrint.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.mnuFilePrint.Text = "&Print"
        '
        'mnuFileBackup
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuFileBackup, True)
        Me.mnuFileBackup.Index = 5
        Me.mnuFileBackup.Text = "&Backup Database ..."
        '
        'MenuItem4
        '
        Me.MenuIcons.SetDrawSpecial(Me.MenuItem4, True)
        Me.MenuItem4.Index = 6
        Me.MenuItem4.Text = "-"
        '
        'mnuFileExit
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuFileExit, True)
        Me.mnuFileExit.Index = 7
        Me.mnuFileExit.Text = "E&xit"
        '
        'mnuEdit
        '
        Me.mnuEdit.Index = 1
        Me.mnuEdit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEditEdit, Me.mnuEditFont, Me.MenuItem8, Me.mnuEditUndo, Me.mnuEditRedo, Me.MenuItem9, Me.mnuEditMoveDown, Me.mnuEditMoveUp, Me.MenuItem20, Me.mnuEditDelete})
        Me.mnuEdit.Text = "&Edit"
        '
        'mnuEditEdit
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuEditEdit, True)
        Me.MenuIcons.SetImageIndex(Me.mnuEditEdit, 10)
        Me.mnuEditEdit.Index = 0
        Me.mnuEditEdit.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Me.mnuEditEdit.Text = "Edit Transaction ..."
        '
        'mnuEditFont
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuEditFont, True)
        Me.MenuIcons.SetImageIndex(Me.mnuEditFont, 18)
        Me.mnuEditFont.Index = 1
        Me.mnuEditFont.Text = "F&ont ..."
        '
        'MenuItem8
        '
        Me.MenuIcons.SetDrawSpecial(Me.MenuItem8, True)
        Me.MenuItem8.Index = 2
        Me.MenuItem8.Text = "-"
        '
        'mnuEditUndo
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuEditUndo, True)
        Me.MenuIcons.SetImageIndex(Me.mnuEditUndo, 5)
        Me.mnuEditUndo.Index = 3
        Me.mnuEditUndo.Shortcut = System.Windows.Forms.Shortcut.CtrlZ
        Me.mnuEditUndo.Text = "&Undo"
        '
        'mnuEditRedo
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuEditRedo, True)
        Me.MenuIcons.SetImageIndex(Me.mnuEditRedo, 6)
        Me.mnuEditRedo.Index = 4
        Me.mnuEditRedo.Shortcut = System.Windows.Forms.Shortcut.CtrlY
        Me.mnuEditRedo.Text = "&Redo"
        '
        'MenuItem9
        '
        Me.MenuIcons.SetDrawSpecial(Me.MenuItem9, True)
        Me.MenuItem9.Index = 5
        Me.MenuItem9.Text = "-"
        '
        'mnuEditMoveDown
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuEditMoveDown, True)
        Me.MenuIcons.SetImageIndex(Me.mnuEditMoveDown, 12)
        Me.mnuEditMoveDown.Index = 6
        Me.mnuEditMoveDown.Text = "Move &Down"
        '
        'mnuEditMoveUp
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuEditMoveUp, True)
        Me.MenuIcons.SetImageIndex(Me.mnuEditMoveUp, 13)
        Me.mnuEditMoveUp.Index = 7
        Me.mnuEditMoveUp.Text = "Move &Up"
        '
        'MenuItem20
        '
        Me.MenuIcons.SetDrawSpecial(Me.MenuItem20, True)
        Me.MenuItem20.Index = 8
        Me.MenuItem20.Text = "-"
        '
        'mnuEditDelete
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuEditDelete, True)
        Me.MenuIcons.SetImageIndex(Me.mnuEditDelete, 14)
        Me.mnuEditDelete.Index = 9
        Me.mnuEditDelete.Text = "Dele&te"
        '
        'MenuItem27
        '
        Me.MenuItem27.Index = 2
        Me.MenuItem27.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuViewExplorer, Me.mnuViewNotes, Me.MenuItem13, Me.mnuViewStartup, Me.mnuViewPref})
        Me.MenuItem27.Text = "&View"
        '
        'mnuViewExplorer
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuViewExplorer, True)
        Me.MenuIcons.SetImageIndex(Me.mnuViewExplorer, 16)
        Me.mnuViewExplorer.Index = 0
        Me.mnuViewExplorer.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftE
        Me.mnuViewExplorer.Text = "&Explorer"
        '
        'mnuViewNotes
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuViewNotes, True)
        Me.MenuIcons.SetImageIndex(Me.mnuViewNotes, 17)
        Me.mnuViewNotes.Index = 1
        Me.mnuViewNotes.Text = "&Notes"
        '
        'MenuItem13
        '
        Me.MenuIcons.SetDrawSpecial(Me.MenuItem13, True)
        Me.MenuItem13.Index = 2
        Me.MenuItem13.Text = "-"
        '
        'mnuViewStartup
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuViewStartup, True)
        Me.mnuViewStartup.Index = 3
        Me.mnuViewStartup.Text = "&Welcome Dialog"
        '
        'mnuViewPref
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuViewPref, True)
        Me.mnuViewPref.Index = 4
        Me.mnuViewPref.Text = "&Preferences ..."
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 3
        Me.MenuItem7.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuToolFind, Me.mnuToolFilter, Me.mnuToolChart, Me.MenuItem11, Me.mnuToolDescEdit, Me.mnuToolUser, Me.MenuItem12, Me.mnuToolCalendar, Me.mnuToolCalculator})
        Me.MenuItem7.Text = "&Tools"
        '
        'mnuToolFind
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuToolFind, True)
        Me.MenuIcons.SetImageIndex(Me.mnuToolFind, 11)
        Me.mnuToolFind.Index = 0
        Me.mnuToolFind.Shortcut = System.Windows.Forms.Shortcut.CtrlF
        Me.mnuToolFind.Text = "&Search ..."
        '
        'mnuToolFilter
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuToolFilter, True)
        Me.MenuIcons.SetImageIndex(Me.mnuToolFilter, 19)
        Me.mnuToolFilter.Index = 1
        Me.mnuToolFilter.Text = "F&ilter ..."
        '
        'mnuToolChart
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuToolChart, True)
        Me.MenuIcons.SetImageIndex(Me.mnuToolChart, 9)
        Me.mnuToolChart.Index = 2
        Me.mnuToolChart.Text = "Chart Analysis ..."
        '
        'MenuItem11
        '
        Me.MenuIcons.SetDrawSpecial(Me.MenuItem11, True)
        Me.MenuItem11.Index = 3
        Me.MenuItem11.Text = "-"
        '
        'mnuToolDescEdit
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuToolDescEdit, True)
        Me.mnuToolDescEdit.Index = 4
        Me.mnuToolDescEdit.Text = "&Description Editor ..."
        '
        'mnuToolUser
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuToolUser, True)
        Me.MenuIcons.SetImageIndex(Me.mnuToolUser, 4)
        Me.mnuToolUser.Index = 5
        Me.mnuToolUser.Text = "Add / &Remove Users ..."
        '
        'MenuItem12
        '
        Me.MenuIcons.SetDrawSpecial(Me.MenuItem12, True)
        Me.MenuItem12.Index = 6
        Me.MenuItem12.Text = "-"
        '
        'mnuToolCalendar
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuToolCalendar, True)
        Me.MenuIcons.SetImageIndex(Me.mnuToolCalendar, 3)
        Me.mnuToolCalendar.Index = 7
        Me.mnuToolCalendar.Text = "&Calendar"
        '
        'mnuToolCalculator
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuToolCalculator, True)
        Me.MenuIcons.SetImageIndex(Me.mnuToolCalculator, 8)
        Me.mnuToolCalculator.Index = 8
        Me.mnuToolCalculator.Text = "C&alculator"
        '
        'mnuTrans
        '
        Me.mnuTrans.Index = 4
        Me.mnuTrans.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuTransDebit, Me.mnuTransCheck, Me.mnuTransDeposit, Me.mnuTransATM, Me.mnuTransWithdraw, Me.mnuTransTransfer})
        Me.mnuTrans.Text = "T&ransaction"
        '
        'mnuTransDebit
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuTransDebit, True)
        Me.mnuTransDebit.Index = 0
        Me.mnuTransDebit.Shortcut = System.Windows.Forms.Shortcut.CtrlT
        Me.mnuTransDebit.Text = "&Debit"
        '
        'mnuTransCheck
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuTransCheck, True)
        Me.mnuTransCheck.Index = 1
        Me.mnuTransCheck.Text = "&Check"
        '
        'mnuTransDeposit
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuTransDeposit, True)
        Me.mnuTransDeposit.Index = 2
        Me.mnuTransDeposit.Text = "De&posit"
        '
        'mnuTransATM
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuTransATM, True)
        Me.mnuTransATM.Index = 3
        Me.mnuTransATM.Text = "&ATM"
        '
        'mnuTransWithdraw
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuTransWithdraw, True)
        Me.mnuTransWithdraw.Index = 4
        Me.mnuTransWithdraw.Text = "&Withdraw"
        '
        'mnuTransTransfer
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuTransTransfer, True)
        Me.mnuTransTransfer.Index = 5
        Me.mnuTransTransfer.Text = "&Transfer"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 5
        Me.MenuItem10.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHelpContents, Me.mnuHelpReg, Me.MenuItem15, Me.mnuHelpLicense, Me.mnuHelpAbout})
        Me.MenuItem10.Text = "&Help"
        '
        'mnuHelpContents
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuHelpContents, True)
        Me.MenuIcons.SetImageIndex(Me.mnuHelpContents, 20)
        Me.mnuHelpContents.Index = 0
        Me.mnuHelpContents.Shortcut = System.Windows.Forms.Shortcut.F1
        Me.mnuHelpContents.Text = "&Contents ..."
        '
        'mnuHelpReg
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuHelpReg, True)
        Me.mnuHelpReg.Index = 1
        Me.mnuHelpReg.Text = "&Register ..."
        '
        'MenuItem15
        '
        Me.MenuIcons.SetDrawSpecial(Me.MenuItem15, True)
        Me.MenuItem15.Index = 2
        Me.MenuItem15.Text = "-"
        '
        'mnuHelpLicense
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuHelpLicense, True)
        Me.mnuHelpLicense.Index = 3
        Me.mnuHelpLicense.Text = "&License Agreement"
        '
        'mnuHelpAbout
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuHelpAbout, True)
        Me.mnuHelpAbout.Index = 4
        Me.mnuHelpAbout.Text = "&About ..."
        '
        'MenuIcons
        '
        Me.MenuIcons.IconImageList = Me.ToolbarImages
        Me.MenuIcons.ItemPadding = 1
        '
        'mnuNotesClear
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuNotesClear, True)
        Me.mnuNotesClear.Index = 3
        Me.mnuNotesClear.Text = "Clear"
        '
        'mnuNotesFont
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuNotesFont, True)
        Me.mnuNotesFont.Index = 0
        Me.mnuNotesFont.Text = "Font ..."
        '
        'mnuNotesHide
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuNotesHide, True)
        Me.mnuNotesHide.Index = 1
        Me.mnuNotesHide.Text = "Hide"
        '
        'mnuTreeAddNewAcct
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuTreeAddNewAcct, True)
        Me.MenuIcons.SetImageIndex(Me.mnuTreeAddNewAcct, 15)
        Me.mnuTreeAddNewAcct.Index = 0
        Me.mnuTreeAddNewAcct.Text = "Add New Account ..."
        '
        'mnuTreeExpand
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuTreeExpand, True)
        Me.mnuTreeExpand.Index = 7
        Me.mnuTreeExpand.Text = "Expand"
        '
        'mnuTreeCollapse
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuTreeCollapse, True)
        Me.mnuTreeCollapse.Index = 9
        Me.mnuTreeCollapse.Text = "Collapse"
        '
        'mnuTreeAddRemoveUser
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuTreeAddRemoveUser, True)
        Me.MenuIcons.SetImageIndex(Me.mnuTreeAddRemoveUser, 4)
        Me.mnuTreeAddRemoveUser.Index = 3
        Me.mnuTreeAddRemoveUser.Text = "Add / Remove Users ..."
        '
        'mnuTreeRemoveAcct
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuTreeRemoveAcct, True)
        Me.mnuTreeRemoveAcct.Index = 14
        Me.mnuTreeRemoveAcct.Text = "Remove Account"
        '
        'mnuTreeOpen
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuTreeOpen, True)
        Me.MenuIcons.SetImageIndex(Me.mnuTreeOpen, 0)
        Me.mnuTreeOpen.Index = 1
        Me.mnuTreeOpen.Text = "Open Account Window"
        '
        'mnuTreeSplit
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuTreeSplit, True)
        Me.mnuTreeSplit.Index = 11
        Me.mnuTreeSplit.Text = "-"
        '
        'mnuTreeAddAcct
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuTreeAddAcct, True)
        Me.mnuTreeAddAcct.Index = 4
        Me.mnuTreeAddAcct.Text = "Add Account ..."
        '
        'MenuItem2
        '
        Me.MenuIcons.SetDrawSpecial(Me.MenuItem2, True)
        Me.MenuItem2.Index = 4
        Me.MenuItem2.Text = "Cancel"
        '
        'MenuItem3
        '
        Me.MenuIcons.SetDrawSpecial(Me.MenuItem3, True)
        Me.MenuItem3.Index = 2
        Me.MenuItem3.Text = "-"
        '
        'MenuItem5
        '
        Me.MenuIcons.SetDrawSpecial(Me.MenuItem5, True)
        Me.MenuItem5.Index = 15
        Me.MenuItem5.Text = "Cancel"
        '
        'mnuTreeHide
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuTreeHide, True)
        Me.mnuTreeHide.Index = 12
        Me.mnuTreeHide.Text = "Hide"
        '
        'mnuTreeExpandAll
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuTreeExpandAll, True)
        Me.mnuTreeExpandAll.Index = 8
        Me.mnuTreeExpandAll.Text = "Expand All"
        '
        'mnuTreeCollapseAll
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuTreeCollapseAll, True)
        Me.mnuTreeCollapseAll.Index = 10
        Me.mnuTreeCollapseAll.Text = "Collapse All"
        '
        'mnuTreeClose
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuTreeClose, True)
        Me.mnuTreeClose.Index = 2
        Me.mnuTreeClose.Text = "Close Account Window"
        '
        'mnuTreeLogout
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuTreeLogout, True)
        Me.mnuTreeLogout.Index = 5
        Me.mnuTreeLogout.Text = "Logout"
        '
        'mnuTreePasswd
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuTreePasswd, True)
        Me.mnuTreePasswd.Index = 6
        Me.mnuTreePasswd.Text = "Change Password"
        '
        'mnuTreeChangeAcctNme
        '
        Me.MenuIcons.SetDrawSpecial(Me.mnuTreeChangeAcctNme, True)
        Me.mnuTreeChangeAcctNme.Index = 13
        Me.mnuTreeChangeAcctNme.Text = "Change Account Name"
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.Splitter1)
        Me.MainPanel.Controls.Add(Me.NoteBox)
        Me.MainPanel.Controls.Add(Me.NotePanel)
        Me.MainPanel.Controls.Add(Me.TreeBox)
        Me.MainPanel.Controls.Add(Me.treePanel)
        Me.MainPanel.Controls.Add(Me.ClosePanel)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.MainPanel.Location = New System.Drawing.Point(0, 28)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(184, 481)
        Me.MainPanel.TabIndex = 3
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(0, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(6, 481)
        Me.Splitter1.TabIndex = 12
        Me.Splitter1.TabStop = False
        '
        'NoteBox
        '
        Me.NoteBox.AcceptsTab = True
        Me.NoteBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoteBox.Location = New System.Drawing.Point(40, 168)
        Me.NoteBox.Name = "NoteBox"
        Me.NoteBox.Size = New System.Drawing.Size(96, 72)
        Me.NoteBox.TabIndex = 11
        Me.NoteBox.Text = ""
        '
        'NotePanel
        '
        Me.NotePanel.BackColor = System.Drawing.SystemColors.Control
        Me.NotePanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NotePanel.Controls.Add(Me.buttCloseNotes)
        Me.NotePanel.Controls.Add(Me.Label1)
        Me.NotePanel.Location = New System.Drawing.Point(8, 136)
        Me.NotePanel.Name = "NotePanel"
        Me.NotePanel.Size = New System.Drawing.Size(168, 16)
        Me.NotePanel.TabIndex = 6
        '
        'buttCloseNotes
        '
        Me.buttCloseNotes.Dock = System.Windows.Forms.DockStyle.Right
        Me.buttCloseNotes.Image = CType(resources.GetObject("buttCloseNotes.Image"), System.Drawing.Image)
        Me.buttCloseNotes.Location = New System.Drawing.Point(150, 0)
        Me.buttCloseNotes.Name = "buttCloseNotes"
        Me.buttCloseNotes.Size = New System.Drawing.Size(16, 14)
        Me.buttCloseNotes.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 14)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Notes"
        '
        'TreeBox
        '
        Me.TreeBox.HotTracking = True
        Me.TreeBox.ImageList = Me.treeImages
        Me.TreeBox.Location = New System.Drawing.Point(56, 56)
        Me.TreeBox.Name = "TreeBox"
        Me.TreeBox.Size = New System.Drawing.Size(80, 56)
        Me.TreeBox.TabIndex = 8
        '
        'treeImages
        '
        Me.treeImages.ImageSize = New System.Drawing.Size(16, 16)
        Me.treeImages.ImageStream = CType(resources.GetObject("treeImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.treeImages.TransparentColor = System.Drawing.Color.Transparent
        '
        'treePanel
        '
        Me.treePanel.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.treePanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.treePanel.Controls.Add(Me.Label2)
        Me.treePanel.Controls.Add(Me.buttCloseExplorer)
        Me.treePanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.treePanel.Location = New System.Drawing.Point(8, 32)
        Me.treePanel.Name = "treePanel"
        Me.treePanel.Size = New System.Drawing.Size(168, 16)
        Me.treePanel.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 14)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Explorer"
        '
        'buttCloseExplorer
        '
        Me.buttCloseExplorer.Dock = System.Windows.Forms.DockStyle.Right
        Me.buttCloseExplorer.Image = CType(resources.GetObject("buttCloseExplorer.Image"), System.Drawing.Image)
        Me.buttCloseExplorer.Location = New System.Drawing.Point(150, 0)
        Me.buttCloseExplorer.Name = "buttCloseExplorer"
        Me.buttCloseExplorer.Size = New System.Drawing.Size(16, 14)
        Me.buttCloseExplorer.TabIndex = 0
        '
        'ClosePanel
        '
        Me.ClosePanel.BackColor = System.Drawing.SystemColors.Control
        Me.ClosePanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ClosePanel.Controls.Add(Me.buttClosePanel)
        Me.ClosePanel.Location = New System.Drawing.Point(8, 8)
        Me.ClosePanel.Name = "ClosePanel"
        Me.ClosePanel.Size = New System.Drawing.Size(168, 16)
        Me.ClosePanel.TabIndex = 13
        '
        'buttClosePanel
        '
        Me.buttClosePanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.buttClosePanel.Image = CType(resources.GetObject("buttClosePanel.Image"), System.Drawing.Image)
        Me.buttClosePanel.Location = New System.Drawing.Point(150, 0)
        Me.buttClosePanel.Name = "buttClosePanel"
        Me.buttClosePanel.Size = New System.Drawing.Size(16, 14)
        Me.buttClosePanel.TabIndex = 5
        '
        'splitterPanel
        '
        Me.splitterPanel.Controls.Add(Me.splitterMain)
        Me.splitterPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.splitterPanel.Location = New System.Drawing.Point(184, 28)
        Me.splitterPanel.Name = "splitterPanel"
        Me.splitterPanel.Size = New System.Drawing.Size(6, 481)
        Me.splitterPanel.TabIndex = 15
        '
        'splitterMain
        '
        Me.splitterMain.Dock = System.Windows.Forms.DockStyle.Right
        Me.splitterMain.Location = New System.Drawing.Point(0, 0)
        Me.splitterMain.Name = "splitterMain"
        Me.splitterMain.Size = New System.Drawing.Size(6, 481)
        Me.splitterMain.TabIndex = 0
        Me.splitterMain.TabStop = False
        '
        'rClickMnuNotes
        '
        Me.rClickMnuNotes.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuNotesFont, Me.mnuNotesHide, Me.MenuItem3, Me.mnuNotesClear, Me.MenuItem2})
        '
        'notesFont
        '
        Me.notesFont.FontMustExist = True
        Me.notesFont.ShowColor = True
        Me.notesFont.ShowHelp = True
        '
        'rClickMnuTree
        '
        Me.rClickMnuTree.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuTreeAddNewAcct, Me.mnuTreeOpen, Me.mnuTreeClose, Me.mnuTreeAddRemoveUser, Me.mnuTreeAddAcct, Me.mnuTreeLogout, Me.mnuTreePasswd, Me.mnuTreeExpand, Me.mnuTreeExpandAll, Me.mnuTreeCollapse, Me.mnuTreeCollapseAll, Me.mnuTreeSplit, Me.mnuTreeHide, Me.mnuTreeChangeAcctNme, Me.mnuTreeRemoveAcct, Me.MenuItem5})
        '
        'helpProvide
        '
        Me.helpProvide.HelpNamespace = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(GetType(MainForm).Assembly.Location), "BnkStatmnt.chm")
        '
        'MainForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(776, 509)
        Me.Controls.Add(Me.splitterPanel)
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.ToolBar1)
        Me.helpProvide.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Menu = Me.MainMenu1
        Me.Name = "MainForm"
        Me.helpProvide.SetShowHelp(Me, True)
        Me.Text = "Bank Statement"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MainPanel.ResumeLayout(False)
        Me.NotePanel.ResumeLayout(False)
        Me.treePanel.ResumeLayout(False)
        Me.ClosePanel.ResumeLayout(False)
        Me.splitterPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

	End Sub

End Class
