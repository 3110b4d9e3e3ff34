<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMACCIDENT_ADDITEM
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
	Private components As System.ComponentModel.IContainer
	
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.txtPart = New System.Windows.Forms.TextBox
		Me.label1 = New System.Windows.Forms.Label
		Me.label2 = New System.Windows.Forms.Label
		Me.txtAmt = New System.Windows.Forms.TextBox
		Me.btnOk = New System.Windows.Forms.Button
		Me.btnCancel = New System.Windows.Forms.Button
		Me.label3 = New System.Windows.Forms.Label
		Me.txtForm = New System.Windows.Forms.TextBox
		Me.SuspendLayout
		'
		'txtPart
		'
		Me.txtPart.Location = New System.Drawing.Point(89, 14)
		Me.txtPart.Multiline = true
		Me.txtPart.Name = "txtPart"
		Me.txtPart.ReadOnly = true
		Me.txtPart.Size = New System.Drawing.Size(295, 63)
		Me.txtPart.TabIndex = 2
		Me.txtPart.TabStop = false
		'
		'label1
		'
		Me.label1.AutoSize = true
		Me.label1.Location = New System.Drawing.Point(15, 17)
		Me.label1.Name = "label1"
		Me.label1.Size = New System.Drawing.Size(68, 17)
		Me.label1.TabIndex = 1
		Me.label1.Text = "Particulars"
		'
		'label2
		'
		Me.label2.AutoSize = true
		Me.label2.Location = New System.Drawing.Point(30, 117)
		Me.label2.Name = "label2"
		Me.label2.Size = New System.Drawing.Size(53, 17)
		Me.label2.TabIndex = 3
		Me.label2.Text = "Amount"
		'
		'txtAmt
		'
		Me.txtAmt.Location = New System.Drawing.Point(89, 114)
		Me.txtAmt.Name = "txtAmt"
		Me.txtAmt.Size = New System.Drawing.Size(295, 25)
		Me.txtAmt.TabIndex = 2
		'
		'btnOk
		'
		Me.btnOk.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnOk.Location = New System.Drawing.Point(162, 145)
		Me.btnOk.Name = "btnOk"
		Me.btnOk.Size = New System.Drawing.Size(108, 28)
		Me.btnOk.TabIndex = 3
		Me.btnOk.Text = "Ok"
		Me.btnOk.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnOk.UseVisualStyleBackColor = true
		AddHandler Me.btnOk.Click, AddressOf Me.BtnOkClick
		'
		'btnCancel
		'
		Me.btnCancel.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnCancel.Location = New System.Drawing.Point(276, 145)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Size = New System.Drawing.Size(108, 28)
		Me.btnCancel.TabIndex = 4
		Me.btnCancel.Text = "Cancel"
		Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnCancel.UseVisualStyleBackColor = true
		AddHandler Me.btnCancel.Click, AddressOf Me.BtnCancelClick
		'
		'label3
		'
		Me.label3.AutoSize = true
		Me.label3.Location = New System.Drawing.Point(20, 86)
		Me.label3.Name = "label3"
		Me.label3.Size = New System.Drawing.Size(63, 17)
		Me.label3.TabIndex = 7
		Me.label3.Text = "Form No."
		'
		'txtForm
		'
		Me.txtForm.Location = New System.Drawing.Point(89, 83)
		Me.txtForm.Name = "txtForm"
		Me.txtForm.Size = New System.Drawing.Size(295, 25)
		Me.txtForm.TabIndex = 1
		'
		'FRMACCIDENT_ADDITEM
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7!, 17!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(396, 185)
		Me.ControlBox = false
		Me.Controls.Add(Me.label3)
		Me.Controls.Add(Me.txtForm)
		Me.Controls.Add(Me.btnCancel)
		Me.Controls.Add(Me.btnOk)
		Me.Controls.Add(Me.label2)
		Me.Controls.Add(Me.txtAmt)
		Me.Controls.Add(Me.label1)
		Me.Controls.Add(Me.txtPart)
		Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.KeyPreview = true
		Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
		Me.Name = "FRMACCIDENT_ADDITEM"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "ADD PARTICULARS"
		AddHandler FormClosing, AddressOf Me.FRMACCIDENT_ADDITEMFormClosing
		AddHandler Load, AddressOf Me.FRMACCIDENT_ADDITEMLoad
		AddHandler KeyDown, AddressOf Me.FRMACCIDENT_ADDITEMKeyDown
		Me.ResumeLayout(false)
		Me.PerformLayout
	End Sub
	Private txtForm As System.Windows.Forms.TextBox
	Private label3 As System.Windows.Forms.Label
	Private btnCancel As System.Windows.Forms.Button
	Private btnOk As System.Windows.Forms.Button
	Private txtAmt As System.Windows.Forms.TextBox
	Private label2 As System.Windows.Forms.Label
	Private label1 As System.Windows.Forms.Label
	Private txtPart As System.Windows.Forms.TextBox
End Class
