Public Partial Class FRMUSER_MANAGE
	Public Sub New()
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		Me.InitializeComponent()
	End Sub
	
	''' <summary>
	''' Docking with Fill and bringing the grid to the front makes it take whatever space the other
	''' docked controls leave.
	''' </summary>
	Sub FRMUSER_MANAGELoad(sender As Object, e As EventArgs)
		dg.Dock = DockStyle.Fill
		dg.BringToFront()
	End Sub
	
	Sub BtnCloseClick(sender As Object, e As EventArgs)
		Me.Close
	End Sub
	
	''' <summary>
	''' These keys are shortcuts: F1 opens the new-user dialog, F5 reloads the grid, and Delete
	''' removes the selected user.
	''' </summary>
	Sub FRMUSER_MANAGEKeyDown(sender As Object, e As KeyEventArgs)
		Select Case e.KeyCode
			Case Keys.F1
				newData()
			Case Keys.F5
				viewData()
			Case Keys.Delete
				deleteData()
		End Select
	End Sub
	
	''' <summary>
	''' viewData does not read any search text, so a search reloads every row of TBLUSERS.
	''' </summary>
	Sub TxtSearchKeyDown(sender As Object, e As KeyEventArgs)
		Select Case e.KeyCode
			Case Keys.Enter
			viewData()
		End Select
	End Sub
	Sub BtnSearchClick(sender As Object, e As EventArgs)
		viewData()
	End Sub
	Sub viewData()
		Dim sql As New SQLControls
		sql.InitConnection()
		If (sql.ReadQuery("SELECT * FROM TBLUSERS") = False) Then
			MsgBox("Error " & sql.errexception, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
			Exit Sub
		End If
		' ArrangeCol relies on the column order from SELECT *: index 0 is the ID, 1 the username,
		' 2 the password, 3 the level and 4 the full name.
		dg.DataSource = sql.ds.Tables(0)
		ArrangeCol()
	End Sub
	
	Sub BtnNewClick(sender As Object, e As EventArgs)
		newData()
	End Sub
	''' <summary>
	''' The grid is not reloaded after the dialog closes, so a new user appears only after F5 or a
	''' search.
	''' </summary>
	Sub newData()
		FRMUSERS_CREATEUPDATE.ShowDialog()
	End Sub
	Sub BtnDeleteClick(sender As Object, e As EventArgs)
		deleteData()
	End Sub
	Sub deleteData()
		If dg.DataSource Is Nothing Then
			Exit Sub
		End If
		If dg.SelectedRows.Count < 1 Then
			Exit Sub
		End If

		' The first selected cell's value is treated as the user ID. A row whose ID is 1 stops
		' here before any confirmation.
		If CInt(dg.SelectedCells(0).Value) = 1 Then
			MsgBox("You can't delete admin account.", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
			Exit Sub
		End If

		If MsgBox("Are you sure you want to delete this data?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
			Exit Sub
		End If

		Dim sql As New SQLControls
		sql.InitConnection()
		sql.AddParam("@USERID", CInt(dg.SelectedCells(0).Value), DbType.Int32)
		' The result of ExecuteQuery is not checked, so the grid reloads whether or not the delete
		' succeeded.
		sql.ExecuteQuery("DELETE FROM TBLUSERS WHERE USERID = @USERID")
		viewData()
	End Sub
	
	Private Sub ArrangeCol()
		With dg.Columns.Item(0)
			.Width = 60
			.HeaderText = "User ID"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With

		With dg.Columns.Item(1)
			.HeaderText = "Username"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With

		With dg.Columns.Item(2)
			.HeaderText = "Password"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With

		With dg.Columns.Item(3)
			.HeaderText = "User Level"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With

		With dg.Columns.Item(4)
			.HeaderText = "Full Name"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
		End With

		' Setting cell values on a bound grid writes into the loaded DataTable, so that table
		' holds "******" instead of the password. Nothing here writes it back to the database.
		For Each row As DataGridViewRow In dg.Rows
			row.Cells(2).Value = "******"
		Next

		' Every reload leaves no row selected, so Delete and Force do nothing until a row is
		' picked again.
		dg.ClearSelection
	End Sub

	Sub BtnForceClick(sender As Object, e As EventArgs)
		If dg.DataSource Is Nothing Then
			Exit Sub
		End If
		
		If dg.SelectedRows.Count < 1 Then
			Exit Sub
		End If
		' The default instance keeps its fields between opens, so id and uname must be set on
		' every call before ShowDialog.
		With FRMUSERS_CHANGEPASSWORD
			.id = CInt(dg.SelectedCells(0).Value)
			.uname = dg.SelectedCells(1).Value.ToString
			.ShowDialog()
		End With
	End Sub
End Class
