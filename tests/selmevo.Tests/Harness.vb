Imports System.Collections.Concurrent
Imports System.IO
Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.Threading

''' <summary>
''' What the tests share: one thread that owns every window, a fresh database behind the expiry
''' check, and a closer for the modal message boxes.
''' </summary>
Module Harness
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private UiThread As Thread
    Public Messages As New List(Of String)       '关闭过的消息框的文字
    Public Answer As DialogResult = DialogResult.Yes
    Private WithEvents Closer As System.Windows.Forms.Timer

    ''' <summary>
    ''' Runs the body on the thread that owns the windows and hands back its failure.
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
End Module
