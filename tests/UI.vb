Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the forms of the program on one thread of their own with a message loop, as the program
''' does, and answers the message boxes and input boxes they show.
''' </summary>
Public Module UI
    Private Host As Form
    Private ReadOnly Answers As New Queue(Of Object)
    ''' <summary>Texts of the message boxes answered so far, newest last.</summary>
    Public ReadOnly Messages As New List(Of String)

    Private Sub Start()
        Dim ready As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                Host = New Form
                                Dim h As IntPtr = Host.Handle
                                Dim tim As New System.Windows.Forms.Timer With {.Interval = 100, .Enabled = True}
                                AddHandler tim.Tick, AddressOf AnswerDialogs
                                ready.Set()
                                Application.Run()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        ready.WaitOne()
    End Sub

    ''' <summary>Runs the action on the UI thread and waits for it.</summary>
    Public Sub Run(ByVal action As Action)
        If Host Is Nothing Then Start()
        Host.Invoke(action)
    End Sub

    ''' <summary>Starts the action on the UI thread, for one that shows a modal window.</summary>
    Public Sub Post(ByVal action As Action)
        If Host Is Nothing Then Start()
        Host.BeginInvoke(action)
    End Sub

    Public Function [Get](Of T)(ByVal f As Func(Of T)) As T
        Dim result As T
        Run(Sub() result = f())
        Return result
    End Function

    ''' <summary>
    ''' Queues answers for the next dialogs: a DialogResult for a message box, a String typed into
    ''' an input box (Nothing cancels it).
    ''' </summary>
    Public Sub Answer(ByVal ParamArray results() As Object)
        SyncLock Answers
            For Each r As Object In results
                Answers.Enqueue(r)
            Next
        End SyncLock
    End Sub

    Public Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 10)
        Dim until As Date = Now.AddSeconds(seconds)
        Do Until [Get](condition)
            If Now > until Then Throw New TimeoutException("condition not met")
            Thread.Sleep(100)
        Loop
    End Sub

    Private Sub AnswerDialogs(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            If Not f.Visible Then Continue For
            Dim kind As String = f.GetType.Name
            If kind <> "MessageBoxForm" AndAlso Not kind.Contains("InputBox") Then Continue For
            Dim answer As Object
            SyncLock Answers
                If Answers.Count = 0 Then Return
                answer = Answers.Dequeue
            End SyncLock
            If kind = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = CType(answer, DialogResult)
            Else
                Dim box As TextBox = AllControls(f).OfType(Of TextBox).First
                box.Text = CStr(answer)
                f.DialogResult = If(answer Is Nothing, DialogResult.Cancel, DialogResult.OK)
            End If
        Next
    End Sub

    Public Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    ''' <summary>
    ''' A new main window on fresh data: the files beside the program as the test left them, the
    ''' data sets emptied, as at a start of the program.
    ''' </summary>
    Public Function StartCalendar() As frmKalendar
        Dim f As frmKalendar = Nothing
        Run(Sub()
                setNastaveni = New dsNastaveni
                setDatabaze = New dsDatabaze
                setKalendar = New dsKalendar
                Synchronized = False
                f = Global.My.MyProject.Forms.frmKalendar
                f.Show()
            End Sub)
        Return f
    End Function

    Public Sub CloseCalendar(ByVal f As frmKalendar)
        Run(Sub() f.Close())
    End Sub

    Public Sub DeleteDataFiles()
        For Each name As String In {"KalendarSet.xml", "KalendarDat.xml", "kalendar.xml"}
            IO.File.Delete(IO.Path.Combine(Application.StartupPath, name))
        Next
    End Sub
End Module
