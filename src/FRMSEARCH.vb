''' <summary>
''' Record picker: the caller sets src, and after OK reads id (and, for "item", itemdesc and
''' itemcost). The list is narrowed by the typed text on its name column.
''' </summary>
Public Partial Class FRMSEARCH
	Public src As String
	Public id As Integer
	Public itemdesc As String
	Public itemcost As Double
	
	Public Sub New()
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		Me.InitializeComponent()
	End Sub
	
	Sub FRMSEARCHLoad(sender As Object, e As EventArgs)
		txtSearch.Text = Nothing
		loadData()
		txtSearch.Focus
	End Sub
	
	Sub TxtSearchTextChanged(sender As Object, e As EventArgs)
		loadData()
	End Sub
	
	Sub loadData()
		' Each source: the list's columns and tables, the column the text narrows, its titles.
		Dim cols, tbl, key As String, titles() As String
		Select Case src
			Case "driver"
				cols = "DID, DNAME" : tbl = "TBLDRIVERS" : key = "DNAME"
				titles = {"ID", "Driver Name"}
			Case "unit"
				cols = "UID, UNUM||' '||UPLATE UNIT" : tbl = "TBLTAXIUNITS" : key = "UNUM||' '||UPLATE"
				titles = {"ID", "Unit"}
			Case "supplier"
				cols = "SUPID, SUPNAME" : tbl = "TBLSUPPLIERS" : key = "SUPNAME"
				titles = {"ID", "Supplier Name"}
			Case "admin"
				cols = "APPID, APPREALNAME, APPPOSITION" : tbl = "TBLAPPROVER" : key = "APPREALNAME"
				titles = {"ID", "Admin Name", "Position"}
			Case "ac"
				cols = "ACID, ACMODEL" : tbl = "TBLAC_LIST" : key = "ACMODEL"
				titles = {"ID", "Aircon Model"}
			Case "mechanic"
				cols = "MID, MNAME" : tbl = "TBLMECHANIC" : key = "MNAME"
				titles = {"ID", "Mechanic"}
			Case "rate"
				cols = "RATEID, RATEDESC, RATEAMT" : tbl = "TBLREMITTANCES_RATE" : key = "RATEDESC"
				titles = {"ID", "Description", "Amount"}
			Case "po"
				cols = "POID, PONUM, SUPNAME, POAMT"
				tbl = "TBLPO A INNER JOIN TBLSUPPLIERS B ON B.SUPID = A.SUPID" : key = "PONUM||' '||SUPNAME"
				titles = {"ID", "PO No.", "Supplier", "Amount"}
			Case "item"
				' A part's cost is the unit price of its latest stock-in line.
				cols = "PID, PCODE, PDESC, COALESCE((SELECT FIRST 1 UNITPRICE FROM TBLSTOCKIN_DETAILS D " & _
				       "INNER JOIN TBLSTOCKIN S ON S.SIID = D.SIID WHERE D.PID = A.PID " & _
				       "ORDER BY SIDATE DESC, D.SIID DESC, LINE DESC), 0) COST"
				tbl = "TBLPARTS A" : key = "PCODE||' '||PDESC"
				titles = {"ID", "Item Code", "Description", "Unit Cost"}
			Case Else
				Exit Sub
		End Select
		
		Dim sql As String = "SELECT " & cols & " FROM " & tbl
		Dim keyValue As String = "%" & txtSearch.Text.Trim.ToUpper & "%"
		If txtSearch.Text.Trim <> vbNullString Then sql &= " WHERE UPPER(" & key & ") LIKE @KEY"
		sql &= " ORDER BY 2"
		If src = "item" Then
			Dim inv As New SQLControl2
			inv.InitConnection()
			If txtSearch.Text.Trim <> vbNullString Then inv.AddParam("@KEY", keyValue, DbType.String)
			If Not inv.ReadQuery(sql) Then Exit Sub
			dg.DataSource = inv.ds.Tables(0)
		Else
			Dim main As New SQLControls
			main.InitConnection()
			If txtSearch.Text.Trim <> vbNullString Then main.AddParam("@KEY", keyValue, DbType.String)
			If Not main.ReadQuery(sql) Then Exit Sub
			dg.DataSource = main.ds.Tables(0)
		End If
		
		For i As Integer = 0 To titles.Length - 1
			dg.Columns(i).HeaderText = titles(i)
		Next
		dg.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
	End Sub
	
	''' <summary>
	''' Hands back the selected row; with no row listed nothing is picked.
	''' </summary>
	Sub pick()
		If dg.CurrentRow Is Nothing Then Exit Sub
		id = CInt(dg.CurrentRow.Cells(0).Value)
		If src = "item" Then
			itemdesc = dg.CurrentRow.Cells("PDESC").Value.ToString
			itemcost = CDbl(dg.CurrentRow.Cells("COST").Value)
		End If
		Me.DialogResult = DialogResult.OK
		Me.Close
	End Sub
	
	Sub DgCellDoubleClick(sender As Object, e As DataGridViewCellEventArgs)
		If e.RowIndex >= 0 Then pick()
	End Sub
	
	Sub FRMSEARCHKeyDown(sender As Object, e As KeyEventArgs)
		Select Case e.KeyCode
			Case Keys.Enter
				e.Handled = True
				pick()
			Case Keys.Escape
				Me.Close
		End Select
	End Sub
End Class
