' Lists disbursement records, filtered by a date mode and a payment type, and passes them on to
' the entry and printing forms. loadData builds one SQL query from the checkboxes cb1 to cb4 and
' from cmbType. It then reads the supplier and driver tables so that payee IDs can be swapped for
' names before the result is bound to dg. ArrangeCol and calc address columns by position, so they
' rely on the column layout that loadData creates. F1, F2, F5 and F12 call the same methods as the
' buttons.
Public Partial Class FRMDISBURSEMENT_CASH_VIEW
    Public Sub New()
        ' The Me.InitializeComponent call is required for Windows Forms designer support.
        Me.InitializeComponent()
    End Sub
    
    Sub FRMDISBURSEMENT_CASH_VIEWLoad(sender As Object, e As EventArgs)
        dg.Dock = DockStyle.Fill
        dg.BringToFront()
        loadDBType
    End Sub
    
    Sub BtnCloseClick(sender As Object, e As EventArgs)
        Me.Close
    End Sub
    
    Sub loadDBType()
        Dim dy As New Dictionary(Of Integer, String)
        Dim sql As New SQLControls
        sql.InitConnection
        dy.Add(0, "All")
        dy.Add(1, "Cash")
        dy.Add(2, "Check")
        ' A Dictionary bound through a BindingSource exposes KeyValuePair items, which is why
        ' DisplayMember is "Value", ValueMember is "Key", and loadData casts SelectedItem to
        ' KeyValuePair(Of Integer, String).
        cmbType.DataSource = New BindingSource(dy, Nothing)
        cmbType.DisplayMember = "Value"
        cmbType.ValueMember = "Key"
        ' Index 0 ("All") is the unfiltered case, and loadData tests for SelectedIndex <> 0.
        cmbType.SelectedIndex = 0
    End Sub
    
    Sub BtnViewClick(sender As Object, e As EventArgs)
        loadData
    End Sub
    
    Sub loadData()
        Dim sql As New SQLControls
        sql.InitConnection
        ' The column order here fixes the grid positions used later. The tabs only serve as
        ' whitespace in front of each INNER JOIN.
        Dim str1 As String = "Select DBID, DBCVNO, DBTYPEDESC, DBDATE, DBPAYEE, DBDESC, TYPEDESC, DBAMT, ISAP, ISAR FROM TBLDISBURSEMENT A" & _
            vbTab & vbTab & vbTab & "INNER JOIN TBLDISBURSEMENT_TYPE1 B On B.DBTYPEID = A.DBTYPEID" & _
            vbTab & vbTab & vbTab & "INNER JOIN TBLDISBURSEMENT_TYPE C ON C.TYPEID = A.TYPEID "
        ' Only the first checked box in the order cb1, cb2, cb3, cb4 adds a date condition; cb2
        ' and cb3 produce the same equality test.
        If cb1.Checked Then
            sql.AddParam("@date", dt1.Value, DbType.Date)
            str1 &= "WHERE DBDATE >= @date "
        ElseIf cb2.Checked Then
            sql.AddParam("@date", dt1.Value, DbType.Date)
            str1 &= "WHERE DBDATE = @date "
        ElseIf cb3.Checked Then
            sql.AddParam("@date", dt1.Value, DbType.Date)
            str1 &= "WHERE DBDATE = @date "
        ElseIf cb4.Checked Then
            sql.AddParam("@date1", dt1.Value, DbType.Date)
            sql.AddParam("@date2", dt2.Value, DbType.Date)
            str1 &= "WHERE DBDATE BETWEEN @date1 and @date2 "
        End If
        ' The type condition is joined with AND onto the date clause built above.
        If cmbType.SelectedIndex <> 0 Then
            sql.AddParam("@DBTYPEID", DirectCast(cmbType.SelectedItem, KeyValuePair(Of Integer, String)).Key, DbType.Int32)
            str1 &= "AND A.DBTYPEID = @DBTYPEID "
        End If
        ' Tables(0) is captured right after each ReadQuery, before the next query runs on the same
        ' sql object.
        sql.ReadQuery(str1)
        Dim dt As DataTable = sql.ds.Tables(0)
        Dim str2 As String = "SELECT * FROM TBLSUPPLIERS"
        sql.ReadQuery(str2)
        Dim dtS As DataTable = sql.ds.Tables(0)
        Dim str3 As String = "SELECT * FROM TBLDRIVERS"
        sql.ReadQuery(str3)
        Dim dtD As DataTable = sql.ds.Tables(0)
        ' Trace of the columns: after payee is inserted at 4 and amt at 8, the order is DBID 0,
        ' DBCVNO 1, DBTYPEDESC 2, DBDATE 3, payee 4, DBPAYEE 5, DBDESC 6, TYPEDESC 7, amt 8, DBAMT
        ' 9, ISAP 10, ISAR 11.
        dt.Columns.Add("payee").SetOrdinal(4)
        dt.Columns.Add("amt").SetOrdinal(8)
        For Each r As DataRow In dt.Rows
            ' payee starts as the raw DBPAYEE. When ISAP = 1 it is read as a SUPID, so DBPAYEE 12
            ' becomes the SUPNAME of the supplier row with SUPID = 12. When ISAR = 1 it is matched
            ' on DID in the same way and becomes DNAME.
            r("payee") = r("DBPAYEE")
            If CInt(r("ISAP")) = 1 Then
                Dim s() As DataRow = dtS.Select("SUPID = " & CInt(r("payee")))
                r("payee") = s(0)("SUPNAME").ToString
            End If
            If CInt(r("ISAR")) = 1 Then
                Dim d() As DataRow = dtD.Select("DID = " & CInt(r("payee")))
                r("payee") = d(0)("DNAME").ToString
            End If
            ' amt holds the cfrmt text of DBAMT, and calc later sums this column.
            r("amt") = cfrmt(CDbl(r("DBAMT")))
        Next
        dg.DataSource = dt
        ArrangeCol
        calc
    End Sub
    
    Private Sub ArrangeCol()
        ' Following the trace in loadData, this hides DBID, the raw DBPAYEE, the numeric DBAMT and
        ' both flag columns.
        dg.Columns(0).Visible = False
        dg.Columns(5).Visible = False
        dg.Columns(9).Visible = False
        dg.Columns(10).Visible = False
        dg.Columns(11).Visible = False
        With dg.Columns(1)
            .HeaderText = "Form No"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        End With
        With dg.Columns(2)
            .HeaderText = "Type"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        End With
        With dg.Columns(3)
            .HeaderText = "Date"
            .DefaultCellStyle.Format = "MM/dd/yyyy"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        End With
        With dg.Columns(4)
            .HeaderText = "Payee"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        End With
        With dg.Columns(6)
            .HeaderText = "Particulars"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End With
        With dg.Columns(7)
            .HeaderText = "Purpose"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        End With
        With dg.Columns(8)
            .HeaderText = "Amount"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        End With
        ' With no row preselected, editEntry does nothing until the user picks a row.
        dg.ClearSelection
    End Sub
    
    Sub BtnNewClick(sender As Object, e As EventArgs)
        newEntry
    End Sub
    
    Sub newEntry()
        ' isEdit must be set before ShowDialog, because the entry form is shown modally right
        ' afterwards.
        With FRMDISBURSEMENT_CASH_ENTRY
            .isEdit = False
            .ShowDialog
        End With
    End Sub
    
    Sub BtnEditClick(sender As Object, e As EventArgs)
        editEntry
    End Sub
    
    Sub editEntry()
        If dg.SelectedRows.Count < 1 Then Exit Sub
        With FRMDISBURSEMENT_CASH_ENTRY
            ' SelectedCells(0) is taken as the record ID, the value held by the hidden DBID column
            ' 0.
            .dbid = CInt(dg.SelectedCells(0).Value)
            .isEdit = True
            .ShowDialog
        End With
    End Sub
    
    Sub Cb1CheckedChanged(sender As Object, e As EventArgs)
        ' cb1 pins the start date to 1/1/1970, so loadData's >= filter reaches back to that date;
        ' dt1 is locked so the value can't be changed.
        dt1.Value = #1/1/1970#
        dt1.Enabled = False
        dt2.Enabled = False
    End Sub
    
    Sub Cb2CheckedChanged(sender As Object, e As EventArgs)
        ' cb2 compares against today's date, with both pickers locked.
        dt1.Value = Now
        dt1.Enabled = False
        dt2.Enabled = False
    End Sub
    
    ''' <summary>
    ''' cb3 lets the user pick one date in dt1.
    ''' </summary>
    Sub Cb3CheckedChanged(sender As Object, e As EventArgs)
        dt1.Enabled = True
        dt2.Enabled = False
    End Sub
    
    ''' <summary>
    ''' cb4 enables both pickers, which become the BETWEEN bounds in loadData.
    ''' </summary>
    Sub Cb4CheckedChanged(sender As Object, e As EventArgs)
        dt1.Enabled = True
        dt2.Enabled = True
    End Sub
    
    Sub calc
        Dim tot As Double = 0
        ' Column 8 is the amt text column, and CDbl turns each cell back into a number for the
        ' total.
        For i As Integer = 0 To dg.Rows.Count - 1
            tot += CDbl(dg.Rows(i).Cells(8).Value)
        Next
        lbTotal.Text = cfrmt(tot)
    End Sub
    
    Sub BtnPrintClick(sender As Object, e As EventArgs)
        ' Column 6 (Particulars) is passed as rubberCol, and 2 selects landscape, since any value
        ' other than 1 does.
        printing(6, 2)
    End Sub
    
    Sub printing(rubberCol As Integer, orientation As Integer)
        Dim dr As String = Nothing
        ' cb2 and cb3 print a single date; every other mode prints dt1 - dt2.
        If cb2.Checked = True Or cb3.Checked = True Then
            dr = dt1.Value.ToShortDateString
        Else
            dr = dt1.Value.ToShortDateString & " - " & dt2.Value.ToShortDateString
        End If
        With FRMPRINTING
            .nuleft.Value = 0.3D
            .nuright.Value = 0.3D
            .compName = compName
            .headerText = "DISBURSEMENT"
            .dateRange = dr
            .dg = dg
            .rubberCol = rubberCol
            If orientation = 1 Then
                .rbPortrait.Checked = True
            Else
                .rbLandscape.Checked = True
            End If
            .foot1text = lbTotal.Text
            ' Column 8 places the total under the Amount column.
            .foot1col = 8
            
            ' The unused footer and header fields are reset so that values left on FRMPRINTING by
            ' any earlier call are not printed.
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
    
    Sub FRMDISBURSEMENT_CASH_VIEWKeyDown(sender As Object, e As KeyEventArgs)
        ' Shortcut keys: F1 new, F2 edit, F5 reload, F12 print with the same arguments as the
        ' Print button.
        Select Case e.KeyCode
            Case Keys.F1
                newEntry
            Case Keys.F2
                editEntry
            Case Keys.F5
                loadData
            Case Keys.F12
                printing(6, 2)
        End Select
    End Sub
    
End Class
