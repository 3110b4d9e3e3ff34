''' <summary>
''' Shows the payments recorded against one AR entry, loading them in a grid when the form opens and
''' closing on Escape.
''' </summary>
Public Class FRMAR_DETAILS
    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Must be set before the form loads, because loadData filters TBLAR_PAYMENTS on it.
    ''' </summary>
    Public arid As Integer

    Sub FRMAR_DETAILSLoad(sender As Object, e As EventArgs)
        loadData()
    End Sub

    Sub loadData()
        Dim sql As SQLControls = New SQLControls()
        sql.InitConnection()

        sql.AddParam("@ARID", arid, DbType.Int32)
        sql.ReadQuery("SELECT PID, PDATE, PAMT AMOUNT FROM TBLAR_PAYMENTS WHERE ARID = @ARID")

        dg.DataSource = sql.ds.Tables(0)
        ' PID is hidden, and amounts are shown right-aligned with two decimals.
        dg.Columns(0).Visible = False
        dg.Columns(1).HeaderText = "Date"

        dg.Columns(2).HeaderText = "Amount"
        dg.Columns(2).DefaultCellStyle.Format = "N2"
        dg.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        dg.ClearSelection()
    End Sub

    Sub FRMAR_DETAILSKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub


End Class
