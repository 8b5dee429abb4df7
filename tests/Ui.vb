Imports System.Collections.Concurrent
Imports System.Threading
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test on one UI thread, starts the program over a new database.ddb, and answers the
''' program's modal windows as a user would, in the order the test queues them.
''' </summary>
Public Module Ui

    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private UiThread As Thread
    Public ReadOnly Pending As New Queue(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Private Marshal As Control
    Private Ticker As Threading.Timer
    Private Posted As Integer
    Private Failure As Exception
    Public Messages As New List(Of String)

    ''' <summary>
    ''' The program keeps database.ddb and DataBack beside its executable, which under the test
    ''' runner is the runner's own host.
    ''' </summary>
    Public ReadOnly Folder As String = Application.StartupPath

    Public Sub Run(ByVal Body As Action)
        If UiThread Is Nothing Then
            UiThread = New Thread(Sub()
                                      AddHandler Application.ThreadException, Sub(s, e) Failure = e.Exception
                                      For Each Item As Action In Work.GetConsumingEnumerable()
                                          Item()
                                      Next
                                  End Sub)
            UiThread.IsBackground = True
            UiThread.SetApartmentState(ApartmentState.STA)
            UiThread.Start()
        End If
        Dim Done As New ManualResetEventSlim
        Work.Add(Sub()
                     Failure = Nothing
                     Messages.Clear()
                     Pending.Clear()
                     If Marshal Is Nothing Then
                         Marshal = New Control
                         Marshal.CreateControl()
                         Ticker = New Threading.Timer(AddressOf Post, Nothing, 50, 50)
                     End If
                     Try
                         Body()
                     Catch ex As Exception
                         If Failure Is Nothing Then Failure = ex
                     Finally
                         For Each Open As Form In Application.OpenForms.Cast(Of Form).ToList()
                             Open.Close()
                         Next
                         If DataDB IsNot Nothing Then DataDB.Close()
                         ' Each test starts with new forms, as a new start of the program would.
                         Dim Forms As Object = Global.郵寄小幫手_郵寄標簽列印系統.My.MyProject.Forms
                         For Each Field As Reflection.FieldInfo In Forms.GetType().GetFields()
                             If Field.GetValue(Forms) IsNot Nothing Then DirectCast(Field.GetValue(Forms), Form).Dispose()
                             Field.SetValue(Forms, Nothing)
                         Next
                         Done.Set()
                     End Try
                 End Sub)
        If Not Done.Wait(30000) Then Throw New TimeoutException("The UI did not finish; open: " & String.Join(", ", Application.OpenForms.Cast(Of Form).Select(Function(f) f.GetType().Name & If(f.Visible, "", " (hidden)"))) & "; waiting for " & Pending.Count & "; messages: " & String.Join(" / ", Messages) & "; " & If(Failure Is Nothing, "", Failure.ToString()))
        If Failure IsNot Nothing Then Throw New Exception(Failure.ToString())
    End Sub

    ''' <summary>
    ''' A new database.ddb from the schema beside the program, with the rows given, and no backups.
    ''' </summary>
    Public Sub NewDatabase(ByVal ParamArray Rows() As String)
        Dim File As String = IO.Path.Combine(Folder, "database.ddb")
        If IO.File.Exists(File) Then IO.File.Delete(File)
        If IO.Directory.Exists(IO.Path.Combine(Folder, "DataBack")) Then IO.Directory.Delete(IO.Path.Combine(Folder, "DataBack"), True)
        Using Connection As New SqliteConnection("Data Source=" & File)
            Connection.Open()
            For Each Statement As String In {IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "database.sql"))}.Concat(Rows)
                Using Command As New SqliteCommand(Statement, Connection)
                    Command.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Shows the main window as the program's start does, and waits for its Load.
    ''' </summary>
    Public Function Start() As 主畫面_郵寄小幫手
        Start = Global.郵寄小幫手_郵寄標簽列印系統.My.MyProject.Forms.主畫面_郵寄小幫手
        Start.Show()
        Application.DoEvents()
    End Function

    ''' <summary>
    ''' Runs Action on the next shown form of type T, once the program opens it.
    ''' </summary>
    Public Sub [When](Of T As Form)(ByVal Action As Action(Of T))
        Pending.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(Function(f) TypeOf f Is T, Sub(f) Action(DirectCast(f, T))))
    End Sub

    ''' <summary>
    ''' Answers the next message box with the button whose text starts with Button (Yes, No, OK),
    ''' and keeps its text in Messages.
    ''' </summary>
    Public Sub Answer(Optional ByVal Button As String = "OK")
        Pending.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(
            Function(f) f.GetType().Name = "MessageBoxForm",
            Sub(f)
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(f)))
                For Each Control As Control In f.Controls
                    If TypeOf Control Is Button AndAlso Control.Text.Replace("&", "").StartsWith(Button) Then DirectCast(Control, Button).PerformClick() : Exit Sub
                Next
                Throw New Exception("No button " & Button & " on the message box")
            End Sub))
    End Sub

    ''' <summary>
    ''' Calls a control's protected On... method, as the input that raises it would.
    ''' </summary>
    Public Sub Raise(ByVal Target As Object, ByVal Method As String, ByVal Args As EventArgs)
        Target.GetType().GetMethod(Method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public, Nothing, {Args.GetType()}, Nothing).Invoke(Target, {Args})
    End Sub

    ''' <summary>
    ''' Clicks the main window's toolbar button whose text is Text.
    ''' </summary>
    Public Sub ClickToolbar(ByVal Main As 主畫面_郵寄小幫手, ByVal Text As String)
        For Each Button As ToolBarButton In Main.工具列.Buttons
            If Button.Text = Text Then Raise(Main.工具列, "OnButtonClick", New ToolBarButtonClickEventArgs(Button)) : Exit Sub
        Next
        Throw New Exception("No toolbar button " & Text)
    End Sub

    ''' <summary>
    ''' Posted from a timer thread, so that it runs inside whatever modal loop the program is in.
    ''' </summary>
    Private Sub Post(ByVal State As Object)
        If Pending.Count > 0 AndAlso Interlocked.Exchange(Posted, 1) = 0 Then Marshal.BeginInvoke(New MethodInvoker(AddressOf Check))
    End Sub

    Private Sub Check()
        Posted = 0
        If Pending.Count = 0 Then Exit Sub
        For Each Open As Form In Application.OpenForms
            If Open.Visible AndAlso Pending.Peek().Key(Open) Then
                Dim Handler As Action(Of Form) = Pending.Dequeue().Value
                Try
                    Handler(Open)
                Catch ex As Exception
                    If Failure Is Nothing Then Failure = ex
                    Open.Close()
                End Try
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' One value read from database.ddb.
    ''' </summary>
    Public Function Query(ByVal Sql As String) As Object
        Using Connection As New SqliteConnection("Data Source=" & IO.Path.Combine(Folder, "database.ddb"))
            Connection.Open()
            Using Command As New SqliteCommand(Sql, Connection)
                Return Command.ExecuteScalar()
            End Using
        End Using
    End Function

End Module
