<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMDRIVER_CHILD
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
		Me.label1 = New System.Windows.Forms.Label()
		Me.txtName = New System.Windows.Forms.TextBox()
		Me.label2 = New System.Windows.Forms.Label()
		Me.dtDOB = New System.Windows.Forms.DateTimePicker()
		Me.label3 = New System.Windows.Forms.Label()
		Me.txtGrade = New System.Windows.Forms.TextBox()
		Me.btnOk = New System.Windows.Forms.Button()
		Me.btnCancel = New System.Windows.Forms.Button()
		Me.SuspendLayout
		'
		'label1
		'
		Me.label1.AutoSize = true
		Me.label1.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label1.Location = New System.Drawing.Point(64, 15)
		Me.label1.Name = "label1"
		Me.label1.Text = "Name"
		'
		'txtName
		'
		Me.txtName.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtName.Location = New System.Drawing.Point(120, 12)
		Me.txtName.Name = "txtName"
		Me.txtName.Size = New System.Drawing.Size(298, 29)
		Me.txtName.TabIndex = 1
		'
		'label2
		'
		Me.label2.AutoSize = true
		Me.label2.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label2.Location = New System.Drawing.Point(12, 50)
		Me.label2.Name = "label2"
		Me.label2.Text = "Date of Birth"
		'
		'dtDOB
		'
		Me.dtDOB.CustomFormat = "MM/dd/yyyy"
		Me.dtDOB.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.dtDOB.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me.dtDOB.Location = New System.Drawing.Point(120, 47)
		Me.dtDOB.Name = "dtDOB"
		Me.dtDOB.Size = New System.Drawing.Size(140, 29)
		Me.dtDOB.TabIndex = 2
		'
		'label3
		'
		Me.label3.AutoSize = true
		Me.label3.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label3.Location = New System.Drawing.Point(10, 85)
		Me.label3.Name = "label3"
		Me.label3.Text = "Grade / Level"
		'
		'txtGrade
		'
		Me.txtGrade.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtGrade.Location = New System.Drawing.Point(120, 82)
		Me.txtGrade.Name = "txtGrade"
		Me.txtGrade.Size = New System.Drawing.Size(298, 29)
		Me.txtGrade.TabIndex = 3
		'
		'btnOk
		'
		Me.btnOk.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnOk.Location = New System.Drawing.Point(196, 119)
		Me.btnOk.Name = "btnOk"
		Me.btnOk.Size = New System.Drawing.Size(108, 28)
		Me.btnOk.TabIndex = 4
		Me.btnOk.Text = "Ok"
		Me.btnOk.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnOk.UseVisualStyleBackColor = true
		AddHandler Me.btnOk.Click, AddressOf Me.BtnOkClick
		'
		'btnCancel
		'
		Me.btnCancel.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnCancel.Location = New System.Drawing.Point(310, 119)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Size = New System.Drawing.Size(108, 28)
		Me.btnCancel.TabIndex = 5
		Me.btnCancel.Text = "Cancel"
		Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnCancel.UseVisualStyleBackColor = true
		AddHandler Me.btnCancel.Click, AddressOf Me.BtnCancelClick
		'
		'FRMDRIVER_CHILD
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(430, 175)
		Me.ControlBox = false
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Controls.Add(Me.btnCancel)
		Me.Controls.Add(Me.btnOk)
		Me.Controls.Add(Me.txtGrade)
		Me.Controls.Add(Me.label3)
		Me.Controls.Add(Me.dtDOB)
		Me.Controls.Add(Me.label2)
		Me.Controls.Add(Me.txtName)
		Me.Controls.Add(Me.label1)
		Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.KeyPreview = true
		Me.Name = "FRMDRIVER_CHILD"
		Me.Text = "CHILD"
		AddHandler FormClosing, AddressOf Me.FRMDRIVER_CHILDFormClosing
		AddHandler Load, AddressOf Me.FRMDRIVER_CHILDLoad
		AddHandler KeyDown, AddressOf Me.FRMDRIVER_CHILDKeyDown
		Me.ResumeLayout(false)
		Me.PerformLayout
	End Sub
	Private label1 As System.Windows.Forms.Label
	Private txtName As System.Windows.Forms.TextBox
	Private label2 As System.Windows.Forms.Label
	Private dtDOB As System.Windows.Forms.DateTimePicker
	Private label3 As System.Windows.Forms.Label
	Private txtGrade As System.Windows.Forms.TextBox
	Private btnOk As System.Windows.Forms.Button
	Private btnCancel As System.Windows.Forms.Button
End Class
