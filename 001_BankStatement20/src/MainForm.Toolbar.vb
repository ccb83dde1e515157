Option Strict Off
Option Explicit On 
Imports BankStatement2._0.BSHelperModule
Imports System
Imports System.Drawing
Imports System.Drawing.Color
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports System.ComponentModel
Imports BankStatement2._0.Constants
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code: in MainForm.vb and MainForm.Designer.vb "
#End Region
#Region "toolbar click"
    ' Each button does what its menu item does; toolTrans's drop-down items have their own handlers
    Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        ' Select Case True runs the first Case whose button is the clicked one, compared by
        ' reference. Each button raises its menu item's Click through PerformClick, so the work
        ' stays in the menu handlers. A button with no Case does nothing.
        Select Case True
            Case e.Button Is toolNew : mnuFileNew.PerformClick()
            Case e.Button Is toolOpen : mnuFileOpen.PerformClick()
            Case e.Button Is toolSave : mnuFileSave.PerformClick()
            Case e.Button Is toolPrint : mnuFilePrint.PerformClick()
            Case e.Button Is toolExplorer : mnuViewExplorer.PerformClick()
            Case e.Button Is toolNotes : mnuViewNotes.PerformClick()
            Case e.Button Is toolFind : mnuToolFind.PerformClick()
            Case e.Button Is toolFont : mnuEditFont.PerformClick()
            Case e.Button Is toolEdit : mnuEditEdit.PerformClick()
            Case e.Button Is toolUndo : mnuEditUndo.PerformClick()
            Case e.Button Is toolRedo : mnuEditRedo.PerformClick()
            Case e.Button Is toolDelete : mnuEditDelete.PerformClick()
            ' The toolTrans button face always opens a debit. The other transaction types are
            ' reached only through its drop-down items.
            Case e.Button Is toolTrans : mnuTransDebit.PerformClick()
            Case e.Button Is toolDown : mnuEditMoveDown.PerformClick()
            Case e.Button Is toolUp : mnuEditMoveUp.PerformClick()
            Case e.Button Is toolCalculator : mnuToolCalculator.PerformClick()
            Case e.Button Is toolCalendar : mnuToolCalendar.PerformClick()
            Case e.Button Is toolGraph : mnuToolChart.PerformClick()
            Case e.Button Is toolFilter : mnuToolFilter.PerformClick()
            Case e.Button Is toolUser : mnuToolUser.PerformClick()
            Case e.Button Is toolHelp : mnuHelpContents.PerformClick()
        End Select
    End Sub

    ''' <summary>
    ''' The menu items and toolbar buttons that act on an account window are enabled only while
    ''' one is active.
    ''' </summary>
    Private Sub enableAcctItems()
        ' True only while an account window is active. The Edit handlers below use activeAcctFrm
        ' with no null check, so they rely on these items being disabled while it is Nothing.
        Dim bEnable As Boolean = Not activeAcctFrm Is Nothing
        Dim mnuItem As MenuItem
        ' Every item in the Edit and Trans menus follows the flag, including items added to those
        ' menus later.
        For Each mnuItem In mnuEdit.MenuItems
            mnuItem.Enabled = bEnable
        Next
        For Each mnuItem In mnuTrans.MenuItems
            mnuItem.Enabled = bEnable
        Next
        ' These menu items sit in other menus, so they are named one by one. Items of those menus
        ' that are not listed keep their state.
        For Each mnuItem In New MenuItem() {mnuFileSave, mnuFilePrint, mnuViewPref, mnuToolFind, mnuToolFilter, mnuToolChart, mnuToolDescEdit, mnuToolUser}
            mnuItem.Enabled = bEnable
        Next
        Dim toolButt As ToolBarButton
        ' Buttons that work without an account, such as New, Open, Explorer, Notes, Calculator,
        ' Calendar and Help, are left out and so stay enabled.
        For Each toolButt In New ToolBarButton() {toolSave, toolPrint, toolFind, toolFont, toolEdit, toolUndo, toolRedo, toolDelete, toolTrans, toolDown, toolUp, toolGraph, toolFilter, toolUser}
            toolButt.Enabled = bEnable
        Next
    End Sub

    ' Mono opens a top-level menu with Popup, not Click
    Private Sub mnuEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEdit.Click, mnuEdit.Popup
        ' The items are recomputed each time the menu opens, so they match whichever account
        ' window is active at that moment.
        enableAcctItems()
    End Sub

    Private Sub mnuEditEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEditEdit.Click
        Dim trans As Transaction = activeAcctFrm.SelectedTransaction
        If trans Is Nothing Then Exit Sub
        ' The selected transaction is handed back with its own type and its position in the list,
        ' so addTransaction can work on that entry instead of appending a new one.
        activeAcctFrm.addTransaction(trans.TransactionType, trans, True, False, trans.TransactionListIndex)
    End Sub

    Private Sub mnuEditRedo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEditRedo.Click
        activeAcctFrm.redo()
    End Sub

    Private Sub mnuToolFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuToolFind.Click
        activeAcctFrm.findTrans()
    End Sub

    ' Sets the account's font and colour as PrefForm's font button does
    Private Sub mnuEditFont_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEditFont.Click
        Dim fontDia As New FontDialog
        fontDia.ShowColor = True
        With activeAcctFrm.UserObject
            fontDia.Font = .AccountFont
            fontDia.Color = .AccountColor
            ' The ShowDialog result is ignored. On Cancel the dialog still holds the font and
            ' colour loaded above, so the same values are assigned back.
            fontDia.ShowDialog()
            .AccountFont = fontDia.Font
            .AccountColor = fontDia.Color
        End With
        ' The list is repopulated so the new font and colour show at once.
        activeAcctFrm.populateList()
    End Sub
#End Region

End Class
