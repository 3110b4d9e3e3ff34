Partial Class FRMDRIVER_LOA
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.label1 = New System.Windows.Forms.Label()
        Me.txtFormNo = New System.Windows.Forms.TextBox()
        Me.txtDriver = New System.Windows.Forms.TextBox()
        Me.label2 = New System.Windows.Forms.Label()
        Me.txtUnit = New System.Windows.Forms.TextBox()
        Me.label3 = New System.Windows.Forms.Label()
        Me.dt = New System.Windows.Forms.DateTimePicker()
        Me.label4 = New System.Windows.Forms.Label()
        Me.label5 = New System.Windows.Forms.Label()
        Me.dtStart = New System.Windows.Forms.DateTimePicker()
        Me.label6 = New System.Windows.Forms.Label()
        Me.dtEnd = New System.Windows.Forms.DateTimePicker()
        Me.txtReason = New System.Windows.Forms.TextBox()
        Me.label7 = New System.Windows.Forms.Label()
        Me.label8 = New System.Windows.Forms.Label()
        Me.label9 = New System.Windows.Forms.Label()
        Me.cmbRcvd = New System.Windows.Forms.ComboBox()
        Me.cmbApproved = New System.Windows.Forms.ComboBox()
        Me.btnLookup = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.label10 = New System.Windows.Forms.Label()
        Me.txtDays = New System.Windows.Forms.TextBox()
        Me.dg = New System.Windows.Forms.DataGridView()
        Me.label11 = New System.Windows.Forms.Label()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(537, 376)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(108, 38)
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "Save"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        AddHandler Me.btnSave.Click, AddressOf Me.BtnSaveClick
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(26, 50)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(71, 17)
        Me.label1.TabIndex = 1
        Me.label1.Text = "FORM NO."
        '
        'txtFormNo
        '
        Me.txtFormNo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormNo.Location = New System.Drawing.Point(103, 47)
        Me.txtFormNo.Name = "txtFormNo"
        Me.txtFormNo.Size = New System.Drawing.Size(173, 25)
        Me.txtFormNo.TabIndex = 2
        '
        'txtDriver
        '
        Me.txtDriver.Enabled = False
        Me.txtDriver.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDriver.Location = New System.Drawing.Point(103, 78)
        Me.txtDriver.Name = "txtDriver"
        Me.txtDriver.Size = New System.Drawing.Size(173, 25)
        Me.txtDriver.TabIndex = 4
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.Location = New System.Drawing.Point(46, 81)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(51, 17)
        Me.label2.TabIndex = 3
        Me.label2.Text = "DRIVER"
        '
        'txtUnit
        '
        Me.txtUnit.Enabled = False
        Me.txtUnit.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnit.Location = New System.Drawing.Point(103, 109)
        Me.txtUnit.Name = "txtUnit"
        Me.txtUnit.Size = New System.Drawing.Size(173, 25)
        Me.txtUnit.TabIndex = 6
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.Location = New System.Drawing.Point(33, 112)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(64, 17)
        Me.label3.TabIndex = 5
        Me.label3.Text = "UNIT NO."
        '
        'dt
        '
        Me.dt.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt.Location = New System.Drawing.Point(103, 16)
        Me.dt.Name = "dt"
        Me.dt.Size = New System.Drawing.Size(272, 25)
        Me.dt.TabIndex = 1
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label4.Location = New System.Drawing.Point(59, 20)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(38, 17)
        Me.label4.TabIndex = 8
        Me.label4.Text = "DATE"
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label5.Location = New System.Drawing.Point(20, 146)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(77, 17)
        Me.label5.TabIndex = 10
        Me.label5.Text = "START DATE"
        '
        'dtStart
        '
        Me.dtStart.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtStart.Location = New System.Drawing.Point(103, 140)
        Me.dtStart.Name = "dtStart"
        Me.dtStart.Size = New System.Drawing.Size(272, 25)
        Me.dtStart.TabIndex = 3
        AddHandler Me.dtStart.ValueChanged, AddressOf Me.DtStartValueChanged
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label6.Location = New System.Drawing.Point(29, 177)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(68, 17)
        Me.label6.TabIndex = 12
        Me.label6.Text = "END DATE"
        '
        'dtEnd
        '
        Me.dtEnd.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtEnd.Location = New System.Drawing.Point(103, 171)
        Me.dtEnd.Name = "dtEnd"
        Me.dtEnd.Size = New System.Drawing.Size(272, 25)
        Me.dtEnd.TabIndex = 4
        AddHandler Me.dtEnd.ValueChanged, AddressOf Me.DtEndValueChanged
        '
        'txtReason
        '
        Me.txtReason.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReason.Location = New System.Drawing.Point(103, 243)
        Me.txtReason.Multiline = True
        Me.txtReason.Name = "txtReason"
        Me.txtReason.Size = New System.Drawing.Size(272, 65)
        Me.txtReason.TabIndex = 5
        '
        'label7
        '
        Me.label7.AutoSize = True
        Me.label7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label7.Location = New System.Drawing.Point(39, 246)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(58, 17)
        Me.label7.TabIndex = 13
        Me.label7.Text = "REASON"
        '
        'label8
        '
        Me.label8.AutoSize = True
        Me.label8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label8.Location = New System.Drawing.Point(14, 317)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(83, 17)
        Me.label8.TabIndex = 15
        Me.label8.Text = "RECEIVED BY"
        '
        'label9
        '
        Me.label9.AutoSize = True
        Me.label9.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label9.Location = New System.Drawing.Point(7, 348)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(90, 17)
        Me.label9.TabIndex = 17
        Me.label9.Text = "APPROVED BY"
        '
        'cmbRcvd
        '
        Me.cmbRcvd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRcvd.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRcvd.FormattingEnabled = True
        Me.cmbRcvd.Location = New System.Drawing.Point(103, 314)
        Me.cmbRcvd.Name = "cmbRcvd"
        Me.cmbRcvd.Size = New System.Drawing.Size(272, 25)
        Me.cmbRcvd.TabIndex = 6
        '
        'cmbApproved
        '
        Me.cmbApproved.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbApproved.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbApproved.FormattingEnabled = True
        Me.cmbApproved.Location = New System.Drawing.Point(103, 345)
        Me.cmbApproved.Name = "cmbApproved"
        Me.cmbApproved.Size = New System.Drawing.Size(272, 25)
        Me.cmbApproved.TabIndex = 7
        '
        'btnLookup
        '
        Me.btnLookup.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLookup.Location = New System.Drawing.Point(282, 76)
        Me.btnLookup.Name = "btnLookup"
        Me.btnLookup.Size = New System.Drawing.Size(93, 28)
        Me.btnLookup.TabIndex = 20
        Me.btnLookup.Text = "Driver Lookup"
        Me.btnLookup.UseVisualStyleBackColor = True
        AddHandler Me.btnLookup.Click, AddressOf Me.BtnLookupClick
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(651, 376)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(108, 38)
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "Close"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = True
        AddHandler Me.btnClose.Click, AddressOf Me.BtnCloseClick
        '
        'label10
        '
        Me.label10.AutoSize = True
        Me.label10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label10.Location = New System.Drawing.Point(59, 205)
        Me.label10.Name = "label10"
        Me.label10.Size = New System.Drawing.Size(38, 17)
        Me.label10.TabIndex = 21
        Me.label10.Text = "DAYS"
        '
        'txtDays
        '
        Me.txtDays.Enabled = False
        Me.txtDays.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDays.Location = New System.Drawing.Point(103, 202)
        Me.txtDays.Name = "txtDays"
        Me.txtDays.Size = New System.Drawing.Size(173, 25)
        Me.txtDays.TabIndex = 22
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
        Me.dg.EnableHeadersVisualStyles = False
        Me.dg.GridColor = System.Drawing.Color.LightGray
        Me.dg.Location = New System.Drawing.Point(399, 40)
        Me.dg.Name = "dg"
        Me.dg.ReadOnly = True
        Me.dg.RowHeadersVisible = False
        Me.dg.RowHeadersWidth = 28
        Me.dg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg.Size = New System.Drawing.Size(360, 330)
        Me.dg.TabIndex = 61
        '
        'label11
        '
        Me.label11.AutoSize = True
        Me.label11.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label11.Location = New System.Drawing.Point(619, 9)
        Me.label11.Name = "label11"
        Me.label11.Size = New System.Drawing.Size(140, 21)
        Me.label11.TabIndex = 62
        Me.label11.Text = "ACTIVE DISPATCH"
        '
        'FRMDRIVER_LOA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(771, 419)
        Me.ControlBox = False
        Me.Controls.Add(Me.label11)
        Me.Controls.Add(Me.dg)
        Me.Controls.Add(Me.txtDays)
        Me.Controls.Add(Me.label10)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnLookup)
        Me.Controls.Add(Me.cmbApproved)
        Me.Controls.Add(Me.cmbRcvd)
        Me.Controls.Add(Me.label9)
        Me.Controls.Add(Me.label8)
        Me.Controls.Add(Me.txtReason)
        Me.Controls.Add(Me.label7)
        Me.Controls.Add(Me.label6)
        Me.Controls.Add(Me.dtEnd)
        Me.Controls.Add(Me.label5)
        Me.Controls.Add(Me.dtStart)
        Me.Controls.Add(Me.label4)
        Me.Controls.Add(Me.dt)
        Me.Controls.Add(Me.txtUnit)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.txtDriver)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.txtFormNo)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.btnSave)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "FRMDRIVER_LOA"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LEAVE OF ABSENCE APPLICATION"
        AddHandler FormClosing, AddressOf Me.FRMDRIVER_LOAFormClosing
        AddHandler Load, AddressOf Me.FRMDRIVER_LOALoad
        AddHandler KeyDown, AddressOf Me.FRMDRIVER_LOAKeyDown
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Private label11 As System.Windows.Forms.Label
    Private dg As System.Windows.Forms.DataGridView
    Private txtDays As System.Windows.Forms.TextBox
    Private label10 As System.Windows.Forms.Label
    Private btnClose As System.Windows.Forms.Button
    Private btnLookup As System.Windows.Forms.Button
    Private cmbApproved As System.Windows.Forms.ComboBox
    Private cmbRcvd As System.Windows.Forms.ComboBox
    Private label9 As System.Windows.Forms.Label
    Private label8 As System.Windows.Forms.Label
    Private label7 As System.Windows.Forms.Label
    Private txtReason As System.Windows.Forms.TextBox
    Private dtEnd As System.Windows.Forms.DateTimePicker
    Private label6 As System.Windows.Forms.Label
    Private dtStart As System.Windows.Forms.DateTimePicker
    Private label5 As System.Windows.Forms.Label
    Private label4 As System.Windows.Forms.Label
    Private dt As System.Windows.Forms.DateTimePicker
    Private label3 As System.Windows.Forms.Label
    Private txtUnit As System.Windows.Forms.TextBox
    Private label2 As System.Windows.Forms.Label
    Private txtDriver As System.Windows.Forms.TextBox
    Private txtFormNo As System.Windows.Forms.TextBox
    Private label1 As System.Windows.Forms.Label
    Private btnSave As System.Windows.Forms.Button
End Class
