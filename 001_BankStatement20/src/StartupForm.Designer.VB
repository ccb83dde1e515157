Partial Class StartupForm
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
    Friend WithEvents optNew As System.Windows.Forms.RadioButton
    Friend WithEvents optOpen As System.Windows.Forms.RadioButton
    Friend WithEvents buttAccept As System.Windows.Forms.Button
    Friend WithEvents buttCancel As System.Windows.Forms.Button
    Friend WithEvents chkShow As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(StartupForm))
        Me.Label1 = New System.Windows.Forms.Label
        Me.optNew = New System.Windows.Forms.RadioButton
        Me.optOpen = New System.Windows.Forms.RadioButton
        Me.buttAccept = New System.Windows.Forms.Button
        Me.buttCancel = New System.Windows.Forms.Button
        Me.chkShow = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(70, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "What would you like to do?"
        '
        'optNew
        '
        Me.optNew.Checked = True
        Me.optNew.Location = New System.Drawing.Point(32, 24)
        Me.optNew.Name = "optNew"
        Me.optNew.Size = New System.Drawing.Size(184, 16)
        Me.optNew.TabIndex = 1
        Me.optNew.TabStop = True
        Me.optNew.Text = "Create a new user and account."
        '
        'optOpen
        '
        Me.optOpen.Location = New System.Drawing.Point(32, 48)
        Me.optOpen.Name = "optOpen"
        Me.optOpen.Size = New System.Drawing.Size(112, 16)
        Me.optOpen.TabIndex = 2
        Me.optOpen.Text = "Open an account."
        '
        'buttAccept
        '
        Me.buttAccept.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttAccept.Location = New System.Drawing.Point(136, 176)
        Me.buttAccept.Name = "buttAccept"
        Me.buttAccept.Size = New System.Drawing.Size(72, 24)
        Me.buttAccept.TabIndex = 3
        Me.buttAccept.Text = "&Accept"
        '
        'buttCancel
        '
        Me.buttCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttCancel.Location = New System.Drawing.Point(216, 176)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(72, 24)
        Me.buttCancel.TabIndex = 4
        Me.buttCancel.Text = "&Close"
        '
        'chkShow
        '
        Me.chkShow.Location = New System.Drawing.Point(22, 144)
        Me.chkShow.Name = "chkShow"
        Me.chkShow.Size = New System.Drawing.Size(242, 16)
        Me.chkShow.TabIndex = 5
        Me.chkShow.Text = "Do not show this welcome dialog at startup."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optNew)
        Me.GroupBox1.Controls.Add(Me.optOpen)
        Me.GroupBox1.Location = New System.Drawing.Point(22, 48)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(248, 88)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Select An Option"
        '
        'StartupForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(292, 211)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.chkShow)
        Me.Controls.Add(Me.buttCancel)
        Me.Controls.Add(Me.buttAccept)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "StartupForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Welcome"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
