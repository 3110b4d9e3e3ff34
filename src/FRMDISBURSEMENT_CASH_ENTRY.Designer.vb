<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMDISBURSEMENT_CASH_ENTRY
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
        Me.txtCV = New System.Windows.Forms.TextBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.dt = New System.Windows.Forms.DateTimePicker()
        Me.label2 = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.txtPayee = New System.Windows.Forms.TextBox()
        Me.label4 = New System.Windows.Forms.Label()
        Me.txtParticulars = New System.Windows.Forms.TextBox()
        Me.cmbDisType = New System.Windows.Forms.ComboBox()
        Me.label5 = New System.Windows.Forms.Label()
        Me.cmbChargeType = New System.Windows.Forms.ComboBox()
        Me.label6 = New System.Windows.Forms.Label()
        Me.label7 = New System.Windows.Forms.Label()
        Me.cmbExpType = New System.Windows.Forms.ComboBox()
        Me.label8 = New System.Windows.Forms.Label()
        Me.cmbUnit = New System.Windows.Forms.ComboBox()
        Me.label9 = New System.Windows.Forms.Label()
        Me.cmbAdmin = New System.Windows.Forms.ComboBox()
        Me.label10 = New System.Windows.Forms.Label()
        Me.cmbApp = New System.Windows.Forms.ComboBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.label11 = New System.Windows.Forms.Label()
        Me.txtAmt = New System.Windows.Forms.TextBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.label12 = New System.Windows.Forms.Label()
        Me.cmbDbType = New System.Windows.Forms.ComboBox()
        Me.label13 = New System.Windows.Forms.Label()
        Me.label14 = New System.Windows.Forms.Label()
        Me.txtBank = New System.Windows.Forms.TextBox()
        Me.label15 = New System.Windows.Forms.Label()
        Me.txtCheckNo = New System.Windows.Forms.TextBox()
        Me.dtCheck = New System.Windows.Forms.DateTimePicker()
        Me.btnLookup = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtCV
        '
        Me.txtCV.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCV.Location = New System.Drawing.Point(143, 43)
        Me.txtCV.Name = "txtCV"
        Me.txtCV.Size = New System.Drawing.Size(247, 25)
        Me.txtCV.TabIndex = 2
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(86, 46)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(51, 17)
        Me.label1.TabIndex = 1
        Me.label1.Text = "CV NO."
        '
        'dt
        '
        Me.dt.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt.Location = New System.Drawing.Point(143, 12)
        Me.dt.Name = "dt"
        Me.dt.Size = New System.Drawing.Size(247, 25)
        Me.dt.TabIndex = 1
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.Location = New System.Drawing.Point(99, 15)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(38, 17)
        Me.label2.TabIndex = 3
        Me.label2.Text = "DATE"
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.Location = New System.Drawing.Point(95, 155)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(42, 17)
        Me.label3.TabIndex = 5
        Me.label3.Text = "PAYEE"
        '
        'txtPayee
        '
        Me.txtPayee.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayee.Location = New System.Drawing.Point(143, 152)
        Me.txtPayee.Name = "txtPayee"
        Me.txtPayee.Size = New System.Drawing.Size(247, 25)
        Me.txtPayee.TabIndex = 8
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label4.Location = New System.Drawing.Point(52, 217)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(85, 17)
        Me.label4.TabIndex = 7
        Me.label4.Text = "PARTICULARS"
        '
        'txtParticulars
        '
        Me.txtParticulars.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParticulars.Location = New System.Drawing.Point(143, 214)
        Me.txtParticulars.Multiline = True
        Me.txtParticulars.Name = "txtParticulars"
        Me.txtParticulars.Size = New System.Drawing.Size(600, 76)
        Me.txtParticulars.TabIndex = 11
        '
        'cmbDisType
        '
        Me.cmbDisType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDisType.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDisType.FormattingEnabled = True
        Me.cmbDisType.Location = New System.Drawing.Point(143, 105)
        Me.cmbDisType.Name = "cmbDisType"
        Me.cmbDisType.Size = New System.Drawing.Size(247, 25)
        Me.cmbDisType.TabIndex = 7
        AddHandler Me.cmbDisType.SelectedIndexChanged, AddressOf Me.CmbDisTypeSelectedIndexChanged
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label5.Location = New System.Drawing.Point(8, 108)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(129, 17)
        Me.label5.TabIndex = 9
        Me.label5.Text = "DISBURSEMENT FOR"
        '
        'cmbChargeType
        '
        Me.cmbChargeType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbChargeType.Enabled = False
        Me.cmbChargeType.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbChargeType.FormattingEnabled = True
        Me.cmbChargeType.Location = New System.Drawing.Point(143, 327)
        Me.cmbChargeType.Name = "cmbChargeType"
        Me.cmbChargeType.Size = New System.Drawing.Size(247, 25)
        Me.cmbChargeType.TabIndex = 13
        AddHandler Me.cmbChargeType.SelectedIndexChanged, AddressOf Me.CmbChargeTypeSelectedIndexChanged
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label6.Location = New System.Drawing.Point(40, 330)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(97, 17)
        Me.label6.TabIndex = 11
        Me.label6.Text = "IF OPERATIONS"
        '
        'label7
        '
        Me.label7.AutoSize = True
        Me.label7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label7.Location = New System.Drawing.Point(12, 366)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(186, 17)
        Me.label7.TabIndex = 13
        Me.label7.Text = "TYPE OF OPERATION EXPENSE"
        '
        'cmbExpType
        '
        Me.cmbExpType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExpType.Enabled = False
        Me.cmbExpType.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbExpType.FormattingEnabled = True
        Me.cmbExpType.Location = New System.Drawing.Point(143, 389)
        Me.cmbExpType.Name = "cmbExpType"
        Me.cmbExpType.Size = New System.Drawing.Size(247, 25)
        Me.cmbExpType.TabIndex = 15
        '
        'label8
        '
        Me.label8.AutoSize = True
        Me.label8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label8.Location = New System.Drawing.Point(396, 330)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(123, 17)
        Me.label8.TabIndex = 15
        Me.label8.Text = "IF CHARGE TO UNIT"
        '
        'cmbUnit
        '
        Me.cmbUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUnit.Enabled = False
        Me.cmbUnit.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUnit.FormattingEnabled = True
        Me.cmbUnit.Location = New System.Drawing.Point(525, 327)
        Me.cmbUnit.Name = "cmbUnit"
        Me.cmbUnit.Size = New System.Drawing.Size(218, 25)
        Me.cmbUnit.TabIndex = 14
        '
        'label9
        '
        Me.label9.AutoSize = True
        Me.label9.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label9.Location = New System.Drawing.Point(74, 299)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(63, 17)
        Me.label9.TabIndex = 17
        Me.label9.Text = "IF ADMIN"
        '
        'cmbAdmin
        '
        Me.cmbAdmin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAdmin.Enabled = False
        Me.cmbAdmin.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAdmin.FormattingEnabled = True
        Me.cmbAdmin.Location = New System.Drawing.Point(143, 296)
        Me.cmbAdmin.Name = "cmbAdmin"
        Me.cmbAdmin.Size = New System.Drawing.Size(247, 25)
        Me.cmbAdmin.TabIndex = 12
        '
        'label10
        '
        Me.label10.AutoSize = True
        Me.label10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label10.Location = New System.Drawing.Point(429, 392)
        Me.label10.Name = "label10"
        Me.label10.Size = New System.Drawing.Size(90, 17)
        Me.label10.TabIndex = 19
        Me.label10.Text = "APPROVED BY"
        '
        'cmbApp
        '
        Me.cmbApp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbApp.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbApp.FormattingEnabled = True
        Me.cmbApp.Location = New System.Drawing.Point(525, 389)
        Me.cmbApp.Name = "cmbApp"
        Me.cmbApp.Size = New System.Drawing.Size(218, 25)
        Me.cmbApp.TabIndex = 16
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(521, 451)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(108, 38)
        Me.btnSave.TabIndex = 18
        Me.btnSave.Text = "Save"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        AddHandler Me.btnSave.Click, AddressOf Me.BtnSaveClick
        '
        'label11
        '
        Me.label11.AutoSize = True
        Me.label11.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label11.Location = New System.Drawing.Point(73, 186)
        Me.label11.Name = "label11"
        Me.label11.Size = New System.Drawing.Size(64, 17)
        Me.label11.TabIndex = 22
        Me.label11.Text = "AMOUNT"
        '
        'txtAmt
        '
        Me.txtAmt.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmt.Location = New System.Drawing.Point(143, 183)
        Me.txtAmt.Name = "txtAmt"
        Me.txtAmt.Size = New System.Drawing.Size(247, 25)
        Me.txtAmt.TabIndex = 10
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(635, 451)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(108, 38)
        Me.btnClose.TabIndex = 19
        Me.btnClose.Text = "Close"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = True
        AddHandler Me.btnClose.Click, AddressOf Me.BtnCloseClick
        '
        'btnNew
        '
        Me.btnNew.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNew.Location = New System.Drawing.Point(407, 451)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(108, 38)
        Me.btnNew.TabIndex = 17
        Me.btnNew.Text = "New"
        Me.btnNew.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNew.UseVisualStyleBackColor = True
        AddHandler Me.btnNew.Click, AddressOf Me.BtnNewClick
        '
        'label12
        '
        Me.label12.AutoSize = True
        Me.label12.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label12.Location = New System.Drawing.Point(4, 77)
        Me.label12.Name = "label12"
        Me.label12.Size = New System.Drawing.Size(133, 17)
        Me.label12.TabIndex = 24
        Me.label12.Text = "DISBURSEMENT TYPE"
        '
        'cmbDbType
        '
        Me.cmbDbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDbType.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDbType.FormattingEnabled = True
        Me.cmbDbType.Location = New System.Drawing.Point(143, 74)
        Me.cmbDbType.Name = "cmbDbType"
        Me.cmbDbType.Size = New System.Drawing.Size(247, 25)
        Me.cmbDbType.TabIndex = 3
        AddHandler Me.cmbDbType.SelectedIndexChanged, AddressOf Me.CmbDbTypeSelectedIndexChanged
        '
        'label13
        '
        Me.label13.AutoSize = True
        Me.label13.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label13.Location = New System.Drawing.Point(406, 111)
        Me.label13.Name = "label13"
        Me.label13.Size = New System.Drawing.Size(82, 17)
        Me.label13.TabIndex = 28
        Me.label13.Text = "CHECK DATE"
        '
        'label14
        '
        Me.label14.AutoSize = True
        Me.label14.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label14.Location = New System.Drawing.Point(446, 46)
        Me.label14.Name = "label14"
        Me.label14.Size = New System.Drawing.Size(41, 17)
        Me.label14.TabIndex = 27
        Me.label14.Text = "BANK"
        '
        'txtBank
        '
        Me.txtBank.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBank.Location = New System.Drawing.Point(494, 43)
        Me.txtBank.Name = "txtBank"
        Me.txtBank.Size = New System.Drawing.Size(249, 25)
        Me.txtBank.TabIndex = 4
        '
        'label15
        '
        Me.label15.AutoSize = True
        Me.label15.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label15.Location = New System.Drawing.Point(413, 77)
        Me.label15.Name = "label15"
        Me.label15.Size = New System.Drawing.Size(75, 17)
        Me.label15.TabIndex = 30
        Me.label15.Text = "CHECK NO."
        '
        'txtCheckNo
        '
        Me.txtCheckNo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheckNo.Location = New System.Drawing.Point(494, 74)
        Me.txtCheckNo.Name = "txtCheckNo"
        Me.txtCheckNo.Size = New System.Drawing.Size(249, 25)
        Me.txtCheckNo.TabIndex = 5
        '
        'dtCheck
        '
        Me.dtCheck.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtCheck.Location = New System.Drawing.Point(494, 105)
        Me.dtCheck.Name = "dtCheck"
        Me.dtCheck.Size = New System.Drawing.Size(249, 25)
        Me.dtCheck.TabIndex = 6
        '
        'btnLookup
        '
        Me.btnLookup.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLookup.Location = New System.Drawing.Point(396, 151)
        Me.btnLookup.Name = "btnLookup"
        Me.btnLookup.Size = New System.Drawing.Size(92, 27)
        Me.btnLookup.TabIndex = 9
        Me.btnLookup.Text = "Lookup"
        Me.btnLookup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLookup.UseVisualStyleBackColor = True
        AddHandler Me.btnLookup.Click, AddressOf Me.BtnLookupClick
        '
        'FRMDISBURSEMENT_CASH_ENTRY
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(756, 505)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnLookup)
        Me.Controls.Add(Me.dtCheck)
        Me.Controls.Add(Me.label15)
        Me.Controls.Add(Me.txtCheckNo)
        Me.Controls.Add(Me.label13)
        Me.Controls.Add(Me.label14)
        Me.Controls.Add(Me.txtBank)
        Me.Controls.Add(Me.label12)
        Me.Controls.Add(Me.cmbDbType)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.label11)
        Me.Controls.Add(Me.txtAmt)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.label10)
        Me.Controls.Add(Me.cmbApp)
        Me.Controls.Add(Me.label9)
        Me.Controls.Add(Me.cmbAdmin)
        Me.Controls.Add(Me.label8)
        Me.Controls.Add(Me.cmbUnit)
        Me.Controls.Add(Me.label7)
        Me.Controls.Add(Me.cmbExpType)
        Me.Controls.Add(Me.label6)
        Me.Controls.Add(Me.cmbChargeType)
        Me.Controls.Add(Me.label5)
        Me.Controls.Add(Me.cmbDisType)
        Me.Controls.Add(Me.label4)
        Me.Controls.Add(Me.txtParticulars)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.txtPayee)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.dt)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.txtCV)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "FRMDISBURSEMENT_CASH_ENTRY"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DISBURSEMENT ENTRY"
        AddHandler Me.FormClosing, AddressOf Me.FRMDISBURSEMENT_CASH_ENTRYFormClosing
        AddHandler Me.Load, AddressOf Me.FRMDISBURSEMENT_CASH_ENTRYLoad
        AddHandler Me.KeyDown, AddressOf Me.FRMDISBURSEMENT_CASH_ENTRYKeyDown
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private btnLookup As System.Windows.Forms.Button
    Private dtCheck As System.Windows.Forms.DateTimePicker
    Private txtCheckNo As System.Windows.Forms.TextBox
    Private label15 As System.Windows.Forms.Label
    Private txtBank As System.Windows.Forms.TextBox
    Private label14 As System.Windows.Forms.Label
    Private label13 As System.Windows.Forms.Label
    Private cmbDbType As System.Windows.Forms.ComboBox
    Private label12 As System.Windows.Forms.Label
    Private btnNew As System.Windows.Forms.Button
    Private btnClose As System.Windows.Forms.Button
    Private txtAmt As System.Windows.Forms.TextBox
    Private label11 As System.Windows.Forms.Label
    Private btnSave As System.Windows.Forms.Button
    Private cmbApp As System.Windows.Forms.ComboBox
    Private label10 As System.Windows.Forms.Label
    Private cmbAdmin As System.Windows.Forms.ComboBox
    Private label9 As System.Windows.Forms.Label
    Private cmbUnit As System.Windows.Forms.ComboBox
    Private label8 As System.Windows.Forms.Label
    Private cmbExpType As System.Windows.Forms.ComboBox
    Private label7 As System.Windows.Forms.Label
    Private label6 As System.Windows.Forms.Label
    Private cmbChargeType As System.Windows.Forms.ComboBox
    Private label5 As System.Windows.Forms.Label
    Private cmbDisType As System.Windows.Forms.ComboBox
    Private txtParticulars As System.Windows.Forms.TextBox
    Private label4 As System.Windows.Forms.Label
    Private txtPayee As System.Windows.Forms.TextBox
    Private label3 As System.Windows.Forms.Label
    Private label2 As System.Windows.Forms.Label
    Private dt As System.Windows.Forms.DateTimePicker
    Private label1 As System.Windows.Forms.Label
    Private txtCV As System.Windows.Forms.TextBox

End Class
