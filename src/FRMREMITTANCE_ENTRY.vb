Imports System.Data
Imports Microsoft.VisualBasic

Public Partial Class FRMREMITTANCE_ENTRY
	Public Sub New()
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		Me.InitializeComponent()
	End Sub
	
	Sub BtnCancelClick(sender As Object, e As EventArgs)
		Me.Close()
	End Sub
	''' <summary>
	''' Dispatch record the remittance belongs to. It must be set before the form loads, because
	''' loadDriver reads it, and it is saved as DPID.
	''' </summary>
	Public dpid As Integer
	''' <summary>
	''' Chooses between loading an existing remittance and starting blank, and between UPDATE and
	''' INSERT in saveData. clearFields resets it to False.
	''' </summary>
	Public isEdit As Boolean
	''' <summary>
	''' Key of the remittance being edited. It is read only while isEdit is True.
	''' </summary>
	Public remitid As Integer
	''' <summary>
	''' loadDriver runs first so the header labels and lbName.Tag are filled before any save path
	''' reads them.
	''' </summary>
	Sub FRMREMITTANCE_ENTRYLoad(sender As Object, e As EventArgs)
		loadDriver()
		If isEdit Then
			loadData()
		Else
			clearFields()
		End If
	End Sub
	
	''' <summary>
	''' A Tag of Nothing on txtAmount means no rate is chosen, and BtnSaveClick refuses to save in
	''' that state.
	''' </summary>
	Sub clearFields()
		isEdit = False
		txtAmount.Text = cfrmt(0)
		lbDesc.Text = Nothing
		cbAR.Checked = False
		txtAmount.Tag = Nothing
		txtRemitAmt.Text = cfrmt(0)
	End Sub
	
	Sub loadData()
		Dim sql As New SQLControls
		sql.InitConnection()
		sql.AddParam("@REMITID",remitid, DbType.Int32)
		sql.ReadQuery("Select * FROM TBLREMITTANCES A" & _
			"			INNER JOIN TBLREMITTANCES_RATE B On B.RATEID = A.RATEID" & _
			"			WHERE REMITID = @REMITID")
		' Rows(0) assumes the remittance and its rate exist. A missing row throws here.
		Dim rt As DataRow = sql.ds.Tables(0).Rows(0)
		Dim isAR As Integer = rt("ISAR")
		lbDesc.Text = rt("RATEDESC").ToString
		txtAmount.Text = cfrmt(rt("RATEAMT"))
		' The rate key rides in the Tag and is what saveData stores as RATEID.
		txtAmount.Tag = CInt(rt("RATEID"))
		txtRemitAmt.Text = cfrmt(rt("REMITAMT"))
		' Refreshes txtBalance from the loaded rate and remit amounts so it is correct before the
		' user edits anything.
		calc()
		If isAR = 0 Then
			cbAR.Checked = False
		Else
			cbAR.Checked = True
		End If
	End Sub
	
	
	Sub loadDriver()
		Dim sql As New SQLControls
		sql.InitConnection()
		sql.AddParam("@DPID",dpid, DbType.Int32)
		sql.ReadQuery("Select A.DID, DNAME, UNUM, UPLATE, DPDATE FROM TBLTAXI_DISPATCHING A" & _
			"			INNER JOIN TBLTAXIUNITS B On B.UID = A.UID" & _
			"			INNER JOIN TBLDRIVERS C On C.DID = A.DID" & _
			"			WHERE DPID = @DPID")
		' Rows(0) assumes the dispatch has a matching unit and driver, since the inner joins drop
		' it otherwise.
		Dim dr As DataRow = sql.ds.Tables(0).Rows(0)
		' The date, unit and plate labels keep a "Caption: value" form because isAR rebuilds the
		' AR description from the text after the colon.
		lbDate.Text = "Dispatch Date: " & CDate(dr("dpdate")).ToShortDateString
		lbName.Text = "Driver: " & dr("dname").ToString
		' The driver key kept here becomes DID on a new AR row.
		lbName.Tag = CInt(dr("DID"))
		lbID.Text = "Dispatch ID: " & dpid
		lbUnit.Text = "Unit No: " & dr("unum").ToString
		lbPlate.Text = "Plate No: " & dr("uplate").ToString
	End Sub
	
	Sub BtnSaveClick(sender As Object, e As EventArgs)
		If txtAmount.Tag Is Nothing	Then
			MsgBox("Please select the rate.",MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		If Not IsNumeric(txtAmount.Text.Trim) Then
			MsgBox("Invalid payable amount value.",MsgBoxStyle.Exclamation)
			txtAmount.Focus
			Exit Sub
		End If
		If Not IsNumeric(txtRemitAmt.Text) Then
			MsgBox("Invalid remit amount value.",MsgBoxStyle.Exclamation)
			txtRemitAmt.Focus
			Exit Sub
		End If
		' The balance text is compared numerically. For example, a rate of 500 and a remit of 300
		' give a balance of 200, which asks whether to mark it as AR. A zero or negative balance
		' clears the AR flag.
		If txtBalance.Text > 0 Then
			If cbAR.Checked = False Then
				If MsgBox("Balance mark as AR?",MsgBoxStyle.Question+MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
					cbAR.Checked = True
				Else
					Exit Sub
				End If
			End If
		Else
			cbAR.Checked = False
		End If
		If MsgBox("Saving transaction. Continue?",MsgBoxStyle.Question+MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
			Exit Sub
		End If
		saveData()
		
	End Sub
	
	Sub saveData()
		Dim remID As Integer
		Dim sql As New SQLControls
		sql.InitConnection()
		If isEdit Then
			remID = remitid
		Else
			remID = sql.GetID("REMITID","TBLREMITTANCES")
		End If
		' REMITID is added first for the INSERT and last for the UPDATE, so each parameter list
		' follows the order its statement names the placeholders.
		If Not isEdit Then
			sql.AddParam("@REMITID",remID, DbType.Int32)
		End If
		sql.AddParam("@DPID",dpid, DbType.Int32)
		sql.AddParam("@REMITAMT",CDbl(txtRemitAmt.Text.Trim), DbType.Double)
		sql.AddParam("@REMITDATE",Now, DbType.DateTime)
		' The checkbox Boolean is sent as an Int32 flag, and loadData reads it back as zero or
		' nonzero.
		sql.AddParam("@ISAR",cbAR.Checked, DbType.Int32)
		sql.AddParam("@RATEID",CInt(txtAmount.Tag), DbType.Int32)
		If isEdit Then
			sql.AddParam("@REMITID",remID, DbType.Int32)
		End If
		If isEdit Then
			sql.ExecuteQuery("UPDATE TBLREMITTANCES Set DPID = @DPID, REMITAMT = @REMITAMT, " & _
				"				REMITDATE = @REMITDATE, ISAR = @ISAR, RATEID = @RATEID " & _
				"				WHERE REMITID = @REMITID")
		Else
			sql.ExecuteQuery("INSERT INTO TBLREMITTANCES (REMITID, DPID, REMITAMT, REMITDATE, ISAR, RATEID)" & _
				"			VALUES(@REMITID, @DPID, @REMITAMT, @REMITDATE, @ISAR, @RATEID)")
		End If
		' Runs after the remittance row is written. Unchecking AR on an edited remittance removes
		' its AR row.
		If cbAR.Checked Then
			isAR(remID)
		ElseIf isEdit Then
			sql.AddParam("@REMITID",remID, DbType.Int32)
			sql.ExecuteQuery("DELETE FROM TBLAR WHERE REMITID = @REMITID")
		End If
		clearFields()
		Me.Close
	End Sub
	
	''' <summary>
	''' In edit mode this only updates an AR row that already exists and never creates one. For a
	''' new remittance it inserts a fresh AR row holding the current balance.
	''' </summary>
	Sub isAR(remID As Integer)
		Dim sql As New SQLControls
		sql.InitConnection
		sql.AddParam("@REMITID",remID, DbType.Int32)
		sql.ReadQuery("SELECT * FROM TBLAR WHERE REMITID = @REMITID")
		Dim exist As Boolean = False
		If sql.ds.Tables(0).Rows.Count > 0 Then
			exist = True
		End If
		If isEdit Then
			If exist Then
				sql.AddParam("@ARAMT",CDbl(txtBalance.Text.Trim), DbType.Double)
				sql.AddParam("@REMITID",remID, DbType.Int32)
				sql.ExecuteQuery("UPDATE TBLAR Set ARAMT = @ARAMT WHERE REMITID = @REMITID")
			End If
		Else
			Dim did As Integer = lbName.Tag
			sql.AddParam("@ARID",sql.GetID("ARID","TBLAR"),DbType.Int32)
			sql.AddParam("@DID",did,DbType.Int32)
			sql.AddParam("@ARDATE",Now, DbType.Date)
			sql.AddParam("@ARAMT",CDbl(txtBalance.Text.Trim), DbType.Double)
			' For example, "Unit No: 12" contributes "12", so the description becomes the unit,
			' the plate and the dispatch date separated by spaces.
			sql.AddParam("@ARDESC",lbUnit.Text.Split(":"c)(1).Trim & " " & lbPlate.Text.Split(":"c)(1).Trim & " " & lbDate.Text.Split(":"c)(1).Trim, DbType.String)
			sql.AddParam("@REMITID",remID, DbType.Int32)
			sql.ExecuteQuery("INSERT INTO TBLAR (ARID, DID, ARDATE, ARAMT, ARDESC, REMITID) " & _
								"			VALUES(@ARID, @DID, @ARDATE, @ARAMT, @ARDESC, @REMITID)")
		End If
	End Sub
	
	Sub BtnSearchClick(sender As Object, e As EventArgs)
		findRate()
	End Sub
	
	''' <summary>
	''' If the search dialog is cancelled, the current rate, description and Tag stay unchanged.
	''' </summary>
	Sub findRate()
		Using frm As New FRMSEARCH
		frm.src = "rate"
		If frm.ShowDialog <> DialogResult.OK Then
			Exit Sub
		End If
		Dim sql As New SQLControls
		sql.InitConnection()
		sql.AddParam("@RATEID",frm.id, DbType.Int32)
		sql.ReadQuery("SELECT RATEDESC, RATEAMT FROM TBLREMITTANCES_RATE WHERE RATEID = @RATEID")
		
		lbDesc.Text = sql.ds.Tables(0).Rows(0)("RATEDESC").ToString
		txtAmount.Text = cfrmt(sql.ds.Tables(0).Rows(0)("RATEAMT"))
		txtAmount.Tag = frm.id
		End Using
	End Sub
	
	''' <summary>
	''' Non-numeric amounts count as 0. For example, an empty rate and a remit of 100 give a balance
	''' of -100.
	''' </summary>
	Sub calc()
		Dim a As Double = 0
		Dim b As Double = 0
		If IsNumeric(txtAmount.Text) Then
			a = CDbl(txtAmount.Text)
		End If
		If IsNumeric(txtRemitAmt.Text) Then
			b = CDbl(txtRemitAmt.Text)
		End If
		txtBalance.Text = cfrmt(a - b)
	End Sub
	
	Sub TxtAmountTextChanged(sender As Object, e As EventArgs)
		calc()
	End Sub
	
	Sub TxtRemitAmtTextChanged(sender As Object, e As EventArgs)
		calc
	End Sub
End Class
