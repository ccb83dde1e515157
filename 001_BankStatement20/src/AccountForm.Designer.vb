Partial Class AccountForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lstTrans As System.Windows.Forms.ListView
    Friend WithEvents colDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents colType As System.Windows.Forms.ColumnHeader
    Friend WithEvents colCheck As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDesc As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAmount As System.Windows.Forms.ColumnHeader
    Friend WithEvents colBalance As System.Windows.Forms.ColumnHeader
    Friend WithEvents colStatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents rClickMnuTrans As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuTransInsert As System.Windows.Forms.MenuItem
    Friend WithEvents printDoc As System.Drawing.Printing.PrintDocument
    Friend WithEvents printPreview As System.Windows.Forms.PrintPreviewDialog
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(AccountForm))
        Me.lstTrans = New System.Windows.Forms.ListView
        Me.colDate = New System.Windows.Forms.ColumnHeader
        Me.colType = New System.Windows.Forms.ColumnHeader
        Me.colCheck = New System.Windows.Forms.ColumnHeader
        Me.colDesc = New System.Windows.Forms.ColumnHeader
        Me.colAmount = New System.Windows.Forms.ColumnHeader
        Me.colBalance = New System.Windows.Forms.ColumnHeader
        Me.colStatus = New System.Windows.Forms.ColumnHeader
        Me.rClickMnuTrans = New System.Windows.Forms.ContextMenu
        Me.mnuTransInsert = New System.Windows.Forms.MenuItem
        Me.printDoc = New System.Drawing.Printing.PrintDocument
        Me.printPreview = New System.Windows.Forms.PrintPreviewDialog
        Me.SuspendLayout()
        '
        'lstTrans
        '
        Me.lstTrans.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colDate, Me.colType, Me.colCheck, Me.colDesc, Me.colAmount, Me.colBalance, Me.colStatus})
        Me.lstTrans.ContextMenu = Me.rClickMnuTrans
        Me.lstTrans.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstTrans.FullRowSelect = True
        Me.lstTrans.GridLines = True
        Me.lstTrans.HideSelection = False
        Me.lstTrans.Location = New System.Drawing.Point(0, 0)
        Me.lstTrans.MultiSelect = False
        Me.lstTrans.Name = "lstTrans"
        Me.lstTrans.Size = New System.Drawing.Size(592, 302)
        Me.lstTrans.TabIndex = 0
        Me.lstTrans.View = System.Windows.Forms.View.Details
        '
        'colDate
        '
        Me.colDate.Text = "Date"
        Me.colDate.Width = 72
        '
        'colType
        '
        Me.colType.Text = "Type"
        Me.colType.Width = 70
        '
        'colCheck
        '
        Me.colCheck.Text = "Check #"
        Me.colCheck.Width = 56
        '
        'colDesc
        '
        Me.colDesc.Text = "Description"
        Me.colDesc.Width = 160
        '
        'colAmount
        '
        Me.colAmount.Text = "Amount"
        Me.colAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.colAmount.Width = 80
        '
        'colBalance
        '
        Me.colBalance.Text = "Balance"
        Me.colBalance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.colBalance.Width = 84
        '
        'colStatus
        '
        Me.colStatus.Text = "Status"
        Me.colStatus.Width = 64
        '
        'rClickMnuTrans
        '
        Me.rClickMnuTrans.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuTransInsert})
        '
        'mnuTransInsert
        '
        Me.mnuTransInsert.Index = 0
        Me.mnuTransInsert.Text = "&Insert Transaction ..."
        '
        'printDoc
        '
        Me.printDoc.DocumentName = "Bank Statement"
        '
        'printPreview
        '
        Me.printPreview.ClientSize = New System.Drawing.Size(640, 480)
        Me.printPreview.Document = Me.printDoc
        Me.printPreview.Name = "printPreview"
        Me.printPreview.Text = "Print Preview"
        '
        'AccountForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(592, 302)
        Me.Controls.Add(Me.lstTrans)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "AccountForm"
        Me.Text = "Account"
        Me.ResumeLayout(False)

    End Sub

End Class
