' Stand-in for the NI-VISA .NET library (NationalInstruments.VisaNS): only the members MineVia calls.
' Every resource is reached over a TCP socket. The resource names and their addresses come from the
' environment variable VISA_RESOURCES, written NAME=host:port;NAME=host:port. A name of the form
' TCPIP0::host::port::SOCKET connects to that address directly.
Namespace NationalInstruments.VisaNS

    Public Enum HardwareInterfaceType
        Gpib = 1
        Serial = 4
        Tcpip = 6
        Usb = 7
    End Enum

    Public Enum FlowControlTypes
        RtsCts = 2
    End Enum

    Public Enum IOProtocol
        Normal = 1
    End Enum

    Public Class ResourceManager

        Private Shared ReadOnly LocalManager As New ResourceManager()

        Public Shared Function GetLocalManager() As ResourceManager
            Return LocalManager
        End Function

        ' The listed names and their host:port, in the order written.
        Private Shared Function Resources() As List(Of KeyValuePair(Of String, String))
            Dim list As New List(Of KeyValuePair(Of String, String))
            Dim text As String = Environment.GetEnvironmentVariable("VISA_RESOURCES")
            If text Is Nothing Then Return list
            For Each entry As String In text.Split(";"c)
                Dim pos As Integer = entry.LastIndexOf("="c)
                If pos > 0 Then list.Add(New KeyValuePair(Of String, String)(entry.Substring(0, pos).Trim(), entry.Substring(pos + 1).Trim()))
            Next
            Return list
        End Function

        ''' <summary>The listed names that match the VISA expression (? one character, * any run).</summary>
        Public Function FindResources(ByVal expression As String) As String()
            Dim found As New List(Of String)
            For Each entry In Resources()
                If entry.Key Like expression Then found.Add(entry.Key)
            Next
            Return found.ToArray()
        End Function

        ''' <summary>Interface type and board number from the name, e.g. GPIB0::18::INSTR gives Gpib, 0.</summary>
        Public Sub ParseResource(ByVal resourceName As String, ByRef interfaceType As HardwareInterfaceType, ByRef interfaceNumber As Short)
            Dim name As String = resourceName.ToUpperInvariant()
            Dim prefix As String
            If name.StartsWith("ASRL") Then
                interfaceType = HardwareInterfaceType.Serial : prefix = "ASRL"
            ElseIf name.StartsWith("GPIB") Then
                interfaceType = HardwareInterfaceType.Gpib : prefix = "GPIB"
            ElseIf name.StartsWith("USB") Then
                interfaceType = HardwareInterfaceType.Usb : prefix = "USB"
            ElseIf name.StartsWith("TCPIP") Then
                interfaceType = HardwareInterfaceType.Tcpip : prefix = "TCPIP"
            Else
                Throw New ArgumentException("Invalid resource name: " & resourceName)
            End If
            Dim digits As String = ""
            For Each c As Char In name.Substring(prefix.Length)
                If Not Char.IsDigit(c) Then Exit For
                digits &= c
            Next
            interfaceNumber = If(digits = "", 0S, Short.Parse(digits))
        End Sub

        ''' <summary>Connects to the resource: a SerialSession for ASRL names, a MessageBasedSession otherwise.</summary>
        Public Function Open(ByVal resourceName As String) As Session
            Dim address As String = Nothing
            For Each entry In Resources()
                If entry.Key = resourceName Then address = entry.Value
            Next
            Dim parts() As String = resourceName.Split(New String() {"::"}, StringSplitOptions.None)
            If address Is Nothing AndAlso parts.Length = 4 AndAlso parts(3).ToUpperInvariant() = "SOCKET" Then
                address = parts(1) & ":" & parts(2)
            End If
            If address Is Nothing Then Throw New ArgumentException("Resource not found: " & resourceName)
            Dim pos As Integer = address.LastIndexOf(":"c)
            Dim client As New TcpClient()
            client.Connect(address.Substring(0, pos), Integer.Parse(address.Substring(pos + 1)))
            If resourceName.ToUpperInvariant().StartsWith("ASRL") Then Return New SerialSession(client)
            Return New MessageBasedSession(client)
        End Function
    End Class

    Public Class Session
        Implements IDisposable

        Protected ReadOnly Client As TcpClient
        Protected ReadOnly Stream As NetworkStream

        Friend Sub New(ByVal client As TcpClient)
            Me.Client = client
            Stream = client.GetStream()
            Timeout = 2000
        End Sub

        ''' <summary>Longest wait for a read, in milliseconds.</summary>
        Public Property Timeout As Integer
            Get
                Return Client.ReceiveTimeout
            End Get
            Set(ByVal value As Integer)
                Client.ReceiveTimeout = value
            End Set
        End Property

        ''' <summary>Drops the input not read yet.</summary>
        Public Sub Clear()
            Dim buffer(4095) As Byte
            While Client.Available > 0
                Stream.Read(buffer, 0, Math.Min(buffer.Length, Client.Available))
            End While
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Client.Close()
        End Sub
    End Class

    Public Class MessageBasedSession
        Inherits Session

        Public Property TerminationCharacter As Byte = 10
        Public Property TerminationCharacterEnabled As Boolean
        Public Property SendEndEnabled As Boolean = True
        Public Property IOProtocol As IOProtocol = IOProtocol.Normal

        Friend Sub New(ByVal client As TcpClient)
            MyBase.New(client)
        End Sub

        ''' <summary>Sends the text, ending it with LF where it has none (the END of the message).</summary>
        Public Sub Write(ByVal data As String)
            If Not data.EndsWith(vbLf) Then data &= vbLf
            Dim bytes() As Byte = System.Text.Encoding.ASCII.GetBytes(data)
            Stream.Write(bytes, 0, bytes.Length)
        End Sub

        ''' <summary>Sends the text and returns the reply with its LF.</summary>
        Public Function Query(ByVal data As String) As String
            Write(data)
            Return System.Text.Encoding.ASCII.GetString(ReadByteArray())
        End Function

        ''' <summary>One reply: a definite-length block #NL...data with its LF, or the bytes up to LF.</summary>
        Public Function ReadByteArray() As Byte()
            Dim reply As New List(Of Byte)
            Dim first As Byte = NextByte()
            reply.Add(first)
            If first = AscW("#"c) Then
                Dim digits As Integer = NextByte() - AscW("0"c)
                reply.Add(CByte(digits + AscW("0"c)))
                Dim length As Integer = 0
                For i As Integer = 1 To digits
                    Dim b As Byte = NextByte()
                    reply.Add(b)
                    length = length * 10 + (b - AscW("0"c))
                Next
                For i As Integer = 1 To length
                    reply.Add(NextByte())
                Next
                ' The terminator, whatever the last data byte was.
                reply.Add(NextByte())
            End If
            While reply(reply.Count - 1) <> 10
                reply.Add(NextByte())
            End While
            Return reply.ToArray()
        End Function

        Private Function NextByte() As Byte
            Dim b As Integer = Stream.ReadByte()
            If b < 0 Then Throw New System.IO.IOException("Connection closed by the instrument.")
            Return CByte(b)
        End Function
    End Class

    Public Class SerialSession
        Inherits MessageBasedSession

        Public Property BaudRate As Integer = 9600
        Public Property FlowControl As FlowControlTypes

        Friend Sub New(ByVal client As TcpClient)
            MyBase.New(client)
        End Sub
    End Class

End Namespace
