Imports System.Configuration
Imports System.IO
Imports FirebirdSql.Data.FirebirdClient

''' <summary>
''' Shared setup: fresh databases from db/*.sql for each test, direct reads of them, the forms'
''' controls by name, and answers for the dialogs (MsgBox, pickers) the code opens.
''' </summary>
Public Module Helpers
    Public MainDb, InvDb As String
    Private ReadOnly Root As String = FindRoot()
    Private counter As Integer

    Private Function FindRoot() As String
        Dim d As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(d, "db", "main.sql"))
            d = Path.GetDirectoryName(d.TrimEnd("/"c))
        Loop
        Return d
    End Function

    Private Function ConnString(file As String) As String
        Return "User=SYSDBA;Password=masterkey;DataSource=localhost;Port=3050;Dialect=3;Database=" & file
    End Function

    ''' <summary>
    ''' Creates both databases anew, points the program's settings at them and logs in as user 1.
    ''' </summary>
    Public Sub Fresh()
        Dim dir As String = "/tmp/taxitests"
        Directory.CreateDirectory(dir)
        ' The previous test's databases go first; the pool lets go of their connections.
        FbConnection.ClearAllPools()
        For Each old As String In Directory.GetFiles(dir, "*.fdb")
            File.Delete(old)
        Next
        counter += 1
        Dim stamp As String = Process.GetCurrentProcess.Id & "_" & counter
        MainDb = Path.Combine(dir, "main" & stamp & ".fdb")
        InvDb = Path.Combine(dir, "inv" & stamp & ".fdb")
        Create(MainDb, "main.sql")
        Create(InvDb, "inventory.sql")
        Dim s As ApplicationSettingsBase = ProgramSettings()
        s("dbserver") = "localhost"
        s("dbport") = 3050
        s("dbpath") = MainDb
        s("dbpath2") = InvDb
        s("MustUpgrade") = False
        s("otherprinter") = "PDF"
        s("otherpaper") = "A4"
        isLoggedIn = True
        userid = 1
        userlevel = 1
        userfullname = "ADMINISTRATOR"
        compName = "TAXI COMPANY"
        Answers.Clear()
        Said.Clear()
        Failure = Nothing
        Opened = 0
    End Sub

    ''' <summary>The program's My.Settings, which is Friend to its own assembly.</summary>
    Public Function ProgramSettings() As ApplicationSettingsBase
        Return GetType(MainForm).Assembly.GetType("Taxi_Management_System.My.MySettings") _
            .GetProperty("Default").GetValue(Nothing)
    End Function

    Private Sub Create(file As String, script As String)
        FbConnection.CreateDatabase(ConnString(file), 8192, False, True)
        Dim text As String = System.IO.File.ReadAllText(Path.Combine(Root, "db", script))
        Using con As New FbConnection(ConnString(file))
            con.Open()
            For Each stmt As String In text.Split(";"c)
                Dim body As String = System.Text.RegularExpressions.Regex.Replace(stmt, "/\*.*?\*/", "", System.Text.RegularExpressions.RegexOptions.Singleline).Trim
                If body = "" OrElse body.ToUpper = "COMMIT" Then Continue For
                Using cmd As New FbCommand(body, con)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    Private Function Run(file As String, sql As String, args() As Object) As DataTable
        ThrowIfFailed()
        Using con As New FbConnection(ConnString(file))
            con.Open()
            Using cmd As New FbCommand(sql, con)
                For i As Integer = 0 To args.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, args(i))
                Next
                Dim dt As New DataTable
                Using da As New FbDataAdapter(cmd)
                    da.Fill(dt)
                End Using
                Return dt
            End Using
        End Using
    End Function

    ''' <summary>Runs SQL on the test's main database (@p0, @p1 … take args).</summary>
    Public Function Q(sql As String, ParamArray args() As Object) As DataTable
        Return Run(MainDb, sql, args)
    End Function

    ''' <summary>Runs SQL on the test's inventory database.</summary>
    Public Function QI(sql As String, ParamArray args() As Object) As DataTable
        Return Run(InvDb, sql, args)
    End Function

    Public Function Scalar(sql As String, ParamArray args() As Object) As Object
        Return Q(sql, args).Rows(0)(0)
    End Function

    Public Function Ctl(Of T As Control)(f As Control, name As String) As T
        ThrowIfFailed()
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    Public Sub SetText(f As Control, name As String, value As String)
        Ctl(Of Control)(f, name).Text = value
    End Sub

    Public Sub Press(f As Control, name As String)
        Ctl(Of Button)(f, name).PerformClick()
    End Sub

    ' ---- dialogs ----
    ''' <summary>What each message box said, in order.</summary>
    Public Said As New List(Of String)
    ''' <summary>The first failure inside an answer; the test's next read of data throws it.</summary>
    Public Failure As Exception

    Public Sub ThrowIfFailed()
        If Failure Is Nothing Then Return
        Dim ex As Exception = Failure
        Failure = Nothing
        Throw New Exception("In a dialog: " & ex.Message, ex)
    End Sub

    ''' <summary>How many modal dialogs have opened since Fresh.</summary>
    Public Opened As Integer
    Private ReadOnly Answers As New List(Of Action(Of Form))
    ' While an answer runs, the answers it queues come before those queued earlier.
    Private insertAt As Integer = -1
    Private ReadOnly Seen As New HashSet(Of Form)
    Private WithEvents Ticker As Timer

    ''' <summary>
    ''' Queues answers for the next modal dialogs, in the order they open. A string answers a
    ''' message box with that button ("Yes", "No", "OK"); an Action(Of Form) works a form.
    ''' </summary>
    Public Sub Expect(ParamArray items() As Object)
        For Each it As Object In items
            Dim answer As Action(Of Form)
            If TypeOf it Is String Then
                Dim b As String = it
                answer = Sub(f) ClickButton(f, b)
            Else
                Dim d As [Delegate] = it
                answer = Sub(f) d.DynamicInvoke(f)
            End If
            If insertAt < 0 Then
                Answers.Add(answer)
            Else
                Answers.Insert(insertAt, answer)
                insertAt += 1
            End If
        Next
        If Ticker Is Nothing Then
            Ticker = New Timer With {.Interval = 30}
            Ticker.Start()
        End If
    End Sub

    Public ReadOnly Property Pending As Integer
        Get
            Return Answers.Count
        End Get
    End Property

    Private Sub ClickButton(f As Form, text As String)
        For Each c As Control In f.Controls
            If TypeOf c Is Button AndAlso c.Text.Replace("&", "") = text Then
                CType(c, Button).PerformClick()
                Return
            End If
        Next
        f.Close()
    End Sub

    Private Sub TickerTick(sender As Object, e As EventArgs) Handles Ticker.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            If f.Modal AndAlso f.Visible AndAlso Not Seen.Contains(f) Then
                Seen.Add(f)
                Opened += 1
                ' A default instance shown again is a new dialog once it has been hidden.
                AddHandler f.VisibleChanged, Sub() If Not f.Visible Then Seen.Remove(f)
                ' Mono's finalizer of an undisposed dialog touches the layout from its own thread.
                GC.SuppressFinalize(f)
                If f.GetType.Name = "MessageBoxForm" Then Said.Add(MessageText(f))
                ' The answer runs after this tick, so a dialog it opens gets its own answer.
                Dim answer As Action(Of Form) = Sub(x) x.Close()
                If Answers.Count > 0 Then
                    answer = Answers(0)
                    Answers.RemoveAt(0)
                    If insertAt > 0 Then insertAt -= 1
                End If
                f.BeginInvoke(Sub()
                                  Dim outer As Integer = insertAt
                                  insertAt = 0
                                  Try
                                      answer(f)
                                  Catch ex As Exception
                                      Failure = If(Failure, ex)
                                      f.Close()
                                  Finally
                                      insertAt = outer
                                  End Try
                              End Sub)
                Return
            End If
        Next
    End Sub

    Private Function MessageText(f As Form) As String
        Dim fi = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(fi Is Nothing, f.Text, CStr(fi.GetValue(f)))
    End Function
End Module

Public Module GridHelpers
    ''' <summary>Selects row i of the form's grid as a click on it would.</summary>
    Public Sub SelectRow(f As Control, i As Integer, Optional grid As String = "dg")
        Dim dg As DataGridView = Ctl(Of DataGridView)(f, grid)
        dg.ClearSelection()
        dg.Rows(i).Selected = True
    End Sub

    ''' <summary>The grid's cell values, row by row, as text.</summary>
    Public Function Cells(f As Control, Optional grid As String = "dg") As List(Of String())
        Dim dg As DataGridView = Ctl(Of DataGridView)(f, grid)
        Return dg.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells.Cast(Of DataGridViewCell).Select(Function(c) If(c.Value Is Nothing, "", c.Value.ToString)).ToArray).ToList
    End Function
End Module

Public Module KeyHelpers
    ''' <summary>
    ''' A key pressed while one of the form's boxes has focus: it reaches the form's KeyDown only
    ''' when KeyPreview is on.
    ''' </summary>
    Public Sub Key(f As Form, k As Keys)
        If Not f.KeyPreview Then Return
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(f, New Object() {New KeyEventArgs(k)})
    End Sub
End Module

Public Module PickHelpers
    ''' <summary>Answers a record picker: types the text to narrow its list, then Enter.</summary>
    Public Function Pick(text As String) As Action(Of Form)
        Return Sub(f)
                   SetText(f, "txtSearch", text)
                   Key(f, Keys.Enter)
               End Sub
    End Function
End Module

Public Module StepHelpers
    ''' <summary>
    ''' Works the print dialog in steps a second apart, so that its preview renders in the
    ''' dialog's own loop between them.
    ''' </summary>
    Public Function InSteps(ParamArray steps() As Action(Of Form)) As Action(Of Form)
        Return Sub(f)
                   Dim i As Integer = 0
                   Dim t As New Timer With {.Interval = 1000}
                   AddHandler t.Tick, Sub()
                                          If i >= steps.Length Then
                                              t.Stop()
                                              Return
                                          End If
                                          i += 1
                                          steps(i - 1)(f)
                                      End Sub
                   t.Start()
               End Sub
    End Function

End Module
