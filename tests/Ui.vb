Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one UI thread, as the program does, and answers the modal windows
''' (dialogs and message boxes) that they open, in the order the test queued the answers.
''' </summary>
Public NotInheritable Class Ui
    Private Shared marshal As Control
    Private Shared ReadOnly answers As New Queue(Of Func(Of Form, DialogResult))
    Private Shared ReadOnly handled As New HashSet(Of Form)
    Private Shared answerFailure As Exception
    ''' <summary>Each modal window that opened: a message box by its message, a form by its title.</summary>
    Public Shared ReadOnly Seen As New List(Of String)

    Shared Sub New()
        ' The thread must not touch this class's shared fields before this constructor ends.
        Dim ready As New ManualResetEvent(False)
        Dim host As Control = Nothing
        Dim thread As New Thread(
            Sub()
                host = New Control()
                Dim handle As IntPtr = host.Handle
                Dim timer As New System.Windows.Forms.Timer With {.Interval = 40}
                AddHandler timer.Tick, AddressOf Answer
                timer.Start()
                ready.Set()
                Application.Run()
            End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.IsBackground = True
        thread.Start()
        ready.WaitOne()
        marshal = host
    End Sub

    ''' <summary>Runs the body on the UI thread; each modal window it opens gets the next queued answer, or Cancel.</summary>
    Public Shared Sub Run(ByVal body As Action, ParamArray ByVal replies As Func(Of Form, DialogResult)())
        SyncLock answers
            answers.Clear()
            Seen.Clear()
            For Each given In replies
                answers.Enqueue(given)
            Next
        End SyncLock
        Dim failure As Exception = Nothing
        answerFailure = Nothing
        marshal.Invoke(New Action(
            Sub()
                Try
                    body()
                    Application.DoEvents()
                Catch ex As Exception
                    failure = ex
                Finally
                    If WindowsApplication1.My.MyProject.Forms.m_HlavniForm IsNot Nothing Then CloseMain()
                    For Each left As Form In Application.OpenForms.Cast(Of Form)().ToList()
                        left.Close()
                    Next
                End Try
            End Sub))
        If failure Is Nothing Then failure = answerFailure
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>An answer that only closes the window with the given result.</summary>
    Public Shared Function Reply(ByVal result As DialogResult) As Func(Of Form, DialogResult)
        Return Function(form) result
    End Function

    ''' <summary>
    ''' An answer that works in the window as a user does, once it is open: the windows that
    ''' this opens in turn get the next answers. A failure closes the window and fails the test.
    ''' </summary>
    Public Shared Function Within(Of T As Form)(ByVal script As Action(Of T)) As Func(Of Form, DialogResult)
        Return Function(form)
                   form.BeginInvoke(New Action(
                       Sub()
                           Try
                               script(DirectCast(form, T))
                           Catch ex As Exception
                               answerFailure = ex
                               form.Close()
                           End Try
                       End Sub))
                   Return DialogResult.None
               End Function
    End Function

    ''' <summary>An answer that fills the dialog and then clicks its OK button.</summary>
    Public Shared Function Fill(Of T As Form)(ByVal filling As Action(Of T)) As Func(Of Form, DialogResult)
        Return Within(Of T)(Sub(form)
                                filling(form)
                                DirectCast(form.AcceptButton, Button).PerformClick()
                            End Sub)
    End Function

    Private Shared Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        ' Only the newest modal window takes input; the older ones wait for it.
        Dim form As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If form IsNot Nothing AndAlso Not handled.Contains(form) Then
            handled.Add(form)
            Seen.Add(MessageOf(form))
            Dim result As DialogResult = DialogResult.Cancel
            Try
                SyncLock answers
                    If answers.Count > 0 Then result = answers.Dequeue()(form)
                End SyncLock
            Catch ex As Exception
                ' A wrong answer must not leave the window open: it fails the test instead.
                answerFailure = ex
                result = DialogResult.Cancel
            End Try
            If result <> DialogResult.None Then form.DialogResult = result
        End If
    End Sub

    Private Shared Function MessageOf(ByVal form As Form) As String
        Dim field As FieldInfo = form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return If(field Is Nothing, form.Text, CStr(field.GetValue(form)))
    End Function

    ''' <summary>
    ''' Starts the main window as the program does (its default instance) in a new empty working
    ''' folder, with database.dat holding the given lines, if given.
    ''' </summary>
    Public Shared Function StartMain(Optional ByVal database As String() = Nothing) As WindowsApplication1.HlavniForm
        Dim folder As String = Path.Combine(Path.GetTempPath(), "ekoureni-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Directory.SetCurrentDirectory(folder)
        If database IsNot Nothing Then File.WriteAllText(Path.Combine(folder, "database.dat"), String.Join(vbCrLf, database))
        Dim main As WindowsApplication1.HlavniForm = WindowsApplication1.My.MyProject.Forms.HlavniForm
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>Closes the main window as the user does and lets the next test start a new one.</summary>
    Public Shared Sub CloseMain()
        Dim main As WindowsApplication1.HlavniForm = WindowsApplication1.My.MyProject.Forms.HlavniForm
        main.Close()
        Dim mutex = CType(GetType(WindowsApplication1.HlavniForm).GetField("appMutex", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(main), Mutex)
        mutex.Dispose()
        WindowsApplication1.My.MyProject.Forms.HlavniForm = Nothing
    End Sub
End Class
