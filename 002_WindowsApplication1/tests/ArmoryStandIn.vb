Imports System.Diagnostics
Imports System.IO
Imports System.Net

''' <summary>
''' Starts stubs/armory_server.py on a free loopback port and makes it the proxy of every web
''' request, as http_proxy does when the program is started by hand.
''' </summary>
Public NotInheritable Class ArmoryStandIn
    Implements IDisposable

    Private ReadOnly _server As Process

    Public Sub New()
        Dim dir As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until File.Exists(Path.Combine(dir.FullName, "stubs", "armory_server.py"))
            dir = dir.Parent
        Loop
        Dim start As New ProcessStartInfo("python3", "-u stubs/armory_server.py --port 0") With {
            .WorkingDirectory = dir.FullName, .UseShellExecute = False, .RedirectStandardOutput = True}
        _server = Process.Start(start)
        Dim port As String = _server.StandardOutput.ReadLine().Split(":"c)(1)
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & port)
        ' The stand-in prints each request; reading them keeps its output from filling up.
        Dim drain As New System.Threading.Thread(Sub()
                                                     Do While _server.StandardOutput.ReadLine() IsNot Nothing
                                                     Loop
                                                 End Sub)
        drain.IsBackground = True
        drain.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not _server.HasExited Then _server.Kill()
    End Sub
End Class

<CollectionDefinition("viewer")>
Public Class ViewerCollection
    Implements ICollectionFixture(Of ArmoryStandIn)
End Class
