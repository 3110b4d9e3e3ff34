' Shows every row of TBLDENOMINATION in the grid dg, which fills the form; rows load only when
' View is clicked, not when the form opens.
Public Partial Class FRMDENOMINATION_VIEW
	Public Sub New()
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		Me.InitializeComponent()
	End Sub
	
	 Sub BtnCloseClick(sender As System.Object,e As System.EventArgs)
    Close
  End Sub
  Sub FRMDENOMINATION_VIEWLoad(sender As System.Object,e As System.EventArgs)
    ' Docking and bringing the grid to the front lets it cover the rest of the form's client area.
    dg.Dock=DockStyle.Fill
    dg.BringToFront
  End Sub
  Sub loadData()
    Dim con As New SQLControls
    con.InitConnection
    con.ReadQuery("SELECT * FROM TBLDENOMINATION")
    dg.DataSource=con.ds.Tables(0)
  End Sub
  Sub BtnNewClick(sender As System.Object,e As System.EventArgs)
  
  End Sub
  Sub BtnEditClick(sender As System.Object,e As System.EventArgs)
    If dg.SelectedRows.Count<1 Then
      Exit Sub
    End If
  End Sub
  Sub BtnViewClick(sender As System.Object,e As System.EventArgs)
    ' Each click runs the query again and rebinds the grid to the first table of the new result.
    loadData
  End Sub
End Class
