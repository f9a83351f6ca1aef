Imports System.Net
Imports System.Net.Sockets

' The Get Trace jobs that talk to the analyzer stand-in.
Public Class GetTraceLiveTests

    ''' <summary>
    ''' G is the GetTrace form as the constructor found it, and every test drives it.
    ''' </summary>
    Private G As GetTrace

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this runs before each one. It shows the main
    ''' form, picks up its GetTrace form and leaves that form disconnected, whatever the test before
    ''' it did.
    ''' </summary>
    Public Sub New()
        Run(Sub()
                Forms.MainForm.Show()
                G = Forms.GetTrace
                ' An enabled Disconnect button means an earlier test left a session open; clicking
                ' it puts the form back in its disconnected state.
                If G.DisconnectToolStripButton.Enabled Then G.DisconnectToolStripButton.PerformClick()
            End Sub)
    End Sub

    <Fact>
    Public Sub DeviceSearchWithNoResourcesFallsBackToWireless()
        ' The value is kept so the Finally block can put it back. Empty, the device search finds
        ' no resource at all.
        Dim saved As String = Environment.GetEnvironmentVariable("VISA_RESOURCES")
        Environment.SetEnvironmentVariable("VISA_RESOURCES", "")
        Try
            ' With nothing to find, Refresh reports the missing source, then falls back to
            ' wireless: the wireless button is checked, USB is greyed out and the IP boxes open.
            Dim shown = Answering(Sub() G.RefreshToolStripButton.PerformClick())
            Assert.Contains(": Communication source not found!!", shown)
            Run(Sub()
                    Assert.True(G.WirelessRadioButton.Checked)
                    Assert.False(G.USBRadioButton.Enabled)
                    Assert.True(G.IP1TextBox.Enabled)
                End Sub)
        Finally
            ' After the variable is restored, a second Refresh lists the resources again. With
            ' them back, the COM port choice is checked again, as the last assertion shows.
            Environment.SetEnvironmentVariable("VISA_RESOURCES", saved)
            Answering(Sub() G.RefreshToolStripButton.PerformClick())
        End Try
        Run(Sub() Assert.True(G.ComPortRadioButton.Checked))
    End Sub

    <Fact>
    Public Sub ConnectsOverEveryInterfaceAndDisconnects()
        Dim wireless As New Global.Analyzer.Server(Instrument, 9000, 0)
        wireless.Start()
        Try
            ' Each entry gives the text DeviceNameLabel must show after connecting through the
            ' radio button of that name.
            Dim names As New Dictionary(Of String, String) From {{"ComPortRadioButton", "ASRL1::INSTR"}, {"USBRadioButton", "USB0::0x0AAD::0x0001::SN1::INSTR"},
                {"GPIBRadioButton", "GPIB0::18::INSTR"}, {"TCPIPRadioButton", "TCPIP0::127.0.0.1::inst0::INSTR"}, {"WirelessRadioButton", "TCPIP0::127.0.0.1::9000::SOCKET"}}
            For Each port In {G.ComPortRadioButton, G.USBRadioButton, G.GPIBRadioButton, G.TCPIPRadioButton, G.WirelessRadioButton}
                ' A connection that works shows no message at all.
                Dim shown = Answering(Sub() ConnectGetTrace(port))
                Assert.Empty(shown)
                Run(Sub()
                        ' After a connection the RBW list holds 17 entries, the port group is
                        ' hidden and the picture button is usable.
                        Assert.Equal(17, G.RBWComboBox.Items.Count)
                        Assert.False(G.ConnectionPortGroupBox.Visible)
                        Assert.Equal(names(port.Name), G.DeviceNameLabel.Text)
                        Assert.True(G.PictureToolStripButton.Enabled)
                        ' The private session is read by reflection before disconnecting, so the
                        ' test can show afterwards that it was closed. The COM port keeps its
                        ' session in spSession; every other interface uses mbSession.
                        Dim session As NationalInstruments.VisaNS.MessageBasedSession = G.GetType().GetField(If(port Is G.ComPortRadioButton, "spSession", "mbSession"), Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(G)
                        G.DisconnectToolStripButton.PerformClick()
                        ' The session is closed: nothing more can be sent through it.
                        Assert.ThrowsAny(Of Exception)(Sub() session.Write("*IDN?"))
                        ' Disconnecting resets the device name to "--" and brings back the port
                        ' group and the Connect button.
                        Assert.Equal("--", G.DeviceNameLabel.Text)
                        Assert.True(G.ConnectionPortGroupBox.Visible)
                        Assert.True(G.ConnectToolStripButton.Enabled)
                        Assert.False(G.PictureToolStripButton.Enabled)
                    End Sub)
            Next
        Finally
            wireless.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub AnotherModelOrNoAnswerIsRefused()
        ' A device that answers as model V2, then one that is not there at all.
        Dim other As New TcpListener(IPAddress.Loopback, 0)
        other.Start()
        ' The responder thread handles one client. It reads the first command line and answers
        ' with an identification whose model field is V2. It then reads one more line before
        ' closing the connection.
        Dim answer As New Threading.Thread(Sub()
                                                Using client = other.AcceptTcpClient()
                                                    Dim reader As New StreamReader(client.GetStream())
                                                    reader.ReadLine()
                                                    Dim reply = Text.Encoding.ASCII.GetBytes("Stand-in,Analyzer V2,1,1" & vbLf)
                                                    client.GetStream().Write(reply, 0, reply.Length)
                                                    reader.ReadLine()
                                                End Using
                                            End Sub)
        answer.Start()
        Dim port As Integer = CType(other.LocalEndpoint, IPEndPoint).Port
        Dim saved As String = Environment.GetEnvironmentVariable("VISA_RESOURCES")
        Try
            ' The entry maps a USB resource name to the listener's loopback address and port, in
            ' the form name=host:port.
            Environment.SetEnvironmentVariable("VISA_RESOURCES", "USB0::1::2::V2::INSTR=127.0.0.1:" & port)
            Dim shown = Answering(Sub()
                                      G.RefreshToolStripButton.PerformClick()
                                      G.ConnectToolStripButton.PerformClick()
                                  End Sub)
            ' The wrong model is refused with exactly one message.
            Assert.Equal({"Error: Model Error!"}, shown)
            ' Once the listener is stopped, no device answers. The next Connect gives a single
            ' Error04 message and leaves Connect enabled for another try.
            other.Stop()
            shown = Answering(Sub() G.ConnectToolStripButton.PerformClick())
            Assert.Single(shown)
            Assert.StartsWith("Error04: ", shown(0))
            Run(Sub() Assert.True(G.ConnectToolStripButton.Enabled))
        Finally
            Environment.SetEnvironmentVariable("VISA_RESOURCES", saved)
            Answering(Sub() G.RefreshToolStripButton.PerformClick())
        End Try
    End Sub

    <Fact>
    Public Sub CaptureFillsLabelsDrawsTracesAndMarkers()
        ' The capture setup: reference level 0, 20 to 200 MHz, trace 2 on max hold, marker 1 at
        ' 100 MHz and a delta of 10 MHz.
        Run(Sub()
                ConnectGetTrace(G.USBRadioButton)
                TypeEnter(G.AmpTextBox, "0")
                TypeInto(G.StartFreqTextBox, "20")
                TypeInto(G.StopFreqTextBox, "200")
                Click(G.Tra2MaxRadioButton)
                G.Mkr1NorCheckBox.Checked = True
                TypeInto(G.Mkr1NorTextBox, "100")
                G.Mkr1DeltaCheckBox.Checked = True
                TypeInto(G.Mkr1DeltaTextBox, "10")
            End Sub)
        ' The second button sends every setting first, trace 2's max hold among them.
        Run(Sub() G.ToolStripButton2.PerformClick())
        ' The capture runs in the background, so the test polls until the picture button is
        ' enabled and Timer1 has stopped. The assertion fails the test if that never happens.
        Assert.True(WaitFor(Function() G.PictureToolStripButton.Enabled AndAlso Not G.Timer1.Enabled))
        Run(Sub()
                Assert.Equal("20MHz", G.StartFreqLabel.Text)
                ' Center (20 + 200) / 2 = 110 and span 200 - 20 = 180.
                Assert.Equal("110MHz", G.CenterFreqLabel.Text)
                Assert.Equal("200MHz", G.StopFreqLabel.Text)
                Assert.Equal("180MHz", G.SpanFreqLabel.Text)
                Assert.Equal("300kHz", G.RBWLabel.Text)
                Assert.Equal("10", G.ScaleLabel.Text)
                ' The second grid label is one scale step below the reference: 0 - 10 = -10.
                Assert.Equal("-10", G.Rel2Label.Text)
                Assert.Equal("100MHz", G.Mkr1FreqLabel.Text)
                Assert.StartsWith("-19.99", G.Mkr1AmpLabel.Text)
                Assert.Equal("10MHz", G.DeltaMkr1FreqLabel.Text)
                Assert.EndsWith("dB", G.DeltaMkr1AmpLabel.Text)
                ' The 100 MHz signal at -20 dBm reaches 90 rows below the top, under marker 1's
                ' square (lime); the delta marker's square (red) is 10 MHz to the right. Trace 2
                ' (fuchsia) is drawn over trace 1 (yellow); both show in the noise.
                Dim plot As Bitmap = G.TracePictureBox.Image
                ' The plot has a 10 pixel margin and 600 pixels for the 180 MHz span. 100 MHz lies
                ' 80 MHz in, and 80 / 180 * 600 = 266.7 rounds to 267, giving column 277.
                Dim column As Integer = 10 + CInt((100 - 20) / 180 * 600)
                Assert.Equal(Color.Lime.ToArgb(), plot.GetPixel(column, 10 + 90).ToArgb())
                ' Ten rows above the marker the pixel is black, so nothing is drawn there.
                Assert.Equal(Color.Black.ToArgb(), plot.GetPixel(column, 10 + 80).ToArgb())
                ' The delta marker is 10 MHz further right: 10 / 180 * 600 = 33.3, so 33 columns.
                ' The whole 471 row height is searched for red.
                Assert.Contains(Enumerable.Range(0, 471).Select(Function(y) plot.GetPixel(column + 33, y).ToArgb()), Function(c) c = Color.Red.ToArgb())
                ' Columns 127 to 226 cover about 35 to 65 MHz, well away from the 100 MHz signal,
                ' so only noise is drawn there.
                Dim noise = Enumerable.Range(0, 471).SelectMany(Function(y) Enumerable.Range(column - 150, 100).Select(Function(x) plot.GetPixel(x, y).ToArgb())).ToList()
                Assert.Contains(Color.Yellow.ToArgb(), noise)
                Assert.Contains(Color.Fuchsia.ToArgb(), noise)
                ' Trace 2 is blanked so max hold does not carry into later tests.
                Click(G.Tra2BlankRadioButton)
            End Sub)
    End Sub

    <Fact>
    Public Sub TraceBlockEndingInALineFeedByteIsReadWhole()
        ' At reference level -15.8 dBm the last point, the -20 dBm signal at 100 MHz, is sent as
        ' 7690 = &H1E0A: the block's last data byte is a line feed.
        Run(Sub()
                ' With stop at 100 MHz the signal is the last point of the block, the byte that
                ' the comment above describes.
                ConnectGetTrace(G.USBRadioButton)
                TypeInto(G.StartFreqTextBox, "20")
                TypeInto(G.StopFreqTextBox, "100")
                TypeEnter(G.AmpTextBox, "-15.8")
            End Sub)
        ' The capture must read the block to its declared end, not stop at that line feed byte.
        Capture()
        Run(Sub()
                ' A clean reply here shows no byte of the block was left to come before this
                ' answer.
                Assert.Equal("100000000" & vbLf, Ask(":FREQ:STOP?"))
                ' The reference level goes back to 0 for the other tests.
                TypeEnter(G.AmpTextBox, "0")
            End Sub)
    End Sub

    <Fact>
    Public Sub FrequencyBoxesWorkOfflineAndLive()
        Run(Sub()
                ' Offline the boxes are worked out from each other.
                TypeInto(G.StartFreqTextBox, "20")
                TypeInto(G.StopFreqTextBox, "100")
                ' Span 100 - 20 = 80 and center (20 + 100) / 2 = 60.
                Assert.Equal("80", G.SpanTextBox.Text)
                Assert.Equal("60", G.CenterFreqTextBox.Text)
                ' A stop value above the range is cut back to 3250.
                G.StopFreqTextBox.Text = "4000"
                Assert.Equal("3250", G.StopFreqTextBox.Text)
                ' A zero span switches the marker unit to ms; a nonzero span brings back MHz.
                TypeInto(G.SpanTextBox, "0")
                Assert.Equal("ms", G.MarkerUnitLabel.Text)
                TypeInto(G.SpanTextBox, "80")
                Assert.Equal("MHz", G.MarkerUnitLabel.Text)
                ' Connected, what is typed is sent and the analyzer's values read back.
                ConnectGetTrace(G.GPIBRadioButton)
                ' Center 500 and span 50 give start 500 - 25 = 475 and stop 525. The analyzer
                ' reports the start in Hz.
                TypeInto(G.CenterFreqTextBox, "500")
                TypeInto(G.SpanTextBox, "50")
                Assert.Equal("475", G.StartFreqTextBox.Text)
                Assert.Equal("525", G.StopFreqTextBox.Text)
                Assert.Equal("475000000" & vbLf, Ask(":FREQ:STAR?"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ReferenceLevelUnitAndScale()
        Run(Sub()
                ConnectGetTrace(G.USBRadioButton)
                Pick(G.UnitComboBox, "dBm")
                ' In dBm a reference level of 50 is capped at 30.
                TypeEnter(G.AmpTextBox, "50")
                Assert.Equal("30", G.AmpTextBox.Text)
                TypeInto(G.AmpTextBox, "-10")
                Pick(G.ScaleComboBox, "5")
                Pick(G.UnitComboBox, "dBuV")
                Assert.Equal("DBUV" & vbLf, Ask(":UNIT:POW?"))
                ' -10 dBm becomes about 96.99 dBuV, as dBuV = dBm + 106.99 for a 50 ohm load
                ' gives.
                Assert.StartsWith("96.98", G.AmpTextBox.Text)
                ' In Volts the limit box keeps 1e-5 V (-87 dBm), and text that is not a number is
                ' put back.
                Dim limit As String = G.LimitTextBox.Text
                Pick(G.UnitComboBox, "Volts")
                TypeInto(G.LimitTextBox, "0.00001")
                Assert.Equal("0.00001", G.LimitTextBox.Text)
                ' A lone minus is not a number, so the box returns to its last value.
                TypeInto(G.LimitTextBox, "-")
                Assert.Equal("0.00001", G.LimitTextBox.Text)
                G.LimitTextBox.Text = limit
                ' Going back to dBm makes the captured labels below read in dBm.
                Pick(G.UnitComboBox, "dBm")
                TypeInto(G.AmpTextBox, "-10")
            End Sub)
        Capture()
        Run(Sub()
                ' The top label is the reference. The eleventh grid label is ten scale steps below
                ' it: -10 - 10 * 5 = -60.
                Assert.Equal("-10  dBm", G.RefValueLabel.Text)
                Assert.Equal("5", G.ScaleLabel.Text)
                Assert.Equal("-10", G.Rel1Label.Text)
                Assert.Equal("-60", G.Rel11Label.Text)
                ' Scale 10 and reference 0 are put back for the other tests.
                Pick(G.ScaleComboBox, "10")
                TypeInto(G.AmpTextBox, "0")
            End Sub)
    End Sub

    <Fact>
    Public Sub BandwidthSweepAndAverage()
        Run(Sub()
                ConnectGetTrace(G.TCPIPRadioButton)
                TypeInto(G.StartFreqTextBox, "0")
                TypeInto(G.StopFreqTextBox, "500")
                Pick(G.RBWComboBox, "120kHz*")
                ' The starred 120 kHz entry is set on the analyzer as 120000 Hz.
                Assert.Equal("120000" & vbLf, Ask(":BAND?"))
            End Sub)
        ' 3 kHz is below what a 500 MHz span allows: the analyzer raises it to 10 kHz, not to the
        ' 9 kHz EMI filter, and the list follows it.
        Dim shown = Answering(Sub() Pick(G.RBWComboBox, "3kHz"))
        ' The refused width gives one warning, and the list is set to the value the analyzer
        ' chose.
        Assert.Equal({"Warning: Can not be changed RBW!!"}, shown)
        Run(Sub()
                Assert.Equal("10kHz", G.RBWComboBox.Text)
                Pick(G.RBWComboBox, "Auto")
                Pick(G.VBWComboBox, "10kHz")
                Assert.Equal("10000" & vbLf, Ask(":BAND:VID?"))
                Pick(G.VBWComboBox, "Auto")
                Click(G.SweepManRadioButton)
                ' A manual sweep typed in ms reaches the analyzer in seconds: 250 ms gives 0.25.
                TypeInto(G.SweepManTextBox, "250")
                Assert.Equal("0.25" & vbLf, Ask(":SWE:TIME?"))
                Click(G.SweepAutoRadioButton)
                Click(G.AvgONRadioButton)
                TypeInto(G.AvgONValueTextBox, "2")
                ' Average counts are held between 4 and 200: 2 is raised to 4 and 500 is cut to
                ' 200.
                Assert.Equal("4", G.AvgONValueTextBox.Text)
                G.AvgONValueTextBox.Text = "500"
                Assert.Equal("200", G.AvgONValueTextBox.Text)
                Click(G.AvgOFFRadioButton)
            End Sub)
    End Sub

    <Fact>
    Public Sub TraceModesAndDetectorsSetTheirIcons()
        Run(Sub()
                ConnectGetTrace(G.USBRadioButton)
                ' A trace in min hold gets its status and trace icons. It appears in the limit
                ' trace list only while it is not blank.
                Click(G.Tra3MinRadioButton)
                Pick(G.Trace3DetComboBox, "Negative")
                ' The analyzer reports the detector that was just chosen.
                Assert.Equal("NEGATIVE" & vbLf, Ask(":DET?"))
                Assert.NotNull(G.Tra3StatPictureBox.Image)
                Assert.NotNull(G.Trace3PictureBox.Image)
                Assert.Contains("Trace3", G.LimitTraceSelectComboBox.Items.Cast(Of String)())
                Click(G.Tra3BlankRadioButton)
                Assert.DoesNotContain("Trace3", G.LimitTraceSelectComboBox.Items.Cast(Of String)())
                Pick(G.Trace1DetComboBox, "Auto")
            End Sub)
    End Sub

    <Fact>
    Public Sub SendAndCaptureSetsQuasiPeakAndEavgDetectors()
        Run(Sub()
                ConnectGetTrace(G.USBRadioButton)
                ' Trace 4 is set to clear/write so it takes part in the send. ToolStripButton2
                ' sends every setting and then captures.
                Click(G.Tra4CWRadioButton)
                Pick(G.Trace1DetComboBox, "Quasi-Peak")
                Pick(G.Trace4DetComboBox, "EAVG")
                G.ToolStripButton2.PerformClick()
            End Sub)
        Assert.True(WaitFor(Function() G.PictureToolStripButton.Enabled AndAlso Not G.Timer1.Enabled))
        Run(Sub()
                ' TraStat is private and read by reflection. Row 0 stands for trace 1 and row 3
                ' for trace 4; column 1 holds the detector code recorded when sending: 5 for
                ' Quasi-Peak and 6 for EAVG.
                Dim status(,) As Integer = G.GetType().GetField("TraStat", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(G)
                Assert.Equal(5, status(0, 1))
                Assert.Equal(6, status(3, 1))
                ' Trace 4's detector is the last one sent, so the analyzer reports it.
                Assert.Equal("EAVERAGE" & vbLf, Ask(":DET?"))
                ' Detectors and trace 4 are reset so later tests start from Auto.
                Pick(G.Trace4DetComboBox, "Auto")
                Click(G.Tra4BlankRadioButton)
                Pick(G.Trace1DetComboBox, "Auto")
            End Sub)
    End Sub

    <Fact>
    Public Sub MarkersAreCheckedAgainstStartAndStopOffline()
        Run(Sub()
                TypeInto(G.StartFreqTextBox, "100")
                TypeInto(G.StopFreqTextBox, "200")
                ' Turning marker 2 on places it at the middle of Start and Stop, 150, and enables
                ' its companion combo box.
                G.Mkr2NorCheckBox.Checked = True
                Assert.Equal("150", G.Mkr2NorTextBox.Text)
                Assert.True(G.Mkr2TacComboBox.Enabled)
                ' 250 lies beyond Stop, so the marker keeps 150.
                TypeInto(G.Mkr2NorTextBox, "250")
                Assert.Equal("150", G.Mkr2NorTextBox.Text)
                TypeInto(G.Mkr2NorTextBox, "120")
                G.Mkr2DeltaCheckBox.Checked = True
                TypeInto(G.Mkr2DeltaTextBox, "30")
                ' A marker at 120 with a delta of 30 gives a pair span of 30 and a center of 120 +
                ' 30 / 2 = 135.
                Assert.Equal("30", G.Mkr2SpanTextBox.Text)
                Assert.Equal("135", G.Mkr2CenterTextBox.Text)
                ' A span that would put the pair's start (135 - 40) below Start is refused.
                TypeInto(G.Mkr2SpanTextBox, "80")
                Assert.Equal("30", G.Mkr2SpanTextBox.Text)
                Assert.Equal("120", G.Mkr2NorTextBox.Text)
                ' A lone minus sign left in the span or center box is put back.
                TypeInto(G.Mkr2SpanTextBox, "-")
                Assert.Equal("30", G.Mkr2SpanTextBox.Text)
                TypeInto(G.Mkr2CenterTextBox, "-")
                Assert.Equal("135", G.Mkr2CenterTextBox.Text)
                ' A negative delta is cut so that the delta marker stays on Start.
                TypeInto(G.Mkr2DeltaTextBox, "-10")
                ' Moving the marker to 105 with a delta of -10 would put the delta marker at 95,
                ' below Start 100. The delta is cut to -5, and the center becomes 105 - 5 / 2 =
                ' 102.5.
                TypeInto(G.Mkr2NorTextBox, "105")
                Assert.Equal("-5", G.Mkr2DeltaTextBox.Text)
                Assert.Equal("102.5", G.Mkr2CenterTextBox.Text)
                ' Turning the normal marker off also turns off its delta.
                G.Mkr2NorCheckBox.Checked = False
                Assert.False(G.Mkr2DeltaCheckBox.Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub PeakSearchAndMarkerTo()
        Run(Sub()
                ConnectGetTrace(G.USBRadioButton)
                TypeInto(G.StartFreqTextBox, "0")
                TypeInto(G.StopFreqTextBox, "1200")
                G.Mkr1NorCheckBox.Checked = True
                ' The marker is chosen before the searches so they move MARK1.
                Pick(G.SelectMkrComboBox, "MARK1")
                Click(G.PeakSearchButton)
                ' The searches step from the highest peak at 100 MHz to the next at 1000 MHz, then
                ' to the next one on the left at 434 MHz.
                Assert.Equal("100000000" & vbLf, Ask(":CALC:MARK1:X?"))
                Click(G.NextPeakButton)
                Assert.Equal("1000000000" & vbLf, Ask(":CALC:MARK1:X?"))
                Click(G.NextPeakLeftButton)
                Assert.Equal("434000000" & vbLf, Ask(":CALC:MARK1:X?"))
                Click(G.MkrToStartButton)
                ' Marker to Start sets the start frequency to the marker, and Marker to Amp sets
                ' the reference level to the marker's level.
                Assert.Equal("434000000" & vbLf, Ask(":FREQ:STAR?"))
                Click(G.MkrToAmpButton)
                Assert.StartsWith("-3", Ask(":DISP:TRAC:Y:RLEV?"))
                ' Threshold peak search and minimum search only run here. The threshold is turned
                ' off and the reference set back to 0 afterwards.
                G.PeakThresholdCheckBox.Checked = True
                TypeInto(G.PeakThresholdTextBox, "-25")
                Click(G.PeakSearchButton)
                Click(G.MinSearchButton)
                G.PeakThresholdCheckBox.Checked = False
                TypeInto(G.AmpTextBox, "0")
            End Sub)
    End Sub

    <Fact>
    Public Sub IpBoxesTakeOnlyValidOctets()
        Dim shown = Answering(Sub()
                                  ' The first octet must be 1 to 223: 300 gives an error and is
                                  ' set to 223.
                                  G.IP1TextBox.Text = "300"
                                  Dim letter As New KeyPressEventArgs("a"c)
                                  ' A letter key press is marked handled, so it never reaches the
                                  ' box.
                                  Fire(G.IP2TextBox, "KeyPress", letter)
                                  Assert.True(letter.Handled)
                                  ' The other octets must be 0 to 255: 256 becomes 255.
                                  G.IP2TextBox.Text = "256"
                                  ' Pasted text that is not a number is refused like a value out of range.
                                  G.IP3TextBox.Text = "-"
                              End Sub)
        ' One error is shown for each refused value, in the order the values were set.
        Assert.Equal({"Error: Invalid value for IP address! Please, specify a value between 1 and 223", "Error: Invalid value for IP address! Please, specify a value between 0 and 255",
                     "Error: Invalid value for IP address! Please, specify a value between 0 and 255"}, shown)
        Run(Sub()
                Assert.Equal("223", G.IP1TextBox.Text)
                Assert.Equal("255", G.IP2TextBox.Text)
                Assert.Equal("255", G.IP3TextBox.Text)
                ' The boxes are put back to 127.0.0 for later tests.
                G.IP1TextBox.Text = "127"
                G.IP2TextBox.Text = "0"
                G.IP3TextBox.Text = "0"
            End Sub)
    End Sub

End Class
