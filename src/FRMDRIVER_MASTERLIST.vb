' Lists either every driver (or one driver picked through the search form) with today's status, or
' all leave-of-absence (LOA) records, depending on cmbType. The View button and F5 call LoadData
' or loadLOA. Each binds the grid, sets column layout by position, and shows only the buttons that
' fit that list. The driver filter lives in txtDriver.Tag: findDriver sets it and BtnClearClick
' clears it. The row actions read the ID from the first selected cell, copy it into fields of
' another form's default instance and open that form with ShowDialog.
Public Partial Class FRMDRIVER_MASTERLIST
    Public Sub New()
        ' The Me.InitializeComponent call is required for Windows Forms designer support.
        Me.InitializeComponent()
    End Sub
    
    
    Sub BtnViewClick(sender As Object, e As EventArgs)
        ' Index 0 is the driver masterlist; any other index shows the LOA list.
        If cmbType.SelectedIndex = 0 Then
            LoadData()
        Else
            loadLOA()
        End If
        
    End Sub
    
    ''' <summary>
    ''' Builds one row per driver, then fills status and remarks from today's LOA and dispatch data,
    ''' which are matched in memory. One SQLControls object runs all three queries, and Tables(0) is
    ''' read right after each ReadQuery so each result is captured before the next query runs.
    ''' </summary>
    Sub LoadData()
        
        Dim sql As New SQLControls
        sql.InitConnection
        Dim sqlstring As String = "SELECT DID, DNAME FROM TBLDRIVERS "
        ' A Nothing Tag means no driver was picked, so every driver is listed.
        If txtDriver.Tag IsNot Nothing Then
            sql.AddParam("@DID", CInt(txtDriver.Tag), DbType.Int32)
            sqlstring += "WHERE DID = @DID"
        End If
        sql.ReadQuery(sqlstring)
        Dim dt As DataTable = sql.ds.Tables(0)
        
        ' Both ends of the range are inclusive, so a leave that starts or ends today still counts.
        Dim lsql As String = "SELECT * FROM TBLDRIVER_LOA WHERE STARTDATE <= @DATE1 AND ENDDATE >= @DATE2"
        sql.AddParam("@DATE1", Now, DbType.Date)
        sql.AddParam("@DATE2", Now, DbType.Date)
        sql.ReadQuery(lsql)
        Dim dtl As DataTable = sql.ds.Tables(0)
        
        ' The vbTab characters are the only whitespace between the clauses; without them the SQL
        ' words would run together.
        Dim dsql As String = "Select * FROM TBLTAXI_DISPATCHING A " & vbTab & vbTab & vbTab & _
                            "INNER JOIN TBLTAXIUNITS B On B.UID = A.UID" & vbTab & vbTab & vbTab & _
                            "WHERE DPDATE = @DPDATE AND ISCANCELLED IS NULL"
        sql.AddParam("@DPDATE", Now, DbType.Date)
        sql.ReadQuery(dsql)
        Dim dtd As DataTable = sql.ds.Tables(0)
        
        ' The columns are added after the query, so a driver with no LOA and no dispatch today
        ' keeps empty status and remarks.
        dt.Columns.Add("status")
        dt.Columns.Add("remarks")
        
        For Each dr As DataRow In dt.Rows
            Dim x As Integer = CInt(dr.Item("DID"))
            ' DataTable.Select filters the already loaded rows, and x is an Integer, so the filter
            ' text is a plain number such as "DID = 5".
            Dim drl() As DataRow = dtl.Select("DID = " & CStr(x))
            Dim drd() As DataRow = dtd.Select("DID = " & CStr(x))
            ' Only the first matching LOA row is used if several ranges cover today.
            If drl.Count > 0 Then
                dr.Item("status") = "LOA"
                Dim s As String = CDate(drl(0).Item("startdate")).ToShortDateString
                Dim e As String = CDate(drl(0).Item("enddate")).ToShortDateString
                dr.Item("remarks") = s & " - " & e & " " & drl(0).Item("reason").ToString
            End If
            ' This check runs after the LOA check, so it wins. A driver on leave from the 1st to
            ' the 10th who also has an uncancelled dispatch today shows DISPATCHED, with the unit
            ' number and plate replacing the LOA remarks.
            If drd.Count > 0 Then
                dr.Item("status") = "DISPATCHED"
                dr.Item("remarks") = drd(0).Item("unum").ToString & " " & drd(0).Item("uplate").ToString
            End If
        Next
        ' ArrangeCol addresses columns by position, so the grid must hold DID, DNAME, status and
        ' remarks in that order.
        dg.DataSource = dt
        ArrangeCol
        ' The masterlist offers New, Details and LOA; Edit and Delete apply only to the LOA list.
        btnEdit.Visible = False
        btnDelete.Visible = False
        btnNew.Visible = True
        btnDetails.Visible = True
        btnLOA.Visible = True
    End Sub
    
    Private Sub ArrangeCol()
        With dg.Columns(0)
            .HeaderText = "ID"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        End With
        With dg.Columns(1)
            .HeaderText = "Driver Name"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        End With
        With dg.Columns(2)
            .HeaderText = "Status"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        End With
        
        
        With dg.Columns(3)
            .HeaderText = "Remarks"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        End With
    End Sub
    
    ''' <summary>
    ''' Replaces the grid with every LOA record and switches the buttons to the LOA set.
    ''' </summary>
    Sub loadLOA()
        dg.DataSource = Nothing
        
        Dim sql As New SQLControls
        sql.InitConnection
        ' The eight selected columns match indexes 0–7 in ArrangeColLOA. UNIT joins unit number
        ' and plate with a space. The LEFT JOIN on units keeps LOAs that have no unit. The INNER
        ' JOIN on RCVDBY drops LOAs whose receiver has no TBLAPPROVER row. APPBY may be empty.
        Dim sqlstring As String = "Select LOAID, FORMNUM, LOADATE, DNAME, UNUM||' '||UPLATE UNIT, STARTDATE, ENDDATE, REASON " & _
                            "FROM TBLDRIVER_LOA A" & vbTab & vbTab & vbTab & _
                            "INNER JOIN TBLDRIVERS B On B.DID = A.DID" & vbTab & vbTab & vbTab & _
                            "LEFT JOIN TBLTAXIUNITS C On C.UID = A.UID" & vbTab & vbTab & vbTab & _
                            "INNER JOIN TBLAPPROVER D On D.APPID = A.RCVDBY" & vbTab & vbTab & vbTab & _
                            "LEFT JOIN TBLAPPROVER E On E.APPID = A.APPBY"
        sql.ReadQuery(sqlstring)
        dg.DataSource = sql.ds.Tables(0)
        
        ArrangeColLOA()
        ' Editing and deleting LOAs is allowed here. Creating drivers, viewing details and filing
        ' a new LOA are masterlist actions.
        btnEdit.Visible = True
        btnDelete.Visible = True
        btnNew.Visible = False
        btnDetails.Visible = False
        btnLOA.Visible = False
    End Sub
    
    Private Sub ArrangeColLOA()
        With dg.Columns(0)
            .HeaderText = "ID"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        End With
        With dg.Columns(1)
            .HeaderText = "Form No."
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        End With
        
        With dg.Columns(2)
            .HeaderText = "Date Rcvd"
            ' Columns 2, 5 and 6 hold dates, shown month first without time.
            .DefaultCellStyle.Format = "MM/dd/yyyy"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        End With
        With dg.Columns(3)
            .HeaderText = "Driver"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End With
        With dg.Columns(4)
            .HeaderText = "Unit"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        End With
        With dg.Columns(5)
            .HeaderText = "Start Date"
                .DefaultCellStyle.Format = "MM/dd/yyyy"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        End With
        
        With dg.Columns(6)
            .HeaderText = "End Date"
                .DefaultCellStyle.Format = "MM/dd/yyyy"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        End With
        
        With dg.Columns(7)
            .HeaderText = "Reason"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        End With
        
        ' No row starts selected, so Edit and Delete do nothing until the user picks one.
        dg.ClearSelection
    End Sub
    
    Sub FRMDRIVER_MASTERLISTLoad(sender As Object, e As EventArgs)
        dg.Dock = DockStyle.Fill
        dg.BringToFront()
        ' Selects the masterlist view by default.
        cmbType.SelectedIndex = 0
    End Sub
    
    
    Sub BtnNewClick(sender As Object, e As EventArgs)
        newEntry()
    End Sub
    
    Sub newEntry()
        ' An id of 0 is passed for a new entry, while viewDetails passes the selected driver's
        ' DID.
        FRMDRIVER_DETAILS.id = 0
        FRMDRIVER_DETAILS.ShowDialog()
    End Sub
    
    Sub BtnDetailsClick(sender As Object, e As EventArgs)
        viewDetails()
    End Sub
    
    Sub viewDetails()
        ' Without a selected row there is no ID to pass, so nothing opens.
        If dg.SelectedRows.Count < 1 Then
            Exit Sub
        Else
            With FRMDRIVER_DETAILS
                .id = CInt(dg.SelectedCells(0).Value)
                .ShowDialog()
            End With
        End If
    End Sub
    
    Sub BtnLOAClick(sender As Object, e As EventArgs)
        If dg.SelectedRows.Count < 1 Then
            Exit Sub
        Else
            With FRMDRIVER_LOA
                ' Passes the selected driver's DID so the LOA form opens for that driver.
                .did = CInt(dg.SelectedCells(0).Value)
                .ShowDialog()
            End With
        End If
    End Sub
        
    Sub BtnCloseClick(sender As Object, e As EventArgs)
        Me.Close
    End Sub
    
    Sub BtnClearClick(sender As Object, e As EventArgs)
        ' Restores the placeholder text and removes the filter, so the next LoadData lists all
        ' drivers.
        txtDriver.Text = "Driver [F2]"
        txtDriver.Tag = Nothing
    End Sub
    
    Sub BtnFindClick(sender As Object, e As EventArgs)
        findDriver()
    End Sub
    
    ''' <summary>
    ''' Opens the search form in driver mode. On OK it looks up the chosen driver's name for display
    ''' and stores the ID in Tag for LoadData. On any other result the current filter is left
    ''' unchanged.
    ''' </summary>
    Sub findDriver()
        Using f As New FRMSEARCH
        f.src = "driver"
        If f.ShowDialog = DialogResult.OK Then
            Dim sql As New SQLControls
            sql.InitConnection
            
            sql.AddParam("@DID", f.id, DbType.Int32)
            sql.ReadQuery("SELECT DNAME FROM TBLDRIVERS WHERE DID = @DID")
            ' Rows(0) expects the chosen DID to exist in TBLDRIVERS.
            txtDriver.Text = sql.ds.Tables(0).Rows(0).Item("DNAME").ToString
            txtDriver.Tag = f.id
        Else
            Exit Sub
        End If
        End Using
    End Sub
    
    Sub BtnEditClick(sender As Object, e As EventArgs)
        If dg.SelectedRows.Count < 1 Then
            Exit Sub
        Else
            With FRMDRIVER_LOA
                ' Sets loaid and isEdit so the LOA form opens an existing record rather than a new
                ' one.
                .loaid = CInt(dg.SelectedCells(0).Value)
                .isEdit = True
                .ShowDialog()
            End With
        End If
    End Sub
    
    Sub BtnDeleteClick(sender As Object, e As EventArgs)
        If dg.SelectedRows.Count < 1 Then Exit Sub
        ' Any answer other than Yes cancels the delete.
        If MsgBox("Deleting LOA record. Continue?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Nothing) <> MsgBoxResult.Yes Then Exit Sub
        Dim sql As New SQLControls
        sql.InitConnection
        sql.AddParam("@LOAID", CInt(dg.SelectedCells(0).Value), DbType.Int32)
        sql.ExecuteQuery("DELETE FROM TBLDRIVER_LOA WHERE LOAID = @LOAID")
        ' Reloads the LOA list so the deleted row disappears from the grid.
        loadLOA()
    End Sub
    
    Sub BtnPrintClick(sender As Object, e As EventArgs)
        If cmbType.SelectedIndex = 0 Then
            printing(1, 1) 'for masterlist portrait rouble col is 1
        Else
            printing(3, 2) 'for LOA printing landscape roubble col is 3

        End If
    End Sub
    ''' <summary>
    ''' Hands the current grid to the shared print form. Orientation 1 is portrait; any other value
    ''' is landscape. rubberCol is passed through unchanged, for example 3 for the LOA list.
    ''' </summary>
    Sub printing(rubberCol As Integer, orientation As Integer)
        ' Stays Nothing, so no date range is printed.
        Dim daterange As String = Nothing
        With FRMPRINTING
            .nuleft.Value = .3
            .nuright.Value = .3
            
            .compName = compName
            If cmbType.SelectedIndex = 0 Then
                .headerText = "DRIVER MASTERLIST"
            Else
                .headerText = "DRIVER LOA"
            End If
            .dateRange = daterange
            
            .dg = dg
            .rubberCol = rubberCol
            If orientation = 1 Then
                .rbPortrait.Checked = True 'for masterlist
            Else
                .rbLandscape.Checked = True 'for LOA
            End If
            
            ' The print form is a default instance kept between uses. Clearing every footer and
            ' header field stops values left by an earlier report from showing on this one.
            .foot1text = Nothing
            .foot1col = Nothing
            .foot2text = Nothing
            .foot3text = Nothing
            .foot4text = Nothing
            .foot5text = Nothing
            .foot6text = Nothing
            .foot2col = Nothing
            .foot3col = Nothing
            .foot4col = Nothing
            .foot5col = Nothing
            .foot6col = Nothing
            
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
            .ShowDialog()
            
        End With
    End Sub
    
    ''' <summary>
    ''' F1 and F2 work in either view. F5 reloads the current view. F6 opens details only in the
    ''' masterlist. F12 prints with the same settings as the Print button.
    ''' </summary>
    Sub FRMDRIVER_MASTERLISTKeyDown(sender As Object, e As KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.F1
                newEntry()
            Case Keys.F2
                findDriver()
            Case Keys.F5
                If cmbType.SelectedIndex = 0 Then
                    LoadData
                Else
                    loadLOA()
                End If
            Case Keys.F6
                If cmbType.SelectedIndex = 0 Then viewDetails
            Case Keys.F12
                If cmbType.SelectedIndex = 0 Then
                    printing(1, 1) 'for masterlist portrait rouble col is 1
                Else
                    printing(3, 2) 'for LOA printing landscape roubble col is 3

                End If
        End Select
    End Sub
    
    
End Class
