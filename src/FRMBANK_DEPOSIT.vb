' Lists bank deposits from TBLDEPOSIT in the grid Dg and can pass that grid to FRMPRINTING as a
' report. The view button and F5 run loadData, which adds a date filter based on the first checked
' box among cb1 to cb4. It then shows the first result table and calls ArrangeCol to format the
' columns by position. The checkbox handlers preset or enable dt1 and dt2 beforehand, so the query
' uses whatever those pickers hold when it runs.
Public Partial Class FRMBANK_DEPOSIT
    Public Sub New()
        ' The Me.InitializeComponent call is required for Windows Forms designer support.
        Me.InitializeComponent()
    End Sub
    Sub BtnCloseClick(sender As Object, e As EventArgs)
        Me.Close
    End Sub
    Sub BtnNewClick(sender As Object, e As EventArgs)
        FRMVAULT.shoWDialog()
    End Sub
    Sub BtnEditClick(sender As Object, e As EventArgs)
        FRMVAULT.shoWDialog()
    End Sub
    ''' <summary>
    ''' Only the first checked box, tested from cb1 to cb4, adds a WHERE clause, and with none
    ''' checked every row is returned. Dates go in as typed parameters rather than being joined into
    ''' the SQL text.
    ''' </summary>
    Sub loadData()
        Dim sqlc As New SQLControls
        Dim str As String
        sqlc.InitConnection()
        ' The trailing space lets an appended WHERE clause join the statement correctly.
        str="SELECT DEPID, DEPDATE, DEPBANK, DEPDESC, DEPAMT FROM TBLDEPOSIT "
        If cb1.Checked Then
            sqlc.AddParam ("@date",dt1.Value,DbType.Date)
            str += "WHERE DEPDATE >= @date "
        ElseIf cb2.Checked Then
            sqlc.AddParam ("@date",dt1.Value,DbType.Date)
            str += "WHERE DEPDATE = @date "
        ElseIf cb3.Checked Then
            sqlc.AddParam ("@date",dt1.Value,DbType.Date)
            str += "WHERE DEPDATE = @date "
        ElseIf cb4.Checked Then
            sqlc.AddParam ("@date1",dt1.Value,DbType.Date)
            sqlc.AddParam ("@date2",dt2.Value,DbType.Date)
            ' BETWEEN includes both ends, so with dt1 at 1/1 and dt2 at 1/31, deposits dated on
            ' either day are kept.
            str += "WHERE DEPDATE BETWEEN @date1 and @date2 "
        End If
        sqlc.ReadQuery(str)
        Dg.DataSource = sqlc.ds.Tables(0)
        ArrangeCol
    End Sub
    ''' <summary>
    ''' Columns are addressed by index, so they must follow the SELECT order in loadData: DEPID,
    ''' DEPDATE, DEPBANK, DEPDESC, DEPAMT. If that query is reordered, these settings land on the
    ''' wrong columns.
    ''' </summary>
    Private Sub ArrangeCol()
        With Dg.Columns(0)
	        .HeaderText = "Dep ID"
	        .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        End With
        With Dg.Columns(1)
	        .HeaderText = "Deposit Date"
            .DefaultCellStyle.Format = "MM/dd/yyyy"
	        .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        End With
        With Dg.Columns(2)
	        .HeaderText = "Bank"
	        .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        End With
        With Dg.Columns(3)
	        .HeaderText = "Remarks"
	        ' Remarks takes the leftover width while the other columns size to their content.
	        .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End With
        With Dg.Columns(4)
	        .HeaderText = "Deposit Amount"
	        .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
	        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
	        ' N2 shows, for example, 1234.5 as 1,234.50, with separators following the current
	        ' culture.
	        .DefaultCellStyle.Format = "N2"
        End With
        Dg.ClearSelection
    End Sub
    Sub BtnViewClick(sender As Object, e As EventArgs)
        loadData
    End Sub
    Sub FRMBANK_DEPOSITLoad(sender As Object, e As EventArgs)
        ' Bringing the filled grid to the front docks it last, so it takes only the space the
        ' other docked controls leave.
        Dg.Dock=DockStyle.Fill
        Dg.BringToFront
    End Sub
    Sub Cb1CheckedChanged(sender As Object, e As EventArgs)
        ' With cb1's filter of >= @date, this early date lets the query return every deposit dated
        ' on or after it. The handler also runs when the box is unchecked.
        dt1.Value = #1/1/1970#
        dt1.Enabled = False
        dt2.Enabled = False
    End Sub
    Sub Cb2CheckedChanged(sender As Object, e As EventArgs)
        ' cb2's filter sends this as a Date parameter, so it matches deposits dated today.
        dt1.Value = Now()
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
    Sub BtnPrintClick(sender As Object, e As EventArgs)
        printing(3,1)
    End Sub
    ''' <summary>
    ''' An orientation of 1 selects portrait and any other value selects landscape. The range text
    ''' holds one date for cb2 or cb3 and otherwise holds both dates joined by a dash.
    ''' </summary>
    Sub printing(rubberCol as integer, orientation as integer)
        Dim dr as String=nothing
		If cb2.Checked Or cb3.Checked Then
	        dr=dt1.Value.ToShortDateString
		Else
	        dr= dt1.Value.ToShortDateString & " - " & dt2.Value.ToShortDateString
		End If
		With FRMPRINTING
            .nuleft.Value=0.30
            .nuright.Value=0.30
	        .compName=compName
	        .headerText="BANK DEPOSITS"
	        .dateRange=dr
	        .dg=Dg
	        .rubberCol=rubberCol
	        If orientation=1 Then
				.rbPortrait.Checked=True
			Else
	            .rbLandscape.Checked=True
	        End If
	        ' FRMPRINTING here is the default form instance, which keeps its fields between calls,
	        ' so each header and footer field is cleared to stop earlier values from carrying into
	        ' this report.
	        .foot1text=Nothing
	        .foot1col=0
	        .foot2text=Nothing
	        .foot3text=Nothing
	        .foot4text=Nothing
	        .foot5text=Nothing
	        .foot6text=Nothing
	        .foot2col=0
	        .foot3col=0
	        .foot4col=0
	        .foot5col=0
	        .foot6col=0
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
	        .showDialog
	    End With
	End Sub
    Sub FRMBANK_DEPOSITKeyDown(sender As Object, e As KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.F1
                FRMVAULT.showDialog()
            Case Keys.F5
                loadData
            Case Keys.F12
                printing(3,1)
        End Select
    End Sub
End Class
