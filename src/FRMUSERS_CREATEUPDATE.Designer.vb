<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMUSERS_CREATEUPDATE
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
		Me.label3 = New System.Windows.Forms.Label()
		Me.cmbLevel = New System.Windows.Forms.ComboBox()
		Me.label4 = New System.Windows.Forms.Label()
		Me.txtFullName = New System.Windows.Forms.TextBox()
		Me.btnSave = New System.Windows.Forms.Button()
		Me.btnClose = New System.Windows.Forms.Button()
		Me.SuspendLayout
		'
		'label1
		'
		Me.label1.AutoSize = true
		Me.label1.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label1.Location = New System.Drawing.Point(56, 15)
		Me.label1.Name = "label1"
		Me.label1.Text = "Username"
		'
		'txtUsername
		'
		Me.txtUsername.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtUsername.Location = New System.Drawing.Point(143, 12)
		Me.txtUsername.Name = "txtUsername"
		Me.txtUsername.Size = New System.Drawing.Size(325, 29)
		Me.txtUsername.TabIndex = 1
		'
		'label2
		'
		Me.label2.AutoSize = true
		Me.label2.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label2.Location = New System.Drawing.Point(60, 50)
		Me.label2.Name = "label2"
		Me.label2.Text = "Password"
		'
		'txtPassword
		'
		Me.txtPassword.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtPassword.Location = New System.Drawing.Point(143, 47)
		Me.txtPassword.Name = "txtPassword"
		Me.txtPassword.Size = New System.Drawing.Size(325, 29)
		Me.txtPassword.TabIndex = 2
		Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
		'
		'label3
		'
		Me.label3.AutoSize = true
		Me.label3.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label3.Location = New System.Drawing.Point(50, 85)
		Me.label3.Name = "label3"
		Me.label3.Text = "User Level"
		'
		'cmbLevel
		'
		Me.cmbLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbLevel.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.cmbLevel.Items.AddRange(New Object() {"1", "2"})
		Me.cmbLevel.Location = New System.Drawing.Point(143, 82)
		Me.cmbLevel.Name = "cmbLevel"
		Me.cmbLevel.Size = New System.Drawing.Size(80, 29)
		Me.cmbLevel.TabIndex = 3
		'
		'label4
		'
		Me.label4.AutoSize = true
		Me.label4.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label4.Location = New System.Drawing.Point(55, 120)
		Me.label4.Name = "label4"
		Me.label4.Text = "Full Name"
		'
		'txtFullName
		'
		Me.txtFullName.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtFullName.Location = New System.Drawing.Point(143, 117)
		Me.txtFullName.Name = "txtFullName"
		Me.txtFullName.Size = New System.Drawing.Size(325, 29)
		Me.txtFullName.TabIndex = 4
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
		'btnClose
		'
		Me.btnClose.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnClose.Location = New System.Drawing.Point(360, 152)
		Me.btnClose.Name = "btnClose"
		Me.btnClose.Size = New System.Drawing.Size(108, 28)
		Me.btnClose.TabIndex = 6
		Me.btnClose.Text = "Close"
		Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnClose.UseVisualStyleBackColor = true
		AddHandler Me.btnClose.Click, AddressOf Me.BtnCloseClick
		'
		'FRMUSERS_CREATEUPDATE
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(480, 209)
		Me.ControlBox = false
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Controls.Add(Me.btnClose)
		Me.Controls.Add(Me.btnSave)
		Me.Controls.Add(Me.txtFullName)
		Me.Controls.Add(Me.label4)
		Me.Controls.Add(Me.cmbLevel)
		Me.Controls.Add(Me.label3)
		Me.Controls.Add(Me.txtPassword)
		Me.Controls.Add(Me.label2)
		Me.Controls.Add(Me.txtUsername)
		Me.Controls.Add(Me.label1)
		Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.KeyPreview = true
		Me.Name = "FRMUSERS_CREATEUPDATE"
		Me.Text = "CREATE USER"
		AddHandler FormClosing, AddressOf Me.FRMUSERS_CREATEUPDATEFormClosing
		AddHandler Load, AddressOf Me.FRMUSERS_CREATEUPDATELoad
		AddHandler KeyDown, AddressOf Me.FRMUSERS_CREATEUPDATEKeyDown
		Me.ResumeLayout(false)
		Me.PerformLayout
	End Sub
	Private label1 As System.Windows.Forms.Label
	Private txtUsername As System.Windows.Forms.TextBox
	Private label2 As System.Windows.Forms.Label
	Private txtPassword As System.Windows.Forms.TextBox
	Private label3 As System.Windows.Forms.Label
	Private cmbLevel As System.Windows.Forms.ComboBox
	Private label4 As System.Windows.Forms.Label
	Private txtFullName As System.Windows.Forms.TextBox
	Private btnSave As System.Windows.Forms.Button
	Private btnClose As System.Windows.Forms.Button
End Class
