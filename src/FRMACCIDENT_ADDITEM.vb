' Dialog for entering an amount and form number against a part whose description comes from
' getDesc(pid). The caller sets pid, isEdit and, when editing, amt and formno before showing it.
' Load either fills the boxes from those fields or blanks amount and form. OK or Enter checks the
' amount, then writes the trimmed values back to amt and formno. Closing clears the text boxes and
' resets isEdit, so the caller sets it again for each use.
Public partial Class FRMACCIDENT_ADDITEM
	Public formno As String
	Public amt As String
	Public isEdit As Boolean
	
	Public pid as integer
	
	Public Sub New()
		Me.InitializeComponent()
	End Sub
	
	Sub FRMACCIDENT_ADDITEMLoad(sender As Object, e As EventArgs)
		if isEdit=true then
			txtAmt.text = amt
			txtForm.text = formno
            txtPart.text = getDesc(pid)
		else
			txtAmt.text = vbnullstring
			txtForm.text = vbnullstring
			txtPart.text = getDesc(pid)
		end if
	End Sub
	
	Sub BtnCancelClick(sender As Object, e As EventArgs)
		me.close
	End Sub
     Public Sub ReturnOk()
        ' Input such as "12.5" passes; a blank or "abc" shows the warning and leaves the dialog
        ' open.
        If IsNumeric(txtAmt.text.trim)=False Then
            MsgBox("Invalid amount value.", MsgBoxStyle.Exclamation)
            txtAmt.focus
        else
             amt = txtAmt.text.trim
             formno = txtForm.Text.Trim
             ' The caller tests for DialogResult OK before reading amt and formno.
             me.DialogResult = DialogResult.OK
             me.Close
        End if
    End Sub

    Sub BtnOkClick(sender As Object, e As EventArgs)
		ReturnOk
    End Sub
    Sub FRMACCIDENT_ADDITEMKeyDown(sender As Object, e As KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.Escape
                me.close
            Case Keys.Return
                ReturnOk
        End Select
    End Sub
    Sub FRMACCIDENT_ADDITEMFormClosing(sender As Object, e As FormClosingEventArgs)
        clearFields
    End Sub
	
	Public Sub clearFields
		txtForm.text = vbnullstring
		txtPart.text = vbnullstring
		txtAmt.Text = vbNullString
		txtForm.focus
		Me.isEdit = False
	End Sub
End Class
