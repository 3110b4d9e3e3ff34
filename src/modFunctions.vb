''' <summary>
''' Shared lookups and balance calculations used by the forms, each opening its own SQLControls or
''' SQLControl2 instance and running parameterized queries. The is and check functions return True
''' when a matching row exists. The name getters read a column from the first returned row. The two
''' balance functions start from a fixed opening amount and add or subtract sums dated before a
''' given day, and cfrmt formats amounts for labels and text boxes.
''' </summary>
Public Module modFunctions
    
    ''' <summary>
    ''' True when a leave row brackets dt, inclusive at both ends; e.g. leave from the 1st to the
    ''' 5th with dt on the 5th counts. The same date is bound twice because each placeholder gets
    ''' its own parameter.
    ''' </summary>
    Public Function isOnLOA(ByVal did As Integer, ByVal dt As Date) As Boolean
        Dim sql As New SQLControls
        sql.InitConnection()

        sql.AddParam("@DID", did, DbType.Int32)
        sql.AddParam("@DATE1", dt, DbType.Date)
        sql.AddParam("@DATE2", dt, DbType.Date)
        sql.ReadQuery( _
                "select * from TBLDRIVER_LOA where DID = @DID " & _
                "AND STARTDATE <= @DATE1 AND ENDDATE >= @DATE2")
        If sql.ds.Tables(0).Rows.Count > 0 Then
            isOnLOA = True
            Exit Function
        End If
        isOnLOA = False
        Exit Function
    End Function

    ''' <summary>
    ''' Matches a unit's dispatch on exactly that date; rows with any non-null ISCANCELLED are
    ''' ignored, so cancelled dispatches do not count.
    ''' </summary>
    Public Function isDispatched(ByVal uid As Integer, ByVal dt As Date) As Boolean
        Dim sql As New SQLControls
        sql.InitConnection()

        sql.AddParam("@UID", uid, DbType.Int32)
        sql.AddParam("@DATE1", dt, DbType.Date)
        sql.ReadQuery( _
                "select * from TBLTAXI_DISPATCHING where UID = @UID " & _
                "AND DPDATE = @DATE1 AND ISCANCELLED IS NULL")
        If sql.ds.Tables(0).Rows.Count > 0 Then
            isDispatched = True
            Exit Function
        End If
        isDispatched = False
        Exit Function
    End Function

    ''' <summary>
    ''' Same test as isDispatched but keyed by driver instead of unit.
    ''' </summary>
    Public Function isDriverDispatched(ByVal did As Integer, ByVal dt As Date) As Boolean
        Dim sql As New SQLControls
        sql.InitConnection()

        sql.AddParam("@DID", did, DbType.Int32)
        sql.AddParam("@DATE1", dt, DbType.Date)
        sql.ReadQuery( _
                "select * from TBLTAXI_DISPATCHING where DID = @DID " & _
                "AND DPDATE = @DATE1 AND ISCANCELLED IS NULL")
        If sql.ds.Tables(0).Rows.Count > 0 Then
            isDriverDispatched = True
            Exit Function
        End If
        isDriverDispatched = False
        Exit Function
    End Function

    ''' <summary>
    ''' Adds thousands separators and always two decimals; e.g. 1234.5 becomes 1,234.50 and 0
    ''' becomes 0.00 because of the trailing 0 placeholders.
    ''' </summary>
    Public Function cfrmt(ByVal amt As Double) As String
        Return Format(amt, "###,###,##0.00")
    End Function

    ''' <summary>
    ''' Uses SQLControl2 and returns Nothing when no part matches the id.
    ''' </summary>
    Public Function getDesc(ByVal pid As Integer) As String
        Dim sql As New SQLControl2
        sql.InitConnection()
        sql.AddParam("@PID", pid, DbType.String)
        Dim a As Boolean = sql.ReadQuery("SELECT PDESC FROM TBLPARTS WHERE PID = @PID")
        If sql.ds.Tables(0).Rows.Count > 0 Then
            Return sql.ds.Tables(0).Rows(0).Item("PDESC").ToString
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Cash on hand at the start of date1 is the COHID 1 opening amount plus remittances and
    ''' receivable payments, minus DBTYPEID 1 disbursements and deposits, each summed strictly
    ''' before date1. E.g. 1,000 + 500 + 200 − (300 + 400) = 1,000.
    ''' </summary>
    Public Function getLastDayEndingBalCOH(ByVal date1 As Date) As Double
        Dim sql As New SQLControls
        sql.InitConnection()

        Dim beg As Double = 0
        Dim remit As Double = 0
        Dim ar As Double = 0
        Dim exp As Double = 0
        Dim dep As Double = 0

        sql.ReadQuery("SELECT COHAMT FROM TBLBEG_COH WHERE COHID = 1")
        ' The COHID 1 row must exist, since Rows(0) is read without a count check.
        beg = sql.ds.Tables(0).Rows(0).Item("COHAMT")

        'remittances'
        sql.AddParam("@DATE1", date1.ToShortDateString, DbType.Date)
        sql.ReadQuery("SELECT SUM(REMITAMT) AMT FROM TBLREMITTANCES " & _
                      "WHERE REMITDATE < @DATE1")
        ' SUM over no matching rows yields NULL, so each total is checked with IsDBNull and
        ' otherwise stays 0.
        If Not IsDBNull(sql.ds.Tables(0).Rows(0).Item("AMT")) Then
            remit = sql.ds.Tables(0).Rows(0).Item("AMT")
        End If

        'ar'
        sql.AddParam("@DATE1", date1.ToShortDateString, DbType.Date)
        sql.ReadQuery("SELECT SUM(PAMT) AMT FROM TBLAR_PAYMENTS " & _
                      "WHERE PDATE < @DATE1")
        If Not IsDBNull(sql.ds.Tables(0).Rows(0).Item("AMT")) Then
            ar = sql.ds.Tables(0).Rows(0).Item("AMT")
        End If

        'expenses'
        sql.AddParam("@DATE1", date1.ToShortDateString, DbType.Date)
        ' Only DBTYPEID 1 disbursements reduce this balance; getLastDayEndingBalCIB subtracts type
        ' 2 instead.
        sql.ReadQuery("SELECT SUM(DBAMT) AMT FROM TBLDISBURSEMENT " & _
                      "WHERE DBDATE < @DATE1 AND DBTYPEID = 1")
        If Not IsDBNull(sql.ds.Tables(0).Rows(0).Item("AMT")) Then
            exp = sql.ds.Tables(0).Rows(0).Item("AMT")
        End If

        'deposit'
        sql.AddParam("@DATE1", date1.ToShortDateString, DbType.Date)
        ' Deposits are subtracted here but added in getLastDayEndingBalCIB, so one deposit moves
        ' money from one balance to the other.
        sql.ReadQuery("SELECT SUM(DEPAMT) AMT FROM TBLDEPOSIT " & _
                      "WHERE DEPDATE < @DATE1")
        If Not IsDBNull(sql.ds.Tables(0).Rows(0).Item("AMT")) Then
            dep = sql.ds.Tables(0).Rows(0).Item("AMT")
        End If

        Return beg + remit + ar - (exp + dep)
    End Function

    ''' <summary>
    ''' Cash in bank before date1 is the CIBID 1 opening amount plus deposits, minus DBTYPEID 2
    ''' disbursements; e.g. 5,000 + 1,200 − 700 = 5,500.
    ''' </summary>
    Public Function getLastDayEndingBalCIB(ByVal date1 As Date) As Double
        Dim sql As New SQLControls
        sql.InitConnection()

        Dim beg As Double = 0
        Dim dep As Double = 0
        Dim exp As Double = 0

        sql.ReadQuery("SELECT CIBAMT FROM TBLBEG_CIB WHERE CIBID = 1")
        beg = sql.ds.Tables(0).Rows(0).Item("CIBAMT")

        sql.AddParam("@DATE1", date1.ToShortDateString, DbType.Date)
        sql.ReadQuery("SELECT SUM(DEPAMT) AMT FROM TBLDEPOSIT " & _
                      "WHERE DEPDATE < @DATE1")
        If Not IsDBNull(sql.ds.Tables(0).Rows(0).Item("AMT")) Then
            dep = sql.ds.Tables(0).Rows(0).Item("AMT")
        End If

        sql.AddParam("@DATE1", date1.ToShortDateString, DbType.Date)
        sql.ReadQuery("SELECT SUM(DBAMT) AMT FROM TBLDISBURSEMENT " & _
                      "WHERE DBDATE < @DATE1 AND DBTYPEID = 2")
        If Not IsDBNull(sql.ds.Tables(0).Rows(0).Item("AMT")) Then
            exp = sql.ds.Tables(0).Rows(0).Item("AMT")
        End If

        Return beg + dep - exp
    End Function

    ''' <summary>
    ''' Reads the first row without a count check, so an unknown id raises an error instead of
    ''' returning an empty name; getSupplierName and getCompanyName behave the same way.
    ''' </summary>
    Public Function getDriverName(ByVal id As Integer) As String
        Dim sql As New SQLControls
        sql.InitConnection()
        sql.AddParam("@DID", id, DbType.Int32)
        sql.ReadQuery("SELECT DNAME FROM TBLDRIVERS WHERE DID = @DID")
        Return sql.ds.Tables(0).Rows(0).Item("DNAME").ToString
    End Function

    Public Function getSupplierName(ByVal id As Integer) As String
        Dim sql As New SQLControls
        sql.InitConnection()
        sql.AddParam("@SUPID", id, DbType.Int32)
        sql.ReadQuery("SELECT SUPNAME FROM TBLSUPPLIERS WHERE SUPID = @SUPID")
        Return sql.ds.Tables(0).Rows(0).Item("SUPNAME").ToString
    End Function

    ''' <summary>
    ''' Same query and result as isDispatched.
    ''' </summary>
    Public Function checkIfDispatched(ByVal uid As Integer, ByVal dt As Date) As Boolean
        'check'
        Dim sql As New SQLControls
        sql.InitConnection()
        sql.AddParam("@UID", uid, DbType.Int32)
        sql.AddParam("@DPDATE", dt, DbType.Date)
        sql.ReadQuery( _
                "SELECT * FROM TBLTAXI_DISPATCHING WHERE UID = @UID AND " & _
                "DPDATE = @DPDATE AND ISCANCELLED IS NULL")

        If sql.ds.Tables(0).Rows.Count > 0 Then
            checkIfDispatched = True
            Exit Function
        End If

        checkIfDispatched = False
        Exit Function
    End Function

    Public Function getCompanyName() As String
        Dim sql As New SQLControls
        sql.InitConnection()
        sql.ReadQuery("SELECT COMPNAME FROM TBLCOMPANY WHERE COMPID = 1")
        Return sql.ds.Tables(0).Rows(0).Item("COMPNAME").ToString
    End Function

    ''' <summary>
    ''' Checks the accident, disbursement, leave, dispatch and job order tables in that order and
    ''' returns True at the first match. It returns False only when none of the five has a row for
    ''' the unit.
    ''' </summary>
    Public Function isUnitHasRecord(ByVal uid As Integer) As Boolean
        Dim sql As New SQLControls
        sql.InitConnection()

        'Check accident'
        sql.AddParam("@UID", uid, DbType.Int32)
        sql.ReadQuery("SELECT * FROM TBLACCIDENT WHERE UID = @UID")
        If sql.ds.Tables(0).Rows.Count > 0 Then Return True

        'Check expenses'
        sql.AddParam("@UID", uid, DbType.Int32)
        sql.ReadQuery("SELECT * FROM TBLDISBURSEMENT WHERE UID = @UID")
        If sql.ds.Tables(0).Rows.Count > 0 Then Return True

        'Check loa'
        sql.AddParam("@UID", uid, DbType.Int32)
        sql.ReadQuery("SELECT * FROM TBLDRIVER_LOA WHERE UID = @UID")
        If sql.ds.Tables(0).Rows.Count > 0 Then Return True

        'Check dispatch'
        sql.AddParam("@UID", uid, DbType.Int32)
        sql.ReadQuery("SELECT * FROM TBLTAXI_DISPATCHING WHERE UID = @UID")
        If sql.ds.Tables(0).Rows.Count > 0 Then Return True

        'Check joborder'
        sql.AddParam("@UID", uid, DbType.Int32)
        sql.ReadQuery("SELECT * FROM TBLTAXI_JOBORDER WHERE UID = @UID")
        If sql.ds.Tables(0).Rows.Count > 0 Then Return True

        Return False
    End Function
End Module
