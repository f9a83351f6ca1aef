' Spectrum analyzer stand-in: a small console program that answers the SCPI commands MineVia sends
' (port 9000) and serves its screen (port 8889, request "image"), both on 127.0.0.1 only. It is not
' the device: it keeps the settings it is sent and computes its answers from them and from a few
' fixed test signals over a noise floor.
' Usage: Analyzer [scpiPort] [screenPort]
Module Program

    Sub Main(ByVal args() As String)
        Dim scpiPort As Integer = If(args.Length > 0, Integer.Parse(args(0)), 9000)
        Dim screenPort As Integer = If(args.Length > 1, Integer.Parse(args(1)), 8889)
        Dim server As New Server(New Instrument(), scpiPort, screenPort)
        server.Start()
        Console.WriteLine("Analyzer stand-in: SCPI on 127.0.0.1:" & server.ScpiPort & ", screen on 127.0.0.1:" & server.ScreenPort)
        Thread.Sleep(Timeout.Infinite)
    End Sub

End Module
