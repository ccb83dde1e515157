Partial Class DescForm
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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents lstDesc As System.Windows.Forms.ListBox
    Friend WithEvents textDesc As System.Windows.Forms.TextBox
    Friend WithEvents buttAdd As System.Windows.Forms.Button
    Friend WithEvents buttRemove As System.Windows.Forms.Button
    Friend WithEvents buttAccept As System.Windows.Forms.Button
    Friend WithEvents buttCancel As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(DescForm))
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboType = New System.Windows.Forms.ComboBox
        Me.lstDesc = New System.Windows.Forms.ListBox
        Me.textDesc = New System.Windows.Forms.TextBox
        Me.buttAdd = New System.Windows.Forms.Button
        Me.buttRemove = New System.Windows.Forms.Button
        Me.buttAccept = New System.Windows.Forms.Button
        Me.buttCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Transaction Type"
        '
        'cboType
        '
        Me.cboType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboType.Items.AddRange(New Object() {"Debit", "Check", "Deposit", "ATM", "Withdrawal", "Transfer"})
        Me.cboType.Location = New System.Drawing.Point(104, 8)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(136, 21)
        Me.cboType.TabIndex = 0
        '
        'lstDesc
        '
        Me.lstDesc.Location = New System.Drawing.Point(8, 40)
        Me.lstDesc.Name = "lstDesc"
        Me.lstDesc.Size = New System.Drawing.Size(232, 134)
        Me.lstDesc.TabIndex = 1
        '
        'textDesc
        '
        Me.textDesc.Location = New System.Drawing.Point(8, 184)
        Me.textDesc.Name = "textDesc"
        Me.textDesc.Size = New System.Drawing.Size(160, 20)
        Me.textDesc.TabIndex = 2
        Me.textDesc.Text = ""
        '
        'buttAdd
        '
        Me.buttAdd.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttAdd.Location = New System.Drawing.Point(176, 182)
        Me.buttAdd.Name = "buttAdd"
        Me.buttAdd.Size = New System.Drawing.Size(64, 24)
        Me.buttAdd.TabIndex = 3
        Me.buttAdd.Text = "A&dd"
        '
        'buttRemove
        '
        Me.buttRemove.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttRemove.Location = New System.Drawing.Point(8, 216)
        Me.buttRemove.Name = "buttRemove"
        Me.buttRemove.Size = New System.Drawing.Size(64, 24)
        Me.buttRemove.TabIndex = 4
        Me.buttRemove.Text = "&Remove"
        '
        'buttAccept
        '
        Me.buttAccept.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttAccept.Location = New System.Drawing.Point(108, 216)
        Me.buttAccept.Name = "buttAccept"
        Me.buttAccept.Size = New System.Drawing.Size(64, 24)
        Me.buttAccept.TabIndex = 5
        Me.buttAccept.Text = "&Accept"
        '
        'buttCancel
        '
        Me.buttCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttCancel.Location = New System.Drawing.Point(176, 216)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(64, 24)
        Me.buttCancel.TabIndex = 7
        Me.buttCancel.Text = "&Cancel"
        '
        'DescForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.buttCancel
        Me.ClientSize = New System.Drawing.Size(248, 250)
        Me.Controls.Add(Me.buttCancel)
        Me.Controls.Add(Me.buttAccept)
        Me.Controls.Add(Me.buttRemove)
        Me.Controls.Add(Me.buttAdd)
        Me.Controls.Add(Me.textDesc)
        Me.Controls.Add(Me.lstDesc)
        Me.Controls.Add(Me.cboType)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DescForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Description Editor"
        Me.ResumeLayout(False)

    End Sub

End Class
