Partial Class FRMAC_MAINTENANCE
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
		Me.label1 = New System.Windows.Forms.Label
		Me.txtModel = New System.Windows.Forms.TextBox
		Me.dt = New System.Windows.Forms.DateTimePicker
		Me.txtRemarks = New System.Windows.Forms.TextBox
		Me.label2 = New System.Windows.Forms.Label
		Me.label3 = New System.Windows.Forms.Label
		Me.btnSave = New System.Windows.Forms.Button
		Me.btnCancel = New System.Windows.Forms.Button
		Me.btnLookup = New System.Windows.Forms.Button
		Me.SuspendLayout
		'
		'label1
		'
		Me.label1.AutoSize = true
		Me.label1.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label1.Location = New System.Drawing.Point(29, 46)
		Me.label1.Name = "label1"
		Me.label1.Size = New System.Drawing.Size(54, 21)
		Me.label1.TabIndex = 0
		Me.label1.Text = "Model"
		'
		'txtModel
		'
		Me.txtModel.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtModel.Location = New System.Drawing.Point(89, 43)
		Me.txtModel.Name = "txtModel"
		Me.txtModel.ReadOnly = true
		Me.txtModel.Size = New System.Drawing.Size(312, 29)
		Me.txtModel.TabIndex = 1
		'
		'dt
		'
		Me.dt.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.dt.Location = New System.Drawing.Point(89, 8)
		Me.dt.Name = "dt"
		Me.dt.Size = New System.Drawing.Size(404, 29)
		Me.dt.TabIndex = 2
		'
		'txtRemarks
		'
		Me.txtRemarks.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtRemarks.Location = New System.Drawing.Point(89, 78)
		Me.txtRemarks.Multiline = true
		Me.txtRemarks.Name = "txtRemarks"
		Me.txtRemarks.Size = New System.Drawing.Size(404, 95)
		Me.txtRemarks.TabIndex = 4
		'
		'label2
		'
		Me.label2.AutoSize = true
		Me.label2.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label2.Location = New System.Drawing.Point(12, 81)
		Me.label2.Name = "label2"
		Me.label2.Size = New System.Drawing.Size(71, 21)
		Me.label2.TabIndex = 3
		Me.label2.Text = "Remarks"
		'
		'label3
		'
		Me.label3.AutoSize = true
		Me.label3.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label3.Location = New System.Drawing.Point(41, 9)
		Me.label3.Name = "label3"
		Me.label3.Size = New System.Drawing.Size(42, 21)
		Me.label3.TabIndex = 5
		Me.label3.Text = "Date"
		'
		'btnSave
		'
		Me.btnSave.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnSave.Location = New System.Drawing.Point(291, 179)
		Me.btnSave.Name = "btnSave"
		Me.btnSave.Size = New System.Drawing.Size(98, 38)
		Me.btnSave.TabIndex = 6
		Me.btnSave.Text = "Save"
		Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnSave.UseVisualStyleBackColor = true
		AddHandler Me.btnSave.Click, AddressOf Me.BtnSaveClick
		'
		'btnCancel
		'
		Me.btnCancel.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnCancel.Location = New System.Drawing.Point(395, 179)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Size = New System.Drawing.Size(98, 38)
		Me.btnCancel.TabIndex = 7
		Me.btnCancel.Text = "Cancel"
		Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnCancel.UseVisualStyleBackColor = true
		AddHandler Me.btnCancel.Click, AddressOf Me.BtnCancelClick
		'
		'btnLookup
		'
		Me.btnLookup.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnLookup.Location = New System.Drawing.Point(407, 43)
		Me.btnLookup.Name = "btnLookup"
		Me.btnLookup.Size = New System.Drawing.Size(86, 31)
		Me.btnLookup.TabIndex = 8
		Me.btnLookup.Text = "Lookup"
		Me.btnLookup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnLookup.UseVisualStyleBackColor = true
		AddHandler Me.btnLookup.Click, AddressOf Me.BtnLookupClick
		'
		'FRMAC_MAINTENANCE
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(509, 228)
		Me.ControlBox = false
		Me.Controls.Add(Me.btnLookup)
		Me.Controls.Add(Me.btnCancel)
		Me.Controls.Add(Me.btnSave)
		Me.Controls.Add(Me.label3)
		Me.Controls.Add(Me.txtRemarks)
		Me.Controls.Add(Me.label2)
		Me.Controls.Add(Me.dt)
		Me.Controls.Add(Me.txtModel)
		Me.Controls.Add(Me.label1)
		Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.KeyPreview = true
		Me.Name = "FRMAC_MAINTENANCE"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "AIRCON MAINTENANCE"
		AddHandler FormClosing, AddressOf Me.FRMAC_MAINTENANCEFormClosing
		AddHandler Load, AddressOf Me.FRMAC_MAINTENANCELoad
		AddHandler KeyDown, AddressOf Me.FRMAC_MAINTENANCEKeyDown
		Me.ResumeLayout(false)
		Me.PerformLayout
	End Sub
	Private btnLookup As System.Windows.Forms.Button
	Private btnCancel As System.Windows.Forms.Button
	Private btnSave As System.Windows.Forms.Button
	Private label3 As System.Windows.Forms.Label
	Private label2 As System.Windows.Forms.Label
	Private txtRemarks As System.Windows.Forms.TextBox
	Private dt As System.Windows.Forms.DateTimePicker
	Private txtModel As System.Windows.Forms.TextBox
	Private label1 As System.Windows.Forms.Label
End Class
