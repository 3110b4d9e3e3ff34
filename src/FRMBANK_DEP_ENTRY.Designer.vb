<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMBANK_DEP_ENTRY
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
		Me.dtDate = New System.Windows.Forms.DateTimePicker()
		Me.label2 = New System.Windows.Forms.Label()
		Me.txtAmt = New System.Windows.Forms.TextBox()
		Me.label3 = New System.Windows.Forms.Label()
		Me.txtBank = New System.Windows.Forms.TextBox()
		Me.label4 = New System.Windows.Forms.Label()
		Me.txtDesc = New System.Windows.Forms.TextBox()
		Me.btnSave = New System.Windows.Forms.Button()
		Me.btnCancel = New System.Windows.Forms.Button()
		Me.SuspendLayout
		'
		'label1
		'
		Me.label1.AutoSize = true
		Me.label1.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label1.Location = New System.Drawing.Point(90, 15)
		Me.label1.Name = "label1"
		Me.label1.Text = "Date"
		'
		'dtDate
		'
		Me.dtDate.CustomFormat = "MM/dd/yyyy"
		Me.dtDate.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.dtDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me.dtDate.Location = New System.Drawing.Point(143, 12)
		Me.dtDate.Name = "dtDate"
		Me.dtDate.Size = New System.Drawing.Size(140, 29)
		Me.dtDate.TabIndex = 1
		'
		'label2
		'
		Me.label2.AutoSize = true
		Me.label2.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label2.Location = New System.Drawing.Point(70, 50)
		Me.label2.Name = "label2"
		Me.label2.Text = "Amount"
		'
		'txtAmt
		'
		Me.txtAmt.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtAmt.Location = New System.Drawing.Point(143, 47)
		Me.txtAmt.Name = "txtAmt"
		Me.txtAmt.Size = New System.Drawing.Size(160, 29)
		Me.txtAmt.TabIndex = 2
		Me.txtAmt.ReadOnly = true
		Me.txtAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'label3
		'
		Me.label3.AutoSize = true
		Me.label3.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label3.Location = New System.Drawing.Point(90, 85)
		Me.label3.Name = "label3"
		Me.label3.Text = "Bank"
		'
		'txtBank
		'
		Me.txtBank.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtBank.Location = New System.Drawing.Point(143, 82)
		Me.txtBank.Name = "txtBank"
		Me.txtBank.Size = New System.Drawing.Size(325, 29)
		Me.txtBank.TabIndex = 3
		'
		'label4
		'
		Me.label4.AutoSize = true
		Me.label4.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label4.Location = New System.Drawing.Point(43, 120)
		Me.label4.Name = "label4"
		Me.label4.Text = "Description"
		'
		'txtDesc
		'
		Me.txtDesc.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtDesc.Location = New System.Drawing.Point(143, 117)
		Me.txtDesc.Name = "txtDesc"
		Me.txtDesc.Size = New System.Drawing.Size(325, 29)
		Me.txtDesc.TabIndex = 4
		'
		'btnSave
		'
		Me.btnSave.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnSave.Location = New System.Drawing.Point(246, 152)
		Me.btnSave.Name = "btnSave"
		Me.btnSave.Size = New System.Drawing.Size(108, 28)
		Me.btnSave.TabIndex = 5
		Me.btnSave.Text = "Save"
		Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnSave.UseVisualStyleBackColor = true
		AddHandler Me.btnSave.Click, AddressOf Me.BtnSaveClick
		'
		'btnCancel
		'
		Me.btnCancel.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnCancel.Location = New System.Drawing.Point(360, 152)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Size = New System.Drawing.Size(108, 28)
		Me.btnCancel.TabIndex = 6
		Me.btnCancel.Text = "Cancel"
		Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnCancel.UseVisualStyleBackColor = true
		AddHandler Me.btnCancel.Click, AddressOf Me.BtnCancelClick
		'
		'FRMBANK_DEP_ENTRY
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(480, 209)
		Me.ControlBox = false
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Controls.Add(Me.btnCancel)
		Me.Controls.Add(Me.btnSave)
		Me.Controls.Add(Me.txtDesc)
		Me.Controls.Add(Me.label4)
		Me.Controls.Add(Me.txtBank)
		Me.Controls.Add(Me.label3)
		Me.Controls.Add(Me.txtAmt)
		Me.Controls.Add(Me.label2)
		Me.Controls.Add(Me.dtDate)
		Me.Controls.Add(Me.label1)
		Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.KeyPreview = true
		Me.Name = "FRMBANK_DEP_ENTRY"
		Me.Text = "BANK DEPOSIT"
		AddHandler Load, AddressOf Me.FRMBANK_DEP_ENTRYLoad
		AddHandler KeyDown, AddressOf Me.FRMBANK_DEP_ENTRYKeyDown
		Me.ResumeLayout(false)
		Me.PerformLayout
	End Sub
	Private label1 As System.Windows.Forms.Label
	Private dtDate As System.Windows.Forms.DateTimePicker
	Private label2 As System.Windows.Forms.Label
	Private txtAmt As System.Windows.Forms.TextBox
	Private label3 As System.Windows.Forms.Label
	Private txtBank As System.Windows.Forms.TextBox
	Private label4 As System.Windows.Forms.Label
	Private txtDesc As System.Windows.Forms.TextBox
	Private btnSave As System.Windows.Forms.Button
	Private btnCancel As System.Windows.Forms.Button
End Class
