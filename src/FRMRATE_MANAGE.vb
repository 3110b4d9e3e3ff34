' Modal dialog that adds or edits one rate row. The caller sets isEdit, and rateid when editing,
' before showing it. On Load, edit mode fills the boxes from the stored row, while add mode clears
' them. Save checks the inputs, then either inserts a row keyed by GetID or updates the row
' matching rateid, and closes. Closing always clears the fields and resets isEdit to False, so a
' reused instance starts in add mode unless the caller sets it again.
Public Partial Class FRMRATE_MANAGE
	Public Sub New()
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		Me.InitializeComponent()
	End Sub
    ''' <summary>
    ''' This key is read only in edit mode. clearFields does not reset it.
    ''' </summary>
    Public rateid As Integer

    Public isEdit As Boolean
    Sub BtnCancelClick(sender As Object, e As EventArgs)
        Me.Close()
    End Sub
    Sub BtnSaveClick(sender As Object, e As EventArgs)
        saveData()
    End Sub
    Public Sub saveData()
        ' Under VB string comparison an empty text box equals Nothing, so blank input stops here.
        If txtDesc.Text = Nothing Then
            MsgBox("Please specify the rate description.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            txtDesc.Focus()
            Exit Sub
        End If

        ' IsNumeric guards the CDbl conversion below: "12.50" passes, while "abc" shows the
        ' message and returns.
        If Not IsNumeric(txtAmount.Text) Then
            MsgBox("Rate amount is invalid.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            txtAmount.Focus()
            Exit Sub
        End If

        Dim sql As New SQLControls

        sql.InitConnection()

        If Not isEdit Then
            ' In add mode the new key comes from GetID on the RATEID column; edit mode binds the
            ' existing rateid further down instead.
            sql.AddParam("@RATEID", sql.GetID("RATEID", "TBLREMITTANCES_RATE"), DbType.Int32)
        End If

        sql.AddParam("@RATEDESC", txtDesc.Text.Trim, DbType.String)
        sql.AddParam("@RATEAMT", CDbl(txtAmount.Text.Trim), DbType.Double)

        If isEdit Then
            sql.AddParam("@RATEID", rateid, DbType.Int32)
        End If

        If isEdit Then
            sql.ExecuteQuery("UPDATE TBLREMITTANCES_RATE Set RATEDESC = @RATEDESC, RATEAMT = @RATEAMT " & _
                                  "WHERE RATEID = @RATEID")
        Else
            sql.ExecuteQuery("INSERT INTO TBLREMITTANCES_RATE (RATEID, RATEDESC, RATEAMT) " & _
                                  "VALUES(@RATEID, @RATEDESC, @RATEAMT)")
        End If

        ' Closing raises FormClosing, whose handler clears the fields and isEdit.
        Close()
    End Sub
    Sub clearFields()
        txtAmount.Text = Nothing
        txtDesc.Text = Nothing
        isEdit = False
        txtDesc.Focus()
    End Sub
    Sub FRMRATE_MANAGEFormClosing(sender As Object, e As FormClosingEventArgs)
        clearFields()
    End Sub

    Sub loadData()
        Dim sql As New SQLControls

        sql.InitConnection()

        sql.AddParam("@RATEID", rateid, DbType.Int32)

        sql.ReadQuery("SELECT * FROM TBLREMITTANCES_RATE WHERE RATEID = @RATEID")

        ' Fills the boxes from the row matching rateid and passes the amount through cfrmt.
        With sql.ds.Tables(0).Rows(0)
            txtDesc.Text = .Item("RATEDESC").ToString
            txtAmount.Text = cfrmt(CDbl(.Item("RATEAMT")))
        End With

    End Sub

    Sub FRMRATE_MANAGELoad(sender As Object, e As EventArgs)
        ' Edit mode loads the stored values and returns early, skipping clearFields.
        If isEdit Then
            loadData()
            Exit Sub
        End If

        clearFields()
    End Sub
    Sub FRMRATE_MANAGEKeyDown(sender As Object, e As KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.Escape
                Close()
            Case Else

        End Select
    End Sub
End Class
