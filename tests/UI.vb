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
    Private ReadOnly Unanswered As New Dictionary(Of Form, Date)

    Private Sub Start()
        ' A request to close left in the shared memory by an earlier run would close every window.
        IO.File.Delete(IO.Path.Combine(IO.Path.GetTempPath, "ZJS"))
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
    ''' Queues answers for the next dialogs: a DialogResult for a message box or a colour dialog,
    ''' a String typed into an input box (Nothing cancels it) or a file name for a file dialog.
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

            ' Mono's InputBox is a plain Form.
            If kind <> "MessageBoxForm" AndAlso kind <> "DialogForm" AndAlso f.GetType IsNot GetType(Form) Then Continue For
            Dim answer As Object = DialogResult.Cancel
            SyncLock Answers
                If Answers.Count > 0 Then
                    answer = Answers.Dequeue
                ElseIf Not Unanswered.ContainsKey(f) Then
                    Unanswered(f) = Now
                    Continue For
                ElseIf Now < Unanswered(f).AddSeconds(5) Then
                    Continue For
                End If
            End SyncLock
            ' A dialog that no test expected is cancelled after a while, so that its test fails
            ' instead of waiting for ever.
            If kind = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = CType(answer, DialogResult)
            ElseIf kind = "DialogForm" AndAlso TypeOf answer Is String Then
                ' A file dialog: the name goes into its editable box, then Open or Save.
                AllControls(f).OfType(Of ComboBox).First(Function(c) c.DropDownStyle <> ComboBoxStyle.DropDownList).Text = CStr(answer)
                AllControls(f).OfType(Of Button).First(Function(b) b.Text = "Open" Or b.Text = "Save").PerformClick()
            ElseIf kind = "DialogForm" Then
                AllControls(f).OfType(Of Button).First(Function(b) b.Text = CType(answer, DialogResult).ToString).PerformClick()
            Else
                Messages.Add(AllControls(f).OfType(Of Label).First.Text)
                Dim typed As String = TryCast(answer, String)
                AllControls(f).OfType(Of TextBox).First.Text = typed
                AllControls(f).OfType(Of Button).First(Function(b) b.Text = If(typed Is Nothing, "Cancel", "OK")).PerformClick()
            End If
        Next
    End Sub

    Public Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    ''' <summary>
    ''' A new main window, as at a start of the program: the data sets emptied, the files beside
    ''' the program deleted first unless the test keeps them.
    ''' </summary>
    Public Function StartCalendar(Optional ByVal fresh As Boolean = True) As frmKalendar
        Dim f As frmKalendar = Nothing
        For Each open As frmKalendar In [Get](Function() Application.OpenForms.OfType(Of frmKalendar).ToList)
            CloseCalendar(open)
        Next
        If fresh Then DeleteDataFiles()
        Run(Sub()
                setNastaveni = New dsNastaveni
                setDatabaze = New dsDatabaze
                setKalendar = New dsKalendar
                Synchronized = False
                xmlRemote = ""
                RemoteXmlName = "KalendarRem.xml"
                f = Global.My.MyProject.Forms.frmKalendar
                f.Show()
            End Sub)
        Return f
    End Function

    ''' <summary>
    ''' Closes the dialogs a test left open, then the main window as Konec does. The dialogs are
    ''' disposed with it: left to Mono's finalizer they fail at the end of the run.
    ''' </summary>
    Public Sub CloseCalendar(ByVal f As frmKalendar)
        Run(Sub()
                For Each d As Form In Dialogs.AsEnumerable.Reverse
                    d.Close()
                Next
            End Sub)
        WaitFor(Function() Dialogs.All(Function(d) Not d.Visible))
        Run(Sub()
                f.Close()
                For Each d As Form In Dialogs
                    d.Dispose()
                Next
                Dialogs.Clear()
            End Sub)
    End Sub

    Private ReadOnly Dialogs As New List(Of Form)

    ''' <summary>Waits for a window of the program to show and returns it.</summary>
    Public Function Dialog(Of T As Form)() As T
        WaitFor(Function() OpenForm(Of T)() IsNot Nothing AndAlso OpenForm(Of T)().Visible)
        Dim d As T = [Get](Function() OpenForm(Of T)())
        If Not Dialogs.Contains(d) Then Dialogs.Add(d)
        Return d
    End Function

    ''' <summary>Opens a dialog from the main window's menu and waits for it.</summary>
    Public Function Open(Of T As Form)(ByVal item As ToolStripMenuItem) As T
        Post(Sub() item.PerformClick())
        Return Dialog(Of T)()
    End Function

    Public Sub DeleteDataFiles()
        For Each name As String In {"KalendarSet.xml", "KalendarDat.xml", "kalendar.xml"}
            IO.File.Delete(IO.Path.Combine(Application.StartupPath, name))
        Next
    End Sub
End Module

''' <summary>
''' Mouse and key events as the window system raises them, and the program run as its own process.
''' </summary>
Public Module Raise
    Public Sub Mouse(ByVal c As Control, ByVal handler As String, ByVal button As MouseButtons, Optional ByVal delta As Integer = 0)
        c.GetType.GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {GetType(MouseEventArgs)}, Nothing) _
            .Invoke(c, {New MouseEventArgs(button, 1, 5, 5, delta)})
    End Sub

    ''' <summary>A click on a control or a tool strip item, without opening its drop-down.</summary>
    Public Sub Click(ByVal c As Object)
        c.GetType.GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>The Delete key pressed in a grid, on its selected rows.</summary>
    Public Sub DeleteKey(ByVal grid As DataGridView, ByVal row As Integer)
        grid.CurrentCell = grid.Rows(row).Cells(0)
        grid.Rows(row).Selected = True
        GetType(DataGridView).GetMethod("ProcessDataGridViewKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {New KeyEventArgs(Keys.Delete)})
    End Sub

    Public Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).FirstOrDefault
    End Function

    Public Function DataFile(ByVal name As String) As String
        Return IO.Path.Combine(Application.StartupPath, name)
    End Function

    ''' <summary>Starts Kalendar.exe as a user does, in its own process.</summary>
    Public Function StartProgram(ByVal ParamArray args() As String) As Process
        Return Process.Start(New ProcessStartInfo("mono", String.Join(" ", {DataFile("Kalendar.exe")}.Concat(args))) With {.UseShellExecute = False})
    End Function

    ''' <summary>Waits for a window of that title and presses a key in it, as a user would.</summary>
    Public Sub PressIn(ByVal title As String, ByVal key As String)
        ' xdotool matches titles as plain text here: give an ASCII part of the title.
        Dim id As String = Nothing
        Dim until As Date = Now.AddSeconds(20)
        Do While String.IsNullOrEmpty(id)
            If Now > until Then Throw New TimeoutException("no window " & title)
            Thread.Sleep(200)
            Dim search As Process = Process.Start(New ProcessStartInfo("xdotool", "search --onlyvisible --name """ & title & """") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
            id = search.StandardOutput.ReadLine
            search.WaitForExit()
        Loop
        Process.Start("xdotool", "windowfocus " & id).WaitForExit()
        Process.Start("xdotool", "key " & key).WaitForExit()
    End Sub
End Module
