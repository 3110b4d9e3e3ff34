' Lists approver accounts from TBLAPPROVER in a grid and opens entry, search and printing forms
' from it. txtAdmin.Tag is the shared state: the search path stores the chosen APPID there,
' loadData reads it as an optional filter, and Clear resets it to Nothing. Buttons and the F1, F2,
' F5 and F12 keys call the same routines, so both paths behave alike.
Public Partial Class FRMADMIN_LIST

    Public Sub New()
        InitializeComponent()
    End Sub

    Sub BtnCloseClick(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    Sub BtnViewClick(ByVal sender As Object, ByVal e As EventArgs)
        loadData()
    End Sub

    Sub loadData()
        Dim sql As SQLControls = New SQLControls()
        sql.InitConnection()
        Dim temp As String = "SELECT APPID, APPREALNAME, APPPOSITION, APPCONTACT, APPNAME FROM TBLAPPROVER"

        ' When Tag is Nothing, every approver is returned. After a search picks APPID 7, the query
        ' gains WHERE APPID = @APPID with 7 bound as a parameter.
        If Not txtAdmin.Tag Is Nothing Then
            sql.AddParam("@APPID", CInt(txtAdmin.Tag), DbType.Int32)
            temp += " WHERE APPID = @APPID"
        End If

        sql.ReadQuery(temp)
        dg.DataSource = sql.ds.Tables(0)

        ArrangeCol()
    End Sub
    
    ''' <summary>
    ''' Columns are styled by index, so indices 0 to 4 must stay in step with the SELECT order
    ''' APPID, APPREALNAME, APPPOSITION, APPCONTACT, APPNAME. The name column fills the leftover
    ''' width.
    ''' </summary>
    Private Sub ArrangeCol()
        With dg.Columns(0)
            .HeaderText = "ID"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        End With
        With dg.Columns(1)
            .HeaderText = "Admin Name"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        End With
        With dg.Columns(2)
            .HeaderText = "Position"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        End With
        With dg.Columns(3)
            .HeaderText = "Contact Number"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        End With
        With dg.Columns(4)
            .HeaderText = "Username"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        End With
    End Sub

    Sub BtnNewClick(ByVal sender As Object, ByVal e As EventArgs)
        newEntry()
    End Sub

    Sub newEntry()
        ' Fields are set on the form's default instance before ShowDialog, so the entry form has
        ' them when it opens.
        With FRMADMIN_ENTRY
            .isEdit = False
            .ShowDialog()
        End With
    End Sub

    Sub BtnEditClick(ByVal sender As Object, ByVal e As EventArgs)
        If dg.SelectedRows.Count < 1 Then Exit Sub

        With FRMADMIN_ENTRY
            .isEdit = True
            ' The first selected cell is read as the APPID, which relies on column 0 being the ID
            ' column.
            .appid = CInt(dg.SelectedCells(0).Value)
            .ShowDialog()
        End With
    End Sub

    Sub BtnDeleteClick(ByVal sender As Object, ByVal e As EventArgs)
        If dg.SelectedRows.Count < 1 Then Exit Sub

    End Sub

    Sub BtnFindClick(ByVal sender As Object, ByVal e As EventArgs)
        findAdmin()
    End Sub

    Sub findAdmin()
        ' Using disposes the search form on every exit, including the early Exit Sub when the
        ' dialog is not confirmed.
        Using frm As New FRMSEARCH
        With frm
            .src = "admin"
            If .ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
            Dim sql As SQLControls = New SQLControls()
            sql.InitConnection()
            sql.AddParam("@APPID", .id, DbType.Int32)
            sql.ReadQuery("SELECT APPREALNAME FROM TBLAPPROVER WHERE APPID = @APPID")
            ' The text box shows the readable name, while the numeric id goes into Tag for
            ' loadData to filter on.
            txtAdmin.Text = sql.ds.Tables(0).Rows(0).Item("APPREALNAME").ToString()
            txtAdmin.Tag = .id
        End With
        End Using
    End Sub

    Sub BtnClearClick(ByVal sender As Object, ByVal e As EventArgs)
        ' Nulling Tag makes the next load list all approvers.
        txtAdmin.Text = "Admin [F2]"
        txtAdmin.Tag = Nothing
    End Sub

    Sub FRMADMIN_LISTLoad(ByVal sender As Object, ByVal e As EventArgs)
        ' BringToFront puts the grid last in docking order, so Fill takes only the space other
        ' docked controls leave.
        With dg
            .Dock = DockStyle.Fill
            .BringToFront()
        End With
    End Sub

    Sub BtnPrintClick(ByVal sender As Object, ByVal e As EventArgs)
        printing(1, 1)
    End Sub

    ''' <summary>
    ''' An orientation of 1 selects portrait and any other value selects landscape.
    ''' </summary>
    Sub printing(ByVal rubberCol As Integer, ByVal orientation As Integer)
        Dim daterange As String = Nothing
        With FRMPRINTING
            ' Decimal(3, 0, 0, False, 1) is 3 scaled by one decimal place, which gives 0.3 for
            ' both side margins.
            .nuleft.Value = New Decimal(3, 0, 0, False, 1)
            .nuright.Value = New Decimal(3, 0, 0, False, 1)
            .compName = modVariables.compName
            .headerText = "ADMIN MASTERLIST"
            .dateRange = daterange
            .dg = dg
            .rubberCol = rubberCol
            If orientation = 1 Then
                .rbPortrait.Checked = True
            Else
                .rbLandscape.Checked = True
            End If
            ' Every header and footer slot is cleared, so values an earlier caller left on this
            ' shared instance do not reach the report.
            .foot1text = Nothing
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
            .ShowDialog()
        End With
    End Sub

    Sub FRMADMIN_LISTKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.F1
                newEntry()
            Case Keys.F2
                findAdmin()
            Case Keys.F5
                loadData()
            Case Keys.F12
                printing(1, 1)
        End Select
    End Sub
End Class
