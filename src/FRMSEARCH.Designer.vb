<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMSEARCH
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
		Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Me.label1 = New System.Windows.Forms.Label()
		Me.txtSearch = New System.Windows.Forms.TextBox()
		Me.dg = New System.Windows.Forms.DataGridView()
		CType(Me.dg,System.ComponentModel.ISupportInitialize).BeginInit
		Me.SuspendLayout
		'
		'label1
		'
		Me.label1.AutoSize = true
		Me.label1.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label1.Location = New System.Drawing.Point(12, 15)
		Me.label1.Name = "label1"
		Me.label1.Text = "Search"
		'
		'txtSearch
		'
		Me.txtSearch.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtSearch.Location = New System.Drawing.Point(80, 12)
		Me.txtSearch.Name = "txtSearch"
		Me.txtSearch.Size = New System.Drawing.Size(468, 29)
		Me.txtSearch.TabIndex = 1
		AddHandler Me.txtSearch.TextChanged, AddressOf Me.TxtSearchTextChanged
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
		Me.dg.MultiSelect = false
		Me.dg.ReadOnly = true
		Me.dg.RowHeadersVisible = false
		Me.dg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.dg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.dg.Location = New System.Drawing.Point(12, 50)
		Me.dg.Name = "dg"
		Me.dg.Size = New System.Drawing.Size(536, 338)
		Me.dg.TabIndex = 2
		AddHandler Me.dg.CellDoubleClick, AddressOf Me.DgCellDoubleClick
		'
		'FRMSEARCH
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(560, 400)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.MaximizeBox = false
		Me.MinimizeBox = false
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Controls.Add(Me.dg)
		Me.Controls.Add(Me.txtSearch)
		Me.Controls.Add(Me.label1)
		Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.KeyPreview = true
		Me.Name = "FRMSEARCH"
		Me.Text = "SEARCH"
		AddHandler Load, AddressOf Me.FRMSEARCHLoad
		AddHandler KeyDown, AddressOf Me.FRMSEARCHKeyDown
		CType(Me.dg,System.ComponentModel.ISupportInitialize).EndInit
		Me.ResumeLayout(false)
		Me.PerformLayout
	End Sub
	Private label1 As System.Windows.Forms.Label
	Private txtSearch As System.Windows.Forms.TextBox
	Private dg As System.Windows.Forms.DataGridView
End Class
