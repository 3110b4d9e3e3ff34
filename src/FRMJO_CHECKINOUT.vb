' Loads one taxi job order, chosen by joid, with its unit, driver, mechanic, approver and item
' lines, lets the user edit them, and writes them back to Firebird. Lookups open FRMSEARCH and
' keep the chosen id in the text box's Tag, and updateData later reads the ids back from there.
' The header row is updated first, and then every item row for the order is deleted and inserted
' again from the grid. The item grid's third column holds the price text, and calc totals it after
' each load, add or remove.
Imports FirebirdSql.Data.FirebirdClient

Public Partial Class FRMJO_CHECKINOUT
	Public Sub New()
		'
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		'
		Me.InitializeComponent()
	End Sub
	
	''' <summary>
	''' Must be set before the form loads, because loadData takes Rows(0) of the result, and that
	''' throws if no job order has this id.
	''' </summary>
	Public joid As Integer
	
	Sub BtnCloseClick(sender As Object, e As EventArgs)
		Me.Close()
	End Sub
	Sub FRMJO_CHECKINOUTLoad(sender As Object, e As EventArgs)
		' The approver list must be filled before loadData, because loadData selects the stored
		' approver by finding its name in the combo's items.
		Call Me.loadApprover()
		Call Me.loadData()
	End Sub
	Sub clearFields()
		Me.txtFormNo.Text = Nothing
		Me.txtUnit.Text = Nothing
		Me.txtUnit.Tag = Nothing
		Me.txtDriver.Text = Nothing
		Me.txtDriver.Tag = Nothing
		Me.txtComplain.Text = Nothing
		Me.dtSched.Value = Now
		' Index 0 is the "- SELECT - " entry with key 0, once loadApprover has run.
		Me.cmbApp.SelectedIndex = 0
		Me.txtMechanic.Text = Nothing
		Me.txtMechanic.Tag = Nothing
		Me.txtRemarks.Text = Nothing
		Me.lbCheckIn.Text = "-"
		Me.lbCheckOut.Text = "-"
		Me.dg.Rows.Clear
	End Sub
	Sub FRMJO_CHECKINOUTKeyDown(sender As Object, e As KeyEventArgs)
		Select Case e.KeyCode
			Case Keys.Escape
					Me.Close()
		End Select
	End Sub
	
	Sub loadData()
		Dim sql As New SQLControls
		sql.InitConnection()
		sql.AddParam("@JOID", Me.joid, DbType.Int32)
		' Inner joins drop the order unless its driver and unit exist, while approver and mechanic
		' are left joins.
		sql.ReadQuery("Select * FROM TBLTAXI_JOBORDER A " & vbTab & vbTab & vbTab &
			"INNER JOIN TBLDRIVERS B On B.DID = A.DID" & vbTab & vbTab & vbTab &
			"INNER JOIN TBLTAXIUNITS C On C.UID = A.UID" & vbTab & vbTab & vbTab &
			"LEFT JOIN TBLAPPROVER E On E.APPID = A.APPBY" & vbTab & vbTab & vbTab &
			"LEFT JOIN TBLMECHANIC F ON F.MID = A.MID" & vbTab & vbTab & vbTab &
			"WHERE JOID = @JOID")
		Dim row As DataRow = sql.ds.Tables(0).Rows(0)
		
		Me.txtFormNo.Text = row("JOFORMNO").ToString
		Me.txtUnit.Text = row("UNUM").ToString & " " & row("UPLATE").ToString
		Me.txtUnit.Tag = CInt(row("UID"))
		Me.txtDriver.Text = row("DNAME").ToString
		Me.txtDriver.Tag = CInt(row("DID"))
		Me.txtComplain.Text = row("COMPLAIN").ToString
		Me.txtRemarks.Text = row("REMARKS").ToString
		Me.dtSched.Value = CDate(row("JODATESCHED"))
		' Comparing an Integer with Nothing compares it with 0, so MID 0 means no mechanic, the
		' value updateData saves when the mechanic Tag is empty.
		If CInt(row("MID")) <> Nothing Then
			Me.txtMechanic.Text = row("MNAME").ToString
			Me.txtMechanic.Tag = CInt(row("MID"))
		Else
			Me.txtMechanic.Text = Nothing
			Me.txtMechanic.Tag = Nothing
		End If
		
		' APPBY 0 matches the placeholder key. Otherwise the approver is found by its display
		' name, so with duplicate names the first match is selected.
		If CInt(row("APPBY")) <> Nothing Then
			Me.cmbApp.SelectedIndex = cmbApp.FindStringExact(row("APPNAME").ToString)
		Else
			Me.cmbApp.SelectedIndex = 0
		End If
		
		' Check-in and check-out times are only shown here and are never written by updateData.
		If IsDBNull(row("JOTIMEIN")) = False Then
			Me.lbCheckIn.Text = CDate(row("JOTIMEIN")).ToString
		Else
			Me.lbCheckIn.Text = "-"
		End If
		
		If IsDBNull(row("JOTIMEOUT")) = False Then
			Me.lbCheckOut.Text = CDate(row("JOTIMEOUT")).ToString
		Else
			Me.lbCheckOut.Text = "-"
		End If
	
		Me.loadDataItems
	End Sub
	
	''' <summary>
	''' Fills the grid in LINE order with id, getDesc text and price through cfrmt, the same column
	''' layout that BtnAddItemClick, calc and savingItemData use.
	''' </summary>
	Sub loadDataItems()
		Dim sql As New SQLControls
		sql.InitConnection
		
		Me.dg.Rows.Clear
		
		sql.AddParam("@JOID", Me.joid, DbType.Int32)
		sql.ReadQuery("SELECT * FROM TBLTAXI_JOBORDER_ITEMS WHERE JOID = @JOID ORDER BY LINE")
		For Each row As DataRow in sql.ds.Tables(0).Rows
			Dim pid As Integer = CInt(row("PID"))
			Dim itemname As String =  getDesc(CInt(row("PID")))
			Dim price As Double = CDbl(row("ITEMPRICE")) 
			
			Me.dg.Rows.Add(pid, itemname, cfrmt(price))
		Next
		Me.dg.ClearSelection
		
		calc
	End Sub
	Sub loadApprover()
		Dim appversn As New Dictionary(Of Integer, String)
		Dim sql As New SQLControls
		sql.InitConnection
		' Key 0 is kept for the placeholder, so an approver row with appid 0 or a repeated appid
		' would make Dictionary.Add throw.
		appversn.Add(0, "- SELECT - ")
		sql.ReadQuery("select * from TBLAPPROVER")
		For Each row As DataRow In sql.ds.Tables(0).Rows
			appversn.Add(CInt(row("appid")), row("appname").ToString)
		Next
		
		' Binding through a BindingSource makes SelectedItem a KeyValuePair, which updateData
		' casts to get the approver key.
		cmbApp.DataSource = New BindingSource(appversn, Nothing)
		cmbApp.DisplayMember = "Value"
		cmbApp.ValueMember = "Key"
		cmbApp.SelectedIndex = 0
	End Sub
	
	
	Sub BtnAddItemClick(sender As Object, e As EventArgs)
		Using search As New FRMSEARCH
		search.src = "item"
		If search.ShowDialog = DialogResult.OK Then
			' The id is stored as text and converted back with CInt when the items are saved.
			Me.dg.Rows.Add(New String() {CStr(search.id), search.itemdesc, cfrmt(CDbl(search.itemcost))})
			
			Call calc
		End If
		End Using
	End Sub
	Sub BtnRemoveClick(sender As Object, e As EventArgs)
		Dim isempty As Boolean = True
		Dim msg As MsgBoxResult
		
		If Me.dg.SelectedRows.Count >= 1 Then
			isempty = False
		End If
		
		If isempty = False Then
			msg = MsgBox("Removing job order item. Continue?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
			If msg = vbYes Then
				' Rows leave only the grid. The database changes only when Update runs
				' savingItemData.
				For Each row As DataGridViewRow In Me.dg.SelectedRows
					Me.dg.Rows.Remove(row)
				Next
				Me.dg.ClearSelection
				
				calc
			End If
		End If
	End Sub
	
	Sub BtnUpdateClick(sender As Object, e As EventArgs)
		Call Me.updateData()
	End Sub
	Sub updateData()
		Dim msg As MsgBoxResult = MsgBox("Updating data. Continue?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
		If msg <> vbYes Then
			Exit Sub
		Else
			Dim sql As New SQLControls
			sql.InitConnection
		
			Dim mid As Integer = 0
			If Me.txtMechanic.Tag IsNot Nothing Then
				mid = CInt(Me.txtMechanic.Tag)
			End If
			
			sql.AddParam("@JOFORMNO", Me.txtFormNo.Text.Trim, DbType.String)
			sql.AddParam("@UID", CInt(Me.txtUnit.Tag), DbType.Int32)
			sql.AddParam("@DID", CInt(Me.txtDriver.Tag), DbType.Int32)
			sql.AddParam("@COMPLAIN", Me.txtComplain.Text.Trim, DbType.String)
			sql.AddParam("@JODATESCHED", Me.dtSched.Value, DbType.Date)
			sql.AddParam("@REMARKS", Me.txtRemarks.Text.Trim, DbType.String)
			sql.AddParam("@MID", mid, DbType.Int32)
			' Choosing the placeholder saves APPBY as 0, which loadData reads back as no approver.
			sql.AddParam("@APPBY", CType(Me.cmbApp.SelectedItem, KeyValuePair(Of Integer,String)).Key, DbType.Int32)
			sql.AddParam("@JOID", Me.joid, DbType.Int32)
			sql.ExecuteQuery("UPDATE TBLTAXI_JOBORDER Set JOFORMNO = @JOFORMNO, UID = @UID, " & vbTab & vbTab & vbTab &
				"DID = @DID, COMPLAIN = @COMPLAIN, JODATESCHED = @JODATESCHED, " & vbTab & vbTab & vbTab &
				"REMARKS = @REMARKS, MID = @MID, APPBY = @APPBY " & vbTab & vbTab & vbTab &
				"WHERE JOID = @JOID")
			
			' Items are saved only after the header update has run.
			Me.savingItemData
		End If
	End Sub
	
	Sub savingItemData()
		Dim SQL As New SQLControls
		SQL.InitConnection
		SQL.AddParam("@JOID", Me.joid, DbType.Int32)
		' Deleting before inserting means rows removed from the grid vanish from the table, and
		' the saved order follows the grid.
		SQL.ExecuteQuery("DELETE FROM TBLTAXI_JOBORDER_ITEMS WHERE JOID = @JOID")

		For i As Integer = 0 To Me.dg.Rows.Count - 1
			SQL.AddParam("@JOID", Me.joid, DbType.Int32)
			SQL.AddParam("@ITEMPRICE", CDbl(Me.dg.Rows(i).Cells(2).Value), DbType.Double)
			' LINE is renumbered from the grid position, so three rows are saved as 1, 2 and 3
			' whatever their earlier numbers were.
			SQL.AddParam("@LINE", i+1, DbType.Int32)
			SQL.AddParam("@PID", CInt(Me.dg.Rows(i).Cells(0).Value), DbType.Int32)
			SQL.ExecuteQuery("INSERT INTO TBLTAXI_JOBORDER_ITEMS (JOID, ITEMPRICE, LINE, PID) " & vbTab & vbTab & vbTab &
				"VALUES(@JOID, @ITEMPRICE, @LINE, @PID)")
		Next
	End Sub
	
	Sub BtnLookupClick(sender As Object, e As EventArgs)
		Call Me.findDriver()
	End Sub
	Sub findDriver()
		Using search As New FRMSEARCH
		search.src = "driver"
		If search.ShowDialog = DialogResult.OK Then
			Dim sql As New SQLControls
			sql.InitConnection()
			sql.AddParam("@DID", search.id, DbType.Int32)
			sql.ReadQuery("SELECT DID, DNAME FROM TBLDRIVERS WHERE DID = @DID")
			Me.txtDriver.Text = sql.ds.Tables(0).Rows(0).Item("dname").ToString
			Me.txtDriver.Tag = search.id
		End If
		End Using
	End Sub
	
	Sub BtnUnitLookupClick(sender As Object, e As EventArgs)
		Call Me.findUnit()
	End Sub
	Sub findUnit()
		Using search As New FRMSEARCH
		search.src = "unit"
		If search.ShowDialog = DialogResult.OK Then
			Dim sql As New SQLControls
			sql.InitConnection()
			sql.AddParam("@UID", search.id, DbType.Int32)
			' Firebird's || operator builds the same "UNUM UPLATE" text that loadData shows.
			sql.ReadQuery("SELECT UID, UNUM || ' ' || UPLATE AS UNITNUM FROM TBLTAXIUNITS WHERE UID = @UID")
			Me.txtUnit.Text = sql.ds.Tables(0).Rows(0).Item("UNITNUM").ToString
			Me.txtUnit.Tag = search.id
		End If
		End Using
	End Sub
	
	Sub BtnRemoveMechanicClick(sender As Object, e As EventArgs)
		Me.txtMechanic.Text = Nothing
		' Clearing the Tag makes updateData save MID as 0.
		Me.txtMechanic.Tag = Nothing
	End Sub
	Sub BtnMechanicLookupClick(sender As Object, e As EventArgs)
		Call Me.findMechanic
	End Sub
	Sub findMechanic()
		Using search As New FRMSEARCH
		search.src = "mechanic"
		If search.ShowDialog = DialogResult.OK Then
			Dim sql As New SQLControls
			sql.InitConnection()
			sql.AddParam("@MID", search.id, DbType.Int32)
			sql.ReadQuery("SELECT MNAME FROM TBLMECHANIC WHERE MID = @MID")
			Me.txtMechanic.Text = sql.ds.Tables(0).Rows(0).Item("MNAME").ToString
			Me.txtMechanic.Tag = search.id
		End If
		End Using
	End Sub
		
	
	''' <summary>
	''' The price cells must convert back with CDbl. For example, rows of 150 and 250.5 give 400.5
	''' before cfrmt, and an empty grid gives 0.
	''' </summary>
	Sub calc()
		Dim gtotal As Double = 0
		For i As Integer = 0 To Me.dg.Rows.Count - 1
			Dim sinpri As Double = CDbl(Me.dg.Rows(i).Cells(2).Value)
			gtotal += sinpri
		Next
		Me.lbTotal.Text = cfrmt(gtotal)
	End Sub
	
End Class
