<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMDRIVER_DETAILS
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.label1 = New System.Windows.Forms.Label()
        Me.txtFName = New System.Windows.Forms.TextBox()
        Me.label4 = New System.Windows.Forms.Label()
        Me.dtDOB = New System.Windows.Forms.DateTimePicker()
        Me.txtAdd = New System.Windows.Forms.TextBox()
        Me.label5 = New System.Windows.Forms.Label()
        Me.txtReligion = New System.Windows.Forms.TextBox()
        Me.label6 = New System.Windows.Forms.Label()
        Me.txtContact = New System.Windows.Forms.TextBox()
        Me.label7 = New System.Windows.Forms.Label()
        Me.txtLicense = New System.Windows.Forms.TextBox()
        Me.label8 = New System.Windows.Forms.Label()
        Me.label9 = New System.Windows.Forms.Label()
        Me.label10 = New System.Windows.Forms.Label()
        Me.txtCTTMO = New System.Windows.Forms.TextBox()
        Me.label11 = New System.Windows.Forms.Label()
        Me.txtLTFRB = New System.Windows.Forms.TextBox()
        Me.label12 = New System.Windows.Forms.Label()
        Me.label13 = New System.Windows.Forms.Label()
        Me.txtPhilHealth = New System.Windows.Forms.TextBox()
        Me.label14 = New System.Windows.Forms.Label()
        Me.txtSports = New System.Windows.Forms.TextBox()
        Me.label15 = New System.Windows.Forms.Label()
        Me.txtTalent = New System.Windows.Forms.TextBox()
        Me.label16 = New System.Windows.Forms.Label()
        Me.txtSkills = New System.Windows.Forms.TextBox()
        Me.label17 = New System.Windows.Forms.Label()
        Me.txtSpouseName = New System.Windows.Forms.TextBox()
        Me.label18 = New System.Windows.Forms.Label()
        Me.txtSpouseWork = New System.Windows.Forms.TextBox()
        Me.label19 = New System.Windows.Forms.Label()
        Me.txtAge1 = New System.Windows.Forms.TextBox()
        Me.label20 = New System.Windows.Forms.Label()
        Me.txtAge2 = New System.Windows.Forms.TextBox()
        Me.label22 = New System.Windows.Forms.Label()
        Me.dtSpouseDOB = New System.Windows.Forms.DateTimePicker()
        Me.label23 = New System.Windows.Forms.Label()
        Me.txtSpouseContact = New System.Windows.Forms.TextBox()
        Me.label21 = New System.Windows.Forms.Label()
        Me.cbRent = New System.Windows.Forms.CheckBox()
        Me.txtHousemateName = New System.Windows.Forms.TextBox()
        Me.label24 = New System.Windows.Forms.Label()
        Me.txtHousemateContact = New System.Windows.Forms.TextBox()
        Me.label25 = New System.Windows.Forms.Label()
        Me.dtLicenseExp = New System.Windows.Forms.DateTimePicker()
        Me.dtCTTMOexp = New System.Windows.Forms.DateTimePicker()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.dtResigned = New System.Windows.Forms.DateTimePicker()
        Me.dtHired = New System.Windows.Forms.DateTimePicker()
        Me.label27 = New System.Windows.Forms.Label()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnPrev = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.dg = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnAddChild = New System.Windows.Forms.Button()
        Me.btnEditChild = New System.Windows.Forms.Button()
        Me.txtSSS = New System.Windows.Forms.TextBox()
        Me.pb = New System.Windows.Forms.PictureBox()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.label2 = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.cbResigned = New System.Windows.Forms.CheckBox()
        Me.cbBlocklisted = New System.Windows.Forms.CheckBox()
        Me.txtReason = New System.Windows.Forms.TextBox()
        Me.lbReason = New System.Windows.Forms.Label()
        Me.btnWork = New System.Windows.Forms.Button()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Location = New System.Drawing.Point(14, 51)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(69, 13)
        Me.label1.TabIndex = 0
        Me.label1.Text = "Driver Name"
        '
        'txtFName
        '
        Me.txtFName.Location = New System.Drawing.Point(89, 48)
        Me.txtFName.Name = "txtFName"
        Me.txtFName.Size = New System.Drawing.Size(284, 22)
        Me.txtFName.TabIndex = 1
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Location = New System.Drawing.Point(11, 80)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(72, 13)
        Me.label4.TabIndex = 6
        Me.label4.Text = "Date of Birth"
        '
        'dtDOB
        '
        Me.dtDOB.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDOB.Location = New System.Drawing.Point(89, 76)
        Me.dtDOB.Name = "dtDOB"
        Me.dtDOB.Size = New System.Drawing.Size(100, 22)
        Me.dtDOB.TabIndex = 2
        AddHandler Me.dtDOB.ValueChanged, AddressOf Me.DtDOBValueChanged
        '
        'txtAdd
        '
        Me.txtAdd.Location = New System.Drawing.Point(89, 104)
        Me.txtAdd.Name = "txtAdd"
        Me.txtAdd.Size = New System.Drawing.Size(284, 22)
        Me.txtAdd.TabIndex = 3
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Location = New System.Drawing.Point(35, 107)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(48, 13)
        Me.label5.TabIndex = 9
        Me.label5.Text = "Address"
        '
        'txtReligion
        '
        Me.txtReligion.Location = New System.Drawing.Point(89, 132)
        Me.txtReligion.Name = "txtReligion"
        Me.txtReligion.Size = New System.Drawing.Size(100, 22)
        Me.txtReligion.TabIndex = 4
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Location = New System.Drawing.Point(33, 135)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(50, 13)
        Me.label6.TabIndex = 11
        Me.label6.Text = "Religion"
        '
        'txtContact
        '
        Me.txtContact.Location = New System.Drawing.Point(89, 160)
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Size = New System.Drawing.Size(100, 22)
        Me.txtContact.TabIndex = 5
        '
        'label7
        '
        Me.label7.AutoSize = True
        Me.label7.Location = New System.Drawing.Point(15, 165)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(68, 13)
        Me.label7.TabIndex = 13
        Me.label7.Text = "Contact No."
        '
        'txtLicense
        '
        Me.txtLicense.Location = New System.Drawing.Point(89, 188)
        Me.txtLicense.Name = "txtLicense"
        Me.txtLicense.Size = New System.Drawing.Size(100, 22)
        Me.txtLicense.TabIndex = 6
        '
        'label8
        '
        Me.label8.AutoSize = True
        Me.label8.Location = New System.Drawing.Point(18, 191)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(65, 13)
        Me.label8.TabIndex = 15
        Me.label8.Text = "License No."
        '
        'label9
        '
        Me.label9.AutoSize = True
        Me.label9.Location = New System.Drawing.Point(195, 191)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(64, 13)
        Me.label9.TabIndex = 17
        Me.label9.Text = "Expiry Date"
        '
        'label10
        '
        Me.label10.AutoSize = True
        Me.label10.Location = New System.Drawing.Point(195, 219)
        Me.label10.Name = "label10"
        Me.label10.Size = New System.Drawing.Size(64, 13)
        Me.label10.TabIndex = 21
        Me.label10.Text = "Expiry Date"
        '
        'txtCTTMO
        '
        Me.txtCTTMO.Location = New System.Drawing.Point(89, 216)
        Me.txtCTTMO.Name = "txtCTTMO"
        Me.txtCTTMO.Size = New System.Drawing.Size(100, 22)
        Me.txtCTTMO.TabIndex = 8
        '
        'label11
        '
        Me.label11.AutoSize = True
        Me.label11.Location = New System.Drawing.Point(3, 219)
        Me.label11.Name = "label11"
        Me.label11.Size = New System.Drawing.Size(80, 13)
        Me.label11.TabIndex = 19
        Me.label11.Text = "CTTMO ID No."
        '
        'txtLTFRB
        '
        Me.txtLTFRB.Location = New System.Drawing.Point(89, 244)
        Me.txtLTFRB.Name = "txtLTFRB"
        Me.txtLTFRB.Size = New System.Drawing.Size(100, 22)
        Me.txtLTFRB.TabIndex = 10
        '
        'label12
        '
        Me.label12.AutoSize = True
        Me.label12.Location = New System.Drawing.Point(12, 247)
        Me.label12.Name = "label12"
        Me.label12.Size = New System.Drawing.Size(71, 13)
        Me.label12.TabIndex = 23
        Me.label12.Text = "LTFRB ID No."
        '
        'label13
        '
        Me.label13.AutoSize = True
        Me.label13.Location = New System.Drawing.Point(578, 51)
        Me.label13.Name = "label13"
        Me.label13.Size = New System.Drawing.Size(46, 13)
        Me.label13.TabIndex = 25
        Me.label13.Text = "SSS No."
        '
        'txtPhilHealth
        '
        Me.txtPhilHealth.Location = New System.Drawing.Point(630, 76)
        Me.txtPhilHealth.Name = "txtPhilHealth"
        Me.txtPhilHealth.Size = New System.Drawing.Size(125, 22)
        Me.txtPhilHealth.TabIndex = 12
        '
        'label14
        '
        Me.label14.AutoSize = True
        Me.label14.Location = New System.Drawing.Point(543, 79)
        Me.label14.Name = "label14"
        Me.label14.Size = New System.Drawing.Size(81, 13)
        Me.label14.TabIndex = 27
        Me.label14.Text = "PhilHealth No."
        '
        'txtSports
        '
        Me.txtSports.Location = New System.Drawing.Point(630, 104)
        Me.txtSports.Name = "txtSports"
        Me.txtSports.Size = New System.Drawing.Size(125, 22)
        Me.txtSports.TabIndex = 13
        '
        'label15
        '
        Me.label15.AutoSize = True
        Me.label15.Location = New System.Drawing.Point(584, 104)
        Me.label15.Name = "label15"
        Me.label15.Size = New System.Drawing.Size(40, 13)
        Me.label15.TabIndex = 29
        Me.label15.Text = "Sports"
        '
        'txtTalent
        '
        Me.txtTalent.Location = New System.Drawing.Point(630, 132)
        Me.txtTalent.Name = "txtTalent"
        Me.txtTalent.Size = New System.Drawing.Size(125, 22)
        Me.txtTalent.TabIndex = 14
        '
        'label16
        '
        Me.label16.AutoSize = True
        Me.label16.Location = New System.Drawing.Point(586, 135)
        Me.label16.Name = "label16"
        Me.label16.Size = New System.Drawing.Size(38, 13)
        Me.label16.TabIndex = 31
        Me.label16.Text = "Talent"
        '
        'txtSkills
        '
        Me.txtSkills.Location = New System.Drawing.Point(630, 160)
        Me.txtSkills.Name = "txtSkills"
        Me.txtSkills.Size = New System.Drawing.Size(125, 22)
        Me.txtSkills.TabIndex = 15
        '
        'label17
        '
        Me.label17.AutoSize = True
        Me.label17.Location = New System.Drawing.Point(591, 163)
        Me.label17.Name = "label17"
        Me.label17.Size = New System.Drawing.Size(33, 13)
        Me.label17.TabIndex = 33
        Me.label17.Text = "Skills"
        '
        'txtSpouseName
        '
        Me.txtSpouseName.Location = New System.Drawing.Point(89, 351)
        Me.txtSpouseName.Name = "txtSpouseName"
        Me.txtSpouseName.Size = New System.Drawing.Size(239, 22)
        Me.txtSpouseName.TabIndex = 22
        '
        'label18
        '
        Me.label18.AutoSize = True
        Me.label18.Location = New System.Drawing.Point(6, 354)
        Me.label18.Name = "label18"
        Me.label18.Size = New System.Drawing.Size(77, 13)
        Me.label18.TabIndex = 35
        Me.label18.Text = "Spouse Name"
        '
        'txtSpouseWork
        '
        Me.txtSpouseWork.Location = New System.Drawing.Point(89, 407)
        Me.txtSpouseWork.Name = "txtSpouseWork"
        Me.txtSpouseWork.Size = New System.Drawing.Size(100, 22)
        Me.txtSpouseWork.TabIndex = 24
        '
        'label19
        '
        Me.label19.AutoSize = True
        Me.label19.Location = New System.Drawing.Point(48, 410)
        Me.label19.Name = "label19"
        Me.label19.Size = New System.Drawing.Size(35, 13)
        Me.label19.TabIndex = 37
        Me.label19.Text = "Work"
        '
        'txtAge1
        '
        Me.txtAge1.Location = New System.Drawing.Point(265, 76)
        Me.txtAge1.Name = "txtAge1"
        Me.txtAge1.ReadOnly = True
        Me.txtAge1.Size = New System.Drawing.Size(108, 22)
        Me.txtAge1.TabIndex = 40
        Me.txtAge1.TabStop = False
        '
        'label20
        '
        Me.label20.AutoSize = True
        Me.label20.Location = New System.Drawing.Point(232, 80)
        Me.label20.Name = "label20"
        Me.label20.Size = New System.Drawing.Size(27, 13)
        Me.label20.TabIndex = 39
        Me.label20.Text = "Age"
        '
        'txtAge2
        '
        Me.txtAge2.Location = New System.Drawing.Point(228, 379)
        Me.txtAge2.Name = "txtAge2"
        Me.txtAge2.ReadOnly = True
        Me.txtAge2.Size = New System.Drawing.Size(100, 22)
        Me.txtAge2.TabIndex = 46
        Me.txtAge2.TabStop = False
        '
        'label22
        '
        Me.label22.AutoSize = True
        Me.label22.Location = New System.Drawing.Point(195, 382)
        Me.label22.Name = "label22"
        Me.label22.Size = New System.Drawing.Size(27, 13)
        Me.label22.TabIndex = 45
        Me.label22.Text = "Age"
        '
        'dtSpouseDOB
        '
        Me.dtSpouseDOB.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtSpouseDOB.Location = New System.Drawing.Point(89, 379)
        Me.dtSpouseDOB.Name = "dtSpouseDOB"
        Me.dtSpouseDOB.Size = New System.Drawing.Size(100, 22)
        Me.dtSpouseDOB.TabIndex = 23
        AddHandler Me.dtSpouseDOB.ValueChanged, AddressOf Me.DtSpouseDOBValueChanged
        '
        'label23
        '
        Me.label23.AutoSize = True
        Me.label23.Location = New System.Drawing.Point(11, 383)
        Me.label23.Name = "label23"
        Me.label23.Size = New System.Drawing.Size(72, 13)
        Me.label23.TabIndex = 43
        Me.label23.Text = "Date of Birth"
        '
        'txtSpouseContact
        '
        Me.txtSpouseContact.Location = New System.Drawing.Point(89, 435)
        Me.txtSpouseContact.Name = "txtSpouseContact"
        Me.txtSpouseContact.Size = New System.Drawing.Size(100, 22)
        Me.txtSpouseContact.TabIndex = 25
        '
        'label21
        '
        Me.label21.AutoSize = True
        Me.label21.Location = New System.Drawing.Point(15, 438)
        Me.label21.Name = "label21"
        Me.label21.Size = New System.Drawing.Size(68, 13)
        Me.label21.TabIndex = 47
        Me.label21.Text = "Contact No."
        '
        'cbRent
        '
        Me.cbRent.AutoSize = True
        Me.cbRent.Location = New System.Drawing.Point(89, 465)
        Me.cbRent.Name = "cbRent"
        Me.cbRent.Size = New System.Drawing.Size(72, 17)
        Me.cbRent.TabIndex = 26
        Me.cbRent.Text = "Renting?"
        Me.cbRent.UseVisualStyleBackColor = True
        AddHandler Me.cbRent.CheckedChanged, AddressOf Me.CbRentCheckedChanged
        '
        'txtHousemateName
        '
        Me.txtHousemateName.Enabled = False
        Me.txtHousemateName.Location = New System.Drawing.Point(89, 486)
        Me.txtHousemateName.Name = "txtHousemateName"
        Me.txtHousemateName.Size = New System.Drawing.Size(239, 22)
        Me.txtHousemateName.TabIndex = 27
        '
        'label24
        '
        Me.label24.AutoSize = True
        Me.label24.Location = New System.Drawing.Point(18, 489)
        Me.label24.Name = "label24"
        Me.label24.Size = New System.Drawing.Size(65, 13)
        Me.label24.TabIndex = 50
        Me.label24.Text = "Housemate"
        '
        'txtHousemateContact
        '
        Me.txtHousemateContact.Enabled = False
        Me.txtHousemateContact.Location = New System.Drawing.Point(89, 514)
        Me.txtHousemateContact.Name = "txtHousemateContact"
        Me.txtHousemateContact.Size = New System.Drawing.Size(100, 22)
        Me.txtHousemateContact.TabIndex = 28
        '
        'label25
        '
        Me.label25.AutoSize = True
        Me.label25.Location = New System.Drawing.Point(15, 517)
        Me.label25.Name = "label25"
        Me.label25.Size = New System.Drawing.Size(68, 13)
        Me.label25.TabIndex = 52
        Me.label25.Text = "Contact No."
        '
        'dtLicenseExp
        '
        Me.dtLicenseExp.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtLicenseExp.Location = New System.Drawing.Point(265, 188)
        Me.dtLicenseExp.Name = "dtLicenseExp"
        Me.dtLicenseExp.Size = New System.Drawing.Size(108, 22)
        Me.dtLicenseExp.TabIndex = 7
        '
        'dtCTTMOexp
        '
        Me.dtCTTMOexp.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtCTTMOexp.Location = New System.Drawing.Point(265, 216)
        Me.dtCTTMOexp.Name = "dtCTTMOexp"
        Me.dtCTTMOexp.Size = New System.Drawing.Size(108, 22)
        Me.dtCTTMOexp.TabIndex = 9
        '
        'btnSave
        '
        Me.btnSave.Enabled = False
        Me.btnSave.Location = New System.Drawing.Point(428, 514)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(88, 28)
        Me.btnSave.TabIndex = 33
        Me.btnSave.Text = "Save"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        AddHandler Me.btnSave.Click, AddressOf Me.BtnSaveClick
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(522, 514)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(88, 28)
        Me.btnEdit.TabIndex = 34
        Me.btnEdit.Text = "Edit"
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEdit.UseVisualStyleBackColor = True
        AddHandler Me.btnEdit.Click, AddressOf Me.BtnEditClick
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(667, 514)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(88, 28)
        Me.btnClose.TabIndex = 35
        Me.btnClose.Text = "Close"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = True
        AddHandler Me.btnClose.Click, AddressOf Me.BtnCloseClick
        '
        'dtResigned
        '
        Me.dtResigned.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtResigned.Location = New System.Drawing.Point(630, 225)
        Me.dtResigned.Name = "dtResigned"
        Me.dtResigned.Size = New System.Drawing.Size(125, 22)
        Me.dtResigned.TabIndex = 18
        Me.dtResigned.Visible = False
        '
        'dtHired
        '
        Me.dtHired.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHired.Location = New System.Drawing.Point(630, 197)
        Me.dtHired.Name = "dtHired"
        Me.dtHired.Size = New System.Drawing.Size(125, 22)
        Me.dtHired.TabIndex = 16
        '
        'label27
        '
        Me.label27.AutoSize = True
        Me.label27.Location = New System.Drawing.Point(563, 200)
        Me.label27.Name = "label27"
        Me.label27.Size = New System.Drawing.Size(62, 13)
        Me.label27.TabIndex = 59
        Me.label27.Text = "Date Hired"
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(334, 514)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(88, 28)
        Me.btnAdd.TabIndex = 32
        Me.btnAdd.Text = "Add New"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAdd.UseVisualStyleBackColor = True
        AddHandler Me.btnAdd.Click, AddressOf Me.BtnAddClick
        '
        'btnPrev
        '
        Me.btnPrev.Location = New System.Drawing.Point(334, 548)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(88, 28)
        Me.btnPrev.TabIndex = 36
        Me.btnPrev.Text = "<< Prev"
        Me.btnPrev.UseVisualStyleBackColor = True
        AddHandler Me.btnPrev.Click, AddressOf Me.BtnPrevClick
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(428, 548)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(88, 28)
        Me.btnNext.TabIndex = 37
        Me.btnNext.Text = "Next >>"
        Me.btnNext.UseVisualStyleBackColor = True
        AddHandler Me.btnNext.Click, AddressOf Me.BtnNextClick
        '
        'dg
        '
        Me.dg.AllowUserToAddRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dg.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dg.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dg.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dg.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dg.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dg.ColumnHeadersHeight = 28
        Me.dg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3})
        Me.dg.EnableHeadersVisualStyles = False
        Me.dg.GridColor = System.Drawing.Color.LightGray
        Me.dg.Location = New System.Drawing.Point(334, 350)
        Me.dg.Name = "dg"
        Me.dg.ReadOnly = True
        Me.dg.RowHeadersVisible = False
        Me.dg.RowHeadersWidth = 28
        Me.dg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg.Size = New System.Drawing.Size(421, 158)
        Me.dg.TabIndex = 31
        '
        'Column1
        '
        Me.Column1.FillWeight = 81.47208!
        Me.Column1.HeaderText = "Child Name"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column2.FillWeight = 137.0558!
        Me.Column2.HeaderText = "Date of Birth"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 90
        '
        'Column3
        '
        Me.Column3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column3.FillWeight = 81.47208!
        Me.Column3.HeaderText = "Grade/Work"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 130
        '
        'btnAddChild
        '
        Me.btnAddChild.Location = New System.Drawing.Point(573, 320)
        Me.btnAddChild.Name = "btnAddChild"
        Me.btnAddChild.Size = New System.Drawing.Size(88, 24)
        Me.btnAddChild.TabIndex = 29
        Me.btnAddChild.Text = "Add Child"
        Me.btnAddChild.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddChild.UseVisualStyleBackColor = True
        AddHandler Me.btnAddChild.Click, AddressOf Me.BtnAddChildClick
        '
        'btnEditChild
        '
        Me.btnEditChild.Location = New System.Drawing.Point(667, 320)
        Me.btnEditChild.Name = "btnEditChild"
        Me.btnEditChild.Size = New System.Drawing.Size(88, 24)
        Me.btnEditChild.TabIndex = 30
        Me.btnEditChild.Text = "Edit Child"
        Me.btnEditChild.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEditChild.UseVisualStyleBackColor = True
        AddHandler Me.btnEditChild.Click, AddressOf Me.BtnEditChildClick
        '
        'txtSSS
        '
        Me.txtSSS.Location = New System.Drawing.Point(630, 48)
        Me.txtSSS.Name = "txtSSS"
        Me.txtSSS.Size = New System.Drawing.Size(125, 22)
        Me.txtSSS.TabIndex = 11
        '
        'pb
        '
        Me.pb.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pb.Location = New System.Drawing.Point(389, 48)
        Me.pb.Name = "pb"
        Me.pb.Size = New System.Drawing.Size(146, 190)
        Me.pb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pb.TabIndex = 79
        Me.pb.TabStop = False
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(389, 241)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(52, 24)
        Me.btnBrowse.TabIndex = 20
        Me.btnBrowse.Text = "Browse"
        Me.btnBrowse.UseVisualStyleBackColor = True
        AddHandler Me.btnBrowse.Click, AddressOf Me.BtnBrowseClick
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.BackColor = System.Drawing.Color.Transparent
        Me.label2.Font = New System.Drawing.Font("Segoe UI Semibold", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.Location = New System.Drawing.Point(12, 9)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(115, 30)
        Me.label2.TabIndex = 81
        Me.label2.Text = "Driver Info"
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Font = New System.Drawing.Font("Segoe UI Semibold", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.Location = New System.Drawing.Point(12, 314)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(126, 30)
        Me.label3.TabIndex = 82
        Me.label3.Text = "Spouse Info"
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(447, 241)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(52, 24)
        Me.btnClear.TabIndex = 21
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        AddHandler Me.btnClear.Click, AddressOf Me.BtnClearClick
        '
        'cbResigned
        '
        Me.cbResigned.AutoSize = True
        Me.cbResigned.Location = New System.Drawing.Point(554, 228)
        Me.cbResigned.Name = "cbResigned"
        Me.cbResigned.Size = New System.Drawing.Size(74, 17)
        Me.cbResigned.TabIndex = 17
        Me.cbResigned.Text = "Resigned"
        Me.cbResigned.UseVisualStyleBackColor = True
        AddHandler Me.cbResigned.CheckedChanged, AddressOf Me.CbResignedCheckedChanged
        '
        'cbBlocklisted
        '
        Me.cbBlocklisted.AutoSize = True
        Me.cbBlocklisted.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbBlocklisted.ForeColor = System.Drawing.Color.Red
        Me.cbBlocklisted.Location = New System.Drawing.Point(654, 12)
        Me.cbBlocklisted.Name = "cbBlocklisted"
        Me.cbBlocklisted.Size = New System.Drawing.Size(109, 25)
        Me.cbBlocklisted.TabIndex = 86
        Me.cbBlocklisted.Text = "Blocklisted"
        Me.cbBlocklisted.UseVisualStyleBackColor = True
        '
        'txtReason
        '
        Me.txtReason.Location = New System.Drawing.Point(554, 268)
        Me.txtReason.Multiline = True
        Me.txtReason.Name = "txtReason"
        Me.txtReason.Size = New System.Drawing.Size(201, 46)
        Me.txtReason.TabIndex = 19
        Me.txtReason.Visible = False
        '
        'lbReason
        '
        Me.lbReason.AutoSize = True
        Me.lbReason.Location = New System.Drawing.Point(554, 252)
        Me.lbReason.Name = "lbReason"
        Me.lbReason.Size = New System.Drawing.Size(45, 13)
        Me.lbReason.TabIndex = 88
        Me.lbReason.Text = "Reason"
        Me.lbReason.Visible = False
        '
        'btnWork
        '
        Me.btnWork.Location = New System.Drawing.Point(493, 13)
        Me.btnWork.Name = "btnWork"
        Me.btnWork.Size = New System.Drawing.Size(135, 24)
        Me.btnWork.TabIndex = 89
        Me.btnWork.Text = "Work Background"
        Me.btnWork.UseVisualStyleBackColor = True
        AddHandler Me.btnWork.Click, AddressOf Me.BtnWorkClick
        '
        'FRMDRIVER_DETAILS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(767, 585)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnWork)
        Me.Controls.Add(Me.lbReason)
        Me.Controls.Add(Me.txtReason)
        Me.Controls.Add(Me.cbBlocklisted)
        Me.Controls.Add(Me.cbResigned)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.btnBrowse)
        Me.Controls.Add(Me.pb)
        Me.Controls.Add(Me.txtSSS)
        Me.Controls.Add(Me.btnEditChild)
        Me.Controls.Add(Me.btnAddChild)
        Me.Controls.Add(Me.dg)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnPrev)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.dtResigned)
        Me.Controls.Add(Me.dtHired)
        Me.Controls.Add(Me.label27)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.dtCTTMOexp)
        Me.Controls.Add(Me.dtLicenseExp)
        Me.Controls.Add(Me.txtHousemateContact)
        Me.Controls.Add(Me.label25)
        Me.Controls.Add(Me.txtHousemateName)
        Me.Controls.Add(Me.label24)
        Me.Controls.Add(Me.cbRent)
        Me.Controls.Add(Me.txtSpouseContact)
        Me.Controls.Add(Me.label21)
        Me.Controls.Add(Me.txtAge2)
        Me.Controls.Add(Me.label22)
        Me.Controls.Add(Me.dtSpouseDOB)
        Me.Controls.Add(Me.label23)
        Me.Controls.Add(Me.txtAge1)
        Me.Controls.Add(Me.label20)
        Me.Controls.Add(Me.txtSpouseWork)
        Me.Controls.Add(Me.label19)
        Me.Controls.Add(Me.txtSpouseName)
        Me.Controls.Add(Me.label18)
        Me.Controls.Add(Me.txtSkills)
        Me.Controls.Add(Me.label17)
        Me.Controls.Add(Me.txtTalent)
        Me.Controls.Add(Me.label16)
        Me.Controls.Add(Me.txtSports)
        Me.Controls.Add(Me.label15)
        Me.Controls.Add(Me.txtPhilHealth)
        Me.Controls.Add(Me.label14)
        Me.Controls.Add(Me.label13)
        Me.Controls.Add(Me.txtLTFRB)
        Me.Controls.Add(Me.label12)
        Me.Controls.Add(Me.label10)
        Me.Controls.Add(Me.txtCTTMO)
        Me.Controls.Add(Me.label11)
        Me.Controls.Add(Me.label9)
        Me.Controls.Add(Me.txtLicense)
        Me.Controls.Add(Me.label8)
        Me.Controls.Add(Me.txtContact)
        Me.Controls.Add(Me.label7)
        Me.Controls.Add(Me.txtReligion)
        Me.Controls.Add(Me.label6)
        Me.Controls.Add(Me.txtAdd)
        Me.Controls.Add(Me.label5)
        Me.Controls.Add(Me.dtDOB)
        Me.Controls.Add(Me.label4)
        Me.Controls.Add(Me.txtFName)
        Me.Controls.Add(Me.label1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "FRMDRIVER_DETAILS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DRIVER DETAILS"
        AddHandler Load, AddressOf Me.FRMDRIVER_DETAILSLoad
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout

End Sub
    Private btnWork As System.Windows.Forms.Button
    Private lbReason As System.Windows.Forms.Label
    Private txtReason As System.Windows.Forms.TextBox
    Private cbBlocklisted As System.Windows.Forms.CheckBox
    Private cbResigned As System.Windows.Forms.CheckBox
    Private btnClear As System.Windows.Forms.Button
    Private label3 As System.Windows.Forms.Label
    Private label2 As System.Windows.Forms.Label
    Private btnBrowse As System.Windows.Forms.Button
    Private pb As System.Windows.Forms.PictureBox
    Private txtSSS As System.Windows.Forms.TextBox
    Private btnEditChild As System.Windows.Forms.Button
    Private Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private btnAddChild As System.Windows.Forms.Button
    Private dg As System.Windows.Forms.DataGridView
    Private btnNext As System.Windows.Forms.Button
    Private btnPrev As System.Windows.Forms.Button
    Private btnAdd As System.Windows.Forms.Button
    Private label27 As System.Windows.Forms.Label
    Private dtHired As System.Windows.Forms.DateTimePicker
    Private dtResigned As System.Windows.Forms.DateTimePicker
    Private btnClose As System.Windows.Forms.Button
    Private btnEdit As System.Windows.Forms.Button
    Private btnSave As System.Windows.Forms.Button
    Private dtCTTMOexp As System.Windows.Forms.DateTimePicker
    Private dtLicenseExp As System.Windows.Forms.DateTimePicker
    Private label25 As System.Windows.Forms.Label
    Private txtHousemateContact As System.Windows.Forms.TextBox
    Private label24 As System.Windows.Forms.Label
    Private txtHousemateName As System.Windows.Forms.TextBox
    Private cbRent As System.Windows.Forms.CheckBox
    Private label21 As System.Windows.Forms.Label
    Private txtSpouseContact As System.Windows.Forms.TextBox
    Private label23 As System.Windows.Forms.Label
    Private dtSpouseDOB As System.Windows.Forms.DateTimePicker
    Private label22 As System.Windows.Forms.Label
    Private txtAge2 As System.Windows.Forms.TextBox
    Private label20 As System.Windows.Forms.Label
    Private txtAge1 As System.Windows.Forms.TextBox
    Private label19 As System.Windows.Forms.Label
    Private txtSpouseWork As System.Windows.Forms.TextBox
    Private label18 As System.Windows.Forms.Label
    Private txtSpouseName As System.Windows.Forms.TextBox
    Private label17 As System.Windows.Forms.Label
    Private txtSkills As System.Windows.Forms.TextBox
    Private label16 As System.Windows.Forms.Label
    Private txtTalent As System.Windows.Forms.TextBox
    Private label15 As System.Windows.Forms.Label
    Private txtSports As System.Windows.Forms.TextBox
    Private label14 As System.Windows.Forms.Label
    Private txtPhilHealth As System.Windows.Forms.TextBox
    Private label13 As System.Windows.Forms.Label
    Private label12 As System.Windows.Forms.Label
    Private txtLTFRB As System.Windows.Forms.TextBox
    Private label11 As System.Windows.Forms.Label
    Private txtCTTMO As System.Windows.Forms.TextBox
    Private label10 As System.Windows.Forms.Label
    Private label9 As System.Windows.Forms.Label
    Private label8 As System.Windows.Forms.Label
    Private txtLicense As System.Windows.Forms.TextBox
    Private label7 As System.Windows.Forms.Label
    Private txtContact As System.Windows.Forms.TextBox
    Private label6 As System.Windows.Forms.Label
    Private txtReligion As System.Windows.Forms.TextBox
    Private label5 As System.Windows.Forms.Label
    Private txtAdd As System.Windows.Forms.TextBox
    Private dtDOB As System.Windows.Forms.DateTimePicker
    Private label4 As System.Windows.Forms.Label
    Private txtFName As System.Windows.Forms.TextBox
    Private label1 As System.Windows.Forms.Label

End Class
