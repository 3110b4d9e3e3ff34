Public Partial Class FRMPO_ENTRY
	
	''' <summary>
	''' Decides between an UPDATE of poid and an INSERT with a new key. clearFields resets it to
	''' False after every save and on closing.
	''' </summary>
	Public isEdit As Boolean
	''' <summary>
	''' Key of the order to load and update; it is read only while isEdit is True.
	''' </summary>
	Public poid As Integer
	
	Public Sub New()
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		Me.InitializeComponent()
	End Sub
	
	Sub FRMPO_ENTRYLoad(sender As Object, e As EventArgs)
		If isEdit = True Then
			loadData()
		Else
			clearFields()
		End If
	End Sub
	
	Sub loadData()
		Dim DBase As New SQLControls, dr As DataRow
		DBase.InitConnection
		DBase.AddParam("@POID", poid, DbType.Int32)
		DBase.ReadQuery("SELECT PONUM, PODATE, A.SUPID, SUPNAME, PODESC, POAMT FROM TBLPO A " & _
		                "INNER JOIN TBLSUPPLIERS B ON B.SUPID = A.SUPID WHERE POID = @POID")
		' Precondition: poid must name an order whose supplier exists. Otherwise the inner join
		' returns no row and Rows(0) throws.
		dr = DBase.ds.Tables(0).Rows(0)
		
		txtPONum.Text = dr("PONUM").ToString
		dtPO.Value = CDate(dr("PODATE"))
		txtSupplier.Text = dr("SUPNAME").ToString
		' The supplier key is kept in the Tag, and saving checks the Tag rather than the text to
		' know a supplier was chosen.
		txtSupplier.Tag = CInt(dr("SUPID"))
		txtDesc.Text = dr("PODESC").ToString
		txtAmt.Text = cfrmt(CDbl(dr("POAMT")))
		
		txtPONum.Focus
	End Sub
	
	Sub BtnFindClick(sender As Object, e As EventArgs)
		Using f As New FRMSEARCH
		f.src = "supplier"
		If f.ShowDialog <> DialogResult.OK Then Exit Sub
		txtSupplier.Text = getSupplierName(f.id)
		txtSupplier.Tag = f.id
		End Using
	End Sub
	
	Sub BtnCloseClick(sender As Object, e As EventArgs)
		Me.Close()
	End Sub
	
	Sub BtnSaveClick(sender As Object, e As EventArgs)
		If txtPONum.Text.Trim = Nothing Then
			MsgBox("PO number is required.", MsgBoxStyle.Exclamation)
			txtPONum.Focus
			Exit Sub
		End If
		
		If txtSupplier.Tag Is Nothing Then
			MsgBox("Please select the supplier.", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		
		' Guards the CDbl conversion of the same text in saveData.
		If IsNumeric(txtAmt.Text.Trim) = False Then
			MsgBox("Amount value is invalid.", MsgBoxStyle.Exclamation)
			txtAmt.Focus
			Exit Sub
		End If
		
		saveData()
	End Sub
	
	Sub saveData()
		' Answering No leaves the entries and the edit mode unchanged.
		If MsgBox("Saving data. Continue?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
		
		Dim DBase As New SQLControls
		DBase.InitConnection
		' A new order gets its key from GetID at save time, while an edit reuses poid.
		If isEdit = False Then 
			DBase.AddParam("@POID", DBase.GetID("POID", "TBLPO"), DbType.Int32)
		Else
			DBase.AddParam("@POID", poid, DbType.Int32)
		End If
		DBase.AddParam("@PONUM", txtPONum.Text.Trim, DbType.String)
		DBase.AddParam("@PODATE", dtPO.Value, DbType.Date)
		DBase.AddParam("@SUPID", CInt(txtSupplier.Tag), DbType.Int32)
		DBase.AddParam("@PODESC", txtDesc.Text.Trim, DbType.String)
		DBase.AddParam("@POAMT", CDbl(txtAmt.Text.Trim), DbType.Double)
		If isEdit = True Then
			DBase.ExecuteQuery("UPDATE TBLPO Set PONUM = @PONUM, PODATE = @PODATE, SUPID = @SUPID, " & _
			                   "PODESC = @PODESC, POAMT = @POAMT WHERE POID = @POID")
		Else
			DBase.ExecuteQuery("INSERT INTO TBLPO (POID, PONUM, PODATE, SUPID, PODESC, POAMT) " & _
			                   "VALUES(@POID, @PONUM, @PODATE, @SUPID, @PODESC, @POAMT)")
		End If
		
		' Saving empties the form and switches it to new-entry mode. A second save therefore
		' inserts another order instead of updating the same one.
		clearFields
	End Sub
	
	Sub clearFields()
		txtPONum.Text = Nothing
		dtPO.Value = Now
		txtSupplier.Text = Nothing
		txtSupplier.Tag = Nothing
		txtDesc.Text = Nothing
		txtAmt.Text = Nothing
		
		isEdit = False
		
		txtPONum.Focus
	End Sub
	
	Sub FRMPO_ENTRYKeyDown(sender As Object, e As KeyEventArgs)
		Select Case e.KeyCode
			Case Keys.Enter
				' Enter goes through the same checks as the Save button.
				BtnSaveClick(sender, e)
			Case Keys.Escape
				Me.Close()
		End Select
	End Sub
	
	Sub FRMPO_ENTRYFormClosing(sender As Object, e As FormClosingEventArgs)
		clearFields()
	End Sub
	
End Class
