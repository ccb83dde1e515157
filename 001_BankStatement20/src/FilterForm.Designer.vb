Partial Class FilterForm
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

    Friend WithEvents filterPanel As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents textDesc As System.Windows.Forms.TextBox
    Friend WithEvents buttFilter As System.Windows.Forms.Button
    Friend WithEvents lstTrans As System.Windows.Forms.ListView
    Friend WithEvents colDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents colType As System.Windows.Forms.ColumnHeader
    Friend WithEvents colCheck As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDesc As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAmount As System.Windows.Forms.ColumnHeader
    Friend WithEvents colStatus As System.Windows.Forms.ColumnHeader
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FilterForm))
        Me.filterPanel = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboType = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboStatus = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.textDesc = New System.Windows.Forms.TextBox
        Me.buttFilter = New System.Windows.Forms.Button
        Me.lstTrans = New System.Windows.Forms.ListView
        Me.colDate = New System.Windows.Forms.ColumnHeader
        Me.colType = New System.Windows.Forms.ColumnHeader
        Me.colCheck = New System.Windows.Forms.ColumnHeader
        Me.colDesc = New System.Windows.Forms.ColumnHeader
        Me.colAmount = New System.Windows.Forms.ColumnHeader
        Me.colStatus = New System.Windows.Forms.ColumnHeader
        Me.filterPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'filterPanel
        '
        Me.filterPanel.Controls.Add(Me.Label1)
        Me.filterPanel.Controls.Add(Me.cboType)
        Me.filterPanel.Controls.Add(Me.Label2)
        Me.filterPanel.Controls.Add(Me.cboStatus)
        Me.filterPanel.Controls.Add(Me.Label3)
        Me.filterPanel.Controls.Add(Me.textDesc)
        Me.filterPanel.Controls.Add(Me.buttFilter)
        Me.filterPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.filterPanel.Location = New System.Drawing.Point(0, 0)
        Me.filterPanel.Name = "filterPanel"
        Me.filterPanel.Size = New System.Drawing.Size(520, 56)
        Me.filterPanel.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Type"
        '
        'cboType
        '
        Me.cboType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboType.Items.AddRange(New Object() {"All", "Debit", "Check", "Deposit", "ATM", "Withdrawal", "Transfer"})
        Me.cboType.Location = New System.Drawing.Point(8, 24)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(96, 21)
        Me.cboType.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(112, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Status"
        '
        'cboStatus
        '
        Me.cboStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStatus.Items.AddRange(New Object() {"All", "Pending", "Cleared", "None"})
        Me.cboStatus.Location = New System.Drawing.Point(112, 24)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(88, 21)
        Me.cboStatus.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(208, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 16)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Description Contains"
        '
        'textDesc
        '
        Me.textDesc.Location = New System.Drawing.Point(208, 24)
        Me.textDesc.Name = "textDesc"
        Me.textDesc.Size = New System.Drawing.Size(200, 20)
        Me.textDesc.TabIndex = 2
        Me.textDesc.Text = ""
        '
        'buttFilter
        '
        Me.buttFilter.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttFilter.Location = New System.Drawing.Point(416, 22)
        Me.buttFilter.Name = "buttFilter"
        Me.buttFilter.Size = New System.Drawing.Size(64, 24)
        Me.buttFilter.TabIndex = 3
        Me.buttFilter.Text = "&Filter"
        '
        'lstTrans
        '
        Me.lstTrans.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colDate, Me.colType, Me.colCheck, Me.colDesc, Me.colAmount, Me.colStatus})
        Me.lstTrans.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstTrans.FullRowSelect = True
        Me.lstTrans.GridLines = True
        Me.lstTrans.Location = New System.Drawing.Point(0, 56)
        Me.lstTrans.MultiSelect = False
        Me.lstTrans.Name = "lstTrans"
        Me.lstTrans.Size = New System.Drawing.Size(520, 234)
        Me.lstTrans.TabIndex = 4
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
        'colStatus
        '
        Me.colStatus.Text = "Status"
        Me.colStatus.Width = 64
        '
        'FilterForm
        '
        Me.AcceptButton = Me.buttFilter
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(520, 290)
        Me.Controls.Add(Me.lstTrans)
        Me.Controls.Add(Me.filterPanel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FilterForm"
        Me.Text = "Filter"
        Me.filterPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
