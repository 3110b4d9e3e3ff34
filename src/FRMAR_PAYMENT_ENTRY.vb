' Records a payment amount against a receivable, either inserting a new payment row or changing
' the amount of an existing one. Callers set isEdit, arid and pid before showing the form. On load
' in edit mode, the stored amount for pid fills the text box. On save, the amount is checked and
' confirmed, then TBLAR_PAYMENTS is updated or gets a new row with an ID from GetID, the current
' time and arid, and the form closes.
Public Partial Class FRMAR_PAYMENT_ENTRY
  Public isEdit As Boolean
  Public arid As Integer
  Public pid As Integer
  
  Public Sub New()
    Me.InitializeComponent
  End Sub
  
  Sub BtnCancelClick(sender As Object, e As EventArgs)
    Me.Close
  End Sub
  
  Sub FRMAR_PAYMENT_ENTRYLoad(sender As Object, e As EventArgs)
    If isEdit Then
      loadData
    Else
      txtAmt.Text = Nothing
    End If
    
    txtAmt.Focus
  End Sub
  
  Sub loadData()
    Dim conn As New SQLControls
    conn.InitConnection
    conn.AddParam("@PID", pid, DbType.Int32)
    conn.ReadQuery("SELECT PAMT FROM TBLAR_PAYMENTS WHERE PID = @PID")
    ' Only the first row is read, and the query has no check for a missing match.
    txtAmt.Text = cfrmt(conn.ds.Tables(0).Rows(0).Item("PAMT"))
    txtAmt.SelectAll
    txtAmt.Focus
  End Sub
  
  Sub BtnSaveClick(sender As Object, e As EventArgs)
    ' Blank or non-numeric text stops here, so the CDbl calls in saveData only get text that
    ' IsNumeric accepted.
    If txtAmt.Text.Trim = Nothing OrElse Not IsNumeric(txtAmt.Text.Trim) Then
      MsgBox("Invalid amount value.", MsgBoxStyle.Exclamation)
      txtAmt.Focus
      Exit Sub
    End If
    
    If MsgBox("Saving transaction. Continue?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
      Exit Sub
    End If
    
    saveData
  End Sub
  
  Sub saveData()
    Dim conn As New SQLControls
    
    conn.InitConnection
    
    If isEdit Then
      conn.AddParam("@PAMT", CDbl(txtAmt.Text.Trim), DbType.Double)
      conn.AddParam("@PID", pid, DbType.Int32)
      conn.ExecuteQuery("UPDATE TBLAR_PAYMENTS SET PAMT = @PAMT WHERE PID = @PID")
    Else
      conn.AddParam("@PID", conn.GetID("PID", "TBLAR_PAYMENTS"), DbType.Int32)
      conn.AddParam("@ARID", arid, DbType.Int32)
      conn.AddParam("@PDATE", Now, DbType.Date)
      conn.AddParam("@PAMT", CDbl(txtAmt.Text.Trim), DbType.Double)
      conn.ExecuteQuery("INSERT INTO TBLAR_PAYMENTS (PID, ARID, PDATE, PAMT) VALUES(@PID, @ARID, @PDATE, @PAMT)")
    End If
    
    ' Clears edit mode and the amount before closing.
    isEdit = False
    txtAmt.Text = Nothing
    Me.Close
  End Sub
  
  Sub FRMAR_PAYMENT_ENTRYKeyDown(sender As Object, e As KeyEventArgs)
    
    Select Case e.KeyCode
        Case Keys.Escape
      Me.Close
    End Select  
  End Sub
  
  Sub FRMAR_PAYMENT_ENTRYFormClosing(sender As Object, e As FormClosingEventArgs)
    txtAmt.Focus
  End Sub
End Class
