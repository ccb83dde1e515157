Partial Class PrefForm
	Inherits System.Windows.Forms.Form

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
	Friend WithEvents optAll As System.Windows.Forms.RadioButton
	Friend WithEvents optMonth1 As System.Windows.Forms.RadioButton
	Friend WithEvents optMonth2 As System.Windows.Forms.RadioButton
	Friend WithEvents optMonth6 As System.Windows.Forms.RadioButton
	Friend WithEvents optRange As System.Windows.Forms.RadioButton
	Friend WithEvents dateBegin As System.Windows.Forms.DateTimePicker
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents dateEnd As System.Windows.Forms.DateTimePicker
	Friend WithEvents optDays As System.Windows.Forms.RadioButton
	Friend WithEvents textDays As System.Windows.Forms.TextBox
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents buttFont As System.Windows.Forms.Button
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents buttAccept As System.Windows.Forms.Button
	Friend WithEvents buttCancel As System.Windows.Forms.Button
	Friend WithEvents fontDia As System.Windows.Forms.FontDialog
	Friend WithEvents chkStatusBC As System.Windows.Forms.CheckBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PrefForm))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textDays = New System.Windows.Forms.TextBox()
        Me.optDays = New System.Windows.Forms.RadioButton()
        Me.dateEnd = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dateBegin = New System.Windows.Forms.DateTimePicker()
        Me.optRange = New System.Windows.Forms.RadioButton()
        Me.optMonth6 = New System.Windows.Forms.RadioButton()
        Me.optMonth2 = New System.Windows.Forms.RadioButton()
        Me.optMonth1 = New System.Windows.Forms.RadioButton()
        Me.optAll = New System.Windows.Forms.RadioButton()
        Me.buttFont = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.buttAccept = New System.Windows.Forms.Button()
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.fontDia = New System.Windows.Forms.FontDialog()
        Me.chkStatusBC = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.textDays)
        Me.GroupBox1.Controls.Add(Me.optDays)
        Me.GroupBox1.Controls.Add(Me.dateEnd)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.dateBegin)
        Me.GroupBox1.Controls.Add(Me.optRange)
        Me.GroupBox1.Controls.Add(Me.optMonth6)
        Me.GroupBox1.Controls.Add(Me.optMonth2)
        Me.GroupBox1.Controls.Add(Me.optMonth1)
        Me.GroupBox1.Controls.Add(Me.optAll)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(296, 192)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Transaction Range"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(112, 144)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 16)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Days"
        '
        'textDays
        '
        Me.textDays.Location = New System.Drawing.Point(72, 142)
        Me.textDays.Name = "textDays"
        Me.textDays.Size = New System.Drawing.Size(32, 20)
        Me.textDays.TabIndex = 9
        Me.textDays.Text = "20"
        Me.textDays.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'optDays
        '
        Me.optDays.Location = New System.Drawing.Point(24, 144)
        Me.optDays.Name = "optDays"
        Me.optDays.Size = New System.Drawing.Size(48, 16)
        Me.optDays.TabIndex = 8
        Me.optDays.Text = "Last"
        '
        'dateEnd
        '
        Me.dateEnd.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dateEnd.Location = New System.Drawing.Point(192, 46)
        Me.dateEnd.Name = "dateEnd"
        Me.dateEnd.Size = New System.Drawing.Size(88, 20)
        Me.dateEnd.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(168, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "To:"
        '
        'dateBegin
        '
        Me.dateBegin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateBegin.Location = New System.Drawing.Point(72, 46)
        Me.dateBegin.Name = "dateBegin"
        Me.dateBegin.Size = New System.Drawing.Size(88, 20)
        Me.dateBegin.TabIndex = 5
        '
        'optRange
        '
        Me.optRange.Location = New System.Drawing.Point(24, 48)
        Me.optRange.Name = "optRange"
        Me.optRange.Size = New System.Drawing.Size(56, 16)
        Me.optRange.TabIndex = 4
        Me.optRange.Text = "From:"
        '
        'optMonth6
        '
        Me.optMonth6.Location = New System.Drawing.Point(24, 120)
        Me.optMonth6.Name = "optMonth6"
        Me.optMonth6.Size = New System.Drawing.Size(128, 16)
        Me.optMonth6.TabIndex = 3
        Me.optMonth6.Text = "Within Last 6 Months"
        '
        'optMonth2
        '
        Me.optMonth2.Location = New System.Drawing.Point(24, 96)
        Me.optMonth2.Name = "optMonth2"
        Me.optMonth2.Size = New System.Drawing.Size(128, 16)
        Me.optMonth2.TabIndex = 2
        Me.optMonth2.Text = "Within Last 2 Months"
        '
        'optMonth1
        '
        Me.optMonth1.Location = New System.Drawing.Point(24, 72)
        Me.optMonth1.Name = "optMonth1"
        Me.optMonth1.Size = New System.Drawing.Size(120, 16)
        Me.optMonth1.TabIndex = 1
        Me.optMonth1.Text = "Within Last Month"
        '
        'optAll
        '
        Me.optAll.Checked = True
        Me.optAll.Location = New System.Drawing.Point(24, 24)
        Me.optAll.Name = "optAll"
        Me.optAll.Size = New System.Drawing.Size(104, 16)
        Me.optAll.TabIndex = 0
        Me.optAll.TabStop = True
        Me.optAll.Text = "All Transactions"
        '
        'buttFont
        '
        Me.buttFont.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttFont.Location = New System.Drawing.Point(112, 216)
        Me.buttFont.Name = "buttFont"
        Me.buttFont.Size = New System.Drawing.Size(32, 24)
        Me.buttFont.TabIndex = 1
        Me.buttFont.Text = ". . ."
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 224)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "View Font / Color"
        '
        'buttAccept
        '
        Me.buttAccept.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttAccept.Location = New System.Drawing.Point(92, 288)
        Me.buttAccept.Name = "buttAccept"
        Me.buttAccept.Size = New System.Drawing.Size(64, 24)
        Me.buttAccept.TabIndex = 3
        Me.buttAccept.Text = "&Accept"
        '
        'buttCancel
        '
        Me.buttCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttCancel.Location = New System.Drawing.Point(164, 288)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(64, 24)
        Me.buttCancel.TabIndex = 4
        Me.buttCancel.Text = "&Cancel"
        '
        'fontDia
        '
        Me.fontDia.ShowColor = True
        '
        'chkStatusBC
        '
        Me.chkStatusBC.Location = New System.Drawing.Point(16, 256)
        Me.chkStatusBC.Name = "chkStatusBC"
        Me.chkStatusBC.Size = New System.Drawing.Size(216, 16)
        Me.chkStatusBC.TabIndex = 5
        Me.chkStatusBC.Text = "Do not show Status Background color."
        '
        'PrefForm
        '
        Me.AcceptButton = Me.buttAccept
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.buttCancel
        Me.ClientSize = New System.Drawing.Size(320, 323)
        Me.Controls.Add(Me.chkStatusBC)
        Me.Controls.Add(Me.buttCancel)
        Me.Controls.Add(Me.buttAccept)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.buttFont)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PrefForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Account View Preferences"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
