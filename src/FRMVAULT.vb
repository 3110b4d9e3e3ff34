''' <summary>
''' Lists vault transfers from TBLVAULT in a grid and totals the undeposited amounts into a label.
''' Form load and the view button both go through loadData, which rebuilds the grid, formats the
''' columns and recomputes the total. The deposit button opens a bank deposit entry form prefilled
''' with that total. On OK, every undeposited row still in the grid is marked deposited and the list
''' is reloaded.
''' </summary>
Public Class FRMVAULT
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub FRMVAULTLoad(sender As Object, e As EventArgs)
        dg.Dock = DockStyle.Fill
        dg.BringToFront()
        loadData()
    End Sub

    Public Sub BtnViewClick(sender As Object, e As EventArgs)
        loadData()
    End Sub

    Public Sub loadData()
        Dim sql As New SQLControls
        sql.InitConnection()

        ' Column order matters because ArrangeCol and the loops use indexes: 0 is VID, 2 is VAMT,
        ' 3 is the Yes/No text and 4 is the raw flag.
        Dim qr As String = "SELECT VID, VDATE, VAMT, " & _
                "IIF(ISDEPOSITED = 0, 'No', 'Yes'), ISDEPOSITED " & _
                "FROM TBLVAULT "
        ' Unchecked shows only undeposited transfers; checked shows all of them.
        If cb.Checked = False Then
            qr += "WHERE ISDEPOSITED = 0 "
        End If

        sql.ReadQuery(qr)
        dg.DataSource = sql.ds.Tables(0)
        ArrangeCol()
        calcNotDep()
    End Sub

    Private Sub ArrangeCol()
        dg.Columns(0).Visible = False
        dg.Columns(4).Visible = False
        With dg.Columns(1)
            .HeaderText = "Transfer Date"
            .DefaultCellStyle.Format = "MM/dd/yyyy"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        End With
        With dg.Columns(2)
            .HeaderText = "Amount"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .DefaultCellStyle.Format = "N2"
        End With
        With dg.Columns(3)
            .HeaderText = "Deposited"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        End With
        dg.ClearSelection()
    End Sub

    ''' <summary>
    ''' Sums column 2 only for rows whose column 4 flag is 0, so deposited rows shown under the
    ''' checkbox are skipped; e.g. rows of 100 (flag 0) and 50 (flag 1) give 100.00.
    ''' </summary>
    Public Sub calcNotDep()
        Dim amt As Double = 0
        Dim i As Integer

        For i = 0 To Me.dg.Rows.Count - 1
            If CInt(Me.dg.Rows(i).Cells(4).Value) = 0 Then
                amt += CDbl(Me.dg.Rows(i).Cells(2).Value)
            End If
        Next
        lbAmt.Text = Taxi_Management_System.cfrmt(amt)
    End Sub

    Public Sub BtnDepositClick(sender As Object, e As EventArgs)
        If lbAmt.Text < 1 Then Exit Sub
        Dim frm As New FRMBANK_DEP_ENTRY
        frm.amt = lbAmt.Text
        frm.dt1 = Now
        frm.isEdit = False
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            updateVault()
            loadData()
        End If
    End Sub

    ''' <summary>
    ''' Marks rows by the VIDs currently in the grid rather than by a fresh query, so it must run
    ''' before loadData replaces the grid's data.
    ''' </summary>
    Public Sub updateVault()
        Dim sql As New SQLControls
        sql.InitConnection()
        Dim i As Integer

        For i = 0 To Me.dg.Rows.Count - 1
            If CInt(Me.dg.Rows(i).Cells(4).Value) = 0 Then
                sql.AddParam("@VID", CInt(Me.dg.Rows(i).Cells(0).Value), DbType.Int32)
                sql.ExecuteQuery("UPDATE TBLVAULT SET ISDEPOSITED = 1 WHERE VID = @VID")
            End If
        Next
    End Sub

End Class
