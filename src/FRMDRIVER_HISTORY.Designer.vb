Partial Class FRMDRIVER_HISTORY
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
		Dim dataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim dataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Me.dg = New System.Windows.Forms.DataGridView()
		Me.pnHeaderCont = New System.Windows.Forms.Panel()
		Me.label10 = New System.Windows.Forms.Label()
		Me.btnView = New System.Windows.Forms.Button()
		Me.btnNew = New System.Windows.Forms.Button()
		Me.btnEdit = New System.Windows.Forms.Button()
		Me.panel4 = New System.Windows.Forms.Panel()
		Me.btnDelete = New System.Windows.Forms.Button()
		CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.pnHeaderCont.SuspendLayout()
		Me.panel4.SuspendLayout()
		Me.SuspendLayout()
		'
		'dg
		'
		Me.dg.AllowUserToAddRows = False
		Me.dg.AllowUserToDeleteRows = False
		dataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
		Me.dg.AlternatingRowsDefaultCellStyle = dataGridViewCellStyle1
		Me.dg.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
		Me.dg.BackgroundColor = System.Drawing.SystemColors.Window
		Me.dg.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.dg.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
		dataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		dataGridViewCellStyle2.BackColor = System.Drawing.Color.DimGray
		dataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		dataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
		dataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
		dataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		dataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dg.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle2
		Me.dg.ColumnHeadersHeight = 28
		Me.dg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
		Me.dg.EnableHeadersVisualStyles = false
		Me.dg.GridColor = System.Drawing.Color.LightGray
		Me.dg.Location = New System.Drawing.Point(80, 141)
		Me.dg.Name = "dg"
		Me.dg.ReadOnly = true
		Me.dg.RowHeadersVisible = false
		Me.dg.RowHeadersWidth = 28
		Me.dg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.dg.Size = New System.Drawing.Size(491, 176)
		Me.dg.TabIndex = 72
		'
		'pnHeaderCont
		'
		Me.pnHeaderCont.BackColor = System.Drawing.Color.DimGray
		Me.pnHeaderCont.Controls.Add(Me.label10)
		Me.pnHeaderCont.Dock = System.Windows.Forms.DockStyle.Top
		Me.pnHeaderCont.Location = New System.Drawing.Point(0, 0)
		Me.pnHeaderCont.Name = "pnHeaderCont"
		Me.pnHeaderCont.Size = New System.Drawing.Size(687, 32)
		Me.pnHeaderCont.TabIndex = 74
		'
		'label10
		'
		Me.label10.Dock = System.Windows.Forms.DockStyle.Left
		Me.label10.Font = New System.Drawing.Font("Segoe UI Black", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label10.ForeColor = System.Drawing.Color.White
		Me.label10.Location = New System.Drawing.Point(0, 0)
		Me.label10.Name = "label10"
		Me.label10.Size = New System.Drawing.Size(326, 32)
		Me.label10.TabIndex = 0
		Me.label10.Text = "Driver Working History"
		Me.label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'btnView
		'
		Me.btnView.Dock = System.Windows.Forms.DockStyle.Right
		Me.btnView.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnView.Location = New System.Drawing.Point(373, 2)
		Me.btnView.Name = "btnView"
		Me.btnView.Size = New System.Drawing.Size(78, 64)
		Me.btnView.TabIndex = 55
		Me.btnView.Text = "View" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[F5]"
		Me.btnView.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnView.UseVisualStyleBackColor = true
		AddHandler Me.btnView.Click, AddressOf Me.BtnViewClick
		'
		'btnNew
		'
		Me.btnNew.Dock = System.Windows.Forms.DockStyle.Right
		Me.btnNew.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnNew.Location = New System.Drawing.Point(451, 2)
		Me.btnNew.Name = "btnNew"
		Me.btnNew.Size = New System.Drawing.Size(78, 64)
		Me.btnNew.TabIndex = 3
		Me.btnNew.Text = "New" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[F1]"
		Me.btnNew.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnNew.UseVisualStyleBackColor = true
		AddHandler Me.btnNew.Click, AddressOf Me.BtnNewClick
		'
		'btnEdit
		'
		Me.btnEdit.Dock = System.Windows.Forms.DockStyle.Right
		Me.btnEdit.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnEdit.Location = New System.Drawing.Point(529, 2)
		Me.btnEdit.Name = "btnEdit"
		Me.btnEdit.Size = New System.Drawing.Size(78, 64)
		Me.btnEdit.TabIndex = 72
		Me.btnEdit.Text = "Edit"
		Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnEdit.UseVisualStyleBackColor = true
		AddHandler Me.btnEdit.Click, AddressOf Me.BtnEditClick
		'
		'panel4
		'
		Me.panel4.Controls.Add(Me.btnView)
		Me.panel4.Controls.Add(Me.btnNew)
		Me.panel4.Controls.Add(Me.btnEdit)
		Me.panel4.Controls.Add(Me.btnDelete)
		Me.panel4.Dock = System.Windows.Forms.DockStyle.Top
		Me.panel4.Location = New System.Drawing.Point(0, 32)
		Me.panel4.Name = "panel4"
		Me.panel4.Padding = New System.Windows.Forms.Padding(2)
		Me.panel4.Size = New System.Drawing.Size(687, 68)
		Me.panel4.TabIndex = 73
		'
		'btnDelete
		'
		Me.btnDelete.Dock = System.Windows.Forms.DockStyle.Right
		Me.btnDelete.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnDelete.Location = New System.Drawing.Point(607, 2)
		Me.btnDelete.Name = "btnDelete"
		Me.btnDelete.Size = New System.Drawing.Size(78, 64)
		Me.btnDelete.TabIndex = 73
		Me.btnDelete.Text = "Delete"
		Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnDelete.UseVisualStyleBackColor = true
		AddHandler Me.btnDelete.Click, AddressOf Me.BtnDeleteClick
		'
		'FRMDRIVER_HISTORY
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(687, 420)
		Me.Controls.Add(Me.dg)
		Me.Controls.Add(Me.panel4)
		Me.Controls.Add(Me.pnHeaderCont)
		Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.KeyPreview = true
		Me.MaximizeBox = false
		Me.MinimizeBox = false
		Me.Name = "FRMDRIVER_HISTORY"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "HISTORY"
		AddHandler Load, AddressOf Me.FRMDRIVER_HISTORYLoad
		AddHandler KeyDown, AddressOf Me.FRMDRIVER_HISTORYKeyDown
		CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnHeaderCont.ResumeLayout(false)
		Me.panel4.ResumeLayout(false)
		Me.ResumeLayout(false)
	End Sub
	Private btnDelete As System.Windows.Forms.Button
	Private panel4 As System.Windows.Forms.Panel
	Private btnEdit As System.Windows.Forms.Button
	Private btnNew As System.Windows.Forms.Button
	Private btnView As System.Windows.Forms.Button
	Private label10 As System.Windows.Forms.Label
	Private pnHeaderCont As System.Windows.Forms.Panel
	Private dg As System.Windows.Forms.DataGridView
End Class
