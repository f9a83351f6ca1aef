Imports System.Net
Imports System.Net.Sockets

''' <summary>A loopback SMTP listener for the e-mail tests: it accepts every message and keeps its text.</summary>
Friend Class Smtp
    Implements IDisposable

    ''' <summary>
    ''' Port 0 lets the system choose a free loopback port, and the Port property reads the chosen
    ''' one back after Start.
    ''' </summary>
    Private ReadOnly Listener As New TcpListener(IPAddress.Loopback, 0)
    ''' <summary>
    ''' The worker thread adds to this list while tests read it, so both Serve and Count take a
    ''' SyncLock on the list itself.
    ''' </summary>
    Public ReadOnly Messages As New List(Of String)

    Public Sub New()
        Listener.Start()
        ' A background thread does not keep the test process alive after the tests finish.
        Dim worker As New Threading.Thread(AddressOf Serve) With {.IsBackground = True}
        worker.Start()
    End Sub

    Public ReadOnly Property Port As Integer
        Get
            Return CType(Listener.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    ''' <summary>
    ''' Handles one client at a time, writing the 220 greeting first. Every verb except DATA and
    ''' QUIT gets "250 ok". Dispose stops the listener, which makes the blocked accept throw, and
    ''' the Catch clauses end the thread quietly.
    ''' </summary>
    Private Sub Serve()
        Try
            While True
                Using client = Listener.AcceptTcpClient()
                    Dim reader As New StreamReader(client.GetStream())
                    Dim writer As New StreamWriter(client.GetStream()) With {.AutoFlush = True, .NewLine = vbCrLf}
                    writer.WriteLine("220 test")
                    Dim line As String = reader.ReadLine()
                    While line IsNot Nothing
                        Dim verb As String = line.Split(" "c)(0).ToUpperInvariant()
                        If verb = "DATA" Then
                            writer.WriteLine("354 go on")
                            Dim message As New Text.StringBuilder()
                            line = reader.ReadLine()
                            ' Body lines are kept until a line holding only "." arrives. That
                            ' terminator is not stored, and leading dots are left as sent.
                            While line <> "."
                                message.AppendLine(line)
                                line = reader.ReadLine()
                            End While
                            SyncLock Messages
                                Messages.Add(message.ToString())
                            End SyncLock
                            writer.WriteLine("250 kept")
                        ElseIf verb = "QUIT" Then
                            writer.WriteLine("221 bye")
                            Exit While
                        Else
                            writer.WriteLine("250 ok")
                        End If
                        line = reader.ReadLine()
                    End While
                End Using
            End While
        Catch ex As SocketException
        Catch ex As ObjectDisposedException
        End Try
    End Sub

    Public Function Count() As Integer
        SyncLock Messages
            Return Messages.Count
        End SyncLock
    End Function

    ''' <summary>
    ''' Stopping the listener is what ends the worker's accept loop.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Listener.Stop()
    End Sub

End Class
