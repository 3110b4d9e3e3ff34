Partial Class FRMACCIDENT_REPORT
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Designer variable used to keep track of non-visual components.
	''' </summary>
	Private components As System.ComponentModel.IContainer = Nothing
	
	''' <summary>
	''' Disposes resources used by the form.
	''' </summary>
	''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
	Protected Overrides Sub Dispose(disposing As Boolean)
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
        Dim dataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dtDate = New System.Windows.Forms.DateTimePicker()
        Me.dtTime = New System.Windows.Forms.DateTimePicker()
        Me.groupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbNo = New System.Windows.Forms.RadioButton()
        Me.rbYes = New System.Windows.Forms.RadioButton()
        Me.txtLoc = New System.Windows.Forms.TextBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.txtDesc = New System.Windows.Forms.TextBox()
        Me.label3 = New System.Windows.Forms.Label()
        Me.txtPlate = New System.Windows.Forms.TextBox()
        Me.label4 = New System.Windows.Forms.Label()
        Me.txtDriver = New System.Windows.Forms.TextBox()
        Me.btnLookUnit = New System.Windows.Forms.Button()
        Me.label5 = New System.Windows.Forms.Label()
        Me.label6 = New System.Windows.Forms.Label()
        Me.dg = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnItemAdd = New System.Windows.Forms.Button()
        Me.label7 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.label8 = New System.Windows.Forms.Label()
        Me.txtNote = New System.Windows.Forms.TextBox()
        Me.cmbPrep = New System.Windows.Forms.ComboBox()
        Me.label9 = New System.Windows.Forms.Label()
        Me.label10 = New System.Windows.Forms.Label()
        Me.label11 = New System.Windows.Forms.Label()
        Me.cmbChecked = New System.Windows.Forms.ComboBox()
        Me.cmbApp = New System.Windows.Forms.ComboBox()
        Me.lbTotal = New System.Windows.Forms.Label()
        Me.btnLookDriver = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.label12 = New System.Windows.Forms.Label()
        Me.dg1 = New System.Windows.Forms.DataGridView()
        Me.dataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.label13 = New System.Windows.Forms.Label()
        Me.btnSelectDB = New System.Windows.Forms.Button()
        Me.label14 = New System.Windows.Forms.Label()
        Me.txtAdName = New System.Windows.Forms.TextBox()
        Me.label15 = New System.Windows.Forms.Label()
        Me.txtAdPlate = New System.Windows.Forms.TextBox()
        Me.txtChargeAmt = New System.Windows.Forms.TextBox()
        Me.label16 = New System.Windows.Forms.Label()
        Me.label17 = New System.Windows.Forms.Label()
        Me.txtChargeAmt2 = New System.Windows.Forms.TextBox()
        Me.cb1 = New System.Windows.Forms.CheckBox()
        Me.cb2 = New System.Windows.Forms.CheckBox()
        Me.lbChargeCompany = New System.Windows.Forms.Label()
        Me.label19 = New System.Windows.Forms.Label()
        Me.label20 = New System.Windows.Forms.Label()
        Me.groupBox1.SuspendLayout()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dtDate
        '
        Me.dtDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDate.Location = New System.Drawing.Point(116, 79)
        Me.dtDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtDate.Name = "dtDate"
        Me.dtDate.Size = New System.Drawing.Size(120, 25)
        Me.dtDate.TabIndex = 3
        '
        'dtTime
        '
        Me.dtTime.CustomFormat = "hh:mm tt"
        Me.dtTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtTime.Location = New System.Drawing.Point(116, 112)
        Me.dtTime.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtTime.Name = "dtTime"
        Me.dtTime.ShowUpDown = True
        Me.dtTime.Size = New System.Drawing.Size(120, 25)
        Me.dtTime.TabIndex = 4
        '
        'groupBox1
        '
        Me.groupBox1.Controls.Add(Me.rbNo)
        Me.groupBox1.Controls.Add(Me.rbYes)
        Me.groupBox1.Location = New System.Drawing.Point(242, 79)
        Me.groupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.groupBox1.Size = New System.Drawing.Size(125, 58)
        Me.groupBox1.TabIndex = 5
        Me.groupBox1.TabStop = False
        Me.groupBox1.Text = "Police Notified?"
        '
        'rbNo
        '
        Me.rbNo.AutoSize = True
        Me.rbNo.Checked = True
        Me.rbNo.Location = New System.Drawing.Point(72, 27)
        Me.rbNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rbNo.Name = "rbNo"
        Me.rbNo.Size = New System.Drawing.Size(44, 21)
        Me.rbNo.TabIndex = 1
        Me.rbNo.TabStop = True
        Me.rbNo.Text = "No"
        Me.rbNo.UseVisualStyleBackColor = True
        '
        'rbYes
        '
        Me.rbYes.AutoSize = True
        Me.rbYes.Location = New System.Drawing.Point(14, 27)
        Me.rbYes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rbYes.Name = "rbYes"
        Me.rbYes.Size = New System.Drawing.Size(45, 21)
        Me.rbYes.TabIndex = 0
        Me.rbYes.Text = "Yes"
        Me.rbYes.UseVisualStyleBackColor = True
        '
        'txtLoc
        '
        Me.txtLoc.Location = New System.Drawing.Point(116, 145)
        Me.txtLoc.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLoc.Name = "txtLoc"
        Me.txtLoc.Size = New System.Drawing.Size(344, 25)
        Me.txtLoc.TabIndex = 6
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Location = New System.Drawing.Point(54, 148)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(57, 17)
        Me.label1.TabIndex = 4
        Me.label1.Text = "Location"
        '
        'label2
        '
        Me.label2.Location = New System.Drawing.Point(11, 181)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(99, 51)
        Me.label2.TabIndex = 6
        Me.label2.Text = "Description of Accident"
        Me.label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtDesc
        '
        Me.txtDesc.Location = New System.Drawing.Point(116, 178)
        Me.txtDesc.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtDesc.Multiline = True
        Me.txtDesc.Name = "txtDesc"
        Me.txtDesc.Size = New System.Drawing.Size(344, 45)
        Me.txtDesc.TabIndex = 7
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Location = New System.Drawing.Point(22, 16)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(88, 17)
        Me.label3.TabIndex = 8
        Me.label3.Text = "Plate Number"
        '
        'txtPlate
        '
        Me.txtPlate.Location = New System.Drawing.Point(116, 13)
        Me.txtPlate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPlate.Name = "txtPlate"
        Me.txtPlate.ReadOnly = True
        Me.txtPlate.Size = New System.Drawing.Size(251, 25)
        Me.txtPlate.TabIndex = 7
        Me.txtPlate.TabStop = False
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Location = New System.Drawing.Point(12, 49)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(98, 17)
        Me.label4.TabIndex = 10
        Me.label4.Text = "Name of Driver"
        '
        'txtDriver
        '
        Me.txtDriver.Location = New System.Drawing.Point(116, 46)
        Me.txtDriver.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtDriver.Name = "txtDriver"
        Me.txtDriver.ReadOnly = True
        Me.txtDriver.Size = New System.Drawing.Size(251, 25)
        Me.txtDriver.TabIndex = 9
        Me.txtDriver.TabStop = False
        '
        'btnLookUnit
        '
        Me.btnLookUnit.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLookUnit.Location = New System.Drawing.Point(373, 10)
        Me.btnLookUnit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnLookUnit.Name = "btnLookUnit"
        Me.btnLookUnit.Size = New System.Drawing.Size(87, 28)
        Me.btnLookUnit.TabIndex = 1
        Me.btnLookUnit.Text = "Lookup"
        Me.btnLookUnit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLookUnit.UseVisualStyleBackColor = True
        AddHandler Me.btnLookUnit.Click, AddressOf Me.BtnLookUnitClick
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Location = New System.Drawing.Point(75, 82)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(35, 17)
        Me.label5.TabIndex = 12
        Me.label5.Text = "Date"
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Location = New System.Drawing.Point(75, 115)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(36, 17)
        Me.label6.TabIndex = 13
        Me.label6.Text = "Time"
        '
        'dg
        '
        Me.dg.AllowUserToAddRows = False
        dataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dg.AlternatingRowsDefaultCellStyle = dataGridViewCellStyle4
        Me.dg.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dg.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dg.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        dataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        dataGridViewCellStyle1.BackColor = System.Drawing.Color.DimGray
        dataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        dataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dg.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle1
        Me.dg.ColumnHeadersHeight = 24
        Me.dg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3})
        Me.dg.EnableHeadersVisualStyles = False
        Me.dg.GridColor = System.Drawing.Color.LightGray
        Me.dg.Location = New System.Drawing.Point(473, 254)
        Me.dg.MultiSelect = False
        Me.dg.Name = "dg"
        Me.dg.ReadOnly = True
        Me.dg.RowHeadersVisible = False
        Me.dg.RowHeadersWidth = 28
        Me.dg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg.Size = New System.Drawing.Size(550, 164)
        Me.dg.TabIndex = 8
        Me.dg.TabStop = False
        AddHandler Me.dg.KeyDown, AddressOf Me.DgKeyDown
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Column1.FillWeight = 81.47208!
        Me.Column1.HeaderText = "Job Order ID"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 108
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column2.FillWeight = 137.0558!
        Me.Column2.HeaderText = "Particulars"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        dataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column3.DefaultCellStyle = dataGridViewCellStyle2
        Me.Column3.FillWeight = 81.47208!
        Me.Column3.HeaderText = "Amount"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 77
        '
        'btnItemAdd
        '
        Me.btnItemAdd.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnItemAdd.Location = New System.Drawing.Point(936, 227)
        Me.btnItemAdd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnItemAdd.Name = "btnItemAdd"
        Me.btnItemAdd.Size = New System.Drawing.Size(87, 24)
        Me.btnItemAdd.TabIndex = 9
        Me.btnItemAdd.Text = "Select"
        Me.btnItemAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnItemAdd.UseVisualStyleBackColor = True
        AddHandler Me.btnItemAdd.Click, AddressOf Me.BtnAddClick
        '
        'label7
        '
        Me.label7.AutoSize = True
        Me.label7.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label7.Location = New System.Drawing.Point(468, 9)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(127, 17)
        Me.label7.TabIndex = 34
        Me.label7.Text = "COST OF DAMAGES"
        Me.label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(577, 548)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(98, 38)
        Me.btnSave.TabIndex = 14
        Me.btnSave.Text = "Save"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        AddHandler Me.btnSave.Click, AddressOf Me.BtnSaveClick
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(925, 548)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(98, 38)
        Me.btnClose.TabIndex = 17
        Me.btnClose.Text = "Close"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = True
        AddHandler Me.btnClose.Click, AddressOf Me.BtnCloseClick
        '
        'label8
        '
        Me.label8.AutoSize = True
        Me.label8.Location = New System.Drawing.Point(73, 300)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(37, 17)
        Me.label8.TabIndex = 38
        Me.label8.Text = "Note"
        Me.label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(116, 297)
        Me.txtNote.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(344, 48)
        Me.txtNote.TabIndex = 10
        '
        'cmbPrep
        '
        Me.cmbPrep.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPrep.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPrep.FormattingEnabled = True
        Me.cmbPrep.Location = New System.Drawing.Point(116, 373)
        Me.cmbPrep.Name = "cmbPrep"
        Me.cmbPrep.Size = New System.Drawing.Size(168, 25)
        Me.cmbPrep.TabIndex = 11
        '
        'label9
        '
        Me.label9.AutoSize = True
        Me.label9.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label9.Location = New System.Drawing.Point(116, 349)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(80, 17)
        Me.label9.TabIndex = 40
        Me.label9.Text = "Prepared by"
        '
        'label10
        '
        Me.label10.AutoSize = True
        Me.label10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label10.Location = New System.Drawing.Point(292, 349)
        Me.label10.Name = "label10"
        Me.label10.Size = New System.Drawing.Size(75, 17)
        Me.label10.TabIndex = 41
        Me.label10.Text = "Checked by"
        '
        'label11
        '
        Me.label11.AutoSize = True
        Me.label11.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label11.Location = New System.Drawing.Point(116, 401)
        Me.label11.Name = "label11"
        Me.label11.Size = New System.Drawing.Size(150, 17)
        Me.label11.TabIndex = 42
        Me.label11.Text = "Noted and approved by"
        '
        'cmbChecked
        '
        Me.cmbChecked.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbChecked.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbChecked.FormattingEnabled = True
        Me.cmbChecked.Location = New System.Drawing.Point(292, 373)
        Me.cmbChecked.Name = "cmbChecked"
        Me.cmbChecked.Size = New System.Drawing.Size(168, 25)
        Me.cmbChecked.TabIndex = 12
        '
        'cmbApp
        '
        Me.cmbApp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbApp.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbApp.FormattingEnabled = True
        Me.cmbApp.Location = New System.Drawing.Point(116, 421)
        Me.cmbApp.Name = "cmbApp"
        Me.cmbApp.Size = New System.Drawing.Size(168, 25)
        Me.cmbApp.TabIndex = 13
        '
        'lbTotal
        '
        Me.lbTotal.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotal.Location = New System.Drawing.Point(936, 424)
        Me.lbTotal.Name = "lbTotal"
        Me.lbTotal.Size = New System.Drawing.Size(87, 17)
        Me.lbTotal.TabIndex = 45
        Me.lbTotal.Text = "0.00"
        Me.lbTotal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnLookDriver
        '
        Me.btnLookDriver.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLookDriver.Location = New System.Drawing.Point(373, 43)
        Me.btnLookDriver.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnLookDriver.Name = "btnLookDriver"
        Me.btnLookDriver.Size = New System.Drawing.Size(87, 28)
        Me.btnLookDriver.TabIndex = 2
        Me.btnLookDriver.Text = "Lookup"
        Me.btnLookDriver.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLookDriver.UseVisualStyleBackColor = True
        AddHandler Me.btnLookDriver.Click, AddressOf Me.BtnLookDriverClick
        '
        'btnEdit
        '
        Me.btnEdit.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEdit.Location = New System.Drawing.Point(681, 548)
        Me.btnEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(98, 38)
        Me.btnEdit.TabIndex = 15
        Me.btnEdit.Text = "Edit"
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEdit.UseVisualStyleBackColor = True
        AddHandler Me.btnEdit.Click, AddressOf Me.BtnEditClick
        '
        'btnNew
        '
        Me.btnNew.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNew.Location = New System.Drawing.Point(473, 548)
        Me.btnNew.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(98, 38)
        Me.btnNew.TabIndex = 46
        Me.btnNew.Text = "New"
        Me.btnNew.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNew.UseVisualStyleBackColor = True
        AddHandler Me.btnNew.Click, AddressOf Me.BtnNewClick
        '
        'btnCancel
        '
        Me.btnCancel.Enabled = False
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(785, 548)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(98, 38)
        Me.btnCancel.TabIndex = 16
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.UseVisualStyleBackColor = True
        AddHandler Me.btnCancel.Click, AddressOf Me.BtnCancelClick
        '
        'label12
        '
        Me.label12.AutoSize = True
        Me.label12.Location = New System.Drawing.Point(473, 43)
        Me.label12.Name = "label12"
        Me.label12.Size = New System.Drawing.Size(88, 17)
        Me.label12.TabIndex = 48
        Me.label12.Text = "Disbursement"
        Me.label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dg1
        '
        Me.dg1.AllowUserToAddRows = False
        dataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dg1.AlternatingRowsDefaultCellStyle = dataGridViewCellStyle5
        Me.dg1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dg1.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dg1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dg1.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        dataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        dataGridViewCellStyle3.BackColor = System.Drawing.Color.DimGray
        dataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        dataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dg1.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle3
        Me.dg1.ColumnHeadersHeight = 24
        Me.dg1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dg1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dataGridViewTextBoxColumn1, Me.dataGridViewTextBoxColumn3, Me.dataGridViewTextBoxColumn4})
        Me.dg1.EnableHeadersVisualStyles = False
        Me.dg1.GridColor = System.Drawing.Color.LightGray
        Me.dg1.Location = New System.Drawing.Point(473, 63)
        Me.dg1.MultiSelect = False
        Me.dg1.Name = "dg1"
        Me.dg1.ReadOnly = True
        Me.dg1.RowHeadersVisible = False
        Me.dg1.RowHeadersWidth = 28
        Me.dg1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg1.Size = New System.Drawing.Size(550, 160)
        Me.dg1.TabIndex = 49
        Me.dg1.TabStop = False
        AddHandler Me.dg1.KeyDown, AddressOf Me.Dg1KeyDown
        '
        'dataGridViewTextBoxColumn1
        '
        Me.dataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dataGridViewTextBoxColumn1.FillWeight = 225.9784!
        Me.dataGridViewTextBoxColumn1.HeaderText = "Disbursement ID"
        Me.dataGridViewTextBoxColumn1.Name = "dataGridViewTextBoxColumn1"
        Me.dataGridViewTextBoxColumn1.ReadOnly = True
        Me.dataGridViewTextBoxColumn1.Width = 128
        '
        'dataGridViewTextBoxColumn3
        '
        Me.dataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dataGridViewTextBoxColumn3.FillWeight = 11.07738!
        Me.dataGridViewTextBoxColumn3.HeaderText = "Particulars"
        Me.dataGridViewTextBoxColumn3.Name = "dataGridViewTextBoxColumn3"
        Me.dataGridViewTextBoxColumn3.ReadOnly = True
        '
        'dataGridViewTextBoxColumn4
        '
        Me.dataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        dataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dataGridViewTextBoxColumn4.DefaultCellStyle = dataGridViewCellStyle6
        Me.dataGridViewTextBoxColumn4.FillWeight = 81.47208!
        Me.dataGridViewTextBoxColumn4.HeaderText = "Amount"
        Me.dataGridViewTextBoxColumn4.Name = "dataGridViewTextBoxColumn4"
        Me.dataGridViewTextBoxColumn4.ReadOnly = True
        Me.dataGridViewTextBoxColumn4.Width = 77
        '
        'label13
        '
        Me.label13.AutoSize = True
        Me.label13.Location = New System.Drawing.Point(468, 234)
        Me.label13.Name = "label13"
        Me.label13.Size = New System.Drawing.Size(68, 17)
        Me.label13.TabIndex = 50
        Me.label13.Text = "Job Order"
        Me.label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnSelectDB
        '
        Me.btnSelectDB.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectDB.Location = New System.Drawing.Point(936, 36)
        Me.btnSelectDB.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSelectDB.Name = "btnSelectDB"
        Me.btnSelectDB.Size = New System.Drawing.Size(87, 24)
        Me.btnSelectDB.TabIndex = 51
        Me.btnSelectDB.Text = "Select"
        Me.btnSelectDB.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSelectDB.UseVisualStyleBackColor = True
        AddHandler Me.btnSelectDB.Click, AddressOf Me.BtnSelectDBClick
        '
        'label14
        '
        Me.label14.AutoSize = True
        Me.label14.Location = New System.Drawing.Point(6, 234)
        Me.label14.Name = "label14"
        Me.label14.Size = New System.Drawing.Size(105, 17)
        Me.label14.TabIndex = 52
        Me.label14.Text = "Adversary Name"
        '
        'txtAdName
        '
        Me.txtAdName.Location = New System.Drawing.Point(116, 231)
        Me.txtAdName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAdName.Name = "txtAdName"
        Me.txtAdName.Size = New System.Drawing.Size(344, 25)
        Me.txtAdName.TabIndex = 53
        '
        'label15
        '
        Me.label15.AutoSize = True
        Me.label15.Location = New System.Drawing.Point(23, 267)
        Me.label15.Name = "label15"
        Me.label15.Size = New System.Drawing.Size(88, 17)
        Me.label15.TabIndex = 54
        Me.label15.Text = "Plate Number"
        '
        'txtAdPlate
        '
        Me.txtAdPlate.Location = New System.Drawing.Point(116, 264)
        Me.txtAdPlate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAdPlate.Name = "txtAdPlate"
        Me.txtAdPlate.Size = New System.Drawing.Size(344, 25)
        Me.txtAdPlate.TabIndex = 55
        '
        'txtChargeAmt
        '
        Me.txtChargeAmt.Location = New System.Drawing.Point(893, 444)
        Me.txtChargeAmt.Name = "txtChargeAmt"
        Me.txtChargeAmt.Size = New System.Drawing.Size(130, 25)
        Me.txtChargeAmt.TabIndex = 58
        Me.txtChargeAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        AddHandler Me.txtChargeAmt.TextChanged, AddressOf Me.TxtChargeAmtTextChanged
        '
        'label16
        '
        Me.label16.AutoSize = True
        Me.label16.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label16.Location = New System.Drawing.Point(774, 448)
        Me.label16.Name = "label16"
        Me.label16.Size = New System.Drawing.Size(113, 17)
        Me.label16.TabIndex = 59
        Me.label16.Text = "Amount to charge"
        '
        'label17
        '
        Me.label17.AutoSize = True
        Me.label17.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label17.Location = New System.Drawing.Point(774, 479)
        Me.label17.Name = "label17"
        Me.label17.Size = New System.Drawing.Size(113, 17)
        Me.label17.TabIndex = 63
        Me.label17.Text = "Amount to charge"
        '
        'txtChargeAmt2
        '
        Me.txtChargeAmt2.Location = New System.Drawing.Point(893, 475)
        Me.txtChargeAmt2.Name = "txtChargeAmt2"
        Me.txtChargeAmt2.Size = New System.Drawing.Size(130, 25)
        Me.txtChargeAmt2.TabIndex = 62
        Me.txtChargeAmt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        AddHandler Me.txtChargeAmt2.TextChanged, AddressOf Me.TxtChargeAmt2TextChanged
        '
        'cb1
        '
        Me.cb1.AutoSize = True
        Me.cb1.Location = New System.Drawing.Point(473, 448)
        Me.cb1.Name = "cb1"
        Me.cb1.Size = New System.Drawing.Size(124, 21)
        Me.cb1.TabIndex = 64
        Me.cb1.Text = "Charge to Driver"
        Me.cb1.UseVisualStyleBackColor = True
        AddHandler Me.cb1.CheckedChanged, AddressOf Me.Cb1CheckedChanged
        '
        'cb2
        '
        Me.cb2.AutoSize = True
        Me.cb2.Location = New System.Drawing.Point(473, 475)
        Me.cb2.Name = "cb2"
        Me.cb2.Size = New System.Drawing.Size(147, 21)
        Me.cb2.TabIndex = 65
        Me.cb2.Text = "Charge to Adversary"
        Me.cb2.UseVisualStyleBackColor = True
        AddHandler Me.cb2.CheckedChanged, AddressOf Me.Cb2CheckedChanged
        '
        'lbChargeCompany
        '
        Me.lbChargeCompany.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbChargeCompany.Location = New System.Drawing.Point(936, 503)
        Me.lbChargeCompany.Name = "lbChargeCompany"
        Me.lbChargeCompany.Size = New System.Drawing.Size(87, 17)
        Me.lbChargeCompany.TabIndex = 66
        Me.lbChargeCompany.Text = "0.00"
        Me.lbChargeCompany.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'label19
        '
        Me.label19.AutoSize = True
        Me.label19.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label19.Location = New System.Drawing.Point(473, 424)
        Me.label19.Name = "label19"
        Me.label19.Size = New System.Drawing.Size(36, 17)
        Me.label19.TabIndex = 67
        Me.label19.Text = "Total"
        '
        'label20
        '
        Me.label20.AutoSize = True
        Me.label20.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label20.Location = New System.Drawing.Point(473, 503)
        Me.label20.Name = "label20"
        Me.label20.Size = New System.Drawing.Size(125, 17)
        Me.label20.TabIndex = 68
        Me.label20.Text = "Charge to Company"
        '
        'FRMACCIDENT_REPORT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1039, 598)
        Me.ControlBox = False
        Me.Controls.Add(Me.label20)
        Me.Controls.Add(Me.label19)
        Me.Controls.Add(Me.lbChargeCompany)
        Me.Controls.Add(Me.cb2)
        Me.Controls.Add(Me.cb1)
        Me.Controls.Add(Me.label17)
        Me.Controls.Add(Me.txtChargeAmt2)
        Me.Controls.Add(Me.label16)
        Me.Controls.Add(Me.txtChargeAmt)
        Me.Controls.Add(Me.label15)
        Me.Controls.Add(Me.txtAdPlate)
        Me.Controls.Add(Me.label14)
        Me.Controls.Add(Me.txtAdName)
        Me.Controls.Add(Me.btnSelectDB)
        Me.Controls.Add(Me.label13)
        Me.Controls.Add(Me.dg1)
        Me.Controls.Add(Me.label12)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.btnLookDriver)
        Me.Controls.Add(Me.lbTotal)
        Me.Controls.Add(Me.cmbApp)
        Me.Controls.Add(Me.cmbChecked)
        Me.Controls.Add(Me.label11)
        Me.Controls.Add(Me.label10)
        Me.Controls.Add(Me.cmbPrep)
        Me.Controls.Add(Me.label9)
        Me.Controls.Add(Me.label8)
        Me.Controls.Add(Me.txtNote)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.label7)
        Me.Controls.Add(Me.btnItemAdd)
        Me.Controls.Add(Me.dg)
        Me.Controls.Add(Me.label6)
        Me.Controls.Add(Me.label5)
        Me.Controls.Add(Me.btnLookUnit)
        Me.Controls.Add(Me.label4)
        Me.Controls.Add(Me.txtDriver)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.txtPlate)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.txtDesc)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.txtLoc)
        Me.Controls.Add(Me.groupBox1)
        Me.Controls.Add(Me.dtTime)
        Me.Controls.Add(Me.dtDate)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FRMACCIDENT_REPORT"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ACCIDENT REPORT"
        AddHandler Load, AddressOf Me.FRMACCIDENT_REPORTLoad
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private cb2 As System.Windows.Forms.CheckBox
    Private cb1 As System.Windows.Forms.CheckBox
    Private txtChargeAmt2 As System.Windows.Forms.TextBox
    Private txtChargeAmt As System.Windows.Forms.TextBox
    Private label17 As System.Windows.Forms.Label
    Private label16 As System.Windows.Forms.Label
    Private txtAdPlate As System.Windows.Forms.TextBox
    Private label15 As System.Windows.Forms.Label
    Private txtAdName As System.Windows.Forms.TextBox
    Private label14 As System.Windows.Forms.Label
    Private btnSelectDB As System.Windows.Forms.Button
    Private label13 As System.Windows.Forms.Label
    Private lbChargeCompany As System.Windows.Forms.Label
    Private label20 As System.Windows.Forms.Label
    Private label19 As System.Windows.Forms.Label
    Private dataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private dataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private dataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private dg1 As System.Windows.Forms.DataGridView
    Private label12 As System.Windows.Forms.Label
    Private btnCancel As System.Windows.Forms.Button
    Private btnNew As System.Windows.Forms.Button
    Private btnEdit As System.Windows.Forms.Button
    Private btnLookDriver As System.Windows.Forms.Button
    Private lbTotal As System.Windows.Forms.Label
    Private cmbApp As System.Windows.Forms.ComboBox
    Private cmbChecked As System.Windows.Forms.ComboBox
    Private label11 As System.Windows.Forms.Label
    Private label10 As System.Windows.Forms.Label
    Private label9 As System.Windows.Forms.Label
    Private cmbPrep As System.Windows.Forms.ComboBox
    Private txtNote As System.Windows.Forms.TextBox
    Private label8 As System.Windows.Forms.Label
    Private btnClose As System.Windows.Forms.Button
    Private btnSave As System.Windows.Forms.Button
    Private label7 As System.Windows.Forms.Label
    Private btnItemAdd As System.Windows.Forms.Button
    Private Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private dg As System.Windows.Forms.DataGridView
    Private label6 As System.Windows.Forms.Label
    Private label5 As System.Windows.Forms.Label
    Private btnLookUnit As System.Windows.Forms.Button
    Private txtDriver As System.Windows.Forms.TextBox
    Private label4 As System.Windows.Forms.Label
    Private txtPlate As System.Windows.Forms.TextBox
    Private label3 As System.Windows.Forms.Label
    Private txtDesc As System.Windows.Forms.TextBox
    Private label2 As System.Windows.Forms.Label
    Private label1 As System.Windows.Forms.Label
    Private txtLoc As System.Windows.Forms.TextBox
    Private rbYes As System.Windows.Forms.RadioButton
    Private rbNo As System.Windows.Forms.RadioButton
    Private groupBox1 As System.Windows.Forms.GroupBox
    Private dtTime As System.Windows.Forms.DateTimePicker
    Private dtDate As System.Windows.Forms.DateTimePicker
End Class
