Imports System.Collections.Concurrent
Imports System.IO
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test on one window thread, on a database made anew from the shipped schema. The
''' dialogs and message boxes that the code opens are answered, in order, by the handlers a test
''' queues with Answer; one that nobody answers is closed and fails the test.
''' </summary>
Public Module Ui
    ''' <summary>
    ''' Test bodies waiting for the window thread; Run adds one and blocks until Pump has run it.
    ''' </summary>
    Private ReadOnly mWork As New BlockingCollection(Of Action)
    ''' <summary>
    ''' Handlers for dialogs not yet opened, taken from the front by Watch as each new modal window
    ''' appears.
    ''' </summary>
    Private ReadOnly mAnswers As New List(Of Action(Of Form))
    ''' <summary>
    ''' Minus one means Answer appends. While a handler runs, it is the place where that handler's
    ''' own answers go, so with B queued, a handler that calls Answer(X, Y) leaves X, Y, B.
    ''' </summary>
    Private mInsertAt As Integer = -1
    ''' <summary>
    ''' Dialogs already given an answer; Hidden drops one when it hides, so a dialog shown again is
    ''' answered again.
    ''' </summary>
    Private ReadOnly mSeen As New HashSet(Of Form)
    Private ReadOnly mDialogs As New List(Of Form)
    Private mThread As Thread
    Private mUnanswered As String
    Private mFailure As Exception
    Public Messages As New List(Of String)
    Public Report As String

    Public ReadOnly Property Folder As String = AppDomain.CurrentDomain.BaseDirectory
    Public ReadOnly Property Database As String = Path.Combine(Folder, "Data", "RenbeTo.mdb")

    Public Sub Run(ByVal body As Action)
        If mThread Is Nothing Then
            mThread = New Thread(AddressOf Pump)
            ' Windows Forms needs a single-threaded apartment. The thread is made once and reused
            ' by every test, and as a background thread it does not keep the process alive.
            mThread.SetApartmentState(ApartmentState.STA)
            mThread.IsBackground = True
            mThread.Start()
        End If
        Dim mError As Exception = Nothing
        Using mDone As New ManualResetEventSlim
            mWork.Add(Sub()
                          Try
                              Reset()
                              body()
                              ' Checks run in order: a handler's exception first, then a dialog
                              ' that found no answer, then answers left unused.
                              If mFailure IsNot Nothing Then ExceptionDispatchInfo.Capture(mFailure).Throw()
                              If mUnanswered IsNot Nothing Then Throw New Exception("Unanswered dialog: " & mUnanswered)
                              If mAnswers.Count > 0 Then Throw New Exception(mAnswers.Count & " dialog(s) expected but not opened")
                          Catch ex As Exception
                              mError = ex
                          Finally
                              ' CloseAll runs even when the body throws, so no window from one
                              ' test stays open into the next.
                              CloseAll()
                              mDone.Set()
                          End Try
                      End Sub)
            mDone.Wait()
        End Using
        ' Rethrown on the calling thread with its original stack trace, where the test runner sees
        ' it.
        If mError IsNot Nothing Then ExceptionDispatchInfo.Capture(mError).Throw()
    End Sub

    Private Sub Pump()
        ' The timer belongs to this thread, so Watch runs only while something here pumps
        ' messages, such as a dialog's modal loop or DoEvents, and not while the loop below waits
        ' for work.
        Dim mTimer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler mTimer.Tick, AddressOf Watch
        mTimer.Start()
        For Each mAction As Action In mWork.GetConsumingEnumerable()
            mAction()
        Next
    End Sub

    ''' <summary>A new modal window gets the next answer, run from the window's own message loop.</summary>
    Private Sub Watch(ByVal sender As Object, ByVal e As EventArgs)
        For Each mForm As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' Only visible modal windows not yet answered count, so the form under test, shown
            ' without ShowDialog, is never answered.
            If Not mForm.Modal OrElse Not mForm.Visible OrElse mSeen.Contains(mForm) Then Continue For
            mSeen.Add(mForm)
            mDialogs.Add(mForm)
            AddHandler mForm.VisibleChanged, AddressOf Hidden
            If IsMessageBox(mForm) Then Messages.Add(MessageText(mForm))
            If mAnswers.Count = 0 Then
                mUnanswered = mForm.Text & " " & MessageText(mForm)
                ' With no answer queued, the dialog's title and text are kept to fail the test,
                ' and it is closed once Watch returns.
                mForm.BeginInvoke(New Action(AddressOf mForm.Close))
            Else
                Dim mAnswer As Action(Of Form) = mAnswers(0)
                mAnswers.RemoveAt(0)
                ' The answer runs later from the dialog's own message loop. mInsertAt is 0 for its
                ' duration and restored afterwards, so answers it queues go first and an enclosing
                ' handler keeps its own insert point.
                mForm.BeginInvoke(New Action(Sub()
                                                 Dim mOuter As Integer = mInsertAt
                                                 mInsertAt = 0
                                                 Try
                                                     mAnswer(mForm)
                                                 Catch ex As Exception
                                                     ' Only the first failure is kept, and the dialog is
                                                     ' closed so the code under test can go on.
                                                     mFailure = If(mFailure, ex)
                                                     mForm.Close()
                                                 Finally
                                                     mInsertAt = mOuter
                                                 End Try
                                             End Sub))
            End If
        Next
    End Sub

    Private Sub Hidden(ByVal sender As Object, ByVal e As EventArgs)
        If Not CType(sender, Form).Visible Then mSeen.Remove(CType(sender, Form))
    End Sub

    ''' <summary>Answers queued while a dialog is being answered come before the ones queued earlier.</summary>
    Public Sub Answer(ByVal ParamArray answers() As Action(Of Form))
        For Each mAnswer As Action(Of Form) In answers
            If mInsertAt < 0 Then
                mAnswers.Add(mAnswer)
            Else
                mAnswers.Insert(mInsertAt, mAnswer)
                mInsertAt += 1
            End If
        Next
    End Sub

    ''' <summary>Closes a message box, or any dialog, with this result.</summary>
    Public Function Reply(Optional ByVal result As DialogResult = DialogResult.OK) As Action(Of Form)
        ' Setting DialogResult on a modal form closes it with that result.
        Return Sub(f) f.DialogResult = result
    End Function

    ''' <summary>Notes the report window's title and text in Report, and closes it.</summary>
    Public Function ReadReport() As Action(Of Form)
        Return Sub(f)
                   Report = f.Text & vbLf & f.Controls("TxtReport").Text
                   f.Close()
               End Sub
    End Function

    Private Function IsMessageBox(ByVal mForm As Form) As Boolean
        Return mForm.GetType().Name = "MessageBoxForm"
    End Function

    Private Function MessageText(ByVal mForm As Form) As String
        Dim mField As FieldInfo = mForm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' Reads the message box's private text field; a dialog without that field gives an empty
        ' string.
        Return If(mField Is Nothing, "", CStr(mField.GetValue(mForm)))
    End Function

    ''' <summary>Calls a private member of the program, such as an event handler.</summary>
    Public Function Invoke(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Dim mMethod As MethodInfo = target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
        Try
            Return mMethod.Invoke(target, args)
        Catch ex As TargetInvocationException
            ' The reflection wrapper is dropped so the test sees the program's own exception.
            ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
            Return Nothing
        End Try
    End Function

    Public Sub Reset()
        mAnswers.Clear()
        mSeen.Clear()
        Messages.Clear()
        Report = Nothing
        mUnanswered = Nothing
        mFailure = Nothing
        ' The database is rebuilt from the schema script and seeded with three stock items, one
        ' customer and the company details the tests check.
        File.Delete(Database)
        Exec(File.ReadAllText(Path.Combine(Folder, "Data", "RenbeTo.sql")))
        Exec("Insert Into Stcode Values ('101','Coffee','cup',50,30,100),('102','Tea','cup',40,20,50),('201','Cake','pc',65.5,40,10)")
        Exec("Insert Into Arcode Values ('C01','Mr','Somchai','1 Road','Bangkok','0812345678','','s@x.th','1234567890123','00000')")
        Exec("Update Company Set Companyname='My Shop', Companytel='021234567'")
    End Sub

    ''' <summary>
    ''' The dialogs go first, while their owner lives: one left to the finalizer would lay out its
    ''' disposed owner and crash the run.
    ''' </summary>
    Private Sub CloseAll()
        For Each mForm As Form In mDialogs.Concat(Application.OpenForms.Cast(Of Form)).ToList()
            mForm.Dispose()
        Next
        mDialogs.Clear()
        ' Clearing the default form instances makes the next test create fresh ones.
        FreePOS.My.MyProject.Forms.Frm_Main = Nothing
        FreePOS.My.MyProject.Forms.Frm_Recevie = Nothing
        ' Pending messages, such as delayed closes, are handled before the next test starts.
        Application.DoEvents()
    End Sub

    Public Sub Exec(ByVal sql As String)
        Using mConn As New SqliteConnection("Data Source=" & Database)
            mConn.Open()
            Using mCmd As New SqliteCommand(sql, mConn)
                mCmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Function Scalar(ByVal sql As String) As Object
        Using mConn As New SqliteConnection("Data Source=" & Database)
            mConn.Open()
            Using mCmd As New SqliteCommand(sql, mConn)
                ' Only the first column of the first row comes back, and whole numbers arrive as
                ' Long.
                Return mCmd.ExecuteScalar()
            End Using
        End Using
    End Function
End Module
