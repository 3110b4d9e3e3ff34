Public Partial Class FRMLOGIN
	Public Sub New()
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		Me.InitializeComponent()
	End Sub
	
	Sub BtnLoginClick(sender As Object, e As EventArgs)
		tryLogin()
	End Sub
	
	''' <summary>
	''' Sets the signed-in user's values that the rest of the program reads, then hands back OK.
	''' </summary>
	Sub tryLogin()
		' Trimmed text compared with Nothing is true for an empty or whitespace-only entry,
		' because VB equates Nothing with the empty string.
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
		
		Dim sql As New SQLControls
		sql.InitConnection()
		sql.AddParam("@USERNAME", txtUsername.Text.Trim, DbType.String)
		sql.AddParam("@USERPASSWORD", txtPassword.Text.Trim, DbType.String)
		' Name and password must both match one stored row. A failed query stops here and leaves
		' the signed-in values as they were.
		If Not sql.ReadQuery("SELECT USERID, USERLEVEL, USERFULLNAME FROM TBLUSERS " & _
		                     "WHERE USERNAME = @USERNAME AND USERPASSWORD = @USERPASSWORD") Then
			MsgBox("Error " & sql.errexception, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
			Exit Sub
		End If
		
		' No row means the pair did not match. Only the password is cleared, so the typed name is
		' kept for another try.
		If sql.ds.Tables(0).Rows.Count < 1 Then
			MsgBox("Invalid username or password.", MsgBoxStyle.Exclamation)
			txtPassword.Text = Nothing
			txtPassword.Focus
			Exit Sub
		End If
		
		' If several rows match, the first one returned supplies the id, level and full name.
		Dim dr As DataRow = sql.ds.Tables(0).Rows(0)
		userid = CInt(dr("USERID"))
		userlevel = CInt(dr("USERLEVEL"))
		userfullname = dr("USERFULLNAME").ToString
		isLoggedIn = True
		
		Me.DialogResult = DialogResult.OK
		Me.Close
	End Sub
	
	Sub BtnCancelClick(sender As Object, e As EventArgs)
		Me.Close
	End Sub
	
	Sub FRMLOGINKeyDown(sender As Object, e As KeyEventArgs)
		Select Case e.KeyCode
			' Enter anywhere on the form submits, just like the button.
			Case Keys.Enter
				tryLogin()
			Case Keys.Escape
				Me.Close
		End Select
	End Sub
End Class
