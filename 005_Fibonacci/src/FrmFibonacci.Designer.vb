Partial Class FrmFibonacci
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.Container

	Friend WithEvents lblPrompt As System.Windows.Forms.Label
	Friend WithEvents txtInputBox As System.Windows.Forms.TextBox
	Friend WithEvents lblResult As System.Windows.Forms.Label
	Friend WithEvents cmdCalculate As System.Windows.Forms.Button

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.lblPrompt = New System.Windows.Forms.Label()
		Me.cmdCalculate = New System.Windows.Forms.Button()
		Me.txtInputBox = New System.Windows.Forms.TextBox()
		Me.lblResult = New System.Windows.Forms.Label()
		Me.SuspendLayout()
		'
		'lblPrompt
		'
		Me.lblPrompt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPrompt.Location = New System.Drawing.Point(16, 16)
		Me.lblPrompt.Name = "lblPrompt"
		Me.lblPrompt.Size = New System.Drawing.Size(128, 23)
		Me.lblPrompt.TabIndex = 0
		Me.lblPrompt.Text = "Enter an Integer:"
		'
		'cmdCalculate
		'
		Me.cmdCalculate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCalculate.Location = New System.Drawing.Point(24, 96)
		Me.cmdCalculate.Name = "cmdCalculate"
		Me.cmdCalculate.Size = New System.Drawing.Size(200, 40)
		Me.cmdCalculate.TabIndex = 3
		Me.cmdCalculate.Text = "Calculate Fibonacci"
		'
		'txtInputBox
		'
		Me.txtInputBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtInputBox.Location = New System.Drawing.Point(152, 16)
		Me.txtInputBox.Name = "txtInputBox"
		Me.txtInputBox.Size = New System.Drawing.Size(72, 26)
		Me.txtInputBox.TabIndex = 1
		Me.txtInputBox.Text = ""
		'
		'lblResult
		'
		Me.lblResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblResult.Location = New System.Drawing.Point(16, 56)
		Me.lblResult.Name = "lblResult"
		Me.lblResult.Size = New System.Drawing.Size(208, 23)
		Me.lblResult.TabIndex = 2
		Me.lblResult.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'FrmFibonacci
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(240, 157)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdCalculate, Me.lblResult, Me.txtInputBox, Me.lblPrompt})
		Me.Name = "FrmFibonacci"
		Me.Text = "Fibonacci Numbers"
		Me.ResumeLayout(False)

	End Sub

End Class
