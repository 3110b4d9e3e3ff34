<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMDASHBOARD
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMDASHBOARD))
		Me.pnHeaderCont = New System.Windows.Forms.Panel()
		Me.btnClose = New System.Windows.Forms.Button()
		Me.label10 = New System.Windows.Forms.Label()
		Me.label1 = New System.Windows.Forms.Label()
		Me.lbCOH = New System.Windows.Forms.Label()
		Me.label2 = New System.Windows.Forms.Label()
		Me.lbCIB = New System.Windows.Forms.Label()
		Me.label3 = New System.Windows.Forms.Label()
		Me.lbDispatched = New System.Windows.Forms.Label()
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
		Me.pnHeaderCont.Size = New System.Drawing.Size(828, 32)
		Me.pnHeaderCont.TabIndex = 78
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
		Me.btnClose.Location = New System.Drawing.Point(784, 0)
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
		Me.label10.Text = "DASHBOARD"
		Me.label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'label1
		'
		Me.label1.AutoSize = true
		Me.label1.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label1.Location = New System.Drawing.Point(24, 60)
		Me.label1.Name = "label1"
		Me.label1.Text = "Cash on Hand (opening today)"
		'
		'lbCOH
		'
		Me.lbCOH.AutoSize = true
		Me.lbCOH.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.lbCOH.Location = New System.Drawing.Point(24, 84)
		Me.lbCOH.Name = "lbCOH"
		Me.lbCOH.Text = "0.00"
		'
		'label2
		'
		Me.label2.AutoSize = true
		Me.label2.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label2.Location = New System.Drawing.Point(24, 140)
		Me.label2.Name = "label2"
		Me.label2.Text = "Cash in Bank (opening today)"
		'
		'lbCIB
		'
		Me.lbCIB.AutoSize = true
		Me.lbCIB.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.lbCIB.Location = New System.Drawing.Point(24, 164)
		Me.lbCIB.Name = "lbCIB"
		Me.lbCIB.Text = "0.00"
		'
		'label3
		'
		Me.label3.AutoSize = true
		Me.label3.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.label3.Location = New System.Drawing.Point(24, 220)
		Me.label3.Name = "label3"
		Me.label3.Text = "Units Dispatched Today"
		'
		'lbDispatched
		'
		Me.lbDispatched.AutoSize = true
		Me.lbDispatched.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.lbDispatched.Location = New System.Drawing.Point(24, 244)
		Me.lbDispatched.Name = "lbDispatched"
		Me.lbDispatched.Text = "0.00"
		'
		'FRMDASHBOARD
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(828, 572)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Controls.Add(Me.lbDispatched)
		Me.Controls.Add(Me.label3)
		Me.Controls.Add(Me.lbCIB)
		Me.Controls.Add(Me.label2)
		Me.Controls.Add(Me.lbCOH)
		Me.Controls.Add(Me.label1)
		Me.Controls.Add(Me.pnHeaderCont)
		Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.KeyPreview = true
		Me.Name = "FRMDASHBOARD"
		Me.Text = "FRMDASHBOARD"
		AddHandler Load, AddressOf Me.FRMDASHBOARDLoad
		AddHandler KeyDown, AddressOf Me.FRMDASHBOARDKeyDown
		Me.pnHeaderCont.ResumeLayout(false)
		Me.ResumeLayout(false)
		Me.PerformLayout
	End Sub
	Private pnHeaderCont As System.Windows.Forms.Panel
	Private btnClose As System.Windows.Forms.Button
	Private label10 As System.Windows.Forms.Label
	Private label1 As System.Windows.Forms.Label
	Private lbCOH As System.Windows.Forms.Label
	Private label2 As System.Windows.Forms.Label
	Private lbCIB As System.Windows.Forms.Label
	Private label3 As System.Windows.Forms.Label
	Private lbDispatched As System.Windows.Forms.Label
End Class
