' State and answers of the analyzer stand-in. Frequencies in Hz, sweep time in s, levels kept in dBm
' and answered in the power unit that was set.
Public Class Instrument

    Public Const Points As Integer = 601
    Private Const MaxFreq As Double = 3250000000.0

    ' The fixed test signals: frequency (Hz) and level (dBm).
    Public Shared ReadOnly Signals(,) As Double = {{1000000.0, -50}, {100000000.0, -20}, {433920000.0, -35}, {1000000000.0, -30}, {2400000000.0, -45}}

    Private Shared ReadOnly RbwSteps() As Double = {1, 3, 10, 30, 100, 200, 300, 1000, 3000, 9000, 10000, 30000, 100000, 120000, 300000, 1000000}
    ' The EMI filter widths: outside the EMI filter state they are used only when asked for by name.
    Private Shared ReadOnly EmiWidths() As Double = {200, 9000, 120000}
    Private Shared ReadOnly LongForms As New Dictionary(Of String, String) From {
        {"CALCULATE", "CALC"}, {"MARKER", "MARK"}, {"DELTA", "DELT"}, {"FREQUENCY", "FREQ"}, {"CENTER", "CENT"}, {"START", "STAR"},
        {"SWEEP", "SWE"}, {"BANDWIDTH", "BAND"}, {"VIDEO", "VID"}, {"AVERAGE", "AVER"}, {"COUNT", "COUN"}, {"STATE", "STAT"},
        {"DISPLAY", "DISP"}, {"TRACE", "TRAC"}, {"RLEVEL", "RLEV"}, {"PDIVISION", "PDIV"}, {"POWER", "POW"}, {"INPUT", "INP"},
        {"ATTENUATION", "ATT"}, {"IMPEDANCE", "IMP"}, {"DETECTOR", "DET"}, {"THRESHOLD", "THR"}, {"EXCURSION", "EXC"},
        {"JITTER", "JITT"}, {"RIGHT", "RIGH"}, {"PIXEL", "PIX"}, {"PIXEL?", "PIX?"}, {"TRACE?", "TRAC?"}}

    Private ReadOnly Gate As New Object
    ''' <summary>
    ''' The seed is fixed, so the noise added to every sweep repeats identically from one run to the
    ''' next.
    ''' </summary>
    Private ReadOnly Random As New Random(1)
    Private StartFreq As Double = 0
    Private StopFreq As Double = 3000000000.0
    Private CenterStep As Double
    Private RefLevelDbm As Double = 0
    Private Pdiv As Double = 10
    Private Unit As String = "DBM"
    Private RbwAuto As Boolean = True
    Private EmiFilter As Boolean
    Private Rbw As Double = 1000000
    Private VbwAuto As Boolean = True
    Private Vbw As Double = 1000000
    Private SweepAuto As Boolean = True
    Private SweepTimeManual As Double = 0.1
    Private AverageOn As Boolean
    Private AverageCount As Integer = 10
    Private AverageType As String = "LOG"
    Private Detector As String = "AUTO"
    Private ReadOnly Modes() As String = {"", "WRIT", "WRIT", "WRIT", "WRIT"}
    Private ReadOnly Traces(4)() As Double
    Private ReadOnly MarkerOn(6) As Boolean
    Private ReadOnly MarkerX(6) As Double
    Private ReadOnly MarkerTrace(6) As Integer
    Private ReadOnly DeltaOn(6) As Boolean
    Private ReadOnly DeltaX(6) As Double
    Private ThresholdOn As Boolean
    Private ThresholdDbm As Double = -90
    Private Excursion As Double = 6
    Private TrackOn As Boolean

    ''' <summary>Runs one command line; returns the reply bytes (ending in LF), or Nothing for a setting.</summary>
    Public Function Execute(ByVal line As String) As Byte()
        ' The whole line is handled as one command and is not split at semicolons, whereas IEEE
        ' 488.2 lets one message carry several commands separated by semicolons.
        line = line.Trim()
        If line = "" Then Return Nothing
        Dim space As Integer = line.IndexOf(" "c)
        Dim header As String = If(space < 0, line, line.Substring(0, space))
        Dim arg As String = If(space < 0, "", line.Substring(space + 1).Trim())
        Dim suffix As New List(Of Integer)
        Dim nodes As New List(Of String)
        ' Only the long forms listed in LongForms are turned into short forms, and any other node
        ' must arrive in the short form used in the Select Case keys; SCPI accepts both forms of
        ' every node. A numeric suffix is read from each node, but only the last one is kept as n,
        ' where SCPI ties each suffix to its own node.
        For Each node As String In header.TrimStart(":"c).ToUpperInvariant().Split(":"c)
            Dim query As Boolean = node.EndsWith("?")
            node = node.TrimEnd("?"c)
            Dim digits As Integer = node.Length
            While digits > 0 AndAlso Char.IsDigit(node(digits - 1))
                digits -= 1
            End While
            If digits < node.Length Then suffix.Add(Integer.Parse(node.Substring(digits)))
            node = node.Substring(0, digits)
            If LongForms.ContainsKey(node) Then node = LongForms(node)
            nodes.Add(node & If(query, "?", ""))
        Next
        Dim key As String = String.Join(":", nodes)
        Dim n As Integer = If(suffix.Count > 0, suffix(suffix.Count - 1), 1)
        SyncLock Gate
            If key.EndsWith("?") Then
                Dim reply As Object = Query(key, n, arg)
                If reply Is Nothing Then
                    ' An unknown query only prints to the console and sends no reply, whereas an
                    ' SCPI instrument records an error in its error queue.
                    Console.WriteLine("unknown query: " & line)
                    Return Nothing
                End If
                If TypeOf reply Is Byte() Then Return CType(reply, Byte())
                Return Text.Encoding.ASCII.GetBytes(CStr(reply) & vbLf)
            End If
            SetValue(key, n, arg.ToUpperInvariant())
        End SyncLock
        Return Nothing
    End Function

    Private Function Query(ByVal key As String, ByVal n As Integer, ByVal arg As String) As Object
        Select Case key
            ' A fixed identification string in the four comma-separated fields that IEEE 488.2
            ' gives *IDN?.
            Case "*IDN?" : Return "Stand-in,Spectrum Analyzer V3,000001,1.0"
            Case "UNIT:POW?" : Return UnitName()
            Case "SWE:TIME?" : Return Num(SweepTime())
            Case "DISP:TRAC:Y:RLEV?" : Return Num(ToUnit(RefLevelDbm))
            Case "DISP:TRAC:Y:PDIV?" : Return Num(Pdiv)
            Case "FREQ:CENT?" : Return Num((StartFreq + StopFreq) / 2)
            Case "FREQ:SPAN?" : Return Num(StopFreq - StartFreq)
            Case "FREQ:STAR?" : Return Num(StartFreq)
            Case "FREQ:STOP?" : Return Num(StopFreq)
            Case "BAND?" : Return Num(EffectiveRbw())
            Case "BAND:VID?" : Return Num(If(VbwAuto, EffectiveRbw(), Vbw))
            Case "INP:ATT?" : Return Num(Math.Max(0, Math.Min(50, 10 * Math.Ceiling((RefLevelDbm + 20) / 10))))
            Case "INP:IMP?" : Return "50"
            Case "DET?" : Return DetectorName()
            Case "TRAC?", "PIX?"
                Dim t As Integer = Integer.Parse(New String(arg.Where(AddressOf Char.IsDigit).ToArray()))
                Dim data() As Double = ReadTrace(t)
                If key = "TRAC?" Then Return String.Join(",", data.Select(Function(v) Num(ToUnit(v))))
                Return PixelBlock(data)
            Case "CALC:MARK:X?" : Return Num(MarkerX(n))
            Case "CALC:MARK:Y?" : Return Num(ToUnit(LevelAt(MarkerTraceData(n), MarkerX(n))))
            Case "CALC:DELT:X?" : Return Num(DeltaX(n))
            Case "CALC:DELT:Y?"
                Dim data() As Double = MarkerTraceData(n)
                Dim difference As Double = LevelAt(data, MarkerX(n) + DeltaX(n)) - LevelAt(data, MarkerX(n))
                If Unit = "W" OrElse Unit = "V" Then Return Num(100 * 10 ^ (difference / If(Unit = "W", 10, 20)))
                Return Num(difference)
        End Select
        Return Nothing
    End Function

    Private Sub SetValue(ByVal key As String, ByVal n As Integer, ByVal arg As String)
        Select Case key
            Case "FREQ:STAR" : SetStartStop(Value(arg), Math.Max(StopFreq, Value(arg)))
            Case "FREQ:STOP" : SetStartStop(Math.Min(StartFreq, Value(arg)), Value(arg))
            Case "FREQ:CENT"
                Dim span As Double = StopFreq - StartFreq
                Dim center As Double = Math.Max(span / 2, Math.Min(MaxFreq - span / 2, Value(arg)))
                SetStartStop(center - span / 2, center + span / 2)
            Case "FREQ:SPAN"
                Dim center As Double = (StartFreq + StopFreq) / 2
                Dim span As Double = Math.Min(MaxFreq, Math.Max(0, Value(arg)))
                center = Math.Max(span / 2, Math.Min(MaxFreq - span / 2, center))
                SetStartStop(center - span / 2, center + span / 2)
            Case "UNIT:POW" : Unit = If(arg.StartsWith("DBMV"), "DBMV", If(arg.StartsWith("DBUV"), "DBUV", If(arg.StartsWith("DBM"), "DBM", If(arg.StartsWith("W"), "W", "V"))))
            Case "DISP:TRAC:Y:RLEV"
                Dim parts() As String = arg.Split(" "c)
                Dim saved As String = Unit
                If parts.Length > 1 Then SetValue("UNIT:POW", 1, parts(1))
                RefLevelDbm = FromUnit(Double.Parse(parts(0), CultureInfo.InvariantCulture))
                Unit = saved
            Case "DISP:TRAC:Y:PDIV" : Pdiv = Value(arg)
            Case "BAND:AUTO" : RbwAuto = arg = "ON"
            Case "BAND", "EMIF:BAND"
                RbwAuto = False
                Rbw = Value(arg)
            Case "BAND:VID:AUTO" : VbwAuto = arg = "ON"
            Case "BAND:VID"
                VbwAuto = False
                Vbw = Value(arg)
            Case "SWE:TIME:AUTO" : SweepAuto = arg = "ON"
            Case "SWE:TIME"
                SweepAuto = False
                SweepTimeManual = Math.Max(0.001, Math.Min(1000, Value(arg)))
            Case "AVER:STAT" : AverageOn = arg = "ON"
            Case "AVER:COUN" : AverageCount = Math.Max(1, CInt(Value(arg)))
            Case "AVER:TYPE" : AverageType = arg
            Case "DET" : Detector = arg
            Case "DET:AUTO" : If arg = "ON" Then Detector = "AUTO"
            Case "DISP:TRAC:MODE" : Modes(n) = arg
            Case "CALC:MARK:STAT"
                MarkerOn(n) = arg = "ON"
                If MarkerOn(n) AndAlso (MarkerX(n) < StartFreq OrElse MarkerX(n) > StopFreq) Then MarkerX(n) = (StartFreq + StopFreq) / 2
            Case "CALC:MARK:TYPE" : DeltaOn(n) = False
            Case "CALC:MARK:X"
                MarkerOn(n) = True
                MarkerX(n) = Value(arg)
            Case "CALC:MARK:TRAC" : MarkerTrace(n) = CInt(Value(arg))
            Case "CALC:MARK:TRAC:AUTO" : MarkerTrace(n) = 0
            Case "CALC:DELT:X"
                DeltaOn(n) = True
                DeltaX(n) = Value(arg)
            Case "CALC:DELT:PAIR:SPAN"
                Dim center As Double = MarkerX(n) + DeltaX(n) / 2
                DeltaOn(n) = True
                DeltaX(n) = Value(arg)
                MarkerX(n) = center - DeltaX(n) / 2
            Case "CALC:DELT:PAIR:CENT"
                DeltaOn(n) = True
                MarkerX(n) = Value(arg) - DeltaX(n) / 2
            Case "CALC:MARK:PEAK" : PeakSearch(n, arg)
            Case "CALC:MARK:SET"
                Dim x As Double = MarkerX(n)
                Select Case arg
                    Case "CENT" : SetValue("FREQ:CENT", 1, Num(x))
                    Case "START" : SetStartStop(x, Math.Max(x, StopFreq))
                    Case "STOP" : SetStartStop(Math.Min(x, StartFreq), x)
                    Case "STEP" : CenterStep = x
                    Case "RLEVEL" : RefLevelDbm = LevelAt(MarkerTraceData(n), x)
                End Select
            Case "CALC:MARK:PEAK:THR:STAT" : ThresholdOn = arg = "ON"
            Case "CALC:MARK:PEAK:THR" : ThresholdDbm = FromUnit(Value(arg))
            Case "CALC:MARK:PEAK:EXC" : Excursion = Value(arg)
            Case "CALC:MARK:PEAK:CTR:STAT" : TrackOn = arg = "ON"
            Case "EMIF:STAT" : EmiFilter = arg = "ON"
            Case "CALC:JITT:STAT"
            Case Else
                ' As with queries, an unknown command only prints to the console and adds nothing
                ' to an SCPI error queue.
                Console.WriteLine("unknown command: " & key & " " & arg)
        End Select
    End Sub

    Private Sub SetStartStop(ByVal start As Double, ByVal [stop] As Double)
        StartFreq = Math.Max(0, Math.Min(MaxFreq, start))
        StopFreq = Math.Max(StartFreq, Math.Min(MaxFreq, [stop]))
        For i As Integer = 1 To 4
            Traces(i) = Nothing
        Next
    End Sub

    ''' <summary>A number with an optional unit: "20MHz", "100 ms", "12.5e6", "-30 dBm".</summary>
    Private Shared Function Value(ByVal text As String) As Double
        text = text.Trim().ToUpperInvariant()
        Dim units() As String = {"GHZ", "MHZ", "KHZ", "HZ", "MS", "US", "NS", "S", "DBMV", "DBUV", "DBM", "DB"}
        Dim scales() As Double = {1000000000.0, 1000000.0, 1000.0, 1, 0.001, 0.000001, 0.000000001, 1, 1, 1, 1, 1}
        For i As Integer = 0 To units.Length - 1
            If text.EndsWith(units(i)) Then
                Return Double.Parse(text.Substring(0, text.Length - units(i).Length).Trim(), NumberStyles.Float, CultureInfo.InvariantCulture) * scales(i)
            End If
        Next
        Return Double.Parse(text, NumberStyles.Float, CultureInfo.InvariantCulture)
    End Function

    Private Shared Function Num(ByVal v As Double) As String
        Return v.ToString("R", CultureInfo.InvariantCulture)
    End Function

    Private Function UnitName() As String
        Select Case Unit
            Case "W" : Return "WATTS"
            Case "V" : Return "VOLTS"
        End Select
        Return Unit
    End Function

    Private Function DetectorName() As String
        Select Case Detector
            Case "NORM" : Return "NORMAL"
            Case "NEG" : Return "NEGATIVE"
            Case "SAMP" : Return "SAMPLE"
            Case "AVER" : Return "AVERAGE"
            Case "QPE" : Return "QUASI"
            Case "EAV" : Return "EAVERAGE"
        End Select
        Return "POSITIVE"
    End Function

    Private Function ToUnit(ByVal dbm As Double) As Double
        Select Case Unit
            Case "DBMV" : Return dbm + 46.9897
            Case "DBUV" : Return dbm + 106.9897
            Case "W" : Return 10 ^ (dbm / 10) / 1000
            Case "V" : Return Math.Sqrt(10 ^ (dbm / 10) / 1000 * 50)
        End Select
        Return dbm
    End Function

    Private Function FromUnit(ByVal v As Double) As Double
        Select Case Unit
            Case "DBMV" : Return v - 46.9897
            Case "DBUV" : Return v - 106.9897
            Case "W" : Return 10 * Math.Log10(v * 1000)
            Case "V" : Return 10 * Math.Log10(v * v / 50 * 1000)
        End Select
        Return v
    End Function

    ''' <summary>
    ''' The RBW in use: span/600 up to the next step when auto; a width below span/100000 is refused
    ''' and raised, to an EMI filter width only in the EMI filter state.
    ''' </summary>
    Private Function EffectiveRbw() As Double
        Dim span As Double = StopFreq - StartFreq
        Dim wanted As Double = If(RbwAuto, If(span = 0, 1000000, span / 600), Rbw)
        Dim least As Double = span / 100000
        For Each s As Double In RbwSteps
            Dim allowed As Boolean = EmiFilter OrElse (Not RbwAuto AndAlso s = wanted) OrElse Array.IndexOf(EmiWidths, s) < 0
            If s >= least AndAlso s >= wanted AndAlso allowed Then Return s
        Next
        Return RbwSteps(RbwSteps.Length - 1)
    End Function

    Private Function SweepTime() As Double
        If Not SweepAuto Then Return SweepTimeManual
        Dim rbw As Double = EffectiveRbw()
        Return Math.Max(0.01, Math.Min(1, 2.5 * (StopFreq - StartFreq) / (rbw * rbw)))
    End Function

    ''' <summary>One sweep in dBm: the signals as the RBW filter sees them over a noise floor.</summary>
    Private Function Sweep() As Double()
        ' The trace is computed from the fixed Signals table plus random noise and not from any
        ' measured input.
        Dim rbw As Double = EffectiveRbw()
        Dim span As Double = StopFreq - StartFreq
        Dim floor As Double = -95 + 10 * Math.Log10(rbw / 100000)
        Select Case Detector
            Case "NEG" : floor -= 4
            Case "SAMP" : floor -= 1
            Case "AVER", "EAV" : floor -= 2.5
            Case "NORM", "QPE"
            Case Else : floor += 2
        End Select
        Dim jitter As Double = If(AverageOn, 3 / Math.Sqrt(AverageCount), 3)
        Dim data(Points - 1) As Double
        For i As Integer = 0 To Points - 1
            Dim f As Double = StartFreq + span * i / (Points - 1)
            Dim noise As Double = floor + jitter * (Random.NextDouble() * 2 - 1)
            Dim power As Double = 10 ^ (noise / 10)
            For s As Integer = 0 To Signals.GetLength(0) - 1
                Dim distance As Double = Math.Max(0, Math.Abs(Signals(s, 0) - f) - span / (Points - 1) / 2)
                power += 10 ^ ((Signals(s, 1) - 12 * (distance / rbw) ^ 2) / 10)
            Next
            data(i) = 10 * Math.Log10(power)
        Next
        Return data
    End Function

    ''' <summary>The trace as its mode gives it: a new sweep, held maximum or minimum, or the last one kept.</summary>
    Public Function ReadTrace(ByVal t As Integer) As Double()
        SyncLock Gate
            Dim last() As Double = Traces(t)
            Select Case Modes(t)
                Case "VIEW", "BLANK"
                    If last Is Nothing Then last = Sweep()
                Case "MAXH", "MINH"
                    Dim fresh() As Double = Sweep()
                    If last IsNot Nothing Then
                        For i As Integer = 0 To Points - 1
                            fresh(i) = If(Modes(t) = "MAXH", Math.Max(fresh(i), last(i)), Math.Min(fresh(i), last(i)))
                        Next
                    End If
                    last = fresh
                Case Else
                    last = Sweep()
            End Select
            Traces(t) = last
            If TrackOn AndAlso t = TraceOf(1) Then
                PeakSearch(1, "MAX")
                Dim span As Double = StopFreq - StartFreq
                SetStartStop(MarkerX(1) - span / 2, MarkerX(1) + span / 2)
                Traces(t) = last
            End If
            Return last
        End SyncLock
    End Function

    Private Function TraceOf(ByVal marker As Integer) As Integer
        Return If(MarkerTrace(marker) = 0, 1, MarkerTrace(marker))
    End Function

    Private Function MarkerTraceData(ByVal marker As Integer) As Double()
        Dim t As Integer = TraceOf(marker)
        If Traces(t) Is Nothing Then Return ReadTrace(t)
        Return Traces(t)
    End Function

    ''' <summary>Point of the trace for x: a frequency, or a time from the start of the sweep in zero span.</summary>
    Private Function IndexOf(ByVal x As Double) As Integer
        Dim span As Double = StopFreq - StartFreq
        Dim position As Double = If(span = 0, x / SweepTime(), (x - StartFreq) / span)
        Return CInt(Math.Max(0, Math.Min(Points - 1, Math.Round(position * (Points - 1)))))
    End Function

    Private Function XOf(ByVal index As Integer) As Double
        Dim span As Double = StopFreq - StartFreq
        If span = 0 Then Return SweepTime() * index / (Points - 1)
        Return StartFreq + span * index / (Points - 1)
    End Function

    Private Function LevelAt(ByVal data() As Double, ByVal x As Double) As Double
        Return data(IndexOf(x))
    End Function

    ''' <summary>Moves the marker to the highest, next lower, nearest left or right peak, or the minimum.</summary>
    Private Sub PeakSearch(ByVal marker As Integer, ByVal how As String)
        Dim data() As Double = MarkerTraceData(marker)
        Dim sorted() As Double = CType(data.Clone(), Double())
        Array.Sort(sorted)
        Dim median As Double = sorted(Points \ 2)
        Dim peaks As New List(Of Integer)
        For i As Integer = 0 To Points - 1
            Dim isPeak As Boolean = data(i) - median >= Excursion AndAlso (Not ThresholdOn OrElse data(i) >= ThresholdDbm)
            For j As Integer = Math.Max(0, i - 3) To Math.Min(Points - 1, i + 3)
                If data(j) > data(i) OrElse (data(j) = data(i) AndAlso j < i) Then isPeak = False
            Next
            If isPeak Then peaks.Add(i)
        Next
        Dim current As Integer = IndexOf(MarkerX(marker))
        Dim found As Integer = -1
        Select Case how
            Case "MAX", "NEXT"
                For Each p As Integer In peaks
                    If (how = "MAX" OrElse data(p) < data(current)) AndAlso (found < 0 OrElse data(p) > data(found)) Then found = p
                Next
            Case "LEFT"
                For Each p As Integer In peaks
                    If p < current Then found = p
                Next
            Case "RIGH", "RIGHT"
                For Each p As Integer In peaks
                    If p > current AndAlso found < 0 Then found = p
                Next
            Case "MIN"
                found = Array.IndexOf(data, sorted(0))
        End Select
        If found < 0 Then Return
        MarkerOn(marker) = True
        MarkerX(marker) = XOf(found)
    End Sub

    ''' <summary>#41202 and, per point, (pixel row below the reference level + 58) * 100 as big-endian 16 bits; then LF.</summary>
    Private Function PixelBlock(ByVal data() As Double) As Byte()
        Dim block As New List(Of Byte)(Text.Encoding.ASCII.GetBytes("#4" & (Points * 2).ToString("0000")))
        For Each level As Double In data
            Dim value As Integer = CInt((Row(level) + 58) * 100)
            block.Add(CByte(value >> 8))
            block.Add(CByte(value And 255))
        Next
        block.Add(10)
        Return block.ToArray()
    End Function

    Private Function Row(ByVal levelDbm As Double) As Double
        Return Math.Max(0, Math.Min(450, (RefLevelDbm - levelDbm) * 45 / Pdiv))
    End Function

    ''' <summary>The screen as 800 x 600 pixels of red, green and blue bytes: graticule, trace 1 and the markers.</summary>
    Public Function Screen() As Byte()
        Dim data() As Double
        Dim labels As String
        SyncLock Gate
            data = ReadTrace(1)
            labels = "Ref " & Num(ToUnit(RefLevelDbm)) & " " & UnitName() & "   " & Num(Pdiv) & " dB/div   Start " & Num(StartFreq / 1000000.0) & " MHz   Stop " & Num(StopFreq / 1000000.0) & " MHz   RBW " & Num(EffectiveRbw() / 1000) & " kHz"
        End SyncLock
        Dim bytes(800 * 600 * 3 - 1) As Byte
        Using bmp As New Bitmap(800, 600, Imaging.PixelFormat.Format24bppRgb)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.Black)
                For i As Integer = 0 To 10
                    g.DrawLine(Pens.DimGray, 100 + i * 60, 80, 100 + i * 60, 530)
                    g.DrawLine(Pens.DimGray, 100, 80 + i * 45, 700, 80 + i * 45)
                Next
                For i As Integer = 1 To Points - 1
                    g.DrawLine(Pens.Yellow, 99 + i, 80 + CSng(Row(data(i - 1))), 100 + i, 80 + CSng(Row(data(i))))
                Next
                For m As Integer = 1 To 6
                    If MarkerOn(m) Then g.FillEllipse(Brushes.Lime, 96 + IndexOf(MarkerX(m)), 76 + CSng(Row(LevelAt(data, MarkerX(m)))), 8, 8)
                Next
                Using font As New Font(FontFamily.GenericSansSerif, 10)
                    g.DrawString(labels, font, Brushes.White, 100, 40)
                End Using
            End Using
            Dim locked As Imaging.BitmapData = bmp.LockBits(New Rectangle(0, 0, 800, 600), Imaging.ImageLockMode.ReadOnly, Imaging.PixelFormat.Format24bppRgb)
            Dim line(locked.Stride - 1) As Byte
            For y As Integer = 0 To 599
                Runtime.InteropServices.Marshal.Copy(IntPtr.Add(locked.Scan0, y * locked.Stride), line, 0, locked.Stride)
                For x As Integer = 0 To 799
                    ' Memory holds blue, green, red; the screen is sent red first.
                    bytes((y * 800 + x) * 3) = line(x * 3 + 2)
                    bytes((y * 800 + x) * 3 + 1) = line(x * 3 + 1)
                    bytes((y * 800 + x) * 3 + 2) = line(x * 3)
                Next
            Next
            bmp.UnlockBits(locked)
        End Using
        Return bytes
    End Function

End Class
