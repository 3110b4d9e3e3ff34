<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMDENOMINATION_ENTRY1
	Inherits System.Windows.Forms.Form
	
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If components IsNot Nothing Then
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
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.lbTotal = New System.Windows.Forms.Label()
		Me.txtTCoins = New System.Windows.Forms.TextBox()
		Me.txtT20 = New System.Windows.Forms.TextBox()
		Me.txtT50 = New System.Windows.Forms.TextBox()
		Me.txtT100 = New System.Windows.Forms.TextBox()
		Me.txtT200 = New System.Windows.Forms.TextBox()
		Me.txtT500 = New System.Windows.Forms.TextBox()
		Me.txtT1000 = New System.Windows.Forms.TextBox()
		Me.txtTCheck = New System.Windows.Forms.TextBox()
		Me.btnCancel = New System.Windows.Forms.Button()
		Me.btnSave = New System.Windows.Forms.Button()
		Me.label8 = New System.Windows.Forms.Label()
		Me.txtECoins = New System.Windows.Forms.TextBox()
		Me.label7 = New System.Windows.Forms.Label()
		Me.txtE20 = New System.Windows.Forms.TextBox()
		Me.label6 = New System.Windows.Forms.Label()
		Me.txtE50 = New System.Windows.Forms.TextBox()
		Me.label5 = New System.Windows.Forms.Label()
		Me.txtE100 = New System.Windows.Forms.TextBox()
		Me.label4 = New System.Windows.Forms.Label()
		Me.txtE200 = New System.Windows.Forms.TextBox()
		Me.label3 = New System.Windows.Forms.Label()
		Me.txtE500 = New System.Windows.Forms.TextBox()
		Me.label2 = New System.Windows.Forms.Label()
		Me.txtE1000 = New System.Windows.Forms.TextBox()
		Me.label1 = New System.Windows.Forms.Label()
		Me.txtECheck = New System.Windows.Forms.TextBox()
		Me.SuspendLayout
		'
		'lbTotal
		'
		Me.lbTotal.Font = New System.Drawing.Font("Segoe UI Semibold", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.lbTotal.Location = New System.Drawing.Point(342, 289)
		Me.lbTotal.Name = "lbTotal"
		Me.lbTotal.Size = New System.Drawing.Size(100, 23)
		Me.lbTotal.TabIndex = 53
		Me.lbTotal.Text = "0.00"
		Me.lbTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtTCoins
		'
		Me.txtTCoins.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtTCoins.Location = New System.Drawing.Point(342, 257)
		Me.txtTCoins.Name = "txtTCoins"
		Me.txtTCoins.ReadOnly = true
		Me.txtTCoins.Size = New System.Drawing.Size(100, 29)
		Me.txtTCoins.TabIndex = 52
		Me.txtTCoins.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtT20
		'
		Me.txtT20.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtT20.Location = New System.Drawing.Point(342, 222)
		Me.txtT20.Name = "txtT20"
		Me.txtT20.ReadOnly = true
		Me.txtT20.Size = New System.Drawing.Size(100, 29)
		Me.txtT20.TabIndex = 51
		Me.txtT20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtT50
		'
		Me.txtT50.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtT50.Location = New System.Drawing.Point(342, 187)
		Me.txtT50.Name = "txtT50"
		Me.txtT50.ReadOnly = true
		Me.txtT50.Size = New System.Drawing.Size(100, 29)
		Me.txtT50.TabIndex = 50
		Me.txtT50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtT100
		'
		Me.txtT100.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtT100.Location = New System.Drawing.Point(342, 152)
		Me.txtT100.Name = "txtT100"
		Me.txtT100.ReadOnly = true
		Me.txtT100.Size = New System.Drawing.Size(100, 29)
		Me.txtT100.TabIndex = 49
		Me.txtT100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtT200
		'
		Me.txtT200.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtT200.Location = New System.Drawing.Point(342, 117)
		Me.txtT200.Name = "txtT200"
		Me.txtT200.ReadOnly = true
		Me.txtT200.Size = New System.Drawing.Size(100, 29)
		Me.txtT200.TabIndex = 48
		Me.txtT200.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtT500
		'
		Me.txtT500.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtT500.Location = New System.Drawing.Point(342, 82)
		Me.txtT500.Name = "txtT500"
		Me.txtT500.ReadOnly = true
		Me.txtT500.Size = New System.Drawing.Size(100, 29)
		Me.txtT500.TabIndex = 47
		Me.txtT500.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtT1000
		'
		Me.txtT1000.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtT1000.Location = New System.Drawing.Point(342, 47)
		Me.txtT1000.Name = "txtT1000"
		Me.txtT1000.ReadOnly = true
		Me.txtT1000.Size = New System.Drawing.Size(100, 29)
		Me.txtT1000.TabIndex = 46
		Me.txtT1000.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtTCheck
		'
		Me.txtTCheck.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtTCheck.Location = New System.Drawing.Point(342, 12)
		Me.txtTCheck.Name = "txtTCheck"
		Me.txtTCheck.ReadOnly = true
		Me.txtTCheck.Size = New System.Drawing.Size(100, 29)
		Me.txtTCheck.TabIndex = 45
		Me.txtTCheck.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'btnCancel
		'
		Me.btnCancel.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnCancel.Location = New System.Drawing.Point(342, 352)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Size = New System.Drawing.Size(108, 38)
		Me.btnCancel.TabIndex = 44
		Me.btnCancel.Text = "Cancel"
		Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnCancel.UseVisualStyleBackColor = true
		AddHandler Me.btnCancel.Click, AddressOf Me.BtnCancelClick
		'
		'btnSave
		'
		Me.btnSave.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnSave.Location = New System.Drawing.Point(228, 352)
		Me.btnSave.Name = "btnSave"
		Me.btnSave.Size = New System.Drawing.Size(108, 38)
		Me.btnSave.TabIndex = 43
		Me.btnSave.Text = "Save"
		Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnSave.UseVisualStyleBackColor = true
		AddHandler Me.btnSave.Click, AddressOf Me.BtnSaveClick
		'
		'label8
		'
		Me.label8.AutoSize = true
		Me.label8.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label8.Location = New System.Drawing.Point(16, 260)
		Me.label8.Name = "label8"
		Me.label8.Size = New System.Drawing.Size(49, 21)
		Me.label8.TabIndex = 42
		Me.label8.Text = "Coins"
		'
		'txtECoins
		'
		Me.txtECoins.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtECoins.Location = New System.Drawing.Point(71, 257)
		Me.txtECoins.Name = "txtECoins"
		Me.txtECoins.Size = New System.Drawing.Size(265, 29)
		Me.txtECoins.TabIndex = 38
		Me.txtECoins.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		AddHandler Me.txtECoins.TextChanged, AddressOf Me.TxtECoinsTextChanged
		'
		'label7
		'
		Me.label7.AutoSize = true
		Me.label7.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label7.Location = New System.Drawing.Point(30, 225)
		Me.label7.Name = "label7"
		Me.label7.Size = New System.Drawing.Size(35, 21)
		Me.label7.TabIndex = 41
		Me.label7.Text = "20s"
		'
		'txtE20
		'
		Me.txtE20.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtE20.Location = New System.Drawing.Point(71, 222)
		Me.txtE20.Name = "txtE20"
		Me.txtE20.Size = New System.Drawing.Size(265, 29)
		Me.txtE20.TabIndex = 36
		Me.txtE20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		AddHandler Me.txtE20.TextChanged, AddressOf Me.TxtE20TextChanged
		'
		'label6
		'
		Me.label6.AutoSize = true
		Me.label6.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label6.Location = New System.Drawing.Point(30, 190)
		Me.label6.Name = "label6"
		Me.label6.Size = New System.Drawing.Size(35, 21)
		Me.label6.TabIndex = 40
		Me.label6.Text = "50s"
		'
		'txtE50
		'
		Me.txtE50.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtE50.Location = New System.Drawing.Point(71, 187)
		Me.txtE50.Name = "txtE50"
		Me.txtE50.Size = New System.Drawing.Size(265, 29)
		Me.txtE50.TabIndex = 35
		Me.txtE50.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		AddHandler Me.txtE50.TextChanged, AddressOf Me.TxtE50TextChanged
		'
		'label5
		'
		Me.label5.AutoSize = true
		Me.label5.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label5.Location = New System.Drawing.Point(21, 155)
		Me.label5.Name = "label5"
		Me.label5.Size = New System.Drawing.Size(44, 21)
		Me.label5.TabIndex = 39
		Me.label5.Text = "100s"
		'
		'txtE100
		'
		Me.txtE100.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtE100.Location = New System.Drawing.Point(71, 152)
		Me.txtE100.Name = "txtE100"
		Me.txtE100.Size = New System.Drawing.Size(265, 29)
		Me.txtE100.TabIndex = 33
		Me.txtE100.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		AddHandler Me.txtE100.TextChanged, AddressOf Me.TxtE100TextChanged
		'
		'label4
		'
		Me.label4.AutoSize = true
		Me.label4.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label4.Location = New System.Drawing.Point(21, 120)
		Me.label4.Name = "label4"
		Me.label4.Size = New System.Drawing.Size(44, 21)
		Me.label4.TabIndex = 37
		Me.label4.Text = "200s"
		'
		'txtE200
		'
		Me.txtE200.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtE200.Location = New System.Drawing.Point(71, 117)
		Me.txtE200.Name = "txtE200"
		Me.txtE200.Size = New System.Drawing.Size(265, 29)
		Me.txtE200.TabIndex = 32
		Me.txtE200.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		AddHandler Me.txtE200.TextChanged, AddressOf Me.TxtE200TextChanged
		'
		'label3
		'
		Me.label3.AutoSize = true
		Me.label3.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label3.Location = New System.Drawing.Point(21, 85)
		Me.label3.Name = "label3"
		Me.label3.Size = New System.Drawing.Size(44, 21)
		Me.label3.TabIndex = 34
		Me.label3.Text = "500s"
		'
		'txtE500
		'
		Me.txtE500.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtE500.Location = New System.Drawing.Point(71, 82)
		Me.txtE500.Name = "txtE500"
		Me.txtE500.Size = New System.Drawing.Size(265, 29)
		Me.txtE500.TabIndex = 30
		Me.txtE500.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		AddHandler Me.txtE500.TextChanged, AddressOf Me.TxtE500TextChanged
		'
		'label2
		'
		Me.label2.AutoSize = true
		Me.label2.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label2.Location = New System.Drawing.Point(12, 50)
		Me.label2.Name = "label2"
		Me.label2.Size = New System.Drawing.Size(53, 21)
		Me.label2.TabIndex = 31
		Me.label2.Text = "1000s"
		'
		'txtE1000
		'
		Me.txtE1000.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtE1000.Location = New System.Drawing.Point(71, 47)
		Me.txtE1000.Name = "txtE1000"
		Me.txtE1000.Size = New System.Drawing.Size(265, 29)
		Me.txtE1000.TabIndex = 29
		Me.txtE1000.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		AddHandler Me.txtE1000.TextChanged, AddressOf Me.TxtE1000TextChanged
		'
		'label1
		'
		Me.label1.AutoSize = true
		Me.label1.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label1.Location = New System.Drawing.Point(6, 15)
		Me.label1.Name = "label1"
		Me.label1.Size = New System.Drawing.Size(59, 21)
		Me.label1.TabIndex = 27
		Me.label1.Text = "Checks"
		'
		'txtECheck
		'
		Me.txtECheck.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtECheck.Location = New System.Drawing.Point(71, 12)
		Me.txtECheck.Name = "txtECheck"
		Me.txtECheck.Size = New System.Drawing.Size(265, 29)
		Me.txtECheck.TabIndex = 28
		Me.txtECheck.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		AddHandler Me.txtECheck.TextChanged, AddressOf Me.TxtECheckTextChanged
		'
		'FRMDENOMINATION_ENTRY1
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(461, 400)
		Me.ControlBox = false
		Me.Controls.Add(Me.lbTotal)
		Me.Controls.Add(Me.txtTCoins)
		Me.Controls.Add(Me.txtT20)
		Me.Controls.Add(Me.txtT50)
		Me.Controls.Add(Me.txtT100)
		Me.Controls.Add(Me.txtT200)
		Me.Controls.Add(Me.txtT500)
		Me.Controls.Add(Me.txtT1000)
		Me.Controls.Add(Me.txtTCheck)
		Me.Controls.Add(Me.btnCancel)
		Me.Controls.Add(Me.btnSave)
		Me.Controls.Add(Me.label8)
		Me.Controls.Add(Me.txtECoins)
		Me.Controls.Add(Me.label7)
		Me.Controls.Add(Me.txtE20)
		Me.Controls.Add(Me.label6)
		Me.Controls.Add(Me.txtE50)
		Me.Controls.Add(Me.label5)
		Me.Controls.Add(Me.txtE100)
		Me.Controls.Add(Me.label4)
		Me.Controls.Add(Me.txtE200)
		Me.Controls.Add(Me.label3)
		Me.Controls.Add(Me.txtE500)
		Me.Controls.Add(Me.label2)
		Me.Controls.Add(Me.txtE1000)
		Me.Controls.Add(Me.label1)
		Me.Controls.Add(Me.txtECheck)
		Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Name = "FRMDENOMINATION_ENTRY1"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "CASH DENOMINATION ENTRY"
		AddHandler Me.FormClosing, AddressOf Me.FRMDENOMINATION_ENTRY1FormClosing
		AddHandler Me.Load, AddressOf Me.FRMDENOMINATION_ENTRY1Load
		Me.ResumeLayout(false)
		Me.PerformLayout
	End Sub
	Private txtECheck As System.Windows.Forms.TextBox
	Private label1 As System.Windows.Forms.Label
	Private txtE1000 As System.Windows.Forms.TextBox
	Private label2 As System.Windows.Forms.Label
	Private txtE500 As System.Windows.Forms.TextBox
	Private label3 As System.Windows.Forms.Label
	Private txtE200 As System.Windows.Forms.TextBox
	Private label4 As System.Windows.Forms.Label
	Private txtE100 As System.Windows.Forms.TextBox
	Private label5 As System.Windows.Forms.Label
	Private txtE50 As System.Windows.Forms.TextBox
	Private label6 As System.Windows.Forms.Label
	Private txtE20 As System.Windows.Forms.TextBox
	Private label7 As System.Windows.Forms.Label
	Private txtECoins As System.Windows.Forms.TextBox
	Private label8 As System.Windows.Forms.Label
	Private btnSave As System.Windows.Forms.Button
	Private btnCancel As System.Windows.Forms.Button
	Private txtTCheck As System.Windows.Forms.TextBox
	Private txtT1000 As System.Windows.Forms.TextBox
	Private txtT500 As System.Windows.Forms.TextBox
	Private txtT200 As System.Windows.Forms.TextBox
	Private txtT100 As System.Windows.Forms.TextBox
	Private txtT50 As System.Windows.Forms.TextBox
	Private txtT20 As System.Windows.Forms.TextBox
	Private txtTCoins As System.Windows.Forms.TextBox
	Private lbTotal As System.Windows.Forms.Label
End Class
