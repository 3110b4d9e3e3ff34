<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMACCOUNT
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMACCOUNT))
        Me.pnHeaderCont = New System.Windows.Forms.Panel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.label10 = New System.Windows.Forms.Label()
        Me.txtOld = New System.Windows.Forms.TextBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.txtNew = New System.Windows.Forms.TextBox()
        Me.label3 = New System.Windows.Forms.Label()
        Me.txtRetype = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.pnHeaderCont.SuspendLayout
        Me.SuspendLayout
        '
        'pnHeaderCont
        '
        Me.pnHeaderCont.BackColor = System.Drawing.Color.DimGray
        Me.pnHeaderCont.Controls.Add(Me.btnClose)
        Me.pnHeaderCont.Controls.Add(Me.label10)
        Me.pnHeaderCont.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnHeaderCont.Location = New System.Drawing.Point(0, 0)
        Me.pnHeaderCont.Name = "pnHeaderCont"
        Me.pnHeaderCont.Size = New System.Drawing.Size(820, 32)
        Me.pnHeaderCont.TabIndex = 72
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
        Me.btnClose.Location = New System.Drawing.Point(776, 0)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(44, 32)
        Me.btnClose.TabIndex = 89
        Me.btnClose.UseVisualStyleBackColor = false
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
        Me.label10.Text = "ACCOUNT"
        Me.label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOld
        '
        Me.txtOld.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtOld.Location = New System.Drawing.Point(152, 49)
        Me.txtOld.Name = "txtOld"
        Me.txtOld.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtOld.Size = New System.Drawing.Size(393, 29)
        Me.txtOld.TabIndex = 1
        '
        'label1
        '
        Me.label1.AutoSize = true
        Me.label1.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.label1.Location = New System.Drawing.Point(13, 52)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(133, 21)
        Me.label1.TabIndex = 74
        Me.label1.Text = "Current Password"
        '
        'label2
        '
        Me.label2.AutoSize = true
        Me.label2.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.label2.Location = New System.Drawing.Point(34, 101)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(112, 21)
        Me.label2.TabIndex = 76
        Me.label2.Text = "New Password"
        '
        'txtNew
        '
        Me.txtNew.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtNew.Location = New System.Drawing.Point(152, 98)
        Me.txtNew.Name = "txtNew"
        Me.txtNew.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNew.Size = New System.Drawing.Size(393, 29)
        Me.txtNew.TabIndex = 2
        '
        'label3
        '
        Me.label3.AutoSize = true
        Me.label3.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.label3.Location = New System.Drawing.Point(18, 136)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(128, 21)
        Me.label3.TabIndex = 78
        Me.label3.Text = "Retype Password"
        '
        'txtRetype
        '
        Me.txtRetype.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtRetype.Location = New System.Drawing.Point(152, 133)
        Me.txtRetype.Name = "txtRetype"
        Me.txtRetype.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtRetype.Size = New System.Drawing.Size(393, 29)
        Me.txtRetype.TabIndex = 3
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnSave.Location = New System.Drawing.Point(340, 168)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(205, 38)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "Change Password"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = true
        AddHandler Me.btnSave.Click, AddressOf Me.BtnSaveClick
        '
        'FRMACCOUNT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 468)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.txtRetype)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.txtNew)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.txtOld)
        Me.Controls.Add(Me.pnHeaderCont)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FRMACCOUNT"
        Me.Text = "FRMACCOUNT"
        Me.pnHeaderCont.ResumeLayout(false)
        Me.ResumeLayout(false)
        Me.PerformLayout
    End Sub
    Private txtOld As System.Windows.Forms.TextBox
    Private btnSave As System.Windows.Forms.Button
    Private txtRetype As System.Windows.Forms.TextBox
    Private label3 As System.Windows.Forms.Label
    Private txtNew As System.Windows.Forms.TextBox
    Private label2 As System.Windows.Forms.Label
    Private label1 As System.Windows.Forms.Label
    Private label10 As System.Windows.Forms.Label
    Private btnClose As System.Windows.Forms.Button
    Private pnHeaderCont As System.Windows.Forms.Panel
End Class
