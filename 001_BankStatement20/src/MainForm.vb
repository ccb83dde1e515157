' Main form of a Windows Forms application. It declares the menus, toolbar, tree view, panels,
' splitters and notes box the form works with, plus private state for child forms, a selected tree
' node and logged-in users. The shared Main routine starts the message loop on a new instance. The
' constructor builds the two lists before InitializeComponent, then calls enableAcctItems. Dispose
' releases the designer's component container before the base form cleans up its own window and
' child controls.
Imports System.ComponentModel

Imports MenuIconProvider
Imports adodb
Imports ADT

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each control is declared WithEvents so that Handles clauses elsewhere in the partial class
    ''' can attach to its events, and assigning a new instance moves those handlers to it. Friend
    ''' scope exposes the controls to other code in the same assembly. Every field stays Nothing
    ''' until something assigns it.
    ''' </summary>
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileNew As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFilePrint As System.Windows.Forms.MenuItem
    Friend WithEvents mnuViewPref As System.Windows.Forms.MenuItem
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuToolChart As System.Windows.Forms.MenuItem
    Friend WithEvents toolHelp As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents helpProvide As System.Windows.Forms.HelpProvider
    Friend WithEvents mnuHelpLicense As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelpAbout As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelpReg As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelpContents As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuViewStartup As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTreeChangeAcctNme As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileBackup As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents toolFilter As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuTreePasswd As System.Windows.Forms.MenuItem
    Friend WithEvents mnuToolFilter As System.Windows.Forms.MenuItem
    Friend WithEvents mnuToolUser As System.Windows.Forms.MenuItem
    Friend WithEvents mnuToolCalculator As System.Windows.Forms.MenuItem
    Friend WithEvents mnuToolCalendar As System.Windows.Forms.MenuItem
    Friend WithEvents mnuToolDescEdit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuToolFind As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents toolTransTransfer As System.Windows.Forms.MenuItem
    Friend WithEvents toolTransWithdrawal As System.Windows.Forms.MenuItem
    Friend WithEvents toolTransATM As System.Windows.Forms.MenuItem
    Friend WithEvents toolTransDeposit As System.Windows.Forms.MenuItem
    Friend WithEvents toolTransCheck As System.Windows.Forms.MenuItem
    Friend WithEvents toolTransDebit As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' This context menu and its toolTrans items are separate from the mnuTrans items on the main
    ''' menu.
    ''' </summary>
    Friend WithEvents transMnu As System.Windows.Forms.ContextMenu
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MenuIcons As MenuIconProvider.MenuIconProvider
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem27 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileExit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTreeLogout As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileSave As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileOpen As System.Windows.Forms.MenuItem
    Friend WithEvents toolGraph As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuTreeClose As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTreeCollapseAll As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTreeExpandAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTreeHide As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTreeAddAcct As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTreeSplit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTreeOpen As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTreeRemoveAcct As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTreeAddRemoveUser As System.Windows.Forms.MenuItem
    Friend WithEvents splitterMain As System.Windows.Forms.Splitter
    Friend WithEvents mnuEditUndo As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditRedo As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditFont As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditMoveDown As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditMoveUp As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditDelete As System.Windows.Forms.MenuItem
    Friend WithEvents toolFont As System.Windows.Forms.ToolBarButton
    Friend WithEvents toolExplorer As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuViewExplorer As System.Windows.Forms.MenuItem
    Friend WithEvents mnuViewNotes As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTransDebit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTransCheck As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTransDeposit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTransTransfer As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' This is a right-click menu, and it is distinct from rClickMnuTree below, so each one needs
    ''' its own handlers.
    ''' </summary>
    Friend WithEvents rClickMnuNotes As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuTransATM As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTreeAddNewAcct As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTransWithdraw As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditEdit As System.Windows.Forms.MenuItem
    Friend WithEvents toolOpen As System.Windows.Forms.ToolBarButton
    Friend WithEvents toolSave As System.Windows.Forms.ToolBarButton
    Friend WithEvents toolPrint As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents toolFind As System.Windows.Forms.ToolBarButton
    Friend WithEvents toolEdit As System.Windows.Forms.ToolBarButton
    Friend WithEvents toolUndo As System.Windows.Forms.ToolBarButton
    Friend WithEvents toolRedo As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuNotesClear As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTreeCollapse As System.Windows.Forms.MenuItem
    Friend WithEvents toolDelete As System.Windows.Forms.ToolBarButton
    Friend WithEvents toolTrans As System.Windows.Forms.ToolBarButton
    Friend WithEvents toolDown As System.Windows.Forms.ToolBarButton
    Friend WithEvents toolUp As System.Windows.Forms.ToolBarButton
    Friend WithEvents toolUser As System.Windows.Forms.ToolBarButton
    Friend WithEvents toolCalculator As System.Windows.Forms.ToolBarButton
    Friend WithEvents toolNew As System.Windows.Forms.ToolBarButton
    Friend WithEvents toolCalendar As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuEdit As System.Windows.Forms.MenuItem
    Friend WithEvents Separate3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents toolNotes As System.Windows.Forms.ToolBarButton
    Friend WithEvents Separate2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuTreeExpand As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNotesFont As System.Windows.Forms.MenuItem
    Friend WithEvents Separate1 As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' ToolbarImages and treeImages are separate image lists, so an image index in one does not
    ''' point to the same picture in the other.
    ''' </summary>
    Friend WithEvents ToolbarImages As System.Windows.Forms.ImageList
    Friend WithEvents splitterPanel As System.Windows.Forms.Panel
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents mnuTrans As System.Windows.Forms.MenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents buttCloseExplorer As System.Windows.Forms.Button
    Friend WithEvents treePanel As System.Windows.Forms.Panel
    Friend WithEvents ClosePanel As System.Windows.Forms.Panel
    Friend WithEvents TreeBox As System.Windows.Forms.TreeView
    Friend WithEvents mnuNotesHide As System.Windows.Forms.MenuItem
    Friend WithEvents rClickMnuTree As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents buttClosePanel As System.Windows.Forms.Button
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents buttCloseNotes As System.Windows.Forms.Button
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents NotePanel As System.Windows.Forms.Panel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents NoteBox As System.Windows.Forms.RichTextBox
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents treeImages As System.Windows.Forms.ImageList
    ''' <summary>
    ''' The font picker is stored as a field, so one dialog instance is kept for the life of the
    ''' form rather than built per use.
    ''' </summary>
    Friend WithEvents notesFont As System.Windows.Forms.FontDialog

    ''' <summary>
    ''' The calendar form reference stays Nothing until something assigns it. The constructor does
    ''' not create it.
    ''' </summary>
    Private calForm As CalendarForm
    ''' <summary>
    ''' The account form reference starts as Nothing. Code that reads it must allow for the case
    ''' where no account form has been assigned.
    ''' </summary>
    Private activeAcctFrm As AccountForm
    ''' <summary>
    ''' The constructor creates this list empty, before InitializeComponent runs.
    ''' </summary>
    Private acctFrmList As LinkedList
    ''' <summary>
    ''' The constructor sets this explicitly to False, which is already the Boolean default.
    ''' </summary>
    Private m_bMoving As Boolean
    ''' <summary>
    ''' The selected tree node is Nothing until it is assigned, so any use of it needs a null check.
    ''' </summary>
    Private m_selectedNode As System.Windows.Forms.TreeNode
    ''' <summary>
    ''' Like acctFrmList, this list is created empty in the constructor, so it is never Nothing once
    ''' construction finishes.
    ''' </summary>
    Private m_loggedInUsers As LinkedList
    ''' <summary>
    ''' The designer's container for non-visual components. It may stay Nothing, which is why
    ''' Dispose tests it first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#Region "Constructor and Deconstructor"
    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment for COM-based features such as the
    ''' clipboard, drag and drop, and common dialogs like notesFont.
    ''' </summary>
    <STAThread()> _
    Shared Sub Main()
        ' Run shows the form and pumps messages until the form closes, and only then does Main
        ' return and the process end.
        Application.Run(New MainForm)
    End Sub

    ''' <summary>
    ''' The order of steps matters here: the lists exist before the designer code runs, and
    ''' enableAcctItems runs only after InitializeComponent, so the controls it works with have been
    ''' created.
    ''' </summary>
    Public Sub New()
        ' The base Form constructor has to run before any member of this form is set.
        MyBase.New()
        ' This list starts empty. If it were not created here, it would stay Nothing and any later
        ' use would fail.
        acctFrmList = New LinkedList
        m_bMoving = False
        m_loggedInUsers = New LinkedList

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' No account window is open yet
        enableAcctItems()
    End Sub

    ''' <summary>
    ''' Overrides the Form cleanup. The disposing argument is True when Dispose is called from code
    ''' and False when cleanup comes from the finalizer.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed objects are released only on the True path, because during finalization they may
        ' already have been collected.
        If disposing Then
            ' The test guards the case where the designer never created a container.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' This call must always run, on both paths, so that the base form releases its window
        ' handle and child controls. Skipping it would leak them.
        MyBase.Dispose(disposing)
    End Sub
#End Region


End Class
