' Network side of the analyzer stand-in: one thread per SCPI client, one reply line per query.
Public Class Server

    Private ReadOnly Instrument As Instrument
    Private ReadOnly ScpiListener As TcpListener
    Private ReadOnly ScreenListener As TcpListener

    ''' <summary>Port 0 takes a free port; ScpiPort and ScreenPort tell which after Start.</summary>
    Public Sub New(ByVal instrument As Instrument, ByVal scpiPort As Integer, ByVal screenPort As Integer)
        Me.Instrument = instrument
        ScpiListener = New TcpListener(IPAddress.Loopback, scpiPort)
        ScreenListener = New TcpListener(IPAddress.Loopback, screenPort)
    End Sub

    Public ReadOnly Property ScpiPort As Integer
        Get
            Return CType(ScpiListener.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    Public ReadOnly Property ScreenPort As Integer
        Get
            Return CType(ScreenListener.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    Public Sub Start()
        ScpiListener.Start()
        ScreenListener.Start()
        StartThread(Sub() AcceptLoop(ScpiListener, AddressOf ServeScpi))
        StartThread(Sub() AcceptLoop(ScreenListener, AddressOf ServeScreen))
    End Sub

    Public Sub [Stop]()
        ScpiListener.Stop()
        ScreenListener.Stop()
    End Sub

    Private Shared Sub StartThread(ByVal work As ThreadStart)
        Dim t As New Thread(work)
        t.IsBackground = True
        t.Start()
    End Sub

    Private Shared Sub AcceptLoop(ByVal listener As TcpListener, ByVal serve As Action(Of TcpClient))
        Try
            While True
                Dim client As TcpClient = listener.AcceptTcpClient()
                StartThread(Sub() serve(client))
            End While
        Catch ex As SocketException
            ' stopped
        Catch ex As ObjectDisposedException
        End Try
    End Sub

    Private Sub ServeScpi(ByVal client As TcpClient)
        Using client
            Dim stream As NetworkStream = client.GetStream()
            Dim line As New List(Of Byte)
            Try
                While True
                    Dim b As Integer = stream.ReadByte()
                    If b < 0 Then Exit While
                    If b <> 10 Then
                        line.Add(CByte(b))
                        Continue While
                    End If
                    Dim command As String = Text.Encoding.ASCII.GetString(line.ToArray()).TrimEnd(ChrW(13))
                    line.Clear()
                    Dim reply() As Byte = Nothing
                    Try
                        reply = Instrument.Execute(command)
                    Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException OrElse TypeOf ex Is IndexOutOfRangeException
                        Console.Error.WriteLine("cannot run " & command & ": " & ex.Message)
                    End Try
                    If reply IsNot Nothing Then stream.Write(reply, 0, reply.Length)
                End While
            Catch ex As IO.IOException
            End Try
        End Using
    End Sub

    Private Sub ServeScreen(ByVal client As TcpClient)
        Using client
            Dim stream As NetworkStream = client.GetStream()
            Dim request(63) As Byte
            Try
                Dim count As Integer = stream.Read(request, 0, request.Length)
                If Text.Encoding.ASCII.GetString(request, 0, count).Contains("image") Then
                    Dim screen() As Byte = Instrument.Screen()
                    stream.Write(screen, 0, screen.Length)
                End If
            Catch ex As IO.IOException
            End Try
        End Using
    End Sub

End Class
