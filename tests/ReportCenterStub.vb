Imports System.IO

''' <summary>
''' Starts the report-center stand-in (stubs/ReportCenter) on a free port with a data folder of
''' its own, and points the program's server-list setting at it.
''' </summary>
Public Class ReportCenterStub
    Implements IDisposable

    Public ReadOnly Data As String = Path.Combine(Path.GetTempPath(), "ReportCenter-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Port As Integer = FreePort()
    Public ReadOnly Log As New List(Of String)
    Private ReadOnly m_Process As Process

    Public Sub New(Optional ByVal Identity As String = "")
        Directory.CreateDirectory(Data)
        Dim Exe As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/ReportCenter/bin/Debug/net48/ReportCenter.exe"))
        m_Process = New Process With {.StartInfo = New ProcessStartInfo("mono", String.Format("""{0}"" {1} ""{2}"" ""{3}""", Exe, Port, Data, Identity)) With {
            .UseShellExecute = False, .RedirectStandardOutput = True}}
        AddHandler m_Process.OutputDataReceived, Sub(sender, e) If e.Data IsNot Nothing Then SyncLock Log : Log.Add(e.Data) : End SyncLock
        m_Process.Start()
        m_Process.BeginOutputReadLine()
        If Not WaitFor(Function() Logged("listening")) Then Throw New Exception("the report-center stand-in did not start")
        Global.SeldaNor.My.MySettings.Default("ServerConfig") = Url("server.txt")
    End Sub

    Public Function Url(ByVal Name As String) As String
        Return "http://127.0.0.1:" & Port & "/ibb/" & Name
    End Function

    Public Function Logged(ByVal Text As String) As Boolean
        SyncLock Log
            Return Log.Exists(Function(Line) Line.Contains(Text))
        End SyncLock
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        m_Process.Kill()
        m_Process.WaitForExit()
    End Sub
End Class
