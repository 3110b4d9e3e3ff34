' Wraps a Firebird connection built from application settings, and runs SQL through it by opening
' and closing the connection around each call. InitConnection must run first so that the other
' methods use the configured database at dbpath2. AddParam queues parameters that the next
' ReadQuery or ExecuteQuery binds and then discards. ReadQuery leaves its rows in ds, and a
' failure in either query method returns False with the message in errexception.
Imports FirebirdSql.Data.FirebirdClient

Public Class SQLControl2

    Private conn As New FbConnection
    Private sb As FbConnectionStringBuilder
    Private cmd As FbCommand
    Private da As FbDataAdapter
    Public ds As DataSet
    Public errexception As String
    Public params As New List(Of FbParameter)
    Public Sub InitConnection()
        sb = New FbConnectionStringBuilder
        With sb
            .UserID = My.Settings.dbuser
            .Password = My.Settings.dbpassword
            .Dialect = 3
            .DataSource = My.Settings.dbserver
            .Port = My.Settings.dbport
            .Database = My.Settings.dbpath2
            .ServerType = FbServerType.Default
        End With

        ' Replaces the connection created at field initialisation, which has no connection string
        ' until this runs.
        conn = New FbConnection(sb.ToString)
    End Sub

    ''' <summary>
    ''' Opens and closes once to test reachability. On False, errexception keeps the error message.
    ''' </summary>
    Public Function hasConnection() As Boolean
        Try
            conn.Open()
            conn.Close()
            Return True
        Catch ex As Exception
            Me.errexception = ex.Message
            Return False
        End Try
    End Function

    Public Sub AddParam(name As String, value As Object, Optional datatype As DbType = DbType.String)
        Dim p As New FbParameter
        p.ParameterName = name
        p.Value = value
        p.DbType = datatype

        Me.params.Add(p)
    End Sub
    ''' <summary>
    ''' Returns one more than the column's current maximum. A maximum of 41 gives 42, and an empty
    ''' table gives 1 because MAX is NULL there and IIF turns it into 0. Errors here propagate as
    ''' exceptions rather than returning False.
    ''' </summary>
    Public Function GetID(col As String, tbl As String) As Integer
        Dim id As Integer
        Dim qry As String = "SELECT IIF(MAX(" & col & ") IS NULL, 0, MAX(" & col & ")) FROM " & tbl

        conn.Open()
        Try
            cmd = New FbCommand(qry, conn)

            id = cmd.ExecuteScalar
        Finally
            conn.Close()
        End Try

        Return id + 1
    End Function

    Public Function ReadQuery(query As String) As Boolean
        Try
            conn.Open()
            cmd = New FbCommand(query, conn)
            params.ForEach(Sub(x) cmd.Parameters.AddWithValue(x.ParameterName, x.Value).DbType = x.DbType)
            params.Clear()

            da = New FbDataAdapter(cmd)
            ds = New DataSet
            da.Fill(ds)
            conn.Close()

            Return True
        Catch ex As Exception
            ' Closes only if Open got that far. Params are cleared on failure too, so queued
            ' values never leak into the next query.
            If conn.State = ConnectionState.Open Then conn.Close()
            errexception = ex.Message
            params.Clear()
            Return False
        End Try
    End Function
    Public Function ExecuteQuery(query As String) As Boolean
        Try
            conn.Open()
            cmd = New FbCommand(query, conn)
            params.ForEach(Sub(x) cmd.Parameters.AddWithValue(x.ParameterName, x.Value).DbType = x.DbType)
            params.Clear()

            cmd.ExecuteNonQuery()

            conn.Close()
            Return True
        Catch ex As Exception
            If conn.State = ConnectionState.Open Then conn.Close()
            errexception = ex.Message
            params.Clear()
            Return False
        End Try
    End Function


End Class
