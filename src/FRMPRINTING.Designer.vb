Partial Class FRMPRINTING
	Inherits System.Windows.Forms.Form
	
	Private ppc As System.Windows.Forms.PrintPreviewControl

	
	Private components As System.ComponentModel.IContainer
    Private cbGrid As System.Windows.Forms.CheckBox
	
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
        Me.nuright = New System.Windows.Forms.NumericUpDown()
        Me.cbGrid = New System.Windows.Forms.CheckBox()
        Me.nutop = New System.Windows.Forms.NumericUpDown()
        Me.label6 = New System.Windows.Forms.Label()
        Me.label7 = New System.Windows.Forms.Label()
        Me.nubot = New System.Windows.Forms.NumericUpDown()
        Me.nuleft = New System.Windows.Forms.NumericUpDown()
        Me.label1 = New System.Windows.Forms.Label()
        Me.pd = New System.Drawing.Printing.PrintDocument()
        Me.label8 = New System.Windows.Forms.Label()
        Me.groupBox3 = New System.Windows.Forms.GroupBox()
        Me.rbLandscape = New System.Windows.Forms.RadioButton()
        Me.rbPortrait = New System.Windows.Forms.RadioButton()
        Me.txtFrom = New System.Windows.Forms.TextBox()
        Me.cmbPaper = New System.Windows.Forms.ComboBox()
        Me.cmbPrinter = New System.Windows.Forms.ComboBox()
        Me.btnPreview = New System.Windows.Forms.Button()
        Me.txtTo = New System.Windows.Forms.TextBox()
        Me.label5 = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.cmbZoom = New System.Windows.Forms.ComboBox()
        Me.label2 = New System.Windows.Forms.Label()
        Me.label10 = New System.Windows.Forms.Label()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.label11 = New System.Windows.Forms.Label()
        Me.ppc = New System.Windows.Forms.PrintPreviewControl()
        Me.label9 = New System.Windows.Forms.Label()
        Me.groupBox2 = New System.Windows.Forms.GroupBox()
        Me.label4 = New System.Windows.Forms.Label()
        Me.pdClone = New System.Drawing.Printing.PrintDocument()
        Me.nudPreview = New System.Windows.Forms.NumericUpDown()
        Me.groupBox1 = New System.Windows.Forms.GroupBox()
        CType(Me.nuright, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nutop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nubot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nuleft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox3.SuspendLayout()
        Me.groupBox2.SuspendLayout()
        CType(Me.nudPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'nuright
        '
        Me.nuright.DecimalPlaces = 2
        Me.nuright.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.nuright.Location = New System.Drawing.Point(63, 83)
        Me.nuright.Name = "nuright"
        Me.nuright.Size = New System.Drawing.Size(47, 23)
        Me.nuright.TabIndex = 8
        Me.nuright.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        AddHandler Me.nuright.ValueChanged, AddressOf Me.NurightValueChanged
        '
        'cbGrid
        '
        Me.cbGrid.AutoSize = True
        Me.cbGrid.Checked = True
        Me.cbGrid.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbGrid.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbGrid.Location = New System.Drawing.Point(163, 198)
        Me.cbGrid.Name = "cbGrid"
        Me.cbGrid.Size = New System.Drawing.Size(70, 19)
        Me.cbGrid.TabIndex = 75
        Me.cbGrid.Text = "Grid line"
        Me.cbGrid.UseVisualStyleBackColor = True
        AddHandler Me.cbGrid.CheckedChanged, AddressOf Me.CbGridCheckedChanged
        '
        'nutop
        '
        Me.nutop.DecimalPlaces = 2
        Me.nutop.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.nutop.Location = New System.Drawing.Point(10, 38)
        Me.nutop.Name = "nutop"
        Me.nutop.Size = New System.Drawing.Size(47, 23)
        Me.nutop.TabIndex = 5
        Me.nutop.Value = New Decimal(New Integer() {1, 0, 0, 0})
        AddHandler Me.nutop.ValueChanged, AddressOf Me.NutopValueChanged
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label6.Location = New System.Drawing.Point(4, 55)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(60, 15)
        Me.label6.TabIndex = 68
        Me.label6.Text = "Paper Size"
        '
        'label7
        '
        Me.label7.AutoSize = True
        Me.label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label7.Location = New System.Drawing.Point(4, 9)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(42, 15)
        Me.label7.TabIndex = 67
        Me.label7.Text = "Printer"
        '
        'nubot
        '
        Me.nubot.DecimalPlaces = 2
        Me.nubot.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.nubot.Location = New System.Drawing.Point(63, 38)
        Me.nubot.Name = "nubot"
        Me.nubot.Size = New System.Drawing.Size(47, 23)
        Me.nubot.TabIndex = 6
        Me.nubot.Value = New Decimal(New Integer() {6, 0, 0, 65536})
        AddHandler Me.nubot.ValueChanged, AddressOf Me.NubotValueChanged
        '
        'nuleft
        '
        Me.nuleft.DecimalPlaces = 2
        Me.nuleft.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.nuleft.Location = New System.Drawing.Point(10, 83)
        Me.nuleft.Name = "nuleft"
        Me.nuleft.Size = New System.Drawing.Size(47, 23)
        Me.nuleft.TabIndex = 7
        Me.nuleft.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Location = New System.Drawing.Point(8, 22)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(26, 15)
        Me.label1.TabIndex = 9
        Me.label1.Text = "Top"
        '
        'pd
        '
        AddHandler Me.pd.PrintPage, AddressOf Me.DrawPageAsImage
        '
        'label8
        '
        Me.label8.AutoSize = True
        Me.label8.Location = New System.Drawing.Point(10, 23)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(35, 15)
        Me.label8.TabIndex = 24
        Me.label8.Text = "From"
        '
        'groupBox3
        '
        Me.groupBox3.Controls.Add(Me.rbLandscape)
        Me.groupBox3.Controls.Add(Me.rbPortrait)
        Me.groupBox3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupBox3.Location = New System.Drawing.Point(6, 225)
        Me.groupBox3.Name = "groupBox3"
        Me.groupBox3.Size = New System.Drawing.Size(121, 76)
        Me.groupBox3.TabIndex = 74
        Me.groupBox3.TabStop = False
        Me.groupBox3.Text = "Orientation"
        '
        'rbLandscape
        '
        Me.rbLandscape.AutoSize = True
        Me.rbLandscape.Location = New System.Drawing.Point(17, 46)
        Me.rbLandscape.Name = "rbLandscape"
        Me.rbLandscape.Size = New System.Drawing.Size(81, 19)
        Me.rbLandscape.TabIndex = 1
        Me.rbLandscape.Text = "Landscape"
        Me.rbLandscape.UseVisualStyleBackColor = True
        AddHandler Me.rbLandscape.CheckedChanged, AddressOf Me.RbLandscapeCheckedChanged
        '
        'rbPortrait
        '
        Me.rbPortrait.AutoSize = True
        Me.rbPortrait.Checked = True
        Me.rbPortrait.Location = New System.Drawing.Point(17, 22)
        Me.rbPortrait.Name = "rbPortrait"
        Me.rbPortrait.Size = New System.Drawing.Size(64, 19)
        Me.rbPortrait.TabIndex = 0
        Me.rbPortrait.TabStop = True
        Me.rbPortrait.Text = "Portrait"
        Me.rbPortrait.UseVisualStyleBackColor = True
        AddHandler Me.rbPortrait.CheckedChanged, AddressOf Me.RbPortraitCheckedChanged
        '
        'txtFrom
        '
        Me.txtFrom.Location = New System.Drawing.Point(12, 40)
        Me.txtFrom.Name = "txtFrom"
        Me.txtFrom.Size = New System.Drawing.Size(40, 23)
        Me.txtFrom.TabIndex = 22
        Me.txtFrom.Text = "1"
        '
        'cmbPaper
        '
        Me.cmbPaper.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPaper.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPaper.FormattingEnabled = True
        Me.cmbPaper.Location = New System.Drawing.Point(6, 71)
        Me.cmbPaper.Name = "cmbPaper"
        Me.cmbPaper.Size = New System.Drawing.Size(248, 23)
        Me.cmbPaper.TabIndex = 66
        AddHandler Me.cmbPaper.SelectedIndexChanged, AddressOf Me.CmbPaperSelectedIndexChanged
        '
        'cmbPrinter
        '
        Me.cmbPrinter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPrinter.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPrinter.FormattingEnabled = True
        Me.cmbPrinter.Location = New System.Drawing.Point(6, 25)
        Me.cmbPrinter.Name = "cmbPrinter"
        Me.cmbPrinter.Size = New System.Drawing.Size(248, 23)
        Me.cmbPrinter.TabIndex = 65
        AddHandler Me.cmbPrinter.SelectedIndexChanged, AddressOf Me.CmbPrinterSelectedIndexChanged
        '
        'btnPreview
        '
        Me.btnPreview.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreview.Location = New System.Drawing.Point(5, 307)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(123, 36)
        Me.btnPreview.TabIndex = 63
        Me.btnPreview.Text = "Preview"
        Me.btnPreview.UseVisualStyleBackColor = True
        AddHandler Me.btnPreview.Click, AddressOf Me.BtnPreviewClick
        '
        'txtTo
        '
        Me.txtTo.Location = New System.Drawing.Point(69, 40)
        Me.txtTo.Name = "txtTo"
        Me.txtTo.Size = New System.Drawing.Size(40, 23)
        Me.txtTo.TabIndex = 23
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label5.Location = New System.Drawing.Point(158, 99)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(39, 15)
        Me.label5.TabIndex = 64
        Me.label5.Text = "Zoom"
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Location = New System.Drawing.Point(61, 68)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(35, 15)
        Me.label3.TabIndex = 11
        Me.label3.Text = "Right"
        '
        'cmbZoom
        '
        Me.cmbZoom.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbZoom.FormattingEnabled = True
        Me.cmbZoom.Items.AddRange(New Object() {"0.1", "0.3", "0.5", "0.75", "1.0", "1.5", "2.0", "2.5", "5.0"})
        Me.cmbZoom.Location = New System.Drawing.Point(160, 116)
        Me.cmbZoom.Name = "cmbZoom"
        Me.cmbZoom.Size = New System.Drawing.Size(67, 23)
        Me.cmbZoom.TabIndex = 62
        AddHandler Me.cmbZoom.SelectedIndexChanged, AddressOf Me.CmbZoomSelectedIndexChanged
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Location = New System.Drawing.Point(61, 22)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(47, 15)
        Me.label2.TabIndex = 10
        Me.label2.Text = "Bottom"
        '
        'label10
        '
        Me.label10.AutoSize = True
        Me.label10.Location = New System.Drawing.Point(54, 46)
        Me.label10.Name = "label10"
        Me.label10.Size = New System.Drawing.Size(15, 15)
        Me.label10.TabIndex = 26
        Me.label10.Text = "~"
        '
        'btnPrint
        '
        Me.btnPrint.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(132, 307)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(123, 36)
        Me.btnPrint.TabIndex = 69
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        AddHandler Me.btnPrint.Click, AddressOf Me.BtnPrintClick
        '
        'label11
        '
        Me.label11.AutoSize = True
        Me.label11.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label11.Location = New System.Drawing.Point(160, 145)
        Me.label11.Name = "label11"
        Me.label11.Size = New System.Drawing.Size(33, 15)
        Me.label11.TabIndex = 73
        Me.label11.Text = "Page"
        '
        'ppc
        '
        Me.ppc.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ppc.BackColor = System.Drawing.SystemColors.Window
        Me.ppc.Location = New System.Drawing.Point(260, 12)
        Me.ppc.Name = "ppc"
        Me.ppc.Size = New System.Drawing.Size(535, 592)
        Me.ppc.TabIndex = 61
        '
        'label9
        '
        Me.label9.AutoSize = True
        Me.label9.Location = New System.Drawing.Point(69, 23)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(19, 15)
        Me.label9.TabIndex = 25
        Me.label9.Text = "To"
        '
        'groupBox2
        '
        Me.groupBox2.Controls.Add(Me.nuright)
        Me.groupBox2.Controls.Add(Me.nutop)
        Me.groupBox2.Controls.Add(Me.nubot)
        Me.groupBox2.Controls.Add(Me.nuleft)
        Me.groupBox2.Controls.Add(Me.label1)
        Me.groupBox2.Controls.Add(Me.label2)
        Me.groupBox2.Controls.Add(Me.label3)
        Me.groupBox2.Controls.Add(Me.label4)
        Me.groupBox2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupBox2.Location = New System.Drawing.Point(6, 100)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(121, 119)
        Me.groupBox2.TabIndex = 71
        Me.groupBox2.TabStop = False
        Me.groupBox2.Text = "Margin"
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Location = New System.Drawing.Point(8, 68)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(27, 15)
        Me.label4.TabIndex = 12
        Me.label4.Text = "Left"
        '
        'pdClone
        '
        AddHandler Me.pdClone.PrintPage, AddressOf Me.DrawPageAsImage
        '
        'nudPreview
        '
        Me.nudPreview.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudPreview.Location = New System.Drawing.Point(163, 162)
        Me.nudPreview.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudPreview.Name = "nudPreview"
        Me.nudPreview.Size = New System.Drawing.Size(64, 23)
        Me.nudPreview.TabIndex = 72
        Me.nudPreview.Value = New Decimal(New Integer() {1, 0, 0, 0})
        AddHandler Me.nudPreview.ValueChanged, AddressOf Me.NudPreviewValueChanged
        '
        'groupBox1
        '
        Me.groupBox1.Controls.Add(Me.label10)
        Me.groupBox1.Controls.Add(Me.label9)
        Me.groupBox1.Controls.Add(Me.txtTo)
        Me.groupBox1.Controls.Add(Me.label8)
        Me.groupBox1.Controls.Add(Me.txtFrom)
        Me.groupBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupBox1.Location = New System.Drawing.Point(133, 225)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(121, 76)
        Me.groupBox1.TabIndex = 70
        Me.groupBox1.TabStop = False
        Me.groupBox1.Text = "Print Range"
        '
        'FRMPRINTING
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(807, 616)
        Me.Controls.Add(Me.cbGrid)
        Me.Controls.Add(Me.label6)
        Me.Controls.Add(Me.label7)
        Me.Controls.Add(Me.groupBox3)
        Me.Controls.Add(Me.cmbPaper)
        Me.Controls.Add(Me.cmbPrinter)
        Me.Controls.Add(Me.btnPreview)
        Me.Controls.Add(Me.label5)
        Me.Controls.Add(Me.cmbZoom)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.label11)
        Me.Controls.Add(Me.ppc)
        Me.Controls.Add(Me.groupBox2)
        Me.Controls.Add(Me.nudPreview)
        Me.Controls.Add(Me.groupBox1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMPRINTING"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Print"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        AddHandler Me.FormClosing, AddressOf Me.FRMPRINTINGFormClosing
        AddHandler Me.Load, AddressOf Me.FRMPRINTINGLoad
        CType(Me.nuright, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nutop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nubot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nuleft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox3.ResumeLayout(False)
        Me.groupBox3.PerformLayout()
        Me.groupBox2.ResumeLayout(False)
        Me.groupBox2.PerformLayout()
        CType(Me.nudPreview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
	Friend nutop As System.Windows.Forms.NumericUpDown
	Friend nuright As System.Windows.Forms.NumericUpDown
	Private groupBox2 As System.Windows.Forms.GroupBox
	Private btnPrint As System.Windows.Forms.Button
	Private label11 As System.Windows.Forms.Label
	Friend nubot As System.Windows.Forms.NumericUpDown
	Private cmbZoom As System.Windows.Forms.ComboBox
	Private label5 As System.Windows.Forms.Label
	Private cmbPrinter As System.Windows.Forms.ComboBox
	Private btnPreview As System.Windows.Forms.Button
	Friend nuleft As System.Windows.Forms.NumericUpDown
	Private cmbPaper As System.Windows.Forms.ComboBox
	Private label7 As System.Windows.Forms.Label
	Private label6 As System.Windows.Forms.Label
	Private label1 As System.Windows.Forms.Label
	Private label8 As System.Windows.Forms.Label
	Private txtFrom As System.Windows.Forms.TextBox
	Private txtTo As System.Windows.Forms.TextBox
	Private label9 As System.Windows.Forms.Label
	Private label10 As System.Windows.Forms.Label
	Private label4 As System.Windows.Forms.Label
	Friend rbPortrait As System.Windows.Forms.RadioButton
	Friend rbLandscape As System.Windows.Forms.RadioButton
	Private groupBox3 As System.Windows.Forms.GroupBox
	Private label3 As System.Windows.Forms.Label
	Private label2 As System.Windows.Forms.Label
    Private pdClone As System.Drawing.Printing.PrintDocument
    Private pd As System.Drawing.Printing.PrintDocument
    Private nudPreview As System.Windows.Forms.NumericUpDown
    Private groupBox1 As System.Windows.Forms.GroupBox
End Class
