' Builds a stock-on-hand report as of the date in dt1 and shows it in the grid dg. The
' cmbBreakdown check box chooses between one row per part and one row per stock-in line with its
' supplier. loadData picks the loader. Each loader runs its queries through a fresh SQLControl2,
' merges the result tables in memory and binds the grid, then calls its column-layout routine and
' calc, which fills the footer labels and calls footerLabel to align them. txtItem.Tag, set by
' itemLookUp and cleared by BtnClearItemClick, narrows every query to one part id. calc,
' footerLabel and printing treat a grid of exactly 12 columns as the per-part layout and any other
' count as the supplier layout, whose grid has 14.
Imports System.Windows.Forms
Imports System.Drawing.Color
Imports System.Drawing.Drawing2D
Imports FirebirdSql.Data.FirebirdClient

Public Partial Class FRMINVENTORY
    Public Sub New()
        ' The Me.InitializeComponent call is required for Windows Forms designer support.
        Me.InitializeComponent()
    End Sub
    
    Sub FRMINVENTORYLoad(sender As Object, e As EventArgs)
        ' WinForms lays out docked controls from the back of the z-order to the front, so bringing
        ' the filling grid to the front makes it take only the space the edge-docked controls
        ' leave.
        dg.Dock = DockStyle.Fill
        dg.BringToFront()
    End Sub
    
    Sub BtnCloseClick(sender As Object, e As EventArgs)
        Me.Close()
    End Sub
    
    Sub BtnSearchClick(sender As Object, e As EventArgs)
        loadData()
    End Sub
    
    Sub FRMINVENTORYKeyDown(sender As Object, e As KeyEventArgs)
        ' Form-level shortcuts: F4 opens the item lookup, F5 reloads and F12 prints, matching the
        ' buttons.
        Select Case e.KeyCode
            Case Keys.F4
                itemLookUp()
            Case Keys.F5
                loadData()
            Case Keys.F12
                printing()
        End Select
    End Sub
    
    Sub TxtSearchKeyDown(sender As Object, e As KeyEventArgs)
        Select Case e.KeyCode
            ' Enter in the search box reloads with the current settings.
            Case Keys.Enter
                loadData()
        End Select
    End Sub
    
    Sub Panel4Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs)      
        Using borderPen As Pen = New Pen(Color.DimGray, 1)
            ' The line is drawn at Height - 1 because that is the last pixel row inside the panel;
            ' drawing at Height would fall outside it.
            e.Graphics.DrawLine(borderPen, 0, panel4.Height - 1, panel4.Width, panel4.Height - 1)
        End Using
    End Sub
    
    Sub FRMINVENTORYResize(sender As Object, e As EventArgs)
        ' Fill-mode columns change width when the form resizes, so the footer labels are
        ' re-aligned under them.
        footerLabel()
    End Sub
    
    Sub loadData()        
        ' Both loaders read dt1, txtItem.Tag and the check boxes at call time, so the search
        ' button, F5 and Enter all pick up the latest filter.
        If cmbBreakdown.Checked Then
            loadInventoryBySupplier()
        Else
            loadGroupInventory()
        End If
    End Sub
    
    Sub BtnPrintClick(sender As Object, e As EventArgs)
        printing()
    End Sub
    
    ''' <summary>
    ''' Fills the FRMPRINTING dialog with the report title, the as-of date, a reference to dg and
    ''' the footer texts, then shows it modally.
    ''' </summary>
    Sub printing()
        Dim dateString As String
        dateString = "Date: " + dt1.Value.ToShortDateString()

        With FRMPRINTING
            .nuleft.Value = 0.3D
            .nuright.Value = 0.3D
            .compName = compName
            .headerText = "MASTER INVENTORY"
            .dateRange = dateString
            .dg = dg
            .rbPortrait.Checked = true

            ' rubberCol and the footN col values are grid column indexes. 3 and 5 are the
            ' Description columns of the two layouts, and each footer text is placed at the column
            ' its on-screen label sits under: count at 1, quantity at 4 or 6, value total at 8. In
            ' the per-part case the on-order total is not printed.
            If dg.Columns.Count = 12 Then
                .rubberCol = 3
                .foot1text = label4.Text
                .foot2text = lbQty.Text
                .foot3text = Nothing
                .foot1col = 1
                .foot2col = 4
                .foot3col = 0
            Else
                .rubberCol = 5
                .foot1text = label4.Text
                .foot2text = lbQty.Text
                .foot3text = lbTotal.Text
                .foot1col = 1
                .foot2col = 6
                .foot3col = 8
            End If

            ' Slots 4 to 6 and all optional header and footer fields are set explicitly, so
            ' nothing assigned to FRMPRINTING by an earlier print carries into this one.
            .foot4text = Nothing
            .foot5text = Nothing
            .foot6text = Nothing
            .foot4col = 0
            .foot5col = 0
            .foot6col = 0

            ' OPTIONAL FIELDS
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
    ''' Builds the per-part report. It reads the parts, then five per-part sums up to dt1: received,
    ''' issued, adjusted, on purchase orders with status ORDERED, and used in repairs. It merges
    ''' them into the parts table by PID in memory.
    ''' </summary>
    Sub loadGroupInventory()
        Dim sql As SQLControl2
        Dim sqlString As String
        Dim dt As DataTable
        Dim dt2 As DataTable
        Dim dt3 As DataTable
        Dim dt4 As DataTable
        Dim dt5 As DataTable
        Dim dt6 As DataTable
        Dim sqlString2 As String
        Dim sqlString3 As String
        Dim sqlString4 As String
        Dim sqlString5 As String
        Dim sqlString6 As String
        
        sql = New SQLControl2()
        sql.InitConnection()
        
        ' The grid is unbound before querying, so if any query fails, the early Exit Sub leaves it
        ' empty. calc is then skipped and the footer labels keep their previous text.
        dg.DataSource = Nothing
        
        sqlString = "Select * FROM TBLPARTS "
        ' Tag holds the part id chosen in itemLookUp; when it is Nothing, all parts are listed.
        If txtItem.Tag IsNot Nothing Then
            sql.AddParam("@PID", CInt(txtItem.Tag), DbType.Int32)
            sqlString = sqlString + " WHERE PID = @PID "
        End If
        
        If Not sql.ReadQuery(sqlString + " ORDER BY PDESC, PCODE") Then
            MsgBox("Error " + sql.errexception)
            Exit Sub
        Else
            dt = sql.ds.Tables(0)
        End If
        
        ' Each sum query registers its own @DT and, when filtering, its own @PID on the same
        ' SQLControl2 before ReadQuery runs it. The date test is inclusive, so entries dated on
        ' dt1 count.
        sqlString3 = "Select A.PID, SUM(QTYIN) QTYIN FROM TBLSTOCKIN_DETAILS A " + _
                        "			INNER JOIN TBLSTOCKIN B On B.SIID = A.SIID " + _
                        "			INNER JOIN TBLPARTS C ON C.PID = A.PID " + _
                        "			WHERE SIDATE <= @DT"
        sql.AddParam("@DT", dt1.Value, DbType.Date)
        If txtItem.Tag IsNot Nothing Then
            sql.AddParam("@PID", CInt(txtItem.Tag), DbType.Int32)
            sqlString3 = sqlString3 + " AND A.PID = @PID "
        End If
        If Not sql.ReadQuery(sqlString3 + " GROUP BY PID") Then
            MsgBox("Error " + sql.errexception)
            Exit Sub
        Else
            dt2 = sql.ds.Tables(0)
        End If
        
        sqlString4 = "Select A.PID, SUM(QTYOUT) QTYOUT FROM TBLSTOCKOUT_DETAILS A " + _
                        "			INNER JOIN TBLSTOCKOUT B On B.SOID = A.SOID " + _
                        "			INNER JOIN TBLPARTS C ON C.PID = A.PID " + _
                        "			WHERE SODATE <= @DT"
        sql.AddParam("@DT", dt1.Value, DbType.Date)
        If txtItem.Tag IsNot Nothing Then
            sql.AddParam("@PID", CInt(txtItem.Tag), DbType.Int32)
            sqlString4 = sqlString4 + " AND A.PID = @PID "
        End If
        If Not sql.ReadQuery(sqlString4 + " GROUP BY PID") Then
            MsgBox("Error " + sql.errexception)
            Exit Sub
        Else
            dt3 = sql.ds.Tables(0)
        End If
        
        sqlString5 = "Select A.PID, SUM(ADJVALUE) QTYADJ FROM TBLADJUSTMENTS A" + _
                        "			INNER JOIN TBLPARTS C ON C.PID = A.PID " + _
                        "			WHERE ADJDATE <= @DT"
        sql.AddParam("@DT", dt1.Value, DbType.Date)
        If txtItem.Tag IsNot Nothing Then
            sql.AddParam("@PID", CInt(txtItem.Tag), DbType.Int32)
            sqlString5 = sqlString5 + " AND A.PID = @PID "
        End If
        If Not sql.ReadQuery(sqlString5 + " GROUP BY PID") Then
            MsgBox("Error " + sql.errexception)
            Exit Sub
        Else
            dt4 = sql.ds.Tables(0)
        End If
        
        ' Only purchase orders whose status reads ORDERED in any letter case count. This total
        ' feeds the On Order column and does not change onhand.
        sqlString6 = "Select A.PID, SUM(QTYORDERED) QTYORDERED FROM TBLPO_DETAILS A " + _
                        "			INNER JOIN TBLPO B On B.POID = A.POID " + _
                        "			INNER JOIN TBLPARTS C ON C.PID = A.PID " + _
                        "			WHERE UPPER(POSTATUS) = 'ORDERED' And PODATE <= @DT			"
        sql.AddParam("@DT", dt1.Value, DbType.Date)
        If txtItem.Tag IsNot Nothing Then
            sql.AddParam("@PID", CInt(txtItem.Tag), DbType.Int32)
            sqlString6 = sqlString6 + " AND A.PID = @PID "
        End If
        If Not sql.ReadQuery(sqlString6 + " GROUP BY PID") Then
            MsgBox("Error " + sql.errexception)
            Exit Sub
        Else
            dt5 = sql.ds.Tables(0)
        End If
    
        ' The repair sums are read into dt6, which the merge loop below reaches through or5.
        sqlString2 = "Select A.PID, SUM(QTYUSED) QTYUSED FROM TBLREPAIRS_DETAILS A " + _
                        "			INNER JOIN TBLREPAIRS B On B.REPID = A.REPID " + _
                        "			INNER JOIN TBLPARTS C ON C.PID = A.PID " + _
                        "			WHERE REPDATE <= @DT"
        sql.AddParam("@DT", dt1.Value, DbType.Date)
        If txtItem.Tag IsNot Nothing Then
            sql.AddParam("@PID", CInt(txtItem.Tag), DbType.Int32)
            sqlString2 = sqlString2 + " AND A.PID = @PID "
        End If
        If Not sql.ReadQuery(sqlString2 + " GROUP BY PID") Then
            MsgBox("Error " + sql.errexception)
            Exit Sub
        Else
            dt6 = sql.ds.Tables(0)
        End If
        
        ' Let P0 to P4 stand for the five part columns a 12-column grid implies. After these adds
        ' the column order is P0, ln, P1, P2, onhand, onorder, P3, P4, qtyin, qtyout, qtyadj,
        ' qtyused. ArrangeColByGroup, calc and footerLabel index columns by these positions.
        dt.Columns.Add("ln").SetOrdinal(1)
        dt.Columns.Add("qtyin")
        dt.Columns.Add("qtyout")
        dt.Columns.Add("qtyadj")
        dt.Columns.Add("qtyused")
        ' onhand is typed Int32. The other added columns take the default String type, so copied
        ' sums are stored as text and converted back to Integer when read.
        dt.Columns.Add("onhand", GetType(Int32)).SetOrdinal(4)
        dt.Columns.Add("onorder").SetOrdinal(5)
        
        Dim pid As Integer
        For Each r As DataRow In dt.Rows
            Dim qtyin As Integer
            Dim qtyout As Integer
            Dim qtyadj As Integer
            Dim qtyused As Integer
            Dim onhand As Integer
            
            pid = r("pid")
            
            ' Each Select returns at most one row, since every sum table is grouped by PID. The
            ' arrays map or1 to received, or2 to issued, or3 to adjustments, or4 to ordered and
            ' or5 to repairs.
            Dim or1() As DataRow = dt2.Select("PID = " & pid)
            Dim or2() As DataRow = dt3.Select("PID = " & pid)
            Dim or3() As DataRow = dt4.Select("PID = " & pid)
            Dim or4() As DataRow = dt5.Select("PID = " & pid)
            Dim or5() As DataRow = dt6.Select("PID = " & pid)
    
            ' A part with no matching row keeps DBNull in that column, which the checks below turn
            ' into 0.
            If or1.Count > 0 Then 
                r("qtyin") = or1(0)("qtyin")
            End If
            
            If or2.Count > 0 Then 
                r("qtyout") = or2(0)("qtyout")
            End If
            
            If or3.Count > 0 Then 
                r("qtyadj") = or3(0)("qtyadj")
            End If
            
            If or4.Count > 0 Then 
                r("onorder") = or4(0)("qtyordered")
            End If
    
            If or5.Count > 0 Then 
                r("qtyused") = or5(0)("qtyused")
            End If
    
            If Not IsDBNull(r("qtyin")) Then
                qtyin = r("qtyin")
            Else
                qtyin = 0
            End If
            
            If Not IsDBNull(r("qtyout")) Then
                qtyout = r("qtyout")
            Else
                qtyout = 0
            End If
            
            If Not IsDBNull(r("qtyadj")) Then
                qtyadj = r("qtyadj")
            Else
                qtyadj = 0
            End If
            
            If Not IsDBNull(r("qtyused")) Then
                qtyused = r("qtyused")
            Else
                qtyused = 0
            End If
            
            ' Example: 50 received, 20 issued, 5 used in repairs and an adjustment of -3 give 50 -
            ' 20 - 5 + (-3) = 22 on hand.
            onhand = qtyin - qtyout - qtyused + qtyadj
            r("onhand") = onhand
        Next
        
        ' With cbZero unchecked, parts whose onhand is exactly 0 are dropped, and negative stock
        ' is kept. The rows are collected by Select first and removed afterwards, so the Rows
        ' collection is not changed while being enumerated.
        If cbZero.Checked = False Then
            Dim zr() As DataRow = dt.Select("onhand = 0")
            For Each r As DataRow in zr
                dt.Rows.Remove(r)
            Next
        End If
        
        ' Binding creates the grid columns in dt's column order, which the layout routine then
        ' styles by index.
        dg.DataSource = dt
        
        ArrangeColByGroup()
        calc()
    End Sub
    
    Private Sub ArrangeColByGroup()
        ' Hides column 0 and the four raw quantity columns 8 to 11. This leaves Ln, Item Code,
        ' Description, Onhand, On Order, and the two remaining part columns headed Reorder Limit
        ' and Location.
        dg.Columns(0).Visible = False		
        dg.Columns(8).Visible = False		
        dg.Columns(9).Visible = False		
        dg.Columns(10).Visible = False		
        dg.Columns(11).Visible = False		
         	
        With dg.Columns(1)
            .Width = 40
            .HeaderText = "Ln"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        End With
        
        With dg.Columns(2)
            .Width = 80
            .HeaderText = "Item Code"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        End With
        
        ' Description is the only Fill column here, so it absorbs width changes; footerLabel reads
        ' the resulting widths.
        With dg.Columns(3)
            .HeaderText = "Description"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        End With
        
        With dg.Columns(4)
            .Width = 65
            .HeaderText = "Onhand"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With
        
        With dg.Columns(5)
            .Width = 65
            .HeaderText = "On Order"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With
        
        With dg.Columns(6)
            .Width = 80
            .HeaderText = "Reorder Limit"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With
        
        With dg.Columns(7)
            .Width = 80
            .HeaderText = "Location"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        End With

        ' Clearing the selection stops binding from leaving the first row highlighted.
        dg.ClearSelection()
    End Sub

    ''' <summary>
    ''' Builds the supplier report, with one row per stock-in line. The stock-outs, adjustments and
    ''' repair uses charged to that same line are applied to it, and the remainder is valued at the
    ''' line's unit price.
    ''' </summary>
    Sub loadInventoryBySupplier()
        Dim sql As SQLControl2
        Dim sqlString As String
        Dim sqlString2 As String
        Dim sqlString3 As String
        Dim sqlString4 As String
        Dim dt As DataTable
        Dim dt2 As DataTable
        Dim dt3 As DataTable
        Dim dt4 As DataTable
        
        sql = New SQLControl2()
        sql.InitConnection()
        
        dg.DataSource = Nothing
        
        ' Grouping by every selected column, LINE included, keeps each receipt line (identified by
        ' PID, SIID and LINE) as a separate row, with QTYIN summed inside it.
        sqlString = "Select A.PID, A.SIID, PCODE, SIDATE, SUPNAME, PDESC, UNITPRICE, LINE, SUM(QTYIN) QTYIN FROM TBLSTOCKIN_DETAILS A " + _
                        "			INNER JOIN (Select SIID, SUPNAME, SIDATE FROM TBLSTOCKIN M " + _
                        "						INNER JOIN TBLSUPPLIERS N On N.SUPID = M.SUPID) B On B.SIID = A.SIID " + _
                        "			INNER JOIN TBLPARTS C On C.PID = A.PID " + _
                        "			WHERE SIDATE <= @DT"

        sql.AddParam("@DT", dt1.Value, DbType.Date)
        If txtItem.Tag IsNot Nothing Then
            sql.AddParam("@PID", CInt(txtItem.Tag), DbType.Int32)
            sqlString = sqlString + " AND A.PID = @PID "
        End If
        
        If Not sql.ReadQuery(sqlString + " GROUP BY A.PID, A.SIID, PCODE, SIDATE, SUPNAME, PDESC, UNITPRICE, LINE") Then
            MsgBox("Error " + sql.errexception)
            Exit Sub
        Else
            dt = sql.ds.Tables(0)
        End If
        
        ' Stock-outs, adjustments and repair uses are each summed per PID, SIID and SILINE, so
        ' they can be matched back to the receipt line they were drawn from.
        sqlString2 = "Select A.PID, SIID, SILINE, SUM(QTYOUT) QTYOUT FROM TBLSTOCKOUT_DETAILS A " + _
                        "			INNER JOIN TBLSTOCKOUT B On B.SOID = A.SOID " + _
                        "			INNER JOIN TBLPARTS C ON C.PID = A.PID " + _
                        "			WHERE SODATE <= @DT"
        sql.AddParam("@DT", dt1.Value, DbType.Date)
        If txtItem.Tag IsNot Nothing Then
            sql.AddParam("@PID", CInt(txtItem.Tag), DbType.Int32)
            sqlString2 = sqlString2 + " AND A.PID = @PID "
        End If
        
        If Not sql.ReadQuery(sqlString2 + " GROUP BY A.PID, SIID, SILINE") Then
            MsgBox("Error " + sql.errexception)
            Exit Sub
        Else
            dt2 = sql.ds.Tables(0)
        End If
        
        sqlString3 = "Select A.PID, SIID, SILINE, SUM(ADJVALUE) QTYADJ FROM TBLADJUSTMENTS A" + _
                        "			INNER JOIN TBLPARTS C ON C.PID = A.PID " + _
                        "			WHERE ADJDATE <= @DT"
                                    
        sql.AddParam("@DT", dt1.Value, DbType.Date)
        If txtItem.Tag IsNot Nothing Then
            sql.AddParam("@PID", CInt(txtItem.Tag), DbType.Int32)
            sqlString3 = sqlString3 + " AND A.PID = @PID "
        End If
        
        If Not sql.ReadQuery(sqlString3 + " GROUP BY A.PID, SIID, SILINE") Then
            MsgBox("Error " + sql.errexception)
            Exit Sub
        Else
            dt3 = sql.ds.Tables(0)
        End If
        
        sqlString4 = "Select A.PID, SIID, SILINE, SUM(QTYUSED) QTYUSED FROM TBLREPAIRS_DETAILS A " + _
                        "			INNER JOIN TBLREPAIRS B On B.REPID = A.REPID " + _
                        "			INNER JOIN TBLPARTS C ON C.PID = A.PID " + _
                        "			WHERE REPDATE <= @DT"
                                   
        sql.AddParam("@DT", dt1.Value, DbType.Date)
        If txtItem.Tag IsNot Nothing Then
            sql.AddParam("@PID", CInt(txtItem.Tag), DbType.Int32)
            sqlString4 = sqlString4 + " AND A.PID = @PID "
        End If
        
        If Not sql.ReadQuery(sqlString4 + " GROUP BY A.PID, SIID, SILINE") Then
            MsgBox("Error " + sql.errexception)
            Exit Sub
        Else
            dt4 = sql.ds.Tables(0)
        End If
        
        ' After these adds the column order is PID, SIID, PCODE, SIDATE, SUPNAME, PDESC, onhand,
        ' UNITPRICE, value, LINE, QTYIN, qtyout, qtyadj, qtyused. That is 14 in all, which is how
        ' calc and footerLabel tell this layout from the 12-column one.
        dt.Columns.Add("qtyout")		
        dt.Columns.Add("qtyadj")		
        dt.Columns.Add("qtyused")		
        dt.Columns.Add("onhand", GetType(Int32)).SetOrdinal(6)		
        dt.Columns.Add("value").SetOrdinal(8)
        
        Dim pid As Integer
        Dim siid As Integer
        Dim line As Integer
        For Each r As DataRow In dt.Rows
            Dim qtyin As Integer
            Dim qtyout As Integer
            Dim qtyadj As Integer
            Dim qtyused As Integer
            Dim onhand As Integer
            Dim price As Double = 0
            
            pid = r("pid")
            siid = r("siid")
            line = r("line")
            
            qtyin = r("QTYIN")
            ' The filter ties each sum to this receipt line by matching the sum's SIID and SILINE
            ' to the row's SIID and LINE.
            Dim or1() As DataRow = dt2.Select("PID = " & pid & " AND SIID = " & siid & " AND SILINE = " & line)
            Dim or2() As DataRow = dt3.Select("PID = " & pid & " AND SIID = " & siid & " AND SILINE = " & line)
            Dim or3() As DataRow = dt4.Select("PID = " & pid & " AND SIID = " & siid & " AND SILINE = " & line)
    
            If or1.Count > 0 Then 
                r("qtyout") = or1(0)("qtyout")
            End If
            If or2.Count > 0 Then 
                r("qtyadj") = or2(0)("qtyadj")
            End If
            If or3.Count > 0 Then 
                r("qtyused") = or3(0)("qtyused")
            End If

            If Not IsDBNull(r("qtyout")) Then
                qtyout = r("qtyout")
            Else
                qtyout = 0
            End If
            
            If Not IsDBNull(r("qtyadj")) Then
                qtyadj = r("qtyadj")
            Else
                qtyadj = 0
            End If
            
            If Not IsDBNull(r("qtyused")) Then
                qtyused = r("qtyused")
            Else
                qtyused = 0
            End If
            
            ' A null unit price leaves price at 0, so the row's value comes out as zero.
            If Not IsDBNull(r("unitprice")) Then
                price = r("unitprice")
            End If
            
            ' Example: a line receiving 10 at 2.50, with 3 issued, 1 used in repairs and no
            ' adjustment, gives onhand 6 and value 6 * 2.50 = 15, passed through cfrmt before it
            ' is stored.
            onhand = qtyin - qtyout + qtyadj - qtyused
            r("onhand") = onhand
            r("value") = cfrmt(onhand * price)
        Next
        
        ' Here zero-quantity lines are always removed, whatever cbZero says. Collecting before
        ' removing avoids changing Rows during enumeration.
        Dim zr() As DataRow = dt.Select("onhand = 0")
        For Each r As DataRow in zr
            dt.Rows.Remove(r)
        Next

        dg.DataSource = dt
        
        ArrangeColBySupplier()
        calc()
    End Sub
    
    Private Sub ArrangeColBySupplier()
        ' Hides PID, SIID and PCODE (0 to 2) and LINE plus the four raw quantity columns (9 to
        ' 13). This leaves date, supplier, description, onhand, unit cost and value.
        dg.Columns(0).Visible = False		
        dg.Columns(1).Visible = False		
        dg.Columns(2).Visible = False		
        dg.Columns(9).Visible = False		
        dg.Columns(10).Visible = False		
        dg.Columns(11).Visible = False		
        dg.Columns(12).Visible = False		
        dg.Columns(13).Visible = False		
         	
        With   dg.Columns(3)
            .Width = 70	
            ' The fixed MM/dd/yyyy pattern keeps the display the same regardless of the machine's
            ' date settings.
            .DefaultCellStyle.Format = "MM/dd/yyyy"	
            .HeaderText = "Date Rcvd"	
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.None	
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter	
        End With
        
        With   dg.Columns(4)	
            .Width = 250	
            .HeaderText = "Supplier"	
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells	
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft	
        End With
        
        With   dg.Columns(5)	
            .HeaderText = "Description"	
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill	
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft	
        End With
        
        With   dg.Columns(6)	
            .Width = 65	
            .HeaderText = "Onhand"	
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.None	
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter	
        End With
        
        With   dg.Columns(7)	
            .Width = 70	
            .DefaultCellStyle.Format = "N2"	
            .HeaderText = "Unit Cost"	
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.None	
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight	
        End With
        
         With   dg.Columns(8)	
            .Width = 80	
            .HeaderText = "Value"	
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.None	
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight	
        End With

        dg.ClearSelection()
    End Sub

    ''' <summary>
    ''' Walks every grid row to total the footer figures and tells the layouts apart by the
    ''' 12-column test. In the per-part layout it also writes per-row output: the Ln number and the
    ''' onhand colour.
    ''' </summary>
    Sub calc()
        Dim onhandqty As Integer = 0		
        Dim total As Double = 0		
        Dim onorder As Integer = 0		
         		
        For x As Integer = 0 To dg.Rows.Count - 1
            Dim onhand As Integer = 0
            Dim reordQty As Integer = 0
            
            If dg.Columns.Count = 12 Then
                ' Onhand and the reorder limit come from cells 4 and 6. On-order is added only
                ' when cell 5 is not DBNull, since parts with no matching order row have no value
                ' there.
                onhand = dg.Rows(x).Cells(4).Value
                reordQty = dg.Rows(x).Cells(6).Value
                
                If Not IsDBNull(dg.Rows(x).Cells(5).Value) Then
                    onorder = onorder + CInt(dg.Rows(x).Cells(5).Value)
                End If
                
                ' Onhand below the reorder limit turns red, and equal counts as enough: onhand 4
                ' with limit 5 is red, while 5 with limit 5 is black.
                If onhand < reordQty Then
                    dg.Rows(x).Cells(4).Style.ForeColor = Red
                Else
                    dg.Rows(x).Cells(4).Style.ForeColor = Black
                End If
                
                onhandqty = onhandqty + onhand
                ' Rows are renumbered from 1 in the Ln column on each calc, so the numbering
                ' follows the current grid order after zero rows were removed.
                dg.Rows(x).Cells(1).Value = x+1
            Else
                ' In the supplier layout, cell 6 is onhand and cell 8 is the value text written by
                ' cfrmt, converted back with CDbl for the total.
                onhandqty = onhandqty + CInt(dg.Rows(x).Cells(6).Value)
                total = total + CDbl(dg.Rows(x).Cells(8).Value)
            End If
        Next
        		
        lbQty.Text = onhandqty.ToString
        
        ' Each layout blanks the label it does not use: on-order applies only per part, and the
        ' value total only per supplier line.
        If Not dg.Columns.Count = 12 Then
            lbTotal.Text = cfrmt(total)		
            lbOnOrder.Text = Nothing	
        Else
            lbTotal.Text = Nothing		
            lbOnOrder.Text = onorder.ToString
        End If
        
        
        label4.Text = "Record found: " & dg.Rows.Count		
        footerLabel()
    End Sub

    ''' <summary>
    ''' Sizes the footer labels to sit under the grid columns they total.
    ''' </summary>
    Sub footerLabel()
        ' The count label is collapsed first, so with no bound data, before a search or after a
        ' failed query, nothing stays sized from an earlier load.
        label4.Width = 0
        If dg.DataSource Is Nothing Then
            Exit Sub
        End If
        If dg.Columns.Count = 12 Then
            ' Per part: the count label spans Ln, Item Code and Description, lbQty sits under
            ' Onhand, lbOnOrder under On Order, and the value total is hidden.
            label4.Width = dg.Columns(1).Width + dg.Columns(2).Width + dg.Columns(3).Width
            lbQty.Width = dg.Columns(4).Width
            lbOnOrder.Width = dg.Columns(5).Width
            lbTotal.Width = 0
        Else
            ' Per supplier line: the count spans Date, Supplier and Description, lbQty sits under
            ' Onhand, lbTotal spans Unit Cost and Value, and the on-order label is hidden.
            label4.Width = dg.Columns(3).Width + dg.Columns(4).Width + dg.Columns(5).Width
            lbQty.Width = dg.Columns(6).Width
            lbOnOrder.Width = 0
            lbTotal.Width = dg.Columns(7).Width + dg.Columns(8).Width
        End If
    End Sub
    
    Sub BtnSearchItemClick(sender As Object, e As EventArgs)
        itemLookUp()
    End Sub
    
    ''' <summary>
    ''' Opens the item search dialog. On OK it looks up the chosen part's description and stores the
    ''' part's id in txtItem.Tag, which both loaders use as a filter on the next load. Cancel leaves
    ''' the current filter untouched, and the Using block disposes the dialog on both paths.
    ''' </summary>
    Sub itemLookUp()
        Using search As FRMSEARCH = new FRMSEARCH
        
        search.src = "item"
        
        If Not search.ShowDialog() = DialogResult.OK Then
            Exit Sub
        End If
        
        Dim sql As SQLControl2
        sql = New SQLControl2
        
        sql.InitConnection()
        sql.AddParam("@ID", search.id, DbType.Int32)
        sql.ReadQuery("SELECT PDESC FROM TBLPARTS WHERE PID = @ID")
        
        ' Row 0 is read without a row-count check, so the id returned by the search must exist in
        ' TBLPARTS.
        txtItem.Text = sql.ds.Tables(0).Rows(0)("PDESC").ToString
        txtItem.Tag = search.id
        End Using
    End Sub
    
    Sub BtnClearItemClick(sender As Object, e As EventArgs)
        ' Restores the placeholder text and clears the Tag, so the next load covers all parts; the
        ' grid itself is not reloaded here.
        txtItem.Text = "Search Item [F4]"
        txtItem.Tag = Nothing
    End Sub
    
End Class
