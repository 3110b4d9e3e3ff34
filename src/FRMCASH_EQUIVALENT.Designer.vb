<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMCASH_EQUIVALENT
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
    Private txtVault As System.Windows.Forms.Button
    
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Private timer1 As System.Windows.Forms.Timer
    Private label12 As System.Windows.Forms.Label
    Private lbCol As System.Windows.Forms.Label
    Private panel9 As System.Windows.Forms.Panel
    Private label9 As System.Windows.Forms.Label
    Private lbDenom As System.Windows.Forms.Label
    Private panel7 As System.Windows.Forms.Panel
    Private label6 As System.Windows.Forms.Label
    Private lbCOH As System.Windows.Forms.Label
    Private panel3 As System.Windows.Forms.Panel
    Private label7 As System.Windows.Forms.Label
    Private lbCIB As System.Windows.Forms.Label
    Private panel5 As System.Windows.Forms.Panel
    Private label5 As System.Windows.Forms.Label
    Private btnDenomination As System.Windows.Forms.Button
    Private dataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private dataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private dg2 As System.Windows.Forms.DataGridView
    Private dg3 As System.Windows.Forms.DataGridView
    Private pnBot As System.Windows.Forms.Panel
    Private dataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private dataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private label4 As System.Windows.Forms.Label
    Private panel8 As System.Windows.Forms.Panel
    Private pnBotLeft As System.Windows.Forms.Panel
    Private dataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private dataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private dataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private label3 As System.Windows.Forms.Label
    Private panel6 As System.Windows.Forms.Panel
    Private pnBotRight As System.Windows.Forms.Panel
    Private label1 As System.Windows.Forms.Label
    Private panel1 As System.Windows.Forms.Panel
    Private label2 As System.Windows.Forms.Label
    Private panel2 As System.Windows.Forms.Panel
    Private pnTopLeft As System.Windows.Forms.Panel
    Private pnTopRight As System.Windows.Forms.Panel
    Private pnTop As System.Windows.Forms.Panel
    Private pnCont As System.Windows.Forms.Panel
    Private dt As System.Windows.Forms.DateTimePicker
    Private dg1 As System.Windows.Forms.DataGridView
    Private dataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private dataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private dataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private dataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private dg As System.Windows.Forms.DataGridView
    Private label10 As System.Windows.Forms.Label
    Private btnClose As System.Windows.Forms.Button
    Private pnHeaderCont As System.Windows.Forms.Panel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private btnPrint As System.Windows.Forms.Button
    Private btnNew As System.Windows.Forms.Button
    Private btnView As System.Windows.Forms.Button
    Private panel4 As System.Windows.Forms.Panel
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim dataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMCASH_EQUIVALENT))
        Me.panel4 = New System.Windows.Forms.Panel
        Me.btnView = New System.Windows.Forms.Button
        Me.btnDenomination = New System.Windows.Forms.Button
        Me.panel5 = New System.Windows.Forms.Panel
        Me.lbCIB = New System.Windows.Forms.Label
        Me.label7 = New System.Windows.Forms.Label
        Me.panel3 = New System.Windows.Forms.Panel
        Me.lbCOH = New System.Windows.Forms.Label
        Me.label6 = New System.Windows.Forms.Label
        Me.label5 = New System.Windows.Forms.Label
        Me.dt = New System.Windows.Forms.DateTimePicker
        Me.btnNew = New System.Windows.Forms.Button
        Me.panel7 = New System.Windows.Forms.Panel
        Me.lbDenom = New System.Windows.Forms.Label
        Me.label9 = New System.Windows.Forms.Label
        Me.panel9 = New System.Windows.Forms.Panel
        Me.lbCol = New System.Windows.Forms.Label
        Me.label12 = New System.Windows.Forms.Label
        Me.txtVault = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.pnHeaderCont = New System.Windows.Forms.Panel
        Me.btnClose = New System.Windows.Forms.Button
        Me.label10 = New System.Windows.Forms.Label
        Me.dg = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dg1 = New System.Windows.Forms.DataGridView
        Me.dataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pnCont = New System.Windows.Forms.Panel
        Me.pnBot = New System.Windows.Forms.Panel
        Me.pnBotRight = New System.Windows.Forms.Panel
        Me.panel6 = New System.Windows.Forms.Panel
        Me.label3 = New System.Windows.Forms.Label
        Me.dg3 = New System.Windows.Forms.DataGridView
        Me.dataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pnBotLeft = New System.Windows.Forms.Panel
        Me.dg2 = New System.Windows.Forms.DataGridView
        Me.dataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.panel8 = New System.Windows.Forms.Panel
        Me.label4 = New System.Windows.Forms.Label
        Me.pnTop = New System.Windows.Forms.Panel
        Me.pnTopRight = New System.Windows.Forms.Panel
        Me.panel2 = New System.Windows.Forms.Panel
        Me.label2 = New System.Windows.Forms.Label
        Me.pnTopLeft = New System.Windows.Forms.Panel
        Me.panel1 = New System.Windows.Forms.Panel
        Me.label1 = New System.Windows.Forms.Label
        Me.timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.panel4.SuspendLayout()
        Me.panel5.SuspendLayout()
        Me.panel3.SuspendLayout()
        Me.panel7.SuspendLayout()
        Me.panel9.SuspendLayout()
        Me.pnHeaderCont.SuspendLayout()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnCont.SuspendLayout()
        Me.pnBot.SuspendLayout()
        Me.pnBotRight.SuspendLayout()
        Me.panel6.SuspendLayout()
        CType(Me.dg3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnBotLeft.SuspendLayout()
        CType(Me.dg2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel8.SuspendLayout()
        Me.pnTop.SuspendLayout()
        Me.pnTopRight.SuspendLayout()
        Me.panel2.SuspendLayout()
        Me.pnTopLeft.SuspendLayout()
        Me.panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'panel4
        '
        Me.panel4.Controls.Add(Me.btnView)
        Me.panel4.Controls.Add(Me.btnDenomination)
        Me.panel4.Controls.Add(Me.panel5)
        Me.panel4.Controls.Add(Me.panel3)
        Me.panel4.Controls.Add(Me.label5)
        Me.panel4.Controls.Add(Me.dt)
        Me.panel4.Controls.Add(Me.btnNew)
        Me.panel4.Controls.Add(Me.panel7)
        Me.panel4.Controls.Add(Me.panel9)
        Me.panel4.Controls.Add(Me.txtVault)
        Me.panel4.Controls.Add(Me.btnPrint)
        Me.panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.panel4.Location = New System.Drawing.Point(0, 32)
        Me.panel4.Name = "panel4"
        Me.panel4.Padding = New System.Windows.Forms.Padding(2)
        Me.panel4.Size = New System.Drawing.Size(1166, 68)
        Me.panel4.TabIndex = 75
        '
        'btnView
        '
        Me.btnView.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnView.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnView.Location = New System.Drawing.Point(774, 2)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(78, 64)
        Me.btnView.TabIndex = 55
        Me.btnView.Text = "View" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[F5]"
        Me.btnView.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnView.UseVisualStyleBackColor = True
        AddHandler Me.btnView.Click, AddressOf Me.BtnViewClick
        '
        'btnDenomination
        '
        Me.btnDenomination.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDenomination.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDenomination.Location = New System.Drawing.Point(852, 2)
        Me.btnDenomination.Name = "btnDenomination"
        Me.btnDenomination.Size = New System.Drawing.Size(78, 64)
        Me.btnDenomination.TabIndex = 62
        Me.btnDenomination.Text = "Cash" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Breakdown" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnDenomination.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDenomination.UseVisualStyleBackColor = True
        AddHandler Me.btnDenomination.Click, AddressOf Me.BtnDenominationClick
        '
        'panel5
        '
        Me.panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(218, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel5.Controls.Add(Me.lbCIB)
        Me.panel5.Controls.Add(Me.label7)
        Me.panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.panel5.Location = New System.Drawing.Point(506, 2)
        Me.panel5.Name = "panel5"
        Me.panel5.Size = New System.Drawing.Size(158, 64)
        Me.panel5.TabIndex = 66
        '
        'lbCIB
        '
        Me.lbCIB.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCIB.ForeColor = System.Drawing.Color.Black
        Me.lbCIB.Location = New System.Drawing.Point(5, 37)
        Me.lbCIB.Name = "lbCIB"
        Me.lbCIB.Size = New System.Drawing.Size(150, 25)
        Me.lbCIB.TabIndex = 2
        Me.lbCIB.Text = "0.00"
        Me.lbCIB.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'label7
        '
        Me.label7.AutoSize = True
        Me.label7.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label7.ForeColor = System.Drawing.Color.White
        Me.label7.Location = New System.Drawing.Point(3, 1)
        Me.label7.Margin = New System.Windows.Forms.Padding(3)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(122, 21)
        Me.label7.TabIndex = 1
        Me.label7.Text = "CASH IN BANK"
        '
        'panel3
        '
        Me.panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel3.Controls.Add(Me.lbCOH)
        Me.panel3.Controls.Add(Me.label6)
        Me.panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.panel3.Location = New System.Drawing.Point(348, 2)
        Me.panel3.Name = "panel3"
        Me.panel3.Size = New System.Drawing.Size(158, 64)
        Me.panel3.TabIndex = 65
        '
        'lbCOH
        '
        Me.lbCOH.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCOH.ForeColor = System.Drawing.Color.Black
        Me.lbCOH.Location = New System.Drawing.Point(5, 37)
        Me.lbCOH.Name = "lbCOH"
        Me.lbCOH.Size = New System.Drawing.Size(152, 25)
        Me.lbCOH.TabIndex = 1
        Me.lbCOH.Text = "0.00"
        Me.lbCOH.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label6.ForeColor = System.Drawing.Color.White
        Me.label6.Location = New System.Drawing.Point(3, 1)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(133, 21)
        Me.label6.TabIndex = 0
        Me.label6.Text = "CASH ON HAND"
        '
        'label5
        '
        Me.label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.label5.AutoSize = True
        Me.label5.Location = New System.Drawing.Point(688, 14)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(69, 13)
        Me.label5.TabIndex = 64
        Me.label5.Text = "Report Date"
        '
        'dt
        '
        Me.dt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt.Location = New System.Drawing.Point(690, 30)
        Me.dt.Name = "dt"
        Me.dt.Size = New System.Drawing.Size(78, 22)
        Me.dt.TabIndex = 63
        '
        'btnNew
        '
        Me.btnNew.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNew.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNew.Location = New System.Drawing.Point(930, 2)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(78, 64)
        Me.btnNew.TabIndex = 3
        Me.btnNew.Text = "Cash" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Transfer"
        Me.btnNew.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNew.UseVisualStyleBackColor = True
        AddHandler Me.btnNew.Click, AddressOf Me.BtnNewClick
        '
        'panel7
        '
        Me.panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel7.Controls.Add(Me.lbDenom)
        Me.panel7.Controls.Add(Me.label9)
        Me.panel7.Dock = System.Windows.Forms.DockStyle.Left
        Me.panel7.Location = New System.Drawing.Point(190, 2)
        Me.panel7.Name = "panel7"
        Me.panel7.Size = New System.Drawing.Size(158, 64)
        Me.panel7.TabIndex = 67
        '
        'lbDenom
        '
        Me.lbDenom.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDenom.ForeColor = System.Drawing.Color.White
        Me.lbDenom.Location = New System.Drawing.Point(5, 41)
        Me.lbDenom.Name = "lbDenom"
        Me.lbDenom.Size = New System.Drawing.Size(151, 21)
        Me.lbDenom.TabIndex = 2
        Me.lbDenom.Text = "0.00"
        Me.lbDenom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'label9
        '
        Me.label9.AutoSize = True
        Me.label9.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label9.ForeColor = System.Drawing.Color.White
        Me.label9.Location = New System.Drawing.Point(3, 1)
        Me.label9.Margin = New System.Windows.Forms.Padding(3)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(136, 21)
        Me.label9.TabIndex = 1
        Me.label9.Text = "Cash Breakdown"
        '
        'panel9
        '
        Me.panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel9.Controls.Add(Me.lbCol)
        Me.panel9.Controls.Add(Me.label12)
        Me.panel9.Dock = System.Windows.Forms.DockStyle.Left
        Me.panel9.Location = New System.Drawing.Point(2, 2)
        Me.panel9.Name = "panel9"
        Me.panel9.Size = New System.Drawing.Size(188, 64)
        Me.panel9.TabIndex = 68
        '
        'lbCol
        '
        Me.lbCol.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCol.ForeColor = System.Drawing.Color.White
        Me.lbCol.Location = New System.Drawing.Point(28, 41)
        Me.lbCol.Name = "lbCol"
        Me.lbCol.Size = New System.Drawing.Size(158, 21)
        Me.lbCol.TabIndex = 2
        Me.lbCol.Text = "0.00"
        Me.lbCol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'label12
        '
        Me.label12.AutoSize = True
        Me.label12.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label12.ForeColor = System.Drawing.Color.White
        Me.label12.Location = New System.Drawing.Point(3, 1)
        Me.label12.Margin = New System.Windows.Forms.Padding(3)
        Me.label12.Name = "label12"
        Me.label12.Size = New System.Drawing.Size(172, 21)
        Me.label12.TabIndex = 1
        Me.label12.Text = "Daily Cash Collection"
        '
        'txtVault
        '
        Me.txtVault.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtVault.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVault.Location = New System.Drawing.Point(1008, 2)
        Me.txtVault.Name = "txtVault"
        Me.txtVault.Size = New System.Drawing.Size(78, 64)
        Me.txtVault.TabIndex = 69
        Me.txtVault.Text = "Vault"
        Me.txtVault.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtVault.UseVisualStyleBackColor = True
        AddHandler Me.txtVault.Click, AddressOf Me.TxtVaultClick
        '
        'btnPrint
        '
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(1086, 2)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(78, 64)
        Me.btnPrint.TabIndex = 6
        Me.btnPrint.Text = "Print" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[F12]"
        Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'pnHeaderCont
        '
        Me.pnHeaderCont.BackColor = System.Drawing.Color.DimGray
        Me.pnHeaderCont.Controls.Add(Me.btnClose)
        Me.pnHeaderCont.Controls.Add(Me.label10)
        Me.pnHeaderCont.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnHeaderCont.Location = New System.Drawing.Point(0, 0)
        Me.pnHeaderCont.Name = "pnHeaderCont"
        Me.pnHeaderCont.Size = New System.Drawing.Size(1166, 32)
        Me.pnHeaderCont.TabIndex = 74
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
        Me.btnClose.Location = New System.Drawing.Point(1122, 0)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(44, 32)
        Me.btnClose.TabIndex = 89
        Me.btnClose.UseVisualStyleBackColor = False
        AddHandler Me.btnClose.Click, AddressOf Me.BtnCloseClick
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
        Me.label10.Text = "CASH AND CASH EQUIVALENT"
        Me.label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dg
        '
        Me.dg.AllowUserToAddRows = False
        Me.dg.AllowUserToDeleteRows = False
        dataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dg.AlternatingRowsDefaultCellStyle = dataGridViewCellStyle11
        Me.dg.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dg.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dg.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        dataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        dataGridViewCellStyle12.BackColor = System.Drawing.Color.DimGray
        dataGridViewCellStyle12.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle12.ForeColor = System.Drawing.Color.White
        dataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dg.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle12
        Me.dg.ColumnHeadersHeight = 28
        Me.dg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4})
        Me.dg.EnableHeadersVisualStyles = False
        Me.dg.GridColor = System.Drawing.Color.LightGray
        Me.dg.Location = New System.Drawing.Point(29, 45)
        Me.dg.Name = "dg"
        Me.dg.ReadOnly = True
        Me.dg.RowHeadersVisible = False
        Me.dg.RowHeadersWidth = 28
        Me.dg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg.Size = New System.Drawing.Size(334, 117)
        Me.dg.TabIndex = 76
        '
        'Column1
        '
        Me.Column1.HeaderText = "Description"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.HeaderText = "Debit"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.HeaderText = "Credit"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.HeaderText = "Balance"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'dg1
        '
        Me.dg1.AllowUserToAddRows = False
        Me.dg1.AllowUserToDeleteRows = False
        dataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dg1.AlternatingRowsDefaultCellStyle = dataGridViewCellStyle1
        Me.dg1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dg1.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dg1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dg1.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        dataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        dataGridViewCellStyle2.BackColor = System.Drawing.Color.DimGray
        dataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        dataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dg1.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle2
        Me.dg1.ColumnHeadersHeight = 28
        Me.dg1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dg1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dataGridViewTextBoxColumn1, Me.dataGridViewTextBoxColumn2, Me.dataGridViewTextBoxColumn3, Me.dataGridViewTextBoxColumn4})
        Me.dg1.EnableHeadersVisualStyles = False
        Me.dg1.GridColor = System.Drawing.Color.LightGray
        Me.dg1.Location = New System.Drawing.Point(8, 45)
        Me.dg1.Name = "dg1"
        Me.dg1.ReadOnly = True
        Me.dg1.RowHeadersVisible = False
        Me.dg1.RowHeadersWidth = 28
        Me.dg1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg1.Size = New System.Drawing.Size(346, 117)
        Me.dg1.TabIndex = 77
        '
        'dataGridViewTextBoxColumn1
        '
        Me.dataGridViewTextBoxColumn1.HeaderText = "Description"
        Me.dataGridViewTextBoxColumn1.Name = "dataGridViewTextBoxColumn1"
        Me.dataGridViewTextBoxColumn1.ReadOnly = True
        '
        'dataGridViewTextBoxColumn2
        '
        Me.dataGridViewTextBoxColumn2.HeaderText = "Debit"
        Me.dataGridViewTextBoxColumn2.Name = "dataGridViewTextBoxColumn2"
        Me.dataGridViewTextBoxColumn2.ReadOnly = True
        '
        'dataGridViewTextBoxColumn3
        '
        Me.dataGridViewTextBoxColumn3.HeaderText = "Credit"
        Me.dataGridViewTextBoxColumn3.Name = "dataGridViewTextBoxColumn3"
        Me.dataGridViewTextBoxColumn3.ReadOnly = True
        '
        'dataGridViewTextBoxColumn4
        '
        Me.dataGridViewTextBoxColumn4.HeaderText = "Balance"
        Me.dataGridViewTextBoxColumn4.Name = "dataGridViewTextBoxColumn4"
        Me.dataGridViewTextBoxColumn4.ReadOnly = True
        '
        'pnCont
        '
        Me.pnCont.Controls.Add(Me.pnBot)
        Me.pnCont.Controls.Add(Me.pnTop)
        Me.pnCont.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnCont.Location = New System.Drawing.Point(0, 100)
        Me.pnCont.Name = "pnCont"
        Me.pnCont.Size = New System.Drawing.Size(1166, 395)
        Me.pnCont.TabIndex = 78
        AddHandler Me.pnCont.Resize, AddressOf Me.PnContResize
        '
        'pnBot
        '
        Me.pnBot.Controls.Add(Me.pnBotRight)
        Me.pnBot.Controls.Add(Me.pnBotLeft)
        Me.pnBot.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnBot.Location = New System.Drawing.Point(0, 202)
        Me.pnBot.Name = "pnBot"
        Me.pnBot.Size = New System.Drawing.Size(1166, 193)
        Me.pnBot.TabIndex = 1
        '
        'pnBotRight
        '
        Me.pnBotRight.Controls.Add(Me.panel6)
        Me.pnBotRight.Controls.Add(Me.dg3)
        Me.pnBotRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnBotRight.Location = New System.Drawing.Point(780, 0)
        Me.pnBotRight.Name = "pnBotRight"
        Me.pnBotRight.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.pnBotRight.Size = New System.Drawing.Size(386, 193)
        Me.pnBotRight.TabIndex = 1
        '
        'panel6
        '
        Me.panel6.BackColor = System.Drawing.Color.DimGray
        Me.panel6.Controls.Add(Me.label3)
        Me.panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.panel6.Location = New System.Drawing.Point(5, 0)
        Me.panel6.Name = "panel6"
        Me.panel6.Size = New System.Drawing.Size(381, 22)
        Me.panel6.TabIndex = 78
        '
        'label3
        '
        Me.label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.label3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.ForeColor = System.Drawing.Color.White
        Me.label3.Location = New System.Drawing.Point(0, 0)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(326, 22)
        Me.label3.TabIndex = 0
        Me.label3.Text = "Cash Breakdown"
        Me.label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dg3
        '
        Me.dg3.AllowUserToAddRows = False
        Me.dg3.AllowUserToDeleteRows = False
        dataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dg3.AlternatingRowsDefaultCellStyle = dataGridViewCellStyle7
        Me.dg3.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dg3.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dg3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dg3.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        dataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        dataGridViewCellStyle8.BackColor = System.Drawing.Color.DimGray
        dataGridViewCellStyle8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle8.ForeColor = System.Drawing.Color.White
        dataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dg3.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle8
        Me.dg3.ColumnHeadersHeight = 28
        Me.dg3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dg3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dataGridViewTextBoxColumn5, Me.dataGridViewTextBoxColumn6, Me.dataGridViewTextBoxColumn7})
        Me.dg3.EnableHeadersVisualStyles = False
        Me.dg3.GridColor = System.Drawing.Color.LightGray
        Me.dg3.Location = New System.Drawing.Point(8, 45)
        Me.dg3.Name = "dg3"
        Me.dg3.ReadOnly = True
        Me.dg3.RowHeadersVisible = False
        Me.dg3.RowHeadersWidth = 28
        Me.dg3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg3.Size = New System.Drawing.Size(346, 117)
        Me.dg3.TabIndex = 77
        '
        'dataGridViewTextBoxColumn5
        '
        Me.dataGridViewTextBoxColumn5.HeaderText = "Denomination"
        Me.dataGridViewTextBoxColumn5.Name = "dataGridViewTextBoxColumn5"
        Me.dataGridViewTextBoxColumn5.ReadOnly = True
        '
        'dataGridViewTextBoxColumn6
        '
        Me.dataGridViewTextBoxColumn6.HeaderText = "Qty"
        Me.dataGridViewTextBoxColumn6.Name = "dataGridViewTextBoxColumn6"
        Me.dataGridViewTextBoxColumn6.ReadOnly = True
        '
        'dataGridViewTextBoxColumn7
        '
        Me.dataGridViewTextBoxColumn7.HeaderText = "Total"
        Me.dataGridViewTextBoxColumn7.Name = "dataGridViewTextBoxColumn7"
        Me.dataGridViewTextBoxColumn7.ReadOnly = True
        '
        'pnBotLeft
        '
        Me.pnBotLeft.Controls.Add(Me.dg2)
        Me.pnBotLeft.Controls.Add(Me.panel8)
        Me.pnBotLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnBotLeft.Location = New System.Drawing.Point(0, 0)
        Me.pnBotLeft.Name = "pnBotLeft"
        Me.pnBotLeft.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.pnBotLeft.Size = New System.Drawing.Size(395, 193)
        Me.pnBotLeft.TabIndex = 0
        '
        'dg2
        '
        Me.dg2.AllowUserToAddRows = False
        Me.dg2.AllowUserToDeleteRows = False
        dataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dg2.AlternatingRowsDefaultCellStyle = dataGridViewCellStyle9
        Me.dg2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dg2.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dg2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dg2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        dataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        dataGridViewCellStyle10.BackColor = System.Drawing.Color.DimGray
        dataGridViewCellStyle10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle10.ForeColor = System.Drawing.Color.White
        dataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dg2.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle10
        Me.dg2.ColumnHeadersHeight = 28
        Me.dg2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dg2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dataGridViewTextBoxColumn9, Me.dataGridViewTextBoxColumn10, Me.dataGridViewTextBoxColumn11, Me.dataGridViewTextBoxColumn12})
        Me.dg2.EnableHeadersVisualStyles = False
        Me.dg2.GridColor = System.Drawing.Color.LightGray
        Me.dg2.Location = New System.Drawing.Point(30, 38)
        Me.dg2.Name = "dg2"
        Me.dg2.ReadOnly = True
        Me.dg2.RowHeadersVisible = False
        Me.dg2.RowHeadersWidth = 28
        Me.dg2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg2.Size = New System.Drawing.Size(334, 117)
        Me.dg2.TabIndex = 78
        '
        'dataGridViewTextBoxColumn9
        '
        Me.dataGridViewTextBoxColumn9.HeaderText = "Description"
        Me.dataGridViewTextBoxColumn9.Name = "dataGridViewTextBoxColumn9"
        Me.dataGridViewTextBoxColumn9.ReadOnly = True
        '
        'dataGridViewTextBoxColumn10
        '
        Me.dataGridViewTextBoxColumn10.HeaderText = "Debit"
        Me.dataGridViewTextBoxColumn10.Name = "dataGridViewTextBoxColumn10"
        Me.dataGridViewTextBoxColumn10.ReadOnly = True
        '
        'dataGridViewTextBoxColumn11
        '
        Me.dataGridViewTextBoxColumn11.HeaderText = "Credit"
        Me.dataGridViewTextBoxColumn11.Name = "dataGridViewTextBoxColumn11"
        Me.dataGridViewTextBoxColumn11.ReadOnly = True
        '
        'dataGridViewTextBoxColumn12
        '
        Me.dataGridViewTextBoxColumn12.HeaderText = "Balance"
        Me.dataGridViewTextBoxColumn12.Name = "dataGridViewTextBoxColumn12"
        Me.dataGridViewTextBoxColumn12.ReadOnly = True
        '
        'panel8
        '
        Me.panel8.BackColor = System.Drawing.Color.DimGray
        Me.panel8.Controls.Add(Me.label4)
        Me.panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.panel8.Location = New System.Drawing.Point(0, 0)
        Me.panel8.Name = "panel8"
        Me.panel8.Size = New System.Drawing.Size(390, 22)
        Me.panel8.TabIndex = 77
        '
        'label4
        '
        Me.label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.label4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label4.ForeColor = System.Drawing.Color.White
        Me.label4.Location = New System.Drawing.Point(0, 0)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(326, 22)
        Me.label4.TabIndex = 0
        Me.label4.Text = "Daily Cash Collection"
        Me.label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnTop
        '
        Me.pnTop.Controls.Add(Me.pnTopRight)
        Me.pnTop.Controls.Add(Me.pnTopLeft)
        Me.pnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTop.Location = New System.Drawing.Point(0, 0)
        Me.pnTop.Name = "pnTop"
        Me.pnTop.Size = New System.Drawing.Size(1166, 182)
        Me.pnTop.TabIndex = 0
        '
        'pnTopRight
        '
        Me.pnTopRight.Controls.Add(Me.panel2)
        Me.pnTopRight.Controls.Add(Me.dg1)
        Me.pnTopRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnTopRight.Location = New System.Drawing.Point(780, 0)
        Me.pnTopRight.Name = "pnTopRight"
        Me.pnTopRight.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.pnTopRight.Size = New System.Drawing.Size(386, 182)
        Me.pnTopRight.TabIndex = 1
        '
        'panel2
        '
        Me.panel2.BackColor = System.Drawing.Color.DimGray
        Me.panel2.Controls.Add(Me.label2)
        Me.panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.panel2.Location = New System.Drawing.Point(5, 0)
        Me.panel2.Name = "panel2"
        Me.panel2.Size = New System.Drawing.Size(381, 22)
        Me.panel2.TabIndex = 78
        '
        'label2
        '
        Me.label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.ForeColor = System.Drawing.Color.White
        Me.label2.Location = New System.Drawing.Point(0, 0)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(326, 22)
        Me.label2.TabIndex = 0
        Me.label2.Text = "Cash In Bank"
        Me.label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnTopLeft
        '
        Me.pnTopLeft.Controls.Add(Me.panel1)
        Me.pnTopLeft.Controls.Add(Me.dg)
        Me.pnTopLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnTopLeft.Location = New System.Drawing.Point(0, 0)
        Me.pnTopLeft.Name = "pnTopLeft"
        Me.pnTopLeft.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.pnTopLeft.Size = New System.Drawing.Size(395, 182)
        Me.pnTopLeft.TabIndex = 0
        '
        'panel1
        '
        Me.panel1.BackColor = System.Drawing.Color.DimGray
        Me.panel1.Controls.Add(Me.label1)
        Me.panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.panel1.Location = New System.Drawing.Point(0, 0)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(390, 22)
        Me.panel1.TabIndex = 77
        '
        'label1
        '
        Me.label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.ForeColor = System.Drawing.Color.White
        Me.label1.Location = New System.Drawing.Point(0, 0)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(326, 22)
        Me.label1.TabIndex = 0
        Me.label1.Text = "Cash On Hand"
        Me.label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timer1
        '
        Me.timer1.Enabled = True
        Me.timer1.Interval = 500
        AddHandler Me.timer1.Tick, AddressOf Me.Timer1Tick
        '
        'FRMCASH_EQUIVALENT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1166, 495)
        Me.Controls.Add(Me.pnCont)
        Me.Controls.Add(Me.panel4)
        Me.Controls.Add(Me.pnHeaderCont)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "FRMCASH_EQUIVALENT"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FRMCASH_EQUIVALENT"
        AddHandler Me.Load, AddressOf Me.FRMCASH_EQUIVALENTLoad
        AddHandler Me.KeyDown, AddressOf Me.FRMCASH_EQUIVALENTKeyDown
        Me.panel4.ResumeLayout(False)
        Me.panel4.PerformLayout()
        Me.panel5.ResumeLayout(False)
        Me.panel5.PerformLayout()
        Me.panel3.ResumeLayout(False)
        Me.panel3.PerformLayout()
        Me.panel7.ResumeLayout(False)
        Me.panel7.PerformLayout()
        Me.panel9.ResumeLayout(False)
        Me.panel9.PerformLayout()
        Me.pnHeaderCont.ResumeLayout(False)
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnCont.ResumeLayout(False)
        Me.pnBot.ResumeLayout(False)
        Me.pnBotRight.ResumeLayout(False)
        Me.panel6.ResumeLayout(False)
        CType(Me.dg3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnBotLeft.ResumeLayout(False)
        CType(Me.dg2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel8.ResumeLayout(False)
        Me.pnTop.ResumeLayout(False)
        Me.pnTopRight.ResumeLayout(False)
        Me.panel2.ResumeLayout(False)
        Me.pnTopLeft.ResumeLayout(False)
        Me.panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    
End Class
