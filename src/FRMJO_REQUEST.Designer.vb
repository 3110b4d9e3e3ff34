<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMJO_REQUEST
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
    Private components As System.ComponentModel.IContainer
    Private btnUnitLookup As System.Windows.Forms.Button
    Private btnLookup As System.Windows.Forms.Button
    Private btnSave As System.Windows.Forms.Button
    Private label1 As System.Windows.Forms.Label
    Private txtFormNo As System.Windows.Forms.TextBox
    Private label2 As System.Windows.Forms.Label
    Private txtDriver As System.Windows.Forms.TextBox
    Private label3 As System.Windows.Forms.Label
    Private txtUnit As System.Windows.Forms.TextBox
    Private dtSched As System.Windows.Forms.DateTimePicker
    Private label5 As System.Windows.Forms.Label
    Private label7 As System.Windows.Forms.Label
    Private txtComplain As System.Windows.Forms.TextBox
    Private btnClose As System.Windows.Forms.Button
    
    'Required method for Designer support - do not modify
    'the contents of this method with the code editor.
    Private Sub InitializeComponent()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.txtComplain = New System.Windows.Forms.TextBox()
        Me.label7 = New System.Windows.Forms.Label()
        Me.label5 = New System.Windows.Forms.Label()
        Me.dtSched = New System.Windows.Forms.DateTimePicker()
        Me.txtUnit = New System.Windows.Forms.TextBox()
        Me.label3 = New System.Windows.Forms.Label()
        Me.txtDriver = New System.Windows.Forms.TextBox()
        Me.label2 = New System.Windows.Forms.Label()
        Me.txtFormNo = New System.Windows.Forms.TextBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnLookup = New System.Windows.Forms.Button()
        Me.btnUnitLookup = New System.Windows.Forms.Button()
        Me.SuspendLayout
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnClose.Location = New System.Drawing.Point(419, 204)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(108, 38)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "Close"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = true
        AddHandler btnClose.Click, AddressOf Me.BtnCloseClick
        '
        'txtComplain
        '
        Me.txtComplain.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtComplain.Location = New System.Drawing.Point(84, 102)
        Me.txtComplain.Multiline = true
        Me.txtComplain.Name = "txtComplain"
        Me.txtComplain.Size = New System.Drawing.Size(444, 65)
        Me.txtComplain.TabIndex = 4
        '
        'label7
        '
        Me.label7.AutoSize = true
        Me.label7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.label7.Location = New System.Drawing.Point(6, 105)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(72, 17)
        Me.label7.TabIndex = 40
        Me.label7.Text = "COMPLAIN"
        '
        'label5
        '
        Me.label5.AutoSize = true
        Me.label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.label5.Location = New System.Drawing.Point(8, 177)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(70, 17)
        Me.label5.TabIndex = 38
        Me.label5.Text = "SCHEDULE"
        '
        'dtSched
        '
        Me.dtSched.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.dtSched.Location = New System.Drawing.Point(84, 173)
        Me.dtSched.Name = "dtSched"
        Me.dtSched.Size = New System.Drawing.Size(443, 25)
        Me.dtSched.TabIndex = 5
        '
        'txtUnit
        '
        Me.txtUnit.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtUnit.Location = New System.Drawing.Point(84, 40)
        Me.txtUnit.Name = "txtUnit"
        Me.txtUnit.ReadOnly = true
        Me.txtUnit.Size = New System.Drawing.Size(346, 25)
        Me.txtUnit.TabIndex = 33
        '
        'label3
        '
        Me.label3.AutoSize = true
        Me.label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.label3.Location = New System.Drawing.Point(14, 44)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(64, 17)
        Me.label3.TabIndex = 31
        Me.label3.Text = "UNIT NO."
        '
        'txtDriver
        '
        Me.txtDriver.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtDriver.Location = New System.Drawing.Point(84, 71)
        Me.txtDriver.Name = "txtDriver"
        Me.txtDriver.ReadOnly = true
        Me.txtDriver.Size = New System.Drawing.Size(346, 25)
        Me.txtDriver.TabIndex = 29
        '
        'label2
        '
        Me.label2.AutoSize = true
        Me.label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.label2.Location = New System.Drawing.Point(27, 74)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(51, 17)
        Me.label2.TabIndex = 27
        Me.label2.Text = "DRIVER"
        '
        'txtFormNo
        '
        Me.txtFormNo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtFormNo.Location = New System.Drawing.Point(84, 9)
        Me.txtFormNo.Name = "txtFormNo"
        Me.txtFormNo.Size = New System.Drawing.Size(346, 25)
        Me.txtFormNo.TabIndex = 1
        '
        'label1
        '
        Me.label1.AutoSize = true
        Me.label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.label1.Location = New System.Drawing.Point(7, 12)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(71, 17)
        Me.label1.TabIndex = 23
        Me.label1.Text = "FORM NO."
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnSave.Location = New System.Drawing.Point(305, 204)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(108, 38)
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "Save"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = true
        AddHandler btnSave.Click, AddressOf Me.BtnSaveClick
        '
        'btnLookup
        '
        Me.btnLookup.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnLookup.Location = New System.Drawing.Point(435, 71)
        Me.btnLookup.Name = "btnLookup"
        Me.btnLookup.Size = New System.Drawing.Size(92, 27)
        Me.btnLookup.TabIndex = 3
        Me.btnLookup.Text = "Driver Lookup"
        Me.btnLookup.UseVisualStyleBackColor = true
        AddHandler btnLookup.Click, AddressOf Me.BtnLookupClick
        '
        'btnUnitLookup
        '
        Me.btnUnitLookup.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnUnitLookup.Location = New System.Drawing.Point(436, 40)
        Me.btnUnitLookup.Name = "btnUnitLookup"
        Me.btnUnitLookup.Size = New System.Drawing.Size(92, 27)
        Me.btnUnitLookup.TabIndex = 2
        Me.btnUnitLookup.Text = "Unit Lookup"
        Me.btnUnitLookup.UseVisualStyleBackColor = true
        AddHandler btnUnitLookup.Click, AddressOf Me.BtnUnitLookupClick
        '
        'FRMJO_REQUEST
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9!, 21!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(536, 249)
        Me.ControlBox = false
        Me.Controls.Add(Me.btnUnitLookup)
        Me.Controls.Add(Me.btnLookup)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txtComplain)
        Me.Controls.Add(Me.label7)
        Me.Controls.Add(Me.label5)
        Me.Controls.Add(Me.dtSched)
        Me.Controls.Add(Me.txtUnit)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.txtDriver)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.txtFormNo)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.btnSave)
        Me.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = true
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "FRMJO_REQUEST"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "JOB ORDER REQUEST"
        AddHandler FormClosing, AddressOf Me.FRMJO_REQUESTFormClosing
        AddHandler Load, AddressOf Me.FRMJO_REQUESTLoad
        AddHandler KeyDown, AddressOf Me.FRMJO_REQUESTKeyDown
        Me.ResumeLayout(false)
        Me.PerformLayout
    End Sub
End Class
