' Edits one taxi unit record in TBLTAXIUNITS, with its classification and an optional assigned
' driver. When opened with a nonzero uid, the form loads that unit and locks the fields until Edit
' is pressed. With uid 0 it starts blank for a new unit. saveData checks isEdit to choose between
' UPDATE and INSERT, and txtAssign.Tag carries the driver DID between loadData, findDriver, the
' clear button and saveData.
Imports FirebirdSql.Data.FirebirdClient

Public Partial Class FRMTAXI_DETAILS_UPDATE
	''' <summary>
	''' Set by the caller before the form loads; nonzero opens that unit, and it is the key used by
	''' update and delete.
	''' </summary>
	Public uid As Integer
	''' <summary>
	''' False means the next save inserts a new row; only the Edit button sets it True, and
	''' clearFields resets it.
	''' </summary>
	Dim isEdit As Boolean
	
	Public Sub New()
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		Me.InitializeComponent()
	End Sub
	
	Sub FRMTAXI_DETAILS_UPDATELoad(sender As Object, e As EventArgs)
		If Me.uid <> 0 Then
			Me.loadData
		Else
			Me.clearFields
		End If
	End Sub
	
	Sub loadData		' Load data
		Dim q As New SQLControls
		Dim row As DataRow
		
		q.InitConnection
		q.AddParam("@UID", Me.uid, DbType.Int32)
		' The LEFT JOIN keeps units with no driver, giving DNAME as DBNull, while the INNER JOIN
		' drops any unit whose RATEID has no rate row.
		q.ReadQuery("Select * FROM TBLTAXIUNITS A " & vbTab & vbTab & vbTab & _
			"INNER JOIN TBLREMITTANCES_RATE B On B.RATEID = A.RATEID " & vbTab & vbTab & vbTab & _
			"LEFT JOIN TBLDRIVERS C ON C.DID = A.DID" & vbTab & vbTab & vbTab & _
			"WHERE UID = @UID")
		
		' Assumes the UID matched; with no rows returned, Rows(0) throws.
		row = q.ds.Tables(0).Rows(0)
		
		Me.txtUnitNum.Text = row.Item("UNUM").ToString
		Me.txtPlateNum.Text = row.Item("UPLATE").ToString
		Me.txtBodyNum.Text = row.Item("UBODYNUM").ToString
		Me.txtYear.Text = row.Item("UYEARMODEL").ToString
		Me.txtMVFile.Text = row.Item("UMVFILE").ToString
		Me.txtEngine.Text = row.Item("UENGINE").ToString
		Me.txtChassis.Text = row.Item("UCHASSIS").ToString
		' If RATEDESC matches no combo item, FindStringExact returns -1 and the combo shows no
		' selection.
		Me.cmbClass.SelectedIndex = Me.cmbClass.FindStringExact(CStr(row.Item("RATEDESC")))
		
		' Tag holds the driver DID, and 0 means no driver, which saveData writes as a null DID.
		If IsDBNull(row.Item("DNAME")) = False Then
			Me.txtAssign.Text = row.Item("DNAME").ToString
			Me.txtAssign.Tag = CInt(row.Item("DID"))
		Else
			Me.txtAssign.Text = Nothing
			Me.txtAssign.Tag = 0
		End If

		' A loaded unit opens read-only, so Edit must be pressed before Save is enabled again.
		Me.disableFields
	End Sub
	
	Sub BtnSaveClick(sender As Object, e As EventArgs)
		Me.saveData
	End Sub
	
	Sub saveData
		' Return if necessary fields is empty
		If Me.txtUnitNum.Text = Nothing Then
			MsgBox("Please specify the unit number.", MsgBoxStyle.Exclamation)
			Me.txtUnitNum.Focus
			
			Exit Sub
		ElseIf Me.txtPlateNum.Text = Nothing Then
			MsgBox("Please specify the plate number.", MsgBoxStyle.Exclamation)
			Me.txtPlateNum.Focus
			
			Exit Sub
		ElseIf Me.txtBodyNum.Text = Nothing Then
			MsgBox("Please specify the unit body number.", MsgBoxStyle.Exclamation)
			Me.txtBodyNum.Focus
			
			Exit Sub
		ElseIf Me.cmbClass.SelectedIndex <= 0 Then
			MsgBox("Please specify the classification.", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		
		' Create query 
		Dim q As New SQLControls
		q.InitConnection
		
		' UNUM is bound only for inserts because the UPDATE never changes the unit number.
		If Me.isEdit = False Then
			q.AddParam("@UID", q.GetID("UID", "TBLTAXIUNITS"), DbType.Int32)
			q.AddParam("@UNUM", Me.txtUnitNum.Text.Trim, DbType.String)
		End If
		
		q.AddParam("@UPLATE", Me.txtPlateNum.Text.Trim, DbType.String)
		q.AddParam("@UBODYNUM", Me.txtBodyNum.Text.Trim, DbType.String)
		' The combo's position is written as the RATEID, so the third item after index 0 (index 3)
		' stores RATEID 3.
		q.AddParam("@RATEID", Me.cmbClass.SelectedIndex, DbType.Int32)
		q.AddParam("@UYEARMODEL", Me.txtYear.Text.Trim, DbType.String)

		q.AddParam("@UMVFILE", Me.txtMVFile.Text.Trim, DbType.String)
		q.AddParam("@UENGINE", Me.txtEngine.Text.Trim, DbType.String)
		q.AddParam("@UCHASSIS", Me.txtChassis.Text.Trim, DbType.String)
		' A Tag of 0 becomes a null DID, so clearing the driver unassigns it on update.
		q.AddParam("@DID", If(CInt(Me.txtAssign.Tag) = 0, DBNull.Value, Me.txtAssign.Tag), DbType.Int32)
		
		If Me.isEdit = True Then
			q.AddParam("@UID", Me.uid, DbType.Int32)
			
			q.ExecuteQuery("UPDATE TBLTAXIUNITS Set UPLATE = @UPLATE, UBODYNUM = @UBODYNUM, " & vbTab & vbTab & vbTab & vbTab & _
				"RATEID = @RATEID, UYEARMODEL = @UYEARMODEL, UMVFILE = @UMVFILE, " & vbTab & vbTab & vbTab & vbTab & _
				"UENGINE = @UENGINE, UCHASSIS = @UCHASSIS, DID = @DID " & vbTab & vbTab & vbTab & vbTab & _
				"WHERE UID = @UID")
		Else
			q.ExecuteQuery("INSERT INTO TBLTAXIUNITS (UID, UNUM, UPLATE, UBODYNUM, RATEID, UYEARMODEL, UMVFILE, UENGINE, UCHASSIS, DID) " & vbTab & vbTab & vbTab & vbTab & _
				"VALUES(@UID, @UNUM, @UPLATE, @UBODYNUM, @RATEID, @UYEARMODEL, @UMVFILE, @UENGINE, @UCHASSIS, @DID)")
		End If
		
		' Resetting after either branch returns the form to insert mode, so a second save inserts
		' rather than updates.
		Me.clearFields
	End Sub
	
	
	Sub BtnAssignClick(sender As Object, e As EventArgs)
		Me.findDriver
	End Sub
	
	Sub findDriver
		' Using disposes the search dialog on every path, including the early Exit Sub.
		Using ws As New FRMSEARCH
		Dim row As DataRow
		
		ws.src = "driver"
		' Cancelling the search leaves the current driver unchanged.
		If ws.ShowDialog <> Windows.Forms.DialogResult.OK Then
			Exit Sub
		End If
		
		Dim q As New SQLControls
		q.InitConnection
		q.AddParam("@ID", ws.id, DbType.Int32)
		q.ReadQuery("SELECT DID, DNAME FROM TBLDRIVERS WHERE DID = @ID")
		row = q.ds.Tables(0).Rows(0)
		
		Me.txtAssign.Text = row.Item("dname").ToString
		' The DID comes from the search result, and the query above only supplies the display
		' name.
		Me.txtAssign.Tag = ws.id
		End Using
	End Sub
	
	Sub BtnClearClick(sender As Object, e As EventArgs)
		Me.txtAssign.Text = Nothing
		' Tag 0 is the no-driver marker that saveData turns into a null DID.
		Me.txtAssign.Tag = 0
	End Sub
	
	Sub clearFields		' Clear all the fields
		Me.txtAssign.Text = Nothing
		Me.txtAssign.Tag = 0
		
		' Also disables Delete and Edit, since no saved unit is selected after a clear.
		Me.cmbClass.SelectedIndex = 0
		Me.txtUnitNum.Text = Nothing
		Me.txtPlateNum.Text = Nothing
		Me.txtBodyNum.Text = Nothing
		Me.txtYear.Text = Nothing
		Me.txtMVFile.Text = Nothing
		Me.txtEngine.Text = Nothing
		Me.txtChassis.Text = Nothing
		
		Me.txtUnitNum.ReadOnly = False
		Me.txtUnitNum.Focus
		Me.isEdit = False
		Me.btnDelete.Enabled = False
		Me.btnSave.Enabled = True
		Me.btnEdit.Enabled = False
	End Sub
	
	Sub BtnNewClick(sender As Object, e As EventArgs)
		Me.clearFields
		Me.enableFields
		' Redundant with clearFields but harmless; leaves the unit number editable for a new
		' entry.
		Me.txtUnitNum.ReadOnly = False
	End Sub
	
	Sub BtnCancelClick(sender As Object, e As EventArgs)
		Me.Close
	End Sub
	
	Sub BtnEditClick(sender As Object, e As EventArgs)
		' The unit number is locked because the UPDATE has no UNUM column.
		Me.isEdit = True
		Me.enableFields
		Me.txtUnitNum.ReadOnly = True
	End Sub
	
	Sub disableFields
		Me.txtUnitNum.ReadOnly = True
		Me.txtPlateNum.ReadOnly = True
		Me.txtBodyNum.ReadOnly = True
		Me.txtYear.ReadOnly = True
		Me.txtMVFile.ReadOnly = True
		Me.txtEngine.ReadOnly = True
		Me.txtChassis.ReadOnly = True
		' Delete stays enabled here, while enableFields leaves it as it was.
		Me.cmbClass.Enabled = False
		
		Me.btnSave.Enabled = False
		Me.btnEdit.Enabled = True
		Me.btnDelete.Enabled = True
		Me.btnAssign.Enabled = False
		Me.btnClear.Enabled = False
	End Sub
	
	Sub enableFields
		Me.txtUnitNum.ReadOnly = False
		Me.txtPlateNum.ReadOnly = False
		Me.txtBodyNum.ReadOnly = False
		Me.txtYear.ReadOnly = False
		Me.txtMVFile.ReadOnly = False
		Me.txtEngine.ReadOnly = False
		Me.txtChassis.ReadOnly = False
		Me.cmbClass.Enabled = True
		
		Me.btnSave.Enabled = True
		Me.btnEdit.Enabled = False
		Me.btnAssign.Enabled = True
		Me.btnClear.Enabled = True
	End Sub
	
	Sub FRMTAXI_DETAILS_UPDATEFormClosing(sender As Object, e As FormClosingEventArgs)
		' The caller sees OK however the form closes, whether by Cancel, Escape or the window
		' close box.
		Me.DialogResult = Windows.Forms.DialogResult.OK
	End Sub
	
	Sub BtnDeleteClick(sender As Object, e As EventArgs)		' Delete data
		' Units that isUnitHasRecord reports as having records are never deleted, and the user is
		' not asked to confirm.
		If isUnitHasRecord(Me.uid) = True Then
			MsgBox("This unit has existing record/s. Cannot delete data.", MsgBoxStyle.Exclamation)
			Exit Sub
		ElseIf MsgBox("Deleting unit data. Continue?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
			Exit Sub
		Else
			Dim q As New SQLControls
			q.InitConnection
			q.AddParam("@UID", Me.uid, DbType.Int32)
			q.ExecuteQuery("DELETE FROM TBLTAXIUNITS WHERE UID = @UID")
			
			' Clears the deleted unit from the screen, but uid keeps its old value.
			Me.clearFields
		End If
	End Sub
	
	Sub FRMTAXI_DETAILS_UPDATEKeyDown(sender As Object, e As KeyEventArgs)
		Select Case e.KeyCode
		' Escape goes through the same close path, so the dialog result is still OK.
		Case Keys.Escape
			Me.Close
		End Select
	End Sub
End Class
