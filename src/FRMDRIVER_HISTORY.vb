' Shows the work history of one driver, chosen by setting did before the form opens, in a grid
' that loadData fills on Load, on View and after each delete. New and Edit copy did, an edit flag
' and, for Edit, the selected record key into the shared FRMDRIVER_HISTORY_MANAGE instance and
' show it modally. The grid is not reloaded when that dialog closes.
Partial Public Class FRMDRIVER_HISTORY
	
	Public did As Integer
	
	Public Sub New()
		InitializeComponent
	End Sub
	
	Public Sub loadData()
		Dim sql As New SQLControls
		sql.InitConnection
		sql.AddParam("@DID", did, DbType.Int32)
		sql.ReadQuery("SELECT * FROM TBLDRIVER_HISTORY WHERE DID = @DID")
		dg.DataSource = sql.ds.Tables(0)
		' Columns are addressed by position, so hiding and relabelling depend on the table's
		' column order under SELECT *.
		dg.Columns(0).Visible = False
		dg.Columns(1).Visible = False
		With dg.Columns(2)
			.HeaderText = "Previous Work"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
		End With
		With dg.Columns(3)
			.HeaderText = "Work Address"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With
		With dg.Columns(4)
			.HeaderText = "Employer"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With
		With dg.Columns(5)
			.HeaderText = "Year"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With
		' Leaves no row selected, so Edit and Delete do nothing until the user picks a row.
		dg.ClearSelection
	End Sub
	
	Sub BtnViewClick(sender As Object, e As EventArgs)
		loadData
	End Sub
	
	Sub BtnNewClick(sender As Object, e As EventArgs)
		With FRMDRIVER_HISTORY_MANAGE
			.isEdit = False
			.did = did
			.ShowDialog
		End With
	End Sub
	
	Sub BtnEditClick(sender As Object, e As EventArgs)
		If dg.SelectedRows.Count < 1 Then Exit Sub
		With FRMDRIVER_HISTORY_MANAGE
			.isEdit = True
			.hid = CInt(dg.SelectedCells(0).Value)
			.did = did
			.ShowDialog
		End With
	End Sub
	
	Sub BtnDeleteClick(sender As Object, e As EventArgs)
		If dg.SelectedRows.Count < 1 Then Exit Sub
		If MsgBox("Deleting driver record. Continue?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Nothing) <> MsgBoxResult.Yes Then Exit Sub
		Dim sql As New SQLControls
		sql.InitConnection
		sql.AddParam("@HID", CInt(dg.SelectedCells(0).Value), DbType.Int32)
		sql.ExecuteQuery("DELETE FROM TBLDRIVER_HISTORY WHERE HID = @HID")
		loadData
	End Sub
	
	Sub FRMDRIVER_HISTORYLoad(sender As Object, e As EventArgs)
		dg.Dock = DockStyle.Fill
		dg.BringToFront
		loadData
	End Sub
	
	Sub FRMDRIVER_HISTORYKeyDown(sender As Object, e As KeyEventArgs)
		Select Case e.KeyCode
			Case Keys.Escape
				Me.Close
		End Select
	End Sub
	
End Class
