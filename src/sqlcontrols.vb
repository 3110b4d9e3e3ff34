' Runs SQL against the Firebird database named by the dbpath setting, with each call opening and
' closing one shared connection. Call InitConnection before anything else. Parameters queued by
' AddParam belong to whichever ReadQuery or ExecuteQuery comes next, and are cleared once it has
' bound them. ReadQuery replaces ds with a fresh DataSet on every success. Both query methods
' report failure as False plus errexception, which a later success does not reset.
Imports FirebirdSql.Data.FirebirdClient

Public Class SQLControls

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
            .Database = My.Settings.dbpath
            .ServerType = FbServerType.Default
        End With

        ' Until this line, conn is the default instance created with the field and holds no
        ' connection string.
        conn = New FbConnection(sb.ToString)
    End Sub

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
    ''' Computes the next key as the column maximum plus one. For example, a maximum of 7 returns 8,
    ''' and no rows returns 1 via the IIF fallback to 0. Open sits outside the Try, so a connection
    ''' failure throws without reaching Finally.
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
            ' AddWithValue builds a new command parameter from each queued one's name and value,
            ' then copies its DbType across.
            params.ForEach(Sub(x) cmd.Parameters.AddWithValue(x.ParameterName, x.Value).DbType = x.DbType)
            params.Clear()

            da = New FbDataAdapter(cmd)
            ds = New DataSet
            da.Fill(ds)
            conn.Close()

            Return True
        Catch ex As Exception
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
