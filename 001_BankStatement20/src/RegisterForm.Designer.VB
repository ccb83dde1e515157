Partial Class RegisterForm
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents text1 As System.Windows.Forms.TextBox
    Friend WithEvents text2 As System.Windows.Forms.TextBox
    Friend WithEvents text4 As System.Windows.Forms.TextBox
    Friend WithEvents text3 As System.Windows.Forms.TextBox
    Friend WithEvents buttRegister As System.Windows.Forms.Button
    Friend WithEvents buttClose As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RegisterForm))
        Me.Label1 = New System.Windows.Forms.Label
        Me.text1 = New System.Windows.Forms.TextBox
        Me.text2 = New System.Windows.Forms.TextBox
        Me.text4 = New System.Windows.Forms.TextBox
        Me.text3 = New System.Windows.Forms.TextBox
        Me.buttRegister = New System.Windows.Forms.Button
        Me.buttClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(67, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(240, 40)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Thank you for purchasing Bank Statement 2.0  Please enter in your serial number " & _
        "to update this product to the full registered version."
        '
        'text1
        '
        Me.text1.Location = New System.Drawing.Point(63, 72)
        Me.text1.MaxLength = 4
        Me.text1.Name = "text1"
        Me.text1.Size = New System.Drawing.Size(56, 20)
        Me.text1.TabIndex = 1
        Me.text1.Text = ""
        '
        'text2
        '
        Me.text2.Location = New System.Drawing.Point(127, 72)
        Me.text2.MaxLength = 4
        Me.text2.Name = "text2"
        Me.text2.Size = New System.Drawing.Size(56, 20)
        Me.text2.TabIndex = 2
        Me.text2.Text = ""
        '
        'text4
        '
        Me.text4.Location = New System.Drawing.Point(255, 72)
        Me.text4.MaxLength = 4
        Me.text4.Name = "text4"
        Me.text4.Size = New System.Drawing.Size(56, 20)
        Me.text4.TabIndex = 4
        Me.text4.Text = ""
        '
        'text3
        '
        Me.text3.Location = New System.Drawing.Point(191, 72)
        Me.text3.MaxLength = 4
        Me.text3.Name = "text3"
        Me.text3.Size = New System.Drawing.Size(56, 20)
        Me.text3.TabIndex = 3
        Me.text3.Text = ""
        '
        'buttRegister
        '
        Me.buttRegister.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttRegister.Location = New System.Drawing.Point(224, 128)
        Me.buttRegister.Name = "buttRegister"
        Me.buttRegister.Size = New System.Drawing.Size(72, 24)
        Me.buttRegister.TabIndex = 5
        Me.buttRegister.Text = "&Register"
        '
        'buttClose
        '
        Me.buttClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttClose.Location = New System.Drawing.Point(304, 128)
        Me.buttClose.Name = "buttClose"
        Me.buttClose.Size = New System.Drawing.Size(64, 24)
        Me.buttClose.TabIndex = 6
        Me.buttClose.Text = "&Close"
        '
        'RegisterForm
        '
        Me.AcceptButton = Me.buttRegister
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.buttClose
        Me.ClientSize = New System.Drawing.Size(374, 157)
        Me.Controls.Add(Me.buttClose)
        Me.Controls.Add(Me.buttRegister)
        Me.Controls.Add(Me.text3)
        Me.Controls.Add(Me.text4)
        Me.Controls.Add(Me.text2)
        Me.Controls.Add(Me.text1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RegisterForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Product Registration"
        Me.ResumeLayout(False)

    End Sub

End Class
