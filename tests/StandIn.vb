Imports System.IO.Ports

''' <summary>
''' Starts the stand-in unit (stubs/DelayUnit) on a pty of its own, and talks to it directly to set
''' it up before a test or to read what it holds after one.
''' </summary>
Public Class StandIn
    Implements IDisposable
    Private Shared started As Integer
    Public ReadOnly Port As String
    Private ReadOnly unit As Process

    Public Sub New(ParamArray args() As String)
        started += 1
        Port = "/tmp/delayunit-test-" & Process.GetCurrentProcess().Id & "-" & started
        Dim exe As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DelayUnit.exe")
        Dim start As New ProcessStartInfo("mono", """" & exe & """ --link " & Port & " " & String.Join(" ", args.Select(Function(a) """" & a & """"))) With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        unit = Process.Start(start)
        unit.StandardOutput.ReadLine()
    End Sub

    ''' <summary>Sends each command line to the unit; returns the last reply.</summary>
    Public Function Send(ParamArray commands() As String) As String
        Dim reply As String = ""
        Using line As New SerialPort(Port)
            line.NewLine = vbCrLf
            line.ReadTimeout = 2000
            line.Open()
            line.DiscardInBuffer()
            For Each sent In commands
                line.Write(sent & vbCrLf)
                reply = line.ReadLine()
            Next
        End Using
        Return reply
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not unit.HasExited Then unit.Kill()
        unit.WaitForExit()
    End Sub
End Class
