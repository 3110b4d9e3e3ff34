<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMAR_PAYMENT_ENTRY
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
    Me.btnSave = New System.Windows.Forms.Button()
    Me.txtAmt = New System.Windows.Forms.TextBox()
    Me.label1 = New System.Windows.Forms.Label()
    Me.btnCancel = New System.Windows.Forms.Button()
    Me.SuspendLayout
    '
    'btnSave
    '
    Me.btnSave.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.btnSave.Location = New System.Drawing.Point(218, 68)
    Me.btnSave.Name = "btnSave"
    Me.btnSave.Size = New System.Drawing.Size(108, 28)
    Me.btnSave.TabIndex = 2
    Me.btnSave.Text = "Save"
    Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.btnSave.UseVisualStyleBackColor = true
    AddHandler Me.btnSave.Click, AddressOf Me.BtnSaveClick
    '
    'txtAmt
    '
    Me.txtAmt.Location = New System.Drawing.Point(12, 33)
    Me.txtAmt.Name = "txtAmt"
    Me.txtAmt.Size = New System.Drawing.Size(428, 29)
    Me.txtAmt.TabIndex = 1
    Me.txtAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'label1
    '
    Me.label1.AutoSize = true
    Me.label1.Location = New System.Drawing.Point(12, 9)
    Me.label1.Name = "label1"
    Me.label1.Size = New System.Drawing.Size(66, 21)
    Me.label1.TabIndex = 2
    Me.label1.Text = "Amount"
    '
    'btnCancel
    '
    Me.btnCancel.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.btnCancel.Location = New System.Drawing.Point(332, 68)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.Size = New System.Drawing.Size(108, 28)
    Me.btnCancel.TabIndex = 3
    Me.btnCancel.Text = "Cancel"
    Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.btnCancel.UseVisualStyleBackColor = true
    AddHandler Me.btnCancel.Click, AddressOf Me.BtnCancelClick
    '
    'FRMAR_PAYMENT_ENTRY
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(9!, 21!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(453, 112)
    Me.ControlBox = false
    Me.Controls.Add(Me.btnCancel)
    Me.Controls.Add(Me.label1)
    Me.Controls.Add(Me.txtAmt)
    Me.Controls.Add(Me.btnSave)
    Me.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.KeyPreview = true
    Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    Me.Name = "FRMAR_PAYMENT_ENTRY"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Process AR Payment"
    AddHandler FormClosing, AddressOf Me.FRMAR_PAYMENT_ENTRYFormClosing
    AddHandler Load, AddressOf Me.FRMAR_PAYMENT_ENTRYLoad
    AddHandler KeyDown, AddressOf Me.FRMAR_PAYMENT_ENTRYKeyDown
    Me.ResumeLayout(false)
    Me.PerformLayout
  End Sub
  Private btnCancel As System.Windows.Forms.Button
  Private label1 As System.Windows.Forms.Label
  Private txtAmt As System.Windows.Forms.TextBox
  Private btnSave As System.Windows.Forms.Button
End Class
