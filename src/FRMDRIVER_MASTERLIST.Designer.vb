Partial Class FRMDRIVER_MASTERLIST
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMDRIVER_MASTERLIST))
        Me.dg = New System.Windows.Forms.DataGridView()
        Me.pnHeaderCont = New System.Windows.Forms.Panel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.label10 = New System.Windows.Forms.Label()
        Me.panel4 = New System.Windows.Forms.Panel()
        Me.btnView = New System.Windows.Forms.Button()
        Me.cmbType = New System.Windows.Forms.ComboBox()
        Me.pnAgent = New System.Windows.Forms.Panel()
        Me.txtDriver = New System.Windows.Forms.TextBox()
        Me.btnFind = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.btnDetails = New System.Windows.Forms.Button()
        Me.btnLOA = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnHeaderCont.SuspendLayout()
        Me.panel4.SuspendLayout()
        Me.pnAgent.SuspendLayout()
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
        Me.dg.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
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
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dg.DefaultCellStyle = DataGridViewCellStyle3
        Me.dg.EnableHeadersVisualStyles = False
        Me.dg.GridColor = System.Drawing.Color.LightGray
        Me.dg.Location = New System.Drawing.Point(133, 154)
        Me.dg.Name = "dg"
        Me.dg.ReadOnly = True
        Me.dg.RowHeadersVisible = False
        Me.dg.RowHeadersWidth = 28
        Me.dg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg.Size = New System.Drawing.Size(457, 165)
        Me.dg.TabIndex = 57
        '
        'pnHeaderCont
        '
        Me.pnHeaderCont.BackColor = System.Drawing.Color.DimGray
        Me.pnHeaderCont.Controls.Add(Me.btnClose)
        Me.pnHeaderCont.Controls.Add(Me.label10)
        Me.pnHeaderCont.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnHeaderCont.Location = New System.Drawing.Point(0, 0)
        Me.pnHeaderCont.Name = "pnHeaderCont"
        Me.pnHeaderCont.Size = New System.Drawing.Size(892, 32)
        Me.pnHeaderCont.TabIndex = 62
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
        Me.btnClose.Location = New System.Drawing.Point(848, 0)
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
        Me.label10.Text = "DRIVER MASTERLIST"
        Me.label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'panel4
        '
        Me.panel4.Controls.Add(Me.btnView)
        Me.panel4.Controls.Add(Me.cmbType)
        Me.panel4.Controls.Add(Me.pnAgent)
        Me.panel4.Controls.Add(Me.btnNew)
        Me.panel4.Controls.Add(Me.btnDetails)
        Me.panel4.Controls.Add(Me.btnLOA)
        Me.panel4.Controls.Add(Me.btnEdit)
        Me.panel4.Controls.Add(Me.btnDelete)
        Me.panel4.Controls.Add(Me.btnPrint)
        Me.panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.panel4.Location = New System.Drawing.Point(0, 32)
        Me.panel4.Name = "panel4"
        Me.panel4.Padding = New System.Windows.Forms.Padding(2)
        Me.panel4.Size = New System.Drawing.Size(892, 68)
        Me.panel4.TabIndex = 63
        '
        'btnView
        '
        Me.btnView.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnView.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnView.Location = New System.Drawing.Point(344, 2)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(78, 64)
        Me.btnView.TabIndex = 55
        Me.btnView.Text = "View" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[F5]"
        Me.btnView.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnView.UseVisualStyleBackColor = True
        AddHandler Me.btnView.Click, AddressOf Me.BtnViewClick
        '
        'cmbType
        '
        Me.cmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbType.FormattingEnabled = True
        Me.cmbType.Items.AddRange(New Object() {"Masterlist", "LOA"})
        Me.cmbType.Location = New System.Drawing.Point(6, 21)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Size = New System.Drawing.Size(121, 29)
        Me.cmbType.TabIndex = 62
        '
        'pnAgent
        '
        Me.pnAgent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnAgent.BackColor = System.Drawing.SystemColors.Control
        Me.pnAgent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnAgent.Controls.Add(Me.txtDriver)
        Me.pnAgent.Controls.Add(Me.btnFind)
        Me.pnAgent.Controls.Add(Me.btnClear)
        Me.pnAgent.Location = New System.Drawing.Point(133, 22)
        Me.pnAgent.Name = "pnAgent"
        Me.pnAgent.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.pnAgent.Size = New System.Drawing.Size(205, 28)
        Me.pnAgent.TabIndex = 61
        '
        'txtDriver
        '
        Me.txtDriver.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDriver.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDriver.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDriver.Location = New System.Drawing.Point(3, 0)
        Me.txtDriver.Name = "txtDriver"
        Me.txtDriver.ReadOnly = True
        Me.txtDriver.Size = New System.Drawing.Size(156, 26)
        Me.txtDriver.TabIndex = 1
        Me.txtDriver.Text = "Driver [F2]"
        '
        'btnFind
        '
        Me.btnFind.BackColor = System.Drawing.SystemColors.Control
        Me.btnFind.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnFind.FlatAppearance.BorderSize = 0
        Me.btnFind.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFind.Image = CType(resources.GetObject("btnFind.Image"), System.Drawing.Image)
        Me.btnFind.Location = New System.Drawing.Point(159, 0)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.btnFind.Size = New System.Drawing.Size(22, 26)
        Me.btnFind.TabIndex = 2
        Me.btnFind.UseVisualStyleBackColor = False
        AddHandler Me.btnFind.Click, AddressOf Me.BtnFindClick
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.SystemColors.Control
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClear.FlatAppearance.BorderSize = 0
        Me.btnClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClear.Image = CType(resources.GetObject("btnClear.Image"), System.Drawing.Image)
        Me.btnClear.Location = New System.Drawing.Point(181, 0)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.btnClear.Size = New System.Drawing.Size(22, 26)
        Me.btnClear.TabIndex = 1
        Me.btnClear.UseVisualStyleBackColor = False
        AddHandler Me.btnClear.Click, AddressOf Me.BtnClearClick
        '
        'btnNew
        '
        Me.btnNew.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNew.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNew.Location = New System.Drawing.Point(422, 2)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(78, 64)
        Me.btnNew.TabIndex = 3
        Me.btnNew.Text = "Create " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "New Driver" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[F1]"
        Me.btnNew.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNew.UseVisualStyleBackColor = True
        AddHandler Me.btnNew.Click, AddressOf Me.BtnNewClick
        '
        'btnDetails
        '
        Me.btnDetails.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDetails.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDetails.Location = New System.Drawing.Point(500, 2)
        Me.btnDetails.Name = "btnDetails"
        Me.btnDetails.Size = New System.Drawing.Size(78, 64)
        Me.btnDetails.TabIndex = 54
        Me.btnDetails.Text = "Driver" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Details" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[F6]"
        Me.btnDetails.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDetails.UseVisualStyleBackColor = True
        AddHandler Me.btnDetails.Click, AddressOf Me.BtnDetailsClick
        '
        'btnLOA
        '
        Me.btnLOA.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnLOA.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLOA.Location = New System.Drawing.Point(578, 2)
        Me.btnLOA.Name = "btnLOA"
        Me.btnLOA.Size = New System.Drawing.Size(78, 64)
        Me.btnLOA.TabIndex = 4
        Me.btnLOA.Text = "LOA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Application"
        Me.btnLOA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLOA.UseVisualStyleBackColor = True
        AddHandler Me.btnLOA.Click, AddressOf Me.BtnLOAClick
        '
        'btnEdit
        '
        Me.btnEdit.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnEdit.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEdit.Location = New System.Drawing.Point(656, 2)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(78, 64)
        Me.btnEdit.TabIndex = 63
        Me.btnEdit.Text = "Edit" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "LOA"
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEdit.UseVisualStyleBackColor = True
        Me.btnEdit.Visible = False
        AddHandler Me.btnEdit.Click, AddressOf Me.BtnEditClick
        '
        'btnDelete
        '
        Me.btnDelete.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDelete.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.Location = New System.Drawing.Point(734, 2)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(78, 64)
        Me.btnDelete.TabIndex = 64
        Me.btnDelete.Text = "Delete" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "LOA"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelete.UseVisualStyleBackColor = True
        Me.btnDelete.Visible = False
        AddHandler Me.btnDelete.Click, AddressOf Me.BtnDeleteClick
        '
        'btnPrint
        '
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(812, 2)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(78, 64)
        Me.btnPrint.TabIndex = 6
        Me.btnPrint.Text = "Print" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[F12]"
        Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrint.UseVisualStyleBackColor = True
        AddHandler Me.btnPrint.Click, AddressOf Me.BtnPrintClick
        '
        'FRMDRIVER_MASTERLIST
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(892, 496)
        Me.Controls.Add(Me.panel4)
        Me.Controls.Add(Me.pnHeaderCont)
        Me.Controls.Add(Me.dg)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "FRMDRIVER_MASTERLIST"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "D"
        AddHandler Load, AddressOf Me.FRMDRIVER_MASTERLISTLoad
        AddHandler KeyDown, AddressOf Me.FRMDRIVER_MASTERLISTKeyDown
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnHeaderCont.ResumeLayout(False)
        Me.panel4.ResumeLayout(False)
        Me.pnAgent.ResumeLayout(False)
        Me.pnAgent.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private btnDelete As System.Windows.Forms.Button
    Private btnEdit As System.Windows.Forms.Button
    Private cmbType As System.Windows.Forms.ComboBox
    Private btnClear As System.Windows.Forms.Button
    Private btnFind As System.Windows.Forms.Button
    Private txtDriver As System.Windows.Forms.TextBox
    Private pnAgent As System.Windows.Forms.Panel
    Private btnView As System.Windows.Forms.Button
    Private btnPrint As System.Windows.Forms.Button
    Private btnNew As System.Windows.Forms.Button
    Private panel4 As System.Windows.Forms.Panel
    Private label10 As System.Windows.Forms.Label
    Private btnClose As System.Windows.Forms.Button
    Private pnHeaderCont As System.Windows.Forms.Panel
    Private btnLOA As System.Windows.Forms.Button
    Private btnDetails As System.Windows.Forms.Button
    Private dg As System.Windows.Forms.DataGridView
End Class
