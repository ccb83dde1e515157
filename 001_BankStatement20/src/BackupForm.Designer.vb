Partial Class BackupForm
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
    Friend WithEvents textPath As System.Windows.Forms.TextBox
    Friend WithEvents buttCancel As System.Windows.Forms.Button
    Friend WithEvents buttAccept As System.Windows.Forms.Button
    Friend WithEvents buttBrowse As System.Windows.Forms.Button
    Friend WithEvents browseDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Label2 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(BackupForm))
        Me.textPath = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.buttBrowse = New System.Windows.Forms.Button
        Me.browseDialog = New System.Windows.Forms.FolderBrowserDialog
        Me.buttAccept = New System.Windows.Forms.Button
        Me.buttCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'textPath
        '
        Me.textPath.Location = New System.Drawing.Point(0, 64)
        Me.textPath.Name = "textPath"
        Me.textPath.Size = New System.Drawing.Size(248, 20)
        Me.textPath.TabIndex = 0
        Me.textPath.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(0, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Backup Location"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(68, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(180, 32)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Select a location to backup the Bankstatement.mdb database file."
        '
        'buttBrowse
        '
        Me.buttBrowse.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttBrowse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttBrowse.Location = New System.Drawing.Point(248, 62)
        Me.buttBrowse.Name = "buttBrowse"
        Me.buttBrowse.Size = New System.Drawing.Size(64, 24)
        Me.buttBrowse.TabIndex = 3
        Me.buttBrowse.Text = "&Browse ..."
        Me.buttBrowse.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'browseDialog
        '
        Me.browseDialog.RootFolder = System.Environment.SpecialFolder.MyComputer
        '
        'buttAccept
        '
        Me.buttAccept.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttAccept.Location = New System.Drawing.Point(152, 104)
        Me.buttAccept.Name = "buttAccept"
        Me.buttAccept.Size = New System.Drawing.Size(72, 24)
        Me.buttAccept.TabIndex = 4
        Me.buttAccept.Text = "&Accept"
        '
        'buttCancel
        '
        Me.buttCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttCancel.Location = New System.Drawing.Point(232, 104)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(72, 24)
        Me.buttCancel.TabIndex = 5
        Me.buttCancel.Text = "&Cancel"
        '
        'BackupForm
        '
        Me.AcceptButton = Me.buttAccept
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.buttCancel
        Me.ClientSize = New System.Drawing.Size(312, 139)
        Me.Controls.Add(Me.buttCancel)
        Me.Controls.Add(Me.buttAccept)
        Me.Controls.Add(Me.buttBrowse)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.textPath)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BackupForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Backup Location"
        Me.ResumeLayout(False)

    End Sub

End Class
