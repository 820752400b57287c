Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test bodies on the one UI thread of the test run, as the program runs on its UI thread:
''' the default form instances (My.Forms) belong to that thread.
''' </summary>
Public Module UI
    Private ReadOnly Work As New Concurrent.BlockingCollection(Of Action)
    Private UIThread As Thread

    Public Sub Run(ByVal Body As Action)
        If UIThread Is Nothing Then
            UIThread = New Thread(Sub()
                                      For Each Item As Action In Work.GetConsumingEnumerable()
                                          Item()
                                      Next
                                  End Sub)
            UIThread.IsBackground = True
            UIThread.SetApartmentState(ApartmentState.STA)
            UIThread.Start()
        End If
        Dim Failure As Exception = Nothing
        Dim Done As New ManualResetEvent(False)
        Work.Add(Sub()
                     Try
                         Body()
                     Catch ex As Exception
                         Failure = ex
                     Finally
                         Done.Set()
                     End Try
                 End Sub)
        If Not Done.WaitOne(180000) Then Throw New TimeoutException("The UI thread did not finish the test.")
        If Failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Failure).Throw()
    End Sub

    ''' <summary>Pumps the UI thread's messages until the condition holds or the time is up.</summary>
    Public Function WaitFor(ByVal Condition As Func(Of Boolean), Optional ByVal Milliseconds As Integer = 10000) As Boolean
        Dim Until As Date = Now.AddMilliseconds(Milliseconds)
        Do Until Condition()
            If Now > Until Then Return False
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Return True
    End Function
End Module

''' <summary>
''' Answers the message boxes and dialogs that the handlers open modally: a WinForms timer finds
''' each open one, records its text and closes it with the next queued answer (a MsgBoxResult for
''' a message box, an Action(Of Form) for any other dialog). Without one queued, a message box
''' gets OK and a dialog is cancelled.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Public ReadOnly Texts As New List(Of String)
    Private ReadOnly Answers As New Queue(Of Object)
    Private ReadOnly Answered As New HashSet(Of Form)
    Private WithEvents Poll As New System.Windows.Forms.Timer With {.Interval = 50}

    Public Sub New(ByVal ParamArray Answers() As Object)
        For Each Answer In Answers
            Me.Answers.Enqueue(Answer)
        Next
        Poll.Start()
    End Sub

    Private Sub Poll_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Poll.Tick
        For Each Dialog As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If Not Dialog.Modal OrElse Answered.Contains(Dialog) Then Continue For
            Answered.Add(Dialog)
            Dim Answer As Object = If(Answers.Count > 0, Answers.Dequeue(), Nothing)
            If Dialog.GetType().Name = "MessageBoxForm" Then
                Texts.Add(CStr(Dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Dialog)))
                Dialog.DialogResult = If(TypeOf Answer Is MsgBoxResult, CType(CInt(Answer), DialogResult), DialogResult.OK)
            Else
                Texts.Add(Dialog.Text)
                If TypeOf Answer Is Action(Of Form) Then
                    CType(Answer, Action(Of Form))(Dialog)
                Else
                    Dialog.DialogResult = DialogResult.Cancel
                End If
            End If
        Next
    End Sub

    ''' <summary>The recorded texts, one a line, for assertion messages.</summary>
    Public Overrides Function ToString() As String
        Return String.Join(Environment.NewLine, Texts)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Poll.Dispose()
    End Sub
End Class

''' <summary>
''' The device's folders for one test: a fresh data folder under the test run's folder with a main
''' database of the shipped schema and seed.sql, named in GT_DataDir.txt beside the program. The
''' program runs with / as its working folder, as on Windows CE.
''' </summary>
Public Module TestData
    Public ReadOnly AppDir As String = IO.Path.GetDirectoryName(GetType(GT_main).Assembly.Location)

    Public Function NewDatabase(Optional ByVal ExtraSQL As String = "") As String
        Dim Folder As String = IO.Path.Combine(If(Environment.GetEnvironmentVariable("GT_TEST_RUN"), IO.Path.GetTempPath()), "data-" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(Folder)
        Dim Db As String = IO.Path.Combine(Folder, "GTT20.sdf")
        IO.File.WriteAllBytes(Db, New Byte() {})
        Dim GT As New GT_DataAccessClass(Db)
        GT.RunSQL(New IO.StreamReader(IO.Path.Combine(AppDir, "seed.sql")))
        GT.RunSQL(New IO.StreamReader(New IO.MemoryStream(Text.Encoding.UTF8.GetBytes(ExtraSQL))))
        GT.CE_Connection.Close()
        IO.File.WriteAllText(IO.Path.Combine(AppDir, "GT_DataDir.txt"), Db)
        IO.Directory.SetCurrentDirectory("/")
        Return Db
    End Function

    ''' <summary>
    ''' The program's main window as it starts (the default instance the panels reach by name),
    ''' after its first paint.
    ''' </summary>
    Public Function StartMain() As GT_main
        Dim Main As GT_main = Global.RALVAVEL.My.MyProject.Forms.GT_main
        Main.Show()
        If Main.GT Is Nothing Then Return Main
        WaitFor(Function() Main.IsDisposed OrElse (Main.Enabled AndAlso Main.GT IsNot Nothing AndAlso Main.GT.IsInitialized))
        Return Main
    End Function

    ''' <summary>
    ''' Runs the program as its start command does (its entry point, Application.Run of the main
    ''' window) until it ends, and checks that no error was logged; the main window it ran.
    ''' </summary>
    Public Function RunMain() As GT_main
        If IO.Directory.Exists("/SDMMC/Error") Then IO.Directory.Delete("/SDMMC/Error", True)
        GetType(GT_main).Assembly.EntryPoint.Invoke(Nothing, Nothing)
        Assert.False(IO.Directory.Exists("/SDMMC/Error"), "An error was logged.")
        Return Global.RALVAVEL.My.MyProject.Forms.m_GT_main
    End Function

    ''' <summary>Closes the main window, so the next test starts the program anew.</summary>
    Public Sub CloseMain()
        If Global.RALVAVEL.My.MyProject.Forms.m_GT_main IsNot Nothing Then Global.RALVAVEL.My.MyProject.Forms.GT_main = Nothing
    End Sub
End Module
