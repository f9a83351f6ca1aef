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

    ''' <summary>
    ''' Runs the action on the message-loop thread and passes its exception on. A message box it
    ''' raises is answered with its default button and fails the test.
    ''' </summary>
    Public Sub Run(ByVal action As Action)
        Dim shown As List(Of String) = Answering(action)
        If shown.Count > 0 Then Throw New Exception("Unexpected message: " & String.Join(" | ", shown))
    End Sub

    ''' <summary>The program's forms; only on the message-loop thread (inside Run) are they the program's.</summary>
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

    ''' <summary>What a test does with a dialog of the program's own that opens while it runs.</summary>
    Public DialogAnswer As Action(Of Form)

    Private Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    ''' <summary>
    ''' Runs the action while a timer answers every message box it raises with its default button;
    ''' returns the boxes' captions and texts, as "caption: text".
    ''' </summary>
    Public Function Answering(ByVal action As Action) As List(Of String)
        Dim shown As New List(Of String)
        Dim failure As Exception = Nothing
        Context.Send(Sub()
                         Dim closer As New Windows.Forms.Timer() With {.Interval = 100}
                         AddHandler closer.Tick, Sub()
                                                     For Each open As Form In System.Windows.Forms.Application.OpenForms.Cast(Of Form)().ToList()
                                                         If open.GetType().Name.Contains("MessageBox") Then
                                                             Dim text = open.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                                             shown.Add(open.Text & ": " & If(text Is Nothing, "", text.GetValue(open)))
                                                             open.Close()
                                                         ElseIf open.GetType().Name = "DialogForm" AndAlso open.Visible Then
                                                             ' A file or folder dialog: its FileName or SelectedPath was set beforehand; press Save, Open or OK.
                                                             AllControls(open).OfType(Of Button)().First(Function(b) b.Text = "Save" OrElse b.Text = "Open" OrElse b.Text = "OK").PerformClick()
                                                         ElseIf open.Modal AndAlso DialogAnswer IsNot Nothing Then
                                                             DialogAnswer(open)
                                                         End If
                                                     Next
                                                 End Sub
                         closer.Start()
                         Try
                             action()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             closer.Stop()
                         End Try
                     End Sub, Nothing)
        If failure IsNot Nothing Then Throw New Exception(failure.Message & If(shown.Count > 0, " after messages: " & String.Join(" | ", shown), ""), failure)
        Return shown
    End Function

End Module

Friend Module Actions

    ''' <summary>Raises a control's protected event method, as a user's focus change or key does.</summary>
    Public Sub Fire(ByVal target As Control, ByVal eventName As String, Optional ByVal args As EventArgs = Nothing)
        target.GetType().GetMethod("On" & eventName, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, New Object() {If(args, EventArgs.Empty)})
    End Sub

    ''' <summary>Clicks a button, radio button or check box as a user does, wherever it is.</summary>
    Public Sub Click(ByVal target As ButtonBase)
        Fire(target, "Click")
    End Sub

    ''' <summary>Picks an item of a list as a user does.</summary>
    Public Sub Pick(ByVal list As ComboBox, ByVal item As String)
        list.SelectedIndex = list.Items.IndexOf(item)
    End Sub

    ''' <summary>Types text into a box and presses Enter.</summary>
    Public Sub TypeEnter(ByVal box As Control, ByVal text As String)
        Fire(box, "Enter")
        box.Text = text
        Fire(box, "KeyUp", New KeyEventArgs(Keys.Enter))
    End Sub

    ''' <summary>Types text into a box the way a user does: enter it, replace the text, leave it.</summary>
    Public Sub TypeInto(ByVal box As Control, ByVal text As String)
        Fire(box, "Enter")
        box.Text = text
        Fire(box, "Leave")
    End Sub

    ''' <summary>Shows the main window (and so Get Trace) and connects Get Trace over the chosen interface.</summary>
    Public Sub ConnectGetTrace(ByVal port As RadioButton)
        If Forms.GetTrace.DisconnectToolStripButton.Enabled Then Forms.GetTrace.DisconnectToolStripButton.PerformClick()
        Click(port)
        Forms.GetTrace.ConnectToolStripButton.PerformClick()
    End Sub

    ''' <summary>
    ''' Asks the analyzer through Get Trace's own session: the answer comes after every command
    ''' sent before it has been carried out.
    ''' </summary>
    Public Function Ask(ByVal query As String) As String
        Return Forms.GetTrace.SendCommand(query, True, False)
    End Function

    ''' <summary>Presses Capture and waits for the read to finish.</summary>
    Public Sub Capture()
        Run(Sub()
                Forms.GetTrace.PictureToolStripButton.PerformClick()
            End Sub)
        Assert.True(WaitFor(Function() Forms.GetTrace.PictureToolStripButton.Enabled AndAlso Not Forms.GetTrace.Timer1.Enabled))
    End Sub

End Module
