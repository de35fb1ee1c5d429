Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program as its entry point does (My.MyApplication, main form frm_login) on a thread of
''' its own, and lets a test act on its forms there. Message boxes and dialogs are answered by the
''' test: Act returns once its action has finished or has opened a new modal window.
''' </summary>
Public Class Program
    Implements IDisposable

    Public Shared ReadOnly Work As String = Environment.GetEnvironmentVariable("AWK_WORK")
    Public Shared ReadOnly Site As String = Path.Combine(Work, "www", "awk")
    Private anchor As Control
    Private ReadOnly thread As Thread
    Private ReadOnly pending As New List(Of ManualResetEventSlim)
    Private failure As Exception

    Public Sub New()
        Dim ready As New ManualResetEventSlim()
        thread = New Thread(Sub()
                                anchor = New Control()
                                anchor.CreateControl()
                                AddHandler Application.ThreadException, Sub(s, e) failure = e.Exception
                                ready.Set()
                                Try
                                    AppDomain.CurrentDomain.ExecuteAssembly(GetType(Automatik_Webpage_Konfig.frm_login).Assembly.Location)
                                Finally
                                    ' Forms that the program opened after its loop was told to quit
                                    ' go with the thread, on the thread that made them.
                                    For Each f As Form In Forms(visibleOnly:=False).Where(Function(x) Not x.InvokeRequired)
                                        f.Dispose()
                                    Next
                                    anchor.Dispose()
                                End Try
                            End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.IsBackground = True
        thread.Start()
        ready.Wait()
        WaitFor(Function() Form("frm_login") IsNot Nothing)
    End Sub

    ''' <summary>The open forms; the list is read under the lock that Mono takes when it changes it.</summary>
    Public Shared Function Forms(Optional ByVal visibleOnly As Boolean = True) As Form()
        Dim all() As Form
        SyncLock Application.OpenForms
            all = Application.OpenForms.Cast(Of Form)().ToArray()
        End SyncLock
        Return all.Where(Function(f) Not visibleOnly OrElse (f.Visible AndAlso Not f.IsDisposed)).ToArray()
    End Function

    Public Function Form(ByVal name As String) As Form
        Return Forms().FirstOrDefault(Function(f) f.Name = name)
    End Function

    Public Function Ctl(ByVal formName As String, ByVal name As String) As Object
        Return Form(formName).Controls.Find(name, True)(0)
    End Function

    Public Shared Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 30)
        Dim until As Date = Date.Now.AddSeconds(seconds)
        Do Until condition()
            If Date.Now > until Then Throw New TimeoutException("waited in vain; open: " & String.Join(", ", Forms().Select(Function(f) f.Name & " '" & f.Text & "'")))
            Thread.Sleep(50)
        Loop
    End Sub

    Private Shared Function Modals() As Form()
        Return Forms().Where(Function(f) f.Modal).ToArray()
    End Function

    ''' <summary>Reads a value on the program's thread.</summary>
    Public Function Read(Of T)(ByVal getter As Func(Of T)) As T
        Return CType(anchor.Invoke(getter), T)
    End Function

    Public Sub Act(ByVal action As Action)
        Dim before() As Form = Modals()
        Dim done As New ManualResetEventSlim()
        pending.Add(done)
        anchor.BeginInvoke(New MethodInvoker(Sub()
                                                 Try
                                                     action()
                                                 Catch ex As Exception
                                                     failure = ex
                                                 Finally
                                                     done.Set()
                                                 End Try
                                             End Sub))
        WaitFor(Function() done.IsSet OrElse Modals().Except(before).Any())
        Check()
    End Sub

    ''' <summary>Clicks a button as a user would, or raises the Click event of another control.</summary>
    Public Sub Click(ByVal formName As String, ByVal name As String)
        Act(Sub()
                Dim target As Control = Ctl(formName, name)
                If TypeOf target Is Button Then
                    CType(target, Button).PerformClick()
                Else
                    GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, New Object() {EventArgs.Empty})
                End If
            End Sub)
    End Sub

    Public Sub SetText(ByVal formName As String, ByVal name As String, ByVal text As String)
        Act(Sub() Ctl(formName, name).Text = text)
    End Sub

    Public Sub Choose(ByVal formName As String, ByVal name As String, ByVal item As String)
        Act(Sub()
                Dim list As Object = Ctl(formName, name)
                list.SelectedIndex = list.Items.IndexOf(item)
            End Sub)
    End Sub

    Public Function Text(ByVal formName As String, ByVal name As String) As String
        Return Read(Function() CStr(Ctl(formName, name).Text))
    End Function

    Public Function Items(ByVal formName As String, ByVal name As String) As String()
        Return Read(Function() CType(Ctl(formName, name).Items, IList).Cast(Of Object).Select(Function(o) o.ToString()).ToArray())
    End Function

    Private Shared Function Window(ByVal typeName As String) As Form
        Dim found As Form = Nothing
        WaitFor(Function()
                    found = Forms().FirstOrDefault(Function(f) f.GetType().Name = typeName)
                    Return found IsNot Nothing
                End Function)
        Return found
    End Function

    ''' <summary>Answers the open file dialog with the given files.</summary>
    Public Sub PickFiles(ByVal ParamArray files() As String)
        Dim found As Form = Window("DialogForm")
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim dialog As Object = found.GetType().GetField("owner", flags).GetValue(found)
        GetType(FileDialog).GetField("fileNames", flags).SetValue(dialog, files)
        GetType(FileDialog).GetField("disable_form_closed_event", flags).SetValue(dialog, True)
        Act(Sub() found.DialogResult = DialogResult.OK)
    End Sub

    ''' <summary>Waits for a message box, answers it and returns its caption and text.</summary>
    Public Function Box(Optional ByVal answer As DialogResult = DialogResult.OK) As String
        Dim found As Form = Window("MessageBoxForm")
        Dim message As String = found.Text & ": " & CStr(found.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(found))
        Act(Sub() found.DialogResult = answer)
        Return message
    End Function

    ''' <summary>Waits until every action started so far has finished.</summary>
    Public Sub Idle()
        WaitFor(Function() pending.All(Function(p) p.IsSet))
        Check()
    End Sub

    Private Sub Check()
        If failure IsNot Nothing Then
            Dim ex As Exception = failure
            failure = Nothing
            Throw New Exception("the program failed: " & ex.ToString(), ex)
        End If
    End Sub

    Public Sub Login(ByVal domain As String, ByVal user As String, ByVal password As String)
        SetText("frm_login", "txt_domain", domain)
        SetText("frm_login", "txt_user", user)
        SetText("frm_login", "txt_psw", password)
        Click("frm_login", "btn_login")
    End Sub

    ''' <summary>Logs in as the sample account with every feature and opens a form from frm_select.</summary>
    Public Sub Open(ByVal button As String, ByVal formName As String)
        Login("localhost", "max", "geheim")
        WaitFor(Function() Form("frm_select") IsNot Nothing)
        Click("frm_select", button)
        WaitFor(Function() Form(formName) IsNot Nothing)
    End Sub

    ''' <summary>
    ''' Ends the program's message loop on its thread. ExitThread disposes the thread's forms, but
    ''' Mono posts its quit to the loop's main form, gone by then, or to the queue of the process's
    ''' first window thread; so the quit is posted to the anchor's window, on the program's queue.
    ''' </summary>
    Private Sub Quit()
        Application.ExitThread()
        Dim winforms As Reflection.Assembly = GetType(Form).Assembly
        Dim wmQuit As Object = [Enum].ToObject(winforms.GetType("System.Windows.Forms.Msg"), &H12)
        Dim post As Reflection.MethodInfo = winforms.GetType("System.Windows.Forms.XplatUI").GetMethod("PostMessage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static, Nothing, {GetType(IntPtr), wmQuit.GetType(), GetType(IntPtr), GetType(IntPtr)}, Nothing)
        post.Invoke(Nothing, {anchor.Handle, wmQuit, IntPtr.Zero, IntPtr.Zero})
    End Sub

    ''' <summary>
    ''' Ends the program's thread before the next test starts one. A modal loop open at that moment
    ''' takes the quit for itself and the code after it may open forms again, so this is repeated
    ''' until the thread has ended. No form is touched from this thread.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        WaitFor(Function()
                    If Not thread.IsAlive Then Return True
                    Try
                        anchor.BeginInvoke(New MethodInvoker(AddressOf Quit))
                    Catch ex As Exception When TypeOf ex Is ObjectDisposedException OrElse TypeOf ex Is InvalidOperationException
                        ' The anchor has gone: the thread is ending.
                    End Try
                    Return thread.Join(1000)
                End Function)
    End Sub
End Class
