Imports System.Collections.Concurrent
Imports System.IO
Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.Threading

''' <summary>
''' What the tests share: one thread that owns every window, a fresh database behind the expiry
''' check, a closer for the modal message boxes, and the steps a user takes in the windows.
''' </summary>
Module Harness
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private UiThread As Thread
    Public Messages As New List(Of String)       '关闭过的消息框的文字
    Public Answer As DialogResult = DialogResult.Yes
    Private WithEvents Closer As System.Windows.Forms.Timer
    Private ReadOnly Waiters As New List(Of System.Windows.Forms.Timer)   '本次测试中等待模态窗口的计时器
    Private Kept As Exception                    '模态窗口里出的错

    ''' <summary>
    ''' Runs the body on the thread that owns the windows and hands back its failure (first the
    ''' one met in a modal window); the body's waiters for modal windows end with it.
    ''' </summary>
    Public Sub Ui(ByVal Body As Action)
        If UiThread Is Nothing Then
            UiThread = New Thread(Sub()
                                      For Each Job As Action In Work.GetConsumingEnumerable()
                                          Job()
                                      Next
                                  End Sub)
            UiThread.IsBackground = True
            UiThread.SetApartmentState(ApartmentState.STA)
            UiThread.Start()
        End If
        Dim Failure As Exception = Nothing
        Dim Done As New ManualResetEventSlim()
        Work.Add(Sub()
                     Try
                         If Closer Is Nothing Then
                             Closer = New System.Windows.Forms.Timer With {.Interval = 50}
                             Closer.Start()
                         End If
                         Body()
                     Catch ex As Exception
                         Failure = ex
                     End Try
                     For Each Waiter As System.Windows.Forms.Timer In Waiters
                         Waiter.Dispose()
                     Next
                     Waiters.Clear()
                     If Kept IsNot Nothing Then Failure = Kept
                     Kept = Nothing
                     Done.Set()
                 End Sub)
        Done.Wait()
        If Failure IsNot Nothing Then Throw New Exception(Failure.Message, Failure)
    End Sub

    ''' <summary>
    ''' Closes each open message box with Answer and keeps its text.
    ''' </summary>
    Private Sub Closer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Closer.Tick
        For Each Box As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Box.GetType.Name = "MessageBoxForm" AndAlso Box.Visible Then
                Messages.Add(Box.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Box))
                Box.DialogResult = Answer
            End If
        Next
    End Sub

    ''' <summary>
    ''' Lets the windows' timers and events run for a while.
    ''' </summary>
    Public Sub Pump(Optional ByVal Milliseconds As Integer = 400)
        Dim Until As Date = Now.AddMilliseconds(Milliseconds)
        While Now < Until
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>
    ''' A fresh database made from the schema, opened and put
    ''' where the program holds its connection after a successful open.
    ''' </summary>
    Public Sub FreshDatabase()
        If Access.Connection IsNot Nothing AndAlso Access.Connection.Connect IsNot Nothing Then Access.Connection.Connect.Close()
        Dim DBFile As String = Path.Combine(Path.GetTempPath(), "selmevo-test-" & Guid.NewGuid.ToString("N") & ".mdb")
        File.WriteAllBytes(DBFile, {})
        Dim Opened As Almenex.Connection = FormatterServices.GetUninitializedObject(GetType(Almenex.Connection))
        Opened.Connect = New OleDb.OleDbConnection("provider=microsoft.Jet.OLEDB.4.0;Data Source= " & DBFile)
        Opened.Connect.Open()
        Dim Schema As New OleDb.OleDbCommand(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "schema.sql")), Opened.Connect)
        Schema.ExecuteNonQuery()
        Opened.IsOpened = True
        Access.Connection = Opened
    End Sub

    ''' <summary>
    ''' The main window as the program opens it, on a fresh database.
    ''' </summary>
    Public Function Main() As MainFrm
        FreshDatabase()
        For Each Child As Form In Global.selmevo.My.MyProject.Forms.MainFrm.MdiChildren
            If Not TypeOf Child Is BackPicture Then Child.Close()
        Next
        Global.selmevo.My.MyProject.Forms.MainFrm.Show()
        Messages.Clear()
        Answer = DialogResult.Yes
        Pump(100)
        Return Global.selmevo.My.MyProject.Forms.MainFrm
    End Function

    ''' <summary>
    ''' The open window of the given kind, the newest first.
    ''' </summary>
    Public Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().LastOrDefault()
    End Function

    ''' <summary>
    ''' Runs SQL on the test's database and hands back the first column of each row.
    ''' </summary>
    Public Function Rows(ByVal Sql As String) As List(Of String)
        Dim Result As New List(Of String)
        Using Reader As OleDb.OleDbDataReader = New OleDb.OleDbCommand(Sql, Access.Connection.Connect).ExecuteReader()
            While Reader.Read()
                Result.Add(Reader.GetValue(0) & "")
            End While
        End Using
        Return Result
    End Function

    ''' <summary>
    ''' Runs SQL on the test's database, for the rows a test needs before it starts.
    ''' </summary>
    Public Sub Seed(ByVal ParamArray Sqls() As String)
        For Each Sql As String In Sqls
            Call New OleDb.OleDbCommand(Sql, Access.Connection.Connect).ExecuteNonQuery()
        Next
    End Sub

    ''' <summary>
    ''' Whether the window's one-shot Timer1, which fills its list, has yet to tick.
    ''' </summary>
    Private Function Filling(ByVal Window As Form) As Boolean
        Dim Timer1 As PropertyInfo = If(Window Is Nothing, Nothing, Window.GetType.GetProperty("Timer1", BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance))
        Return Timer1 IsNot Nothing AndAlso CType(Timer1.GetValue(Window), System.Windows.Forms.Timer).Enabled
    End Function

    ''' <summary>
    ''' Lets the list's window fill it (at most 5 s).
    ''' </summary>
    Private Sub Settle(ByVal List As ListView)
        Dim Until As Date = Now.AddSeconds(5)
        While Filling(List.FindForm()) AndAlso Now < Until
            Pump(20)
        End While
    End Sub

    ''' <summary>
    ''' Raises a control's event through its protected On... method, as the control itself does.
    ''' </summary>
    Public Sub Raise(ByVal Target As Control, ByVal Handler As String, ByVal e As EventArgs)
        Target.GetType.GetMethod(Handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, {e})
    End Sub

    ''' <summary>
    ''' Clicks row Index of the list, once its window has filled it, as a user's click does:
    ''' the row selected and focused, then the list's Click and a left MouseUp.
    ''' </summary>
    Public Sub ClickRow(ByVal List As ListView, ByVal Index As Integer)
        Settle(List)
        List.Items(Index).Selected = True
        List.Items(Index).Focused = True
        Raise(List, "OnClick", EventArgs.Empty)
        Raise(List, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub

    ''' <summary>
    ''' The rows of the list, once its window has filled it: the texts of the given columns
    ''' (0 is the row's own text) joined by spaces, of every column when none is given.
    ''' </summary>
    Public Function Texts(ByVal List As ListView, ByVal ParamArray Columns() As Integer) As String()
        Settle(List)
        Return List.Items.Cast(Of ListViewItem).Select(Function(Row) String.Join(" ", If(Columns.Length > 0, Columns, Enumerable.Range(0, Row.SubItems.Count)).Select(Function(Column) Row.SubItems(Column).Text))).ToArray()
    End Function

    ''' <summary>
    ''' For a window opened with ShowDialog (set it up before the click that opens it): runs Act
    ''' on the window of kind T once it shows and its Timer1 has filled it. A failure in Act
    ''' closes the modal windows, so the click returns, and Ui reports it.
    ''' </summary>
    Public Sub WhenOpen(Of T As Form)(ByVal Act As Action(Of T))
        Dim Waiter As New System.Windows.Forms.Timer With {.Interval = 50}
        Waiters.Add(Waiter)
        AddHandler Waiter.Tick, Sub()
                                    Dim Opened As T = OpenForm(Of T)()
                                    If Opened Is Nothing OrElse Not Opened.Visible OrElse Filling(Opened) Then Exit Sub
                                    Waiter.Stop()
                                    Try
                                        Act(Opened)
                                    Catch ex As Exception
                                        If Kept Is Nothing Then Kept = ex
                                        For Each Modal As Form In Application.OpenForms.Cast(Of Form).Where(Function(F) F.Modal).ToList()
                                            Modal.Close()
                                        Next
                                    End Try
                                End Sub
        Waiter.Start()
    End Sub
End Module
