<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMPO_ENTRY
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
		Me.txtPONum = New System.Windows.Forms.TextBox()
		Me.label2 = New System.Windows.Forms.Label()
		Me.dtPO = New System.Windows.Forms.DateTimePicker()
		Me.label3 = New System.Windows.Forms.Label()
		Me.txtSupplier = New System.Windows.Forms.TextBox()
		Me.btnFind = New System.Windows.Forms.Button()
		Me.label4 = New System.Windows.Forms.Label()
		Me.txtDesc = New System.Windows.Forms.TextBox()
		Me.label5 = New System.Windows.Forms.Label()
		Me.txtAmt = New System.Windows.Forms.TextBox()
		Me.btnSave = New System.Windows.Forms.Button()
		Me.btnClose = New System.Windows.Forms.Button()
		Me.SuspendLayout
		'
		'label1
		'
		Me.label1.AutoSize = true
		Me.label1.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label1.Location = New System.Drawing.Point(48, 15)
		Me.label1.Name = "label1"
		Me.label1.Text = "PO Number"
		'
		'txtPONum
		'
		Me.txtPONum.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtPONum.Location = New System.Drawing.Point(143, 12)
		Me.txtPONum.Name = "txtPONum"
		Me.txtPONum.Size = New System.Drawing.Size(571, 29)
		Me.txtPONum.TabIndex = 1
		'
		'label2
		'
		Me.label2.AutoSize = true
		Me.label2.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label2.Location = New System.Drawing.Point(68, 50)
		Me.label2.Name = "label2"
		Me.label2.Text = "PO Date"
		'
		'dtPO
		'
		Me.dtPO.CustomFormat = "MM/dd/yyyy"
		Me.dtPO.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.dtPO.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me.dtPO.Location = New System.Drawing.Point(143, 47)
		Me.dtPO.Name = "dtPO"
		Me.dtPO.Size = New System.Drawing.Size(140, 29)
		Me.dtPO.TabIndex = 2
		'
		'label3
		'
		Me.label3.AutoSize = true
		Me.label3.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label3.Location = New System.Drawing.Point(66, 85)
		Me.label3.Name = "label3"
		Me.label3.Text = "Supplier"
		'
		'txtSupplier
		'
		Me.txtSupplier.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtSupplier.Location = New System.Drawing.Point(143, 82)
		Me.txtSupplier.Name = "txtSupplier"
		Me.txtSupplier.Size = New System.Drawing.Size(533, 29)
		Me.txtSupplier.TabIndex = 3
		Me.txtSupplier.ReadOnly = true
		'
		'btnFind
		'
		Me.btnFind.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnFind.Location = New System.Drawing.Point(682, 82)
		Me.btnFind.Name = "btnFind"
		Me.btnFind.Size = New System.Drawing.Size(32, 29)
		Me.btnFind.TabIndex = 4
		Me.btnFind.Text = "..."
		Me.btnFind.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnFind.UseVisualStyleBackColor = true
		AddHandler Me.btnFind.Click, AddressOf Me.BtnFindClick
		'
		'label4
		'
		Me.label4.AutoSize = true
		Me.label4.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label4.Location = New System.Drawing.Point(45, 120)
		Me.label4.Name = "label4"
		Me.label4.Text = "Description"
		'
		'txtDesc
		'
		Me.txtDesc.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtDesc.Location = New System.Drawing.Point(143, 117)
		Me.txtDesc.Name = "txtDesc"
		Me.txtDesc.Size = New System.Drawing.Size(571, 29)
		Me.txtDesc.TabIndex = 5
		'
		'label5
		'
		Me.label5.AutoSize = true
		Me.label5.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label5.Location = New System.Drawing.Point(72, 155)
		Me.label5.Name = "label5"
		Me.label5.Text = "Amount"
		'
		'txtAmt
		'
		Me.txtAmt.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtAmt.Location = New System.Drawing.Point(143, 152)
		Me.txtAmt.Name = "txtAmt"
		Me.txtAmt.Size = New System.Drawing.Size(160, 29)
		Me.txtAmt.TabIndex = 6
		Me.txtAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'btnSave
		'
		Me.btnSave.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnSave.Location = New System.Drawing.Point(492, 187)
		Me.btnSave.Name = "btnSave"
		Me.btnSave.Size = New System.Drawing.Size(108, 28)
		Me.btnSave.TabIndex = 7
		Me.btnSave.Text = "Save"
		Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnSave.UseVisualStyleBackColor = true
		AddHandler Me.btnSave.Click, AddressOf Me.BtnSaveClick
		'
		'btnClose
		'
		Me.btnClose.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnClose.Location = New System.Drawing.Point(606, 187)
		Me.btnClose.Name = "btnClose"
		Me.btnClose.Size = New System.Drawing.Size(108, 28)
		Me.btnClose.TabIndex = 8
		Me.btnClose.Text = "Close"
		Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnClose.UseVisualStyleBackColor = true
		AddHandler Me.btnClose.Click, AddressOf Me.BtnCloseClick
		'
		'FRMPO_ENTRY
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(726, 244)
		Me.ControlBox = false
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Controls.Add(Me.btnClose)
		Me.Controls.Add(Me.btnSave)
		Me.Controls.Add(Me.txtAmt)
		Me.Controls.Add(Me.label5)
		Me.Controls.Add(Me.txtDesc)
		Me.Controls.Add(Me.label4)
		Me.Controls.Add(Me.btnFind)
		Me.Controls.Add(Me.txtSupplier)
		Me.Controls.Add(Me.label3)
		Me.Controls.Add(Me.dtPO)
		Me.Controls.Add(Me.label2)
		Me.Controls.Add(Me.txtPONum)
		Me.Controls.Add(Me.label1)
		Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.KeyPreview = true
		Me.Name = "FRMPO_ENTRY"
		Me.Text = "MANAGE PURCHASE ORDER"
		AddHandler FormClosing, AddressOf Me.FRMPO_ENTRYFormClosing
		AddHandler Load, AddressOf Me.FRMPO_ENTRYLoad
		AddHandler KeyDown, AddressOf Me.FRMPO_ENTRYKeyDown
		Me.ResumeLayout(false)
		Me.PerformLayout
	End Sub
	Private label1 As System.Windows.Forms.Label
	Private txtPONum As System.Windows.Forms.TextBox
	Private label2 As System.Windows.Forms.Label
	Private dtPO As System.Windows.Forms.DateTimePicker
	Private label3 As System.Windows.Forms.Label
	Private txtSupplier As System.Windows.Forms.TextBox
	Private btnFind As System.Windows.Forms.Button
	Private label4 As System.Windows.Forms.Label
	Private txtDesc As System.Windows.Forms.TextBox
	Private label5 As System.Windows.Forms.Label
	Private txtAmt As System.Windows.Forms.TextBox
	Private btnSave As System.Windows.Forms.Button
	Private btnClose As System.Windows.Forms.Button
End Class
