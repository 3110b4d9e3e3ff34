Partial Class FRMTAXI_DETAILS_UPDATE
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
		Me.txtUnitNum = New System.Windows.Forms.TextBox()
		Me.btnSave = New System.Windows.Forms.Button()
		Me.txtPlateNum = New System.Windows.Forms.TextBox()
		Me.label2 = New System.Windows.Forms.Label()
		Me.txtBodyNum = New System.Windows.Forms.TextBox()
		Me.label3 = New System.Windows.Forms.Label()
		Me.btnCancel = New System.Windows.Forms.Button()
		Me.txtYear = New System.Windows.Forms.TextBox()
		Me.label4 = New System.Windows.Forms.Label()
		Me.txtMVFile = New System.Windows.Forms.TextBox()
		Me.label5 = New System.Windows.Forms.Label()
		Me.txtEngine = New System.Windows.Forms.TextBox()
		Me.label6 = New System.Windows.Forms.Label()
		Me.txtChassis = New System.Windows.Forms.TextBox()
		Me.label7 = New System.Windows.Forms.Label()
		Me.cmbClass = New System.Windows.Forms.ComboBox()
		Me.label8 = New System.Windows.Forms.Label()
		Me.btnNew = New System.Windows.Forms.Button()
		Me.txtAssign = New System.Windows.Forms.TextBox()
		Me.label9 = New System.Windows.Forms.Label()
		Me.btnAssign = New System.Windows.Forms.Button()
		Me.btnEdit = New System.Windows.Forms.Button()
		Me.btnDelete = New System.Windows.Forms.Button()
		Me.btnClear = New System.Windows.Forms.Button()
		Me.SuspendLayout
		'
		'label1
		'
		Me.label1.AutoSize = true
		Me.label1.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label1.Location = New System.Drawing.Point(17, 15)
		Me.label1.Name = "label1"
		Me.label1.Size = New System.Drawing.Size(67, 21)
		Me.label1.TabIndex = 0
		Me.label1.Text = "Unit No."
		'
		'txtUnitNum
		'
		Me.txtUnitNum.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtUnitNum.Location = New System.Drawing.Point(113, 12)
		Me.txtUnitNum.Name = "txtUnitNum"
		Me.txtUnitNum.Size = New System.Drawing.Size(133, 29)
		Me.txtUnitNum.TabIndex = 1
		'
		'btnSave
		'
		Me.btnSave.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnSave.Location = New System.Drawing.Point(321, 275)
		Me.btnSave.Name = "btnSave"
		Me.btnSave.Size = New System.Drawing.Size(98, 38)
		Me.btnSave.TabIndex = 12
		Me.btnSave.Text = "Save"
		Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnSave.UseVisualStyleBackColor = true
		AddHandler Me.btnSave.Click, AddressOf Me.BtnSaveClick
		'
		'txtPlateNum
		'
		Me.txtPlateNum.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtPlateNum.Location = New System.Drawing.Point(113, 47)
		Me.txtPlateNum.Name = "txtPlateNum"
		Me.txtPlateNum.Size = New System.Drawing.Size(133, 29)
		Me.txtPlateNum.TabIndex = 2
		'
		'label2
		'
		Me.label2.AutoSize = true
		Me.label2.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label2.Location = New System.Drawing.Point(17, 50)
		Me.label2.Name = "label2"
		Me.label2.Size = New System.Drawing.Size(72, 21)
		Me.label2.TabIndex = 3
		Me.label2.Text = "Plate No."
		'
		'txtBodyNum
		'
		Me.txtBodyNum.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtBodyNum.Location = New System.Drawing.Point(113, 82)
		Me.txtBodyNum.Name = "txtBodyNum"
		Me.txtBodyNum.Size = New System.Drawing.Size(664, 29)
		Me.txtBodyNum.TabIndex = 3
		'
		'label3
		'
		Me.label3.AutoSize = true
		Me.label3.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label3.Location = New System.Drawing.Point(17, 85)
		Me.label3.Name = "label3"
		Me.label3.Size = New System.Drawing.Size(73, 21)
		Me.label3.TabIndex = 5
		Me.label3.Text = "Body No."
		'
		'btnCancel
		'
		Me.btnCancel.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnCancel.Location = New System.Drawing.Point(679, 275)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Size = New System.Drawing.Size(98, 38)
		Me.btnCancel.TabIndex = 14
		Me.btnCancel.Text = "Cancel"
		Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnCancel.UseVisualStyleBackColor = true
		AddHandler Me.btnCancel.Click, AddressOf Me.BtnCancelClick
		'
		'txtYear
		'
		Me.txtYear.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtYear.Location = New System.Drawing.Point(113, 117)
		Me.txtYear.Name = "txtYear"
		Me.txtYear.Size = New System.Drawing.Size(664, 29)
		Me.txtYear.TabIndex = 4
		'
		'label4
		'
		Me.label4.AutoSize = true
		Me.label4.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label4.Location = New System.Drawing.Point(17, 120)
		Me.label4.Name = "label4"
		Me.label4.Size = New System.Drawing.Size(88, 21)
		Me.label4.TabIndex = 7
		Me.label4.Text = "Year Model"
		'
		'txtMVFile
		'
		Me.txtMVFile.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtMVFile.Location = New System.Drawing.Point(113, 152)
		Me.txtMVFile.Name = "txtMVFile"
		Me.txtMVFile.Size = New System.Drawing.Size(664, 29)
		Me.txtMVFile.TabIndex = 5
		'
		'label5
		'
		Me.label5.AutoSize = true
		Me.label5.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label5.Location = New System.Drawing.Point(17, 155)
		Me.label5.Name = "label5"
		Me.label5.Size = New System.Drawing.Size(90, 21)
		Me.label5.TabIndex = 9
		Me.label5.Text = "MV File No."
		'
		'txtEngine
		'
		Me.txtEngine.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtEngine.Location = New System.Drawing.Point(113, 187)
		Me.txtEngine.Name = "txtEngine"
		Me.txtEngine.Size = New System.Drawing.Size(664, 29)
		Me.txtEngine.TabIndex = 6
		'
		'label6
		'
		Me.label6.AutoSize = true
		Me.label6.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label6.Location = New System.Drawing.Point(17, 190)
		Me.label6.Name = "label6"
		Me.label6.Size = New System.Drawing.Size(85, 21)
		Me.label6.TabIndex = 11
		Me.label6.Text = "Engine No."
		'
		'txtChassis
		'
		Me.txtChassis.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtChassis.Location = New System.Drawing.Point(113, 222)
		Me.txtChassis.Name = "txtChassis"
		Me.txtChassis.Size = New System.Drawing.Size(664, 29)
		Me.txtChassis.TabIndex = 7
		'
		'label7
		'
		Me.label7.AutoSize = true
		Me.label7.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label7.Location = New System.Drawing.Point(17, 225)
		Me.label7.Name = "label7"
		Me.label7.Size = New System.Drawing.Size(90, 21)
		Me.label7.TabIndex = 13
		Me.label7.Text = "Chassis No."
		'
		'cmbClass
		'
		Me.cmbClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbClass.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.cmbClass.FormattingEnabled = true
		Me.cmbClass.Items.AddRange(New Object() {"- SELECT - ", "SUPERMAN", "BATMAN", "IRONMAN"})
		Me.cmbClass.Location = New System.Drawing.Point(359, 12)
		Me.cmbClass.Name = "cmbClass"
		Me.cmbClass.Size = New System.Drawing.Size(418, 29)
		Me.cmbClass.TabIndex = 8
		'
		'label8
		'
		Me.label8.AutoSize = true
		Me.label8.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label8.Location = New System.Drawing.Point(252, 15)
		Me.label8.Name = "label8"
		Me.label8.Size = New System.Drawing.Size(101, 21)
		Me.label8.TabIndex = 15
		Me.label8.Text = "Classification"
		'
		'btnNew
		'
		Me.btnNew.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnNew.Location = New System.Drawing.Point(113, 275)
		Me.btnNew.Name = "btnNew"
		Me.btnNew.Size = New System.Drawing.Size(98, 38)
		Me.btnNew.TabIndex = 10
		Me.btnNew.Text = "New"
		Me.btnNew.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnNew.UseVisualStyleBackColor = true
		AddHandler Me.btnNew.Click, AddressOf Me.BtnNewClick
		'
		'txtAssign
		'
		Me.txtAssign.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtAssign.Location = New System.Drawing.Point(378, 47)
		Me.txtAssign.Name = "txtAssign"
		Me.txtAssign.ReadOnly = true
		Me.txtAssign.Size = New System.Drawing.Size(284, 29)
		Me.txtAssign.TabIndex = 17
		Me.txtAssign.TabStop = false
		'
		'label9
		'
		Me.label9.AutoSize = true
		Me.label9.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label9.Location = New System.Drawing.Point(252, 50)
		Me.label9.Name = "label9"
		Me.label9.Size = New System.Drawing.Size(120, 21)
		Me.label9.TabIndex = 18
		Me.label9.Text = "Assigned Driver"
		'
		'btnAssign
		'
		Me.btnAssign.Enabled = false
		Me.btnAssign.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnAssign.Location = New System.Drawing.Point(668, 47)
		Me.btnAssign.Name = "btnAssign"
		Me.btnAssign.Size = New System.Drawing.Size(62, 31)
		Me.btnAssign.TabIndex = 9
		Me.btnAssign.Text = "Lookup"
		Me.btnAssign.UseVisualStyleBackColor = true
		AddHandler Me.btnAssign.Click, AddressOf Me.BtnAssignClick
		'
		'btnEdit
		'
		Me.btnEdit.Enabled = false
		Me.btnEdit.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnEdit.Location = New System.Drawing.Point(217, 275)
		Me.btnEdit.Name = "btnEdit"
		Me.btnEdit.Size = New System.Drawing.Size(98, 38)
		Me.btnEdit.TabIndex = 11
		Me.btnEdit.Text = "Edit"
		Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnEdit.UseVisualStyleBackColor = true
		AddHandler Me.btnEdit.Click, AddressOf Me.BtnEditClick
		'
		'btnDelete
		'
		Me.btnDelete.Enabled = false
		Me.btnDelete.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnDelete.Location = New System.Drawing.Point(425, 275)
		Me.btnDelete.Name = "btnDelete"
		Me.btnDelete.Size = New System.Drawing.Size(98, 38)
		Me.btnDelete.TabIndex = 13
		Me.btnDelete.Text = "Delete"
		Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnDelete.UseVisualStyleBackColor = true
		AddHandler Me.btnDelete.Click, AddressOf Me.BtnDeleteClick
		'
		'btnClear
		'
		Me.btnClear.Enabled = false
		Me.btnClear.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnClear.Location = New System.Drawing.Point(731, 47)
		Me.btnClear.Name = "btnClear"
		Me.btnClear.Size = New System.Drawing.Size(46, 31)
		Me.btnClear.TabIndex = 19
		Me.btnClear.Text = "Clear"
		Me.btnClear.UseVisualStyleBackColor = true
		AddHandler Me.btnClear.Click, AddressOf Me.BtnClearClick
		'
		'FRMTAXI_DETAILS_UPDATE
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(789, 325)
		Me.ControlBox = false
		Me.Controls.Add(Me.btnClear)
		Me.Controls.Add(Me.btnDelete)
		Me.Controls.Add(Me.btnEdit)
		Me.Controls.Add(Me.btnAssign)
		Me.Controls.Add(Me.txtAssign)
		Me.Controls.Add(Me.label9)
		Me.Controls.Add(Me.btnNew)
		Me.Controls.Add(Me.label8)
		Me.Controls.Add(Me.cmbClass)
		Me.Controls.Add(Me.txtChassis)
		Me.Controls.Add(Me.label7)
		Me.Controls.Add(Me.txtEngine)
		Me.Controls.Add(Me.label6)
		Me.Controls.Add(Me.txtMVFile)
		Me.Controls.Add(Me.label5)
		Me.Controls.Add(Me.txtYear)
		Me.Controls.Add(Me.label4)
		Me.Controls.Add(Me.btnCancel)
		Me.Controls.Add(Me.txtBodyNum)
		Me.Controls.Add(Me.label3)
		Me.Controls.Add(Me.txtPlateNum)
		Me.Controls.Add(Me.label2)
		Me.Controls.Add(Me.btnSave)
		Me.Controls.Add(Me.txtUnitNum)
		Me.Controls.Add(Me.label1)
		Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.KeyPreview = true
		Me.Name = "FRMTAXI_DETAILS_UPDATE"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "MANAGE TAXI DETAILS"
		AddHandler FormClosing, AddressOf Me.FRMTAXI_DETAILS_UPDATEFormClosing
		AddHandler Load, AddressOf Me.FRMTAXI_DETAILS_UPDATELoad
		AddHandler KeyDown, AddressOf Me.FRMTAXI_DETAILS_UPDATEKeyDown
		Me.ResumeLayout(false)
		Me.PerformLayout
	End Sub
	Private btnClear As System.Windows.Forms.Button
	Private btnDelete As System.Windows.Forms.Button
	Private btnEdit As System.Windows.Forms.Button
	Private btnAssign As System.Windows.Forms.Button
	Private label9 As System.Windows.Forms.Label
	Private txtAssign As System.Windows.Forms.TextBox
	Private btnNew As System.Windows.Forms.Button
	Private label8 As System.Windows.Forms.Label
	Private cmbClass As System.Windows.Forms.ComboBox
	Private label7 As System.Windows.Forms.Label
	Private txtChassis As System.Windows.Forms.TextBox
	Private label6 As System.Windows.Forms.Label
	Private txtEngine As System.Windows.Forms.TextBox
	Private label5 As System.Windows.Forms.Label
	Private txtMVFile As System.Windows.Forms.TextBox
	Private label4 As System.Windows.Forms.Label
	Private txtYear As System.Windows.Forms.TextBox
	Private btnCancel As System.Windows.Forms.Button
	Private label3 As System.Windows.Forms.Label
	Private txtBodyNum As System.Windows.Forms.TextBox
	Private label2 As System.Windows.Forms.Label
	Private txtPlateNum As System.Windows.Forms.TextBox
	Private btnSave As System.Windows.Forms.Button
	Private txtUnitNum As System.Windows.Forms.TextBox
	Private label1 As System.Windows.Forms.Label
End Class
