' Pulls 800×600 frames from a TCP server on port 8889 and hands each one to a registered callback
' as a Bitmap. While connectFlag is set, readBMP opens a new connection for each frame, reports
' the connect through the state callback, sends the text "image", reads 1,440,000 bytes and
' converts them pixel by pixel. Neither callback is checked for Nothing before it is invoked, so
' both must be registered before connectFlag is set. One Bitmap instance is reused and overwritten
' for every frame.
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Delegate Sub Image930UpdateDelegate(ByVal image As Bitmap)
Public Delegate Sub Image930StateDelegate(ByVal connected As Boolean)

Public Class ImageRead930Class

    ' define the imageUpdateCallBack calback pointer
    Private imageUpdateCallBack As Image930UpdateDelegate
    'define the imageStateCallBack calback pointer
    Private imageStateCallBack As Image930StateDelegate

    ''' <summary>
    ''' Read at each connect, so a change takes effect on the next connection.
    ''' </summary>
    Public ipString As String = "192.168.1.1"
    Public connectStateFlag As Boolean = False
    ''' <summary>
    ''' Polled on every loop pass; clearing it stops new connections once the current frame ends.
    ''' </summary>
    Public connectFlag As Boolean = False

    'register update delegate
    Public Sub registerUpdateDelegate(ByVal callBack As Image930UpdateDelegate)
        imageUpdateCallBack = callBack
    End Sub

    'register state delegate
    Public Sub registerStateDelegate(ByVal callBack As Image930StateDelegate)
        imageStateCallBack = callBack
    End Sub

    Public Sub readBMP()
        Dim MyBitmap As New Bitmap(800, 600)
        Dim SocketS() As Byte
        Dim c As Color
        Dim command As [Byte]() = System.Text.Encoding.Default.GetBytes("image")
        While (1)
            If (connectFlag) Then
                Dim readFlag As Boolean
                Dim socket As New TcpClient()
                ' A read or write that stalls past 3 seconds throws, and the catch below swallows
                ' it, so the frame is dropped and the socket is closed.
                socket.ReceiveTimeout = 3000
                socket.SendTimeout = 3000
                readFlag = True
                Try 'TCP连接结束
                    Console.WriteLine("-----> connect")
                    socket.Connect(ipString, 8889)
                    connectStateFlag = True
                    imageStateCallBack.Invoke(connectStateFlag)
                Catch ex As Exception
                    ' The failed client is released, and the next attempt waits a second.
                    socket.Close()
                    Thread.Sleep(1000)
                End Try
                If (connectStateFlag) Then

                    ' TCP连接好后，数据读取开始
                    Console.WriteLine("-----> Read Image")
                    Try 'TCP数据读取开始
                        Dim ns As NetworkStream
                        Dim currentByteCount As UInt32 = 0 'Image.byteCount
                        Dim expectedBytes As UInt32 'Image.everyTime
                        Dim oneByteCount As UInt32 = 0
                        expectedBytes = 512
                        ns = socket.GetStream   '获取接收到的数据流 networkstream
                        ' 发送请求数据指令
                        ns.Write(command, 0, command.Length)
                        ' An upper bound of 1440000 gives 1,440,001 bytes, one more than a frame.
                        ReDim SocketS(1440000)

                        ' 数据读取循环
                        While (currentByteCount < (800 * 600 * 3))
                            ' Read may return fewer bytes than asked, so the offset advances by
                            ' what arrived; a return of 0 means the server closed the stream, and
                            ' the partial frame is dropped undrawn.
                            oneByteCount = ns.Read(SocketS, currentByteCount, expectedBytes)
                            currentByteCount = currentByteCount + oneByteCount
                            If (oneByteCount <= 0) Then
                                readFlag = False
                                Exit While
                            End If
                            ' Shrinks the last request so the total never passes the frame size:
                            ' if every read fills 512, then after 1,439,744 bytes only 256 more
                            ' are asked for.
                            If ((currentByteCount + expectedBytes) > (800 * 600 * 3)) Then
                                expectedBytes = 800 * 600 * 3 - currentByteCount
                            End If
                        End While
                        ns.Close()
                        ns.Dispose()
                        If (readFlag) Then
                            Dim row As Integer
                            Dim col As Integer
                            For row = 0 To 600 - 1
                                For col = 0 To 800 - 1
                                    ' FromOle reads 0x00BBGGRR, so each pixel's bytes come as red,
                                    ' green, blue, with rows of 2,400 bytes running top to bottom;
                                    ' bytes 10, 20, 30 give &H1E140A, which is red 10, green 20,
                                    ' blue 30.
                                    c = ColorTranslator.FromOle((SocketS(row * 800 * 3 + col * 3 + 2) * 65536 Or SocketS(row * 800 * 3 + col * 3 + 1) * 256 Or SocketS(row * 800 * 3 + col * 3)))
                                    MyBitmap.SetPixel(col, row, c)
                                Next
                            Next
                            imageUpdateCallBack.Invoke(MyBitmap)
                            System.Windows.Forms.Application.DoEvents() 'Free the CPU
                        End If

                    Catch ex As Exception
                    End Try ' TCP数据读取结束
                    socket.Close()
                End If ' TCP连接好
            Else
                ' With connectFlag clear, the loop polls it once a second.
                Thread.Sleep(1000)
            End If
        End While
    End Sub
End Class
