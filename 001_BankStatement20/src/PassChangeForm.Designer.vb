Partial Class PassChangeForm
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

    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents textRePasswd As System.Windows.Forms.TextBox
    Friend WithEvents buttCancel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents buttAccept As System.Windows.Forms.Button
    Friend WithEvents textPasswd As System.Windows.Forms.TextBox
    Friend WithEvents textCurPasswd As System.Windows.Forms.TextBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PassChangeForm))
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.textRePasswd = New System.Windows.Forms.TextBox
        Me.textPasswd = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.textCurPasswd = New System.Windows.Forms.TextBox
        Me.buttAccept = New System.Windows.Forms.Button
        Me.buttCancel = New System.Windows.Forms.Button
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.textRePasswd)
        Me.GroupBox3.Controls.Add(Me.textPasswd)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(29, 64)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(148, 88)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "New Password"
        '
        'textRePasswd
        '
        Me.textRePasswd.Location = New System.Drawing.Point(22, 56)
        Me.textRePasswd.Name = "textRePasswd"
        Me.textRePasswd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.textRePasswd.Size = New System.Drawing.Size(104, 21)
        Me.textRePasswd.TabIndex = 2
        Me.textRePasswd.Text = ""
        '
        'textPasswd
        '
        Me.textPasswd.Location = New System.Drawing.Point(22, 16)
        Me.textPasswd.Name = "textPasswd"
        Me.textPasswd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.textPasswd.Size = New System.Drawing.Size(104, 21)
        Me.textPasswd.TabIndex = 1
        Me.textPasswd.Text = ""
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(22, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 24)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Retype"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(51, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Current Password"
        '
        'textCurPasswd
        '
        Me.textCurPasswd.Location = New System.Drawing.Point(51, 32)
        Me.textCurPasswd.Name = "textCurPasswd"
        Me.textCurPasswd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.textCurPasswd.Size = New System.Drawing.Size(104, 20)
        Me.textCurPasswd.TabIndex = 0
        Me.textCurPasswd.Text = ""
        '
        'buttAccept
        '
        Me.buttAccept.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttAccept.Location = New System.Drawing.Point(41, 168)
        Me.buttAccept.Name = "buttAccept"
        Me.buttAccept.Size = New System.Drawing.Size(61, 24)
        Me.buttAccept.TabIndex = 8
        Me.buttAccept.Text = "&Accept"
        '
        'buttCancel
        '
        Me.buttCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttCancel.Location = New System.Drawing.Point(105, 168)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(61, 24)
        Me.buttCancel.TabIndex = 9
        Me.buttCancel.Text = "&Cancel"
        '
        'PassChangeForm
        '
        Me.AcceptButton = Me.buttAccept
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.buttCancel
        Me.ClientSize = New System.Drawing.Size(206, 203)
        Me.Controls.Add(Me.buttCancel)
        Me.Controls.Add(Me.buttAccept)
        Me.Controls.Add(Me.textCurPasswd)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PassChangeForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Change Password"
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
