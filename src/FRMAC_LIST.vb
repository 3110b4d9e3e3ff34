' Lists every row of TBLAC_LIST in a grid and opens the FRMAC_MANAGE dialog to add or edit an
' entry. Form load, the View button and F5 all go through loadData, which opens a new SQLControls
' connection, binds the first result table and relabels its first two columns. New and F1 set
' FRMAC_MANAGE.isEdit to False before showing it. Edit and F2 set isEdit to True and pass the
' value of the first selected cell as acid, but do nothing while no row is selected.
Public Partial Class FRMAC_LIST
	Public Sub New()
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		Me.InitializeComponent()
	End Sub
	
	Sub FRMAC_LISTLoad(sender As Object, e As EventArgs)
		dg.Dock = DockStyle.Fill
		dg.BringToFront()
		loadData()
	End Sub
	
	Sub BtnViewClick(sender As Object, e As EventArgs)
		loadData()
	End Sub
	
	Sub loadData()
		Dim sql As New SQLControls
		sql.InitConnection()
		If sql.ReadQuery("SELECT * FROM TBLAC_LIST") = False Then
			MsgBox("Error " & sql.errexception, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
			Exit Sub
		End If
		dg.DataSource = sql.ds.Tables(0)
		With dg.Columns(0)
			.HeaderText = "ID"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With
		
		With dg.Columns(1)
			.HeaderText = "Aircon Model"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
		End With
		' After binding, the grid selects a row by default, so clearing it makes editEntry exit
		' until the user picks a row.
		dg.ClearSelection()
	End Sub
	
	Sub BtnNewClick(sender As Object, e As EventArgs)
		newEntry()
	End Sub
	
	Sub newEntry()
		With FRMAC_MANAGE
			.isEdit = False
			.ShowDialog()
		End With
	End Sub
	
	Sub BtnEditClick(sender As Object, e As EventArgs)
		editEntry()
	End Sub
	
	Sub editEntry()
		If dg.SelectedRows.Count < 1 Then
			Exit sub
		End If
		
		With FRMAC_MANAGE
			.isEdit = True
			.acid = CInt(dg.SelectedCells(0).Value)
			.ShowDialog()
		End With 
	End Sub
	
	Sub FRMAC_LISTKeyDown(sender As Object, e As KeyEventArgs)
		Select Case e.KeyCode
			Case Keys.F1
				newEntry()
			Case Keys.F2
				editEntry()
			Case Keys.F5
				loadData()
		End Select
	End Sub
End Class
