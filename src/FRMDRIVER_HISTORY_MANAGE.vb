' Edits or adds one driver work-history row in a modal dialog; the caller sets isEdit, did and,
' when editing, hid before ShowDialog. Load picks the path: editing fills the boxes from the
' stored row, and adding clears them. Saving writes the trimmed box text through parameters,
' either inserting under a new key from GetID or updating by hid, and then closes. Every close
' runs clearFields, which also resets isEdit, so the reused instance opens blank unless the caller
' sets the flag again.
Partial Public Class FRMDRIVER_HISTORY_MANAGE
	
	Public isEdit As Boolean
	Public hid As Integer
	Public did As Integer
	
	Public Sub New()
		InitializeComponent
	End Sub
	
	Sub FRMDRIVER_HISTORY_MANAGEKeyDown(sender As Object, e As KeyEventArgs)
		Select Case e.KeyCode
			Case Keys.Escape
				Me.Close
		End Select
	End Sub
	
	Sub FRMDRIVER_HISTORY_MANAGEFormClosing(sender As Object, e As FormClosingEventArgs)
		clearFields
	End Sub
	
	Public Sub clearFields()
		txtEmployer.Text = Nothing
		txtWork.Text = Nothing
		txtYear.Text = Nothing
		txtAdd.Text = Nothing
		isEdit = False
		txtWork.Focus
	End Sub
	
	Sub BtnSaveClick(sender As Object, e As EventArgs)
		saveData
	End Sub
	
	Sub saveData()
		Dim sql As New SQLControls
		
		sql.InitConnection
		If isEdit = False Then
			sql.AddParam("@HID", sql.GetID("HID", "TBLDRIVER_HISTORY"), DbType.Int32)
		End If
		sql.AddParam("@DID", did, DbType.Int32)
		sql.AddParam("@PREVWORK", txtWork.Text.Trim, DbType.String)
		sql.AddParam("@PREVADD", txtAdd.Text.Trim, DbType.String)
		sql.AddParam("@PREVEMPLOYER", txtEmployer.Text.Trim, DbType.String)
		' The year is stored as text exactly as typed, with no number check.
		sql.AddParam("@PREVYEAR", txtYear.Text.Trim, DbType.String)
		If isEdit = True Then
			sql.AddParam("@HID", hid, DbType.Int32)
		End If
		If isEdit = True Then
			sql.ExecuteQuery("UPDATE TBLDRIVER_HISTORY Set DID = @DID, PREVWORK = @PREVWORK, PREVADD = @PREVADD, " & vbTab & vbTab & vbTab & vbTab & _
								"PREVEMPLOYER = @PREVEMPLOYER, PREVYEAR = @PREVYEAR " & vbTab & vbTab & vbTab & vbTab & _
								"WHERE HID = @HID")
		Else
			sql.ExecuteQuery("INSERT INTO TBLDRIVER_HISTORY (HID, DID, PREVWORK, PREVADD, PREVEMPLOYER, PREVYEAR) " & vbTab & vbTab & vbTab & vbTab & _
								"VALUES(@HID, @DID, @PREVWORK, @PREVADD, @PREVEMPLOYER, @PREVYEAR)")
		End If
		Me.Close
	End Sub
	
	Public Sub loadData
		Dim row As DataRow
		Dim sql As New SQLControls
		
		sql.InitConnection
		sql.AddParam("@HID", hid, DbType.Int32)
		sql.ReadQuery("SELECT * FROM TBLDRIVER_HISTORY WHERE HID = @HID")
		' Takes the first result row; if no row has this hid, the table is empty and this index
		' throws.
		row = sql.ds.Tables(0).Rows(0)
		txtWork.Text = row.Item("PREVWORK").ToString
		txtAdd.Text = row.Item("PREVADD").ToString
		txtEmployer.Text = row.Item("PREVEMPLOYER").ToString
		txtYear.Text = row.Item("PREVYEAR").ToString
	End Sub
	
	Sub BtnCancelClick(sender As Object, e As EventArgs)
		Me.Close
	End Sub
	
	Sub FRMDRIVER_HISTORY_MANAGELoad(sender As Object, e As EventArgs)
		If isEdit = True Then
			loadData
		Else
			clearFields
		End If
	End Sub
	
End Class
