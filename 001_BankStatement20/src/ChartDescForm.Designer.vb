Partial Class ChartDescForm
	Inherits ChartWizardForm

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents lstDesc As System.Windows.Forms.CheckedListBox
	Friend WithEvents buttPrev As System.Windows.Forms.Button
	Friend WithEvents buttNext As System.Windows.Forms.Button
	Friend WithEvents buttCancel As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ChartDescForm))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lstDesc = New System.Windows.Forms.CheckedListBox()
        Me.buttPrev = New System.Windows.Forms.Button()
        Me.buttNext = New System.Windows.Forms.Button()
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(296, 32)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Step 3: Uncheck the descriptions to leave out of the chart."
        '
        'lstDesc
        '
        Me.lstDesc.CheckOnClick = True
        Me.lstDesc.Location = New System.Drawing.Point(12, 48)
        Me.lstDesc.Name = "lstDesc"
        Me.lstDesc.Size = New System.Drawing.Size(296, 199)
        Me.lstDesc.Sorted = True
        Me.lstDesc.TabIndex = 0
        '
        'buttPrev
        '
        Me.buttPrev.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttPrev.Location = New System.Drawing.Point(100, 268)
        Me.buttPrev.Name = "buttPrev"
        Me.buttPrev.Size = New System.Drawing.Size(64, 24)
        Me.buttPrev.TabIndex = 1
        Me.buttPrev.Text = "< &Prev"
        '
        'buttNext
        '
        Me.buttNext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttNext.Location = New System.Drawing.Point(172, 268)
        Me.buttNext.Name = "buttNext"
        Me.buttNext.Size = New System.Drawing.Size(64, 24)
        Me.buttNext.TabIndex = 2
        Me.buttNext.Text = "&Finish"
        '
        'buttCancel
        '
        Me.buttCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttCancel.Location = New System.Drawing.Point(244, 268)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(64, 24)
        Me.buttCancel.TabIndex = 3
        Me.buttCancel.Text = "&Cancel"
        '
        'ChartDescForm
        '
        Me.AcceptButton = Me.buttNext
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.buttCancel
        Me.ClientSize = New System.Drawing.Size(320, 304)
        Me.Controls.Add(Me.buttCancel)
        Me.Controls.Add(Me.buttNext)
        Me.Controls.Add(Me.buttPrev)
        Me.Controls.Add(Me.lstDesc)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ChartDescForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Chart Wizard - Descriptions"
        Me.ResumeLayout(False)

    End Sub
End Class
