Imports System.Threading
Imports MineVia.My

' Every test runs on one thread with a message loop, as the program does: the forms' default
' instances belong to the thread that made them, and their timers tick in its loop.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module Ui

    Private Context As SynchronizationContext
    Private Analyzer As Global.Analyzer.Server

    ''' <summary>The analyzer stand-in this run talks to, started once on free loopback ports.</summary>
    Public ReadOnly Instrument As New Global.Analyzer.Instrument()

    Sub New()
        Analyzer = New Global.Analyzer.Server(Instrument, 0, 0)
        Analyzer.Start()
        Dim address As String = "127.0.0.1:" & Analyzer.ScpiPort
        Environment.SetEnvironmentVariable("VISA_RESOURCES", "ASRL1::INSTR=" & address & ";USB0::0x0AAD::0x0001::SN1::INSTR=" & address & ";GPIB0::18::INSTR=" & address & ";TCPIP0::127.0.0.1::inst0::INSTR=" & address)
        ' The loop thread must not touch this module's fields while its constructor runs.
        Dim ready As New ManualResetEvent(False)
        Dim loopContext As SynchronizationContext = Nothing
        Dim loopThread As New Thread(Sub()
                                         System.Windows.Forms.Application.EnableVisualStyles()
                                         Dim host As New Form()
                                         Dim unused As IntPtr = host.Handle
                                         loopContext = SynchronizationContext.Current
                                         ready.Set()
                                         System.Windows.Forms.Application.Run()
                                     End Sub)
        loopThread.IsBackground = True
        loopThread.SetApartmentState(ApartmentState.STA)
        loopThread.Start()
        ready.WaitOne()
        Context = loopContext
        Run(Sub() MySettings.Default.Reset())
    End Sub

    ''' <summary>Runs the action on the message-loop thread and passes its exception on.</summary>
    Public Sub Run(ByVal action As Action)
        Dim failure As Exception = Nothing
        Context.Send(Sub()
                         Try
                             action()
                         Catch ex As Exception
                             failure = ex
                         End Try
                     End Sub, Nothing)
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Public ReadOnly Property Forms As MyProject.MyForms
        Get
            Return MyProject.Forms
        End Get
    End Property

    ''' <summary>Lets the loop run (timers, painting) until the condition holds or the time is up.</summary>
    Public Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal milliseconds As Integer = 10000) As Boolean
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        While Now < until
            Dim met As Boolean
            Run(Sub() met = condition())
            If met Then Return True
            Thread.Sleep(50)
        End While
        Return False
    End Function

    ''' <summary>
    ''' Runs the action while a timer answers every message box it raises with its default button;
    ''' returns the boxes' captions and texts, as "caption: text".
    ''' </summary>
    Public Function Answering(ByVal action As Action) As List(Of String)
        Dim shown As New List(Of String)
        Run(Sub()
                Dim closer As New Windows.Forms.Timer() With {.Interval = 100}
                AddHandler closer.Tick, Sub()
                                            For Each open As Form In System.Windows.Forms.Application.OpenForms.Cast(Of Form)().ToList()
                                                If open.GetType().Name.Contains("MessageBox") Then
                                                    Dim text = open.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                                    shown.Add(open.Text & ": " & If(text Is Nothing, "", text.GetValue(open)))
                                                    open.Close()
                                                End If
                                            Next
                                        End Sub
                closer.Start()
                Try
                    action()
                Finally
                    closer.Stop()
                End Try
            End Sub)
        Return shown
    End Function

End Module
