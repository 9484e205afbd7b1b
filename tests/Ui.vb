Imports System.Threading
Imports System.Runtime.ExceptionServices

''' <summary>
''' Runs everything that touches forms on one long-lived UI thread with its own message loop,
''' starts the program there once (through the trial notice, as a user does), and answers the
''' modal dialogs a test expects.
''' </summary>
Public Module Ui
    Private _host As Form
    Private _answers As New List(Of Func(Of Form, Boolean))
    ''' <summary>The button a message box gets pressed with.</summary>
    Public MessageAnswer As DialogResult = DialogResult.Yes
    ''' <summary>Folder that holds this run's settings (the per-user config folder).</summary>
    Public ReadOnly DataHome As String = Path.Combine(Path.GetTempPath(), "cydedor-tests-" & Process.GetCurrentProcess().Id)

    ''' <summary>A failure in a dialog's answer (the dialog was closed); Run throws it.</summary>
    Private _failure As Exception

    Public Sub Run(action As Action)
        If _host Is Nothing Then StartThread()
        Dim err As Exception = Nothing
        _host.Invoke(New MethodInvoker(Sub()
                                           Try
                                               action()
                                           Catch ex As Exception
                                               err = ex
                                           End Try
                                       End Sub))
        If err Is Nothing Then err = Interlocked.Exchange(_failure, Nothing)
        If err IsNot Nothing Then ExceptionDispatchInfo.Capture(err).Throw()
    End Sub

    Public Function Run(Of T)(f As Func(Of T)) As T
        Dim r As T
        Run(Sub() r = f())
        Return r
    End Function

    ''' <summary>Adds an answer for modal dialogs: it returns True when it handled the form.</summary>
    Public Sub Answer(handler As Func(Of Form, Boolean))
        SyncLock _answers
            _answers.Insert(0, handler)
        End SyncLock
    End Sub

    ''' <summary>Handles the next modal dialog of type T once, on the UI thread (e.g. fill it in and press OK).</summary>
    Public Sub OnDialog(Of T As Form)(handler As Action(Of T))
        Dim done As Boolean = False
        Answer(Function(f)
                   If done OrElse Not TypeOf f Is T Then Return False
                   done = True
                   handler(DirectCast(f, T))
                   Return True
               End Function)
    End Sub

    ''' <summary>A new folder under the temp folder holding the named files (with a few bytes each).</summary>
    Public Function NewFolder(ParamArray names() As String) As String
        Dim dir = Path.Combine(Path.GetTempPath(), "cydedor-" & Guid.NewGuid().ToString("N").Substring(0, 8))
        Directory.CreateDirectory(dir)
        For Each n In names
            Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(dir, n)))
            File.WriteAllText(Path.Combine(dir, n), n)
        Next
        Return dir
    End Function

    ''' <summary>Empties the main list and loads a file or folder as a drop does.</summary>
    Public Sub LoadIntoList(path As String, Optional subfolders As Boolean = False)
        Run(Sub()
                App.AppState.MainForm.lstFiles.Items.Clear()
                App.FileList.LoadFiles(path, subfolders)
                App.AppState.MainForm.refreshPreview()
            End Sub)
    End Sub

    ''' <summary>Column c of every row of the main list, in list order.</summary>
    Public Function Column(c As Integer) As String()
        Return Run(Function() App.AppState.MainForm.lstFiles.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(c).Text).ToArray())
    End Function

    Public Sub ClearAnswers()
        SyncLock _answers
            _answers.Clear()
        End SyncLock
    End Sub

    ''' <summary>Starts the program once: its main window, with the settings under DataHome.</summary>
    Public Sub StartProgram()
        If Run(Function() App.AppState.MainForm.Visible) Then Return
        Run(Sub()
                App.AppState.MainForm.Show()
                ' The xunit runner's own arguments reach the program's command line: drop them.
                App.AppState.MainForm.lstFiles.Items.Clear()
                App.AppState.MainForm.refreshPreview()
            End Sub)
    End Sub

    Private Sub StartThread()
        Directory.CreateDirectory(DataHome)
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", DataHome)
        Dim ready As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                _host = New Form With {.ShowInTaskbar = False}
                                Dim h = _host.Handle
                                Dim timer As New Windows.Forms.Timer With {.Interval = 100}
                                AddHandler timer.Tick, AddressOf AnswerDialogs
                                timer.Start()
                                ready.Set()
                                Application.Run()
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        ready.WaitOne()
    End Sub

    Private _seen As New Dictionary(Of Form, Date)
    Private _busy As New HashSet(Of Form)
    Private _active As New HashSet(Of Form)

    ''' <summary>
    ''' Answers each modal dialog once the window manager has activated it (so its Activated
    ''' handlers have run, as for a user), outside the timer's tick, so that dialogs it opens in
    ''' turn are answered too.
    ''' </summary>
    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        Dim open = Application.OpenForms.Cast(Of Form)().ToList()
        For Each f In _seen.Keys.Except(open).ToList()
            _seen.Remove(f)
            _active.Remove(f)
        Next
        For Each f As Form In open
            If Not f.Visible OrElse Not f.Modal OrElse _busy.Contains(f) Then Continue For
            If Not _seen.ContainsKey(f) Then _seen(f) = Now
            If Form.ActiveForm Is f Then
                ' Mono reports the form active a moment before it raises Activated: answer from the next tick.
                If _active.Add(f) Then Continue For
            Else
                _active.Remove(f)
                ' Not activated by the window manager within a second: click into it, as a user would.
                If (Now - _seen(f)).TotalSeconds > 1 Then f.Activate()
                If (Now - _seen(f)).TotalSeconds < 3 Then Continue For
            End If
            _busy.Add(f)
            Dim dialog = f
            _host.BeginInvoke(New MethodInvoker(Sub()
                                                    Try
                                                        AnswerDialog(dialog)
                                                    Finally
                                                        _busy.Remove(dialog)
                                                    End Try
                                                End Sub))
        Next
    End Sub

    Private Sub AnswerDialog(f As Form)
        If Not f.Visible Then Return
        Dim handlers As List(Of Func(Of Form, Boolean))
        SyncLock _answers
            handlers = _answers.ToList()
        End SyncLock
        Try
            If handlers.Any(Function(h) h(f)) Then Return
        Catch ex As Exception
            ' A failed check in an answer: close the dialog, so the test ends with the failure.
            Interlocked.CompareExchange(_failure, ex, Nothing)
            If f.Visible Then f.Close()
            Return
        End Try
        If TypeOf f Is frmInfo Then
            ' The trial notice: wait out its countdown, then continue.
            Dim wait = DirectCast(f, frmInfo).cmdWait
            If wait.Enabled Then wait.PerformClick()
        ElseIf TypeOf f Is frmEndTest Then
            ' The end-of-trial notice shown when the demo closes.
            PressButton(f, DialogResult.Cancel)
        ElseIf f.GetType().Name = "MessageBoxForm" Then
            ' Mono's message box buttons carry no reliable DialogResult: set the answer itself.
            f.DialogResult = MessageAnswer
        End If
    End Sub

    ''' <summary>Presses the button of a dialog that returns the given result.</summary>
    Public Sub PressButton(f As Form, result As DialogResult)
        For Each b In AllControls(f).OfType(Of Button)()
            If b.DialogResult = result Then b.PerformClick() : Return
        Next
        f.DialogResult = result
    End Sub

    ''' <summary>Raises an event of target as Windows Forms does, through its protected On... method.</summary>
    Public Sub Raise(target As Object, onName As String, args As EventArgs)
        target.GetType().GetMethod(onName, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, {args.GetType()}, Nothing).Invoke(target, {args})
    End Sub

    ''' <summary>
    ''' An answer for the next file dialog (Mono's own form): from the home folder (it opens on the
    ''' desktop folder, which does not exist here), each path typed into its name box and accepted.
    ''' </summary>
    Public Function FileDialogAnswer(ParamArray paths() As String) As Func(Of Form, Boolean)
        Dim done = False
        Return Function(f)
                   If done OrElse f.GetType().Name <> "DialogForm" Then Return False
                   done = True
                   Raise(AllControls(f).First(Function(c) c.Text = "Personal"), "OnClick", EventArgs.Empty)
                   For Each p In paths
                       AllControls(f).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = p
                       f.AcceptButton.PerformClick()
                   Next
                   Return True
               End Function
    End Function

    Public Iterator Function AllControls(parent As Control) As IEnumerable(Of Control)
        For Each c As Control In parent.Controls
            Yield c
            For Each d In AllControls(c)
                Yield d
            Next
        Next
    End Function
End Module

<CollectionDefinition("Program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of ProgramFixture)
End Class

''' <summary>Starts the program for the tests of the collection, and closes it as a user does.</summary>
Public Class ProgramFixture
    Implements IDisposable

    Public Sub New()
        Ui.StartProgram()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.MessageAnswer = DialogResult.No
        Ui.Run(Sub()
                   App.AppState.MainForm.Close()
                   Application.ExitThread()
               End Sub)
    End Sub
End Class
