Partial Class ChartDataForm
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
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents optAll As System.Windows.Forms.RadioButton
	Friend WithEvents optRange As System.Windows.Forms.RadioButton
	Friend WithEvents dateFrom As System.Windows.Forms.DateTimePicker
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents dateTo As System.Windows.Forms.DateTimePicker
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Friend WithEvents optDesc As System.Windows.Forms.RadioButton
	Friend WithEvents optCredDeb As System.Windows.Forms.RadioButton
	Friend WithEvents optType As System.Windows.Forms.RadioButton
	Friend WithEvents chkDeposits As System.Windows.Forms.CheckBox
	Friend WithEvents buttPrev As System.Windows.Forms.Button
	Friend WithEvents buttNext As System.Windows.Forms.Button
	Friend WithEvents buttCancel As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ChartDataForm))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dateTo = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dateFrom = New System.Windows.Forms.DateTimePicker()
        Me.optRange = New System.Windows.Forms.RadioButton()
        Me.optAll = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chkDeposits = New System.Windows.Forms.CheckBox()
        Me.optType = New System.Windows.Forms.RadioButton()
        Me.optCredDeb = New System.Windows.Forms.RadioButton()
        Me.optDesc = New System.Windows.Forms.RadioButton()
        Me.buttPrev = New System.Windows.Forms.Button()
        Me.buttNext = New System.Windows.Forms.Button()
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(296, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Step 2: Choose the transactions and the analysis."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dateTo)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.dateFrom)
        Me.GroupBox1.Controls.Add(Me.optRange)
        Me.GroupBox1.Controls.Add(Me.optAll)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 36)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(296, 80)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Transactions"
        '
        'dateTo
        '
        Me.dateTo.Enabled = False
        Me.dateTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateTo.Location = New System.Drawing.Point(192, 46)
        Me.dateTo.Name = "dateTo"
        Me.dateTo.Size = New System.Drawing.Size(88, 20)
        Me.dateTo.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(168, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "To:"
        '
        'dateFrom
        '
        Me.dateFrom.Enabled = False
        Me.dateFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateFrom.Location = New System.Drawing.Point(72, 46)
        Me.dateFrom.Name = "dateFrom"
        Me.dateFrom.Size = New System.Drawing.Size(88, 20)
        Me.dateFrom.TabIndex = 2
        '
        'optRange
        '
        Me.optRange.Location = New System.Drawing.Point(16, 48)
        Me.optRange.Name = "optRange"
        Me.optRange.Size = New System.Drawing.Size(56, 16)
        Me.optRange.TabIndex = 1
        Me.optRange.Text = "From:"
        '
        'optAll
        '
        Me.optAll.Checked = True
        Me.optAll.Location = New System.Drawing.Point(16, 24)
        Me.optAll.Name = "optAll"
        Me.optAll.Size = New System.Drawing.Size(128, 16)
        Me.optAll.TabIndex = 0
        Me.optAll.TabStop = True
        Me.optAll.Text = "All Transactions"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkDeposits)
        Me.GroupBox2.Controls.Add(Me.optType)
        Me.GroupBox2.Controls.Add(Me.optCredDeb)
        Me.GroupBox2.Controls.Add(Me.optDesc)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 124)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(296, 128)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Analysis"
        '
        'chkDeposits
        '
        Me.chkDeposits.Location = New System.Drawing.Point(16, 100)
        Me.chkDeposits.Name = "chkDeposits"
        Me.chkDeposits.Size = New System.Drawing.Size(200, 16)
        Me.chkDeposits.TabIndex = 3
        Me.chkDeposits.Text = "Include deposits"
        '
        'optType
        '
        Me.optType.Location = New System.Drawing.Point(16, 72)
        Me.optType.Name = "optType"
        Me.optType.Size = New System.Drawing.Size(200, 16)
        Me.optType.TabIndex = 2
        Me.optType.Text = "By Transaction Type"
        '
        'optCredDeb
        '
        Me.optCredDeb.Location = New System.Drawing.Point(16, 48)
        Me.optCredDeb.Name = "optCredDeb"
        Me.optCredDeb.Size = New System.Drawing.Size(200, 16)
        Me.optCredDeb.TabIndex = 1
        Me.optCredDeb.Text = "Credits and Debits by Month"
        '
        'optDesc
        '
        Me.optDesc.Checked = True
        Me.optDesc.Location = New System.Drawing.Point(16, 24)
        Me.optDesc.Name = "optDesc"
        Me.optDesc.Size = New System.Drawing.Size(200, 16)
        Me.optDesc.TabIndex = 0
        Me.optDesc.TabStop = True
        Me.optDesc.Text = "By Description"
        '
        'buttPrev
        '
        Me.buttPrev.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttPrev.Location = New System.Drawing.Point(100, 268)
        Me.buttPrev.Name = "buttPrev"
        Me.buttPrev.Size = New System.Drawing.Size(64, 24)
        Me.buttPrev.TabIndex = 2
        Me.buttPrev.Text = "< &Prev"
        '
        'buttNext
        '
        Me.buttNext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttNext.Location = New System.Drawing.Point(172, 268)
        Me.buttNext.Name = "buttNext"
        Me.buttNext.Size = New System.Drawing.Size(64, 24)
        Me.buttNext.TabIndex = 3
        Me.buttNext.Text = "&Next >"
        '
        'buttCancel
        '
        Me.buttCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttCancel.Location = New System.Drawing.Point(244, 268)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(64, 24)
        Me.buttCancel.TabIndex = 4
        Me.buttCancel.Text = "&Cancel"
        '
        'ChartDataForm
        '
        Me.AcceptButton = Me.buttNext
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.buttCancel
        Me.ClientSize = New System.Drawing.Size(320, 304)
        Me.Controls.Add(Me.buttCancel)
        Me.Controls.Add(Me.buttNext)
        Me.Controls.Add(Me.buttPrev)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ChartDataForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Chart Wizard - Chart Data"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
