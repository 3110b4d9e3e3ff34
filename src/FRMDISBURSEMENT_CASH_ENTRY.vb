''' <summary>
''' Records a cash disbursement voucher, either inserting a new TBLDISBURSEMENT row or updating the
''' row named by dbid when isEdit is set. On load it fills seven lookup combo boxes from database
''' tables, each headed by a "- SELECT -" entry with key 0, then either reads the stored row into
''' the controls or clears them. Selection-change handlers enable only the inputs that belong to the
''' chosen payment method and purpose, and the lookup button fills payee, particulars and amount
''' from a purchase order or driver search. BtnSaveClick validates by combo position, then saveData
''' writes the row and, for a new driver disbursement, saveAR adds a receivable. Callers set isEdit
''' and dbid before the form loads, because the load handler reads them.
''' </summary>
Public Class FRMDISBURSEMENT_CASH_ENTRY
    ''' <summary>
    ''' Chooses loadData or clearFields at load and UPDATE or INSERT in saveData; clearFields sets
    ''' it back to False, so after a save, New or close the form creates new records.
    ''' </summary>
    Public isEdit As Boolean
    Public dbid As Integer

    Public Sub New()
        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' The lists are filled before loadData or clearFields runs because both select combo entries,
    ''' loadData by display text through FindStringExact and clearFields by index 0, and either
    ''' would fail or find nothing on empty combos.
    ''' </summary>
    Public Sub FRMDISBURSEMENT_CASH_ENTRYLoad(sender As Object, e As EventArgs)
        loadDisbursementType()
        loadOperationChargeType()
        loadOperationExpense()
        loadAdminExpense()
        loadUnit()
        loadApprover()
        loadDBType()

        If isEdit = True Then

            loadData()

        Else

            clearFields()

        End If

    End Sub


    Public Sub BtnNewClick(sender As Object, e As EventArgs)
        ' Any answer other than Yes, including Cancel or closing the box, leaves every field as it
        ' is.
        If MsgBox("Clearing fields. Continue?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Exclamation) <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        clearFields()

    End Sub


    Public Sub BtnCloseClick(sender As Object, e As EventArgs)
        Close()
    End Sub


    Public Sub FRMDISBURSEMENT_CASH_ENTRYKeyDown(sender As Object, e As KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.Escape
                Close()
        End Select
    End Sub

    ''' <summary>
    ''' Clearing here also resets isEdit, so the form instance holds no edit state after closing.
    ''' </summary>
    Public Sub FRMDISBURSEMENT_CASH_ENTRYFormClosing(sender As Object, e As FormClosingEventArgs)
        clearFields()
    End Sub

    ''' <summary>
    ''' Payment method list from TBLDISBURSEMENT_TYPE1 with no ORDER BY, so entries follow the order
    ''' the query returns; BtnSaveClick and CmbDbTypeSelectedIndexChanged treat position 2 as the
    ''' check method.
    ''' </summary>
    Public Sub loadDBType()
        Dim ht As New Dictionary(Of Integer, String)
        Dim sql As New SQLControls
        sql.InitConnection()

        ' The placeholder goes in first so that index 0 means nothing chosen, which validation
        ' tests; a table row whose id is also 0 would make Add throw on the duplicate key.
        ht.Add(0, "- SELECT -")

        sql.ReadQuery("select * from TBLDISBURSEMENT_TYPE1")

        For Each dr As DataRow In sql.ds.Tables(0).Rows
            ht.Add(dr("dbtypeid"), dr("dbtypedesc").ToString)
        Next
        ' A BindingSource over the dictionary exposes KeyValuePair items, showing Value as text
        ' and Key as the id; saveData casts SelectedItem back to KeyValuePair(Of Integer, String)
        ' to read that key.
        cmbDbType.DataSource = New BindingSource(ht, Nothing)
        cmbDbType.DisplayMember = "Value"
        cmbDbType.ValueMember = "Key"

        cmbDbType.SelectedIndex = 0


    End Sub
    ''' <summary>
    ''' Purposes are sorted by typedesc, and the save path and change handler branch on positions 1,
    ''' 2, 4 and 5 of this sorted list, so adding or renaming a type can change which purpose each
    ''' position means.
    ''' </summary>
    Public Sub loadDisbursementType()
        Dim ht As New Dictionary(Of Integer, String)
        Dim sql As New SQLControls
        sql.InitConnection()

        ht.Add(0, "- SELECT -")

        sql.ReadQuery("select * from TBLDISBURSEMENT_TYPE order by typedesc")

        For Each dr As DataRow In sql.ds.Tables(0).Rows
            ht.Add(dr("typeid"), dr("typedesc").ToString)
        Next
        cmbDisType.DataSource = New BindingSource(ht, Nothing)
        cmbDisType.DisplayMember = "Value"
        cmbDisType.ValueMember = "Key"

        cmbDisType.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Charge types; position 1 in this list is the one that enables and requires the taxi unit.
    ''' </summary>
    Public Sub loadOperationChargeType()
        Dim ht As New Dictionary(Of Integer, String)
        Dim sql As New SQLControls
        sql.InitConnection()

        ht.Add(0, "- SELECT - ")
        sql.ReadQuery("select * from TBLOPERATION_CHARGETYPE")

        For Each dr As DataRow In sql.ds.Tables(0).Rows
            ht.Add(dr("ctid"), dr("ctdesc").ToString)
        Next


        cmbChargeType.DataSource = New BindingSource(ht, Nothing)
        cmbChargeType.DisplayMember = "Value"
        cmbChargeType.ValueMember = "Key"

        cmbChargeType.SelectedIndex = 0

    End Sub
    Public Sub loadOperationExpense()
        Dim ht As New Dictionary(Of Integer, String)
        Dim sql As New SQLControls
        sql.InitConnection()

        ht.Add(0, "- SELECT - ")
        sql.ReadQuery("select * from TBLOPERATION_EXPENSE")

        For Each dr As DataRow In sql.ds.Tables(0).Rows
            ht.Add(dr("expid"), dr("expdesc").ToString)
        Next

        cmbExpType.DataSource = New BindingSource(ht, Nothing)
        cmbExpType.DisplayMember = "Value"
        cmbExpType.ValueMember = "Key"

        cmbExpType.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Admin expense list, required by BtnSaveClick when the purpose is at position 1.
    ''' </summary>
    Public Sub loadAdminExpense()
        Dim ht As New Dictionary(Of Integer, String)
        Dim sql As New SQLControls
        sql.InitConnection()

        ht.Add(0, "- SELECT - ")
        sql.ReadQuery("select * from TBLADMIN_EXPENSE")

        For Each dr As DataRow In sql.ds.Tables(0).Rows
            ht.Add(dr("adexpid"), dr("adexpdesc").ToString)
        Next

        cmbAdmin.DataSource = New BindingSource(ht, Nothing)
        cmbAdmin.DisplayMember = "Value"
        cmbAdmin.ValueMember = "Key"

        cmbAdmin.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Approver list; every save requires a choice other than the placeholder.
    ''' </summary>
    Public Sub loadApprover()
        Dim ht As New Dictionary(Of Integer, String)
        Dim sql As New SQLControls
        sql.InitConnection()

        ht.Add(0, "- SELECT - ")
        sql.ReadQuery("select * from TBLAPPROVER")

        For Each dr As DataRow In sql.ds.Tables(0).Rows
            ht.Add(dr("appid"), dr("appname").ToString)
        Next

        cmbApp.DataSource = New BindingSource(ht, Nothing)
        cmbApp.DisplayMember = "Value"
        cmbApp.ValueMember = "Key"

        cmbApp.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Each unit shows its number and plate joined by one space, for example "12" and "ABC 123"
    ''' give "12 ABC 123"; loadData rebuilds the same text to select the stored unit.
    ''' </summary>
    Public Sub loadUnit()
        Dim ht As New Dictionary(Of Integer, String)
        Dim sql As New SQLControls
        sql.InitConnection()

        ht.Add(0, "- SELECT - ")
        sql.ReadQuery("select * from TBLTAXIUNITS order by uid")

        For Each dr As DataRow In sql.ds.Tables(0).Rows
            ht.Add(dr("uid"), dr("unum").ToString + " " + dr("uplate").ToString)
        Next

        cmbUnit.DataSource = New BindingSource(ht, Nothing)
        cmbUnit.DisplayMember = "Value"
        cmbUnit.ValueMember = "Key"

        cmbUnit.SelectedIndex = 0

    End Sub


    ''' <summary>
    ''' Checks run top to bottom and stop at the first failure with a message, so nothing is written
    ''' until all pass and the user confirms.
    ''' </summary>
    Public Sub BtnSaveClick(sender As Object, e As EventArgs)
        If txtCV.Text.Trim = vbNullString Then

            MsgBox("Please input the CV Number.", MsgBoxStyle.Exclamation)
            txtCV.Focus()
            Exit Sub
        End If


        If cmbDbType.SelectedIndex = 0 Then
            MsgBox("Please select the disbursement type.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Only the payment method at position 2 needs bank and check number; for other methods
        ' those boxes are disabled and blanked by CmbDbTypeSelectedIndexChanged.
        If cmbDbType.SelectedIndex = 2 Then

            If txtBank.Text.Trim = vbNullString Then
                MsgBox("Please specify the bank.", MsgBoxStyle.Exclamation)
                txtBank.Focus()
                Exit Sub
            End If

            If txtCheckNo.Text.Trim = vbNullString Then
                MsgBox("Please specify the check number.", MsgBoxStyle.Exclamation)
                txtCheckNo.Focus()
                Exit Sub
            End If

        End If

        If cmbDisType.SelectedIndex = 0 Then
            MsgBox("Please specify the disbursement purpose.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' For purposes at positions 5 and 2 the payee box is disabled and filled only by the
        ' lookup, so the message asks to select; any other purpose needs a typed payee name.
        If txtPayee.Text.Trim = vbNullString Then
            If cmbDisType.SelectedIndex = 5 Then
                If txtPayee.Text = vbNullString Then
                    MsgBox("Please select the supplier.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

            ElseIf cmbDisType.SelectedIndex = 2 Then
                If txtPayee.Text = vbNullString Then
                    MsgBox("Please select the driver.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            Else
                MsgBox("Please input the payee name.", MsgBoxStyle.Exclamation)
                txtPayee.Focus()
                Exit Sub
            End If
        End If


        ' IsNumeric accepts the text that CDbl converts in saveData, such as "1,500.50" under a
        ' culture using comma grouping; zero passes too.
        If IsNumeric(txtAmt.Text.Trim) = False Then
            MsgBox("Amount value is invalid.", MsgBoxStyle.Exclamation)
            txtAmt.Focus()
            Exit Sub
        End If

        If txtParticulars.Text.Trim = vbNullString Then
            MsgBox("Please specify the disbursement particulars.", MsgBoxStyle.Exclamation)
            txtParticulars.Focus()
            Exit Sub
        End If

        ' Purpose at position 1 needs an admin expense.
        If cmbDisType.SelectedIndex = 1 Then

            If cmbAdmin.SelectedIndex = 0 Then
                MsgBox("Please specify the admin expense.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If

        ' Purpose at position 4 needs a charge type and an expense type, plus a taxi unit when the
        ' charge type is at position 1.
        If cmbDisType.SelectedIndex = 4 Then

            If cmbChargeType.SelectedIndex = 0 Then
                MsgBox("Please specify operation type.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            If cmbChargeType.SelectedIndex = 1 Then
                If cmbUnit.SelectedIndex = 0 Then
                    MsgBox("Please specify the taxi unit.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If


            End If

            If cmbExpType.SelectedIndex = 0 Then
                MsgBox("Please specify the operation expense type.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

        End If

        If cmbApp.SelectedIndex = 0 Then
            MsgBox("Please specify the approver.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Final confirmation; declining keeps all entered values.
        If MsgBox("Saving transaction. Continue?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        saveData()

    End Sub
    ''' <summary>
    ''' Builds one parameter set for both insert and update; disabled combos are still saved with
    ''' their current key, which the change handlers leave at the placeholder key 0.
    ''' </summary>
    Public Sub saveData()


        Dim sql As New SQLControls
        Dim q As String
        sql.InitConnection()

        Dim isap, isar, poid As Integer
        Dim payname As String

        isar = 0
        isap = 0
        poid = 0

        payname = txtPayee.Text.Trim

        ' For position 5, particulars Tag holds the purchase order id and payee Tag the supplier
        ' id from findPO; for position 2, payee Tag holds the driver id. DBPAYEE then stores that
        ' id rather than the name, and the ISAR/ISAP flags tell loadData to turn it back into a
        ' name.
        If cmbDisType.SelectedIndex = 5 Then

            isap = 1
            poid = txtParticulars.Tag
            payname = txtPayee.Tag.ToString

        ElseIf cmbDisType.SelectedIndex = 2 Then

            isar = 1
            payname = txtPayee.Tag.ToString

        End If


        If isEdit = False Then


            ' A new key is fetched only for inserts; for edits the caller's dbid is bound below,
            ' and in both cases @DBID gets exactly one parameter.
            sql.AddParam("@DBID", sql.GetID("DBID", "TBLDISBURSEMENT"), DbType.Int32)

        End If


        ' Cast works because each combo is bound to a Dictionary(Of Integer, String); the
        ' placeholder yields key 0.
        sql.AddParam("@DBTYPEID", CType(cmbDbType.SelectedItem, KeyValuePair(Of Integer, String)).Key, DbType.Int32)
        sql.AddParam("@DBCVNO", txtCV.Text.Trim, DbType.String)
        sql.AddParam("@DBDATE", dt.Value, DbType.Date)
        sql.AddParam("@DBPAYEE", payname, DbType.String)
        sql.AddParam("@DBDESC", txtParticulars.Text.Trim, DbType.String)
        ' Text already passed IsNumeric in BtnSaveClick, so CDbl converts it.
        sql.AddParam("@DBAMT", CDbl(txtAmt.Text.Trim), DbType.Double)
        sql.AddParam("@TYPEID", CType(cmbDisType.SelectedItem, KeyValuePair(Of Integer, String)).Key, DbType.Int32)
        sql.AddParam("@CTID", CType(cmbChargeType.SelectedItem, KeyValuePair(Of Integer, String)).Key, DbType.Int32)
        sql.AddParam("@EXPID", CType(cmbExpType.SelectedItem, KeyValuePair(Of Integer, String)).Key, DbType.Int32)
        sql.AddParam("@UID", CType(cmbUnit.SelectedItem, KeyValuePair(Of Integer, String)).Key, DbType.Int32)
        sql.AddParam("@ADEXPID", CType(cmbAdmin.SelectedItem, KeyValuePair(Of Integer, String)).Key, DbType.Int32)
        sql.AddParam("@APPID", CType(cmbApp.SelectedItem, KeyValuePair(Of Integer, String)).Key, DbType.Int32)
        sql.AddParam("@BANK", txtBank.Text.Trim, DbType.String)
        sql.AddParam("@CHECKNUM", txtCheckNo.Text.Trim, DbType.String)
        sql.AddParam("@CHECKDATE", dtCheck.Value, DbType.Date)
        sql.AddParam("@ISAR", isar, DbType.Int32)
        sql.AddParam("@ISAP", isap, DbType.Int32)
        sql.AddParam("@POID", poid, DbType.Int32)

        If isEdit = True Then

            sql.AddParam("@DBID", dbid, DbType.Int32)

        End If

        If isEdit = True Then


            q = "UPDATE TBLDISBURSEMENT Set DBTYPEID = @DBTYPEID, DBCVNO = @DBCVNO, DBDATE = @DBDATE, " & vbTab & vbTab & vbTab & vbTab & _
                "DBPAYEE = @DBPAYEE, DBDESC = @DBDESC, DBAMT = @DBAMT, TYPEID = @TYPEID, " & vbTab & vbTab & vbTab & vbTab & _
                "CTID = @CTID, EXPID = @EXPID, UID = @UID, ADEXPID = @ADEXPID, APPID = @APPID, " & vbTab & vbTab & vbTab & vbTab & _
                "BANK = @BANK, CHECKNUM = @CHECKNUM, CHECKDATE = @CHECKDATE, ISAR = @ISAR, " & vbTab & vbTab & vbTab & vbTab & _
                "ISAP = @ISAP, POID = @POID " & vbTab & vbTab & vbTab & vbTab & _
                "WHERE DBID = @DBID"
        Else

            q = "INSERT INTO TBLDISBURSEMENT (DBID, DBTYPEID, DBCVNO, DBDATE, DBPAYEE, DBDESC, DBAMT, TYPEID, " & vbTab & vbTab & vbTab & vbTab & _
                "CTID, EXPID, UID, ADEXPID, APPID, BANK, CHECKNUM, CHECKDATE, ISAR, ISAP, POID) " & vbTab & vbTab & vbTab & vbTab & _
                "VALUES(@DBID, @DBTYPEID, @DBCVNO, @DBDATE, @DBPAYEE, @DBDESC, @DBAMT, @TYPEID, " & vbTab & vbTab & vbTab & vbTab & _
                "@CTID, @EXPID, @UID, @ADEXPID, @APPID, @BANK, @CHECKNUM, @CHECKDATE, @ISAR, @ISAP, " & vbTab & vbTab & vbTab & vbTab & _
                "@POID)"


        End If


        ' On failure the message shows sql.errexception and the method returns before the
        ' receivable and the clearing, so the entries stay on screen for correction.
        If sql.ExecuteQuery(q) = False Then

            MsgBox("Error: " & sql.errexception, MsgBoxStyle.OkOnly)
            Exit Sub

        End If




        ' The receivable is written only after the disbursement row succeeded, and only for a new
        ' voucher: an edit keeps the receivable written when the voucher was made.
        If cmbDisType.SelectedIndex = 2 And isEdit = False Then

            saveAR()

        End If

        ' Clearing also sets isEdit to False, so a further save inserts a new voucher.
        clearFields()


    End Sub

    ''' <summary>
    ''' Adds one TBLAR row for the driver whose id is in the payee Tag, carrying the voucher amount
    ''' and particulars with REMITID 0.
    ''' </summary>
    Public Sub saveAR()


        Dim sql As New SQLControls
        Dim q As String
        sql.InitConnection()

        sql.AddParam("@ARID", sql.GetID("ARID", "TBLAR"), DbType.Int32)
        sql.AddParam("@DID", CInt(txtPayee.Tag), DbType.Int32)
        ' The receivable is dated with the current date and time, not the voucher date in dt.
        sql.AddParam("@ARDATE", Now, DbType.Date)
        sql.AddParam("@ARAMT", CDbl(txtAmt.Text.Trim), DbType.Double)
        sql.AddParam("@ARDESC", txtParticulars.Text.Trim, DbType.String)
        sql.AddParam("@REMITID", 0, DbType.Int32)

        q = "INSERT INTO TBLAR (ARID, DID, ARDATE, ARAMT, ARDESC, REMITID) " & vbTab & vbTab & vbTab & _
            "VALUES(@ARID, @DID, @ARDATE, @ARAMT, @ARDESC, @REMITID)"

        sql.ExecuteQuery(q)

    End Sub

    ''' <summary>
    ''' A purpose change blanks payee, amount and particulars and resets every purpose-dependent
    ''' combo, then enables by position: 1 admin expense, 4 charge and expense type, 5 and 2 lock
    ''' the payee and show the lookup. loadData sets this combo before filling those fields so the
    ''' reset does not wipe loaded values.
    ''' </summary>
    Public Sub CmbDisTypeSelectedIndexChanged(sender As Object, e As EventArgs)

        cmbChargeType.Enabled = False
        cmbExpType.Enabled = False
        cmbAdmin.Enabled = False
        txtPayee.Enabled = True
        txtPayee.Text = vbNullString
        txtAmt.Text = vbNullString
        txtPayee.Tag = vbNullString
        btnLookup.Visible = False
        txtParticulars.Text = vbNullString

        ' Count checks are needed because loadDisbursementType runs first at load, so this handler
        ' can fire before cmbUnit, cmbAdmin, cmbExpType and cmbChargeType have items, and index 0
        ' on an empty combo would throw.
        If cmbUnit.Items.Count > 0 Then
            cmbUnit.SelectedIndex = 0
        End If

        If cmbAdmin.Items.Count > 0 Then
            cmbAdmin.SelectedIndex = 0
        End If

        If cmbExpType.Items.Count > 0 Then
            cmbExpType.SelectedIndex = 0
        End If

        ' When this index changes, CmbChargeTypeSelectedIndexChanged runs and disables the unit
        ' combo.
        If cmbChargeType.Items.Count > 0 Then
            cmbChargeType.SelectedIndex = 0
        End If


        If cmbDisType.SelectedIndex = 1 Then

            cmbAdmin.Enabled = True

        ElseIf cmbDisType.SelectedIndex = 4 Then

            cmbChargeType.Enabled = True
            cmbExpType.Enabled = True

        ElseIf cmbDisType.SelectedIndex = 5 Then

            txtPayee.Enabled = False
            btnLookup.Visible = True

        ElseIf cmbDisType.SelectedIndex = 2 Then

            txtPayee.Enabled = False
            btnLookup.Visible = True

        End If



    End Sub
    ''' <summary>
    ''' Only the charge type at position 1 uses a taxi unit; otherwise the unit combo is disabled
    ''' and set to the placeholder, so saveData stores key 0.
    ''' </summary>
    Public Sub CmbChargeTypeSelectedIndexChanged(sender As Object, e As EventArgs)
        If cmbChargeType.SelectedIndex = 1 Then

            cmbUnit.Enabled = True

        Else

            cmbUnit.Enabled = False

            If cmbUnit.Items.Count > 0 Then
                cmbUnit.SelectedIndex = 0
            End If

        End If
    End Sub


    ''' <summary>
    ''' Any method other than position 2 disables the check inputs and blanks bank and check number,
    ''' so those save as empty strings and the check date as the moment of the change.
    ''' </summary>
    Public Sub CmbDbTypeSelectedIndexChanged(sender As Object, e As EventArgs)
        If cmbDbType.SelectedIndex = 2 Then

            dtCheck.Enabled = True
            txtBank.Enabled = True
            txtCheckNo.Enabled = True

        Else
            dtCheck.Enabled = False
            txtBank.Enabled = False
            txtCheckNo.Enabled = False

            dtCheck.Value = Now()
            txtBank.Text = vbNullString
            txtCheckNo.Text = vbNullString

        End If

    End Sub

    ''' <summary>
    ''' Setting cmbDbType and cmbDisType to 0 triggers their handlers when the index changes, and
    ''' those handlers clear the check inputs and the unit, expense and charge type combos that are
    ''' not reset directly here.
    ''' </summary>
    Public Sub clearFields()

        dt.Value = Now()
        dtCheck.Value = Now()
        txtCV.Text = vbNullString
        txtAmt.Text = vbNullString
        txtPayee.Tag = vbNullString

        txtBank.Text = vbNullString
        txtPayee.Text = vbNullString
        txtCheckNo.Text = vbNullString
        txtParticulars.Tag = vbNullString
        txtParticulars.Text = vbNullString


        cmbApp.SelectedIndex = 0
        cmbAdmin.SelectedIndex = 0
        cmbDbType.SelectedIndex = 0
        cmbDisType.SelectedIndex = 0

        isEdit = False


    End Sub

    ''' <summary>
    ''' The same button runs a purchase order or driver search depending on the purpose position,
    ''' matching the positions where CmbDisTypeSelectedIndexChanged shows it.
    ''' </summary>
    Public Sub BtnLookupClick(sender As Object, e As EventArgs)
        If cmbDisType.SelectedIndex = 5 Then
            findPO()
        ElseIf cmbDisType.SelectedIndex = 2 Then
            findDriver()
        End If
    End Sub

    ''' <summary>
    ''' Opens the search form in "po" mode; on OK the chosen id is read with its supplier, filling
    ''' payee with the supplier name and id, particulars with the PO number and id, and amount with
    ''' the PO amount formatted by cfrmt. Rows(0) throws if the id matches no row.
    ''' </summary>
    Public Sub findPO()
        Using rfrm As New FRMSEARCH
        rfrm.src = "po"

        If rfrm.ShowDialog = Windows.Forms.DialogResult.OK Then

            Dim sql As New SQLControls
            Dim rtg As DataRow

            sql.InitConnection()
            sql.AddParam("@ID", rfrm.id, DbType.Int32)

            ' The vbTab separators supply the whitespace between clauses, for example between
            ' alias A and INNER JOIN; without them the tokens would run together.
            sql.ReadQuery("Select A.SUPID, POID, PONUM, SUPNAME, POAMT FROM TBLPO A" & vbTab & vbTab & vbTab & _
                          "INNER JOIN TBLSUPPLIERS B On B.SUPID = A.SUPID" & vbTab & vbTab & vbTab & _
                          "WHERE POID = @ID")

            rtg = sql.ds.Tables(0).Rows(0)

            txtPayee.Text = rtg("SUPNAME").ToString
            txtPayee.Tag = CInt(rtg("SUPID"))

            txtParticulars.Text = rtg("PONUM").ToString
            txtParticulars.Tag = CInt(rtg("POID"))

            txtAmt.Text = cfrmt(CDbl(rtg("POAMT")))


        End If
        End Using
    End Sub


    ''' <summary>
    ''' Opens the search form in "driver" mode and on OK shows the driver name; the payee Tag takes
    ''' the id returned by the search form, which saveData later stores and saveAR uses as DID.
    ''' </summary>
    Public Sub findDriver()


        Using rfrm As New FRMSEARCH
        rfrm.src = "driver"

        If rfrm.ShowDialog = Windows.Forms.DialogResult.OK Then

            Dim sql As New SQLControls
            Dim rtg As DataRow

            sql.InitConnection()
            sql.AddParam("@ID", rfrm.id, DbType.Int32)

            sql.ReadQuery("SELECT DID, DNAME FROM TBLDRIVERS WHERE DID = @ID")

            rtg = sql.ds.Tables(0).Rows(0)

            txtPayee.Text = rtg("dname").ToString
            txtPayee.Tag = rfrm.id

        End If


        End Using
    End Sub

    ''' <summary>
    ''' One joined query reads the voucher; inner joins need a matching payment type, purpose and
    ''' approver, while left joins allow missing admin, charge, unit and expense. Rows(0) throws
    ''' when nothing matches. Combos are chosen by display text, and FindStringExact returns -1 for
    ''' text not in the list, leaving that combo unselected.
    ''' </summary>
    Public Sub loadData()


        Dim sql As New SQLControls
        Dim follow As DataRow
        Dim q As String


        sql.InitConnection()


        q = "Select * FROM TBLDISBURSEMENT A" & vbTab & vbTab & vbTab & _
            "INNER JOIN TBLDISBURSEMENT_TYPE1 B On B.DBTYPEID = A.DBTYPEID" & vbTab & vbTab & vbTab & _
            "INNER JOIN TBLDISBURSEMENT_TYPE C On C.TYPEID = A.TYPEID " & vbTab & vbTab & vbTab & _
            "LEFT JOIN TBLADMIN_EXPENSE D On D.ADEXPID = A.ADEXPID " & vbTab & vbTab & vbTab & _
            "LEFT JOIN TBLOPERATION_CHARGETYPE E On E.CTID = A.CTID " & vbTab & vbTab & vbTab & _
            "LEFT JOIN TBLTAXIUNITS F On F.UID = A.UID " & vbTab & vbTab & vbTab & _
            "LEFT JOIN TBLOPERATION_EXPENSE G On G.EXPID = A.EXPID " & vbTab & vbTab & vbTab & _
            "INNER JOIN TBLAPPROVER H ON H.APPID = A.APPID " & vbTab & vbTab & vbTab & _
            "WHERE DBID = @DBID"

        sql.AddParam("@DBID", dbid, DbType.Int32)
        sql.ReadQuery(q)
        follow = sql.ds.Tables(0).Rows(0)

        dt.Value = CDate(follow("DBDATE"))
        txtCV.Text = follow("DBCVNO").ToString
        ' Both assignments fire change handlers that clear dependent inputs, so they come before
        ' bank, payee, amount and particulars are filled below.
        cmbDbType.SelectedIndex = cmbDbType.FindStringExact(follow("DBTYPEDESC"))
        cmbDisType.SelectedIndex = cmbDisType.FindStringExact(follow("TYPEDESC"))

        ' Check details are restored when the stored DBTYPEID is 2.
        If (follow("DBTYPEID") = 2) Then
            txtBank.Text = follow("BANK").ToString
            txtCheckNo.Text = follow("CHECKNUM").ToString
            dtCheck.Value = CDate(follow("CHECKDATE"))
        End If

        txtPayee.Text = follow("DBPAYEE").ToString

        ' Reverses saveData: when a flag is 1, DBPAYEE holds an id, so the Tag gets it back and
        ' the name is looked up, letting a later save store the id again.
        If follow("ISAR") = 1 Then
            txtPayee.Tag = CInt(follow("DBPAYEE"))
            txtPayee.Text = getDriverName(CInt(follow("DBPAYEE")))
        End If

        If follow("ISAP") = 1 Then
            txtPayee.Tag = CInt(follow("DBPAYEE"))
            txtPayee.Text = getSupplierName(CInt(follow("DBPAYEE")))
            txtParticulars.Tag = CInt(follow("POID"))
        End If

        txtAmt.Text = cfrmt(CDbl(follow("DBAMT")))
        txtParticulars.Text = follow("DBDESC").ToString

        ' Chooses which expense inputs to restore from the stored TYPEID, 2 for admin expense and
        ' 1 for operation charge, unit and expense type.
        If follow("TYPEID") = 2 Then
            cmbAdmin.SelectedIndex = cmbAdmin.FindStringExact(follow("ADEXPDESC"))
        End If

        If follow("TYPEID") = 1 Then
            cmbChargeType.SelectedIndex = cmbChargeType.FindStringExact(follow("CTDESC"))
            ' Selecting the charge type has already run its handler, which enabled or disabled the
            ' unit combo; only position 1 then gets a unit.
            If cmbChargeType.SelectedIndex = 1 Then
                ' The unit list shows the number followed by the plate.
                cmbUnit.SelectedIndex = cmbUnit.FindStringExact(follow("UNUM").ToString + " " + follow("UPLATE").ToString)
            End If
            cmbExpType.SelectedIndex = cmbExpType.FindStringExact(follow("EXPDESC"))
        End If

        ' The approver is matched by name, so a renamed approver leaves the combo unselected.
        cmbApp.SelectedIndex = cmbApp.FindStringExact(follow("APPNAME"))

    End Sub


End Class
