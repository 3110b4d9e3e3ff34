Partial Class FRMINVENTORY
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMINVENTORY))
		Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Me.dt1 = New System.Windows.Forms.DateTimePicker()
		Me.lbTotal = New System.Windows.Forms.Label()
		Me.lbOnOrder = New System.Windows.Forms.Label()
		Me.label2 = New System.Windows.Forms.Label()
		Me.pnFooter = New System.Windows.Forms.Panel()
		Me.lbQty = New System.Windows.Forms.Label()
		Me.label4 = New System.Windows.Forms.Label()
		Me.cmbBreakdown = New System.Windows.Forms.CheckBox()
		Me.panel4 = New System.Windows.Forms.Panel()
		Me.btnSearch = New System.Windows.Forms.Button()
		Me.cbZero = New System.Windows.Forms.CheckBox()
		Me.panel2 = New System.Windows.Forms.Panel()
		Me.panel3 = New System.Windows.Forms.Panel()
		Me.txtItem = New System.Windows.Forms.TextBox()
		Me.btnSearchItem = New System.Windows.Forms.Button()
		Me.btnClearItem = New System.Windows.Forms.Button()
		Me.btnPrint = New System.Windows.Forms.Button()
		Me.pnHeaderCont = New System.Windows.Forms.Panel()
		Me.btnClose = New System.Windows.Forms.Button()
		Me.label10 = New System.Windows.Forms.Label()
		Me.dg = New System.Windows.Forms.DataGridView()
		Me.pnFooter.SuspendLayout
		Me.panel4.SuspendLayout
		Me.panel2.SuspendLayout
		Me.panel3.SuspendLayout
		Me.pnHeaderCont.SuspendLayout
		CType(Me.dg,System.ComponentModel.ISupportInitialize).BeginInit
		Me.SuspendLayout
		'
		'dt1
		'
		Me.dt1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.dt1.CalendarFont = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.dt1.CustomFormat = "MM/dd/yyyy"
		Me.dt1.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.dt1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me.dt1.Location = New System.Drawing.Point(393, 11)
		Me.dt1.Name = "dt1"
		Me.dt1.ShowUpDown = true
		Me.dt1.Size = New System.Drawing.Size(80, 23)
		Me.dt1.TabIndex = 54
		'
		'lbTotal
		'
		Me.lbTotal.BackColor = System.Drawing.Color.DimGray
		Me.lbTotal.Dock = System.Windows.Forms.DockStyle.Left
		Me.lbTotal.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.lbTotal.ForeColor = System.Drawing.Color.White
		Me.lbTotal.Location = New System.Drawing.Point(202, 0)
		Me.lbTotal.Name = "lbTotal"
		Me.lbTotal.Size = New System.Drawing.Size(90, 24)
		Me.lbTotal.TabIndex = 2
		Me.lbTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lbOnOrder
		'
		Me.lbOnOrder.BackColor = System.Drawing.Color.DimGray
		Me.lbOnOrder.Dock = System.Windows.Forms.DockStyle.Left
		Me.lbOnOrder.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.lbOnOrder.ForeColor = System.Drawing.Color.White
		Me.lbOnOrder.Location = New System.Drawing.Point(151, 0)
		Me.lbOnOrder.Name = "lbOnOrder"
		Me.lbOnOrder.Size = New System.Drawing.Size(51, 24)
		Me.lbOnOrder.TabIndex = 5
		Me.lbOnOrder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'label2
		'
		Me.label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.label2.AutoSize = true
		Me.label2.Location = New System.Drawing.Point(310, 16)
		Me.label2.Name = "label2"
		Me.label2.Size = New System.Drawing.Size(82, 13)
		Me.label2.TabIndex = 56
		Me.label2.Text = "Inventory Date"
		'
		'pnFooter
		'
		Me.pnFooter.BackColor = System.Drawing.Color.DimGray
		Me.pnFooter.Controls.Add(Me.lbTotal)
		Me.pnFooter.Controls.Add(Me.lbOnOrder)
		Me.pnFooter.Controls.Add(Me.lbQty)
		Me.pnFooter.Controls.Add(Me.label4)
		Me.pnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.pnFooter.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.pnFooter.Location = New System.Drawing.Point(0, 422)
		Me.pnFooter.Name = "pnFooter"
		Me.pnFooter.Size = New System.Drawing.Size(743, 24)
		Me.pnFooter.TabIndex = 69
		'
		'lbQty
		'
		Me.lbQty.BackColor = System.Drawing.Color.DimGray
		Me.lbQty.Dock = System.Windows.Forms.DockStyle.Left
		Me.lbQty.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.lbQty.ForeColor = System.Drawing.Color.White
		Me.lbQty.Location = New System.Drawing.Point(100, 0)
		Me.lbQty.Name = "lbQty"
		Me.lbQty.Size = New System.Drawing.Size(51, 24)
		Me.lbQty.TabIndex = 0
		Me.lbQty.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'label4
		'
		Me.label4.BackColor = System.Drawing.Color.DimGray
		Me.label4.Dock = System.Windows.Forms.DockStyle.Left
		Me.label4.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label4.ForeColor = System.Drawing.Color.White
		Me.label4.Location = New System.Drawing.Point(0, 0)
		Me.label4.Name = "label4"
		Me.label4.Size = New System.Drawing.Size(100, 24)
		Me.label4.TabIndex = 4
		Me.label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cmbBreakdown
		'
		Me.cmbBreakdown.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.cmbBreakdown.AutoSize = true
		Me.cmbBreakdown.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.cmbBreakdown.Location = New System.Drawing.Point(477, 24)
		Me.cmbBreakdown.Name = "cmbBreakdown"
		Me.cmbBreakdown.Size = New System.Drawing.Size(102, 17)
		Me.cmbBreakdown.TabIndex = 59
		Me.cmbBreakdown.Text = "Breakdown Inv"
		Me.cmbBreakdown.UseVisualStyleBackColor = true
		'
		'panel4
		'
		Me.panel4.Controls.Add(Me.btnSearch)
		Me.panel4.Controls.Add(Me.cbZero)
		Me.panel4.Controls.Add(Me.panel2)
		Me.panel4.Controls.Add(Me.cmbBreakdown)
		Me.panel4.Controls.Add(Me.label2)
		Me.panel4.Controls.Add(Me.dt1)
		Me.panel4.Controls.Add(Me.btnPrint)
		Me.panel4.Dock = System.Windows.Forms.DockStyle.Top
		Me.panel4.Location = New System.Drawing.Point(0, 32)
		Me.panel4.Name = "panel4"
		Me.panel4.Padding = New System.Windows.Forms.Padding(2)
		Me.panel4.Size = New System.Drawing.Size(743, 78)
		Me.panel4.TabIndex = 67
		AddHandler Me.panel4.Paint, AddressOf Me.Panel4Paint
		'
		'btnSearch
		'
		Me.btnSearch.Dock = System.Windows.Forms.DockStyle.Right
		Me.btnSearch.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnSearch.Location = New System.Drawing.Point(585, 2)
		Me.btnSearch.Name = "btnSearch"
		Me.btnSearch.Size = New System.Drawing.Size(78, 74)
		Me.btnSearch.TabIndex = 47
		Me.btnSearch.Text = "View Data" & Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10) & "[F5]"
		Me.btnSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnSearch.UseVisualStyleBackColor = true
		AddHandler Me.btnSearch.Click, AddressOf Me.BtnSearchClick
		'
		'cbZero
		'
		Me.cbZero.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.cbZero.AutoSize = true
		Me.cbZero.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.cbZero.Checked = true
		Me.cbZero.CheckState = System.Windows.Forms.CheckState.Checked
		Me.cbZero.Location = New System.Drawing.Point(480, 5)
		Me.cbZero.Name = "cbZero"
		Me.cbZero.Size = New System.Drawing.Size(99, 17)
		Me.cbZero.TabIndex = 73
		Me.cbZero.Text = "Show Zero Inv"
		Me.cbZero.UseVisualStyleBackColor = true
		'
		'panel2
		'
		Me.panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.panel2.Controls.Add(Me.panel3)
		Me.panel2.Controls.Add(Me.btnSearchItem)
		Me.panel2.Controls.Add(Me.btnClearItem)
		Me.panel2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.panel2.Location = New System.Drawing.Point(12, 44)
		Me.panel2.Name = "panel2"
		Me.panel2.Size = New System.Drawing.Size(567, 26)
		Me.panel2.TabIndex = 72
		'
		'panel3
		'
		Me.panel3.BackColor = System.Drawing.SystemColors.Control
		Me.panel3.Controls.Add(Me.txtItem)
		Me.panel3.Dock = System.Windows.Forms.DockStyle.Fill
		Me.panel3.Location = New System.Drawing.Point(0, 0)
		Me.panel3.Name = "panel3"
		Me.panel3.Padding = New System.Windows.Forms.Padding(3)
		Me.panel3.Size = New System.Drawing.Size(521, 24)
		Me.panel3.TabIndex = 53
		'
		'txtItem
		'
		Me.txtItem.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txtItem.Dock = System.Windows.Forms.DockStyle.Fill
		Me.txtItem.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtItem.Location = New System.Drawing.Point(3, 3)
		Me.txtItem.Name = "txtItem"
		Me.txtItem.ReadOnly = true
		Me.txtItem.Size = New System.Drawing.Size(515, 18)
		Me.txtItem.TabIndex = 1
		Me.txtItem.TabStop = false
		Me.txtItem.Text = "Search Item [F4]"
		'
		'btnSearchItem
		'
		Me.btnSearchItem.BackColor = System.Drawing.SystemColors.Control
		Me.btnSearchItem.Dock = System.Windows.Forms.DockStyle.Right
		Me.btnSearchItem.FlatAppearance.BorderSize = 0
		Me.btnSearchItem.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnSearchItem.Image = CType(resources.GetObject("btnSearchItem.Image"),System.Drawing.Image)
		Me.btnSearchItem.Location = New System.Drawing.Point(521, 0)
		Me.btnSearchItem.Name = "btnSearchItem"
		Me.btnSearchItem.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)
		Me.btnSearchItem.Size = New System.Drawing.Size(22, 24)
		Me.btnSearchItem.TabIndex = 1
		Me.btnSearchItem.TabStop = false
		Me.btnSearchItem.UseVisualStyleBackColor = false
		AddHandler Me.btnSearchItem.Click, AddressOf Me.BtnSearchItemClick
		'
		'btnClearItem
		'
		Me.btnClearItem.BackColor = System.Drawing.SystemColors.Control
		Me.btnClearItem.Dock = System.Windows.Forms.DockStyle.Right
		Me.btnClearItem.FlatAppearance.BorderSize = 0
		Me.btnClearItem.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnClearItem.Image = CType(resources.GetObject("btnClearItem.Image"),System.Drawing.Image)
		Me.btnClearItem.Location = New System.Drawing.Point(543, 0)
		Me.btnClearItem.Name = "btnClearItem"
		Me.btnClearItem.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)
		Me.btnClearItem.Size = New System.Drawing.Size(22, 24)
		Me.btnClearItem.TabIndex = 2
		Me.btnClearItem.TabStop = false
		Me.btnClearItem.UseVisualStyleBackColor = false
		AddHandler Me.btnClearItem.Click, AddressOf Me.BtnClearItemClick
		'
		'btnPrint
		'
		Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
		Me.btnPrint.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnPrint.Location = New System.Drawing.Point(663, 2)
		Me.btnPrint.Name = "btnPrint"
		Me.btnPrint.Size = New System.Drawing.Size(78, 74)
		Me.btnPrint.TabIndex = 48
		Me.btnPrint.Text = "Print" & Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10) & "[F12]"
		Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnPrint.UseVisualStyleBackColor = true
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
		Me.pnHeaderCont.Size = New System.Drawing.Size(743, 32)
		Me.pnHeaderCont.TabIndex = 66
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
		Me.btnClose.Location = New System.Drawing.Point(699, 0)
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
		Me.label10.Text = "MASTER INVENTORY"
		Me.label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
		Me.dg.Location = New System.Drawing.Point(12, 181)
		Me.dg.Name = "dg"
		Me.dg.ReadOnly = true
		Me.dg.RowHeadersVisible = false
		Me.dg.RowHeadersWidth = 28
		Me.dg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.dg.Size = New System.Drawing.Size(675, 57)
		Me.dg.TabIndex = 68
		'
		'FRMINVENTORY
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(743, 446)
		Me.Controls.Add(Me.pnFooter)
		Me.Controls.Add(Me.panel4)
		Me.Controls.Add(Me.pnHeaderCont)
		Me.Controls.Add(Me.dg)
		Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.KeyPreview = true
		Me.Name = "FRMINVENTORY"
		Me.Text = "FRMINVENTORY"
		AddHandler Load, AddressOf Me.FRMINVENTORYLoad
		AddHandler KeyDown, AddressOf Me.FRMINVENTORYKeyDown
		AddHandler Resize, AddressOf Me.FRMINVENTORYResize
		Me.pnFooter.ResumeLayout(false)
		Me.panel4.ResumeLayout(false)
		Me.panel4.PerformLayout
		Me.panel2.ResumeLayout(false)
		Me.panel3.ResumeLayout(false)
		Me.panel3.PerformLayout
		Me.pnHeaderCont.ResumeLayout(false)
		CType(Me.dg,System.ComponentModel.ISupportInitialize).EndInit
		Me.ResumeLayout(false)
	End Sub
	Private dg As System.Windows.Forms.DataGridView
	Private label10 As System.Windows.Forms.Label
	Private btnClose As System.Windows.Forms.Button
	Private pnHeaderCont As System.Windows.Forms.Panel
	Private btnPrint As System.Windows.Forms.Button
	Private btnClearItem As System.Windows.Forms.Button
	Private btnSearchItem As System.Windows.Forms.Button
	Private txtItem As System.Windows.Forms.TextBox
	Private panel3 As System.Windows.Forms.Panel
	Private panel2 As System.Windows.Forms.Panel
	Private cbZero As System.Windows.Forms.CheckBox
	Private btnSearch As System.Windows.Forms.Button
	Private panel4 As System.Windows.Forms.Panel
	Private cmbBreakdown As System.Windows.Forms.CheckBox
	Private label4 As System.Windows.Forms.Label
	Private lbQty As System.Windows.Forms.Label
	Private pnFooter As System.Windows.Forms.Panel
	Private label2 As System.Windows.Forms.Label
	Private lbOnOrder As System.Windows.Forms.Label
	Private lbTotal As System.Windows.Forms.Label
	Private dt1 As System.Windows.Forms.DateTimePicker
End Class
