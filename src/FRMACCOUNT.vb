Public Partial Class FRMACCOUNT
	Public Sub New()
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		Me.InitializeComponent()
	End Sub
	
	Sub BtnCloseClick(sender As Object, e As EventArgs)
		Me.Close()
	End Sub
	
	Sub BtnSaveClick(sender As Object, e As EventArgs)
		changePassword()
	End Sub
	
	Sub changePassword()
		
		' Comparing a String with Nothing in VB treats Nothing as an empty string, so this catches
		' both blank and whitespace-only input.
		If txtOld.Text.Trim = Nothing Then
			MsgBox("Please input your current password.", MsgBoxStyle.Exclamation)
			txtOld.Focus()
			Exit Sub
		End If

		Dim DBase As New SQLControls
		DBase.InitConnection()
		DBase.AddParam("@USERPASSWORD", txtOld.Text.Trim, DbType.String)
		DBase.AddParam("@USERID", userid, DbType.Int32)
		' The old password is checked by selecting the row that matches both the current userid
		' and the typed password, so the query itself does the comparison.
		If Not DBase.ReadQuery( _
		                       "Select USERPASSWORD FROM TBLUSERS WHERE " & _
		                       "USERPASSWORD = @USERPASSWORD AND " & _
		                       "USERID = @USERID") Then
			MsgBox("Error " & DBase.errexception, MsgBoxStyle.Critical)
			Exit Sub
		Else
			' Zero rows means no row holds that password for this user, so the change stops before
			' the new-password fields are even looked at.
			If DBase.ds.Tables(0).Rows.Count < 1 Then
				MsgBox("Your password is incorrect.", MsgBoxStyle.Exclamation)
				txtOld.SelectAll
				txtOld.Focus
				Exit Sub
			End If
		End If

		If txtNew.Text.Trim = Nothing Then
			MsgBox("Please input your new password.", MsgBoxStyle.Exclamation)
			txtNew.Focus()
			Exit Sub
		End If

		If txtRetype.Text.Trim = Nothing Then
			MsgBox("Please retype your new password.", MsgBoxStyle.Exclamation)
			txtRetype.Focus()
			Exit Sub
		End If

		' Both values are trimmed before comparing, so "abc " and "abc" count as a match, and the
		' trimmed text is what gets stored.
		If txtNew.Text.Trim <> txtRetype.Text.Trim Then
			MsgBox("New password did not match.", MsgBoxStyle.Exclamation)
			txtNew.Focus()
			Exit Sub
		End If

		' The UPDATE reuses the same SQLControls instance and parameter names that the
		' verification query used.
		DBase.AddParam("@USERPASSWORD", txtNew.Text.Trim, DbType.String)
		DBase.AddParam("@USERID", userid, DbType.Int32)
		If Not DBase.ExecuteQuery( _
		                           "UPDATE TBLUSERS SET USERPASSWORD = @USERPASSWORD " & _
		                           "WHERE USERID = @USERID") Then
			MsgBox("Error " & DBase.errexception, MsgBoxStyle.Critical)
			Exit Sub
		End If

		MsgBox("Your password has been changed.", MsgBoxStyle.Information)
		' The fields are cleared only after a successful update, so any failure leaves the typed
		' values in place for another try.
		txtOld.Text = Nothing
		txtNew.Text = Nothing
		txtRetype.Text = Nothing
	End Sub
	
End Class
