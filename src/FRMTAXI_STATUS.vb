' Lets the user set a taxi unit's status. On load, the combo box is filled with two id-to-text
' status pairs, and the pair whose text equals stat is preselected. The update button writes the
' chosen id to TBLTAXIUNITS for the row with uid, then closes the form.
Public Partial Class FRMTAXI_STATUS

    Public uid As Integer
    Public stat As String

    Public Sub New()
        ' The Me.InitializeComponent call is required for Windows Forms designer support.
        Me.InitializeComponent()

    End Sub

    Public Sub FRMTAXI_STATUSLoad(sender As Object, e As EventArgs)
        loadStatus()
    End Sub

    Sub BtnUpdateClick(sender As Object, e As EventArgs)
        If cmbUpdate.SelectedItem Is Nothing Then
            MsgBox("Please select a status.", MsgBoxStyle.Exclamation)
            Return
        End If

        Dim sql As New SQLControls
        sql.InitConnection()

        ' Each item is a Dictionary pair bound through the BindingSource, and its Key is the
        ' status id.
        sql.AddParam("@STATUSID", DirectCast(cmbUpdate.SelectedItem, KeyValuePair(Of Integer, String)).Key, DbType.Int32)
        sql.AddParam("@UID", uid, DbType.Int32)

        sql.ExecuteQuery("UPDATE TBLTAXIUNITS SET STATUSID = @STATUSID WHERE UID = @UID")

        Me.Close()
    End Sub

    Sub loadStatus()
        Dim data As New Dictionary(Of Integer, String)

        data.Add(2, "ON REPAIR")
        data.Add(3, "STANDBY")

        cmbUpdate.DataSource = New BindingSource(data, Nothing)
        cmbUpdate.DisplayMember = "Value"
        cmbUpdate.ValueMember = "Key"

        ' This gives -1 when stat matches neither text, so nothing is selected and the update
        ' button asks for a choice.
        cmbUpdate.SelectedIndex = cmbUpdate.FindStringExact(stat)

    End Sub

    Sub BtnCloseClick(sender As Object, e As EventArgs)
        Me.Close()
    End Sub


End Class
