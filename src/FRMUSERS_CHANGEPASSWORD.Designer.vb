<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMUSERS_CHANGEPASSWORD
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
		Me.btnCancel = New System.Windows.Forms.Button()
		Me.btnSave = New System.Windows.Forms.Button()
		Me.label2 = New System.Windows.Forms.Label()
		Me.txtPassword = New System.Windows.Forms.TextBox()
		Me.SuspendLayout()
		'
		'btnCancel
		'
		Me.btnCancel.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnCancel.Location = New System.Drawing.Point(300, 60)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Size = New System.Drawing.Size(108, 38)
		Me.btnCancel.TabIndex = 37
		Me.btnCancel.TabStop = false
		Me.btnCancel.Text = "Cancel"
		Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnCancel.UseVisualStyleBackColor = true
		AddHandler Me.btnCancel.Click, AddressOf Me.BtnCancelClick
		'
		'btnSave
		'
		Me.btnSave.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnSave.Location = New System.Drawing.Point(186, 60)
		Me.btnSave.Name = "btnSave"
		Me.btnSave.Size = New System.Drawing.Size(108, 38)
		Me.btnSave.TabIndex = 36
		Me.btnSave.TabStop = false
		Me.btnSave.Text = "Save"
		Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnSave.UseVisualStyleBackColor = true
		AddHandler Me.btnSave.Click, AddressOf Me.BtnSaveClick
		'
		'label2
		'
		Me.label2.AutoSize = true
		Me.label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label2.Location = New System.Drawing.Point(12, 9)
		Me.label2.Name = "label2"
		Me.label2.Size = New System.Drawing.Size(147, 17)
		Me.label2.TabIndex = 35
		Me.label2.Text = "New Password for user:"
		'
		'txtPassword
		'
		Me.txtPassword.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtPassword.Location = New System.Drawing.Point(12, 29)
		Me.txtPassword.Name = "txtPassword"
		Me.txtPassword.Size = New System.Drawing.Size(396, 25)
		Me.txtPassword.TabIndex = 34
		'
		'FRMUSERS_CHANGEPASSWORD
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(418, 107)
		Me.ControlBox = false
		Me.Controls.Add(Me.btnCancel)
		Me.Controls.Add(Me.btnSave)
		Me.Controls.Add(Me.label2)
		Me.Controls.Add(Me.txtPassword)
		Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.KeyPreview = true
		Me.Name = "FRMUSERS_CHANGEPASSWORD"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "FORCE CHANGE PASSWORD"
		AddHandler Load, AddressOf Me.FRMUSERS_CHANGEPASSWORDLoad
		AddHandler KeyDown, AddressOf Me.FRMUSERS_CHANGEPASSWORDKeyDown
		Me.ResumeLayout(false)
		Me.PerformLayout
	End Sub
	Private txtPassword As System.Windows.Forms.TextBox
	Private label2 As System.Windows.Forms.Label
	Private btnSave As System.Windows.Forms.Button
	Private btnCancel As System.Windows.Forms.Button
End Class
