''' <summary>
''' Lists AR payments in the grid dg, filtered by a date mode chosen with cb1–cb4 and optionally by
''' a driver picked through FRMSEARCH. The checkbox handlers set and enable dt1/dt2, which loadData
''' reads later to build a parameterised query. findDriver stores the chosen driver's ID in
''' txtDriver.Tag, which loadData adds as a second filter and BtnClearAgentClick resets. ArrangeCol
''' depends on the column order that loadData produces, and Edit opens FRMAR_PAYMENT_ENTRY for the
''' selected row.
''' </summary>
Public Class FRMAR_PAYMENTS
	

    Sub BtnCloseClick(sender As Object, e As EventArgs)
        Me.Close
    End Sub
    Sub FRMAR_PAYMENTSLoad(sender As Object, e As EventArgs)
        dg.Dock = DockStyle.Fill
        dg.BringToFront
    End Sub
    Sub BtnViewClick(sender As Object, e As EventArgs)
		loadData
	End Sub
    Sub loadData
		Dim dt As DataTable
		Dim strSql As String
		Dim sql As New SQLControls
		
		sql.InitConnection
		' The derived table picks a name for each AR: when its DID is 0 the name comes from the
		' accident record's ADNAME, otherwise from the driver's DNAME.
		strSql = "Select PID, A.ARID, PDATE, DNAME, PAMT FROM TBLAR_PAYMENTS A" & _
			"			INNER JOIN (Select ARID, B.DID, IIF(B.DID = 0, ADNAME, DNAME) DNAME FROM " & _
			"TBLAR B LEFT JOIN TBLDRIVERS C On C.DID = B.DID LEFT JOIN TBLACCIDENT E On E.ACCID = B.ACCID) D " & _
			"			ON D.ARID = A.ARID "
		If cb1.Checked Then
			sql.AddParam("@date", dt1.Value, DbType.Date)
			strSql &= "WHERE PDATE >= @date "
		ElseIf cb2.Checked Then
			sql.AddParam("@date", dt1.Value, DbType.Date)
			strSql &= "WHERE PDATE = @date "
		ElseIf cb3.Checked Then
			sql.AddParam("@date", dt1.Value, DbType.Date)				
			strSql &= "WHERE PDATE = @date "
		ElseIf cb4.Checked Then
			sql.AddParam("@date1", dt1.Value, DbType.Date)
			sql.AddParam("@date2", dt2.Value, DbType.Date)				
			strSql &= "WHERE PDATE BETWEEN @date1 and @date2 "
		End If
		
		If txtDriver.Tag IsNot Nothing Then
			sql.AddParam("@DID", CInt(txtDriver.Tag), DbType.Int32)
			strSql &= "AND DID = @DID"
		End If				
		sql.ReadQuery(strSql)
		dt = sql.ds.Tables(0)
		' Adds a display column at index 5 that holds each PAMT value formatted by cfrmt, while
		' ArrangeCol hides the raw PAMT at index 4.
		dt.Columns.Add("amt")
		
		For Each dr As DataRow In dt.Rows
			dr("amt") = cfrmt(CDbl(dr("pamt")))
		Next
		
		dg.DataSource = dt
		ArrangeCol
	End Sub
    Private Sub ArrangeCol()
		' Indexes follow the SELECT order: 0 PID, 1 ARID, 2 PDATE, 3 DNAME, 4 PAMT, 5 amt.
		dg.Columns(0).Visible = False
		dg.Columns(4).Visible = False
		
		With dg.Columns(1)
			.HeaderText = "AR No"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With
		With dg.Columns(2)
			.HeaderText = "Date"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With		
		With dg.Columns(3)
			.HeaderText = "Driver"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
		End With
		
		With dg.Columns(5)
			.HeaderText = "Payment"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
			.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
		End With
		
		dg.ClearSelection
	End Sub
    Sub Cb1CheckedChanged(sender As Object, e As EventArgs)
		' Paired with PDATE >= @date, this makes cb1 cover every payment dated 1 January 1970 or
		' later.
		dt1.Value = #1/1/1970#
		dt1.Enabled = false
		dt2.Enabled = false
	End Sub
    Sub Cb2CheckedChanged(sender As Object, e As EventArgs)
		dt1.Value = Now
		dt1.Enabled = false
		dt2.Enabled = false
	End Sub
    Sub Cb3CheckedChanged(sender As Object, e As EventArgs)
		dt1.Enabled = true	
		dt2.Enabled = false
	End Sub
    Sub Cb4CheckedChanged(sender As Object, e As EventArgs)
		dt1.Enabled = true
		dt2.Enabled = true
	End Sub
   
    Sub BtnEditClick(sender As Object, e As EventArgs)
		If dg.SelectedRows.Count < 1 Then Exit Sub
		With FRMAR_PAYMENT_ENTRY
			' Cell 0 of the selection is passed as the payment ID, and isEdit is set so the entry
			' form edits that payment rather than adding one.
			.pid = CInt(dg.SelectedCells(0).Value)
			.isEdit = true
			.ShowDialog
		End With
    End Sub
   Sub BtnClearAgentClick(sender As Object, e As EventArgs)
		txtDriver.Text = "Driver"
		txtDriver.Tag = Nothing		
	End Sub
    Sub BtnFindClick(sender As Object, e As EventArgs)
		findDriver
	End Sub
	Sub findDriver
		Using fAgent As New FRMSEARCH		
		
		fAgent.src = "driver"		
		' Cancelling the search leaves the current driver filter unchanged.
		If fAgent.ShowDialog <> DialogResult.OK Then Exit Sub			
		Dim sql As New SQLControls
		sql.InitConnection
		
		sql.AddParam("@DID", fAgent.id, DbType.Int32)
		sql.ReadQuery("SELECT DNAME FROM TBLDRIVERS WHERE DID = @DID")
			
		' Reads only the first row, so the selected ID is expected to exist in TBLDRIVERS.
		txtDriver.Text = sql.ds.Tables(0).Rows(0).Item("DNAME").ToString
		txtDriver.Tag = fAgent.id
		End Using
	End Sub
End Class
