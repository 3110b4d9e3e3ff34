Partial Class FRMBANK_DEPOSIT
    Inherits System.Windows.Forms.Form
    
    'Form overrides dispose to clean up the component list.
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
    	Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMBANK_DEPOSIT))
    	Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    	Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    	Me.btnView = New System.Windows.Forms.Button()
    	Me.label10 = New System.Windows.Forms.Label()
    	Me.btnNew = New System.Windows.Forms.Button()
    	Me.btnPrint = New System.Windows.Forms.Button()
    	Me.panel4 = New System.Windows.Forms.Panel()
    	Me.dt2 = New System.Windows.Forms.DateTimePicker()
    	Me.dt1 = New System.Windows.Forms.DateTimePicker()
    	Me.groupBox2 = New System.Windows.Forms.GroupBox()
    	Me.cb4 = New System.Windows.Forms.RadioButton()
    	Me.cb3 = New System.Windows.Forms.RadioButton()
    	Me.cb2 = New System.Windows.Forms.RadioButton()
    	Me.cb1 = New System.Windows.Forms.RadioButton()
    	Me.btnEdit = New System.Windows.Forms.Button()
    	Me.btnClose = New System.Windows.Forms.Button()
    	Me.pnHeaderCont = New System.Windows.Forms.Panel()
    	Me.dg = New System.Windows.Forms.DataGridView()
    	Me.panel4.SuspendLayout
    	Me.groupBox2.SuspendLayout
    	Me.pnHeaderCont.SuspendLayout
    	CType(Me.dg,System.ComponentModel.ISupportInitialize).BeginInit
    	Me.SuspendLayout
    	'
    	'btnView
    	'
    	Me.btnView.Dock = System.Windows.Forms.DockStyle.Right
    	Me.btnView.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    	Me.btnView.Location = New System.Drawing.Point(514, 2)
    	Me.btnView.Name = "btnView"
    	Me.btnView.Size = New System.Drawing.Size(78, 64)
    	Me.btnView.TabIndex = 55
    	Me.btnView.Text = "View"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"[F5]"
    	Me.btnView.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    	Me.btnView.UseVisualStyleBackColor = true
    	AddHandler Me.btnView.Click, AddressOf Me.BtnViewClick
    	'
    	'label10
    	'
    	Me.label10.Dock = System.Windows.Forms.DockStyle.Left
    	Me.label10.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    	Me.label10.ForeColor = System.Drawing.Color.White
    	Me.label10.Location = New System.Drawing.Point(0, 0)
    	Me.label10.Name = "label10"
    	Me.label10.Size = New System.Drawing.Size(326, 32)
    	Me.label10.TabIndex = 0
    	Me.label10.Text = "BANK DEPOSITS"
    	Me.label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    	'
    	'btnNew
    	'
    	Me.btnNew.Dock = System.Windows.Forms.DockStyle.Right
    	Me.btnNew.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    	Me.btnNew.Location = New System.Drawing.Point(592, 2)
    	Me.btnNew.Name = "btnNew"
    	Me.btnNew.Size = New System.Drawing.Size(78, 64)
    	Me.btnNew.TabIndex = 3
    	Me.btnNew.Text = "New"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Deposit"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"[F1]"
    	Me.btnNew.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    	Me.btnNew.UseVisualStyleBackColor = true
    	AddHandler Me.btnNew.Click, AddressOf Me.BtnNewClick
    	'
    	'btnPrint
    	'
    	Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
    	Me.btnPrint.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    	Me.btnPrint.Location = New System.Drawing.Point(748, 2)
    	Me.btnPrint.Name = "btnPrint"
    	Me.btnPrint.Size = New System.Drawing.Size(78, 64)
    	Me.btnPrint.TabIndex = 6
    	Me.btnPrint.Text = "Print"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"[F12]"
    	Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    	Me.btnPrint.UseVisualStyleBackColor = true
    	AddHandler Me.btnPrint.Click, AddressOf Me.BtnPrintClick
    	'
    	'panel4
    	'
    	Me.panel4.Controls.Add(Me.dt2)
    	Me.panel4.Controls.Add(Me.dt1)
    	Me.panel4.Controls.Add(Me.groupBox2)
    	Me.panel4.Controls.Add(Me.btnView)
    	Me.panel4.Controls.Add(Me.btnNew)
    	Me.panel4.Controls.Add(Me.btnEdit)
    	Me.panel4.Controls.Add(Me.btnPrint)
    	Me.panel4.Dock = System.Windows.Forms.DockStyle.Top
    	Me.panel4.Location = New System.Drawing.Point(0, 32)
    	Me.panel4.Name = "panel4"
    	Me.panel4.Padding = New System.Windows.Forms.Padding(2)
    	Me.panel4.Size = New System.Drawing.Size(828, 68)
    	Me.panel4.TabIndex = 79
    	'
    	'dt2
    	'
    	Me.dt2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
    	Me.dt2.CalendarFont = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    	Me.dt2.CustomFormat = "MM/dd/yyyy"
    	Me.dt2.Enabled = false
    	Me.dt2.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    	Me.dt2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
    	Me.dt2.Location = New System.Drawing.Point(424, 40)
    	Me.dt2.Name = "dt2"
    	Me.dt2.ShowUpDown = true
    	Me.dt2.Size = New System.Drawing.Size(87, 23)
    	Me.dt2.TabIndex = 66
    	'
    	'dt1
    	'
    	Me.dt1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
    	Me.dt1.CalendarFont = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    	Me.dt1.CustomFormat = "MM/dd/yyyy"
    	Me.dt1.Enabled = false
    	Me.dt1.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    	Me.dt1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
    	Me.dt1.Location = New System.Drawing.Point(424, 13)
    	Me.dt1.Name = "dt1"
    	Me.dt1.ShowUpDown = true
    	Me.dt1.Size = New System.Drawing.Size(87, 23)
    	Me.dt1.TabIndex = 65
    	'
    	'groupBox2
    	'
    	Me.groupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
    	Me.groupBox2.Controls.Add(Me.cb4)
    	Me.groupBox2.Controls.Add(Me.cb3)
    	Me.groupBox2.Controls.Add(Me.cb2)
    	Me.groupBox2.Controls.Add(Me.cb1)
    	Me.groupBox2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    	Me.groupBox2.Location = New System.Drawing.Point(284, 5)
    	Me.groupBox2.Name = "groupBox2"
    	Me.groupBox2.Size = New System.Drawing.Size(136, 59)
    	Me.groupBox2.TabIndex = 64
    	Me.groupBox2.TabStop = false
    	Me.groupBox2.Text = "Date Range"
    	'
    	'cb4
    	'
    	Me.cb4.AutoSize = true
    	Me.cb4.Location = New System.Drawing.Point(64, 35)
    	Me.cb4.Name = "cb4"
    	Me.cb4.Size = New System.Drawing.Size(69, 17)
    	Me.cb4.TabIndex = 3
    	Me.cb4.Text = "Between"
    	Me.cb4.UseVisualStyleBackColor = true
    	AddHandler Me.cb4.CheckedChanged, AddressOf Me.Cb4CheckedChanged
    	'
    	'cb3
    	'
    	Me.cb3.AutoSize = true
    	Me.cb3.Location = New System.Drawing.Point(64, 15)
    	Me.cb3.Name = "cb3"
    	Me.cb3.Size = New System.Drawing.Size(64, 17)
    	Me.cb3.TabIndex = 2
    	Me.cb3.Text = "Specific"
    	Me.cb3.UseVisualStyleBackColor = true
    	AddHandler Me.cb3.CheckedChanged, AddressOf Me.Cb3CheckedChanged
    	'
    	'cb2
    	'
    	Me.cb2.AutoSize = true
    	Me.cb2.Checked = true
    	Me.cb2.Location = New System.Drawing.Point(10, 35)
    	Me.cb2.Name = "cb2"
    	Me.cb2.Size = New System.Drawing.Size(55, 17)
    	Me.cb2.TabIndex = 1
    	Me.cb2.TabStop = true
    	Me.cb2.Text = "Today"
    	Me.cb2.UseVisualStyleBackColor = true
    	AddHandler Me.cb2.CheckedChanged, AddressOf Me.Cb2CheckedChanged
    	'
    	'cb1
    	'
    	Me.cb1.AutoSize = true
    	Me.cb1.Location = New System.Drawing.Point(10, 15)
    	Me.cb1.Name = "cb1"
    	Me.cb1.Size = New System.Drawing.Size(38, 17)
    	Me.cb1.TabIndex = 0
    	Me.cb1.Text = "All"
    	Me.cb1.UseVisualStyleBackColor = true
    	AddHandler Me.cb1.CheckedChanged, AddressOf Me.Cb1CheckedChanged
    	'
    	'btnEdit
    	'
    	Me.btnEdit.Dock = System.Windows.Forms.DockStyle.Right
    	Me.btnEdit.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    	Me.btnEdit.Location = New System.Drawing.Point(670, 2)
    	Me.btnEdit.Name = "btnEdit"
    	Me.btnEdit.Size = New System.Drawing.Size(78, 64)
    	Me.btnEdit.TabIndex = 63
    	Me.btnEdit.Text = "Vault"
    	Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    	Me.btnEdit.UseVisualStyleBackColor = true
    	AddHandler Me.btnEdit.Click, AddressOf Me.BtnEditClick
    	'
    	'btnClose
    	'
    	Me.btnClose.BackColor = System.Drawing.Color.Transparent
    	Me.btnClose.Dock = System.Windows.Forms.DockStyle.Right
    	Me.btnClose.FlatAppearance.BorderSize = 0
    	Me.btnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
    	Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    	Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    	Me.btnClose.ForeColor = System.Drawing.SystemColors.Window
    	Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"),System.Drawing.Image)
    	Me.btnClose.Location = New System.Drawing.Point(784, 0)
    	Me.btnClose.Name = "btnClose"
    	Me.btnClose.Size = New System.Drawing.Size(44, 32)
    	Me.btnClose.TabIndex = 89
    	Me.btnClose.UseVisualStyleBackColor = false
    	AddHandler Me.btnClose.Click, AddressOf Me.BtnCloseClick
    	'
    	'pnHeaderCont
    	'
    	Me.pnHeaderCont.BackColor = System.Drawing.Color.DimGray
    	Me.pnHeaderCont.Controls.Add(Me.btnClose)
    	Me.pnHeaderCont.Controls.Add(Me.label10)
    	Me.pnHeaderCont.Dock = System.Windows.Forms.DockStyle.Top
    	Me.pnHeaderCont.Location = New System.Drawing.Point(0, 0)
    	Me.pnHeaderCont.Name = "pnHeaderCont"
    	Me.pnHeaderCont.Size = New System.Drawing.Size(828, 32)
    	Me.pnHeaderCont.TabIndex = 78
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
    	Me.dg.EnableHeadersVisualStyles = false
    	Me.dg.GridColor = System.Drawing.Color.LightGray
    	Me.dg.Location = New System.Drawing.Point(249, 179)
    	Me.dg.Name = "dg"
    	Me.dg.ReadOnly = true
    	Me.dg.RowHeadersVisible = false
    	Me.dg.RowHeadersWidth = 28
    	Me.dg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    	Me.dg.Size = New System.Drawing.Size(286, 176)
    	Me.dg.TabIndex = 80
    	'
    	'FRMBANK_DEPOSIT
    	'
    	Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
    	Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    	Me.ClientSize = New System.Drawing.Size(828, 572)
    	Me.Controls.Add(Me.dg)
    	Me.Controls.Add(Me.panel4)
    	Me.Controls.Add(Me.pnHeaderCont)
    	Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    	Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
    	Me.KeyPreview = true
    	Me.Name = "FRMBANK_DEPOSIT"
    	Me.Text = "FRMBANK_DEPOSIT"
    	AddHandler Load, AddressOf Me.FRMBANK_DEPOSITLoad
    	AddHandler KeyDown, AddressOf Me.FRMBANK_DEPOSITKeyDown
    	Me.panel4.ResumeLayout(false)
    	Me.groupBox2.ResumeLayout(false)
    	Me.groupBox2.PerformLayout
    	Me.pnHeaderCont.ResumeLayout(false)
    	CType(Me.dg,System.ComponentModel.ISupportInitialize).EndInit
    	Me.ResumeLayout(false)
    End Sub
    Private panel4 As System.Windows.Forms.Panel
    Private groupBox2 As System.Windows.Forms.GroupBox
    Private cb1 As System.Windows.Forms.RadioButton
    Private cb2 As System.Windows.Forms.RadioButton
    Private cb3 As System.Windows.Forms.RadioButton
    Private cb4 As System.Windows.Forms.RadioButton
    Private dt1 As System.Windows.Forms.DateTimePicker
    Private dt2 As System.Windows.Forms.DateTimePicker
    Private dg As System.Windows.Forms.DataGridView
    Private label10 As System.Windows.Forms.Label
    Private btnPrint As System.Windows.Forms.Button
    Private btnEdit As System.Windows.Forms.Button
    Private btnNew As System.Windows.Forms.Button
    Private btnView As System.Windows.Forms.Button
    Private btnClose As System.Windows.Forms.Button
    Private pnHeaderCont As System.Windows.Forms.Panel
End Class
