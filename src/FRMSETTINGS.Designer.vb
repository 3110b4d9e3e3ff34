<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMSETTINGS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMSETTINGS))
        Me.pnHeaderCont = New System.Windows.Forms.Panel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.label10 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.label5 = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.cmbDefaultPrinter = New System.Windows.Forms.ComboBox()
        Me.cmbDefaultPaper = New System.Windows.Forms.ComboBox()
        Me.label2 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.label1 = New System.Windows.Forms.Label()
        Me.txtCIB = New System.Windows.Forms.TextBox()
        Me.label4 = New System.Windows.Forms.Label()
        Me.txtCOH = New System.Windows.Forms.TextBox()
        Me.btnSetBalance = New System.Windows.Forms.Button()
        Me.lbCOH = New System.Windows.Forms.Label()
        Me.lbCIB = New System.Windows.Forms.Label()
        Me.pnHeaderCont.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnHeaderCont
        '
        Me.pnHeaderCont.BackColor = System.Drawing.Color.DimGray
        Me.pnHeaderCont.Controls.Add(Me.btnClose)
        Me.pnHeaderCont.Controls.Add(Me.label10)
        Me.pnHeaderCont.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnHeaderCont.Location = New System.Drawing.Point(0, 0)
        Me.pnHeaderCont.Name = "pnHeaderCont"
        Me.pnHeaderCont.Size = New System.Drawing.Size(667, 32)
        Me.pnHeaderCont.TabIndex = 73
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
        Me.btnClose.Location = New System.Drawing.Point(623, 0)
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
        Me.label10.Text = "SETTINGS"
        Me.label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtName
        '
        Me.txtName.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(12, 67)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(472, 25)
        Me.txtName.TabIndex = 74
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label5.Location = New System.Drawing.Point(12, 47)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(96, 17)
        Me.label5.TabIndex = 75
        Me.label5.Text = "Business Name"
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.Location = New System.Drawing.Point(311, 95)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(87, 17)
        Me.label3.TabIndex = 79
        Me.label3.Text = "Default Paper"
        '
        'cmbDefaultPrinter
        '
        Me.cmbDefaultPrinter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDefaultPrinter.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDefaultPrinter.FormattingEnabled = True
        Me.cmbDefaultPrinter.Location = New System.Drawing.Point(12, 115)
        Me.cmbDefaultPrinter.Name = "cmbDefaultPrinter"
        Me.cmbDefaultPrinter.Size = New System.Drawing.Size(293, 25)
        Me.cmbDefaultPrinter.TabIndex = 77
        '
        'cmbDefaultPaper
        '
        Me.cmbDefaultPaper.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDefaultPaper.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDefaultPaper.FormattingEnabled = True
        Me.cmbDefaultPaper.Location = New System.Drawing.Point(311, 115)
        Me.cmbDefaultPaper.Name = "cmbDefaultPaper"
        Me.cmbDefaultPaper.Size = New System.Drawing.Size(173, 25)
        Me.cmbDefaultPaper.TabIndex = 78
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.Location = New System.Drawing.Point(12, 95)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(91, 17)
        Me.label2.TabIndex = 76
        Me.label2.Text = "Default Printer"
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(279, 156)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(205, 38)
        Me.btnSave.TabIndex = 80
        Me.btnSave.Text = "Save Settings"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        AddHandler Me.btnSave.Click, AddressOf Me.BtnSaveClick
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(12, 315)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(142, 17)
        Me.label1.TabIndex = 84
        Me.label1.Text = "Beginning Cash In Bank"
        '
        'txtCIB
        '
        Me.txtCIB.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCIB.Location = New System.Drawing.Point(188, 312)
        Me.txtCIB.Name = "txtCIB"
        Me.txtCIB.Size = New System.Drawing.Size(296, 25)
        Me.txtCIB.TabIndex = 82
        Me.txtCIB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label4.Location = New System.Drawing.Point(12, 284)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(153, 17)
        Me.label4.TabIndex = 83
        Me.label4.Text = "Beginning Cash On Hand"
        '
        'txtCOH
        '
        Me.txtCOH.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCOH.Location = New System.Drawing.Point(188, 281)
        Me.txtCOH.Name = "txtCOH"
        Me.txtCOH.Size = New System.Drawing.Size(296, 25)
        Me.txtCOH.TabIndex = 81
        Me.txtCOH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnSetBalance
        '
        Me.btnSetBalance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetBalance.Location = New System.Drawing.Point(279, 343)
        Me.btnSetBalance.Name = "btnSetBalance"
        Me.btnSetBalance.Size = New System.Drawing.Size(205, 38)
        Me.btnSetBalance.TabIndex = 85
        Me.btnSetBalance.Text = "Set Beginning Balance"
        Me.btnSetBalance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSetBalance.UseVisualStyleBackColor = True
        AddHandler Me.btnSetBalance.Click, AddressOf Me.BtnSetBalanceClick
        '
        'lbCOH
        '
        Me.lbCOH.AutoSize = True
        Me.lbCOH.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCOH.Location = New System.Drawing.Point(490, 284)
        Me.lbCOH.Name = "lbCOH"
        Me.lbCOH.Size = New System.Drawing.Size(57, 17)
        Me.lbCOH.TabIndex = 87
        Me.lbCOH.Text = "Set Date"
        Me.lbCOH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbCIB
        '
        Me.lbCIB.AutoSize = True
        Me.lbCIB.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCIB.Location = New System.Drawing.Point(490, 315)
        Me.lbCIB.Name = "lbCIB"
        Me.lbCIB.Size = New System.Drawing.Size(57, 17)
        Me.lbCIB.TabIndex = 88
        Me.lbCIB.Text = "Set Date"
        Me.lbCIB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FRMSETTINGS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(667, 447)
        Me.Controls.Add(Me.lbCIB)
        Me.Controls.Add(Me.lbCOH)
        Me.Controls.Add(Me.btnSetBalance)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.txtCIB)
        Me.Controls.Add(Me.label4)
        Me.Controls.Add(Me.txtCOH)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.label5)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.cmbDefaultPrinter)
        Me.Controls.Add(Me.cmbDefaultPaper)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.pnHeaderCont)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FRMSETTINGS"
        Me.Text = "FRMSETTINGS"
        AddHandler Load, AddressOf Me.FRMSETTINGSLoad
        Me.pnHeaderCont.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout

End Sub
    Private lbCIB As System.Windows.Forms.Label
    Private lbCOH As System.Windows.Forms.Label
    Private txtCOH As System.Windows.Forms.TextBox
    Private txtCIB As System.Windows.Forms.TextBox
    Private btnSetBalance As System.Windows.Forms.Button
    Private label4 As System.Windows.Forms.Label
    Private label1 As System.Windows.Forms.Label
    Private btnSave As System.Windows.Forms.Button
    Private label2 As System.Windows.Forms.Label
    Private cmbDefaultPaper As System.Windows.Forms.ComboBox
    Private cmbDefaultPrinter As System.Windows.Forms.ComboBox
    Private label3 As System.Windows.Forms.Label
    Private label5 As System.Windows.Forms.Label
    Private txtName As System.Windows.Forms.TextBox
    Private label10 As System.Windows.Forms.Label
    Private btnClose As System.Windows.Forms.Button
    Private pnHeaderCont As System.Windows.Forms.Panel
End Class
