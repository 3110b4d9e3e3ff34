' Form that adds or renames one aircon model row in TBLAC_LIST. The caller sets isEdit, and acid
' when editing, before showing it. Load reads the current ACMODEL for acid, or blanks the box for
' a new entry. Save runs an UPDATE keyed on acid, or an INSERT whose ACID comes from
' con.getid("ACID", "TBLAC_LIST"), then closes the form. Closing calls clearFields, which resets
' isEdit.
Public Partial Class FRMAC_MANAGE	
	Public acid As Integer
	Public isEdit As Boolean
	
	Public Sub New()
		Me.InitializeComponent()
	End Sub
	
	Sub BtnSaveClick(sender As Object, e As EventArgs)
		Call saveData
	End Sub
	
	Public sub saveData
        ' The comparison is on the untrimmed text, so only a completely empty box stops the save.
        If txtModel.text = VBNUlLSTRING Then
            MsgBox("Please specify the aircon model.", MsgBoxStyle.Exclamation)
            txtModel.focus
            exit sub
        end if
        Dim con as new SQLControls
        con.InitConnection
        if isEdit=false then
            ' The new key is fetched only for an insert; an edit binds the existing acid further
            ' down.
            con.addparam("@ACID", con.getid("ACID", "TBLAC_LIST"), dbType.Int32)
        end if
        con.addparam("@ACMODEL", txtModel.Text.trim, dbtype.String)
        if isEdit=true then
            con.addparam("@ACID", acID, dbtype.Int32)
        end if
		
		' check whether to update or insert
		if isEdit=true then
			con.executequery("UPDATE TBLAC_LIST Set ACMODEL = @ACMODEL " & _
							 vbTab & vbTab & vbTab & vbTab & "WHERE ACID = @ACID")
		else
			con.executequery("INSERT INTO TBLAC_LIST (ACID, ACMODEL) VALUES(@ACID, @ACMODEL)")
		end if
		
		' close form
		me.close
	
	End Sub	
	
	Public Sub clearFields
        txtModel.Text = vbnullstring
        isEdit = false
	End Sub
	
     Sub FRMAC_MANAGEFormClosing(sender As Object, e As FormClosingEventArgs)
         clearFields()
     End Sub
	
	Sub FRMAC_MANAGEKeyDown(sender As Object, e As KeyEventArgs)
		select case e.keycode
			case keys.escape
				me.close
		end select
	End Sub
	
	Sub FRMAC_MANAGELoad(sender As Object, e As EventArgs)
        If isEdit Then
            loadData()
        Else
            clearFields()
        End If
	End Sub
	
	Public Sub loadData
		
		dim con as new SQLControls
		con.InitConnection
		con.addparam("@ACID", acID, dbtype.Int32)
		con.readquery("SELECT ACMODEL FROM TBLAC_LIST WHERE ACID = @ACID")
		
		' If no row matches acid, Rows(0) throws, so acid must name an existing row.
		dim dr as DataRow = con.ds.Tables(0).Rows(0)
		txtModel.text = dr.Item("ACMODEL").ToString
	End Sub
	
	Sub BtnCancelClick(sender As Object, e As EventArgs)
		me.close
	End Sub
	
End Class
