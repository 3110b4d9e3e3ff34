Partial Class FRMTAXI_DISPATCHING
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Designer variable used to keep track of non-visual components.
	''' </summary>
	Private components As System.ComponentModel.IContainer
	
	''' <summary>
	''' Disposes resources used by the form.
	''' </summary>
	''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If components IsNot Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub
	
	''' <summary>
	''' This method is required for Windows Forms designer support.
	''' Do not change the method contents inside the source code editor. The Forms designer might
	''' not be able to load this method if it was changed manually.
	''' </summary>
	Private Sub InitializeComponent()
		Me.txtUnit = New System.Windows.Forms.TextBox
		Me.btnDispatch = New System.Windows.Forms.Button
		Me.txtDriver = New System.Windows.Forms.TextBox
		Me.label1 = New System.Windows.Forms.Label
		Me.label2 = New System.Windows.Forms.Label
		Me.btnDriver = New System.Windows.Forms.Button
		Me.btnCancel = New System.Windows.Forms.Button
		Me.txtAssign = New System.Windows.Forms.TextBox
		Me.label6 = New System.Windows.Forms.Label
		Me.cbLOA = New System.Windows.Forms.CheckBox
		Me.dt = New System.Windows.Forms.DateTimePicker
		Me.label3 = New System.Windows.Forms.Label
		Me.nudDays = New System.Windows.Forms.NumericUpDown
		Me.label4 = New System.Windows.Forms.Label
		CType(Me.nudDays, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout
		'
		'txtUnit
		'
		Me.txtUnit.Location = New System.Drawing.Point(13, 44)
		Me.txtUnit.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.txtUnit.Multiline = true
		Me.txtUnit.Name = "txtUnit"
		Me.txtUnit.ReadOnly = true
		Me.txtUnit.Size = New System.Drawing.Size(244, 99)
		Me.txtUnit.TabIndex = 0
		Me.txtUnit.TabStop = false
		'
		'btnDispatch
		'
		Me.btnDispatch.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnDispatch.Location = New System.Drawing.Point(301, 245)
		Me.btnDispatch.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.btnDispatch.Name = "btnDispatch"
		Me.btnDispatch.Size = New System.Drawing.Size(118, 38)
		Me.btnDispatch.TabIndex = 4
		Me.btnDispatch.Text = "Dispatch"
		Me.btnDispatch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnDispatch.UseVisualStyleBackColor = true
		AddHandler Me.btnDispatch.Click, AddressOf Me.BtnDispatchClick
		'
		'txtDriver
		'
		Me.txtDriver.Location = New System.Drawing.Point(265, 44)
		Me.txtDriver.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.txtDriver.Multiline = true
		Me.txtDriver.Name = "txtDriver"
		Me.txtDriver.ReadOnly = true
		Me.txtDriver.Size = New System.Drawing.Size(280, 99)
		Me.txtDriver.TabIndex = 2
		Me.txtDriver.TabStop = false
		'
		'label1
		'
		Me.label1.AutoSize = true
		Me.label1.Font = New System.Drawing.Font("Segoe UI Semibold", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label1.Location = New System.Drawing.Point(13, 18)
		Me.label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.label1.Name = "label1"
		Me.label1.Size = New System.Drawing.Size(71, 21)
		Me.label1.TabIndex = 3
		Me.label1.Text = "Taxi Unit"
		'
		'label2
		'
		Me.label2.AutoSize = true
		Me.label2.Font = New System.Drawing.Font("Segoe UI Semibold", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label2.Location = New System.Drawing.Point(272, 18)
		Me.label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.label2.Name = "label2"
		Me.label2.Size = New System.Drawing.Size(54, 21)
		Me.label2.TabIndex = 4
		Me.label2.Text = "Driver"
		'
		'btnDriver
		'
		Me.btnDriver.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnDriver.Location = New System.Drawing.Point(397, 14)
		Me.btnDriver.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.btnDriver.Name = "btnDriver"
		Me.btnDriver.Size = New System.Drawing.Size(148, 28)
		Me.btnDriver.TabIndex = 1
		Me.btnDriver.Text = "Driver List"
		Me.btnDriver.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnDriver.UseVisualStyleBackColor = true
		AddHandler Me.btnDriver.Click, AddressOf Me.BtnDriverClick
		'
		'btnCancel
		'
		Me.btnCancel.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnCancel.Location = New System.Drawing.Point(427, 245)
		Me.btnCancel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Size = New System.Drawing.Size(118, 38)
		Me.btnCancel.TabIndex = 5
		Me.btnCancel.Text = "Cancel"
		Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnCancel.UseVisualStyleBackColor = true
		AddHandler Me.btnCancel.Click, AddressOf Me.BtnCancelClick
		'
		'txtAssign
		'
		Me.txtAssign.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtAssign.Location = New System.Drawing.Point(139, 151)
		Me.txtAssign.Name = "txtAssign"
		Me.txtAssign.ReadOnly = true
		Me.txtAssign.Size = New System.Drawing.Size(317, 25)
		Me.txtAssign.TabIndex = 13
		'
		'label6
		'
		Me.label6.AutoSize = true
		Me.label6.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label6.Location = New System.Drawing.Point(13, 151)
		Me.label6.Name = "label6"
		Me.label6.Size = New System.Drawing.Size(120, 21)
		Me.label6.TabIndex = 12
		Me.label6.Text = "Assigned Driver"
		'
		'cbLOA
		'
		Me.cbLOA.AutoSize = true
		Me.cbLOA.Enabled = false
		Me.cbLOA.Location = New System.Drawing.Point(462, 151)
		Me.cbLOA.Name = "cbLOA"
		Me.cbLOA.Size = New System.Drawing.Size(83, 25)
		Me.cbLOA.TabIndex = 14
		Me.cbLOA.Text = "On LOA"
		Me.cbLOA.UseVisualStyleBackColor = true
		'
		'dt
		'
		Me.dt.Location = New System.Drawing.Point(97, 196)
		Me.dt.Name = "dt"
		Me.dt.Size = New System.Drawing.Size(286, 29)
		Me.dt.TabIndex = 2
		'
		'label3
		'
		Me.label3.AutoSize = true
		Me.label3.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label3.Location = New System.Drawing.Point(13, 202)
		Me.label3.Name = "label3"
		Me.label3.Size = New System.Drawing.Size(78, 21)
		Me.label3.TabIndex = 16
		Me.label3.Text = "Start Date"
		'
		'nudDays
		'
		Me.nudDays.Location = New System.Drawing.Point(489, 196)
		Me.nudDays.Name = "nudDays"
		Me.nudDays.Size = New System.Drawing.Size(56, 29)
		Me.nudDays.TabIndex = 3
		'
		'label4
		'
		Me.label4.AutoSize = true
		Me.label4.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label4.Location = New System.Drawing.Point(393, 200)
		Me.label4.Name = "label4"
		Me.label4.Size = New System.Drawing.Size(90, 21)
		Me.label4.TabIndex = 18
		Me.label4.Text = "No. of Days"
		'
		'FRMTAXI_DISPATCHING
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(9!, 21!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(564, 297)
		Me.ControlBox = false
		Me.Controls.Add(Me.label4)
		Me.Controls.Add(Me.nudDays)
		Me.Controls.Add(Me.label3)
		Me.Controls.Add(Me.dt)
		Me.Controls.Add(Me.cbLOA)
		Me.Controls.Add(Me.txtAssign)
		Me.Controls.Add(Me.label6)
		Me.Controls.Add(Me.btnCancel)
		Me.Controls.Add(Me.btnDriver)
		Me.Controls.Add(Me.label2)
		Me.Controls.Add(Me.label1)
		Me.Controls.Add(Me.txtDriver)
		Me.Controls.Add(Me.btnDispatch)
		Me.Controls.Add(Me.txtUnit)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.KeyPreview = true
		Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.Name = "FRMTAXI_DISPATCHING"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "DISPATCHING"
		AddHandler FormClosing, AddressOf Me.FRMTAXI_DISPATCHINGFormClosing
		AddHandler Load, AddressOf Me.FRMTAXI_DISPATCHINGLoad
		AddHandler KeyDown, AddressOf Me.FRMTAXI_DISPATCHINGKeyDown
		CType(Me.nudDays,System.ComponentModel.ISupportInitialize).EndInit
		Me.ResumeLayout(false)
		Me.PerformLayout
	End Sub
	Private label4 As System.Windows.Forms.Label
	Private nudDays As System.Windows.Forms.NumericUpDown
	Private label3 As System.Windows.Forms.Label
	Private dt As System.Windows.Forms.DateTimePicker
	Private cbLOA As System.Windows.Forms.CheckBox
	Private label6 As System.Windows.Forms.Label
	Private txtAssign As System.Windows.Forms.TextBox
	Private btnCancel As System.Windows.Forms.Button
	Private btnDriver As System.Windows.Forms.Button
	Private label2 As System.Windows.Forms.Label
	Private label1 As System.Windows.Forms.Label
	Private txtDriver As System.Windows.Forms.TextBox
	Private txtUnit As System.Windows.Forms.TextBox
	Private btnDispatch As System.Windows.Forms.Button
End Class
