Public Partial Class FRMADMIN_ENTRY
	
	''' <summary>
	''' This flag is set before the form is shown. It decides whether Load fills the fields and
	''' whether saveData updates or inserts. clearFields resets it to False.
	''' </summary>
	Public isEdit As Boolean
	''' <summary>
	''' The key of the approver row being edited. It is read only when isEdit is True.
	''' </summary>
	Public appid As Integer
	
	Public Sub New()
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		Me.InitializeComponent()
	End Sub
	
	
	Sub FRMADMIN_ENTRYLoad(sender As Object, e As EventArgs)
		If isEdit = True Then
			loadData()
		Else
			clearFields()
		End If
	End Sub
	
	Sub loadData()
		Dim DBase As New SQLControls, dr As DataRow
		DBase.InitConnection
		DBase.AddParam("@APPID", appid, DbType.Int32)
		DBase.ReadQuery("SELECT * FROM TBLAPPROVER WHERE APPID = @APPID")
		' Rows(0) assumes a row with this APPID exists. If the query returns no rows, this line
		' throws instead of showing a message.
		dr = DBase.ds.Tables(0).Rows(0)
		
		txtName.Text = dr("APPREALNAME").ToString
		txtPos.Text = dr("APPPOSITION").ToString
		txtNumber.Text = dr("APPCONTACT").ToString
		txtUsername.Text = dr("APPNAME").ToString
		
		txtName.Focus
	End Sub
	
	Sub BtnCloseClick(sender As Object, e As EventArgs)
		Me.Close()
	End Sub
	
	Sub BtnSaveClick(sender As Object, e As EventArgs)
		If txtName.Text.Trim = Nothing Then
			MsgBox("Admin name is required.", MsgBoxStyle.Exclamation)
			txtName.Focus
			Exit Sub
		End If

		If txtUsername.Text.Trim = Nothing Then
			MsgBox("Admin username is required.", MsgBoxStyle.Exclamation)
			txtUsername.Focus
			Exit Sub
		End If


		saveData()
	End Sub
	
	Sub saveData()
		' Answering No leaves the typed values and the edit state untouched.
		If MsgBox("Saving data. Continue?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
		
		Dim DBase As New SQLControls
		DBase.InitConnection
		If isEdit = False Then 
			' A new key from GetID is needed only for inserts. Edits bind the existing appid at
			' the UPDATE step instead, so exactly one @APPID parameter is added either way.
			DBase.AddParam("@APPID", DBase.GetID("APPID", "TBLAPPROVER"), DbType.Int32)
		End If
		DBase.AddParam("@APPNAME", txtUsername.Text.Trim, DbType.String)
		DBase.AddParam("@APPREALNAME", txtName.Text.Trim, DbType.String)
		DBase.AddParam("@APPPOSITION", txtPos.Text.Trim, DbType.String)
		DBase.AddParam("@APPCONTACT", txtNumber.Text.Trim, DbType.String)
		If isEdit = True Then
			DBase.AddParam("@APPID", appid, DbType.Int32)
			DBase.ExecuteQuery("UPDATE TBLAPPROVER Set APPNAME = @APPNAME, APPREALNAME = @APPREALNAME, " & _
			                   "APPPOSITION = @APPPOSITION, APPCONTACT = @APPCONTACT " & _
			                   "WHERE APPID = @APPID")
		Else
			DBase.ExecuteQuery("INSERT INTO TBLAPPROVER (APPID, APPNAME, APPREALNAME, APPPOSITION, " & _
			                   "APPCONTACT) " & _
			                   "VALUES(@APPID, @APPNAME, @APPREALNAME, @APPPOSITION, @APPCONTACT)")
		End If

		' clearFields also sets isEdit to False, so a second save from the same open form inserts
		' a new approver instead of updating the one just edited.
		clearFields
	End Sub
	
	Sub clearFields()
		txtName.Text = Nothing
		txtPos.Text = Nothing
		txtUsername.Text = Nothing
		txtNumber.Text = Nothing
		
		isEdit = False
		
		txtName.Focus
	End Sub
	
	Sub FRMADMIN_ENTRYKeyDown(sender As Object, e As KeyEventArgs)
		Select Case e.KeyCode
			Case Keys.Enter
				' Enter goes through BtnSaveClick, so the name and username checks run before
				' saveData, just as they do for a button click.
				BtnSaveClick(sender, e)
			Case Keys.Escape
				Me.Close()
		End Select
	End Sub
	
	Sub FRMADMIN_ENTRYFormClosing(sender As Object, e As FormClosingEventArgs)
		' Resetting on close clears the fields and puts isEdit back to False, so if this form
		' instance is shown again it starts blank unless the caller sets isEdit again.
		clearFields()
	End Sub
	
End Class
