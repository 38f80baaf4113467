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
    Private Shared _invoker As Control
    Private Shared ReadOnly _start As New AutoResetEvent(False)
    Private Shared ReadOnly _ended As New ManualResetEvent(True)
    Private Shared _failure As Exception
    Public ReadOnly Main As Form

    Public Sub New(ByVal program As Assembly)
        If _invoker Is Nothing Then
            Dim ready As New ManualResetEvent(False)
            Dim ui As New Thread(Sub()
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
                                 End Sub)
            ui.SetApartmentState(ApartmentState.STA)
            ui.IsBackground = True
            ui.Start()
            ready.WaitOne()
        End If
        _program = program.GetType("WindowsApplication1.My.MyApplication").GetMethod("Main", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic)
        _ended.Reset()
        _start.Set()
        Main = Window("Form1")
        Pause()
    End Sub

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
        Return DirectCast(_invoker.Invoke(New Func(Of Form())(Function() Application.OpenForms.Cast(Of Form)().ToArray())), Form())
    End Function

    ''' <summary>
    ''' Runs on the program's thread and waits for it, then gives the program a user's pause to
    ''' finish what it started, such as loading pictures.
    ''' </summary>
    Public Sub Run(ByVal action As Action)
        _invoker.Invoke(action)
        Pause()
    End Sub

    ''' <summary>Runs on the program's thread without waiting, for what opens a modal window.</summary>
    Public Sub Start(ByVal action As Action)
        _invoker.BeginInvoke(action)
    End Sub

    Private Sub Pause()
        If _ended.WaitOne(300) Then Return
        _invoker.Invoke(New Action(Sub() Application.DoEvents()))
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
            _invoker.Invoke(New Action(Sub()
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
