''' <summary>
''' Records one day's vault amount; the caller sets dt and amt before showing the form, and on load
''' the amount appears formatted and selected. Saving checks that the text is numeric, then updates
''' VAMT if a row for that date exists. Otherwise it inserts a new row with an id from GetID and
''' closes the form.
''' </summary>
Public Class FRMVAULT_ENTRY
    Public dt As Date
    Public amt As Double

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub BtnCancelClick(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Public Sub BtnSaveClick(sender As Object, e As EventArgs)
        saveVault()
    End Sub
    Public Sub saveVault()
        If IsNumeric(txtAmt.Text) = False Then
            MsgBox("Amount is invalid.", MsgBoxStyle.Exclamation)
            txtAmt.Focus()
            Exit Sub
        End If

        Dim sql As New SQLControls
        sql.InitConnection()
        Dim ex As Boolean = False

        'check'
        sql.AddParam("@VDATE", dt, DbType.Date)
        sql.ReadQuery("SELECT * FROM TBLVAULT WHERE VDATE = @VDATE")
        ' A matching date is overwritten, not added to, so each VDATE is kept to one row.
        If sql.ds.Tables(0).Rows.Count > 0 Then ex = True

        'update if exists'
        If ex = True Then
            sql.AddParam("@VAMT", CDbl(txtAmt.Text), DbType.Double)
            sql.AddParam("@VDATE", dt, DbType.Date)
            sql.ExecuteQuery("UPDATE TBLVAULT SET VAMT = @VAMT WHERE VDATE = @VDATE")
            'insert if new'
        Else
            sql.AddParam("@VID", sql.GetID("VID", "TBLVAULT"), DbType.Int32)
            sql.AddParam("@VDATE", dt, DbType.Date)
            sql.AddParam("@VAMT", CDbl(txtAmt.Text), DbType.Double)
            ' New transfers start undeposited, so FRMVAULT counts them in its total.
            sql.AddParam("@ISDEPOSITED", 0, DbType.Int32)
            sql.ExecuteQuery("INSERT INTO TBLVAULT (VID, VDATE, VAMT, ISDEPOSITED) " & _
                             vbTab & vbTab & vbTab & vbTab & _
                             "VALUES(@VID, @VDATE, @VAMT, @ISDEPOSITED)")
        End If
        Me.Close()
    End Sub

    Public Sub FRMVAULT_ENTRYLoad(sender As Object, e As EventArgs)
        txtAmt.Text = Taxi_Management_System.cfrmt(amt)
        txtAmt.SelectAll()
    End Sub
End Class
