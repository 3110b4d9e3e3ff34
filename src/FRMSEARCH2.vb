''' <summary>
''' Picks one record of the unit inID: src "jo" its job orders, "db" its disbursements. After OK,
''' outID holds the picked key.
''' </summary>
Public Partial Class FRMSEARCH2
	''' <summary>
	''' Either "jo" or "db". Any other value leaves the grid unfilled.
	''' </summary>
	Public src As String
	''' <summary>
	''' The unit's UID; both queries list only rows of this unit.
	''' </summary>
	Public inID As Integer
	Public outID As Integer
	
	Public Sub New()
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		Me.InitializeComponent()
	End Sub
	
	Sub FRMSEARCH2Load(sender As Object, e As EventArgs)
		txtSearch.Text = Nothing
		loadData()
		txtSearch.Focus
	End Sub
	
	Sub TxtSearchTextChanged(sender As Object, e As EventArgs)
		loadData()
	End Sub
	
	Sub loadData()
		Dim sql As String, titles() As String
		Select Case src
			' COALESCE keeps a row with a null form number or complaint searchable. Concatenating
			' a null would make the whole text null, and it would never match LIKE.
			Case "jo"
				sql = "SELECT JOID, JOFORMNO, JODATESCHED, COMPLAIN FROM TBLTAXI_JOBORDER " & _
				      "WHERE UID = @UID AND UPPER(COALESCE(JOFORMNO, '')||' '||COALESCE(COMPLAIN, '')) LIKE @KEY ORDER BY JOID DESC"
				titles = {"ID", "Form No.", "Schedule", "Complain"}
			Case "db"
				sql = "SELECT DBID, DBCVNO, DBDATE, DBDESC, DBAMT FROM TBLDISBURSEMENT " & _
				      "WHERE UID = @UID AND UPPER(COALESCE(DBCVNO, '')||' '||COALESCE(DBDESC, '')) LIKE @KEY ORDER BY DBID DESC"
				titles = {"ID", "CV No.", "Date", "Particulars", "Amount"}
			Case Else
				Exit Sub
		End Select
		
		Dim con As New SQLControls
		con.InitConnection()
		con.AddParam("@UID", inID, DbType.Int32)
		' With empty search text the pattern is "%%". It matches every row of the unit, so the
		' list opens full.
		con.AddParam("@KEY", "%" & txtSearch.Text.Trim.ToUpper & "%", DbType.String)
		If Not con.ReadQuery(sql) Then Exit Sub
		dg.DataSource = con.ds.Tables(0)
		
		' Titles are matched to columns by position, so each titles array must follow the column
		' order of its SELECT.
		For i As Integer = 0 To titles.Length - 1
			dg.Columns(i).HeaderText = titles(i)
		Next
		dg.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
	End Sub
	
	Sub pick()
		' Enter or double-click with no current row does nothing, and the dialog stays open.
		If dg.CurrentRow Is Nothing Then Exit Sub
		outID = CInt(dg.CurrentRow.Cells(0).Value)
		Me.DialogResult = DialogResult.OK
		Me.Close
	End Sub
	
	Sub DgCellDoubleClick(sender As Object, e As DataGridViewCellEventArgs)
		If e.RowIndex >= 0 Then pick()
	End Sub
	
	Sub FRMSEARCH2KeyDown(sender As Object, e As KeyEventArgs)
		Select Case e.KeyCode
			Case Keys.Enter
				e.Handled = True
				pick()
			Case Keys.Escape
				Me.Close
		End Select
	End Sub
End Class
