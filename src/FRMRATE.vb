' Lists every remittance rate (ID, description, amount) from TBLREMITTANCES_RATE in the grid, and
' opens the shared FRMRATE_MANAGE dialog modally to add or edit one. loadData runs on form load
' and on View; the grid refreshes only through these calls, not when the dialog closes. Escape
' closes the form.
Public Partial Class FRMRATE
	Public Sub New()
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		Me.InitializeComponent()
	End Sub
    Public Sub loadData()
        Dim sql As New SQLControls

        sql.InitConnection()

        sql.ReadQuery("SELECT RATEID ID, RATEDESC DESCRIPTION, RATEAMT AMOUNT FROM TBLREMITTANCES_RATE")

        ' The column indexes below follow the SELECT order: 0 is ID, 1 is DESCRIPTION, 2 is
        ' AMOUNT.
        dg.DataSource = sql.ds.Tables(0)

        dg.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        dg.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        dg.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

        ' N2 shows two decimals with group separators, so 1500 appears as 1,500.00 in an en-US
        ' culture.
        dg.Columns(2).DefaultCellStyle.Format = "N2"
        dg.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

    End Sub
    Sub BtnViewClick(sender As Object, e As EventArgs)
        loadData()
    End Sub
    Sub BtnNewClick(sender As Object, e As EventArgs)
        ' isEdit must be set before ShowDialog because the dialog's Load handler reads it to
        ' decide between loading a row and clearing the fields.
        With FRMRATE_MANAGE
            .isEdit = False
            .ShowDialog()
        End With
    End Sub
    Sub BtnEditClick(sender As Object, e As EventArgs)
        If dg.SelectedRows.Count < 1 Then
            Exit Sub
        End If

        With FRMRATE_MANAGE
            .isEdit = True
            ' The first selected cell's value becomes the dialog's key, so it must be set before
            ' ShowDialog triggers the dialog's loadData.
            .rateid = CInt(dg.SelectedCells(0).Value)
            .ShowDialog()
        End With
    End Sub
    Sub FRMRATELoad(sender As Object, e As EventArgs)
        dg.Dock = DockStyle.Fill
        dg.BringToFront()
        loadData()
    End Sub
    Sub FRMRATEKeyDown(sender As Object, e As KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.Escape
                Close()
            Case Else

        End Select
    End Sub
End Class
