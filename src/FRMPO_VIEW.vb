' Lists purchase orders in a grid, filtered by a date mode and an optional supplier, and marks
' each as paid when a disbursement row is joined to it. loadData builds the parameterized query,
' adds a formatted amount column, and binds the grid. ArrangeCol and calc then depend on the
' resulting column positions 0 to 7 to label the columns and sum the amounts. The supplier filter
' lives in txtSup.Tag, which findSupplier sets and BtnClearClick clears. New and edit go through
' FRMPO_ENTRY via isEdit and poid, and printing hands the grid and total to FRMPRINTING.
Public Partial Class FRMPO_VIEW
	Public Sub New()
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		Me.InitializeComponent()
	End Sub
	
	Sub BtnCloseClick(sender As Object, e As EventArgs)
		Me.Close
	End Sub
	
	Sub FRMPO_VIEWLoad(sender As Object, e As EventArgs)
		dg.Dock = DockStyle.Fill
		dg.BringToFront()
	End Sub
	
	Sub BtnViewClick(sender As Object, e As EventArgs)
		loadData()
	End Sub
	
	Sub loadData()
		Dim sql As New SQLControls, query As String
		sql.InitConnection
		
		query = "Select A.POID, PONUM, PODATE, SUPNAME, PODESC, POAMT, IIF(DBID IS NULL,'', 'PAID') STATUS " & _
				"FROM TBLPO A" & _
				"			INNER JOIN TBLSUPPLIERS B On B.SUPID = A.SUPID" & _
				"			LEFT JOIN TBLDISBURSEMENT C ON C.POID = A.POID "
		
		' Only the first checked box in cb1..cb4 order adds a WHERE clause. cb1 uses the fixed
		' early date set in Cb1CheckedChanged, so ">=" takes in every record dated on or after it.
		If cb1.Checked Then
			sql.AddParam("@date", dt1.Value, DbType.Date)
			query &= "WHERE PODATE >= @date "
		ElseIf cb2.Checked Then
			sql.AddParam("@date", dt1.Value, DbType.Date)
			query &= "WHERE PODATE = @date "
		ElseIf cb3.Checked Then
			sql.AddParam("@date", dt1.Value, DbType.Date)
			query &= "WHERE PODATE = @date "
		ElseIf cb4.Checked Then
			sql.AddParam("@date1", dt1.Value, DbType.Date)
			sql.AddParam("@date2", dt2.Value, DbType.Date)
			query &= "WHERE PODATE BETWEEN @date1 and @date2 "
		End If
		
		' The supplier clause starts with AND, so it needs one of the date branches above to have
		' already added WHERE.
		If txtSup.Tag IsNot Nothing Then
			sql.AddParam("@SUPID", CInt(txtSup.Tag), DbType.Int32)
			query &= " AND A.SUPID = @SUPID"
		End If
		
		sql.ReadQuery(query)
		
		Dim dt As DataTable = sql.ds.Tables(0)
		' Inserting the text column at ordinal 6 shifts STATUS to 7. Raw POAMT stays at 5, and
		' ArrangeCol hides it.
		dt.Columns.Add("amt").SetOrdinal(6)
		For Each r As DataRow In dt.Rows
			r("amt") = modFunctions.cfrmt(CDbl(r("poamt")))
		Next
		
		dg.DataSource = dt
		
		ArrangeCol
		calc
	End Sub
	
	Private Sub ArrangeCol()
		' Hides raw POAMT so only the formatted copy at index 6 shows as Amount.
		dg.Columns(5).Visible = False
		
		With dg.Columns(0)
			.HeaderText = "ID"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With
		
		With dg.Columns(1)
			.HeaderText = "PO No"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With
		
		With dg.Columns(2)
			.HeaderText = "Date"
			.DefaultCellStyle.Format = "MM/dd/yyyy"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With
		
		With dg.Columns(3)
			.HeaderText = "Supplier"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With
		
		With dg.Columns(4)
			.HeaderText = "Particulars"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
		End With
		
		With dg.Columns(6)
			.HeaderText = "Amount"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
			.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
		End With
		
		With dg.Columns(7)
			.HeaderText = "Status"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With
		
		dg.ClearSelection()
	End Sub
	
	Sub BtnNewClick(sender As Object, e As EventArgs)
		newPO
	End Sub
	
	Sub newPO()
		With FRMPO_ENTRY
			.isEdit = False
			.ShowDialog
		End With
	End Sub
	
	Sub BtnEditClick(sender As Object, e As EventArgs)
		' A non-empty Status cell means the SQL returned 'PAID', so paid orders are refused before
		' the entry form opens.
		If dg.SelectedRows.Count < 1 Then Exit Sub
		If dg.SelectedCells(7).Value.ToString.Trim <> "" Then
			MsgBox("Cannot edit paid PO.", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		
		With FRMPO_ENTRY
			.poid = CInt(dg.SelectedCells(0).Value)
			.isEdit = True
			.ShowDialog
		End With
	End Sub
	
	Sub Cb1CheckedChanged(sender As Object, e As EventArgs)
		' A fixed early date makes the ">=" filter in loadData cover every record, so neither
		' picker needs to be editable.
		dt1.Value = # 01-01-1970 #
		dt1.Enabled = False
		dt2.Enabled = False
	End Sub
	
	Sub Cb2CheckedChanged(sender As Object, e As EventArgs)
		dt1.Value = Now
		dt1.Enabled = False
		dt2.Enabled = False
	End Sub
	
	Sub Cb3CheckedChanged(sender As Object, e As EventArgs)
		dt1.Enabled = True
		dt2.Enabled = False
	End Sub
	
	Sub Cb4CheckedChanged(sender As Object, e As EventArgs)
		dt1.Enabled = True
		dt2.Enabled = True
	End Sub
	
	Sub BtnClearClick(sender As Object, e As EventArgs)
		txtSup.Text = "Supplier [F2]"
		txtSup.Tag = Nothing
	End Sub
	
	Sub BtnFindClick(sender As Object, e As EventArgs)
		findSupplier
	End Sub
	
	Sub findSupplier()
		Using f As New FRMSEARCH
		f.src = "supplier"
		' Cancelling leaves the current supplier filter and label unchanged.
		If f.ShowDialog <> DialogResult.OK Then Exit Sub
		
		Dim sql As New SQLControls
		sql.InitConnection
		
		sql.AddParam("@SUPID", f.id, DbType.Int32)
		sql.ReadQuery("SELECT SUPNAME FROM TBLSUPPLIERS WHERE SUPID = @SUPID")
		
		' Reads Rows(0), so the id returned by the search form must exist in TBLSUPPLIERS.
		txtSup.Text = sql.ds.Tables(0).Rows(0).Item("SUPNAME").ToString
		txtSup.Tag = f.id
		End Using
	End Sub
	
	Sub calc()
		Dim total As Double = 0
		' Sums column 6, the formatted text, through CDbl, so cfrmt's output must convert back to
		' a number.
		For i As Integer = 0 To dg.Rows.Count - 1
			total += CDbl(dg.Rows(i).Cells(6).Value)
		Next
		lbTotal.Text = modFunctions.cfrmt(total)
		
		lbTotal.Dock = DockStyle.Left
		' The label width is the sum of the visible columns up to Amount, so the total's right
		' edge lines up under the Amount column.
		lbTotal.Width = dg.Columns(0).Width + dg.Columns(1).Width + dg.Columns(2).Width _
						+ dg.Columns(3).Width + dg.Columns(4).Width + dg.Columns(6).Width
	End Sub
	
	Sub BtnPrintClick(sender As Object, e As EventArgs)
		' 4 is the Particulars column, passed as rubberCol. 2 is any value other than 1, so it
		' selects landscape.
		printing(4, 2)
	End Sub
	
	Sub printing(rubberCol As Integer, orientation As Integer)
		Dim dateRange As String = Nothing
		
		' cb2 and cb3 filter on one date. Every other case, including cb1 or no box checked,
		' prints dt1 - dt2.
		If cb2.Checked Or cb3.Checked Then
			dateRange = dt1.Value.ToShortDateString 
		Else : dateRange = dt1.Value.ToShortDateString & " - " & dt2.Value.ToShortDateString
		End If
		
		With FRMPRINTING
			.nuleft.Value = 0.3D
			.nuright.Value = 0.3D
			
			.compName = modVariables.compName
			.headerText = "PURCHASE ORDER"
			.dateRange = dateRange
			
			.dg = dg
			.rubberCol = rubberCol
			
			If orientation = 1 Then
				.rbPortrait.Checked = True
			Else: .rbLandscape.Checked = True
			End If
			
			
			'Footings
			.foot1text = lbTotal.Text
			' Column 6 places the total under Amount.
			.foot1col = 6
			' Unused footer and header slots are reset on the shared FRMPRINTING instance so
			' values from earlier uses do not carry over.
			.foot2text = Nothing
			.foot3text = Nothing
			.foot4text = Nothing
			.foot5text = Nothing
			.foot6text = Nothing
			
			.foot2col = 0
			.foot3col = 0
			.foot4col = 0
			.foot5col = 0
			.foot6col = 0
			
			.headerLeftLabel1 = Nothing
			.headerLeftLabel2 = Nothing
			.headerLeftLabel3 = Nothing

			.headerLeftString1 = Nothing
			.headerLeftString2 = Nothing
			.headerLeftString3 = Nothing
			
			.headerRightLabel1 = Nothing
			.headerRightLabel2 = Nothing
			.headerRightLabel3 = Nothing

			.headerRightString1 = Nothing
			.headerRightString2 = Nothing
			.headerRightString3 = Nothing
			
			.footerRightLabel1 = Nothing
			.footerRightLabel2 = Nothing
			.footerRightLabel3 = Nothing

			.footerRightString1 = Nothing
			.footerRightString2 = Nothing
			.footerRightString3 = Nothing
			
			.ShowDialog
		End With
	End Sub
	
	Sub FRMPO_VIEWKeyDown(sender As Object, e As KeyEventArgs)
		' Keyboard shortcuts call the same routines as the buttons. F12 prints with the same
		' settings as BtnPrintClick.
		Select Case e.KeyCode
			Case Keys.F1 : newPO
			Case Keys.F2 : findSupplier
			Case Keys.F5 : loadData
			Case Keys.F12 : printing(4, 2)
		End Select
	End Sub
End Class
