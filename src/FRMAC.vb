' Lists maintenance records joined to their model in a grid, filtered by one of four date modes
' chosen with checkboxes and, optionally, by a single unit picked through a search dialog. The
' checkbox handlers preset and lock or unlock dt1 and dt2, and loadData reads those values.
' txtUnit.Tag carries the chosen unit id: findAC sets it, BtnClearClick clears it, and loadData
' reads it. The same default instances of FRMAC_MAINTENANCE and FRMPRINTING are configured before
' each ShowDialog, and printing hands the grid itself to FRMPRINTING.
Partial Public Class FRMAC
    Public Sub New()
        ' The Me.InitializeComponent call is required for Windows Forms designer support.
        Me.InitializeComponent()
    End Sub

    Public Sub BtnCloseClick(sender As Object, e As EventArgs)
        Me.Close()
    End Sub
	
   
    Sub FRMACLoad(sender As Object, e As EventArgs)
        ' A Fill-docked control at the front of the z-order is laid out last, so the grid takes
        ' whatever space the other docked controls leave.
        dg.Dock = DockStyle.Fill
        dg.BringToFront()

    End Sub
	
    Sub BtnManageClick(sender As Object, e As EventArgs)
        FRMAC_LIST.ShowDialog()
    End Sub
	
    Sub BtnViewClick(sender As Object, e As EventArgs)
        loadData()
    End Sub
	
    Sub loadData()
        Dim sql As String
        ' A new SQLControls is created on each call, so parameters and the result set from earlier
        ' loads do not carry over.
        Dim c As SQLControls = New SQLControls
        c.InitConnection()
        sql = "Select MAINID, MAINDATE, ACMODEL, REMARKS FROM TBLAC_MAINTENANCE A INNER JOIN TBLAC_LIST B ON B.ACID = A.ACID "

        ' Only the first checked box in this order is applied, and each branch adds exactly the
        ' parameters its clause names. For example, with cb4, dt1 set to 1/1 and dt2 set to 1/31,
        ' rows from both end dates are included. With no box checked, no WHERE clause is added.
        If cb1.Checked = True Then
            c.AddParam("@date", dt1.Value, DbType.Date)
            sql &= "WHERE MAINDATE >= @date "
        ElseIf cb2.Checked = True Then
            c.AddParam("@date", dt1.Value, DbType.Date)
            sql &= "WHERE MAINDATE = @date "
        ElseIf cb3.Checked = True Then
            c.AddParam("@date", dt1.Value, DbType.Date)
            sql &= "WHERE MAINDATE = @date "
        ElseIf cb4.Checked = True Then
            c.AddParam("@date1", dt1.Value, DbType.Date)
            c.AddParam("@date2", dt2.Value, DbType.Date)
            sql &= "WHERE MAINDATE BETWEEN @date1 and @date2 "
        End If

        ' A Nothing Tag means no unit was picked or the pick was cleared, so every unit is listed.
        If txtUnit.Tag IsNot Nothing Then
            c.AddParam("@ACID", CInt(txtUnit.Tag), DbType.Int32)
            sql &= "AND A.ACID = @ACID"
        End If
        c.ReadQuery(sql)
        ' The result columns come in SELECT order, and ArrangeCol formats them by index.
        dg.DataSource = c.ds.Tables(0)
        ArrangeCol()
    End Sub
	
    ''' <summary>
    ''' This depends on the four columns of loadData's SELECT, in that order. Remarks fills the
    ''' width left after the other columns size to their cells.
    ''' </summary>
    Private Sub ArrangeCol()
        With dg.Columns(0)
            .HeaderText = "ID"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        End With
        With dg.Columns(1)
            .HeaderText = "Last Maintenance"
            .DefaultCellStyle.Format = "MM/dd/yyyy"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        End With
        With dg.Columns(2)
            .HeaderText = "Model"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        End With
        With dg.Columns(3)
            .HeaderText = "Remarks"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End With
        ' This leaves no row selected, so BtnEditClick does nothing until the user picks a row.
        dg.ClearSelection()
    End Sub
	
    Sub BtnNewClick(sender As Object, e As EventArgs)
        With FRMAC_MAINTENANCE
            ' The flag is set on every open because the default instance keeps values from its
            ' last use.
            .isEdit = False
            .ShowDialog()
        End With

    End Sub
	
    Sub BtnEditClick(sender As Object, e As EventArgs)
        If dg.SelectedRows.Count < 1 Then Exit Sub
		
        With FRMAC_MAINTENANCE
            .isEdit = True
            ' The first selected cell's value is converted to Integer and passed as mainid.
            .mainid = CInt(dg.SelectedCells(0).Value)
            .ShowDialog()
        End With
    End Sub
	
    Sub BtnClearClick(sender As Object, e As EventArgs)
        ' Clearing Tag, not just the text, is what removes the unit filter in loadData.
        txtUnit.Text = "Model"
        txtUnit.Tag = Nothing
    End Sub
	
    Sub Cb1CheckedChanged(sender As Object, e As EventArgs)
        ' With this early date, the >= filter of cb1 matches every record dated from then on.
        dt1.Value = #1/1/1970#
        dt1.Enabled = False
        dt2.Enabled = False
    End Sub
	
    Sub Cb2CheckedChanged(sender As Object, e As EventArgs)
        ' With cb2, loadData then matches only records dated today.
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
	
    Sub BtnFindClick(sender As Object, e As EventArgs)
        findAC()
    End Sub
	
    Sub findAC()
        Using s As FRMSEARCH = New FRMSEARCH
        s.src = "ac"
        ' If the dialog is cancelled, the current text and Tag stay unchanged.
        If s.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim sql As SQLControls = New SQLControls
        sql.InitConnection()
        sql.AddParam("@ACID", s.id, DbType.Int32)
        sql.ReadQuery("SELECT ACMODEL FROM TBLAC_LIST WHERE ACID = @ACID")
        ' The model name of the chosen id is shown, and the id is kept in Tag for loadData.
        txtUnit.Text = sql.ds.Tables(0).Rows(0).Item("ACMODEL").ToString
        txtUnit.Tag = s.id
        End Using
    End Sub
	
    Sub BtnPrintClick(sender As Object, e As EventArgs)
        printing(3, 1)
    End Sub

	
    ''' <summary>
    ''' Before each call, every footer and header slot is reset to Nothing or 0, so values set by an
    ''' earlier caller of the shared FRMPRINTING instance do not print here.
    ''' </summary>
    Public Sub printing(rubberCol As Integer, orientation As Integer)
        Dim s As String = Nothing
        ' cb2 and cb3 print a single date. Any other mode prints dt1 - dt2, so cb1 shows 1/1/1970
        ' followed by whatever dt2 holds.
        If cb2.Checked Or cb3.Checked = True Then
            s = dt1.Value.ToShortDateString
        Else
            s = dt1.Value.ToShortDateString & " - " & dt2.Value.ToShortDateString
        End If

        With FRMPRINTING
            .nuleft.Value = 0.3
            .nuright.Value = 0.3
            .compName = modVariables.compName
            .headerText = "AIRCON MAINTENANCE"
            .dateRange = s
            .dg = dg
            .rubberCol = rubberCol
            ' 1 selects portrait, and any other value selects landscape.
            If orientation = 1 Then
                .rbPortrait.Checked = True
            Else
                .rbLandscape.Checked = True
            End If
            .foot1text = Nothing
            .foot1col = 0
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
            .ShowDialog()
        End With
    End Sub
	
End Class
