''' <summary>
''' Today's figures, read when the form opens: the opening cash on hand and cash in bank, and the
''' number of units dispatched today.
''' </summary>
Public Partial Class FRMDASHBOARD
	Public Sub New()
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		Me.InitializeComponent()
	End Sub
	
	Sub FRMDASHBOARDLoad(sender As Object, e As EventArgs)
		loadData()
	End Sub
	
	Sub loadData()
		lbCOH.Text = cfrmt(getLastDayEndingBalCOH(Today))
		lbCIB.Text = cfrmt(getLastDayEndingBalCIB(Today))
		
		' Counted as isDispatched counts: today's rows that are not cancelled.
		Dim sql As New SQLControls
		sql.InitConnection()
		sql.AddParam("@DATE1", Today, DbType.Date)
		sql.ReadQuery("SELECT COUNT(*) CNT FROM TBLTAXI_DISPATCHING WHERE DPDATE = @DATE1 AND ISCANCELLED IS NULL")
		lbDispatched.Text = sql.ds.Tables(0).Rows(0)("CNT").ToString
	End Sub
	
	Sub BtnCloseClick(sender As Object, e As EventArgs)
		Me.Close
	End Sub
	
	Sub FRMDASHBOARDKeyDown(sender As Object, e As KeyEventArgs)
		Select Case e.KeyCode
			Case Keys.Escape
				Me.Close
		End Select
	End Sub
End Class
