Partial Class FRMDRIVER_HISTORY_MANAGE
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
		Me.txtWork = New System.Windows.Forms.TextBox()
		Me.txtEmployer = New System.Windows.Forms.TextBox()
		Me.label2 = New System.Windows.Forms.Label()
		Me.txtYear = New System.Windows.Forms.TextBox()
		Me.label3 = New System.Windows.Forms.Label()
		Me.btnSave = New System.Windows.Forms.Button()
		Me.btnCancel = New System.Windows.Forms.Button()
		Me.txtAdd = New System.Windows.Forms.TextBox()
		Me.label4 = New System.Windows.Forms.Label()
		Me.SuspendLayout()
		'
		'label1
		'
		Me.label1.AutoSize = true
		Me.label1.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label1.Location = New System.Drawing.Point(12, 13)
		Me.label1.Name = "label1"
		Me.label1.Size = New System.Drawing.Size(111, 21)
		Me.label1.TabIndex = 0
		Me.label1.Text = "Previous Work"
		'
		'txtWork
		'
		Me.txtWork.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtWork.Location = New System.Drawing.Point(12, 37)
		Me.txtWork.Name = "txtWork"
		Me.txtWork.Size = New System.Drawing.Size(595, 29)
		Me.txtWork.TabIndex = 1
		'
		'txtEmployer
		'
		Me.txtEmployer.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtEmployer.Location = New System.Drawing.Point(12, 149)
		Me.txtEmployer.Name = "txtEmployer"
		Me.txtEmployer.Size = New System.Drawing.Size(595, 29)
		Me.txtEmployer.TabIndex = 3
		'
		'label2
		'
		Me.label2.AutoSize = true
		Me.label2.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label2.Location = New System.Drawing.Point(12, 125)
		Me.label2.Name = "label2"
		Me.label2.Size = New System.Drawing.Size(76, 21)
		Me.label2.TabIndex = 2
		Me.label2.Text = "Employer"
		'
		'txtYear
		'
		Me.txtYear.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtYear.Location = New System.Drawing.Point(12, 205)
		Me.txtYear.Name = "txtYear"
		Me.txtYear.Size = New System.Drawing.Size(595, 29)
		Me.txtYear.TabIndex = 4
		'
		'label3
		'
		Me.label3.AutoSize = true
		Me.label3.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label3.Location = New System.Drawing.Point(12, 181)
		Me.label3.Name = "label3"
		Me.label3.Size = New System.Drawing.Size(40, 21)
		Me.label3.TabIndex = 4
		Me.label3.Text = "Year"
		'
		'btnSave
		'
		Me.btnSave.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnSave.Location = New System.Drawing.Point(405, 240)
		Me.btnSave.Name = "btnSave"
		Me.btnSave.Size = New System.Drawing.Size(98, 38)
		Me.btnSave.TabIndex = 5
		Me.btnSave.Text = "Save"
		Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnSave.UseVisualStyleBackColor = true
		AddHandler Me.btnSave.Click, AddressOf Me.BtnSaveClick
		'
		'btnCancel
		'
		Me.btnCancel.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnCancel.Location = New System.Drawing.Point(509, 240)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Size = New System.Drawing.Size(98, 38)
		Me.btnCancel.TabIndex = 6
		Me.btnCancel.Text = "Cancel"
		Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnCancel.UseVisualStyleBackColor = true
		AddHandler Me.btnCancel.Click, AddressOf Me.BtnCancelClick
		'
		'txtAdd
		'
		Me.txtAdd.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtAdd.Location = New System.Drawing.Point(12, 93)
		Me.txtAdd.Name = "txtAdd"
		Me.txtAdd.Size = New System.Drawing.Size(595, 29)
		Me.txtAdd.TabIndex = 2
		'
		'label4
		'
		Me.label4.AutoSize = true
		Me.label4.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label4.Location = New System.Drawing.Point(12, 69)
		Me.label4.Name = "label4"
		Me.label4.Size = New System.Drawing.Size(107, 21)
		Me.label4.TabIndex = 6
		Me.label4.Text = "Work Address"
		'
		'FRMDRIVER_HISTORY_MANAGE
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(619, 288)
		Me.Controls.Add(Me.txtAdd)
		Me.Controls.Add(Me.label4)
		Me.Controls.Add(Me.btnCancel)
		Me.Controls.Add(Me.btnSave)
		Me.Controls.Add(Me.txtYear)
		Me.Controls.Add(Me.label3)
		Me.Controls.Add(Me.txtEmployer)
		Me.Controls.Add(Me.label2)
		Me.Controls.Add(Me.txtWork)
		Me.Controls.Add(Me.label1)
		Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.KeyPreview = true
		Me.MaximizeBox = false
		Me.MinimizeBox = false
		Me.Name = "FRMDRIVER_HISTORY_MANAGE"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "WORK EXPERIENCES"
		AddHandler FormClosing, AddressOf Me.FRMDRIVER_HISTORY_MANAGEFormClosing
		AddHandler Load, AddressOf Me.FRMDRIVER_HISTORY_MANAGELoad
		AddHandler KeyDown, AddressOf Me.FRMDRIVER_HISTORY_MANAGEKeyDown
		Me.ResumeLayout(false)
		Me.PerformLayout
	End Sub
	Private label4 As System.Windows.Forms.Label
	Private txtAdd As System.Windows.Forms.TextBox
	Private btnCancel As System.Windows.Forms.Button
	Private btnSave As System.Windows.Forms.Button
	Private label3 As System.Windows.Forms.Label
	Private txtYear As System.Windows.Forms.TextBox
	Private label2 As System.Windows.Forms.Label
	Private txtEmployer As System.Windows.Forms.TextBox
	Private txtWork As System.Windows.Forms.TextBox
	Private label1 As System.Windows.Forms.Label
End Class
