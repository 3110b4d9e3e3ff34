<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMLOGIN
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
		Me.txtUsername = New System.Windows.Forms.TextBox()
		Me.label2 = New System.Windows.Forms.Label()
		Me.txtPassword = New System.Windows.Forms.TextBox()
		Me.btnLogin = New System.Windows.Forms.Button()
		Me.btnCancel = New System.Windows.Forms.Button()
		Me.SuspendLayout
		'
		'label1
		'
		Me.label1.AutoSize = true
		Me.label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label1.Location = New System.Drawing.Point(12, 15)
		Me.label1.Name = "label1"
		Me.label1.Text = "Username"
		'
		'txtUsername
		'
		Me.txtUsername.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtUsername.Location = New System.Drawing.Point(90, 12)
		Me.txtUsername.Name = "txtUsername"
		Me.txtUsername.Size = New System.Drawing.Size(242, 25)
		Me.txtUsername.TabIndex = 1
		'
		'label2
		'
		Me.label2.AutoSize = true
		Me.label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label2.Location = New System.Drawing.Point(15, 46)
		Me.label2.Name = "label2"
		Me.label2.Text = "Password"
		'
		'txtPassword
		'
		Me.txtPassword.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtPassword.Location = New System.Drawing.Point(90, 43)
		Me.txtPassword.Name = "txtPassword"
		Me.txtPassword.Size = New System.Drawing.Size(242, 25)
		Me.txtPassword.TabIndex = 2
		Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
		'
		'btnLogin
		'
		Me.btnLogin.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnLogin.Location = New System.Drawing.Point(110, 80)
		Me.btnLogin.Name = "btnLogin"
		Me.btnLogin.Size = New System.Drawing.Size(108, 28)
		Me.btnLogin.TabIndex = 3
		Me.btnLogin.Text = "Login"
		Me.btnLogin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnLogin.UseVisualStyleBackColor = true
		AddHandler Me.btnLogin.Click, AddressOf Me.BtnLoginClick
		'
		'btnCancel
		'
		Me.btnCancel.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnCancel.Location = New System.Drawing.Point(224, 80)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Size = New System.Drawing.Size(108, 28)
		Me.btnCancel.TabIndex = 4
		Me.btnCancel.Text = "Cancel"
		Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnCancel.UseVisualStyleBackColor = true
		AddHandler Me.btnCancel.Click, AddressOf Me.BtnCancelClick
		'
		'FRMLOGIN
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(344, 130)
		Me.ControlBox = false
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Controls.Add(Me.btnCancel)
		Me.Controls.Add(Me.btnLogin)
		Me.Controls.Add(Me.txtPassword)
		Me.Controls.Add(Me.label2)
		Me.Controls.Add(Me.txtUsername)
		Me.Controls.Add(Me.label1)
		Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.KeyPreview = true
		Me.Name = "FRMLOGIN"
		Me.Text = "LOGIN"
		AddHandler KeyDown, AddressOf Me.FRMLOGINKeyDown
		Me.ResumeLayout(false)
		Me.PerformLayout
	End Sub
	Private label1 As System.Windows.Forms.Label
	Private txtUsername As System.Windows.Forms.TextBox
	Private label2 As System.Windows.Forms.Label
	Private txtPassword As System.Windows.Forms.TextBox
	Private btnLogin As System.Windows.Forms.Button
	Private btnCancel As System.Windows.Forms.Button
End Class
