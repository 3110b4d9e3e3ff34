<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMJO_VIEW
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
    Private components As System.ComponentModel.IContainer
    Private btnCheckOut As System.Windows.Forms.Button
    Private btnCheckIn As System.Windows.Forms.Button
    Private btnClear As System.Windows.Forms.Button
    Private btnFind As System.Windows.Forms.Button
    Private txtUnit As System.Windows.Forms.TextBox
    Private pnAgent As System.Windows.Forms.Panel
    Private btnCheckInOut As System.Windows.Forms.Button
    Private dg As System.Windows.Forms.DataGridView
    Private btnClose As System.Windows.Forms.Button
    Private pnHeaderCont As System.Windows.Forms.Panel
    Private label10 As System.Windows.Forms.Label
    Private btnPrint As System.Windows.Forms.Button
    Private dt1 As System.Windows.Forms.DateTimePicker
    Private dt2 As System.Windows.Forms.DateTimePicker
    Private cb1 As System.Windows.Forms.RadioButton
    Private cb2 As System.Windows.Forms.RadioButton
    Private cb3 As System.Windows.Forms.RadioButton
    Private groupBox2 As System.Windows.Forms.GroupBox
    Private btnNew As System.Windows.Forms.Button
    Private panel4 As System.Windows.Forms.Panel
    Private cb4 As System.Windows.Forms.RadioButton
    Private btnView As System.Windows.Forms.Button
    
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMJO_VIEW))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnView = New System.Windows.Forms.Button()
        Me.cb4 = New System.Windows.Forms.RadioButton()
        Me.panel4 = New System.Windows.Forms.Panel()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.btnCheckIn = New System.Windows.Forms.Button()
        Me.btnCheckOut = New System.Windows.Forms.Button()
        Me.pnAgent = New System.Windows.Forms.Panel()
        Me.txtUnit = New System.Windows.Forms.TextBox()
        Me.btnFind = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnCheckInOut = New System.Windows.Forms.Button()
        Me.groupBox2 = New System.Windows.Forms.GroupBox()
        Me.cb3 = New System.Windows.Forms.RadioButton()
        Me.cb2 = New System.Windows.Forms.RadioButton()
        Me.cb1 = New System.Windows.Forms.RadioButton()
        Me.dt2 = New System.Windows.Forms.DateTimePicker()
        Me.dt1 = New System.Windows.Forms.DateTimePicker()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.label10 = New System.Windows.Forms.Label()
        Me.pnHeaderCont = New System.Windows.Forms.Panel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.dg = New System.Windows.Forms.DataGridView()
        Me.panel4.SuspendLayout
        Me.pnAgent.SuspendLayout
        Me.groupBox2.SuspendLayout
        Me.pnHeaderCont.SuspendLayout
        CType(Me.dg,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'btnView
        '
        Me.btnView.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnView.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnView.Location = New System.Drawing.Point(368, 2)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(78, 64)
        Me.btnView.TabIndex = 55
        Me.btnView.Text = "View" & Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"[F5]"
        Me.btnView.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnView.UseVisualStyleBackColor = true
        AddHandler Me.btnView.Click, AddressOf Me.BtnViewClick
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
        'panel4
        '
        Me.panel4.Controls.Add(Me.btnView)
        Me.panel4.Controls.Add(Me.btnNew)
        Me.panel4.Controls.Add(Me.btnCheckIn)
        Me.panel4.Controls.Add(Me.btnCheckOut)
        Me.panel4.Controls.Add(Me.pnAgent)
        Me.panel4.Controls.Add(Me.btnCheckInOut)
        Me.panel4.Controls.Add(Me.groupBox2)
        Me.panel4.Controls.Add(Me.dt2)
        Me.panel4.Controls.Add(Me.dt1)
        Me.panel4.Controls.Add(Me.btnPrint)
        Me.panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.panel4.Location = New System.Drawing.Point(0, 32)
        Me.panel4.Name = "panel4"
        Me.panel4.Padding = New System.Windows.Forms.Padding(2)
        Me.panel4.Size = New System.Drawing.Size(838, 68)
        Me.panel4.TabIndex = 69
        '
        'btnNew
        '
        Me.btnNew.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNew.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnNew.Location = New System.Drawing.Point(446, 2)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(78, 64)
        Me.btnNew.TabIndex = 3
        Me.btnNew.Text = "New"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Job Order"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"[F1]"
        Me.btnNew.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNew.UseVisualStyleBackColor = true
        AddHandler Me.btnNew.Click, AddressOf Me.BtnNewClick
        '
        'btnCheckIn
        '
        Me.btnCheckIn.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCheckIn.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnCheckIn.Location = New System.Drawing.Point(524, 2)
        Me.btnCheckIn.Name = "btnCheckIn"
        Me.btnCheckIn.Size = New System.Drawing.Size(78, 64)
        Me.btnCheckIn.TabIndex = 72
        Me.btnCheckIn.Text = "Check-In"
        Me.btnCheckIn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCheckIn.UseVisualStyleBackColor = true
        AddHandler Me.btnCheckIn.Click, AddressOf Me.BtnCheckInClick
        '
        'btnCheckOut
        '
        Me.btnCheckOut.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCheckOut.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnCheckOut.Location = New System.Drawing.Point(602, 2)
        Me.btnCheckOut.Name = "btnCheckOut"
        Me.btnCheckOut.Size = New System.Drawing.Size(78, 64)
        Me.btnCheckOut.TabIndex = 71
        Me.btnCheckOut.Text = "Check-Out"
        Me.btnCheckOut.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCheckOut.UseVisualStyleBackColor = true
        AddHandler Me.btnCheckOut.Click, AddressOf Me.BtnCheckOutClick
        '
        'pnAgent
        '
        Me.pnAgent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.pnAgent.BackColor = System.Drawing.SystemColors.Control
        Me.pnAgent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnAgent.Controls.Add(Me.txtUnit)
        Me.pnAgent.Controls.Add(Me.btnFind)
        Me.pnAgent.Controls.Add(Me.btnClear)
        Me.pnAgent.Location = New System.Drawing.Point(5, 22)
        Me.pnAgent.Name = "pnAgent"
        Me.pnAgent.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.pnAgent.Size = New System.Drawing.Size(124, 28)
        Me.pnAgent.TabIndex = 70
        '
        'txtUnit
        '
        Me.txtUnit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUnit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtUnit.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtUnit.Location = New System.Drawing.Point(3, 0)
        Me.txtUnit.Name = "txtUnit"
        Me.txtUnit.ReadOnly = true
        Me.txtUnit.Size = New System.Drawing.Size(75, 26)
        Me.txtUnit.TabIndex = 1
        Me.txtUnit.Text = "Unit [F2]"
        '
        'btnFind
        '
        Me.btnFind.BackColor = System.Drawing.SystemColors.Control
        Me.btnFind.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnFind.FlatAppearance.BorderSize = 0
        Me.btnFind.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFind.Image = CType(resources.GetObject("btnFind.Image"),System.Drawing.Image)
        Me.btnFind.Location = New System.Drawing.Point(78, 0)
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
        Me.btnClear.Location = New System.Drawing.Point(100, 0)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.btnClear.Size = New System.Drawing.Size(22, 26)
        Me.btnClear.TabIndex = 1
        Me.btnClear.UseVisualStyleBackColor = false
        AddHandler Me.btnClear.Click, AddressOf Me.BtnClearClick
        '
        'btnCheckInOut
        '
        Me.btnCheckInOut.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCheckInOut.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnCheckInOut.Location = New System.Drawing.Point(680, 2)
        Me.btnCheckInOut.Name = "btnCheckInOut"
        Me.btnCheckInOut.Size = New System.Drawing.Size(78, 64)
        Me.btnCheckInOut.TabIndex = 61
        Me.btnCheckInOut.Text = "Job Order"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Details"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"[F6]"
        Me.btnCheckInOut.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCheckInOut.UseVisualStyleBackColor = true
        AddHandler Me.btnCheckInOut.Click, AddressOf Me.BtnCheckInOutClick
        '
        'groupBox2
        '
        Me.groupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.groupBox2.Controls.Add(Me.cb4)
        Me.groupBox2.Controls.Add(Me.cb3)
        Me.groupBox2.Controls.Add(Me.cb2)
        Me.groupBox2.Controls.Add(Me.cb1)
        Me.groupBox2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.groupBox2.Location = New System.Drawing.Point(135, 5)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(136, 59)
        Me.groupBox2.TabIndex = 56
        Me.groupBox2.TabStop = false
        Me.groupBox2.Text = "Schedule Date"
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
        Me.dt2.Enabled = false
        Me.dt2.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.dt2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt2.Location = New System.Drawing.Point(278, 40)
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
        Me.dt1.Enabled = false
        Me.dt1.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.dt1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt1.Location = New System.Drawing.Point(278, 13)
        Me.dt1.Name = "dt1"
        Me.dt1.ShowUpDown = true
        Me.dt1.Size = New System.Drawing.Size(87, 23)
        Me.dt1.TabIndex = 57
        '
        'btnPrint
        '
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnPrint.Location = New System.Drawing.Point(758, 2)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(78, 64)
        Me.btnPrint.TabIndex = 6
        Me.btnPrint.Text = "Print"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"[F12]"
        Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrint.UseVisualStyleBackColor = true
        AddHandler Me.btnPrint.Click, AddressOf Me.BtnPrintClick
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
        Me.label10.Text = "JOB ORDER"
        Me.label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnHeaderCont
        '
        Me.pnHeaderCont.BackColor = System.Drawing.Color.DimGray
        Me.pnHeaderCont.Controls.Add(Me.btnClose)
        Me.pnHeaderCont.Controls.Add(Me.label10)
        Me.pnHeaderCont.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnHeaderCont.Location = New System.Drawing.Point(0, 0)
        Me.pnHeaderCont.Name = "pnHeaderCont"
        Me.pnHeaderCont.Size = New System.Drawing.Size(838, 32)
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
        Me.btnClose.Location = New System.Drawing.Point(794, 0)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(44, 32)
        Me.btnClose.TabIndex = 89
        Me.btnClose.UseVisualStyleBackColor = false
        AddHandler Me.btnClose.Click, AddressOf Me.BtnCloseClick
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
        Me.dg.Location = New System.Drawing.Point(40, 115)
        Me.dg.Name = "dg"
        Me.dg.ReadOnly = true
        Me.dg.RowHeadersVisible = false
        Me.dg.RowHeadersWidth = 28
        Me.dg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg.Size = New System.Drawing.Size(286, 176)
        Me.dg.TabIndex = 67
        '
        'FRMJO_VIEW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(838, 326)
        Me.Controls.Add(Me.panel4)
        Me.Controls.Add(Me.pnHeaderCont)
        Me.Controls.Add(Me.dg)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = true
        Me.Name = "FRMJO_VIEW"
        Me.Text = "FRMJO_VIEW"
        AddHandler Load, AddressOf Me.FRMJO_VIEWLoad
        AddHandler KeyDown, AddressOf Me.FRMJO_VIEWKeyDown
        Me.panel4.ResumeLayout(false)
        Me.pnAgent.ResumeLayout(false)
        Me.pnAgent.PerformLayout
        Me.groupBox2.ResumeLayout(false)
        Me.groupBox2.PerformLayout
        Me.pnHeaderCont.ResumeLayout(false)
        CType(Me.dg,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
    End Sub
End Class
