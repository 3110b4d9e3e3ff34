Public Partial Class FRMUSERS_CREATEUPDATE
	
	Public Sub New()
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		Me.InitializeComponent()
	End Sub
	
	''' <summary>
	''' Every opening starts blank, with the level list on its second entry.
	''' </summary>
	Sub FRMUSERS_CREATEUPDATELoad(sender As Object, e As EventArgs)
		clearFields()
	End Sub
	
	Sub BtnCloseClick(sender As Object, e As EventArgs)
		Me.Close()
	End Sub
	
	Sub BtnSaveClick(sender As Object, e As EventArgs)
		If txtUsername.Text.Trim = Nothing Then
			MsgBox("Username is required.", MsgBoxStyle.Exclamation)
			txtUsername.Focus
			Exit Sub
		End If
		
		If txtPassword.Text.Trim = Nothing Then
			MsgBox("Password is required.", MsgBoxStyle.Exclamation)
			txtPassword.Focus
			Exit Sub
		End If
		
		If txtFullName.Text.Trim = Nothing Then
			MsgBox("Full name is required.", MsgBoxStyle.Exclamation)
			txtFullName.Focus
			Exit Sub
		End If
		
		' Login finds users by name, so a name may stand only once.
		Dim DBase As New SQLControls
		DBase.InitConnection
		DBase.AddParam("@USERNAME", txtUsername.Text.Trim, DbType.String)
		DBase.ReadQuery("SELECT USERID FROM TBLUSERS WHERE USERNAME = @USERNAME")
		' Any existing row with exactly this name blocks the save, before the confirmation prompt
		' appears.
		If DBase.ds.Tables(0).Rows.Count > 0 Then
			MsgBox("Username already exists.", MsgBoxStyle.Exclamation)
			txtUsername.Focus
			Exit Sub
		End If
		
		saveData()
	End Sub
	
	Sub saveData()
		If MsgBox("Saving data. Continue?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
		
		Dim DBase As New SQLControls
		DBase.InitConnection
		' The new key comes from GetID. This form only inserts and never updates an existing user.
		DBase.AddParam("@USERID", DBase.GetID("USERID", "TBLUSERS"), DbType.Int32)
		DBase.AddParam("@USERNAME", txtUsername.Text.Trim, DbType.String)
		DBase.AddParam("@USERPASSWORD", txtPassword.Text.Trim, DbType.String)
		' CInt reads the level from the combo text, so every entry in cmbLevel must be a whole
		' number.
		DBase.AddParam("@USERLEVEL", CInt(cmbLevel.Text), DbType.Int32)
		DBase.AddParam("@USERFULLNAME", txtFullName.Text.Trim, DbType.String)
		' On failure the message shows and the entries stay for another try. On success the form
		' is cleared for the next user.
		If Not DBase.ExecuteQuery("INSERT INTO TBLUSERS (USERID, USERNAME, USERPASSWORD, USERLEVEL, USERFULLNAME) " & _
		                          "VALUES(@USERID, @USERNAME, @USERPASSWORD, @USERLEVEL, @USERFULLNAME)") Then
			MsgBox("Error " & DBase.errexception, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
			Exit Sub
		End If
		
		clearFields
	End Sub
	
	Sub clearFields()
		txtUsername.Text = Nothing
		txtPassword.Text = Nothing
		txtFullName.Text = Nothing
		' Index 1 is the second entry, so the list needs at least two items or this assignment
		' throws.
		cmbLevel.SelectedIndex = 1
		
		txtUsername.Focus
	End Sub
	
	Sub FRMUSERS_CREATEUPDATEKeyDown(sender As Object, e As KeyEventArgs)
		Select Case e.KeyCode
			Case Keys.Enter
				' Enter runs the required-field and duplicate-name checks, just like the Save
				' button.
				BtnSaveClick(sender, e)
			Case Keys.Escape
				Me.Close()
		End Select
	End Sub
	
	Sub FRMUSERS_CREATEUPDATEFormClosing(sender As Object, e As FormClosingEventArgs)
		' Closing blanks every field, the password included.
		clearFields()
	End Sub
	
End Class
