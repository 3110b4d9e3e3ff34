''' <summary>
''' Edits the stored database connection settings: loading fills the four text boxes from
''' application settings, and saving writes them back, then checks a connection for the main and
''' inventory databases, closing the form only if both succeed. Enter saves and Escape closes.
''' </summary>
Public Class FRMDBCON
	
	Public Sub New()
		InitializeComponent()
	End Sub
	
    Sub FRMDBCONLoad(sender As Object, e As EventArgs)
		loadData()
    End Sub
	
	Sub loadData()
		
		txtServer.Text = My.Settings.dbserver
		txtPort.Text = My.Settings.dbport
		txtPath.Text = My.Settings.dbpath
		txtPathInv.Text = My.Settings.dbpath2
	End Sub
    Sub BtnGSaveClick(sender As Object, e As EventArgs)
        saveData()
    End Sub
	
    Sub saveData()
        My.Settings.dbserver = txtServer.Text
        My.Settings.dbport = txtPort.Text
        My.Settings.dbpath = txtPath.Text
        My.Settings.dbpath2 = txtPathInv.Text
        My.Settings.Save()
        
        ' Settings are already saved at this point, so a failed check keeps the new values stored
        ' and only leaves the form open.
        Dim Dbase As New SQLControls
        Dbase.InitConnection
        Dim DB2 As New SQLControl2
        DB2.InitConnection
		If Not (Dbase.hasConnection) Then
			MsgBox("Main database is not connected.", vbCritical, vbNullString)
			Exit Sub
		End If
		If Not (DB2.hasConnection) Then
			MsgBox("Inventory database is not connected.", vbCritical, vbNullString)
			Exit Sub
		End If
		Me.Close()
    End Sub
    Sub BtnCancelClick(sender As Object, e As EventArgs)
		Me.Close()
    End Sub
    Sub FRMDBCONKeyDown(sender As Object, e As KeyEventArgs)
		Select Case e.KeyCode
			Case Keys.Enter
				saveData()
			Case Keys.Escape
				Me.Close()
		End Select
    End Sub
End Class
