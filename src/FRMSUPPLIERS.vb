' Lists supplier records from the Firebird table TBLSUPPLIERS in the grid dg, either all of them
' or just one. The one-supplier filter lives in txtSup.Tag: findSupplier sets it to the id picked
' in a search dialog, the clear button resets it to Nothing, and loadData adds a WHERE clause only
' while it is set. New and edit open the shared entry form with isEdit set, and edit also passes
' an id from the grid. Printing hands the grid to a print form, and function keys repeat the
' button actions.
Imports FirebirdSql.Data.FirebirdClient

Public Partial Class FRMSUPPLIERS
    Public Sub New()
       ' The Me.InitializeComponent call is required for Windows Forms designer support.
        Me.InitializeComponent()
    End Sub
    
    Sub BtnCloseClick(sender As Object, e As EventArgs)
        Me.Close()
    End Sub
    
    Sub BtnViewClick(sender As Object, e As EventArgs)
        loadData()
    End Sub
    Sub loadData()
        'This procedure will populate Datagridview dg WITH all the supplier information stored in the database/TBLsupplieres
        '
        Dim sql As String
        Dim ql As New SQLControls
        ql.InitConnection()
        sql = "SELECT * FROM TBLSUPPLIERS"
        If Not txtSup.Tag Is Nothing Then
            ql.AddParam("@SUPID", CType(txtSup.Tag, Integer), DbType.Int32)
            sql &= " WHERE SUPID = @SUPID"
        End If
        ql.ReadQuery(sql)
        ' ArrangeCol must run after binding, because the columns exist only once the table is
        ' bound. It indexes columns 0 to 4, so the result needs at least five columns in that
        ' order.
        dg.DataSource = ql.ds.Tables(0)
        ArrangeCol()
    End Sub
    Private Sub ArrangeCol()
        With dg.Columns(0)
            .HeaderText = "ID"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        End With
        With dg.Columns(1)
            .HeaderText = "Supplier Name"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        End With
        With dg.Columns(2)
            .Width = 150
            .HeaderText = "Address"
        End With
        With dg.Columns(3)
            .HeaderText = "Contact Person"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        End With
        With dg.Columns(4)
            .HeaderText = "Contact Number"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        End With

        ' Wrapping together with row auto-sizing lets long text in the fixed 150-pixel Address
        ' column grow the row height instead of being cut off.
        dg.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True
        dg.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
    End Sub
    Sub BtnNewClick(sender As Object, e As EventArgs)
        newEntry()
    End Sub
    Sub newEntry()
        With FRMSUPPLIERS_ENTRY
            .isEdit = False
            .ShowDialog()
        End With
    End Sub
    Sub BtnEditClick(sender As Object, e As EventArgs)
        editEntry()
    End Sub
    Sub editEntry()
        ' Edit needs at least one fully selected row; otherwise it silently does nothing.
        If dg.SelectedRows.Count < 1 Then
            Exit Sub
            
        End If
        With FRMSUPPLIERS_ENTRY
            .isEdit = True
            ' The first selected cell's value is converted to Integer and becomes the id the entry
            ' form edits.
            .supid = CInt(dg.SelectedCells(0).Value)
            .ShowDialog()
        End With
    End Sub
    Sub BtnFindClick(sender As Object, e As EventArgs)
        findSupplier
    End Sub
    Sub findSupplier()
        ' Using disposes the search form on every exit path, including the early Exit Sub when the
        ' dialog is cancelled, which leaves the current filter unchanged.
        Using FRMSEARCH As New FRMSEARCH
        'to seacrh a accounts
        FRMSEARCH.src = "supplier"
        If FRMSEARCH.ShowDialog <> Windows.Forms.DialogResult.OK Then
            'no record is selected
            Exit Sub
        End If
        'loading the informations
        Dim ql As New SQLControls
        ql.InitConnection()
        ql.AddParam("@SUPID", FRMSEARCH.id, DbType.Int32)
        ql.ReadQuery("SELECT SUPNAME FROM TBLSUPPLIERS WHERE SUPID = @SUPID")
        'row(0) column(0); row = record : column = fieldName or number
        txtSup.Text = ql.ds.Tables(0).Rows(0)("SUPNAME").ToString
        txtSup.Tag = FRMSEARCH.id
        End Using
    End Sub
    Sub BtnClearClick(sender As Object, e As EventArgs)
        txtSup.Text = "Supplier [F2]"
        ' With Tag back to Nothing, the next load returns all suppliers.
        txtSup.Tag = Nothing
    End Sub
    
    Sub FRMSUPPLIERSLoad(sender As Object, e As EventArgs)
        ' BringToFront puts the grid last in docking order, so Fill takes only the space left by
        ' the other docked controls.
        dg.Dock = DockStyle.Fill
        dg.BringToFront()
    End Sub
    
    Sub BtnPrintClick(sender As Object, e As EventArgs)
        printing(1, 2)
    End Sub
    ''' <summary>
    ''' rubberCol is passed through unchanged. An orientation of 1 selects portrait and any other
    ''' value selects landscape, so the callers' value of 2 gives landscape.
    ''' </summary>
    Sub printing(ByVal rubberCol As Integer, ByVal orientation As Integer)
        Dim daterange As String = Nothing
        'will be used for printing
        
        With FRMPRINTING
            .nuleft.Value = 0.3D
            .nuright.Value = 0.3D
            .compName = compName
            .headerText = "SUPPLIER MASTERLIST"
            .dateRange = daterange
            .dg = dg
            .rubberCol = rubberCol
            If orientation = 1 Then .rbPortrait.Checked = True Else .rbLandscape.Checked = True
            '3 is footer text left
            '4 is footer col span left
            '5 is footer text right
            '6 is footer col span right

            'paper footer
            .foot1text = Nothing
            ' Every header and footer field is reset here so that values left on this shared form
            ' instance by an earlier print setup do not carry over.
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


            'headers
            'left
            .headerLeftLabel1 = Nothing
            .headerLeftLabel2 = Nothing
            .headerLeftLabel3 = Nothing
            .headerLeftString1 = Nothing
            .headerLeftString2 = Nothing
            .headerLeftString3 = Nothing
            'right
            .headerRightLabel1 = Nothing
            .headerRightLabel2 = Nothing
            .headerRightLabel3 = Nothing
            .headerRightString1 = Nothing
            .headerRightString2 = Nothing
            .headerRightString3 = Nothing

            'footers
            .footerRightLabel1 = Nothing
            .footerRightLabel2 = Nothing
            .footerRightLabel3 = Nothing
            .footerRightString1 = Nothing
            .footerRightString2 = Nothing
            .footerRightString3 = Nothing


            .ShowDialog()
        End With
    End Sub
    ''' <summary>
    ''' F1 starts a new entry, F2 finds, F5 reloads and F12 prints landscape, matching the buttons.
    ''' </summary>
    Sub FRMSUPPLIERSKeyDown(sender As Object, e As KeyEventArgs)
        Select Case e.KeyCode

            Case Keys.F1
                newEntry()
                
            Case Keys.F2
                findSupplier

            Case Keys.F5
                loadData()

            Case Keys.F12
                printing(1, 2)

        End Select
    End Sub
End Class
