' A dialog for entering or editing one child's name, date of birth and grade. The caller sets
' cname, cdob, cgrade and isEdit before showing it. ReturnOk needs a name, then copies the trimmed
' values back and closes with OK. Any close then blanks the boxes and resets isEdit.
Public Partial Class FRMDRIVER_CHILD
	Public cname As String = ""
	Public cdob As Date = Today
	Public cgrade As String = ""
	Public isEdit As Boolean
	
	Public Sub New()
		Me.InitializeComponent()
	End Sub
	
	Sub FRMDRIVER_CHILDLoad(sender As Object, e As EventArgs)
		If isEdit = True Then
			txtName.Text = cname
			dtDOB.Value = cdob
			txtGrade.Text = cgrade
		Else
			clearFields()
		End If
	End Sub
	
	Sub BtnCancelClick(sender As Object, e As EventArgs)
		Me.Close
	End Sub
	
	Public Sub ReturnOk()
		If txtName.Text.Trim = vbNullString Then
			MsgBox("Child name is required.", MsgBoxStyle.Exclamation)
			txtName.Focus
		Else
			cname = txtName.Text.Trim
			' Only the date part is kept, so any time of day is dropped.
			cdob = dtDOB.Value.Date
			cgrade = txtGrade.Text.Trim
			Me.DialogResult = DialogResult.OK
			Me.Close
		End If
	End Sub
	
	Sub BtnOkClick(sender As Object, e As EventArgs)
		ReturnOk
	End Sub
	
	Sub FRMDRIVER_CHILDKeyDown(sender As Object, e As KeyEventArgs)
		Select Case e.KeyCode
			Case Keys.Escape
				Me.Close
			Case Keys.Return
				ReturnOk
		End Select
	End Sub
	
	Sub FRMDRIVER_CHILDFormClosing(sender As Object, e As FormClosingEventArgs)
		clearFields
	End Sub
	
	''' <summary>
	''' Leaves cname, cdob and cgrade untouched, so the caller can read them after closing.
	''' </summary>
	Public Sub clearFields()
		txtName.Text = vbNullString
		dtDOB.Value = Today
		txtGrade.Text = vbNullString
		txtName.Focus
		' The next showing starts blank unless the caller sets isEdit again.
		Me.isEdit = False
	End Sub
End Class
