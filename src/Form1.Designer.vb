Partial Class Form1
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
	Friend WithEvents lblTax As System.Windows.Forms.Label
	Friend WithEvents lblNet As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents txtH As System.Windows.Forms.TextBox
	Friend WithEvents txtR As System.Windows.Forms.TextBox
	Friend WithEvents btnCalculate As System.Windows.Forms.Button
	Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents lblGross As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents LblTotal As System.Windows.Forms.Label
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.lblTax = New System.Windows.Forms.Label
		Me.lblGross = New System.Windows.Forms.Label
		Me.lblNet = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.txtH = New System.Windows.Forms.TextBox
		Me.txtR = New System.Windows.Forms.TextBox
		Me.btnCalculate = New System.Windows.Forms.Button
		Me.btnStop = New System.Windows.Forms.Button
		Me.Label7 = New System.Windows.Forms.Label
		Me.LblTotal = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'lblTax
		'
		Me.lblTax.Location = New System.Drawing.Point(218, 295)
		Me.lblTax.Name = "lblTax"
		Me.lblTax.Size = New System.Drawing.Size(146, 39)
		Me.lblTax.TabIndex = 0
		Me.lblTax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblGross
		'
		Me.lblGross.Location = New System.Drawing.Point(218, 245)
		Me.lblGross.Name = "lblGross"
		Me.lblGross.Size = New System.Drawing.Size(146, 40)
		Me.lblGross.TabIndex = 1
		Me.lblGross.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblNet
		'
		Me.lblNet.Location = New System.Drawing.Point(218, 344)
		Me.lblNet.Name = "lblNet"
		Me.lblNet.Size = New System.Drawing.Size(146, 39)
		Me.lblNet.TabIndex = 2
		Me.lblNet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(78, 20)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(235, 28)
		Me.Label1.TabIndex = 3
		Me.Label1.Text = "Payroll with 20% tax"
		'
		'Label2
		'
		Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label2.Location = New System.Drawing.Point(22, 98)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(166, 28)
		Me.Label2.TabIndex = 4
		Me.Label2.Text = "Hours worked:"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label3
		'
		Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label3.Location = New System.Drawing.Point(51, 147)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(137, 29)
		Me.Label3.TabIndex = 5
		Me.Label3.Text = "Hourly rate:"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label4
		'
		Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label4.Location = New System.Drawing.Point(128, 296)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(49, 28)
		Me.Label4.TabIndex = 6
		Me.Label4.Text = "Tax"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label5
		'
		Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label5.Location = New System.Drawing.Point(61, 245)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(123, 29)
		Me.Label5.TabIndex = 7
		Me.Label5.Text = "Gross pay"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label6
		'
		Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label6.Location = New System.Drawing.Point(78, 344)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(98, 28)
		Me.Label6.TabIndex = 8
		Me.Label6.Text = "Net pay"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtH
		'
		Me.txtH.Location = New System.Drawing.Point(247, 98)
		Me.txtH.Name = "txtH"
		Me.txtH.Size = New System.Drawing.Size(122, 34)
		Me.txtH.TabIndex = 0
		Me.txtH.Text = ""
		Me.txtH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtR
		'
		Me.txtR.Location = New System.Drawing.Point(247, 147)
		Me.txtR.Name = "txtR"
		Me.txtR.Size = New System.Drawing.Size(122, 34)
		Me.txtR.TabIndex = 1
		Me.txtR.Text = ""
		Me.txtR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'btnCalculate
		'
		Me.btnCalculate.Location = New System.Drawing.Point(29, 432)
		Me.btnCalculate.Name = "btnCalculate"
		Me.btnCalculate.Size = New System.Drawing.Size(127, 79)
		Me.btnCalculate.TabIndex = 2
		Me.btnCalculate.Text = "Calculate Pay"
		'
		'btnStop
		'
		Me.btnStop.Location = New System.Drawing.Point(257, 432)
		Me.btnStop.Name = "btnStop"
		Me.btnStop.Size = New System.Drawing.Size(107, 79)
		Me.btnStop.TabIndex = 12
		Me.btnStop.Text = "Stop"
		'
		'Label7
		'
		Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label7.Location = New System.Drawing.Point(64, 576)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(112, 28)
		Me.Label7.TabIndex = 13
		Me.Label7.Text = "Total pay"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'LblTotal
		'
		Me.LblTotal.Location = New System.Drawing.Point(224, 576)
		Me.LblTotal.Name = "LblTotal"
		Me.LblTotal.Size = New System.Drawing.Size(146, 39)
		Me.LblTotal.TabIndex = 14
		Me.LblTotal.Text = "0"
		Me.LblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Form1
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(11, 27)
		Me.ClientSize = New System.Drawing.Size(400, 667)
		Me.Controls.Add(Me.LblTotal)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.btnStop)
		Me.Controls.Add(Me.btnCalculate)
		Me.Controls.Add(Me.txtR)
		Me.Controls.Add(Me.txtH)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.lblNet)
		Me.Controls.Add(Me.lblGross)
		Me.Controls.Add(Me.lblTax)
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Name = "Form1"
		Me.Text = "Payroll with constant tax rate"
		Me.ResumeLayout(False)

	End Sub

End Class
