Partial Class FRMPO_VIEW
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

    Private lbTotal As System.Windows.Forms.Label
    Private panel1 As System.Windows.Forms.Panel
    Private txtSup As System.Windows.Forms.TextBox
    Private btnClear As System.Windows.Forms.Button
    Private btnFind As System.Windows.Forms.Button
    Private pnAgent As System.Windows.Forms.Panel
    Private dg As System.Windows.Forms.DataGridView
    Private label10 As System.Windows.Forms.Label
    Private pnHeaderCont As System.Windows.Forms.Panel
    Private btnClose As System.Windows.Forms.Button
    Private btnPrint As System.Windows.Forms.Button
    Private dt1 As System.Windows.Forms.DateTimePicker
    Private dt2 As System.Windows.Forms.DateTimePicker
    Private cb1 As System.Windows.Forms.RadioButton
    Private cb2 As System.Windows.Forms.RadioButton
    Private cb3 As System.Windows.Forms.RadioButton
    Private cb4 As System.Windows.Forms.RadioButton
    Private groupBox2 As System.Windows.Forms.GroupBox
    Private btnEdit As System.Windows.Forms.Button
    Private btnNew As System.Windows.Forms.Button
    Private btnView As System.Windows.Forms.Button
    Private panel4 As System.Windows.Forms.Panel
    
    
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMPO_VIEW))
        Dim dataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.panel4 = New System.Windows.Forms.Panel()
        Me.pnAgent = New System.Windows.Forms.Panel()
        Me.txtSup = New System.Windows.Forms.TextBox()
        Me.btnFind = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnView = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.groupBox2 = New System.Windows.Forms.GroupBox()
        Me.cb4 = New System.Windows.Forms.RadioButton()
        Me.cb3 = New System.Windows.Forms.RadioButton()
        Me.cb2 = New System.Windows.Forms.RadioButton()
        Me.cb1 = New System.Windows.Forms.RadioButton()
        Me.dt2 = New System.Windows.Forms.DateTimePicker()
        Me.dt1 = New System.Windows.Forms.DateTimePicker()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.pnHeaderCont = New System.Windows.Forms.Panel()
        Me.label10 = New System.Windows.Forms.Label()
        Me.dg = New System.Windows.Forms.DataGridView()
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.lbTotal = New System.Windows.Forms.Label()
        Me.panel4.SuspendLayout
        Me.pnAgent.SuspendLayout
        Me.groupBox2.SuspendLayout
        Me.pnHeaderCont.SuspendLayout
        CType(Me.dg,System.ComponentModel.ISupportInitialize).BeginInit
        Me.panel1.SuspendLayout
        Me.SuspendLayout
        '
        'panel4
        '
        Me.panel4.Controls.Add(Me.pnAgent)
        Me.panel4.Controls.Add(Me.btnView)
        Me.panel4.Controls.Add(Me.btnNew)
        Me.panel4.Controls.Add(Me.btnEdit)
        Me.panel4.Controls.Add(Me.groupBox2)
        Me.panel4.Controls.Add(Me.dt2)
        Me.panel4.Controls.Add(Me.dt1)
        Me.panel4.Controls.Add(Me.btnPrint)
        Me.panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.panel4.Location = New System.Drawing.Point(0, 32)
        Me.panel4.Name = "panel4"
        Me.panel4.Padding = New System.Windows.Forms.Padding(2)
        Me.panel4.Size = New System.Drawing.Size(819, 68)
        Me.panel4.TabIndex = 72
        '
        'pnAgent
        '
        Me.pnAgent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.pnAgent.BackColor = System.Drawing.SystemColors.Control
        Me.pnAgent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnAgent.Controls.Add(Me.txtSup)
        Me.pnAgent.Controls.Add(Me.btnFind)
        Me.pnAgent.Controls.Add(Me.btnClear)
        Me.pnAgent.Location = New System.Drawing.Point(5, 22)
        Me.pnAgent.Name = "pnAgent"
        Me.pnAgent.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.pnAgent.Size = New System.Drawing.Size(222, 28)
        Me.pnAgent.TabIndex = 62
        '
        'txtSup
        '
        Me.txtSup.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSup.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtSup.Location = New System.Drawing.Point(3, 0)
        Me.txtSup.Name = "txtSup"
        Me.txtSup.ReadOnly = true
        Me.txtSup.Size = New System.Drawing.Size(173, 26)
        Me.txtSup.TabIndex = 1
        Me.txtSup.Text = "Supplier [F2]"
        '
        'btnFind
        '
        Me.btnFind.BackColor = System.Drawing.SystemColors.Control
        Me.btnFind.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnFind.FlatAppearance.BorderSize = 0
        Me.btnFind.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFind.Image = CType(resources.GetObject("btnFind.Image"),System.Drawing.Image)
        Me.btnFind.Location = New System.Drawing.Point(176, 0)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.btnFind.Size = New System.Drawing.Size(22, 26)
        Me.btnFind.TabIndex = 2
        Me.btnFind.UseVisualStyleBackColor = false
        AddHandler Me.btnFind.Click, AddressOf Me.BtnFindClick
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.SystemColors.Control
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClear.FlatAppearance.BorderSize = 0
        Me.btnClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClear.Image = CType(resources.GetObject("btnClear.Image"),System.Drawing.Image)
        Me.btnClear.Location = New System.Drawing.Point(198, 0)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.btnClear.Size = New System.Drawing.Size(22, 26)
        Me.btnClear.TabIndex = 1
        Me.btnClear.UseVisualStyleBackColor = false
        AddHandler Me.btnClear.Click, AddressOf Me.BtnClearClick
        '
        'btnView
        '
        Me.btnView.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnView.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnView.Location = New System.Drawing.Point(465, 2)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(88, 64)
        Me.btnView.TabIndex = 55
        Me.btnView.Text = "View" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[F5]"
        Me.btnView.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnView.UseVisualStyleBackColor = true
        AddHandler Me.btnView.Click, AddressOf Me.BtnViewClick
        '
        'btnNew
        '
        Me.btnNew.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNew.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnNew.Location = New System.Drawing.Point(553, 2)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(88, 64)
        Me.btnNew.TabIndex = 3
        Me.btnNew.Text = "New PO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[F1]"
        Me.btnNew.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNew.UseVisualStyleBackColor = true
        AddHandler Me.btnNew.Click, AddressOf Me.BtnNewClick
        '
        'btnEdit
        '
        Me.btnEdit.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnEdit.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnEdit.Location = New System.Drawing.Point(641, 2)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(88, 64)
        Me.btnEdit.TabIndex = 59
        Me.btnEdit.Text = "Edit PO"
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEdit.UseVisualStyleBackColor = true
        AddHandler Me.btnEdit.Click, AddressOf Me.BtnEditClick
        '
        'groupBox2
        '
        Me.groupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.groupBox2.Controls.Add(Me.cb4)
        Me.groupBox2.Controls.Add(Me.cb3)
        Me.groupBox2.Controls.Add(Me.cb2)
        Me.groupBox2.Controls.Add(Me.cb1)
        Me.groupBox2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.groupBox2.Location = New System.Drawing.Point(233, 5)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(136, 59)
        Me.groupBox2.TabIndex = 56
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
        'dt2
        '
        Me.dt2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.dt2.CalendarFont = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.dt2.CustomFormat = "MM/dd/yyyy"
        Me.dt2.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.dt2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt2.Location = New System.Drawing.Point(376, 40)
        Me.dt2.Name = "dt2"
        Me.dt2.ShowUpDown = true
        Me.dt2.Size = New System.Drawing.Size(87, 23)
        Me.dt2.TabIndex = 58
        '
        'dt1
        '
        Me.dt1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.dt1.CalendarFont = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.dt1.CustomFormat = "MM/dd/yyyy"
        Me.dt1.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.dt1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt1.Location = New System.Drawing.Point(376, 13)
        Me.dt1.Name = "dt1"
        Me.dt1.ShowUpDown = true
        Me.dt1.Size = New System.Drawing.Size(87, 23)
        Me.dt1.TabIndex = 57
        '
        'btnPrint
        '
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnPrint.Location = New System.Drawing.Point(729, 2)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(88, 64)
        Me.btnPrint.TabIndex = 6
        Me.btnPrint.Text = "Print" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[F12]"
        Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrint.UseVisualStyleBackColor = true
        AddHandler Me.btnPrint.Click, AddressOf Me.BtnPrintClick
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
        Me.btnClose.Location = New System.Drawing.Point(775, 0)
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
        Me.pnHeaderCont.Size = New System.Drawing.Size(819, 32)
        Me.pnHeaderCont.TabIndex = 71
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
        Me.label10.Text = "PURCHASE ORDER RECORDS"
        Me.label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dg
        '
        Me.dg.AllowUserToAddRows = false
        Me.dg.AllowUserToDeleteRows = false
        dataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.dg.AlternatingRowsDefaultCellStyle = dataGridViewCellStyle16
        Me.dg.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dg.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dg.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        dataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        dataGridViewCellStyle17.BackColor = System.Drawing.Color.DimGray
        dataGridViewCellStyle17.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        dataGridViewCellStyle17.ForeColor = System.Drawing.Color.White
        dataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dg.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle17
        Me.dg.ColumnHeadersHeight = 28
        Me.dg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dg.EnableHeadersVisualStyles = false
        Me.dg.GridColor = System.Drawing.Color.LightGray
        Me.dg.Location = New System.Drawing.Point(51, 127)
        Me.dg.Name = "dg"
        Me.dg.ReadOnly = true
        Me.dg.RowHeadersVisible = false
        Me.dg.RowHeadersWidth = 28
        Me.dg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg.Size = New System.Drawing.Size(286, 176)
        Me.dg.TabIndex = 70
        '
        'panel1
        '
        Me.panel1.BackColor = System.Drawing.Color.DimGray
        Me.panel1.Controls.Add(Me.lbTotal)
        Me.panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panel1.Location = New System.Drawing.Point(0, 348)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(819, 24)
        Me.panel1.TabIndex = 73
        '
        'lbTotal
        '
        Me.lbTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbTotal.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbTotal.ForeColor = System.Drawing.Color.White
        Me.lbTotal.Location = New System.Drawing.Point(0, 0)
        Me.lbTotal.Name = "lbTotal"
        Me.lbTotal.Size = New System.Drawing.Size(819, 24)
        Me.lbTotal.TabIndex = 0
        Me.lbTotal.Text = "0.00"
        Me.lbTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FRMPO_VIEW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(819, 372)
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.panel4)
        Me.Controls.Add(Me.pnHeaderCont)
        Me.Controls.Add(Me.dg)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = true
        Me.Name = "FRMPO_VIEW"
        Me.Text = "FRMPO_VIEW"
        AddHandler Load, AddressOf Me.FRMPO_VIEWLoad
        AddHandler KeyDown, AddressOf Me.FRMPO_VIEWKeyDown
        Me.panel4.ResumeLayout(false)
        Me.pnAgent.ResumeLayout(false)
        Me.pnAgent.PerformLayout
        Me.groupBox2.ResumeLayout(false)
        Me.groupBox2.PerformLayout
        Me.pnHeaderCont.ResumeLayout(false)
        CType(Me.dg,System.ComponentModel.ISupportInitialize).EndInit
        Me.panel1.ResumeLayout(false)
        Me.ResumeLayout(false)
    End Sub
End Class
