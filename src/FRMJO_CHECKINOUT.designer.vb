<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMJO_CHECKINOUT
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
	
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	Private Sub InitializeComponent()
		Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Me.cmbApp = New System.Windows.Forms.ComboBox()
		Me.label6 = New System.Windows.Forms.Label()
		Me.btnClose = New System.Windows.Forms.Button()
		Me.txtComplain = New System.Windows.Forms.TextBox()
		Me.label7 = New System.Windows.Forms.Label()
		Me.label5 = New System.Windows.Forms.Label()
		Me.dtSched = New System.Windows.Forms.DateTimePicker()
		Me.txtUnit = New System.Windows.Forms.TextBox()
		Me.label3 = New System.Windows.Forms.Label()
		Me.txtDriver = New System.Windows.Forms.TextBox()
		Me.label2 = New System.Windows.Forms.Label()
		Me.label1 = New System.Windows.Forms.Label()
		Me.txtRemarks = New System.Windows.Forms.TextBox()
		Me.label4 = New System.Windows.Forms.Label()
		Me.dg = New System.Windows.Forms.DataGridView()
		Me.btnAddItem = New System.Windows.Forms.Button()
		Me.label9 = New System.Windows.Forms.Label()
		Me.label10 = New System.Windows.Forms.Label()
		Me.lbCheckIn = New System.Windows.Forms.Label()
		Me.lbCheckOut = New System.Windows.Forms.Label()
		Me.btnRemove = New System.Windows.Forms.Button()
		Me.txtMechanic = New System.Windows.Forms.TextBox()
		Me.panel4 = New System.Windows.Forms.Panel()
		Me.btnUpdate = New System.Windows.Forms.Button()
		Me.btnUnitLookup = New System.Windows.Forms.Button()
		Me.btnLookup = New System.Windows.Forms.Button()
		Me.btnMechanicLookup = New System.Windows.Forms.Button()
		Me.txtFormNo = New System.Windows.Forms.TextBox()
		Me.label8 = New System.Windows.Forms.Label()
		Me.lbTotal = New System.Windows.Forms.Label()
		Me.btnRemoveMechanic = New System.Windows.Forms.Button()
		Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit
		Me.panel4.SuspendLayout
		Me.SuspendLayout
		'
		'cmbApp
		'
		Me.cmbApp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbApp.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.cmbApp.FormattingEnabled = true
		Me.cmbApp.Location = New System.Drawing.Point(108, 207)
		Me.cmbApp.Name = "cmbApp"
		Me.cmbApp.Size = New System.Drawing.Size(246, 25)
		Me.cmbApp.TabIndex = 6
		'
		'label6
		'
		Me.label6.AutoSize = true
		Me.label6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label6.Location = New System.Drawing.Point(12, 210)
		Me.label6.Name = "label6"
		Me.label6.Size = New System.Drawing.Size(90, 17)
		Me.label6.TabIndex = 61
		Me.label6.Text = "APPROVED BY"
		'
		'btnClose
		'
		Me.btnClose.Dock = System.Windows.Forms.DockStyle.Right
		Me.btnClose.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnClose.Location = New System.Drawing.Point(634, 2)
		Me.btnClose.Name = "btnClose"
		Me.btnClose.Size = New System.Drawing.Size(78, 62)
		Me.btnClose.TabIndex = 14
		Me.btnClose.Text = "Close"
		Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnClose.UseVisualStyleBackColor = true
		AddHandler Me.btnClose.Click, AddressOf Me.BtnCloseClick
		'
		'txtComplain
		'
		Me.txtComplain.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtComplain.Location = New System.Drawing.Point(108, 105)
		Me.txtComplain.Multiline = true
		Me.txtComplain.Name = "txtComplain"
		Me.txtComplain.Size = New System.Drawing.Size(246, 65)
		Me.txtComplain.TabIndex = 4
		'
		'label7
		'
		Me.label7.AutoSize = true
		Me.label7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label7.Location = New System.Drawing.Point(30, 108)
		Me.label7.Name = "label7"
		Me.label7.Size = New System.Drawing.Size(72, 17)
		Me.label7.TabIndex = 58
		Me.label7.Text = "COMPLAIN"
		'
		'label5
		'
		Me.label5.AutoSize = true
		Me.label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label5.Location = New System.Drawing.Point(32, 180)
		Me.label5.Name = "label5"
		Me.label5.Size = New System.Drawing.Size(70, 17)
		Me.label5.TabIndex = 57
		Me.label5.Text = "SCHEDULE"
		'
		'dtSched
		'
		Me.dtSched.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.dtSched.Location = New System.Drawing.Point(108, 176)
		Me.dtSched.Name = "dtSched"
		Me.dtSched.Size = New System.Drawing.Size(246, 25)
		Me.dtSched.TabIndex = 5
		'
		'txtUnit
		'
		Me.txtUnit.Enabled = false
		Me.txtUnit.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtUnit.Location = New System.Drawing.Point(108, 43)
		Me.txtUnit.Name = "txtUnit"
		Me.txtUnit.ReadOnly = true
		Me.txtUnit.Size = New System.Drawing.Size(173, 25)
		Me.txtUnit.TabIndex = 54
		'
		'label3
		'
		Me.label3.AutoSize = true
		Me.label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label3.Location = New System.Drawing.Point(38, 46)
		Me.label3.Name = "label3"
		Me.label3.Size = New System.Drawing.Size(64, 17)
		Me.label3.TabIndex = 52
		Me.label3.Text = "UNIT NO."
		'
		'txtDriver
		'
		Me.txtDriver.Enabled = false
		Me.txtDriver.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtDriver.Location = New System.Drawing.Point(108, 74)
		Me.txtDriver.Name = "txtDriver"
		Me.txtDriver.ReadOnly = true
		Me.txtDriver.Size = New System.Drawing.Size(173, 25)
		Me.txtDriver.TabIndex = 50
		'
		'label2
		'
		Me.label2.AutoSize = true
		Me.label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label2.Location = New System.Drawing.Point(51, 77)
		Me.label2.Name = "label2"
		Me.label2.Size = New System.Drawing.Size(51, 17)
		Me.label2.TabIndex = 49
		Me.label2.Text = "DRIVER"
		'
		'label1
		'
		Me.label1.AutoSize = true
		Me.label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label1.Location = New System.Drawing.Point(367, 15)
		Me.label1.Name = "label1"
		Me.label1.Size = New System.Drawing.Size(73, 17)
		Me.label1.TabIndex = 63
		Me.label1.Text = "MECHANIC"
		'
		'txtRemarks
		'
		Me.txtRemarks.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtRemarks.Location = New System.Drawing.Point(446, 43)
		Me.txtRemarks.Multiline = true
		Me.txtRemarks.Name = "txtRemarks"
		Me.txtRemarks.Size = New System.Drawing.Size(246, 65)
		Me.txtRemarks.TabIndex = 9
		'
		'label4
		'
		Me.label4.AutoSize = true
		Me.label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label4.Location = New System.Drawing.Point(374, 46)
		Me.label4.Name = "label4"
		Me.label4.Size = New System.Drawing.Size(66, 17)
		Me.label4.TabIndex = 65
		Me.label4.Text = "REMARKS"
		'
		'dg
		'
		Me.dg.AllowUserToAddRows = false
		Me.dg.AllowUserToDeleteRows = false
		DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
		Me.dg.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
		Me.dg.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
		Me.dg.BackgroundColor = System.Drawing.SystemColors.Window
		Me.dg.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.dg.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
		DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		DataGridViewCellStyle2.BackColor = System.Drawing.Color.DimGray
		DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
		DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dg.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
		Me.dg.ColumnHeadersHeight = 28
		Me.dg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
		Me.dg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column3, Me.Column1, Me.Column2})
		Me.dg.EnableHeadersVisualStyles = false
		Me.dg.GridColor = System.Drawing.Color.LightGray
		Me.dg.Location = New System.Drawing.Point(2, 238)
		Me.dg.Name = "dg"
		Me.dg.ReadOnly = true
		Me.dg.RowHeadersVisible = false
		Me.dg.RowHeadersWidth = 28
		Me.dg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.dg.Size = New System.Drawing.Size(712, 140)
		Me.dg.TabIndex = 10
		'
		'btnAddItem
		'
		Me.btnAddItem.Dock = System.Windows.Forms.DockStyle.Left
		Me.btnAddItem.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnAddItem.Location = New System.Drawing.Point(2, 2)
		Me.btnAddItem.Name = "btnAddItem"
		Me.btnAddItem.Size = New System.Drawing.Size(78, 62)
		Me.btnAddItem.TabIndex = 11
		Me.btnAddItem.Text = "Add"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Item"
		Me.btnAddItem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnAddItem.UseVisualStyleBackColor = true
		AddHandler Me.btnAddItem.Click, AddressOf Me.BtnAddItemClick
		'
		'label9
		'
		Me.label9.AutoSize = true
		Me.label9.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label9.Location = New System.Drawing.Point(387, 128)
		Me.label9.Name = "label9"
		Me.label9.Size = New System.Drawing.Size(82, 17)
		Me.label9.TabIndex = 70
		Me.label9.Text = "CHECKED-IN"
		'
		'label10
		'
		Me.label10.AutoSize = true
		Me.label10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label10.Location = New System.Drawing.Point(374, 162)
		Me.label10.Name = "label10"
		Me.label10.Size = New System.Drawing.Size(95, 17)
		Me.label10.TabIndex = 71
		Me.label10.Text = "CHECKED-OUT"
		'
		'lbCheckIn
		'
		Me.lbCheckIn.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.lbCheckIn.Location = New System.Drawing.Point(475, 128)
		Me.lbCheckIn.Name = "lbCheckIn"
		Me.lbCheckIn.Size = New System.Drawing.Size(227, 17)
		Me.lbCheckIn.TabIndex = 72
		Me.lbCheckIn.Text = "Checked-In"
		'
		'lbCheckOut
		'
		Me.lbCheckOut.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.lbCheckOut.Location = New System.Drawing.Point(475, 162)
		Me.lbCheckOut.Name = "lbCheckOut"
		Me.lbCheckOut.Size = New System.Drawing.Size(227, 17)
		Me.lbCheckOut.TabIndex = 73
		Me.lbCheckOut.Text = "Checked-In"
		'
		'btnRemove
		'
		Me.btnRemove.Dock = System.Windows.Forms.DockStyle.Left
		Me.btnRemove.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnRemove.Location = New System.Drawing.Point(80, 2)
		Me.btnRemove.Name = "btnRemove"
		Me.btnRemove.Size = New System.Drawing.Size(78, 62)
		Me.btnRemove.TabIndex = 12
		Me.btnRemove.Text = "Remove"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Item"
		Me.btnRemove.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnRemove.UseVisualStyleBackColor = true
		AddHandler Me.btnRemove.Click, AddressOf Me.BtnRemoveClick
		'
		'txtMechanic
		'
		Me.txtMechanic.Enabled = false
		Me.txtMechanic.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtMechanic.Location = New System.Drawing.Point(446, 12)
		Me.txtMechanic.Name = "txtMechanic"
		Me.txtMechanic.ReadOnly = true
		Me.txtMechanic.Size = New System.Drawing.Size(123, 25)
		Me.txtMechanic.TabIndex = 78
		'
		'panel4
		'
		Me.panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.panel4.Controls.Add(Me.btnUpdate)
		Me.panel4.Controls.Add(Me.btnRemove)
		Me.panel4.Controls.Add(Me.btnClose)
		Me.panel4.Controls.Add(Me.btnAddItem)
		Me.panel4.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.panel4.Location = New System.Drawing.Point(0, 401)
		Me.panel4.Name = "panel4"
		Me.panel4.Padding = New System.Windows.Forms.Padding(2)
		Me.panel4.Size = New System.Drawing.Size(716, 68)
		Me.panel4.TabIndex = 79
		'
		'btnUpdate
		'
		Me.btnUpdate.Dock = System.Windows.Forms.DockStyle.Right
		Me.btnUpdate.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnUpdate.Location = New System.Drawing.Point(556, 2)
		Me.btnUpdate.Name = "btnUpdate"
		Me.btnUpdate.Size = New System.Drawing.Size(78, 62)
		Me.btnUpdate.TabIndex = 13
		Me.btnUpdate.Text = "Save"
		Me.btnUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnUpdate.UseVisualStyleBackColor = true
		AddHandler Me.btnUpdate.Click, AddressOf Me.BtnUpdateClick
		'
		'btnUnitLookup
		'
		Me.btnUnitLookup.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnUnitLookup.Location = New System.Drawing.Point(287, 42)
		Me.btnUnitLookup.Name = "btnUnitLookup"
		Me.btnUnitLookup.Size = New System.Drawing.Size(67, 28)
		Me.btnUnitLookup.TabIndex = 2
		Me.btnUnitLookup.Text = "Lookup"
		Me.btnUnitLookup.UseVisualStyleBackColor = true
		AddHandler Me.btnUnitLookup.Click, AddressOf Me.BtnUnitLookupClick
		'
		'btnLookup
		'
		Me.btnLookup.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnLookup.Location = New System.Drawing.Point(287, 73)
		Me.btnLookup.Name = "btnLookup"
		Me.btnLookup.Size = New System.Drawing.Size(67, 28)
		Me.btnLookup.TabIndex = 3
		Me.btnLookup.Text = "Lookup"
		Me.btnLookup.UseVisualStyleBackColor = true
		AddHandler Me.btnLookup.Click, AddressOf Me.BtnLookupClick
		'
		'btnMechanicLookup
		'
		Me.btnMechanicLookup.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnMechanicLookup.Location = New System.Drawing.Point(575, 11)
		Me.btnMechanicLookup.Name = "btnMechanicLookup"
		Me.btnMechanicLookup.Size = New System.Drawing.Size(58, 28)
		Me.btnMechanicLookup.TabIndex = 7
		Me.btnMechanicLookup.Text = "Lookup"
		Me.btnMechanicLookup.UseVisualStyleBackColor = true
		AddHandler Me.btnMechanicLookup.Click, AddressOf Me.BtnMechanicLookupClick
		'
		'txtFormNo
		'
		Me.txtFormNo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtFormNo.Location = New System.Drawing.Point(108, 12)
		Me.txtFormNo.Name = "txtFormNo"
		Me.txtFormNo.Size = New System.Drawing.Size(246, 25)
		Me.txtFormNo.TabIndex = 1
		'
		'label8
		'
		Me.label8.AutoSize = true
		Me.label8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label8.Location = New System.Drawing.Point(31, 15)
		Me.label8.Name = "label8"
		Me.label8.Size = New System.Drawing.Size(71, 17)
		Me.label8.TabIndex = 84
		Me.label8.Text = "FORM NO."
		'
		'lbTotal
		'
		Me.lbTotal.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.lbTotal.Location = New System.Drawing.Point(541, 381)
		Me.lbTotal.Name = "lbTotal"
		Me.lbTotal.Size = New System.Drawing.Size(173, 17)
		Me.lbTotal.TabIndex = 85
		Me.lbTotal.Text = "0.00"
		Me.lbTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'btnRemoveMechanic
		'
		Me.btnRemoveMechanic.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnRemoveMechanic.Location = New System.Drawing.Point(634, 11)
		Me.btnRemoveMechanic.Name = "btnRemoveMechanic"
		Me.btnRemoveMechanic.Size = New System.Drawing.Size(58, 28)
		Me.btnRemoveMechanic.TabIndex = 8
		Me.btnRemoveMechanic.Text = "Remove"
		Me.btnRemoveMechanic.UseVisualStyleBackColor = true
		AddHandler Me.btnRemoveMechanic.Click, AddressOf Me.BtnRemoveMechanicClick
		'
		'Column3
		'
		Me.Column3.HeaderText = "pid"
		Me.Column3.Name = "Column3"
		Me.Column3.ReadOnly = true
		Me.Column3.Visible = false
		'
		'Column1
		'
		Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
		Me.Column1.HeaderText = "Item Description"
		Me.Column1.Name = "Column1"
		Me.Column1.ReadOnly = true
		'
		'Column2
		'
		Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
		Me.Column2.DefaultCellStyle = DataGridViewCellStyle3
		Me.Column2.HeaderText = "Price"
		Me.Column2.Name = "Column2"
		Me.Column2.ReadOnly = true
		Me.Column2.Width = 90
		'
		'FRMJO_CHECKINOUT
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(716, 469)
		Me.ControlBox = false
		Me.Controls.Add(Me.btnRemoveMechanic)
		Me.Controls.Add(Me.lbTotal)
		Me.Controls.Add(Me.txtFormNo)
		Me.Controls.Add(Me.label8)
		Me.Controls.Add(Me.btnMechanicLookup)
		Me.Controls.Add(Me.btnUnitLookup)
		Me.Controls.Add(Me.btnLookup)
		Me.Controls.Add(Me.panel4)
		Me.Controls.Add(Me.txtMechanic)
		Me.Controls.Add(Me.lbCheckOut)
		Me.Controls.Add(Me.lbCheckIn)
		Me.Controls.Add(Me.label10)
		Me.Controls.Add(Me.label9)
		Me.Controls.Add(Me.dg)
		Me.Controls.Add(Me.txtRemarks)
		Me.Controls.Add(Me.label4)
		Me.Controls.Add(Me.label1)
		Me.Controls.Add(Me.cmbApp)
		Me.Controls.Add(Me.label6)
		Me.Controls.Add(Me.txtComplain)
		Me.Controls.Add(Me.label7)
		Me.Controls.Add(Me.label5)
		Me.Controls.Add(Me.dtSched)
		Me.Controls.Add(Me.txtUnit)
		Me.Controls.Add(Me.label3)
		Me.Controls.Add(Me.txtDriver)
		Me.Controls.Add(Me.label2)
		Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.KeyPreview = true
		Me.Name = "FRMJO_CHECKINOUT"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "JOB ORDER DETAILS"
		AddHandler Load, AddressOf Me.FRMJO_CHECKINOUTLoad
		AddHandler KeyDown, AddressOf Me.FRMJO_CHECKINOUTKeyDown
		CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit
		Me.panel4.ResumeLayout(false)
		Me.ResumeLayout(false)
		Me.PerformLayout
	End Sub
	Private btnRemoveMechanic As System.Windows.Forms.Button
	Private lbTotal As System.Windows.Forms.Label
	Private label8 As System.Windows.Forms.Label
	Private txtFormNo As System.Windows.Forms.TextBox
	Private btnMechanicLookup As System.Windows.Forms.Button
	Private btnLookup As System.Windows.Forms.Button
	Private btnUnitLookup As System.Windows.Forms.Button
	Private btnUpdate As System.Windows.Forms.Button
	Private panel4 As System.Windows.Forms.Panel
	Private txtMechanic As System.Windows.Forms.TextBox
	Private Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
	Private btnRemove As System.Windows.Forms.Button
	Private Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
	Private Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
	Private lbCheckOut As System.Windows.Forms.Label
	Private lbCheckIn As System.Windows.Forms.Label
	Private label10 As System.Windows.Forms.Label
	Private label9 As System.Windows.Forms.Label
	Private btnAddItem As System.Windows.Forms.Button
	Private dg As System.Windows.Forms.DataGridView
	Private label4 As System.Windows.Forms.Label
	Private txtRemarks As System.Windows.Forms.TextBox
	Private label1 As System.Windows.Forms.Label
	Private label2 As System.Windows.Forms.Label
	Private txtDriver As System.Windows.Forms.TextBox
	Private label3 As System.Windows.Forms.Label
	Private txtUnit As System.Windows.Forms.TextBox
	Private dtSched As System.Windows.Forms.DateTimePicker
	Private label5 As System.Windows.Forms.Label
	Private label7 As System.Windows.Forms.Label
	Private txtComplain As System.Windows.Forms.TextBox
	Private btnClose As System.Windows.Forms.Button
	Private label6 As System.Windows.Forms.Label
	Private cmbApp As System.Windows.Forms.ComboBox
End Class
