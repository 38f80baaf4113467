Imports System.Reflection
Imports System.Threading

''' <summary>
''' Starts the program as its own start does (My.MyApplication.Main) and lets a test act on its
''' windows as a user's clicks and keys would. Windows Forms under Mono keeps one thread for the
''' whole process, so every start runs on the same thread, one after the other.
''' </summary>
Public NotInheritable Class Viewer
    Implements IDisposable

    Private Shared _program As MethodInfo
    Private Shared _invoker As Control
    Private Shared ReadOnly _start As New AutoResetEvent(False)
    Private Shared ReadOnly _ended As New ManualResetEvent(True)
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
                                         _program.Invoke(Nothing, New Object() {New String() {}})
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
        For i As Integer = 1 To 400
            Dim shown As Form = OpenWindows().FirstOrDefault(Function(f) f.Name = name AndAlso f.Visible)
            If shown IsNot Nothing Then Return shown
            Thread.Sleep(50)
        Next
        Throw New TimeoutException("no window " & name)
    End Function

    Public Function OpenWindows() As Form()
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
        Thread.Sleep(300)
        _invoker.Invoke(New Action(Sub() Application.DoEvents()))
    End Sub

    ''' <summary>Types into the focused control of the active window, as a user would.</summary>
    Public Sub Type(ByVal keys As String)
        _invoker.Invoke(New Action(Sub() SendKeys.SendWait(keys)))
    End Sub

    ''' <summary>Whether the program has ended.</summary>
    Public Function Ended() As Boolean
        Return _ended.WaitOne(10000)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not _ended.WaitOne(0) Then
            _invoker.Invoke(New Action(Sub() Application.Exit()))
            _ended.WaitOne(10000)
        End If
    End Sub
End Class
