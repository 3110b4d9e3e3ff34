<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMUSER_MANAGE
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Designer variable used to keep track of non-visual components.
	''' </summary>
	Private components As System.ComponentModel.IContainer
	
	''' <summary>
	''' Disposes resources used by the form.
	''' </summary>
	''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If components IsNot Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub
	
	''' <summary>
	''' This method is required for Windows Forms designer support.
	''' Do not change the method contents inside the source code editor. The Forms designer might
	''' not be able to load this method if it was changed manually.
	''' </summary>
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMUSER_MANAGE))
		Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Me.panel4 = New System.Windows.Forms.Panel()
		Me.btnSearch = New System.Windows.Forms.Button()
		Me.btnNew = New System.Windows.Forms.Button()
		Me.btnDelete = New System.Windows.Forms.Button()
		Me.btnForce = New System.Windows.Forms.Button()
		Me.btnClose = New System.Windows.Forms.Button()
		Me.dg = New System.Windows.Forms.DataGridView()
		Me.pnHeaderCont = New System.Windows.Forms.Panel()
		Me.label10 = New System.Windows.Forms.Label()
		Me.panel4.SuspendLayout
		CType(Me.dg,System.ComponentModel.ISupportInitialize).BeginInit
		Me.pnHeaderCont.SuspendLayout
		Me.SuspendLayout
		'
		'panel4
		'
		Me.panel4.Controls.Add(Me.btnSearch)
		Me.panel4.Controls.Add(Me.btnNew)
		Me.panel4.Controls.Add(Me.btnDelete)
		Me.panel4.Controls.Add(Me.btnForce)
		Me.panel4.Dock = System.Windows.Forms.DockStyle.Top
		Me.panel4.Location = New System.Drawing.Point(0, 32)
		Me.panel4.Name = "panel4"
		Me.panel4.Padding = New System.Windows.Forms.Padding(2)
		Me.panel4.Size = New System.Drawing.Size(670, 68)
		Me.panel4.TabIndex = 68
		'
		'btnSearch
		'
		Me.btnSearch.Dock = System.Windows.Forms.DockStyle.Right
		Me.btnSearch.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnSearch.Location = New System.Drawing.Point(316, 2)
		Me.btnSearch.Name = "btnSearch"
		Me.btnSearch.Size = New System.Drawing.Size(88, 64)
		Me.btnSearch.TabIndex = 2
		Me.btnSearch.Text = "View Data"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"[F5]"
		Me.btnSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnSearch.UseVisualStyleBackColor = true
		AddHandler Me.btnSearch.Click, AddressOf Me.BtnSearchClick
		'
		'btnNew
		'
		Me.btnNew.Dock = System.Windows.Forms.DockStyle.Right
		Me.btnNew.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnNew.Location = New System.Drawing.Point(404, 2)
		Me.btnNew.Name = "btnNew"
		Me.btnNew.Size = New System.Drawing.Size(88, 64)
		Me.btnNew.TabIndex = 3
		Me.btnNew.Text = "Create New"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"[F1]"
		Me.btnNew.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnNew.UseVisualStyleBackColor = true
		AddHandler Me.btnNew.Click, AddressOf Me.BtnNewClick
		'
		'btnDelete
		'
		Me.btnDelete.Dock = System.Windows.Forms.DockStyle.Right
		Me.btnDelete.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnDelete.Location = New System.Drawing.Point(492, 2)
		Me.btnDelete.Name = "btnDelete"
		Me.btnDelete.Size = New System.Drawing.Size(88, 64)
		Me.btnDelete.TabIndex = 5
		Me.btnDelete.Text = "Delete Data"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"[Del]"
		Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnDelete.UseVisualStyleBackColor = true
		AddHandler Me.btnDelete.Click, AddressOf Me.BtnDeleteClick
		'
		'btnForce
		'
		Me.btnForce.Dock = System.Windows.Forms.DockStyle.Right
		Me.btnForce.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnForce.Location = New System.Drawing.Point(580, 2)
		Me.btnForce.Name = "btnForce"
		Me.btnForce.Size = New System.Drawing.Size(88, 64)
		Me.btnForce.TabIndex = 54
		Me.btnForce.Text = "Force Change Password"
		Me.btnForce.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnForce.UseVisualStyleBackColor = true
		AddHandler Me.btnForce.Click, AddressOf Me.BtnForceClick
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
		Me.btnClose.Location = New System.Drawing.Point(626, 0)
		Me.btnClose.Name = "btnClose"
		Me.btnClose.Size = New System.Drawing.Size(44, 32)
		Me.btnClose.TabIndex = 89
		Me.btnClose.UseVisualStyleBackColor = false
		AddHandler Me.btnClose.Click, AddressOf Me.BtnCloseClick
		'
		'dg
		'
		Me.dg.AllowUserToAddRows = false
		Me.dg.AllowUserToDeleteRows = false
		DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
		Me.dg.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
		Me.dg.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
		Me.dg.BackgroundColor = System.Drawing.SystemColors.Window
		Me.dg.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.dg.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
		DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		DataGridViewCellStyle4.BackColor = System.Drawing.Color.DimGray
		DataGridViewCellStyle4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
		DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dg.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
		Me.dg.ColumnHeadersHeight = 28
		Me.dg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
		Me.dg.EnableHeadersVisualStyles = false
		Me.dg.GridColor = System.Drawing.Color.LightGray
		Me.dg.Location = New System.Drawing.Point(76, 165)
		Me.dg.Name = "dg"
		Me.dg.ReadOnly = true
		Me.dg.RowHeadersVisible = false
		Me.dg.RowHeadersWidth = 28
		Me.dg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.dg.Size = New System.Drawing.Size(447, 100)
		Me.dg.TabIndex = 66
		'
		'pnHeaderCont
		'
		Me.pnHeaderCont.BackColor = System.Drawing.Color.DimGray
		Me.pnHeaderCont.Controls.Add(Me.btnClose)
		Me.pnHeaderCont.Controls.Add(Me.label10)
		Me.pnHeaderCont.Dock = System.Windows.Forms.DockStyle.Top
		Me.pnHeaderCont.Location = New System.Drawing.Point(0, 0)
		Me.pnHeaderCont.Name = "pnHeaderCont"
		Me.pnHeaderCont.Size = New System.Drawing.Size(670, 32)
		Me.pnHeaderCont.TabIndex = 67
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
		Me.label10.Text = "USER MANAGEMENT"
		Me.label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'FRMUSER_MANAGE
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(670, 407)
		Me.Controls.Add(Me.panel4)
		Me.Controls.Add(Me.dg)
		Me.Controls.Add(Me.pnHeaderCont)
		Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.KeyPreview = true
		Me.Name = "FRMUSER_MANAGE"
		Me.Text = "FRMUSER_MANAGE"
		AddHandler Load, AddressOf Me.FRMUSER_MANAGELoad
		AddHandler KeyDown, AddressOf Me.FRMUSER_MANAGEKeyDown
		Me.panel4.ResumeLayout(false)
		CType(Me.dg,System.ComponentModel.ISupportInitialize).EndInit
		Me.pnHeaderCont.ResumeLayout(false)
		Me.ResumeLayout(false)
	End Sub
	Private btnClose As System.Windows.Forms.Button
	Private btnForce As System.Windows.Forms.Button
	Private btnDelete As System.Windows.Forms.Button
	Private btnNew As System.Windows.Forms.Button
	Private btnSearch As System.Windows.Forms.Button
	Private panel4 As System.Windows.Forms.Panel
	Private pnHeaderCont As System.Windows.Forms.Panel
	Private label10 As System.Windows.Forms.Label
	Private dg As System.Windows.Forms.DataGridView
End Class
