<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMREMITTANCE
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMREMITTANCE))
        Me.btnView = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.dg = New System.Windows.Forms.DataGridView()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.label10 = New System.Windows.Forms.Label()
        Me.panel4 = New System.Windows.Forms.Panel()
        Me.panel2 = New System.Windows.Forms.Panel()
        Me.txtUnit = New System.Windows.Forms.TextBox()
        Me.btnFindUnit = New System.Windows.Forms.Button()
        Me.btnClearUnit = New System.Windows.Forms.Button()
        Me.cmbType = New System.Windows.Forms.ComboBox()
        Me.pnAgent = New System.Windows.Forms.Panel()
        Me.txtDriver = New System.Windows.Forms.TextBox()
        Me.btnFind = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.cbDispatch = New System.Windows.Forms.CheckBox()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.groupBox2 = New System.Windows.Forms.GroupBox()
        Me.cb4 = New System.Windows.Forms.RadioButton()
        Me.cb3 = New System.Windows.Forms.RadioButton()
        Me.cb2 = New System.Windows.Forms.RadioButton()
        Me.cb1 = New System.Windows.Forms.RadioButton()
        Me.dt2 = New System.Windows.Forms.DateTimePicker()
        Me.dt1 = New System.Windows.Forms.DateTimePicker()
        Me.btnChange = New System.Windows.Forms.Button()
        Me.btnRate = New System.Windows.Forms.Button()
        Me.pnHeaderCont = New System.Windows.Forms.Panel()
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.lbTotal = New System.Windows.Forms.Label()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel4.SuspendLayout()
        Me.panel2.SuspendLayout()
        Me.pnAgent.SuspendLayout()
        Me.groupBox2.SuspendLayout()
        Me.pnHeaderCont.SuspendLayout()
        Me.panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnView
        '
        Me.btnView.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnView.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnView.Location = New System.Drawing.Point(527, 2)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(78, 64)
        Me.btnView.TabIndex = 55
        Me.btnView.Text = "View" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[F5]"
        Me.btnView.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnView.UseVisualStyleBackColor = True
        AddHandler Me.btnView.Click, AddressOf Me.BtnViewClick
        '
        'btnNew
        '
        Me.btnNew.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNew.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNew.Location = New System.Drawing.Point(605, 2)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(78, 64)
        Me.btnNew.TabIndex = 3
        Me.btnNew.Text = "New" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Remittance" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[F1]"
        Me.btnNew.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNew.UseVisualStyleBackColor = True
        AddHandler Me.btnNew.Click, AddressOf Me.BtnNewClick
        '
        'dg
        '
        Me.dg.AllowUserToAddRows = False
        Me.dg.AllowUserToDeleteRows = False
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
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dg.DefaultCellStyle = DataGridViewCellStyle3
        Me.dg.EnableHeadersVisualStyles = False
        Me.dg.GridColor = System.Drawing.Color.LightGray
        Me.dg.Location = New System.Drawing.Point(243, 139)
        Me.dg.Name = "dg"
        Me.dg.ReadOnly = True
        Me.dg.RowHeadersVisible = False
        Me.dg.RowHeadersWidth = 28
        Me.dg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg.Size = New System.Drawing.Size(419, 161)
        Me.dg.TabIndex = 64
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClose.FlatAppearance.BorderSize = 0
        Me.btnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.SystemColors.Window
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.Location = New System.Drawing.Point(1031, 0)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(44, 32)
        Me.btnClose.TabIndex = 89
        Me.btnClose.UseVisualStyleBackColor = False
        AddHandler Me.btnClose.Click, AddressOf Me.BtnCloseClick
        '
        'btnPrint
        '
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(995, 2)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(78, 64)
        Me.btnPrint.TabIndex = 6
        Me.btnPrint.Text = "Print" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[F12]"
        Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrint.UseVisualStyleBackColor = True
        AddHandler Me.btnPrint.Click, AddressOf Me.BtnPrintClick
        '
        'label10
        '
        Me.label10.Dock = System.Windows.Forms.DockStyle.Left
        Me.label10.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label10.ForeColor = System.Drawing.Color.White
        Me.label10.Location = New System.Drawing.Point(0, 0)
        Me.label10.Name = "label10"
        Me.label10.Size = New System.Drawing.Size(326, 32)
        Me.label10.TabIndex = 0
        Me.label10.Text = "REMITTANCE"
        Me.label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'panel4
        '
        Me.panel4.Controls.Add(Me.panel2)
        Me.panel4.Controls.Add(Me.cmbType)
        Me.panel4.Controls.Add(Me.pnAgent)
        Me.panel4.Controls.Add(Me.btnView)
        Me.panel4.Controls.Add(Me.cbDispatch)
        Me.panel4.Controls.Add(Me.btnNew)
        Me.panel4.Controls.Add(Me.btnEdit)
        Me.panel4.Controls.Add(Me.btnCancel)
        Me.panel4.Controls.Add(Me.groupBox2)
        Me.panel4.Controls.Add(Me.dt2)
        Me.panel4.Controls.Add(Me.dt1)
        Me.panel4.Controls.Add(Me.btnChange)
        Me.panel4.Controls.Add(Me.btnRate)
        Me.panel4.Controls.Add(Me.btnPrint)
        Me.panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.panel4.Location = New System.Drawing.Point(0, 32)
        Me.panel4.Name = "panel4"
        Me.panel4.Padding = New System.Windows.Forms.Padding(2)
        Me.panel4.Size = New System.Drawing.Size(1075, 68)
        Me.panel4.TabIndex = 66
        '
        'panel2
        '
        Me.panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel2.BackColor = System.Drawing.SystemColors.Control
        Me.panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel2.Controls.Add(Me.txtUnit)
        Me.panel2.Controls.Add(Me.btnFindUnit)
        Me.panel2.Controls.Add(Me.btnClearUnit)
        Me.panel2.Location = New System.Drawing.Point(109, 39)
        Me.panel2.Name = "panel2"
        Me.panel2.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.panel2.Size = New System.Drawing.Size(177, 24)
        Me.panel2.TabIndex = 69
        '
        'txtUnit
        '
        Me.txtUnit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUnit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtUnit.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnit.Location = New System.Drawing.Point(3, 0)
        Me.txtUnit.Name = "txtUnit"
        Me.txtUnit.ReadOnly = True
        Me.txtUnit.Size = New System.Drawing.Size(128, 22)
        Me.txtUnit.TabIndex = 1
        Me.txtUnit.Text = "Unit [F3]"
        '
        'btnFindUnit
        '
        Me.btnFindUnit.BackColor = System.Drawing.SystemColors.Control
        Me.btnFindUnit.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnFindUnit.FlatAppearance.BorderSize = 0
        Me.btnFindUnit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFindUnit.Image = CType(resources.GetObject("btnFindUnit.Image"), System.Drawing.Image)
        Me.btnFindUnit.Location = New System.Drawing.Point(131, 0)
        Me.btnFindUnit.Name = "btnFindUnit"
        Me.btnFindUnit.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.btnFindUnit.Size = New System.Drawing.Size(22, 22)
        Me.btnFindUnit.TabIndex = 2
        Me.btnFindUnit.UseVisualStyleBackColor = False
        AddHandler Me.btnFindUnit.Click, AddressOf Me.BtnFindUnitClick
        '
        'btnClearUnit
        '
        Me.btnClearUnit.BackColor = System.Drawing.SystemColors.Control
        Me.btnClearUnit.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClearUnit.FlatAppearance.BorderSize = 0
        Me.btnClearUnit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClearUnit.Image = CType(resources.GetObject("btnClearUnit.Image"), System.Drawing.Image)
        Me.btnClearUnit.Location = New System.Drawing.Point(153, 0)
        Me.btnClearUnit.Name = "btnClearUnit"
        Me.btnClearUnit.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.btnClearUnit.Size = New System.Drawing.Size(22, 22)
        Me.btnClearUnit.TabIndex = 1
        Me.btnClearUnit.UseVisualStyleBackColor = False
        AddHandler Me.btnClearUnit.Click, AddressOf Me.BtnClearUnitClick
        '
        'cmbType
        '
        Me.cmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbType.FormattingEnabled = True
        Me.cmbType.Items.AddRange(New Object() {"Dispatch", "Remittance"})
        Me.cmbType.Location = New System.Drawing.Point(5, 12)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Size = New System.Drawing.Size(98, 25)
        Me.cmbType.TabIndex = 67
        AddHandler Me.cmbType.SelectedIndexChanged, AddressOf Me.CmbTypeSelectedIndexChanged
        '
        'pnAgent
        '
        Me.pnAgent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnAgent.BackColor = System.Drawing.SystemColors.Control
        Me.pnAgent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnAgent.Controls.Add(Me.txtDriver)
        Me.pnAgent.Controls.Add(Me.btnFind)
        Me.pnAgent.Controls.Add(Me.btnClear)
        Me.pnAgent.Location = New System.Drawing.Point(109, 12)
        Me.pnAgent.Name = "pnAgent"
        Me.pnAgent.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.pnAgent.Size = New System.Drawing.Size(177, 24)
        Me.pnAgent.TabIndex = 63
        '
        'txtDriver
        '
        Me.txtDriver.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDriver.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDriver.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDriver.Location = New System.Drawing.Point(3, 0)
        Me.txtDriver.Name = "txtDriver"
        Me.txtDriver.ReadOnly = True
        Me.txtDriver.Size = New System.Drawing.Size(128, 22)
        Me.txtDriver.TabIndex = 1
        Me.txtDriver.Text = "Driver [F2]"
        '
        'btnFind
        '
        Me.btnFind.BackColor = System.Drawing.SystemColors.Control
        Me.btnFind.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnFind.FlatAppearance.BorderSize = 0
        Me.btnFind.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFind.Image = CType(resources.GetObject("btnFind.Image"), System.Drawing.Image)
        Me.btnFind.Location = New System.Drawing.Point(131, 0)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.btnFind.Size = New System.Drawing.Size(22, 22)
        Me.btnFind.TabIndex = 2
        Me.btnFind.UseVisualStyleBackColor = False
        AddHandler Me.btnFind.Click, AddressOf Me.BtnFindClick
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.SystemColors.Control
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClear.FlatAppearance.BorderSize = 0
        Me.btnClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClear.Image = CType(resources.GetObject("btnClear.Image"), System.Drawing.Image)
        Me.btnClear.Location = New System.Drawing.Point(153, 0)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.btnClear.Size = New System.Drawing.Size(22, 22)
        Me.btnClear.TabIndex = 1
        Me.btnClear.UseVisualStyleBackColor = False
        AddHandler Me.btnClear.Click, AddressOf Me.BtnClearClick
        '
        'cbDispatch
        '
        Me.cbDispatch.AutoSize = True
        Me.cbDispatch.Checked = True
        Me.cbDispatch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbDispatch.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDispatch.Location = New System.Drawing.Point(6, 43)
        Me.cbDispatch.Name = "cbDispatch"
        Me.cbDispatch.Size = New System.Drawing.Size(98, 17)
        Me.cbDispatch.TabIndex = 60
        Me.cbDispatch.Text = "Dispatch Only"
        Me.cbDispatch.UseVisualStyleBackColor = True
        '
        'btnEdit
        '
        Me.btnEdit.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnEdit.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEdit.Location = New System.Drawing.Point(683, 2)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(78, 64)
        Me.btnEdit.TabIndex = 59
        Me.btnEdit.Text = "Edit Remittance"
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEdit.UseVisualStyleBackColor = True
        AddHandler Me.btnEdit.Click, AddressOf Me.BtnEditClick
        '
        'btnCancel
        '
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(761, 2)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(78, 64)
        Me.btnCancel.TabIndex = 61
        Me.btnCancel.Text = "Cancel" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dispatch"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.UseVisualStyleBackColor = True
        AddHandler Me.btnCancel.Click, AddressOf Me.BtnCancelClick
        '
        'groupBox2
        '
        Me.groupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.groupBox2.Controls.Add(Me.cb4)
        Me.groupBox2.Controls.Add(Me.cb3)
        Me.groupBox2.Controls.Add(Me.cb2)
        Me.groupBox2.Controls.Add(Me.cb1)
        Me.groupBox2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupBox2.Location = New System.Drawing.Point(292, 5)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(136, 59)
        Me.groupBox2.TabIndex = 56
        Me.groupBox2.TabStop = False
        Me.groupBox2.Text = "Dispatch Date Range"
        '
        'cb4
        '
        Me.cb4.AutoSize = True
        Me.cb4.Location = New System.Drawing.Point(64, 35)
        Me.cb4.Name = "cb4"
        Me.cb4.Size = New System.Drawing.Size(69, 17)
        Me.cb4.TabIndex = 3
        Me.cb4.Text = "Between"
        Me.cb4.UseVisualStyleBackColor = True
        AddHandler Me.cb4.CheckedChanged, AddressOf Me.Cb4CheckedChanged
        '
        'cb3
        '
        Me.cb3.AutoSize = True
        Me.cb3.Location = New System.Drawing.Point(64, 15)
        Me.cb3.Name = "cb3"
        Me.cb3.Size = New System.Drawing.Size(64, 17)
        Me.cb3.TabIndex = 2
        Me.cb3.Text = "Specific"
        Me.cb3.UseVisualStyleBackColor = True
        AddHandler Me.cb3.CheckedChanged, AddressOf Me.Cb3CheckedChanged
        '
        'cb2
        '
        Me.cb2.AutoSize = True
        Me.cb2.Checked = True
        Me.cb2.Location = New System.Drawing.Point(10, 35)
        Me.cb2.Name = "cb2"
        Me.cb2.Size = New System.Drawing.Size(55, 17)
        Me.cb2.TabIndex = 1
        Me.cb2.TabStop = True
        Me.cb2.Text = "Today"
        Me.cb2.UseVisualStyleBackColor = True
        AddHandler Me.cb2.CheckedChanged, AddressOf Me.Cb2CheckedChanged
        '
        'cb1
        '
        Me.cb1.AutoSize = True
        Me.cb1.Location = New System.Drawing.Point(10, 15)
        Me.cb1.Name = "cb1"
        Me.cb1.Size = New System.Drawing.Size(38, 17)
        Me.cb1.TabIndex = 0
        Me.cb1.Text = "All"
        Me.cb1.UseVisualStyleBackColor = True
        AddHandler Me.cb1.CheckedChanged, AddressOf Me.Cb1CheckedChanged
        '
        'dt2
        '
        Me.dt2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dt2.CalendarFont = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt2.CustomFormat = "MM/dd/yyyy"
        Me.dt2.Enabled = False
        Me.dt2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt2.Location = New System.Drawing.Point(435, 40)
        Me.dt2.Name = "dt2"
        Me.dt2.ShowUpDown = True
        Me.dt2.Size = New System.Drawing.Size(87, 23)
        Me.dt2.TabIndex = 58
        '
        'dt1
        '
        Me.dt1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dt1.CalendarFont = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt1.CustomFormat = "MM/dd/yyyy"
        Me.dt1.Enabled = False
        Me.dt1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt1.Location = New System.Drawing.Point(435, 13)
        Me.dt1.Name = "dt1"
        Me.dt1.ShowUpDown = True
        Me.dt1.Size = New System.Drawing.Size(87, 23)
        Me.dt1.TabIndex = 57
        '
        'btnChange
        '
        Me.btnChange.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnChange.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChange.Location = New System.Drawing.Point(839, 2)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New System.Drawing.Size(78, 64)
        Me.btnChange.TabIndex = 70
        Me.btnChange.Text = "Change" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Driver"
        Me.btnChange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnChange.UseVisualStyleBackColor = True
        AddHandler Me.btnChange.Click, AddressOf Me.BtnChangeClick
        '
        'btnRate
        '
        Me.btnRate.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnRate.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRate.Location = New System.Drawing.Point(917, 2)
        Me.btnRate.Name = "btnRate"
        Me.btnRate.Size = New System.Drawing.Size(78, 64)
        Me.btnRate.TabIndex = 68
        Me.btnRate.Text = "Manage" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Rate"
        Me.btnRate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRate.UseVisualStyleBackColor = True
        AddHandler Me.btnRate.Click, AddressOf Me.BtnRateClick
        '
        'pnHeaderCont
        '
        Me.pnHeaderCont.BackColor = System.Drawing.Color.DimGray
        Me.pnHeaderCont.Controls.Add(Me.btnClose)
        Me.pnHeaderCont.Controls.Add(Me.label10)
        Me.pnHeaderCont.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnHeaderCont.Location = New System.Drawing.Point(0, 0)
        Me.pnHeaderCont.Name = "pnHeaderCont"
        Me.pnHeaderCont.Size = New System.Drawing.Size(1075, 32)
        Me.pnHeaderCont.TabIndex = 65
        '
        'panel1
        '
        Me.panel1.BackColor = System.Drawing.Color.DimGray
        Me.panel1.Controls.Add(Me.lbTotal)
        Me.panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panel1.Location = New System.Drawing.Point(0, 350)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(1075, 24)
        Me.panel1.TabIndex = 74
        '
        'lbTotal
        '
        Me.lbTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbTotal.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotal.ForeColor = System.Drawing.Color.White
        Me.lbTotal.Location = New System.Drawing.Point(0, 0)
        Me.lbTotal.Name = "lbTotal"
        Me.lbTotal.Size = New System.Drawing.Size(1075, 24)
        Me.lbTotal.TabIndex = 0
        Me.lbTotal.Text = "0.00"
        Me.lbTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FRMREMITTANCE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1075, 374)
        Me.ControlBox = False
        Me.Controls.Add(Me.dg)
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.panel4)
        Me.Controls.Add(Me.pnHeaderCont)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "FRMREMITTANCE"
        Me.Text = "FRMREMITTANCE"
        AddHandler Load, AddressOf Me.FRMREMITTANCELoad
        AddHandler KeyDown, AddressOf Me.FRMREMITTANCEKeyDown
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel4.ResumeLayout(False)
        Me.panel4.PerformLayout()
        Me.panel2.ResumeLayout(False)
        Me.panel2.PerformLayout()
        Me.pnAgent.ResumeLayout(False)
        Me.pnAgent.PerformLayout()
        Me.groupBox2.ResumeLayout(False)
        Me.groupBox2.PerformLayout()
        Me.pnHeaderCont.ResumeLayout(False)
        Me.panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private btnChange As System.Windows.Forms.Button
    Private btnClearUnit As System.Windows.Forms.Button
    Private btnFindUnit As System.Windows.Forms.Button
    Private txtUnit As System.Windows.Forms.TextBox
    Private panel2 As System.Windows.Forms.Panel
    Private btnRate As System.Windows.Forms.Button
    Private lbTotal As System.Windows.Forms.Label
    Private panel1 As System.Windows.Forms.Panel
    Private cmbType As System.Windows.Forms.ComboBox
    Private btnClear As System.Windows.Forms.Button
    Private btnFind As System.Windows.Forms.Button
    Private txtDriver As System.Windows.Forms.TextBox
    Private pnAgent As System.Windows.Forms.Panel
    Private btnCancel As System.Windows.Forms.Button
    Private cbDispatch As System.Windows.Forms.CheckBox
    Private btnEdit As System.Windows.Forms.Button
    Private dt1 As System.Windows.Forms.DateTimePicker
    Private dt2 As System.Windows.Forms.DateTimePicker
    Private cb1 As System.Windows.Forms.RadioButton
    Private cb2 As System.Windows.Forms.RadioButton
    Private cb3 As System.Windows.Forms.RadioButton
    Private cb4 As System.Windows.Forms.RadioButton
    Private groupBox2 As System.Windows.Forms.GroupBox
    Private pnHeaderCont As System.Windows.Forms.Panel
    Private panel4 As System.Windows.Forms.Panel
    Private label10 As System.Windows.Forms.Label
    Private btnPrint As System.Windows.Forms.Button
    Private btnClose As System.Windows.Forms.Button
    Private dg As System.Windows.Forms.DataGridView
    Private btnNew As System.Windows.Forms.Button
    Private btnView As System.Windows.Forms.Button
End Class
