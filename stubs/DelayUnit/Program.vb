' Stand-in for the delay generator unit: not the unit's firmware. It puts a Unit on a pty made by
' socat, so that the program can open the pty's link name as its serial port.
'
'   DelayUnit [--link PATH] MODEL|IDENTITY [CHANNEL TYPES...]
'
' MODEL such as 577-8 or 575-4 (the number after "-" is the channel count), or IDENTITY, a whole
' *IDN? reply such as "X,577-8,1234,1.2-3.4". CHANNEL TYPES: AT45, TZ50, AT20, AT35, OPT, L82 or
' L130, one a channel from channel 1; the last one given stands for the channels after it.
Module Program
    Function Main(args() As String) As Integer
        Dim link As String = "/tmp/delayunit"
        Dim rest As New List(Of String)(args)
        If rest.Count >= 2 AndAlso rest(0) = "--link" Then
            link = rest(1)
            rest.RemoveRange(0, 2)
        End If
        If rest.Count = 0 Then
            Console.Error.WriteLine("usage: DelayUnit [--link PATH] MODEL|IDENTITY [CHANNEL TYPES...]")
            Return 2
        End If
        Dim unit As New Unit(rest(0), rest.Skip(1).ToList())

        ' socat makes the pty and links it at link; the unit reads and writes its other end.
        Dim start As New ProcessStartInfo("socat", "PTY,link=" & link & ",raw,echo=0 STDIO") With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True}
        Dim line As Process = Process.Start(start)
        Do Until File.Exists(link) OrElse line.HasExited
            Threading.Thread.Sleep(20)
        Loop
        If line.HasExited Then Return 1
        ' Held open so that the pty stays up when the program closes its port.
        Dim hold As New FileStream(link, FileMode.Open, FileAccess.ReadWrite)
        Dim replies As New StreamWriter(line.StandardInput.BaseStream, New Text.ASCIIEncoding()) With {.AutoFlush = True}
        Dim commands As New StreamReader(line.StandardOutput.BaseStream, New Text.ASCIIEncoding())
        Console.WriteLine("Stand-in unit " & unit.Identity & ": type " & link & " into the Port box.")

        Do
            Dim command As String = commands.ReadLine()
            If command Is Nothing Then Exit Do
            Dim reply As String = unit.Answer(command)
            If reply IsNot Nothing Then replies.Write(reply & vbCrLf)
        Loop
        hold.Dispose()
        Return 0
    End Function
End Module
