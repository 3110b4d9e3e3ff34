<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMREPORTS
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
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMREPORTS))
        Me.cb4 = New System.Windows.Forms.RadioButton()
        Me.cb3 = New System.Windows.Forms.RadioButton()
        Me.cb2 = New System.Windows.Forms.RadioButton()
        Me.cb1 = New System.Windows.Forms.RadioButton()
        Me.pnHeaderCont = New System.Windows.Forms.Panel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.label10 = New System.Windows.Forms.Label()
        Me.btnGenerate = New System.Windows.Forms.Button()
        Me.panel4 = New System.Windows.Forms.Panel()
        Me.cmbReport = New System.Windows.Forms.ComboBox()
        Me.groupBox2 = New System.Windows.Forms.GroupBox()
        Me.dt2 = New System.Windows.Forms.DateTimePicker()
        Me.dt1 = New System.Windows.Forms.DateTimePicker()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.dg = New System.Windows.Forms.DataGridView()
        Me.pnFooter = New System.Windows.Forms.Panel()
        Me.lbAmt = New System.Windows.Forms.Label()
        Me.pnHeaderCont.SuspendLayout()
        Me.panel4.SuspendLayout()
        Me.groupBox2.SuspendLayout()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnFooter.SuspendLayout()
        Me.SuspendLayout()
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
        'pnHeaderCont
        '
        Me.pnHeaderCont.BackColor = System.Drawing.Color.DimGray
        Me.pnHeaderCont.Controls.Add(Me.btnClose)
        Me.pnHeaderCont.Controls.Add(Me.label10)
        Me.pnHeaderCont.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnHeaderCont.Location = New System.Drawing.Point(0, 0)
        Me.pnHeaderCont.Name = "pnHeaderCont"
        Me.pnHeaderCont.Size = New System.Drawing.Size(810, 32)
        Me.pnHeaderCont.TabIndex = 68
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
        Me.btnClose.Location = New System.Drawing.Point(766, 0)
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
        Me.label10.Text = "REPORTS"
        Me.label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnGenerate
        '
        Me.btnGenerate.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnGenerate.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGenerate.Location = New System.Drawing.Point(652, 2)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(78, 64)
        Me.btnGenerate.TabIndex = 55
        Me.btnGenerate.Text = "Generate [F5]"
        Me.btnGenerate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnGenerate.UseVisualStyleBackColor = True
        AddHandler Me.btnGenerate.Click, AddressOf Me.BtnGenerateClick
        '
        'panel4
        '
        Me.panel4.Controls.Add(Me.cmbReport)
        Me.panel4.Controls.Add(Me.btnGenerate)
        Me.panel4.Controls.Add(Me.groupBox2)
        Me.panel4.Controls.Add(Me.dt2)
        Me.panel4.Controls.Add(Me.dt1)
        Me.panel4.Controls.Add(Me.btnPrint)
        Me.panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.panel4.Location = New System.Drawing.Point(0, 32)
        Me.panel4.Name = "panel4"
        Me.panel4.Padding = New System.Windows.Forms.Padding(2)
        Me.panel4.Size = New System.Drawing.Size(810, 68)
        Me.panel4.TabIndex = 69
        '
        'cmbReport
        '
        Me.cmbReport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbReport.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbReport.FormattingEnabled = True
        Me.cmbReport.Location = New System.Drawing.Point(12, 20)
        Me.cmbReport.Name = "cmbReport"
        Me.cmbReport.Size = New System.Drawing.Size(401, 29)
        Me.cmbReport.TabIndex = 59
        '
        'groupBox2
        '
        Me.groupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.groupBox2.Controls.Add(Me.cb4)
        Me.groupBox2.Controls.Add(Me.cb3)
        Me.groupBox2.Controls.Add(Me.cb2)
        Me.groupBox2.Controls.Add(Me.cb1)
        Me.groupBox2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupBox2.Location = New System.Drawing.Point(419, 5)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(136, 59)
        Me.groupBox2.TabIndex = 56
        Me.groupBox2.TabStop = False
        Me.groupBox2.Text = "Dispatch Date Range"
        '
        'dt2
        '
        Me.dt2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dt2.CalendarFont = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt2.CustomFormat = "MM/dd/yyyy"
        Me.dt2.Enabled = False
        Me.dt2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt2.Location = New System.Drawing.Point(562, 40)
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
        Me.dt1.Location = New System.Drawing.Point(562, 13)
        Me.dt1.Name = "dt1"
        Me.dt1.ShowUpDown = True
        Me.dt1.Size = New System.Drawing.Size(87, 23)
        Me.dt1.TabIndex = 57
        '
        'btnPrint
        '
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(730, 2)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(78, 64)
        Me.btnPrint.TabIndex = 6
        Me.btnPrint.Text = "Print" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[F12]"
        Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrint.UseVisualStyleBackColor = True
        AddHandler Me.btnPrint.Click, AddressOf Me.BtnPrintClick
        '
        'dg
        '
        Me.dg.AllowUserToAddRows = False
        Me.dg.AllowUserToDeleteRows = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dg.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dg.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dg.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dg.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dg.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dg.ColumnHeadersHeight = 28
        Me.dg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dg.EnableHeadersVisualStyles = False
        Me.dg.GridColor = System.Drawing.Color.LightGray
        Me.dg.Location = New System.Drawing.Point(198, 132)
        Me.dg.Name = "dg"
        Me.dg.ReadOnly = True
        Me.dg.RowHeadersVisible = False
        Me.dg.RowHeadersWidth = 28
        Me.dg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg.Size = New System.Drawing.Size(286, 176)
        Me.dg.TabIndex = 67
        '
        'pnFooter
        '
        Me.pnFooter.BackColor = System.Drawing.Color.DimGray
        Me.pnFooter.Controls.Add(Me.lbAmt)
        Me.pnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnFooter.Location = New System.Drawing.Point(0, 364)
        Me.pnFooter.Name = "pnFooter"
        Me.pnFooter.Size = New System.Drawing.Size(810, 26)
        Me.pnFooter.TabIndex = 70
        '
        'lbAmt
        '
        Me.lbAmt.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbAmt.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAmt.ForeColor = System.Drawing.Color.White
        Me.lbAmt.Location = New System.Drawing.Point(0, 0)
        Me.lbAmt.Name = "lbAmt"
        Me.lbAmt.Size = New System.Drawing.Size(100, 26)
        Me.lbAmt.TabIndex = 71
        Me.lbAmt.Text = "0.00"
        Me.lbAmt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FRMREPORTS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(810, 390)
        Me.Controls.Add(Me.pnFooter)
        Me.Controls.Add(Me.panel4)
        Me.Controls.Add(Me.dg)
        Me.Controls.Add(Me.pnHeaderCont)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "FRMREPORTS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FRMREPORTS"
        AddHandler Load, AddressOf Me.FRMREPORTSLoad
        AddHandler KeyDown, AddressOf Me.FRMREPORTSKeyDown
        AddHandler Resize, AddressOf Me.FRMREPORTSResize
        Me.pnHeaderCont.ResumeLayout(false)
        Me.panel4.ResumeLayout(false)
        Me.groupBox2.ResumeLayout(false)
        Me.groupBox2.PerformLayout
        CType(Me.dg,System.ComponentModel.ISupportInitialize).EndInit
        Me.pnFooter.ResumeLayout(false)
        Me.ResumeLayout(false)
    End Sub
    Private cb4 As System.Windows.Forms.RadioButton
    Private cb3 As System.Windows.Forms.RadioButton
    Private cb2 As System.Windows.Forms.RadioButton
    Private cb1 As System.Windows.Forms.RadioButton
    Private pnHeaderCont As System.Windows.Forms.Panel
    Private btnClose As System.Windows.Forms.Button
    Private cmbReport As System.Windows.Forms.ComboBox
    Private dg As System.Windows.Forms.DataGridView
    Private btnPrint As System.Windows.Forms.Button
    Private label10 As System.Windows.Forms.Label
    Private dt1 As System.Windows.Forms.DateTimePicker
    Private dt2 As System.Windows.Forms.DateTimePicker
    Private groupBox2 As System.Windows.Forms.GroupBox
    Private panel4 As System.Windows.Forms.Panel
    Private btnGenerate As System.Windows.Forms.Button
    Private lbAmt As System.Windows.Forms.Label
    Private pnFooter As System.Windows.Forms.Panel
End Class
