Partial Class UserForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents optNew As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents optExist As System.Windows.Forms.RadioButton
    Friend WithEvents cboUser As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents textUser As System.Windows.Forms.TextBox
    Friend WithEvents textPasswd As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents buttAdd As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents buttOK As System.Windows.Forms.Button
    Friend WithEvents buttCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lboUser As System.Windows.Forms.ListBox
    Friend WithEvents buttRemove As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents textAcct As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(UserForm))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.buttAdd = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.textPasswd = New System.Windows.Forms.TextBox
        Me.textUser = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.optExist = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cboUser = New System.Windows.Forms.ComboBox
        Me.optNew = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.buttOK = New System.Windows.Forms.Button
        Me.buttCancel = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.buttRemove = New System.Windows.Forms.Button
        Me.lboUser = New System.Windows.Forms.ListBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.textAcct = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.buttAdd)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.optExist)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.optNew)
        Me.GroupBox1.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(279, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(168, 288)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Add User"
        '
        'buttAdd
        '
        Me.buttAdd.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttAdd.Location = New System.Drawing.Point(50, 256)
        Me.buttAdd.Name = "buttAdd"
        Me.buttAdd.Size = New System.Drawing.Size(68, 24)
        Me.buttAdd.TabIndex = 5
        Me.buttAdd.Text = "&Add User"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.textPasswd)
        Me.GroupBox3.Controls.Add(Me.textUser)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(16, 136)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(136, 112)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Create User"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Password"
        '
        'textPasswd
        '
        Me.textPasswd.Enabled = False
        Me.textPasswd.Location = New System.Drawing.Point(12, 80)
        Me.textPasswd.Name = "textPasswd"
        Me.textPasswd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.textPasswd.Size = New System.Drawing.Size(112, 21)
        Me.textPasswd.TabIndex = 2
        Me.textPasswd.Text = ""
        '
        'textUser
        '
        Me.textUser.Enabled = False
        Me.textUser.Location = New System.Drawing.Point(12, 32)
        Me.textUser.Name = "textUser"
        Me.textUser.Size = New System.Drawing.Size(112, 21)
        Me.textUser.TabIndex = 1
        Me.textUser.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Username"
        '
        'optExist
        '
        Me.optExist.Checked = True
        Me.optExist.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optExist.Location = New System.Drawing.Point(12, 24)
        Me.optExist.Name = "optExist"
        Me.optExist.Size = New System.Drawing.Size(96, 16)
        Me.optExist.TabIndex = 3
        Me.optExist.TabStop = True
        Me.optExist.Text = "Existing User"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cboUser)
        Me.GroupBox2.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(12, 48)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(144, 48)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Select User"
        '
        'cboUser
        '
        Me.cboUser.Location = New System.Drawing.Point(12, 18)
        Me.cboUser.Name = "cboUser"
        Me.cboUser.Size = New System.Drawing.Size(120, 23)
        Me.cboUser.TabIndex = 5
        '
        'optNew
        '
        Me.optNew.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNew.Location = New System.Drawing.Point(16, 112)
        Me.optNew.Name = "optNew"
        Me.optNew.Size = New System.Drawing.Size(80, 16)
        Me.optNew.TabIndex = 1
        Me.optNew.Text = "New User"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(40, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Account Name"
        '
        'buttOK
        '
        Me.buttOK.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttOK.Location = New System.Drawing.Point(163, 336)
        Me.buttOK.Name = "buttOK"
        Me.buttOK.Size = New System.Drawing.Size(64, 24)
        Me.buttOK.TabIndex = 4
        Me.buttOK.Text = "&Accept"
        '
        'buttCancel
        '
        Me.buttCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttCancel.Location = New System.Drawing.Point(235, 336)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(64, 24)
        Me.buttCancel.TabIndex = 5
        Me.buttCancel.Text = "&Cancel"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.buttRemove)
        Me.GroupBox4.Controls.Add(Me.lboUser)
        Me.GroupBox4.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(15, 88)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(248, 224)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Added Users"
        '
        'buttRemove
        '
        Me.buttRemove.Enabled = False
        Me.buttRemove.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttRemove.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttRemove.Location = New System.Drawing.Point(76, 192)
        Me.buttRemove.Name = "buttRemove"
        Me.buttRemove.Size = New System.Drawing.Size(96, 24)
        Me.buttRemove.TabIndex = 2
        Me.buttRemove.Text = "&Remove User"
        '
        'lboUser
        '
        Me.lboUser.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lboUser.ItemHeight = 15
        Me.lboUser.Location = New System.Drawing.Point(20, 24)
        Me.lboUser.Name = "lboUser"
        Me.lboUser.Size = New System.Drawing.Size(208, 154)
        Me.lboUser.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(288, 16)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Add or remove users for the specified account."
        '
        'textAcct
        '
        Me.textAcct.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textAcct.Location = New System.Drawing.Point(40, 48)
        Me.textAcct.Name = "textAcct"
        Me.textAcct.Size = New System.Drawing.Size(208, 16)
        Me.textAcct.TabIndex = 8
        '
        'UserForm
        '
        Me.AcceptButton = Me.buttOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.buttCancel
        Me.ClientSize = New System.Drawing.Size(462, 379)
        Me.Controls.Add(Me.textAcct)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.buttCancel)
        Me.Controls.Add(Me.buttOK)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UserForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add / Remove Users"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
