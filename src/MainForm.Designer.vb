Partial Class MainForm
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
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
		Me.pnMain = New System.Windows.Forms.Panel()
		Me.flpMain = New System.Windows.Forms.FlowLayoutPanel()
		Me.btnHome = New System.Windows.Forms.Button()
		Me.btnDashboard = New System.Windows.Forms.Button()
		Me.btnDispatching = New System.Windows.Forms.Button()
		Me.btnRemit = New System.Windows.Forms.Button()
		Me.btnDisbursement = New System.Windows.Forms.Button()
		Me.btnAR = New System.Windows.Forms.Button()
		Me.btnDenomination = New System.Windows.Forms.Button()
		Me.btnDeposit = New System.Windows.Forms.Button()
		Me.btnJO = New System.Windows.Forms.Button()
		Me.btnPO = New System.Windows.Forms.Button()
		Me.btnAccident = New System.Windows.Forms.Button()
		Me.btnAC = New System.Windows.Forms.Button()
		Me.btnDriver = New System.Windows.Forms.Button()
		Me.btnSuppliers = New System.Windows.Forms.Button()
		Me.btnAdmin = New System.Windows.Forms.Button()
		Me.btnInventory = New System.Windows.Forms.Button()
		Me.btnReport = New System.Windows.Forms.Button()
		Me.btnUserManage = New System.Windows.Forms.Button()
		Me.btnMyAccount = New System.Windows.Forms.Button()
		Me.btnSettings = New System.Windows.Forms.Button()
		Me.btnAuth = New System.Windows.Forms.Button()
		Me.timer1 = New System.Windows.Forms.Timer(Me.components)
		Me.pnTop = New System.Windows.Forms.Panel()
		Me.pnSearch = New System.Windows.Forms.Panel()
		Me.txtSearch = New System.Windows.Forms.TextBox()
		Me.pnHeader = New System.Windows.Forms.Panel()
		Me.lbMain = New System.Windows.Forms.Label()
		Me.pnLeft = New System.Windows.Forms.Panel()
		Me.btnMenu = New System.Windows.Forms.Button()
		Me.pnRight = New System.Windows.Forms.Panel()
		Me.lbUser = New System.Windows.Forms.Label()
		Me.pictureBox1 = New System.Windows.Forms.PictureBox()
		Me.pnBottom = New System.Windows.Forms.Panel()
		Me.pnMain.SuspendLayout()
		Me.flpMain.SuspendLayout()
		Me.pnTop.SuspendLayout()
		Me.pnSearch.SuspendLayout()
		Me.pnHeader.SuspendLayout()
		Me.pnLeft.SuspendLayout()
		Me.pnRight.SuspendLayout()
		CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'pnMain
		'
		Me.pnMain.BackColor = System.Drawing.Color.DimGray
		Me.pnMain.Controls.Add(Me.flpMain)
		Me.pnMain.Dock = System.Windows.Forms.DockStyle.Left
		Me.pnMain.Location = New System.Drawing.Point(0, 90)
		Me.pnMain.Name = "pnMain"
		Me.pnMain.Size = New System.Drawing.Size(188, 659)
		Me.pnMain.TabIndex = 90
		'
		'flpMain
		'
		Me.flpMain.BackColor = System.Drawing.Color.Transparent
		Me.flpMain.Controls.Add(Me.btnHome)
		Me.flpMain.Controls.Add(Me.btnDashboard)
		Me.flpMain.Controls.Add(Me.btnDispatching)
		Me.flpMain.Controls.Add(Me.btnRemit)
		Me.flpMain.Controls.Add(Me.btnDisbursement)
		Me.flpMain.Controls.Add(Me.btnJO)
		Me.flpMain.Controls.Add(Me.btnAccident)
		Me.flpMain.Controls.Add(Me.btnPO)
		Me.flpMain.Controls.Add(Me.btnAR)
		Me.flpMain.Controls.Add(Me.btnDenomination)
		Me.flpMain.Controls.Add(Me.btnDeposit)
		Me.flpMain.Controls.Add(Me.btnSuppliers)
		Me.flpMain.Controls.Add(Me.btnAdmin)
		Me.flpMain.Controls.Add(Me.btnInventory)
		Me.flpMain.Controls.Add(Me.btnDriver)
		Me.flpMain.Controls.Add(Me.btnAC)
		Me.flpMain.Controls.Add(Me.btnReport)
		Me.flpMain.Controls.Add(Me.btnUserManage)
		Me.flpMain.Controls.Add(Me.btnMyAccount)
		Me.flpMain.Controls.Add(Me.btnSettings)
		Me.flpMain.Controls.Add(Me.btnAuth)
		Me.flpMain.Dock = System.Windows.Forms.DockStyle.Fill
		Me.flpMain.Location = New System.Drawing.Point(0, 0)
		Me.flpMain.Name = "flpMain"
		Me.flpMain.Size = New System.Drawing.Size(188, 659)
		Me.flpMain.TabIndex = 121
		'
		'btnHome
		'
		Me.btnHome.BackColor = System.Drawing.Color.Transparent
		Me.btnHome.FlatAppearance.BorderSize = 0
		Me.btnHome.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
		Me.btnHome.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnHome.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnHome.ForeColor = System.Drawing.SystemColors.ControlText
		Me.btnHome.Image = CType(resources.GetObject("btnHome.Image"), System.Drawing.Image)
		Me.btnHome.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnHome.Location = New System.Drawing.Point(3, 3)
		Me.btnHome.Name = "btnHome"
		Me.btnHome.Size = New System.Drawing.Size(197, 24)
		Me.btnHome.TabIndex = 92
		Me.btnHome.Text = "Home"
		Me.btnHome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnHome.UseVisualStyleBackColor = True
		AddHandler Me.btnHome.Click, AddressOf Me.BtnHomeClick
		AddHandler Me.btnHome.Paint, AddressOf Me.BtnHomePaint
		'
		'btnDashboard
		'
		Me.btnDashboard.FlatAppearance.BorderSize = 0
		Me.btnDashboard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnDashboard.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnDashboard.Image = CType(resources.GetObject("btnDashboard.Image"), System.Drawing.Image)
		Me.btnDashboard.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnDashboard.Location = New System.Drawing.Point(3, 33)
		Me.btnDashboard.Name = "btnDashboard"
		Me.btnDashboard.Size = New System.Drawing.Size(197, 24)
		Me.btnDashboard.TabIndex = 107
		Me.btnDashboard.Text = "Dashboard"
		Me.btnDashboard.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnDashboard.UseVisualStyleBackColor = True
		AddHandler Me.btnDashboard.Click, AddressOf Me.BtnDashboardClick
		AddHandler Me.btnDashboard.Paint, AddressOf Me.BtnDashboardPaint
		'
		'btnDispatching
		'
		Me.btnDispatching.FlatAppearance.BorderSize = 0
		Me.btnDispatching.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnDispatching.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnDispatching.Image = CType(resources.GetObject("btnDispatching.Image"), System.Drawing.Image)
		Me.btnDispatching.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnDispatching.Location = New System.Drawing.Point(3, 63)
		Me.btnDispatching.Name = "btnDispatching"
		Me.btnDispatching.Size = New System.Drawing.Size(197, 24)
		Me.btnDispatching.TabIndex = 109
		Me.btnDispatching.Text = "Dispatching"
		Me.btnDispatching.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnDispatching.UseVisualStyleBackColor = True
		AddHandler Me.btnDispatching.Click, AddressOf Me.BtnDispatchingClick
		AddHandler Me.btnDispatching.Paint, AddressOf Me.BtnDispatchingPaint
		'
		'btnRemit
		'
		Me.btnRemit.FlatAppearance.BorderSize = 0
		Me.btnRemit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnRemit.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnRemit.Image = CType(resources.GetObject("btnRemit.Image"), System.Drawing.Image)
		Me.btnRemit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnRemit.Location = New System.Drawing.Point(3, 93)
		Me.btnRemit.Name = "btnRemit"
		Me.btnRemit.Size = New System.Drawing.Size(197, 24)
		Me.btnRemit.TabIndex = 110
		Me.btnRemit.Text = "Remittance"
		Me.btnRemit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnRemit.UseVisualStyleBackColor = True
		AddHandler Me.btnRemit.Click, AddressOf Me.BtnRemitClick
		AddHandler Me.btnRemit.Paint, AddressOf Me.BtnRemitPaint
		'
		'btnDisbursement
		'
		Me.btnDisbursement.FlatAppearance.BorderSize = 0
		Me.btnDisbursement.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnDisbursement.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnDisbursement.Image = CType(resources.GetObject("btnDisbursement.Image"), System.Drawing.Image)
		Me.btnDisbursement.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnDisbursement.Location = New System.Drawing.Point(3, 123)
		Me.btnDisbursement.Name = "btnDisbursement"
		Me.btnDisbursement.Size = New System.Drawing.Size(197, 24)
		Me.btnDisbursement.TabIndex = 111
		Me.btnDisbursement.Text = "Disbursement"
		Me.btnDisbursement.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnDisbursement.UseVisualStyleBackColor = True
		AddHandler Me.btnDisbursement.Click, AddressOf Me.BtnDisbursementClick
		AddHandler Me.btnDisbursement.Paint, AddressOf Me.BtnDisbursementPaint
		'
		'btnAR
		'
		Me.btnAR.FlatAppearance.BorderSize = 0
		Me.btnAR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnAR.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnAR.Image = CType(resources.GetObject("btnAR.Image"), System.Drawing.Image)
		Me.btnAR.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnAR.Location = New System.Drawing.Point(3, 243)
		Me.btnAR.Name = "btnAR"
		Me.btnAR.Size = New System.Drawing.Size(197, 24)
		Me.btnAR.TabIndex = 113
		Me.btnAR.Text = "Accounts Receivable (AR)"
		Me.btnAR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnAR.UseVisualStyleBackColor = True
		AddHandler Me.btnAR.Click, AddressOf Me.BtnARClick
		AddHandler Me.btnAR.Paint, AddressOf Me.BtnARPaint
		'
		'btnDenomination
		'
		Me.btnDenomination.FlatAppearance.BorderSize = 0
		Me.btnDenomination.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnDenomination.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnDenomination.Image = CType(resources.GetObject("btnDenomination.Image"), System.Drawing.Image)
		Me.btnDenomination.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnDenomination.Location = New System.Drawing.Point(3, 273)
		Me.btnDenomination.Name = "btnDenomination"
		Me.btnDenomination.Size = New System.Drawing.Size(197, 24)
		Me.btnDenomination.TabIndex = 117
		Me.btnDenomination.Text = "Cash/Cash Equivalent"
		Me.btnDenomination.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnDenomination.UseVisualStyleBackColor = True
		AddHandler Me.btnDenomination.Click, AddressOf Me.BtnDenominationClick
		AddHandler Me.btnDenomination.Paint, AddressOf Me.BtnDenominationPaint
		'
		'btnDeposit
		'
		Me.btnDeposit.FlatAppearance.BorderSize = 0
		Me.btnDeposit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnDeposit.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnDeposit.Image = CType(resources.GetObject("btnDeposit.Image"), System.Drawing.Image)
		Me.btnDeposit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnDeposit.Location = New System.Drawing.Point(3, 303)
		Me.btnDeposit.Name = "btnDeposit"
		Me.btnDeposit.Size = New System.Drawing.Size(197, 24)
		Me.btnDeposit.TabIndex = 124
		Me.btnDeposit.Text = "Deposit"
		Me.btnDeposit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnDeposit.UseVisualStyleBackColor = True
		AddHandler Me.btnDeposit.Click, AddressOf Me.BtnDepositClick
		AddHandler Me.btnDeposit.Paint, AddressOf Me.BtnDepositPaint
		'
		'btnJO
		'
		Me.btnJO.BackColor = System.Drawing.Color.Transparent
		Me.btnJO.FlatAppearance.BorderSize = 0
		Me.btnJO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnJO.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnJO.Image = CType(resources.GetObject("btnJO.Image"), System.Drawing.Image)
		Me.btnJO.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnJO.Location = New System.Drawing.Point(3, 153)
		Me.btnJO.Name = "btnJO"
		Me.btnJO.Size = New System.Drawing.Size(197, 24)
		Me.btnJO.TabIndex = 115
		Me.btnJO.Text = "Job Order"
		Me.btnJO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnJO.UseVisualStyleBackColor = False
		AddHandler Me.btnJO.Click, AddressOf Me.BtnJOClick
		AddHandler Me.btnJO.Paint, AddressOf Me.BtnJOPaint
		'
		'btnPO
		'
		Me.btnPO.FlatAppearance.BorderSize = 0
		Me.btnPO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnPO.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnPO.Image = CType(resources.GetObject("btnPO.Image"), System.Drawing.Image)
		Me.btnPO.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnPO.Location = New System.Drawing.Point(3, 213)
		Me.btnPO.Name = "btnPO"
		Me.btnPO.Size = New System.Drawing.Size(197, 24)
		Me.btnPO.TabIndex = 114
		Me.btnPO.Text = "Purchase Order"
		Me.btnPO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnPO.UseVisualStyleBackColor = True
		AddHandler Me.btnPO.Click, AddressOf Me.BtnPOClick
		AddHandler Me.btnPO.Paint, AddressOf Me.BtnPOPaint
		'
		'btnAccident
		'
		Me.btnAccident.FlatAppearance.BorderSize = 0
		Me.btnAccident.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnAccident.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnAccident.Image = CType(resources.GetObject("btnAccident.Image"), System.Drawing.Image)
		Me.btnAccident.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnAccident.Location = New System.Drawing.Point(3, 183)
		Me.btnAccident.Name = "btnAccident"
		Me.btnAccident.Size = New System.Drawing.Size(197, 24)
		Me.btnAccident.TabIndex = 118
		Me.btnAccident.Text = "Accident Report"
		Me.btnAccident.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnAccident.UseVisualStyleBackColor = True
		AddHandler Me.btnAccident.Click, AddressOf Me.BtnAccidentClick
		AddHandler Me.btnAccident.Paint, AddressOf Me.BtnAccidentPaint
		'
		'btnAC
		'
		Me.btnAC.FlatAppearance.BorderSize = 0
		Me.btnAC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnAC.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnAC.Image = CType(resources.GetObject("btnAC.Image"), System.Drawing.Image)
		Me.btnAC.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnAC.Location = New System.Drawing.Point(3, 453)
		Me.btnAC.Name = "btnAC"
		Me.btnAC.Size = New System.Drawing.Size(197, 24)
		Me.btnAC.TabIndex = 125
		Me.btnAC.Text = "Aircon Maintenance"
		Me.btnAC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnAC.UseVisualStyleBackColor = True
		AddHandler Me.btnAC.Click, AddressOf Me.BtnACClick
		AddHandler Me.btnAC.Paint, AddressOf Me.BtnACPaint
		'
		'btnDriver
		'
		Me.btnDriver.FlatAppearance.BorderSize = 0
		Me.btnDriver.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnDriver.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnDriver.Image = CType(resources.GetObject("btnDriver.Image"), System.Drawing.Image)
		Me.btnDriver.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnDriver.Location = New System.Drawing.Point(3, 423)
		Me.btnDriver.Name = "btnDriver"
		Me.btnDriver.Size = New System.Drawing.Size(197, 24)
		Me.btnDriver.TabIndex = 108
		Me.btnDriver.Text = "Driver Masterlist"
		Me.btnDriver.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnDriver.UseVisualStyleBackColor = True
		AddHandler Me.btnDriver.Click, AddressOf Me.BtnDriverClick
		AddHandler Me.btnDriver.Paint, AddressOf Me.BtnDriverPaint
		'
		'btnSuppliers
		'
		Me.btnSuppliers.FlatAppearance.BorderSize = 0
		Me.btnSuppliers.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnSuppliers.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnSuppliers.Image = CType(resources.GetObject("btnSuppliers.Image"), System.Drawing.Image)
		Me.btnSuppliers.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnSuppliers.Location = New System.Drawing.Point(3, 333)
		Me.btnSuppliers.Name = "btnSuppliers"
		Me.btnSuppliers.Size = New System.Drawing.Size(197, 24)
		Me.btnSuppliers.TabIndex = 119
		Me.btnSuppliers.Text = "Supplier Masterlist"
		Me.btnSuppliers.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnSuppliers.UseVisualStyleBackColor = True
		AddHandler Me.btnSuppliers.Click, AddressOf Me.TxtSuppliersClick
		AddHandler Me.btnSuppliers.Paint, AddressOf Me.TxtSuppliersPaint
		'
		'btnAdmin
		'
		Me.btnAdmin.FlatAppearance.BorderSize = 0
		Me.btnAdmin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnAdmin.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnAdmin.Image = CType(resources.GetObject("btnAdmin.Image"), System.Drawing.Image)
		Me.btnAdmin.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnAdmin.Location = New System.Drawing.Point(3, 363)
		Me.btnAdmin.Name = "btnAdmin"
		Me.btnAdmin.Size = New System.Drawing.Size(197, 24)
		Me.btnAdmin.TabIndex = 120
		Me.btnAdmin.Text = "Admin Masterlist"
		Me.btnAdmin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnAdmin.UseVisualStyleBackColor = True
		AddHandler Me.btnAdmin.Click, AddressOf Me.BtnAdminClick
		AddHandler Me.btnAdmin.Paint, AddressOf Me.BtnAdminPaint
		'
		'btnInventory
		'
		Me.btnInventory.FlatAppearance.BorderSize = 0
		Me.btnInventory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnInventory.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnInventory.Image = CType(resources.GetObject("btnInventory.Image"), System.Drawing.Image)
		Me.btnInventory.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnInventory.Location = New System.Drawing.Point(3, 393)
		Me.btnInventory.Name = "btnInventory"
		Me.btnInventory.Size = New System.Drawing.Size(197, 24)
		Me.btnInventory.TabIndex = 129
		Me.btnInventory.Text = "Master Inventory"
		Me.btnInventory.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnInventory.UseVisualStyleBackColor = True
		AddHandler Me.btnInventory.Click, AddressOf Me.BtnInventoryClick
		AddHandler Me.btnInventory.Paint, AddressOf Me.BtnInventoryPaint
		'
		'btnReport
		'
		Me.btnReport.FlatAppearance.BorderSize = 0
		Me.btnReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnReport.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnReport.Image = CType(resources.GetObject("btnReport.Image"), System.Drawing.Image)
		Me.btnReport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnReport.Location = New System.Drawing.Point(3, 483)
		Me.btnReport.Name = "btnReport"
		Me.btnReport.Size = New System.Drawing.Size(197, 24)
		Me.btnReport.TabIndex = 122
		Me.btnReport.Text = "Report"
		Me.btnReport.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnReport.UseVisualStyleBackColor = True
		AddHandler Me.btnReport.Click, AddressOf Me.BtnReportClick
		AddHandler Me.btnReport.Paint, AddressOf Me.BtnReportPaint
		'
		'btnUserManage
		'
		Me.btnUserManage.FlatAppearance.BorderSize = 0
		Me.btnUserManage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnUserManage.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnUserManage.Image = CType(resources.GetObject("btnUserManage.Image"), System.Drawing.Image)
		Me.btnUserManage.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnUserManage.Location = New System.Drawing.Point(3, 513)
		Me.btnUserManage.Name = "btnUserManage"
		Me.btnUserManage.Size = New System.Drawing.Size(197, 24)
		Me.btnUserManage.TabIndex = 128
		Me.btnUserManage.Text = "User Management"
		Me.btnUserManage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnUserManage.UseVisualStyleBackColor = True
		AddHandler Me.btnUserManage.Click, AddressOf Me.BtnUserManageClick
		AddHandler Me.btnUserManage.Paint, AddressOf Me.BtnUserManagePaint
		'
		'btnMyAccount
		'
		Me.btnMyAccount.FlatAppearance.BorderSize = 0
		Me.btnMyAccount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnMyAccount.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnMyAccount.Image = CType(resources.GetObject("btnMyAccount.Image"), System.Drawing.Image)
		Me.btnMyAccount.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnMyAccount.Location = New System.Drawing.Point(3, 543)
		Me.btnMyAccount.Name = "btnMyAccount"
		Me.btnMyAccount.Size = New System.Drawing.Size(197, 24)
		Me.btnMyAccount.TabIndex = 126
		Me.btnMyAccount.Text = "My Account"
		Me.btnMyAccount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnMyAccount.UseVisualStyleBackColor = True
		AddHandler Me.btnMyAccount.Click, AddressOf Me.BtnMyAccountClick
		AddHandler Me.btnMyAccount.Paint, AddressOf Me.BtnMyAccountPaint
		'
		'btnSettings
		'
		Me.btnSettings.FlatAppearance.BorderSize = 0
		Me.btnSettings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnSettings.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnSettings.Image = CType(resources.GetObject("btnSettings.Image"), System.Drawing.Image)
		Me.btnSettings.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnSettings.Location = New System.Drawing.Point(3, 573)
		Me.btnSettings.Name = "btnSettings"
		Me.btnSettings.Size = New System.Drawing.Size(197, 24)
		Me.btnSettings.TabIndex = 127
		Me.btnSettings.Text = "Settings"
		Me.btnSettings.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnSettings.UseVisualStyleBackColor = True
		AddHandler Me.btnSettings.Click, AddressOf Me.BtnSettingsClick
		AddHandler Me.btnSettings.Paint, AddressOf Me.BtnSettingsPaint
		'
		'btnAuth
		'
		Me.btnAuth.FlatAppearance.BorderSize = 0
		Me.btnAuth.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnAuth.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnAuth.Image = CType(resources.GetObject("btnAuth.Image"), System.Drawing.Image)
		Me.btnAuth.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnAuth.Location = New System.Drawing.Point(3, 603)
		Me.btnAuth.Name = "btnAuth"
		Me.btnAuth.Size = New System.Drawing.Size(197, 24)
		Me.btnAuth.TabIndex = 121
		Me.btnAuth.Text = "Login Logout"
		Me.btnAuth.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnAuth.UseVisualStyleBackColor = True
		AddHandler Me.btnAuth.Click, AddressOf Me.BtnAuthClick
		AddHandler Me.btnAuth.Paint, AddressOf Me.BtnAuthPaint
		'
		'timer1
		'
		Me.timer1.Enabled = True
		Me.timer1.Interval = 1000
		AddHandler Me.timer1.Tick, AddressOf Me.Timer1Tick
		'
		'pnTop
		'
		Me.pnTop.BackColor = System.Drawing.SystemColors.Window
		Me.pnTop.Controls.Add(Me.pnSearch)
		Me.pnTop.Controls.Add(Me.pnHeader)
		Me.pnTop.Dock = System.Windows.Forms.DockStyle.Top
		Me.pnTop.Location = New System.Drawing.Point(0, 0)
		Me.pnTop.Name = "pnTop"
		Me.pnTop.Size = New System.Drawing.Size(959, 90)
		Me.pnTop.TabIndex = 91
		AddHandler Me.pnTop.Resize, AddressOf Me.PnTopResize
		'
		'pnSearch
		'
		Me.pnSearch.BackColor = System.Drawing.Color.DimGray
		Me.pnSearch.Controls.Add(Me.txtSearch)
		Me.pnSearch.Dock = System.Windows.Forms.DockStyle.Fill
		Me.pnSearch.Location = New System.Drawing.Point(0, 43)
		Me.pnSearch.Name = "pnSearch"
		Me.pnSearch.Size = New System.Drawing.Size(959, 47)
		Me.pnSearch.TabIndex = 6
		'
		'txtSearch
		'
		Me.txtSearch.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtSearch.Location = New System.Drawing.Point(366, 14)
		Me.txtSearch.Name = "txtSearch"
		Me.txtSearch.Size = New System.Drawing.Size(188, 23)
		Me.txtSearch.TabIndex = 2
		AddHandler Me.txtSearch.TextChanged, AddressOf Me.TxtSearchTextChanged
		'
		'pnHeader
		'
		Me.pnHeader.BackColor = System.Drawing.SystemColors.Window
		Me.pnHeader.Controls.Add(Me.lbMain)
		Me.pnHeader.Controls.Add(Me.pnLeft)
		Me.pnHeader.Controls.Add(Me.pnRight)
		Me.pnHeader.Controls.Add(Me.pnBottom)
		Me.pnHeader.Dock = System.Windows.Forms.DockStyle.Top
		Me.pnHeader.Location = New System.Drawing.Point(0, 0)
		Me.pnHeader.Name = "pnHeader"
		Me.pnHeader.Size = New System.Drawing.Size(959, 43)
		Me.pnHeader.TabIndex = 7
		'
		'lbMain
		'
		Me.lbMain.BackColor = System.Drawing.Color.Transparent
		Me.lbMain.Dock = System.Windows.Forms.DockStyle.Fill
		Me.lbMain.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbMain.Location = New System.Drawing.Point(340, 0)
		Me.lbMain.Name = "lbMain"
		Me.lbMain.Size = New System.Drawing.Size(279, 39)
		Me.lbMain.TabIndex = 4
		Me.lbMain.Text = "COMPANY NAME"
		Me.lbMain.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'pnLeft
		'
		Me.pnLeft.Controls.Add(Me.btnMenu)
		Me.pnLeft.Dock = System.Windows.Forms.DockStyle.Left
		Me.pnLeft.Location = New System.Drawing.Point(0, 0)
		Me.pnLeft.Name = "pnLeft"
		Me.pnLeft.Size = New System.Drawing.Size(340, 39)
		Me.pnLeft.TabIndex = 1
		'
		'btnMenu
		'
		Me.btnMenu.Dock = System.Windows.Forms.DockStyle.Left
		Me.btnMenu.FlatAppearance.BorderSize = 0
		Me.btnMenu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnMenu.Image = CType(resources.GetObject("btnMenu.Image"), System.Drawing.Image)
		Me.btnMenu.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnMenu.Location = New System.Drawing.Point(0, 0)
		Me.btnMenu.Name = "btnMenu"
		Me.btnMenu.Size = New System.Drawing.Size(42, 39)
		Me.btnMenu.TabIndex = 5
		Me.btnMenu.UseVisualStyleBackColor = True
		AddHandler Me.btnMenu.Click, AddressOf Me.BtnMenuClick
		'
		'pnRight
		'
		Me.pnRight.Controls.Add(Me.lbUser)
		Me.pnRight.Controls.Add(Me.pictureBox1)
		Me.pnRight.Dock = System.Windows.Forms.DockStyle.Right
		Me.pnRight.Location = New System.Drawing.Point(619, 0)
		Me.pnRight.Name = "pnRight"
		Me.pnRight.Size = New System.Drawing.Size(340, 39)
		Me.pnRight.TabIndex = 0
		'
		'lbUser
		'
		Me.lbUser.Dock = System.Windows.Forms.DockStyle.Fill
		Me.lbUser.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbUser.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbUser.Location = New System.Drawing.Point(0, 0)
		Me.lbUser.Name = "lbUser"
		Me.lbUser.Size = New System.Drawing.Size(312, 39)
		Me.lbUser.TabIndex = 1
		Me.lbUser.Text = "Jane Doe" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Monday"
		Me.lbUser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'pictureBox1
		'
		Me.pictureBox1.Dock = System.Windows.Forms.DockStyle.Right
		Me.pictureBox1.Image = CType(resources.GetObject("pictureBox1.Image"), System.Drawing.Image)
		Me.pictureBox1.Location = New System.Drawing.Point(312, 0)
		Me.pictureBox1.Name = "pictureBox1"
		Me.pictureBox1.Size = New System.Drawing.Size(28, 39)
		Me.pictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me.pictureBox1.TabIndex = 0
		Me.pictureBox1.TabStop = False
		'
		'pnBottom
		'
		Me.pnBottom.BackColor = System.Drawing.Color.DimGray
		Me.pnBottom.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.pnBottom.Location = New System.Drawing.Point(0, 39)
		Me.pnBottom.Name = "pnBottom"
		Me.pnBottom.Size = New System.Drawing.Size(959, 4)
		Me.pnBottom.TabIndex = 2
		'
		'MainForm
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(959, 749)
		Me.Controls.Add(Me.pnMain)
		Me.Controls.Add(Me.pnTop)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.IsMdiContainer = True
		Me.Name = "MainForm"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Taxi Management System"
		Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
		AddHandler Load, AddressOf Me.MainFormLoad
		Me.pnMain.ResumeLayout(false)
		Me.flpMain.ResumeLayout(false)
		Me.pnTop.ResumeLayout(false)
		Me.pnSearch.ResumeLayout(false)
		Me.pnSearch.PerformLayout
		Me.pnHeader.ResumeLayout(false)
		Me.pnLeft.ResumeLayout(false)
		Me.pnRight.ResumeLayout(false)
		CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit
		Me.ResumeLayout(false)
	End Sub
	Private btnDashboard As System.Windows.Forms.Button
	Private timer1 As System.Windows.Forms.Timer
	Private btnHome As System.Windows.Forms.Button
	Private btnDriver As System.Windows.Forms.Button
	Private btnDispatching As System.Windows.Forms.Button
	Private btnRemit As System.Windows.Forms.Button
	Private btnDisbursement As System.Windows.Forms.Button
	Private btnAR As System.Windows.Forms.Button
	Private btnPO As System.Windows.Forms.Button
	Private btnJO As System.Windows.Forms.Button
	Private btnDenomination As System.Windows.Forms.Button
	Private btnAccident As System.Windows.Forms.Button
	Private btnSuppliers As System.Windows.Forms.Button
	Private btnAdmin As System.Windows.Forms.Button
	Private btnInventory As System.Windows.Forms.Button
	Private btnReport As System.Windows.Forms.Button
	Private btnUserManage As System.Windows.Forms.Button
	Private btnMyAccount As System.Windows.Forms.Button
	Private btnSettings As System.Windows.Forms.Button
	Private btnAuth As System.Windows.Forms.Button
	Private btnDeposit As System.Windows.Forms.Button
	Private btnAC As System.Windows.Forms.Button
	Private flpMain As System.Windows.Forms.FlowLayoutPanel
	Private pnSearch As System.Windows.Forms.Panel
	Private txtSearch As System.Windows.Forms.TextBox
	Private pnTop As System.Windows.Forms.Panel
	Private lbMain As System.Windows.Forms.Label
	Private btnMenu As System.Windows.Forms.Button
	Private pnHeader As System.Windows.Forms.Panel
	Private pnMain As System.Windows.Forms.Panel
	Private pictureBox1 As System.Windows.Forms.PictureBox
	Private lbUser As System.Windows.Forms.Label
	Private pnLeft As System.Windows.Forms.Panel
	Private pnRight As System.Windows.Forms.Panel
	Private pnBottom As System.Windows.Forms.Panel
End Class
