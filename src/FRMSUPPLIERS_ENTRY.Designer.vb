<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMSUPPLIERS_ENTRY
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
		Me.txtAddress = New System.Windows.Forms.TextBox()
		Me.label3 = New System.Windows.Forms.Label()
		Me.txtPerson = New System.Windows.Forms.TextBox()
		Me.label4 = New System.Windows.Forms.Label()
		Me.txtNumber = New System.Windows.Forms.TextBox()
		Me.btnSave = New System.Windows.Forms.Button()
		Me.btnClose = New System.Windows.Forms.Button()
		Me.SuspendLayout
		'
		'label1
		'
		Me.label1.AutoSize = true
		Me.label1.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label1.Location = New System.Drawing.Point(24, 15)
		Me.label1.Name = "label1"
		Me.label1.Text = "Supplier Name"
		'
		'txtName
		'
		Me.txtName.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtName.Location = New System.Drawing.Point(143, 12)
		Me.txtName.Name = "txtName"
		Me.txtName.Size = New System.Drawing.Size(571, 29)
		Me.txtName.TabIndex = 1
		'
		'label2
		'
		Me.label2.AutoSize = true
		Me.label2.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label2.Location = New System.Drawing.Point(70, 50)
		Me.label2.Name = "label2"
		Me.label2.Text = "Address"
		'
		'txtAddress
		'
		Me.txtAddress.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtAddress.Location = New System.Drawing.Point(143, 47)
		Me.txtAddress.Name = "txtAddress"
		Me.txtAddress.Size = New System.Drawing.Size(571, 29)
		Me.txtAddress.TabIndex = 2
		'
		'label3
		'
		Me.label3.AutoSize = true
		Me.label3.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label3.Location = New System.Drawing.Point(18, 85)
		Me.label3.Name = "label3"
		Me.label3.Text = "Contact Person"
		'
		'txtPerson
		'
		Me.txtPerson.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtPerson.Location = New System.Drawing.Point(143, 82)
		Me.txtPerson.Name = "txtPerson"
		Me.txtPerson.Size = New System.Drawing.Size(571, 29)
		Me.txtPerson.TabIndex = 3
		'
		'label4
		'
		Me.label4.AutoSize = true
		Me.label4.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label4.Location = New System.Drawing.Point(12, 120)
		Me.label4.Name = "label4"
		Me.label4.Text = "Contact Number"
		'
		'txtNumber
		'
		Me.txtNumber.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtNumber.Location = New System.Drawing.Point(143, 117)
		Me.txtNumber.Name = "txtNumber"
		Me.txtNumber.Size = New System.Drawing.Size(571, 29)
		Me.txtNumber.TabIndex = 4
		'
		'btnSave
		'
		Me.btnSave.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnSave.Location = New System.Drawing.Point(492, 152)
		Me.btnSave.Name = "btnSave"
		Me.btnSave.Size = New System.Drawing.Size(108, 28)
		Me.btnSave.TabIndex = 5
		Me.btnSave.Text = "Save"
		Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnSave.UseVisualStyleBackColor = true
		AddHandler Me.btnSave.Click, AddressOf Me.BtnSaveClick
		'
		'btnClose
		'
		Me.btnClose.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnClose.Location = New System.Drawing.Point(606, 152)
		Me.btnClose.Name = "btnClose"
		Me.btnClose.Size = New System.Drawing.Size(108, 28)
		Me.btnClose.TabIndex = 6
		Me.btnClose.Text = "Close"
		Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnClose.UseVisualStyleBackColor = true
		AddHandler Me.btnClose.Click, AddressOf Me.BtnCloseClick
		'
		'FRMSUPPLIERS_ENTRY
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(726, 209)
		Me.ControlBox = false
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Controls.Add(Me.btnClose)
		Me.Controls.Add(Me.btnSave)
		Me.Controls.Add(Me.txtNumber)
		Me.Controls.Add(Me.label4)
		Me.Controls.Add(Me.txtPerson)
		Me.Controls.Add(Me.label3)
		Me.Controls.Add(Me.txtAddress)
		Me.Controls.Add(Me.label2)
		Me.Controls.Add(Me.txtName)
		Me.Controls.Add(Me.label1)
		Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.KeyPreview = true
		Me.Name = "FRMSUPPLIERS_ENTRY"
		Me.Text = "MANAGE SUPPLIER"
		AddHandler FormClosing, AddressOf Me.FRMSUPPLIERS_ENTRYFormClosing
		AddHandler Load, AddressOf Me.FRMSUPPLIERS_ENTRYLoad
		AddHandler KeyDown, AddressOf Me.FRMSUPPLIERS_ENTRYKeyDown
		Me.ResumeLayout(false)
		Me.PerformLayout
	End Sub
	Private label1 As System.Windows.Forms.Label
	Private txtName As System.Windows.Forms.TextBox
	Private label2 As System.Windows.Forms.Label
	Private txtAddress As System.Windows.Forms.TextBox
	Private label3 As System.Windows.Forms.Label
	Private txtPerson As System.Windows.Forms.TextBox
	Private label4 As System.Windows.Forms.Label
	Private txtNumber As System.Windows.Forms.TextBox
	Private btnSave As System.Windows.Forms.Button
	Private btnClose As System.Windows.Forms.Button
End Class
