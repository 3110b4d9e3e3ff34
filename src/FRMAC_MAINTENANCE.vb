' Adds or edits one TBLAC_MAINTENANCE record, holding an aircon, a date and remarks, through
' parameterised SQL. Callers set isEdit, and mainid for edits, before showing the form. On load,
' an edit fills the fields from a join with TBLAC_LIST, and a new entry clears them. The aircon is
' chosen through FRMSEARCH: its ACID is kept in txtModel.Tag while the model name shows in the
' text box. Closing always clears the fields and resets isEdit to False, so the next showing
' starts as a new entry unless the caller sets it again.
Public Partial Class FRMAC_MAINTENANCE
	Public Sub New()
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		Me.InitializeComponent()
	End Sub
	
	Sub BtnCancelClick(sender As Object, e As EventArgs)
		Me.Close()
	End Sub
	
	Sub BtnSaveClick(sender As Object, e As EventArgs)
		saveData()
	End Sub
	
	Sub saveData()
		If txtModel.Text = vbNullString Then
			MsgBox("Please select the aircon model.", vbExclamation)
			Exit Sub
		End If
		
		Dim sql As New SQLControls
		sql.InitConnection()
		
		If Not isEdit Then
			' @MAINID is added first for an insert and last for an update, so in each case the
			' parameters follow the order in which they appear in the SQL text.
			sql.AddParam("@MAINID", sql.GetID("MAINID", "TBLAC_MAINTENANCE"), DbType.Int32)
		End If
		sql.AddParam("@ACID", CInt(txtModel.Tag), DbType.Int32)
		sql.AddParam("@MAINDATE", dt.Value, DbType.Date)
		sql.AddParam("@REMARKS", txtRemarks.Text.Trim, DbType.String)
		If isEdit Then sql.AddParam("@MAINID", mainid, DbType.Int32)
		
		
		If isEdit Then
			sql.ExecuteQuery("UPDATE TBLAC_MAINTENANCE Set ACID = @ACID, MAINDATE = @MAINDATE, " & vbTab & vbTab & vbTab & vbTab & _
				"REMARKS = @REMARKS " & vbTab & vbTab & vbTab & vbTab & _
				"WHERE MAINID = @MAINID")
			Else
			sql.ExecuteQuery("INSERT INTO TBLAC_MAINTENANCE (MAINID, ACID, MAINDATE, REMARKS) " & vbTab & vbTab & vbTab & vbTab & _
				"VALUES(@MAINID, @ACID, @MAINDATE, @REMARKS)")
		End If
		Me.Close()
	End Sub
	
	Public mainid As Integer
	Public isEdit As Boolean
	
	Sub clearFields()
		txtModel.Text = vbNullString
		txtRemarks.Text = vbNullString
		dt.Value = Now
		isEdit = False
	End Sub
	
	Sub FRMAC_MAINTENANCEFormClosing(sender As Object, e As FormClosingEventArgs)
		clearFields()
	End Sub
	
	Sub loadData()
		Dim sql As New SQLControls
		sql.InitConnection()
		sql.AddParam("@MAINID", mainid, DbType.Int32)
		sql.ReadQuery("Select * FROM TBLAC_MAINTENANCE A INNER JOIN TBLAC_LIST B On B.ACID = A.ACID WHERE MAINID = @MAINID")
		' Takes the first row. If no record matches MAINID, or its ACID has no row in TBLAC_LIST,
		' the table is empty and Rows(0) throws.
		Dim dr As DataRow = sql.ds.Tables(0).Rows(0)
		txtModel.Text = dr("ACMODEL").ToString
		dt.Value = CDate(dr("MAINDATE"))
		txtRemarks.Text = dr("REMARKS").ToString
		txtModel.Tag = CInt(dr("ACID"))
	End Sub
	
	Sub FRMAC_MAINTENANCELoad(sender As Object, e As EventArgs)
		If isEdit Then
			loadData()
		Else
			clearFields()
		End If 
	
	End Sub
	
	Sub FRMAC_MAINTENANCEKeyDown(sender As Object, e As KeyEventArgs)
		Select Case e.KeyCode
			Case Keys.Escape
				Me.Close()
		End Select
	End Sub
	
	Sub BtnLookupClick(sender As Object, e As EventArgs)
		findAC()
	End Sub
	
	Sub findAC()
		Using frm As New FRMSEARCH
		With frm
			.src = "ac"
			' Cancelling the search leaves the current model and its Tag unchanged.
			If frm.ShowDialog() <> DialogResult.OK Then Exit Sub
			
			Dim sql As New SQLControls
			sql.InitConnection()
			sql.AddParam("@ACID", frm.id, DbType.Int32)
			sql.ReadQuery("SELECT ACMODEL FROM TBLAC_LIST WHERE ACID = @ACID")
			txtModel.Text = sql.ds.Tables(0).Rows(0)("ACMODEL").ToString
			txtModel.Tag = frm.id
		End With
		End Using
	End Sub
End Class
