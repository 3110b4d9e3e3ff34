''' <summary>
''' Records a bank deposit of the vault's undeposited cash, amt, dated dt1.
''' </summary>
Public Class FRMBANK_DEP_ENTRY
    ''' <summary>
    ''' The amount inserted as DEPAMT. The text box only displays it, so typing in txtAmt does not
    ''' change what is saved.
    ''' </summary>
    Public amt As Double
    ''' <summary>
    ''' Only the starting value of the date picker; the saved date is whatever the picker holds when
    ''' the deposit is saved.
    ''' </summary>
    Public dt1 As Date
    Public isEdit As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub FRMBANK_DEP_ENTRYLoad(sender As Object, e As EventArgs)
        txtAmt.Text = Taxi_Management_System.cfrmt(amt)
        dtDate.Value = dt1
        txtBank.Text = Nothing
        txtDesc.Text = Nothing
        txtBank.Select()
    End Sub

    Public Sub BtnCancelClick(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Public Sub BtnSaveClick(sender As Object, e As EventArgs)
        saveDeposit()
    End Sub

    Public Sub saveDeposit()
        ' VB string equality treats Nothing and the empty string alike, so a blank or
        ' whitespace-only bank is refused before any database work.
        If txtBank.Text.Trim = vbNullString Then
            MsgBox("Please specify the bank.", MsgBoxStyle.Exclamation)
            txtBank.Focus()
            Exit Sub
        End If

        Dim sql As New SQLControls
        sql.InitConnection()
        sql.AddParam("@DEPID", sql.GetID("DEPID", "TBLDEPOSIT"), DbType.Int32)
        sql.AddParam("@DEPDATE", dtDate.Value, DbType.Date)
        sql.AddParam("@DEPBANK", txtBank.Text.Trim, DbType.String)
        sql.AddParam("@DEPDESC", txtDesc.Text.Trim, DbType.String)
        sql.AddParam("@DEPAMT", amt, DbType.Double)
        ' DialogResult becomes OK only after the insert succeeds. On failure the message shows and
        ' the form stays open with its entries.
        If Not sql.ExecuteQuery("INSERT INTO TBLDEPOSIT (DEPID, DEPDATE, DEPBANK, DEPDESC, DEPAMT) " & _
                                "VALUES(@DEPID, @DEPDATE, @DEPBANK, @DEPDESC, @DEPAMT)") Then
            MsgBox("Error: " & sql.errexception, MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Public Sub FRMBANK_DEP_ENTRYKeyDown(sender As Object, e As KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.Enter
                saveDeposit()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub
End Class
