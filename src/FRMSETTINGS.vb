' Runs a settings form for choosing a default printer and paper size, editing the company name,
' and, for userid 1 only, setting two beginning balance amounts. On load it fills the printer and
' paper lists, reads the name from TBLCOMPANY, then either shows and fills the balance controls or
' hides them. Saving stores the printer and paper in My.Settings and the name in row COMPID = 1,
' while balances are saved by their own button.
Imports System.Drawing.Printing

Public Partial Class FRMSETTINGS
	Public Sub New()
		InitializeComponent()
	End Sub
	
	Sub FRMSETTINGSLoad(sender As Object, e As EventArgs)
		LoadPrinter()
		LoadPaper()
		LoadGeneral()
		' Only userid 1 sees the balance controls, and loadBalance runs only in that case, so
		' other users never query the balance tables.
		If userid = 1 Then
			showAdmin()
			loadBalance()
		Else
			hideAdmin()
		End If
	End Sub
	
	Sub showAdmin()
		txtCIB.Visible = True
		txtCOH.Visible = True
		label4.Visible = True
		label1.Visible = True
		btnSetBalance.Visible = True
		lbCOH.Visible = True
		lbCIB.Visible = True
	End Sub
	Sub hideAdmin()
		txtCIB.Visible = False
		txtCOH.Visible = False
		label4.Visible = False
		label1.Visible = False
		btnSetBalance.Visible = False
		lbCOH.Visible = False
		lbCIB.Visible = False
	End Sub
	
	#Region "General Settings"	
	Sub BtnCloseClick(sender As Object, e As EventArgs)
		Me.Close
	End Sub
	
	Sub BtnSaveClick(sender As Object, e As EventArgs)
		saveGenSettings
	End Sub
	
	Sub saveGenSettings()
		' An empty combo has a SelectedItem of Nothing, so ToString throws and the empty Catch
		' skips the rest. With no printer chosen, neither value is stored. With only the paper
		' missing, the printer is still stored.
		Try
			With My.Settings
				.otherprinter = cmbDefaultPrinter.SelectedItem.ToString
				.otherpaper = cmbDefaultPaper.SelectedItem.ToString
			End With
		Catch
		End Try
		My.Settings.Save
		
		saveCompInfo
		
		MsgBox("Settings has been saved.")
	End Sub
	
	Sub LoadPrinter()
		cmbDefaultPrinter.Items.Clear
		For Each sPrinters As String In PrinterSettings.InstalledPrinters
			cmbDefaultPrinter.Items.Add(sPrinters)
		Next
		cmbDefaultPrinter.Text = My.Settings.otherprinter
	End Sub
	
	Sub LoadPaper()
		' A new PrintDocument targets the system default printer, so this list shows that
		' printer's paper sizes, not those of the one picked in cmbDefaultPrinter.
		Dim prt As PrintDocument = New System.Drawing.Printing.PrintDocument()
		cmbDefaultPaper.Items.Clear()
		For Each ps As PaperSize In prt.PrinterSettings.PaperSizes
			cmbDefaultPaper.Items.Add(ps.PaperName)
		Next
		cmbDefaultPaper.Text = My.Settings.otherpaper
	End Sub
	
	Sub LoadGeneral()
		getCompInfo
	End Sub
	
	Sub getCompInfo()
		Dim sql As New SQLControls
		sql.InitConnection
		If sql.ReadQuery("SELECT COMPNAME FROM TBLCOMPANY WHERE COMPID = 1") = False Then
			MsgBox("Error " & sql.errexception)
			Exit Sub
		End If
		txtName.Text = sql.ds.Tables(0).Rows(0).Item("COMPNAME").ToString
	End Sub
	
	Sub saveCompInfo()
		Dim sql As New SQLControls
		sql.InitConnection
		
		' When not logged in, nothing is written and compName keeps its old value.
		If isLoggedIn = False Then Exit Sub
		sql.AddParam("@NAME", txtName.Text.Trim, DbType.String)
		sql.ExecuteQuery("UPDATE TBLCOMPANY SET COMPNAME = @NAME WHERE COMPID = 1")
		' Printouts take their header from compName, so the saved name shows on the next print.
		compName = txtName.Text.Trim
	End Sub
	
		
	Sub BtnSetBalanceClick(sender As Object, e As EventArgs)
		Dim sql As New SQLControls
		sql.InitConnection
		
		' Both amounts are converted before either is written.
		Dim coh, cib As Double
		' CDbl throws on blank or non-numeric text such as "abc", so neither table is touched.
		' Under a culture that uses comma grouping, "1,500.50" converts to 1500.5.
		Try
			coh = CDbl(txtCOH.Text)
			cib = CDbl(txtCIB.Text)
		Catch
			MsgBox("Please enter valid amounts.", MsgBoxStyle.Exclamation)
			Exit Sub
		End Try
		sql.AddParam("@AMT", coh, DbType.Double)
		sql.AddParam("@DATE", Now, DbType.Date)
		sql.ExecuteQuery("UPDATE TBLBEG_COH SET COHAMT = @AMT, SETDATE = @DATE WHERE COHID = 1")
		
		sql.AddParam("@AMT", cib, DbType.Double)
		sql.AddParam("@DATE", Now, DbType.Date)
		sql.ExecuteQuery("UPDATE TBLBEG_CIB SET CIBAMT = @AMT, SETDATE = @DATE WHERE CIBID = 1")
		
		MsgBox("Beginning balance has been updated.", MsgBoxStyle.Information)
	End Sub
	
	Sub loadBalance()
		Dim row As DataRow
		Dim sql As New SQLControls
		sql.InitConnection
		
		sql.ReadQuery("SELECT COHAMT, SETDATE FROM TBLBEG_COH WHERE COHID = 1")
		' Each table must already hold its id 1 row, or Rows(0) will not exist.
		row = sql.ds.Tables(0).Rows(0)
		txtCOH.Text = cfrmt(CDbl(row.Item("COHAMT")))
		lbCOH.Text = CDate(row.Item("SETDATE")).ToShortDateString
		
		sql.ReadQuery("SELECT CIBAMT, SETDATE FROM TBLBEG_CIB WHERE CIBID = 1")
		row = sql.ds.Tables(0).Rows(0)
		txtCIB.Text = cfrmt(CDbl(row.Item("CIBAMT")))
		lbCIB.Text = CDate(row.Item("SETDATE")).ToShortDateString
	End Sub
	
	#End Region
	
End Class
