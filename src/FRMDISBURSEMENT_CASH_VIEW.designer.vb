<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMDISBURSEMENT_CASH_VIEW
    Inherits System.Windows.Forms.Form
    
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Private lbTotal As System.Windows.Forms.Label
    Private panel1 As System.Windows.Forms.Panel
    Private btnEdit As System.Windows.Forms.Button
    Private label1 As System.Windows.Forms.Label
    Private cmbType As System.Windows.Forms.ComboBox
    Private label10 As System.Windows.Forms.Label
    Private btnClose As System.Windows.Forms.Button
    Private pnHeaderCont As System.Windows.Forms.Panel
    Private btnPrint As System.Windows.Forms.Button
    Private btnNew As System.Windows.Forms.Button
    Private btnView As System.Windows.Forms.Button
    Private groupBox2 As System.Windows.Forms.GroupBox
    Private panel4 As System.Windows.Forms.Panel
    Private dt1 As System.Windows.Forms.DateTimePicker
    Private cb4 As System.Windows.Forms.RadioButton
    Private dt2 As System.Windows.Forms.DateTimePicker
    Private cb1 As System.Windows.Forms.RadioButton
    Private cb2 As System.Windows.Forms.RadioButton
    Private dg As System.Windows.Forms.DataGridView
    Private cb3 As System.Windows.Forms.RadioButton
    
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim dataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMDISBURSEMENT_CASH_VIEW))
        Me.cb3 = New System.Windows.Forms.RadioButton()
        Me.dg = New System.Windows.Forms.DataGridView()
        Me.cb2 = New System.Windows.Forms.RadioButton()
        Me.cb1 = New System.Windows.Forms.RadioButton()
        Me.dt2 = New System.Windows.Forms.DateTimePicker()
        Me.cb4 = New System.Windows.Forms.RadioButton()
        Me.dt1 = New System.Windows.Forms.DateTimePicker()
        Me.panel4 = New System.Windows.Forms.Panel()
        Me.btnView = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.label1 = New System.Windows.Forms.Label()
        Me.cmbType = New System.Windows.Forms.ComboBox()
        Me.groupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.pnHeaderCont = New System.Windows.Forms.Panel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.label10 = New System.Windows.Forms.Label()
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.lbTotal = New System.Windows.Forms.Label()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel4.SuspendLayout()
        Me.groupBox2.SuspendLayout()
        Me.pnHeaderCont.SuspendLayout()
        Me.panel1.SuspendLayout()
        Me.SuspendLayout()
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
        'dg
        '
        Me.dg.AllowUserToAddRows = False
        Me.dg.AllowUserToDeleteRows = False
        dataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.dg.AlternatingRowsDefaultCellStyle = dataGridViewCellStyle2
        Me.dg.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dg.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dg.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        dataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        dataGridViewCellStyle3.BackColor = System.Drawing.Color.DimGray
        dataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        dataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        dataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dg.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle3
        Me.dg.ColumnHeadersHeight = 28
        Me.dg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dg.EnableHeadersVisualStyles = False
        Me.dg.GridColor = System.Drawing.Color.LightGray
        Me.dg.Location = New System.Drawing.Point(28, 122)
        Me.dg.Name = "dg"
        Me.dg.ReadOnly = True
        Me.dg.RowHeadersVisible = False
        Me.dg.RowHeadersWidth = 28
        Me.dg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg.Size = New System.Drawing.Size(286, 176)
        Me.dg.TabIndex = 67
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
        Me.dt2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.dt2.CalendarFont = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.dt2.CustomFormat = "MM/dd/yyyy"
        Me.dt2.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.dt2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt2.Location = New System.Drawing.Point(370, 40)
        Me.dt2.Name = "dt2"
        Me.dt2.ShowUpDown = True
        Me.dt2.Size = New System.Drawing.Size(87, 23)
        Me.dt2.TabIndex = 58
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
        'dt1
        '
        Me.dt1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.dt1.CalendarFont = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.dt1.CustomFormat = "MM/dd/yyyy"
        Me.dt1.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.dt1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt1.Location = New System.Drawing.Point(370, 13)
        Me.dt1.Name = "dt1"
        Me.dt1.ShowUpDown = True
        Me.dt1.Size = New System.Drawing.Size(87, 23)
        Me.dt1.TabIndex = 57
        '
        'panel4
        '
        Me.panel4.Controls.Add(Me.btnView)
        Me.panel4.Controls.Add(Me.btnNew)
        Me.panel4.Controls.Add(Me.btnEdit)
        Me.panel4.Controls.Add(Me.label1)
        Me.panel4.Controls.Add(Me.cmbType)
        Me.panel4.Controls.Add(Me.groupBox2)
        Me.panel4.Controls.Add(Me.dt2)
        Me.panel4.Controls.Add(Me.dt1)
        Me.panel4.Controls.Add(Me.btnPrint)
        Me.panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.panel4.Location = New System.Drawing.Point(0, 32)
        Me.panel4.Name = "panel4"
        Me.panel4.Padding = New System.Windows.Forms.Padding(2)
        Me.panel4.Size = New System.Drawing.Size(815, 68)
        Me.panel4.TabIndex = 69
        '
        'btnView
        '
        Me.btnView.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnView.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnView.Location = New System.Drawing.Point(461, 2)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(88, 64)
        Me.btnView.TabIndex = 55
        Me.btnView.Text = "View" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[F5]"
        Me.btnView.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnView.UseVisualStyleBackColor = True
        AddHandler Me.btnView.Click, AddressOf Me.BtnViewClick
        '
        'btnNew
        '
        Me.btnNew.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNew.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnNew.Location = New System.Drawing.Point(549, 2)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(88, 64)
        Me.btnNew.TabIndex = 3
        Me.btnNew.Text = "New Entry" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[F1]"
        Me.btnNew.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNew.UseVisualStyleBackColor = True
        AddHandler Me.btnNew.Click, AddressOf Me.BtnNewClick
        '
        'btnEdit
        '
        Me.btnEdit.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnEdit.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnEdit.Location = New System.Drawing.Point(637, 2)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(88, 64)
        Me.btnEdit.TabIndex = 61
        Me.btnEdit.Text = "Edit" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[F2]"
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEdit.UseVisualStyleBackColor = True
        AddHandler Me.btnEdit.Click, AddressOf Me.BtnEditClick
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Location = New System.Drawing.Point(3, 13)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(104, 13)
        Me.label1.TabIndex = 60
        Me.label1.Text = "Disbursement Type"
        '
        'cmbType
        '
        Me.cmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmbType.FormattingEnabled = True
        Me.cmbType.Location = New System.Drawing.Point(5, 28)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Size = New System.Drawing.Size(121, 29)
        Me.cmbType.TabIndex = 59
        '
        'groupBox2
        '
        Me.groupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.groupBox2.Controls.Add(Me.cb4)
        Me.groupBox2.Controls.Add(Me.cb3)
        Me.groupBox2.Controls.Add(Me.cb2)
        Me.groupBox2.Controls.Add(Me.cb1)
        Me.groupBox2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.groupBox2.Location = New System.Drawing.Point(227, 5)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(136, 59)
        Me.groupBox2.TabIndex = 56
        Me.groupBox2.TabStop = False
        Me.groupBox2.Text = "Date Range"
        '
        'btnPrint
        '
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnPrint.Location = New System.Drawing.Point(725, 2)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(88, 64)
        Me.btnPrint.TabIndex = 6
        Me.btnPrint.Text = "Print" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[F12]"
        Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrint.UseVisualStyleBackColor = True
        AddHandler Me.btnPrint.Click, AddressOf Me.BtnPrintClick
        '
        'pnHeaderCont
        '
        Me.pnHeaderCont.BackColor = System.Drawing.Color.DimGray
        Me.pnHeaderCont.Controls.Add(Me.btnClose)
        Me.pnHeaderCont.Controls.Add(Me.label10)
        Me.pnHeaderCont.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnHeaderCont.Location = New System.Drawing.Point(0, 0)
        Me.pnHeaderCont.Name = "pnHeaderCont"
        Me.pnHeaderCont.Size = New System.Drawing.Size(815, 32)
        Me.pnHeaderCont.TabIndex = 68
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
        Me.btnClose.Location = New System.Drawing.Point(771, 0)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(44, 32)
        Me.btnClose.TabIndex = 89
        Me.btnClose.UseVisualStyleBackColor = False
        AddHandler Me.btnClose.Click, AddressOf Me.BtnCloseClick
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
        Me.label10.Text = "DISBURSEMENT RECORDS"
        Me.label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'panel1
        '
        Me.panel1.BackColor = System.Drawing.Color.DimGray
        Me.panel1.Controls.Add(Me.lbTotal)
        Me.panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panel1.Location = New System.Drawing.Point(0, 331)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(815, 24)
        Me.panel1.TabIndex = 70
        '
        'lbTotal
        '
        Me.lbTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbTotal.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbTotal.ForeColor = System.Drawing.Color.White
        Me.lbTotal.Location = New System.Drawing.Point(0, 0)
        Me.lbTotal.Name = "lbTotal"
        Me.lbTotal.Size = New System.Drawing.Size(815, 24)
        Me.lbTotal.TabIndex = 0
        Me.lbTotal.Text = "0.00"
        Me.lbTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FRMDISBURSEMENT_CASH_VIEW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(815, 355)
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.dg)
        Me.Controls.Add(Me.panel4)
        Me.Controls.Add(Me.pnHeaderCont)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "FRMDISBURSEMENT_CASH_VIEW"
        Me.Text = "FRMDISBURSEMENT_CASH_VIEW"
        AddHandler Load, AddressOf Me.FRMDISBURSEMENT_CASH_VIEWLoad
        AddHandler KeyDown, AddressOf Me.FRMDISBURSEMENT_CASH_VIEWKeyDown
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel4.ResumeLayout(false)
        Me.panel4.PerformLayout
        Me.groupBox2.ResumeLayout(false)
        Me.groupBox2.PerformLayout
        Me.pnHeaderCont.ResumeLayout(false)
        Me.panel1.ResumeLayout(false)
        Me.ResumeLayout(false)
    End Sub
End Class
