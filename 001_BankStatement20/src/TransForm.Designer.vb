Partial Class TransForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboDesc As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents textAmt As System.Windows.Forms.TextBox
    Friend WithEvents textNotes As System.Windows.Forms.RichTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents buttAdd As System.Windows.Forms.Button
    Friend WithEvents lstTrans As System.Windows.Forms.ListView
    Friend WithEvents buttRemove As System.Windows.Forms.Button
    Friend WithEvents buttAccept As System.Windows.Forms.Button
    Friend WithEvents buttCancel As System.Windows.Forms.Button
    Friend WithEvents buttDesc As System.Windows.Forms.Button
    Friend WithEvents Amount As System.Windows.Forms.ColumnHeader
    Friend WithEvents Description As System.Windows.Forms.ColumnHeader
    Friend WithEvents grpAdded As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents textCheck As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cboStatus As System.Windows.Forms.ComboBox
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(TransForm))
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboDate = New System.Windows.Forms.DateTimePicker
        Me.cboType = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cboStatus = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.textCheck = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.buttAdd = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.textNotes = New System.Windows.Forms.RichTextBox
        Me.textAmt = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.buttDesc = New System.Windows.Forms.Button
        Me.cboDesc = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.grpAdded = New System.Windows.Forms.GroupBox
        Me.buttRemove = New System.Windows.Forms.Button
        Me.lstTrans = New System.Windows.Forms.ListView
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.Amount = New System.Windows.Forms.ColumnHeader
        Me.Description = New System.Windows.Forms.ColumnHeader
        Me.buttAccept = New System.Windows.Forms.Button
        Me.buttCancel = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.grpAdded.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(135, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Add or Edit Transactions."
        '
        'cboDate
        '
        Me.cboDate.Location = New System.Drawing.Point(16, 40)
        Me.cboDate.Name = "cboDate"
        Me.cboDate.Size = New System.Drawing.Size(184, 20)
        Me.cboDate.TabIndex = 0
        '
        'cboType
        '
        Me.cboType.Items.AddRange(New Object() {"Debit", "Check", "Deposit", "ATM", "Withdrawal", "Transfer"})
        Me.cboType.Location = New System.Drawing.Point(208, 40)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(96, 21)
        Me.cboType.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(208, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Type"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Date"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GroupBox1.Controls.Add(Me.cboStatus)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.textCheck)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.buttAdd)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.textNotes)
        Me.GroupBox1.Controls.Add(Me.textAmt)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.buttDesc)
        Me.GroupBox1.Controls.Add(Me.cboDesc)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cboType)
        Me.GroupBox1.Controls.Add(Me.cboDate)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(400, 272)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Transaction"
        '
        'cboStatus
        '
        Me.cboStatus.Items.AddRange(New Object() {"Pending", "Cleared", "None"})
        Me.cboStatus.Location = New System.Drawing.Point(160, 120)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(80, 21)
        Me.cboStatus.TabIndex = 6
        Me.cboStatus.Text = "None"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(160, 104)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 16)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Status"
        '
        'textCheck
        '
        Me.textCheck.Location = New System.Drawing.Point(320, 40)
        Me.textCheck.Name = "textCheck"
        Me.textCheck.Size = New System.Drawing.Size(64, 20)
        Me.textCheck.TabIndex = 2
        Me.textCheck.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(320, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 16)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Check #"
        '
        'buttAdd
        '
        Me.buttAdd.BackColor = System.Drawing.SystemColors.Control
        Me.buttAdd.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttAdd.Location = New System.Drawing.Point(146, 240)
        Me.buttAdd.Name = "buttAdd"
        Me.buttAdd.Size = New System.Drawing.Size(108, 24)
        Me.buttAdd.TabIndex = 8
        Me.buttAdd.Text = "A&dd Transaction"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 120)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(8, 16)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "$"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(44, 152)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 16)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Notes"
        '
        'textNotes
        '
        Me.textNotes.Location = New System.Drawing.Point(44, 176)
        Me.textNotes.Name = "textNotes"
        Me.textNotes.Size = New System.Drawing.Size(312, 56)
        Me.textNotes.TabIndex = 7
        Me.textNotes.Text = ""
        '
        'textAmt
        '
        Me.textAmt.Location = New System.Drawing.Point(16, 120)
        Me.textAmt.Name = "textAmt"
        Me.textAmt.Size = New System.Drawing.Size(104, 20)
        Me.textAmt.TabIndex = 5
        Me.textAmt.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 16)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Amount"
        '
        'buttDesc
        '
        Me.buttDesc.BackColor = System.Drawing.SystemColors.Control
        Me.buttDesc.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttDesc.Location = New System.Drawing.Point(268, 78)
        Me.buttDesc.Name = "buttDesc"
        Me.buttDesc.Size = New System.Drawing.Size(112, 24)
        Me.buttDesc.TabIndex = 4
        Me.buttDesc.Text = "De&scription Editor"
        '
        'cboDesc
        '
        Me.cboDesc.Location = New System.Drawing.Point(16, 80)
        Me.cboDesc.Name = "cboDesc"
        Me.cboDesc.Size = New System.Drawing.Size(240, 21)
        Me.cboDesc.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 16)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Description"
        '
        'grpAdded
        '
        Me.grpAdded.Controls.Add(Me.buttRemove)
        Me.grpAdded.Controls.Add(Me.lstTrans)
        Me.grpAdded.Location = New System.Drawing.Point(15, 312)
        Me.grpAdded.Name = "grpAdded"
        Me.grpAdded.Size = New System.Drawing.Size(329, 160)
        Me.grpAdded.TabIndex = 6
        Me.grpAdded.TabStop = False
        Me.grpAdded.Text = "Added Transactions"
        '
        'buttRemove
        '
        Me.buttRemove.Enabled = False
        Me.buttRemove.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttRemove.Location = New System.Drawing.Point(100, 128)
        Me.buttRemove.Name = "buttRemove"
        Me.buttRemove.Size = New System.Drawing.Size(128, 24)
        Me.buttRemove.TabIndex = 9
        Me.buttRemove.Text = "&Remove Transaction"
        '
        'lstTrans
        '
        Me.lstTrans.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.Amount, Me.Description})
        Me.lstTrans.FullRowSelect = True
        Me.lstTrans.GridLines = True
        Me.lstTrans.Location = New System.Drawing.Point(14, 16)
        Me.lstTrans.MultiSelect = False
        Me.lstTrans.Name = "lstTrans"
        Me.lstTrans.Size = New System.Drawing.Size(306, 104)
        Me.lstTrans.TabIndex = 11
        Me.lstTrans.TabStop = False
        Me.lstTrans.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "#"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 35
        '
        'Amount
        '
        Me.Amount.Text = "Amount"
        Me.Amount.Width = 82
        '
        'Description
        '
        Me.Description.Text = "Description"
        Me.Description.Width = 185
        '
        'buttAccept
        '
        Me.buttAccept.Enabled = False
        Me.buttAccept.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttAccept.Location = New System.Drawing.Point(352, 424)
        Me.buttAccept.Name = "buttAccept"
        Me.buttAccept.Size = New System.Drawing.Size(72, 24)
        Me.buttAccept.TabIndex = 10
        Me.buttAccept.Text = "&Accept All"
        '
        'buttCancel
        '
        Me.buttCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttCancel.Location = New System.Drawing.Point(352, 456)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(72, 24)
        Me.buttCancel.TabIndex = 11
        Me.buttCancel.Text = "&Cancel All"
        '
        'TransForm
        '
        Me.AcceptButton = Me.buttAccept
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.buttCancel
        Me.ClientSize = New System.Drawing.Size(430, 483)
        Me.Controls.Add(Me.buttCancel)
        Me.Controls.Add(Me.buttAccept)
        Me.Controls.Add(Me.grpAdded)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TransForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Transaction"
        Me.GroupBox1.ResumeLayout(False)
        Me.grpAdded.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
