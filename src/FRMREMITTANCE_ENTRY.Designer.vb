<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMREMITTANCE_ENTRY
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
        Me.txtAmount = New System.Windows.Forms.TextBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.label3 = New System.Windows.Forms.Label()
        Me.lbDesc = New System.Windows.Forms.Label()
        Me.cbAR = New System.Windows.Forms.CheckBox()
        Me.lbID = New System.Windows.Forms.Label()
        Me.lbName = New System.Windows.Forms.Label()
        Me.lbDate = New System.Windows.Forms.Label()
        Me.lbUnit = New System.Windows.Forms.Label()
        Me.lbPlate = New System.Windows.Forms.Label()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.label2 = New System.Windows.Forms.Label()
        Me.txtRemitAmt = New System.Windows.Forms.TextBox()
        Me.label4 = New System.Windows.Forms.Label()
        Me.txtBalance = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'txtAmount
        '
        Me.txtAmount.Location = New System.Drawing.Point(129, 176)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Size = New System.Drawing.Size(304, 29)
        Me.txtAmount.TabIndex = 2
        Me.txtAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        AddHandler Me.txtAmount.TextChanged, AddressOf Me.TxtAmountTextChanged
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Location = New System.Drawing.Point(12, 179)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(63, 21)
        Me.label1.TabIndex = 1
        Me.label1.Text = "Payable"
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(231, 310)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(98, 38)
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = "Save"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        AddHandler Me.btnSave.Click, AddressOf Me.BtnSaveClick
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(335, 310)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(98, 38)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.UseVisualStyleBackColor = True
        AddHandler Me.btnCancel.Click, AddressOf Me.BtnCancelClick
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Location = New System.Drawing.Point(12, 148)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(41, 21)
        Me.label3.TabIndex = 8
        Me.label3.Text = "Rate"
        '
        'lbDesc
        '
        Me.lbDesc.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDesc.Location = New System.Drawing.Point(180, 148)
        Me.lbDesc.Name = "lbDesc"
        Me.lbDesc.Size = New System.Drawing.Size(253, 21)
        Me.lbDesc.TabIndex = 9
        Me.lbDesc.Text = "REGULAR"
        Me.lbDesc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbAR
        '
        Me.cbAR.AutoSize = True
        Me.cbAR.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAR.Location = New System.Drawing.Point(12, 322)
        Me.cbAR.Name = "cbAR"
        Me.cbAR.Size = New System.Drawing.Size(129, 19)
        Me.cbAR.TabIndex = 4
        Me.cbAR.Text = "Balance mark as AR"
        Me.cbAR.UseVisualStyleBackColor = True
        '
        'lbID
        '
        Me.lbID.AutoSize = True
        Me.lbID.Location = New System.Drawing.Point(12, 9)
        Me.lbID.Name = "lbID"
        Me.lbID.Size = New System.Drawing.Size(92, 21)
        Me.lbID.TabIndex = 10
        Me.lbID.Text = "Dispatch ID:"
        '
        'lbName
        '
        Me.lbName.AutoSize = True
        Me.lbName.Location = New System.Drawing.Point(12, 70)
        Me.lbName.Name = "lbName"
        Me.lbName.Size = New System.Drawing.Size(102, 21)
        Me.lbName.TabIndex = 11
        Me.lbName.Text = "Driver Name:"
        '
        'lbDate
        '
        Me.lbDate.AutoSize = True
        Me.lbDate.Location = New System.Drawing.Point(12, 38)
        Me.lbDate.Name = "lbDate"
        Me.lbDate.Size = New System.Drawing.Size(109, 21)
        Me.lbDate.TabIndex = 12
        Me.lbDate.Text = "Dispatch Date:"
        '
        'lbUnit
        '
        Me.lbUnit.Location = New System.Drawing.Point(220, 9)
        Me.lbUnit.Name = "lbUnit"
        Me.lbUnit.Size = New System.Drawing.Size(213, 21)
        Me.lbUnit.TabIndex = 13
        Me.lbUnit.Text = "Taxi Unit:"
        Me.lbUnit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbPlate
        '
        Me.lbPlate.Location = New System.Drawing.Point(265, 38)
        Me.lbPlate.Name = "lbPlate"
        Me.lbPlate.Size = New System.Drawing.Size(168, 21)
        Me.lbPlate.TabIndex = 14
        Me.lbPlate.Text = "Taxi Unit:"
        Me.lbPlate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSearch
        '
        Me.btnSearch.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.Location = New System.Drawing.Point(335, 115)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(98, 30)
        Me.btnSearch.TabIndex = 1
        Me.btnSearch.Text = "Rate Lookup"
        Me.btnSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSearch.UseVisualStyleBackColor = True
        AddHandler Me.btnSearch.Click, AddressOf Me.BtnSearchClick
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Location = New System.Drawing.Point(12, 214)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(111, 21)
        Me.label2.TabIndex = 16
        Me.label2.Text = "Remit Amount"
        '
        'txtRemitAmt
        '
        Me.txtRemitAmt.Location = New System.Drawing.Point(129, 211)
        Me.txtRemitAmt.Name = "txtRemitAmt"
        Me.txtRemitAmt.Size = New System.Drawing.Size(304, 29)
        Me.txtRemitAmt.TabIndex = 3
        Me.txtRemitAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        AddHandler Me.txtRemitAmt.TextChanged, AddressOf Me.TxtRemitAmtTextChanged
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Location = New System.Drawing.Point(12, 249)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(63, 21)
        Me.label4.TabIndex = 18
        Me.label4.Text = "Balance"
        '
        'txtBalance
        '
        Me.txtBalance.Location = New System.Drawing.Point(129, 246)
        Me.txtBalance.Name = "txtBalance"
        Me.txtBalance.ReadOnly = True
        Me.txtBalance.Size = New System.Drawing.Size(304, 29)
        Me.txtBalance.TabIndex = 19
        Me.txtBalance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FRMREMITTANCE_ENTRY
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 21.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(448, 363)
        Me.ControlBox = False
        Me.Controls.Add(Me.label4)
        Me.Controls.Add(Me.txtBalance)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.txtRemitAmt)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.lbPlate)
        Me.Controls.Add(Me.lbUnit)
        Me.Controls.Add(Me.lbDate)
        Me.Controls.Add(Me.lbName)
        Me.Controls.Add(Me.lbID)
        Me.Controls.Add(Me.cbAR)
        Me.Controls.Add(Me.lbDesc)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.txtAmount)
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "FRMREMITTANCE_ENTRY"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "REMIT ENTRY"
        AddHandler Load, AddressOf Me.FRMREMITTANCE_ENTRYLoad
        Me.ResumeLayout(False)
        Me.PerformLayout

End Sub
    Private txtBalance As System.Windows.Forms.TextBox
    Private label4 As System.Windows.Forms.Label
    Private txtRemitAmt As System.Windows.Forms.TextBox
    Private label2 As System.Windows.Forms.Label
    Private btnSearch As System.Windows.Forms.Button
    Private lbPlate As System.Windows.Forms.Label
    Private lbUnit As System.Windows.Forms.Label
    Private lbDate As System.Windows.Forms.Label
    Private lbName As System.Windows.Forms.Label
    Private lbID As System.Windows.Forms.Label
    Private cbAR As System.Windows.Forms.CheckBox
    Private lbDesc As System.Windows.Forms.Label
    Private label3 As System.Windows.Forms.Label
    Private btnCancel As System.Windows.Forms.Button
    Private btnSave As System.Windows.Forms.Button
    Private label1 As System.Windows.Forms.Label
    Private txtAmount As System.Windows.Forms.TextBox
End Class
