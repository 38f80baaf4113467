Imports System.Reflection
Imports System.Threading

''' <summary>
''' Starts the program as its own start does (My.MyApplication.Main) and lets a test act on its
''' windows as a user's clicks and typing would. Windows Forms under Mono keeps one thread for the
''' whole process, so every start runs on the same thread, one after the other.
''' </summary>
Public NotInheritable Class Viewer
    Implements IDisposable

    Private Shared _program As MethodInfo
    Private Shared _ui As Thread
    Private Shared _invoker As Control
    ''' <summary>How long a test waits for the program's thread, in milliseconds.</summary>
    Private Const Limit As Integer = 60000
    Private Shared ReadOnly _start As New AutoResetEvent(False)
    Private Shared ReadOnly _ended As New ManualResetEvent(True)
    Private Shared _failure As Exception
    Public ReadOnly Main As Form

    Public Sub New(ByVal program As Assembly)
        _ended.Reset()
        If _ui Is Nothing Then
            Dim ready As New ManualResetEvent(False)
            _ui = New Thread(Sub()
                                 Try
                                     _invoker = New Control()
                                     _invoker.CreateControl()
                                     ready.Set()
                                     Do
                                         _start.WaitOne()
                                         Try
                                             _program.Invoke(Nothing, New Object() {New String() {}})
                                         Catch ex As TargetInvocationException
                                             _failure = ex.InnerException
                                         End Try
                                         _ended.Set()
                                     Loop
                                 Catch ex As Exception
                                     _failure = ex
                                 End Try
                             End Sub)
            _ui.SetApartmentState(ApartmentState.STA)
            _ui.IsBackground = True
            _ui.Start()
            Await(ready)
        End If
        If Not _ui.IsAlive Then Throw Failure("the program's thread has ended")
        _program = program.GetType("WindowsApplication1.My.MyApplication").GetMethod("Main", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic)
        _start.Set()
        Main = Window("Form1")
        Pause()
    End Sub

    Private Shared Function Failure(ByVal message As String) As Exception
        Return New InvalidOperationException(message, _failure)
    End Function

    ''' <summary>
    ''' Waits until done is set. Fails with the program's reason when the program ends first, when
    ''' its thread has ended, and when that thread does not answer within the limit.
    ''' </summary>
    Private Shared Sub Await(ByVal done As WaitHandle)
        For waited As Integer = 0 To Limit Step 100
            Select Case WaitHandle.WaitAny({done, _ended}, 100)
                Case 0 : Return
                Case 1 : Throw Failure("the program has ended")
            End Select
            If Not _ui.IsAlive Then Throw Failure("the program's thread has ended")
        Next
        Throw Failure("the program's thread did not answer")
    End Sub

    ''' <summary>Runs on the program's thread and waits for it.</summary>
    Private Shared Function Invoke(ByVal action As [Delegate]) As Object
        Dim result As IAsyncResult = _invoker.BeginInvoke(action)
        Await(result.AsyncWaitHandle)
        Return _invoker.EndInvoke(result)
    End Function

    ''' <summary>Waits until a window of that name is shown.</summary>
    Public Function Window(ByVal name As String) As Form
        Return Window(Function(f) f.Name = name)
    End Function

    ''' <summary>Waits until a modal window, such as a file dialog or a message box, is shown.</summary>
    Public Function Dialog() As Form
        Return Window(Function(f) f.Modal)
    End Function

    Private Function Window(ByVal wanted As Func(Of Form, Boolean)) As Form
        For i As Integer = 1 To 200
            Dim shown As Form = OpenWindows().FirstOrDefault(Function(f) f.Visible AndAlso wanted(f))
            If shown IsNot Nothing Then Return shown
            Thread.Sleep(50)
        Next
        Throw New TimeoutException("the window was not shown")
    End Function

    Private Function OpenWindows() As Form()
        Return DirectCast(Invoke(New Func(Of Form())(Function() Application.OpenForms.Cast(Of Form)().ToArray())), Form())
    End Function

    ''' <summary>
    ''' Runs on the program's thread and waits for it, then gives the program a user's pause to
    ''' finish what it started, such as loading pictures.
    ''' </summary>
    Public Sub Run(ByVal action As Action)
        Invoke(action)
        Pause()
    End Sub

    ''' <summary>Runs on the program's thread without waiting, for what opens a modal window.</summary>
    Public Sub Start(ByVal action As Action)
        _invoker.BeginInvoke(action)
    End Sub

    Private Sub Pause()
        If _ended.WaitOne(300) Then Return
        Invoke(New Action(Sub() Application.DoEvents()))
    End Sub

    ''' <summary>
    ''' Makes these file dialogs open in the folder. Otherwise Mono opens them in the folder they showed
    ''' last, which it keeps for the user; when an earlier run's folder is gone, the dialog stops to say
    ''' so, and an answer would wait.
    ''' </summary>
    Public Sub OpenDialogsIn(ByVal folder As String, ByVal ParamArray dialogs As FileDialog())
        Run(Sub() Array.ForEach(dialogs, Sub(d) d.InitialDirectory = folder))
    End Sub

    ''' <summary>
    ''' Answers a dialog as a user would: types the text into its focused box, if any, and presses
    ''' its button of that caption. (Under Xvfb with no window manager the dialog never becomes the
    ''' active window, so keys sent to it would go astray.)
    ''' </summary>
    Public Sub Answer(ByVal dialog As Form, ByVal text As String, ByVal button As String)
        Run(Sub()
                If text IsNot Nothing Then dialog.ActiveControl.Text = text
                dialog.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = button).PerformClick()
            End Sub)
    End Sub

    ''' <summary>Whether the program has ended.</summary>
    Public Function Ended() As Boolean
        Return _ended.WaitOne(10000)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not _ended.WaitOne(0) Then
            Invoke(New Action(Sub()
                                  For Each open As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToArray()
                                      open.Close()
                                  Next
                                  Application.Exit()
                              End Sub))
            _ended.WaitOne(10000)
        End If
        Dim failure As Exception = _failure
        _failure = Nothing
        If failure IsNot Nothing Then Throw New InvalidOperationException("the program failed", failure)
    End Sub
End Class
