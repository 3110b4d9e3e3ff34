' Windows Forms dialog for entering cash denomination counts for the single day held in date1. On
' load it looks that date up in TBLDENOMINATION and either fills the entry boxes from the existing
' row, switching to edit mode, or blanks them for a new record. Every change to an entry box
' reruns calc, which shows each line's value and the grand total. Save reads the same boxes,
' treats anything non-numeric as 0, and then either updates the remembered DENID row or inserts a
' new row with a fresh DENID and date1 as DENDATE.
Public Partial Class FRMDENOMINATION_ENTRY1
	Public Sub New()
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		Me.InitializeComponent
	End Sub
	
	''' <summary>
	''' Must be set by the caller before the form loads, because loadData uses it as the lookup key
	''' and saveData stores it as DENDATE on insert.
	''' </summary>
	Public date1 AS Date  
	''' <summary>
	''' Set by loadData and reset by clearFields; decides between UPDATE and INSERT in saveData.
	''' </summary>
	Dim isEdit As Boolean
	''' <summary>
	''' Holds the key of the loaded row and is used only when isEdit is true.
	''' </summary>
	Dim denid As Integer
	
	Sub BtnCancelClick(sender As Object, e As EventArgs)
		Me.Close()
	End Sub
	
	Sub FRMDENOMINATION_ENTRY1Load(sender As Object, e As EventArgs)
		loadData()
	End Sub
	
	Sub loadData()
		Dim _sc As New SQLControls
		_sc.InitConnection
		_sc.AddParam("@DATE1",date1.ToShortDateString,DbType.Date)
		_sc.ReadQuery("SELECT * FROM TBLDENOMINATION WHERE DENDATE = @DATE1")
		' When more than one row has this date, only the first is loaded and later updated.
		If _sc.ds.Tables(0).Rows.Count > 0 Then
			isEdit = true
			Dim dr As DataRow = _sc.ds.Tables(0).Rows(0)
			denid = CInt(dr("DENID"))
			txtECheck.Text = dr("CHECKS").ToString
			txtE1000.Text = dr("S1000").ToString
			txtE500.Text = dr("S500").ToString
			txtE200.Text = dr("S200").ToString
			txtE100.Text = dr("S100").ToString
			txtE50.Text = dr("S50").ToString
			txtE20.Text = dr("S20").ToString
			txtECoins.Text = dr("COINS").ToString
		Else
			isEdit = false
			clearFields
		End If
	End Sub
	
	Sub BtnSaveClick(sender As Object, e As EventArgs)
		saveData()
	End Sub
	
	Sub saveData()
		Dim ans = MsgBox("Saving transaction. Continue?", CType(MsgBoxStyle.YesNo Or MsgBoxStyle.Question,MsgBoxStyle))
		' Any answer other than Yes leaves the form open with nothing saved.
		If ans <> MsgBoxResult.Yes Then Exit Sub
		Dim Check As Double = 0
		Dim K1000 As Double = 0
		Dim K500 As Double = 0
		Dim K200 As Double = 0
		Dim K100 As Double = 0
		Dim K50 As Double = 0
		Dim K20 As Double = 0
		Dim Coins As Double = 0
		' Blank or non-numeric boxes stay at 0, so an empty field is stored as 0, not rejected.
		If IsNumeric(txtECheck.Text.Trim) Then
			Check = CDbl(txtECheck.Text.Trim)
		End If
		If IsNumeric(txtE1000.Text.Trim) Then
			K1000 = CDbl(txtE1000.Text.Trim)
		End If
		If IsNumeric(txtE500.Text.Trim) Then
			K500 = CDbl(txtE500.Text.Trim)
		End If
		If IsNumeric(txtE200.Text.Trim) Then
			K200 = CDbl(txtE200.Text.Trim)
		End If
		If IsNumeric(txtE100.Text.Trim) Then
			K100 = CDbl(txtE100.Text.Trim)
		End If
		If IsNumeric(txtE50.Text.Trim) Then
			K50 = CDbl(txtE50.Text.Trim)
		End If
		If IsNumeric(txtE20.Text.Trim) Then
			K20 = CDbl(txtE20.Text.Trim)
		End If
		If IsNumeric(txtECoins.Text.Trim) Then
			Coins = CDbl(txtECoins.Text.Trim)
		End If	
		
		Dim _sc As New SQLControls
		_sc.InitConnection
		' A new row gets its DENID from GetID and its date from date1. An edited row keeps its
		' existing date because the UPDATE leaves DENDATE alone.
		If isEdit = false Then
			_sc.AddParam("@DENID",_sc.GetID("DENID", "TBLDENOMINATION"),DbType.Int32)
		End If
		If isEdit = false Then
			_sc.AddParam("@DENDATE",date1,DbType.Date)
		End If
		_sc.AddParam("@CHECKS",Check,DbType.Double)
		_sc.AddParam("@S1000",K1000,DbType.Double)
		_sc.AddParam("@S500",K500,DbType.Double)
		_sc.AddParam("@S200",K200,DbType.Double)
		_sc.AddParam("@S100",K100,DbType.Double)
		_sc.AddParam("@S50",K50,DbType.Double)
		_sc.AddParam("@S20",K20,DbType.Double)
		_sc.AddParam("@COINS",Coins,DbType.Double)
		
		If isEdit = true Then
			_sc.AddParam("@DENID", denid, DbType.Int32)
		End If
		
		If isEdit = true Then
			_sc.ExecuteQuery("UPDATE TBLDENOMINATION Set CHECKS = @CHECKS, S1000 = @S1000, S500 = @S500," & vbTab & vbTab & vbTab & " " & vbTab & _
				"S200 = @S200, S100 = @S100, S50 = @S50, S20 = @S20, COINS = @COINS " & vbTab & vbTab & vbTab & vbTab & "WHERE DENID = @DENID")
		Else
			_sc.ExecuteQuery("INSERT INTO TBLDENOMINATION (DENID, DENDATE, CHECKS, S1000, S500, S200, S100, S50, " & vbTab & vbTab & vbTab & _
				"S20, COINS) " & vbTab & vbTab & vbTab & "VALUES(@DENID, @DENDATE, @CHECKS, @S1000, @S500, @S200, @S100, @S50, @S20, @COINS)")
		End If
		' Closing raises FormClosing, which clears the fields and resets isEdit.
		Me.Close
	End Sub
	
	''' <summary>
	''' Blank text fails IsNumeric, so the TextChanged handlers rerun calc and every total drops to
	''' 0.
	''' </summary>
	Sub clearFields()
		txtECheck.Text = Nothing
		txtE1000.Text = Nothing
		txtE500.Text = Nothing
		txtE200.Text = Nothing
		txtE100.Text = Nothing
		txtE50.Text = Nothing
		txtE20.Text = Nothing
		txtECoins.Text = Nothing
		isEdit = false
	End Sub
	
	''' <summary>
	''' The entry boxes hold counts of each note, which are multiplied by the face value. Checks and
	''' coins are entered as amounts and multiplied by 1. For example, 3 in the 500 box shows 1500.
	''' </summary>
	Sub calc()
		If IsNumeric(txtECheck.Text.Trim) Then
			txtTCheck.Text = cfrmt(CDbl(txtECheck.Text.Trim))
		Else
			txtTCheck.Text = cfrmt(0)
		End If
		If IsNumeric(txtE1000.Text.Trim) Then
			txtT1000.Text = cfrmt(CDbl(txtE1000.Text.Trim) * 1000)
		Else
			txtT1000.Text = cfrmt(0)
		End If
		If IsNumeric(txtE500.Text.Trim) Then
			txtT500.Text = cfrmt(CDbl(txtE500.Text.Trim) * 500)
		Else
			txtT500.Text = cfrmt(0)
		End If
		If IsNumeric(txtE200.Text.Trim) Then
			txtT200.Text = cfrmt(CDbl(txtE200.Text.Trim) * 200)
		Else
			txtT200.Text = cfrmt(0)
		End If
		If IsNumeric(txtE100.Text.Trim) Then
			txtT100.Text = cfrmt(CDbl(txtE100.Text.Trim) * 100)
		Else
			txtT100.Text = cfrmt(0)
		End If
		If IsNumeric(txtE50.Text.Trim) Then
			txtT50.Text = cfrmt(CDbl(txtE50.Text.Trim) * 50)
		Else
			txtT50.Text = cfrmt(0)
		End If
		If IsNumeric(txtE20.Text.Trim) Then
			txtT20.Text = cfrmt(CDbl(txtE20.Text.Trim) * 20)
		Else
			txtT20.Text = cfrmt(0)
		End If
		If IsNumeric(txtECoins.Text.Trim) Then
			txtTCoins.Text = cfrmt(CDbl(txtECoins.Text.Trim) * 1)
		Else
			txtTCoins.Text = cfrmt(0)
		End If
		' The grand total is summed back from the formatted total boxes. For example, 2 thousands
		' plus 4 fifties gives 2000 + 200 = 2200.
		lbTotal.Text = cfrmt(CDbl(txtTCheck.Text.Trim) + CDbl(txtT1000.Text.Trim) + CDbl(txtT500.Text.Trim) + CDbl(txtT200.Text.Trim) + CDbl(txtT100.Text.Trim) + CDbl(txtT50.Text.Trim) + CDbl(txtT20.Text.Trim) + CDbl(txtTCoins.Text.Trim)) 
	End Sub
	
	''' <summary>
	''' Each entry box's handler runs calc, so totals also update while loadData or clearFields set
	''' the text.
	''' </summary>
	Sub TxtECheckTextChanged(sender As Object, e As EventArgs)
		calc()
	End Sub
	
	Sub TxtE1000TextChanged(sender As Object, e As EventArgs)
		calc()
	End Sub
	
	Sub TxtE500TextChanged(sender As Object, e As EventArgs)
		calc()
	End Sub
	
	Sub TxtE200TextChanged(sender As Object, e As EventArgs)
		calc()
	End Sub
	
	Sub TxtE100TextChanged(sender As Object, e As EventArgs)
		calc()
	End Sub
	
	Sub TxtE50TextChanged(sender As Object, e As EventArgs)
		calc()
	End Sub
	
	Sub TxtE20TextChanged(sender As Object, e As EventArgs)
		calc()
	End Sub
	
	Sub TxtECoinsTextChanged(sender As Object, e As EventArgs)
		calc()
	End Sub
	
	''' <summary>
	''' Clearing on close also resets isEdit.
	''' </summary>
	Sub FRMDENOMINATION_ENTRY1FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs)
		clearFields()
	End Sub
	
End Class
