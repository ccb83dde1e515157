Partial Class ChartTypeForm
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
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents opt2DBar As System.Windows.Forms.RadioButton
	Friend WithEvents opt3DBar As System.Windows.Forms.RadioButton
	Friend WithEvents opt2DLine As System.Windows.Forms.RadioButton
	Friend WithEvents opt3DLine As System.Windows.Forms.RadioButton
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents buttNext As System.Windows.Forms.Button
	Friend WithEvents buttCancel As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ChartTypeForm))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.opt3DLine = New System.Windows.Forms.RadioButton()
        Me.opt2DLine = New System.Windows.Forms.RadioButton()
        Me.opt3DBar = New System.Windows.Forms.RadioButton()
        Me.opt2DBar = New System.Windows.Forms.RadioButton()
        Me.buttNext = New System.Windows.Forms.Button()
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(296, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Step 1: Choose the type of chart to build."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.opt3DLine)
        Me.GroupBox1.Controls.Add(Me.opt2DLine)
        Me.GroupBox1.Controls.Add(Me.opt3DBar)
        Me.GroupBox1.Controls.Add(Me.opt2DBar)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 36)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(296, 128)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Chart Type"
        '
        'opt3DLine
        '
        Me.opt3DLine.Location = New System.Drawing.Point(24, 96)
        Me.opt3DLine.Name = "opt3DLine"
        Me.opt3DLine.Size = New System.Drawing.Size(128, 16)
        Me.opt3DLine.TabIndex = 3
        Me.opt3DLine.Text = "3D Line Chart"
        '
        'opt2DLine
        '
        Me.opt2DLine.Location = New System.Drawing.Point(24, 72)
        Me.opt2DLine.Name = "opt2DLine"
        Me.opt2DLine.Size = New System.Drawing.Size(128, 16)
        Me.opt2DLine.TabIndex = 2
        Me.opt2DLine.Text = "2D Line Chart"
        '
        'opt3DBar
        '
        Me.opt3DBar.Location = New System.Drawing.Point(24, 48)
        Me.opt3DBar.Name = "opt3DBar"
        Me.opt3DBar.Size = New System.Drawing.Size(128, 16)
        Me.opt3DBar.TabIndex = 1
        Me.opt3DBar.Text = "3D Bar Chart"
        '
        'opt2DBar
        '
        Me.opt2DBar.Checked = True
        Me.opt2DBar.Location = New System.Drawing.Point(24, 24)
        Me.opt2DBar.Name = "opt2DBar"
        Me.opt2DBar.Size = New System.Drawing.Size(128, 16)
        Me.opt2DBar.TabIndex = 0
        Me.opt2DBar.TabStop = True
        Me.opt2DBar.Text = "2D Bar Chart"
        '
        'buttNext
        '
        Me.buttNext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttNext.Location = New System.Drawing.Point(172, 180)
        Me.buttNext.Name = "buttNext"
        Me.buttNext.Size = New System.Drawing.Size(64, 24)
        Me.buttNext.TabIndex = 1
        Me.buttNext.Text = "&Next >"
        '
        'buttCancel
        '
        Me.buttCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttCancel.Location = New System.Drawing.Point(244, 180)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(64, 24)
        Me.buttCancel.TabIndex = 2
        Me.buttCancel.Text = "&Cancel"
        '
        'ChartTypeForm
        '
        Me.AcceptButton = Me.buttNext
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.buttCancel
        Me.ClientSize = New System.Drawing.Size(320, 216)
        Me.Controls.Add(Me.buttCancel)
        Me.Controls.Add(Me.buttNext)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ChartTypeForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Chart Wizard - Chart Type"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
