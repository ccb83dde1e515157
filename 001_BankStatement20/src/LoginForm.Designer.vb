Partial Class LoginForm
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
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents textUser As System.Windows.Forms.TextBox
    Friend WithEvents textPasswd As System.Windows.Forms.TextBox
    Friend WithEvents cboAcct As System.Windows.Forms.ComboBox
    Friend WithEvents buttOK As System.Windows.Forms.Button
    Friend WithEvents buttCancel As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(LoginForm))
        Me.Label1 = New System.Windows.Forms.Label
        Me.textUser = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.textPasswd = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboAcct = New System.Windows.Forms.ComboBox
        Me.buttOK = New System.Windows.Forms.Button
        Me.buttCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Username"
        '
        'textUser
        '
        Me.textUser.Location = New System.Drawing.Point(96, 14)
        Me.textUser.Name = "textUser"
        Me.textUser.Size = New System.Drawing.Size(152, 21)
        Me.textUser.TabIndex = 0
        Me.textUser.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Password"
        '
        'textPasswd
        '
        Me.textPasswd.Location = New System.Drawing.Point(96, 46)
        Me.textPasswd.Name = "textPasswd"
        Me.textPasswd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.textPasswd.Size = New System.Drawing.Size(152, 21)
        Me.textPasswd.TabIndex = 1
        Me.textPasswd.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Account"
        '
        'cboAcct
        '
        Me.cboAcct.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAcct.Location = New System.Drawing.Point(96, 78)
        Me.cboAcct.Name = "cboAcct"
        Me.cboAcct.Size = New System.Drawing.Size(152, 21)
        Me.cboAcct.TabIndex = 2
        '
        'buttOK
        '
        Me.buttOK.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttOK.Location = New System.Drawing.Point(64, 120)
        Me.buttOK.Name = "buttOK"
        Me.buttOK.Size = New System.Drawing.Size(72, 24)
        Me.buttOK.TabIndex = 3
        Me.buttOK.Text = "&Login"
        '
        'buttCancel
        '
        Me.buttCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttCancel.Location = New System.Drawing.Point(144, 120)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(72, 24)
        Me.buttCancel.TabIndex = 4
        Me.buttCancel.Text = "&Cancel"
        '
        'LoginForm
        '
        Me.AcceptButton = Me.buttOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.buttCancel
        Me.ClientSize = New System.Drawing.Size(272, 160)
        Me.Controls.Add(Me.buttCancel)
        Me.Controls.Add(Me.buttOK)
        Me.Controls.Add(Me.cboAcct)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.textPasswd)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.textUser)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LoginForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login"
        Me.ResumeLayout(False)

    End Sub

End Class
