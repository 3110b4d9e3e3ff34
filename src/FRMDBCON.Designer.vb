Partial Class FRMDBCON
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
		Me.label11 = New System.Windows.Forms.Label()
		Me.txtPort = New System.Windows.Forms.TextBox()
		Me.label12 = New System.Windows.Forms.Label()
		Me.txtPath = New System.Windows.Forms.TextBox()
		Me.label13 = New System.Windows.Forms.Label()
		Me.txtServer = New System.Windows.Forms.TextBox()
		Me.label1 = New System.Windows.Forms.Label()
		Me.txtPathInv = New System.Windows.Forms.TextBox()
		Me.btnCancel = New System.Windows.Forms.Button()
		Me.btnGSave = New System.Windows.Forms.Button()
		Me.SuspendLayout
		'
		'label11
		'
		Me.label11.AutoSize = true
		Me.label11.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label11.Location = New System.Drawing.Point(513, 28)
		Me.label11.Name = "label11"
		Me.label11.Size = New System.Drawing.Size(32, 17)
		Me.label11.TabIndex = 22
		Me.label11.Text = "Port"
		'
		'txtPort
		'
		Me.txtPort.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtPort.Location = New System.Drawing.Point(551, 25)
		Me.txtPort.Name = "txtPort"
		Me.txtPort.Size = New System.Drawing.Size(82, 25)
		Me.txtPort.TabIndex = 18
		'
		'label12
		'
		Me.label12.AutoSize = true
		Me.label12.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label12.Location = New System.Drawing.Point(36, 59)
		Me.label12.Name = "label12"
		Me.label12.Size = New System.Drawing.Size(110, 17)
		Me.label12.TabIndex = 21
		Me.label12.Text = "Main DB Location"
		'
		'txtPath
		'
		Me.txtPath.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtPath.Location = New System.Drawing.Point(152, 56)
		Me.txtPath.Name = "txtPath"
		Me.txtPath.Size = New System.Drawing.Size(481, 25)
		Me.txtPath.TabIndex = 19
		'
		'label13
		'
		Me.label13.AutoSize = true
		Me.label13.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label13.Location = New System.Drawing.Point(42, 28)
		Me.label13.Name = "label13"
		Me.label13.Size = New System.Drawing.Size(104, 17)
		Me.label13.TabIndex = 20
		Me.label13.Text = "Database Server"
		'
		'txtServer
		'
		Me.txtServer.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtServer.Location = New System.Drawing.Point(152, 25)
		Me.txtServer.Name = "txtServer"
		Me.txtServer.Size = New System.Drawing.Size(355, 25)
		Me.txtServer.TabIndex = 17
		'
		'label1
		'
		Me.label1.AutoSize = true
		Me.label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label1.Location = New System.Drawing.Point(12, 90)
		Me.label1.Name = "label1"
		Me.label1.Size = New System.Drawing.Size(134, 17)
		Me.label1.TabIndex = 24
		Me.label1.Text = "Inventory DB Location"
		'
		'txtPathInv
		'
		Me.txtPathInv.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtPathInv.Location = New System.Drawing.Point(152, 87)
		Me.txtPathInv.Name = "txtPathInv"
		Me.txtPathInv.Size = New System.Drawing.Size(481, 25)
		Me.txtPathInv.TabIndex = 23
		'
		'btnCancel
		'
		Me.btnCancel.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnCancel.Location = New System.Drawing.Point(515, 155)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Size = New System.Drawing.Size(118, 28)
		Me.btnCancel.TabIndex = 26
		Me.btnCancel.Text = "Close"
		Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnCancel.UseVisualStyleBackColor = true
		AddHandler Me.btnCancel.Click, AddressOf Me.BtnCancelClick
		'
		'btnGSave
		'
		Me.btnGSave.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnGSave.Location = New System.Drawing.Point(391, 155)
		Me.btnGSave.Name = "btnGSave"
		Me.btnGSave.Size = New System.Drawing.Size(118, 28)
		Me.btnGSave.TabIndex = 25
		Me.btnGSave.Text = "Save"
		Me.btnGSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnGSave.UseVisualStyleBackColor = true
		AddHandler Me.btnGSave.Click, AddressOf Me.BtnGSaveClick
		'
		'FRMDBCON
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(649, 196)
		Me.ControlBox = false
		Me.Controls.Add(Me.btnCancel)
		Me.Controls.Add(Me.btnGSave)
		Me.Controls.Add(Me.label1)
		Me.Controls.Add(Me.txtPathInv)
		Me.Controls.Add(Me.label11)
		Me.Controls.Add(Me.txtPort)
		Me.Controls.Add(Me.label12)
		Me.Controls.Add(Me.txtPath)
		Me.Controls.Add(Me.label13)
		Me.Controls.Add(Me.txtServer)
		Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.KeyPreview = true
		Me.Name = "FRMDBCON"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "DB Connection"
		AddHandler Load, AddressOf Me.FRMDBCONLoad
		AddHandler KeyDown, AddressOf Me.FRMDBCONKeyDown
		Me.ResumeLayout(false)
		Me.PerformLayout
	End Sub
	Private btnGSave As System.Windows.Forms.Button
	Private btnCancel As System.Windows.Forms.Button
	Private txtPathInv As System.Windows.Forms.TextBox
	Private label1 As System.Windows.Forms.Label
	Private txtServer As System.Windows.Forms.TextBox
	Private label13 As System.Windows.Forms.Label
	Private txtPath As System.Windows.Forms.TextBox
	Private label12 As System.Windows.Forms.Label
	Private txtPort As System.Windows.Forms.TextBox
	Private label11 As System.Windows.Forms.Label
End Class
