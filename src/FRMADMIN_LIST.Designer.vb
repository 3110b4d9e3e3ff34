<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMADMIN_LIST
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMADMIN_LIST))
        Me.dg = New System.Windows.Forms.DataGridView()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.label10 = New System.Windows.Forms.Label()
        Me.panel4 = New System.Windows.Forms.Panel()
        Me.pnAgent = New System.Windows.Forms.Panel()
        Me.txtAdmin = New System.Windows.Forms.TextBox()
        Me.btnFind = New System.Windows.Forms.Button()
        Me.btnView = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.pnHeaderCont = New System.Windows.Forms.Panel()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel4.SuspendLayout()
        Me.pnAgent.SuspendLayout()
        Me.pnHeaderCont.SuspendLayout()
        Me.SuspendLayout()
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
        Me.dg.Location = New System.Drawing.Point(123, 166)
        Me.dg.Name = "dg"
        Me.dg.ReadOnly = True
        Me.dg.RowHeadersVisible = False
        Me.dg.RowHeadersWidth = 28
        Me.dg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg.Size = New System.Drawing.Size(457, 165)
        Me.dg.TabIndex = 67
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.SystemColors.Control
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClear.FlatAppearance.BorderSize = 0
        Me.btnClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClear.Image = CType(resources.GetObject("btnClear.Image"), System.Drawing.Image)
        Me.btnClear.Location = New System.Drawing.Point(389, 0)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.btnClear.Size = New System.Drawing.Size(22, 26)
        Me.btnClear.TabIndex = 1
        Me.btnClear.UseVisualStyleBackColor = False
        AddHandler Me.btnClear.Click, AddressOf Me.BtnClearClick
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
        Me.btnClose.Location = New System.Drawing.Point(694, 0)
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
        Me.label10.Text = "ADMIN MASTERLIST"
        Me.label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'panel4
        '
        Me.panel4.Controls.Add(Me.pnAgent)
        Me.panel4.Controls.Add(Me.btnView)
        Me.panel4.Controls.Add(Me.btnNew)
        Me.panel4.Controls.Add(Me.btnEdit)
        Me.panel4.Controls.Add(Me.btnPrint)
        Me.panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.panel4.Location = New System.Drawing.Point(0, 32)
        Me.panel4.Name = "panel4"
        Me.panel4.Padding = New System.Windows.Forms.Padding(2)
        Me.panel4.Size = New System.Drawing.Size(738, 68)
        Me.panel4.TabIndex = 69
        '
        'pnAgent
        '
        Me.pnAgent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnAgent.BackColor = System.Drawing.SystemColors.Control
        Me.pnAgent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnAgent.Controls.Add(Me.txtAdmin)
        Me.pnAgent.Controls.Add(Me.btnFind)
        Me.pnAgent.Controls.Add(Me.btnClear)
        Me.pnAgent.Location = New System.Drawing.Point(5, 22)
        Me.pnAgent.Name = "pnAgent"
        Me.pnAgent.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.pnAgent.Size = New System.Drawing.Size(413, 28)
        Me.pnAgent.TabIndex = 61
        '
        'txtAdmin
        '
        Me.txtAdmin.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAdmin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAdmin.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdmin.Location = New System.Drawing.Point(3, 0)
        Me.txtAdmin.Name = "txtAdmin"
        Me.txtAdmin.ReadOnly = True
        Me.txtAdmin.Size = New System.Drawing.Size(364, 26)
        Me.txtAdmin.TabIndex = 1
        Me.txtAdmin.Text = "Admin [F2]"
        '
        'btnFind
        '
        Me.btnFind.BackColor = System.Drawing.SystemColors.Control
        Me.btnFind.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnFind.FlatAppearance.BorderSize = 0
        Me.btnFind.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFind.Image = CType(resources.GetObject("btnFind.Image"), System.Drawing.Image)
        Me.btnFind.Location = New System.Drawing.Point(367, 0)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.btnFind.Size = New System.Drawing.Size(22, 26)
        Me.btnFind.TabIndex = 2
        Me.btnFind.UseVisualStyleBackColor = False
        AddHandler Me.btnFind.Click, AddressOf Me.BtnFindClick
        '
        'btnView
        '
        Me.btnView.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnView.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnView.Location = New System.Drawing.Point(424, 2)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(78, 64)
        Me.btnView.TabIndex = 55
        Me.btnView.Text = "View" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[F5]"
        Me.btnView.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnView.UseVisualStyleBackColor = True
        AddHandler Me.btnView.Click, AddressOf Me.BtnViewClick
        '
        'btnNew
        '
        Me.btnNew.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNew.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNew.Location = New System.Drawing.Point(502, 2)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(78, 64)
        Me.btnNew.TabIndex = 3
        Me.btnNew.Text = "New" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[F1]"
        Me.btnNew.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNew.UseVisualStyleBackColor = True
        AddHandler Me.btnNew.Click, AddressOf Me.BtnNewClick
        '
        'btnEdit
        '
        Me.btnEdit.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnEdit.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEdit.Location = New System.Drawing.Point(580, 2)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(78, 64)
        Me.btnEdit.TabIndex = 54
        Me.btnEdit.Text = "Edit"
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEdit.UseVisualStyleBackColor = True
        AddHandler Me.btnEdit.Click, AddressOf Me.BtnEditClick
        '
        'btnPrint
        '
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(658, 2)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(78, 64)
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
        Me.pnHeaderCont.Size = New System.Drawing.Size(738, 32)
        Me.pnHeaderCont.TabIndex = 68
        '
        'FRMADMIN_LIST
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(738, 475)
        Me.Controls.Add(Me.dg)
        Me.Controls.Add(Me.panel4)
        Me.Controls.Add(Me.pnHeaderCont)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "FRMADMIN_LIST"
        Me.Text = "FRMADMIN_LIST"
        AddHandler Load, AddressOf Me.FRMADMIN_LISTLoad
        AddHandler KeyDown, AddressOf Me.FRMADMIN_LISTKeyDown
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel4.ResumeLayout(False)
        Me.pnAgent.ResumeLayout(False)
        Me.pnAgent.PerformLayout()
        Me.pnHeaderCont.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Private dg As System.Windows.Forms.DataGridView
    Private btnClear As System.Windows.Forms.Button
    Private btnClose As System.Windows.Forms.Button
    Private label10 As System.Windows.Forms.Label
    Private panel4 As System.Windows.Forms.Panel
    Private pnAgent As System.Windows.Forms.Panel
    Private txtAdmin As System.Windows.Forms.TextBox
    Private btnFind As System.Windows.Forms.Button
    Private btnView As System.Windows.Forms.Button
    Private btnNew As System.Windows.Forms.Button
    Private btnEdit As System.Windows.Forms.Button
    Private btnPrint As System.Windows.Forms.Button
    Private pnHeaderCont As System.Windows.Forms.Panel
End Class
