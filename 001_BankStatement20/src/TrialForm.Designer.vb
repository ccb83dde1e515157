Partial Class TrialForm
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
    Friend WithEvents labelMsg As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents buttOK As System.Windows.Forms.Button
    Friend WithEvents buttCancel As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(TrialForm))
        Me.labelMsg = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.buttOK = New System.Windows.Forms.Button
        Me.buttCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'labelMsg
        '
        Me.labelMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelMsg.Location = New System.Drawing.Point(16, 16)
        Me.labelMsg.Name = "labelMsg"
        Me.labelMsg.Size = New System.Drawing.Size(264, 32)
        Me.labelMsg.TabIndex = 0
        Me.labelMsg.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(264, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Click OK to register Bank Statement 2.0."
        '
        'buttOK
        '
        Me.buttOK.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttOK.Location = New System.Drawing.Point(128, 88)
        Me.buttOK.Name = "buttOK"
        Me.buttOK.Size = New System.Drawing.Size(72, 24)
        Me.buttOK.TabIndex = 2
        Me.buttOK.Text = "&OK"
        '
        'buttCancel
        '
        Me.buttCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttCancel.Location = New System.Drawing.Point(208, 88)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(72, 24)
        Me.buttCancel.TabIndex = 3
        Me.buttCancel.Text = "&Cancel"
        '
        'TrialForm
        '
        Me.AcceptButton = Me.buttOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.buttCancel
        Me.ClientSize = New System.Drawing.Size(292, 123)
        Me.Controls.Add(Me.buttCancel)
        Me.Controls.Add(Me.buttOK)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.labelMsg)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TrialForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Trial"
        Me.ResumeLayout(False)

    End Sub

End Class
