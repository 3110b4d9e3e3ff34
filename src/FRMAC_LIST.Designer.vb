Partial Class FRMAC_LIST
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
		Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Me.btnView = New System.Windows.Forms.Button
		Me.dg = New System.Windows.Forms.DataGridView
		Me.btnEdit = New System.Windows.Forms.Button
		Me.btnNew = New System.Windows.Forms.Button
		Me.panel4 = New System.Windows.Forms.Panel
		Me.label10 = New System.Windows.Forms.Label
		Me.pnHeaderCont = New System.Windows.Forms.Panel
		CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit
		Me.panel4.SuspendLayout
		Me.pnHeaderCont.SuspendLayout
		Me.SuspendLayout
		'
		'btnView
		'
		Me.btnView.Dock = System.Windows.Forms.DockStyle.Right
		Me.btnView.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnView.Location = New System.Drawing.Point(540, 2)
		Me.btnView.Name = "btnView"
		Me.btnView.Size = New System.Drawing.Size(78, 64)
		Me.btnView.TabIndex = 55
		Me.btnView.Text = "View"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"[F5]"
		Me.btnView.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnView.UseVisualStyleBackColor = true
		AddHandler Me.btnView.Click, AddressOf Me.BtnViewClick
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
		Me.dg.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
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
		Me.dg.Location = New System.Drawing.Point(106, 176)
		Me.dg.Name = "dg"
		Me.dg.ReadOnly = true
		Me.dg.RowHeadersVisible = false
		Me.dg.RowHeadersWidth = 28
		Me.dg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.dg.Size = New System.Drawing.Size(491, 176)
		Me.dg.TabIndex = 75
		'
		'btnEdit
		'
		Me.btnEdit.Dock = System.Windows.Forms.DockStyle.Right
		Me.btnEdit.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnEdit.Location = New System.Drawing.Point(696, 2)
		Me.btnEdit.Name = "btnEdit"
		Me.btnEdit.Size = New System.Drawing.Size(78, 64)
		Me.btnEdit.TabIndex = 72
		Me.btnEdit.Text = "Edit"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"[F2]"
		Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnEdit.UseVisualStyleBackColor = true
		AddHandler Me.btnEdit.Click, AddressOf Me.BtnEditClick
		'
		'btnNew
		'
		Me.btnNew.Dock = System.Windows.Forms.DockStyle.Right
		Me.btnNew.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.btnNew.Location = New System.Drawing.Point(618, 2)
		Me.btnNew.Name = "btnNew"
		Me.btnNew.Size = New System.Drawing.Size(78, 64)
		Me.btnNew.TabIndex = 3
		Me.btnNew.Text = "New"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"[F1]"
		Me.btnNew.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnNew.UseVisualStyleBackColor = true
		AddHandler Me.btnNew.Click, AddressOf Me.BtnNewClick
		'
		'panel4
		'
		Me.panel4.Controls.Add(Me.btnView)
		Me.panel4.Controls.Add(Me.btnNew)
		Me.panel4.Controls.Add(Me.btnEdit)
		Me.panel4.Dock = System.Windows.Forms.DockStyle.Top
		Me.panel4.Location = New System.Drawing.Point(0, 32)
		Me.panel4.Name = "panel4"
		Me.panel4.Padding = New System.Windows.Forms.Padding(2)
		Me.panel4.Size = New System.Drawing.Size(776, 68)
		Me.panel4.TabIndex = 76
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
		Me.label10.Text = "AIRCON LIST"
		Me.label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'pnHeaderCont
		'
		Me.pnHeaderCont.BackColor = System.Drawing.Color.DimGray
		Me.pnHeaderCont.Controls.Add(Me.label10)
		Me.pnHeaderCont.Dock = System.Windows.Forms.DockStyle.Top
		Me.pnHeaderCont.Location = New System.Drawing.Point(0, 0)
		Me.pnHeaderCont.Name = "pnHeaderCont"
		Me.pnHeaderCont.Size = New System.Drawing.Size(776, 32)
		Me.pnHeaderCont.TabIndex = 77
		'
		'FRMAC_LIST
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(776, 512)
		Me.Controls.Add(Me.dg)
		Me.Controls.Add(Me.panel4)
		Me.Controls.Add(Me.pnHeaderCont)
		Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.KeyPreview = true
		Me.MaximizeBox = false
		Me.MinimizeBox = false
		Me.Name = "FRMAC_LIST"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "AIRCON MAINTENANCE"
		AddHandler Load, AddressOf Me.FRMAC_LISTLoad
		AddHandler KeyDown, AddressOf Me.FRMAC_LISTKeyDown
		CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit
		Me.panel4.ResumeLayout(false)
		Me.pnHeaderCont.ResumeLayout(false)
		Me.ResumeLayout(false)
	End Sub
	Private btnView As System.Windows.Forms.Button
	Private dg As System.Windows.Forms.DataGridView
	Private btnEdit As System.Windows.Forms.Button
	Private btnNew As System.Windows.Forms.Button
	Private panel4 As System.Windows.Forms.Panel
	Private label10 As System.Windows.Forms.Label
	Private pnHeaderCont As System.Windows.Forms.Panel
End Class
