Public Partial Class FRMUSERS_CHANGEPASSWORD
	Public Sub New()
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		Me.InitializeComponent()
	End Sub
	
	''' <summary>
	''' The caller sets id and uname before ShowDialog. id picks the row to update, and uname is
	''' only shown in the label.
	''' </summary>
	Public id As Integer
	Public uname As String
	
	Sub FRMUSERS_CHANGEPASSWORDLoad(sender As Object, e As EventArgs)
		label2.Text = "New password for user: " & uname
	End Sub
	
	''' <summary>
	''' Enter runs the same save path as the Save button, and Escape closes the form without saving.
	''' </summary>
	Sub FRMUSERS_CHANGEPASSWORDKeyDown(sender As Object, e As KeyEventArgs)
		Select Case e.KeyCode
			Case Keys.Enter
			saveData()
			Case Keys.Escape
			Me.Close
		End Select
	End Sub
	
	Sub BtnSaveClick(sender As Object, e As EventArgs)
		saveData()
	End Sub
	Sub saveData()
		' In VB, comparing a String to Nothing with = treats Nothing as an empty string, so an
		' empty or all-whitespace entry is rejected here.
		If txtPassword.Text.Trim = Nothing Then
			MsgBox("New password field is required.")
			txtPassword.Focus
			Exit Sub
		End If
		
		If MsgBox("Change password for this user. Continue?", MsgBoxStyle.YesNo+MsgBoxStyle.Question) <> MsgBoxResult.Yes Then
			Exit Sub
		End If
		
		Dim sql As New SQLControls
		sql.InitConnection()
		' The trimmed text is what gets stored, so spaces typed at either end are not saved.
		sql.AddParam("@USERPASSWORD", txtPassword.Text.Trim, DbType.String)
		sql.AddParam("@USERID", id, DbType.Int32)
		If (sql.ExecuteQuery("UPDATE TBLUSERS SET USERPASSWORD = @USERPASSWORD WHERE USERID = @USERID") = False) Then
			MsgBox("Error " & sql.errexception, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
			Exit Sub
		End If
		' Close on a modal default instance hides it without disposing it, so clearing the text
		' stops it from reappearing on the next open.
		txtPassword.Text = Nothing
		Me.Close
	End Sub
	
	Sub BtnCancelClick(sender As Object, e As EventArgs)
		Me.Close
	End Sub
End Class
