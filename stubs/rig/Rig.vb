' Stand-in for the transceiver (FT 950 / FT 2000) at the rig end of the virtual cable.
' It only answers CAT as the program expects.
' Commands arrive without their ";". A read (the bare key) gets key + value + ";", the very
' set command that restores the value; a set (anything longer than the bare key) changes the
' state and gets no reply; a command it does not know gets "?;".

Namespace RigStandIn

    Public Class Rig

        Public ReadOnly Model As String                    ' "950" or "2000"
        Public Clock As Func(Of DateTime) = Function() DateTime.UtcNow
        Public Log As TextWriter                           ' Serve writes each exchange here when set

        ' VFOs, modes (MD digit 1..9, A..C), transmit
        Public FreqA As Long = 14195000, FreqB As Long = 7120000
        Public ModeA As String = "2", ModeB As String = "1"
        Public TxState As String = "0"                     ' TX reply digit: 0 receive, 1 or 2 transmit
        Public TxOnB As Boolean                            ' FT3 / FT1: transmit on VFO B
        Public PowerOn As Boolean = True
        Public ClarOffset As Integer, RxClar As Boolean, TxClar As Boolean

        ' Memories: channel -> the 21 characters that follow MWccc (IF layout from char 6)
        Public ReadOnly Memories As New Dictionary(Of Integer, String)
        Public Channel As Integer = 1
        Public VmState As Integer                          ' IF char 22: 0 VFO, 1 memory, 2 memory tune, 3 quick memory
        Private savedFreq As Long, savedMode As String = "", haveSaved As Boolean
        Private qmbFreq As Long, qmbMode As String = ""

        ' Plain controls and menus: reply = key & value, a set stores what follows the key
        Public ReadOnly Controls As New Dictionary(Of String, String)
        Public ReadOnly Menus As New Dictionary(Of String, String)     ' "083" -> "3"
        Public ReadOnly CwMemories As String() = {"", "CQ CQ DE TEST TEST K", "TEST 5NN TU", "QRZ?", "73 TU SK", ""}

        ' Voice memories 1..5: play (PB) and record (LM)
        Public ReadOnly VoiceSeconds As Double() = {0, 4, 4, 4, 4, 4}
        Private playChannel As Integer, playUntil As DateTime
        Private recChannel As Integer, recStart As DateTime
        Private Const MaxRecordSeconds As Double = 20

        Private vrfOn As Boolean, vrfPos As Integer = 50

        Private Class Band
            Public Lo, Hi, Freq As Long, Mode As String, Resonance, HalfWidth As Long
            Public Sub New(lo As Long, hi As Long, freq As Long, mode As String, resonance As Long, halfWidth As Long)
                Me.Lo = lo : Me.Hi = hi : Me.Freq = freq : Me.Mode = mode : Me.Resonance = resonance : Me.HalfWidth = halfWidth
            End Sub
        End Class

        ' Row = BS band code (00 1.8 MHz ... 10 50 MHz, 11 general coverage): edges, band-stack
        ' frequency and mode, simulated antenna resonance and the offset where its SWR has risen by 1.
        Private ReadOnly Bands As Band() = {
            New Band(1800000, 2000000, 1840000, "1", 1840000, 15000),
            New Band(3500000, 4000000, 3650000, "1", 3650000, 100000),
            New Band(5250000, 5450000, 5371500, "2", 5370000, 50000),
            New Band(7000000, 7300000, 7120000, "1", 7100000, 100000),
            New Band(10100000, 10150000, 10116000, "3", 10125000, 60000),
            New Band(14000000, 14350000, 14195000, "2", 14175000, 180000),
            New Band(18068000, 18168000, 18130000, "2", 18118000, 120000),
            New Band(21000000, 21450000, 21250000, "2", 21225000, 250000),
            New Band(24890000, 24990000, 24950000, "2", 24940000, 150000),
            New Band(28000000, 29700000, 28500000, "2", 28500000, 600000),
            New Band(50000000, 54000000, 50150000, "2", 50150000, 800000),
            New Band(30000, 56000000, 9420000, "5", 0, 0)}
        Private Const HamBands As Integer = 11              ' rows 0..10; BU/BD skip general coverage

        ' Simulated stations: frequency Hz, peak S-meter level 0..255, bell width (sigma) Hz
        Private Shared ReadOnly Signals As Long(,) = {
            {1833000, 100, 500}, {1840000, 75, 1500}, {1846500, 150, 1500},
            {3510000, 110, 500}, {3573000, 90, 1500}, {3650000, 170, 1500}, {3760000, 130, 1500},
            {5357000, 80, 1500}, {5371500, 120, 1500}, {5403500, 100, 1500},
            {7020000, 120, 500}, {7074000, 100, 1500}, {7120000, 180, 1500}, {7170000, 140, 1500},
            {10106000, 90, 500}, {10116000, 130, 500}, {10136000, 100, 1500},
            {14025000, 110, 500}, {14074000, 120, 1500}, {14195000, 200, 1500}, {14285000, 150, 1500},
            {18080000, 100, 500}, {18100000, 90, 1500}, {18130000, 160, 1500},
            {21030000, 120, 500}, {21074000, 100, 1500}, {21250000, 170, 1500}, {21300000, 130, 1500},
            {24900000, 90, 500}, {24915000, 80, 1500}, {24950000, 140, 1500},
            {28050000, 110, 500}, {28074000, 100, 1500}, {28500000, 170, 1500},
            {29600000, 200, 3000}, {29640000, 150, 3000},
            {50090000, 100, 500}, {50150000, 160, 1500}, {50313000, 110, 1500},
            {999000, 190, 4000}, {6070000, 180, 4000}, {9420000, 210, 4000}}

        ' SWR -> meter points (the program draws SWR 1.5 / 2.0 / 3.0 at 40 / 75 / 127)
        Private Shared ReadOnly SwrPoints As Double() = {1.0, 1.5, 2.0, 3.0, 5.0, 10.0}
        Private Shared ReadOnly SwrMeter As Double() = {0, 40, 75, 127, 190, 240}

        ' Menu values that are not the default one digit "0", per model (width as the program reads it)
        Private Const Ft2000Menus As String =
            "001=0300 002=0000 003=0700 004=0000 005=3000 006=0000 008=04 009=07 013=00 015=050 016=050 " &
            "017=000 019=0001 020=1 021=1 022=1 023=1 024=1 026=050 031=+05 034=44 036=050 039=1 040=050 " &
            "041=+00 042=+0000 043=+0000 044=+0000 045=+0000 046=+0000 047=+0000 048=+0000 049=+0000 " &
            "050=030 052=2 054=2 059=2 060=30 061=1 062=1 065=050 067=050 068=0300 069=050 070=+0000 " &
            "071=+1000 072=0050 074=0100 075=1000 079=050 081=1 083=3 084=+000 085=+000 086=+000 087=+000 " &
            "090=-15 091=10 092=1 093=1 094=1 095=06 096=1 097=1 098=4 099=1 100=1 101=4 102=1 103=1 " &
            "104=08 105=0000 106=0000 107=0000 108=0000 109=0000 110=0000 111=0000 112=0000 113=0000 " &
            "114=0000 115=0000 116=2 117=1 119=1 121=1 " &
            "123=02 124=-03 125=02 126=05 127=+02 128=05 129=10 130=+04 131=03 " &
            "132=03 133=+00 134=05 135=04 136=+05 137=03 138=08 139=+06 140=04 142=3 144=1 145=3 147=1"
        Private Const Ft950Menus As String =
            "001=0300 002=0700 003=3000 014=050 015=050 017=000 018=0001 019=1 020=1 021=1 022=1 023=1 " &
            "025=050 030=+05 031=00 037=2 039=2 046=30 047=1 050=050 051=050 052=0300 053=050 054=+0000 " &
            "055=+1000 061=050 063=1 064=3 065=+000 066=+000 069=-15 070=10 072=0050 074=0100 084=2 " &
            "091=02 092=-03 093=02 094=05 095=+02 096=05 097=10 098=+04 099=03 " &
            "100=03 101=+00 102=05 103=04 104=+05 105=03 106=08 107=+06 108=04 117=050"

        Public Sub New(model As String)
            If model <> "950" AndAlso model <> "2000" Then Throw New ArgumentException("model must be 950 or 2000")
            Me.Model = model
            Dim initial As String =
                "AG0=080 RG0=255 PC=100 MG=050 PL=050 BI=0 BC0=0 NR0=0 NB0=0 RL0=05 NL0=010 BP00=000 " &
                "BP01=100 GT0=4 SH0=13 IS0=+0000 NA0=0 PA0=0 RA0=0 RF0=0 VX=0 VG=050 VD=0500 AN0=1 DS=0 " &
                "LK=0 AC=000 ML0=000 ML1=050 CO00=00 CO01=10 OS0=0 SQ0=010 CN0=08 CT0=0 KP=06 KS=020 " &
                "SD=0300 KR=1 FS=0 FR=0 MS=2 AI=0 PR=0 TS=0 DP=0 FK=1 " &
                "AG1=000 RG1=255 NB1=0 NL1=000 NA1=0 OS1=0 SQ1=000 CN1=00 CT1=0 GT1=4 CS=0 MX=0 SF=7"
            For Each item In initial.Split(" "c)
                Dim parts = item.Split("="c)
                Controls(parts(0)) = parts(1)
            Next
            Controls("DA") = If(model = "2000", "0408", "0800")   ' F2 display+meter dimmer, F9 meter+"00"
            Dim last As Integer = If(model = "2000", 147, 118)
            For n = 1 To last
                Menus(n.ToString("000")) = "0"
            Next
            For Each item In If(model = "2000", Ft2000Menus, Ft950Menus).Split(" "c)
                Dim parts = item.Split("="c)
                Menus(parts(0)) = parts(1)
            Next
            Dim preset As Object(,) = {
                {1, 7074000L, "2"}, {2, 14195000L, "2"}, {3, 3650000L, "1"}, {4, 21250000L, "2"},
                {5, 29600000L, "4"}, {6, 10116000L, "3"}, {7, 28074000L, "2"}, {8, 50150000L, "2"},
                {9, 9420000L, "5"}, {10, 18130000L, "2"}}
            For i = 0 To preset.GetUpperBound(0)
                Memories(CInt(preset(i, 0))) = MemoryBody(CLng(preset(i, 1)), 0, "0", "0", CStr(preset(i, 2)), "0")
            Next
        End Sub

        ''' <summary>Answers one CAT command (without ";"): the reply with ";", or Nothing.</summary>
        Public Function Handle(command As String) As String
            Dim c As String = command.Trim(ChrW(13), ChrW(10), ChrW(0))
            If c.Length = 0 Then Return Nothing
            Dim now As DateTime = Clock()
            ' Playback and recording end only when a command arrives, measured against Clock. A
            ' real transceiver ends them on its own time. This check runs before any reply, so a
            ' PB0 read made after the length has passed already shows 0.
            If playChannel <> 0 AndAlso now >= playUntil Then playChannel = 0
            If recChannel <> 0 AndAlso (now - recStart).TotalSeconds >= MaxRecordSeconds Then StopRecording(now)

            ' A rig that is off answers nothing but the power commands.
            If Not PowerOn Then
                If c = "PS" Then Return "PS0;"
                If c = "PS1" Then PowerOn = True
                Return Nothing
            End If

            ' Reads whose value comes from the state
            Select Case c
                Case "ID" : Return "ID" & If(Model = "2000", "0251", "0310") & ";"
                Case "FA" : Return "FA" & F8(FreqA) & ";"
                Case "FB" : Return "FB" & F8(FreqB) & ";"
                Case "MD0" : Return "MD0" & ModeA & ";"
                Case "MD1" : Return "MD1" & ModeB & ";"
                Case "TX" : Return "TX" & TxState & ";"
                Case "FT" : Return "FT" & If(TxOnB, "1", "0") & ";"
                Case "PS" : Return "PS1;"
                Case "MC" : Return "MC" & Channel.ToString("000") & ";"
                Case "RT" : Return "RT" & B(RxClar) & ";"
                Case "XT" : Return "XT" & B(TxClar) & ";"
                Case "IF" : Return "IF" & Channel.ToString("000") & MemoryBody(FreqA, ClarOffset, B(RxClar), B(TxClar), ModeA, CStr(VmState)) & ";"
                Case "BY" : Return "BY" & B(Busy(RxFreqA())) & B(Busy(FreqB)) & ";"
                Case "SM0" : Return "SM0" & D3(If(Transmitting, 0, SignalLevel(RxFreqA()))) & ";"
                Case "SM1" : Return "SM1" & D3(If(Transmitting, 0, SignalLevel(FreqB))) & ";"
                Case "RM0", "RM1", "RM2", "RM3", "RM4", "RM5", "RM6", "RM7", "RM8" : Return c & D3(Meter(CInt(c.Substring(2)))) & ";"
                Case "PB0" : Return "PB0" & playChannel & ";"
                Case "LM0" : Return "LM0" & recChannel & ";"
                Case "KM1", "KM2", "KM3", "KM4", "KM5" : Return c & CwMemories(CInt(c.Substring(2))) & "};"
                Case "KY" : Return "KY0;"
                Case "GT0" : Return "GT0" & AutoDigit("GT0", "4", "6") & ";"
                Case "RF0" : Return "RF0" & AutoDigit("RF0", "0", "5") & ";"
                Case "VF0" : Return "VF0" & B(vrfOn) & vrfPos.ToString("000") & ";"
            End Select
            If c.Length = 5 AndAlso (c.StartsWith("MR") OrElse c.StartsWith("EX")) AndAlso IsDigits(c.Substring(2)) Then
                If c.StartsWith("MR") Then
                    Dim body As String = Nothing
                    If Memories.TryGetValue(CInt(c.Substring(2)), body) Then Return c & body & ";"
                    Return "?;"
                End If
                If Menus.ContainsKey(c.Substring(2)) Then Return c & Menus(c.Substring(2)) & ";"
                Return "?;"
            End If
            If Controls.ContainsKey(c) Then Return c & Controls(c) & ";"

            ' Sets
            If DoSet(c, now) Then Return Nothing
            Return "?;"
        End Function

        ''' <summary>Carries out a set; False when the command is not known at all.</summary>
        Private Function DoSet(c As String, now As DateTime) As Boolean
            Dim arg As String = If(c.Length > 2, c.Substring(2), "")
            Select Case c
                Case "?" ' an empty line of an uploaded memory file: nothing to do
                Case "AB" : FreqB = FreqA : ModeB = ModeA
                Case "SV"
                    Dim f = FreqA, m = ModeA
                    FreqA = FreqB : ModeA = ModeB : FreqB = f : ModeB = m
                Case "QS"
                    Dim offsetKHz As Integer = CInt(Val(Menus(If(Model = "2000", "031", "030"))))
                    FreqB = FreqA + offsetKHz * 1000L : ModeB = ModeA : TxOnB = True
                Case "UP" : TuneA(FreqA + TuneStep())
                Case "DN" : TuneA(FreqA - TuneStep())
                Case "RC" : ClarOffset = 0
                Case "AM" : Memories(Channel) = MemoryBody(FreqA, 0, "0", "0", ModeA, "0")
                Case "MA" : LoadChannelIntoA()
                Case "QI" : qmbFreq = FreqA : qmbMode = ModeA
                Case "QR"
                    If qmbMode <> "" Then
                        SaveVfo()
                        FreqA = qmbFreq : ModeA = qmbMode : VmState = 3
                    End If
                Case "VM"
                    If VmState = 0 Then
                        SaveVfo() : LoadChannelIntoA() : VmState = 1
                    ElseIf VmState = 1 Then
                        If haveSaved Then FreqA = savedFreq : ModeA = savedMode
                        haveSaved = False : VmState = 0
                    Else
                        LoadChannelIntoA() : VmState = 1
                    End If
                Case "CH0", "CH1" : StepChannel(If(c = "CH0", 1, -1))
                Case "BU0", "BU1", "BD0", "BD1" : StepBand(c(2) = "1"c, c(1) = "U"c)
                Case "PS0" : PowerOn = False : TxState = "0" : playChannel = 0 : recChannel = 0
                Case "PS1" : PowerOn = True
                ' A real rig puts out a signal here. This code only changes state: the TX reply
                ' and the meters change, the main and sub S-meters and BY read 0, and RM3 to RM8
                ' are computed from the settings.
                Case "TX0", "TX1", "TX2" : TxState = c.Substring(2)
                Case "RT0", "RT1" : RxClar = c = "RT1"
                Case "XT0", "XT1" : TxClar = c = "XT1"
                Case Else
                    If c.Length <= 2 Then Return False
                    Return DoValueSet(c, arg, now)
            End Select
            Return True
        End Function

        ''' <summary>Sets that carry a value after their key.</summary>
        Private Function DoValueSet(c As String, arg As String, now As DateTime) As Boolean
            Select Case c.Substring(0, 2)
                Case "FA", "FB"
                    Dim f As Long
                    If IsDigits(arg) AndAlso arg.Length <= 9 AndAlso Long.TryParse(arg, f) AndAlso f >= 30000 AndAlso f <= 56000000 Then
                        If c(1) = "A"c Then TuneA(f) Else FreqB = f
                    End If
                    Return True
                Case "MD"
                    If c.Length = 4 AndAlso (c(2) = "0"c OrElse c(2) = "1"c) AndAlso "123456789ABC".Contains(c(3)) Then
                        If c(2) = "0"c Then ModeA = c.Substring(3) Else ModeB = c.Substring(3)
                    End If
                    Return True
                Case "FT"
                    If arg = "2" OrElse arg = "0" Then TxOnB = False
                    If arg = "3" OrElse arg = "1" Then TxOnB = True
                    Return True
                Case "FR"
                    If arg.Length = 1 AndAlso "012345".Contains(arg) Then Controls("FR") = arg
                    Return True
                Case "EU", "ED"
                    ' EU0dd / ED0dd: VFO A (EU1 / ED1: VFO B) up / down dd x 100 Hz
                    If c.Length = 5 AndAlso IsDigits(c.Substring(2)) Then
                        Dim delta As Long = CLng(c.Substring(3)) * 100L * If(c(1) = "U"c, 1, -1)
                        If c(2) = "0"c Then TuneA(FreqA + delta) Else FreqB = Clamp(FreqB + delta, 30000, 56000000)
                    End If
                    Return True
                Case "BS"
                    If c.Length = 4 AndAlso IsDigits(arg) AndAlso CInt(arg) < Bands.Length Then GoToBand(CInt(arg))
                    Return True
                Case "MC"
                    If c.Length = 5 AndAlso IsDigits(arg) AndAlso CInt(arg) >= 1 AndAlso CInt(arg) <= 117 Then
                        Channel = CInt(arg)
                        If VmState <> 0 Then LoadChannelIntoA() : VmState = 1
                    End If
                    Return True
                Case "MW"
                    If c.Length >= 5 + 16 AndAlso IsDigits(c.Substring(2, 3)) AndAlso IsDigits(c.Substring(5, 8)) Then
                        Dim ch = CInt(c.Substring(2, 3))
                        If ch >= 1 AndAlso ch <= 117 Then Memories(ch) = c.Substring(5)
                    End If
                    Return True
                Case "RU", "RD"
                    If c.Length = 6 AndAlso IsDigits(arg) Then
                        ClarOffset = CInt(Clamp(ClarOffset + CLng(arg) * If(c(1) = "U"c, 1, -1), -9999, 9999))
                    End If
                    Return True
                Case "PB"
                    ' PB0n plays voice memory n; the same n again (or PB00) stops it
                    If c.Length = 4 AndAlso c(2) = "0"c AndAlso "012345".Contains(c(3)) Then
                        Dim n = CInt(c.Substring(3))
                        If n = 0 OrElse n = playChannel Then
                            playChannel = 0
                        Else
                            If recChannel <> 0 Then StopRecording(now)
                            ' A real rig plays the recorded audio. Here nothing is heard: PB0
                            ' reports n until VoiceSeconds(n) seconds have passed by Clock.
                            playChannel = n : playUntil = now.AddSeconds(VoiceSeconds(n))
                        End If
                    End If
                    Return True
                Case "LM"
                    ' LM0n records voice memory n until LM00, the same n again, or 20 s
                    If c.Length = 4 AndAlso c(2) = "0"c AndAlso "012345".Contains(c(3)) Then
                        Dim n = CInt(c.Substring(3))
                        Dim wasRecording = recChannel
                        If recChannel <> 0 Then StopRecording(now)
                        If n <> 0 AndAlso n <> wasRecording Then
                            ' A real rig records microphone audio. Here only the duration is kept:
                            ' StopRecording stores the elapsed time held to 1..20 s, and that
                            ' becomes the playback length of channel n.
                            playChannel = 0 : recChannel = n : recStart = now
                        End If
                    End If
                    Return True
                Case "KM"
                    If c.Length >= 3 AndAlso "12345".Contains(c(2)) Then
                        Dim text = c.Substring(3)
                        If text.IndexOf("}"c) >= 0 Then text = text.Substring(0, text.IndexOf("}"c))
                        CwMemories(CInt(c.Substring(2, 1))) = text
                    End If
                    Return True
                Case "KY" : Return True   ' KY6..KYA send CW memory 1..5, KY+text sends text: nothing to keep
                Case "EX"
                    ' EXnnn + value; a menu this model lacks is ignored, a malformed number is not known
                    If c.Length < 6 OrElse Not IsDigits(c.Substring(2, 3)) Then Return False
                    If Menus.ContainsKey(c.Substring(2, 3)) Then Menus(c.Substring(2, 3)) = c.Substring(5)
                    Return True
                Case "VF"
                    ' VF0 + on/off + "+1" / "-1" / "+0": VRF on or off and one step of its position
                    If c.Length = 6 AndAlso c(2) = "0"c Then
                        vrfOn = c(3) = "1"c
                        vrfPos = CInt(Clamp(vrfPos + CLng(Val(c.Substring(4))), 0, 100))
                    End If
                    Return True
                Case "GT", "RF"
                    ' the auto readings (GT0 4-6, RF0 4-6) mean auto when written back
                    If c.Length = 4 AndAlso c(2) = "0"c AndAlso IsDigits(c.Substring(3)) Then
                        Dim d = CInt(c.Substring(3))
                        If c(0) = "G"c Then Controls("GT0") = CStr(Math.Min(d, 4)) Else Controls("RF0") = If(d >= 4, "0", CStr(d))
                    End If
                    Return True
                Case "AC"
                    ' AC002 starts a tune: the tuner ends up on
                    If c.Length = 5 Then Controls("AC") = If(c = "AC002", "001", arg)
                    Return True
            End Select
            ' Plain controls: the longest read key that starts the command
            Dim key As String = Nothing
            For Each k In Controls.Keys
                If c.StartsWith(k) AndAlso (key Is Nothing OrElse k.Length > key.Length) Then key = k
            Next
            If key Is Nothing Then Return False
            Controls(key) = c.Substring(key.Length)
            Return True
        End Function

        Private Sub StopRecording(now As DateTime)
            Dim seconds = Math.Min(MaxRecordSeconds, (now - recStart).TotalSeconds)
            VoiceSeconds(recChannel) = Math.Max(1, seconds)
            recChannel = 0
        End Sub

        ' ---- VFO, bands, memories ----

        Private Sub TuneA(f As Long)
            FreqA = Clamp(f, 30000, 56000000)
            If VmState = 1 Then VmState = 2
        End Sub

        Private Function TuneStep() As Long
            Return If(Controls("FS") = "1", 1000L, 100L)
        End Function

        Private Function BandOf(f As Long) As Integer
            For i = 0 To HamBands - 1
                If f >= Bands(i).Lo AndAlso f <= Bands(i).Hi Then Return i
            Next
            Return -1
        End Function

        Private Sub GoToBand(i As Integer)
            Dim current = BandOf(FreqA)
            If current >= 0 Then Bands(current).Freq = FreqA : Bands(current).Mode = ModeA
            TuneA(Bands(i).Freq) : ModeA = Bands(i).Mode
        End Sub

        Private Sub StepBand(onB As Boolean, up As Boolean)
            Dim f = If(onB, FreqB, FreqA)
            Dim current = BandOf(f), target As Integer
            If current >= 0 Then
                target = (current + If(up, 1, HamBands - 1)) Mod HamBands
            ElseIf up Then
                target = 0
                While target < HamBands AndAlso Bands(target).Lo < f : target += 1 : End While
                If target = HamBands Then target = 0
            Else
                target = HamBands - 1
                While target >= 0 AndAlso Bands(target).Hi > f : target -= 1 : End While
                If target < 0 Then target = HamBands - 1
            End If
            If onB Then
                FreqB = Bands(target).Freq : ModeB = Bands(target).Mode
            Else
                GoToBand(target)
            End If
        End Sub

        Private Sub SaveVfo()
            If VmState = 0 Then savedFreq = FreqA : savedMode = ModeA : haveSaved = True
        End Sub

        Private Sub LoadChannelIntoA()
            Dim body As String = Nothing
            If Memories.TryGetValue(Channel, body) Then
                FreqA = CLng(body.Substring(0, 8)) : ModeA = body.Substring(15, 1)
            End If
        End Sub

        Private Sub StepChannel(direction As Integer)
            Dim ch = Channel
            For i = 1 To 117
                ch = ((ch - 1 + direction + 117) Mod 117) + 1
                If Memories.ContainsKey(ch) OrElse Memories.Count = 0 Then Exit For
            Next
            Channel = ch
            If VmState <> 0 Then LoadChannelIntoA() : VmState = 1
        End Sub

        ''' <summary>IF layout from char 6: freq 8, clarifier ±4d, RX clar, TX clar, mode, VFO/memory, CTCSS, "00", shift.</summary>
        Private Shared Function MemoryBody(f As Long, clar As Integer, rx As String, tx As String, mode As String, vm As String) As String
            Return F8(f) & If(clar < 0, "-", "+") & Math.Abs(clar).ToString("0000") & rx & tx & mode & vm & "0" & "00" & "0"
        End Function

        ' ---- receiver and meters ----

        Private ReadOnly Property Transmitting As Boolean
            Get
                Return TxState <> "0"
            End Get
        End Property

        Private Function RxFreqA() As Long
            Return FreqA + If(RxClar, ClarOffset, 0)
        End Function

        ''' <summary>S-meter 0..255 at a frequency: a bell around each simulated station over a noise floor.</summary>
        Public Function SignalLevel(f As Long) As Integer
            ' A real transceiver's S-meter follows what its antenna receives. Here the level is
            ' worked out from the fixed Signals table. Each station adds a bell of its own sigma
            ' over a floor of 14, plus a ripple of 0 to 8 derived from f, so a given frequency
            ' reads the same each time while RA0 is unchanged. For example, 14195000 sits on a
            ' peak of 200 and reads 200 with RA0 at 0.
            Dim level As Double = 14 + (((f \ 100) * 2654435761L) Mod 1000) Mod 9   ' floor with a fixed ripple
            For i = 0 To Signals.GetUpperBound(0)
                Dim df As Double = (f - Signals(i, 0)) / Signals(i, 2)
                level = Math.Max(level, Signals(i, 1) * Math.Exp(-0.5 * df * df))
            Next
            level -= 15 * Val(Controls("RA0"))               ' attenuator steps of 6 dB
            Return CInt(Clamp(CLng(Math.Round(level)), 0, 255))
        End Function

        Private Function Busy(f As Long) As Boolean
            Return Not Transmitting AndAlso SignalLevel(f) >= 60
        End Function

        ''' <summary>SWR of the simulated antenna: a dip at the band's resonance, rising away from it.</summary>
        Public Function Swr(f As Long) As Double
            ' A real rig measures SWR at its antenna. Here it is 1.1 plus the square of the offset
            ' from the band's resonance in HalfWidth units. For example, 7200000 on 40 m gives x =
            ' 1 and SWR 2.1, which SwrToMeter turns into 80. A frequency outside the eleven ham
            ' bands reads 10.
            Dim i = BandOf(f)
            If i < 0 Then Return 10
            Dim x As Double = (f - Bands(i).Resonance) / Bands(i).HalfWidth
            Return 1.1 + x * x
        End Function

        Public Shared Function SwrToMeter(s As Double) As Integer
            For i = 1 To SwrPoints.Length - 1
                If s <= SwrPoints(i) Then
                    Dim t = (s - SwrPoints(i - 1)) / (SwrPoints(i) - SwrPoints(i - 1))
                    Return CInt(Math.Round(SwrMeter(i - 1) + t * (SwrMeter(i) - SwrMeter(i - 1))))
                End If
            Next
            Return CInt(Math.Min(255, Math.Round(240 + (s - 10) * 1.5)))
        End Function

        ''' <summary>RMn: 0 the meter chosen by MS, 1 main S, 2 sub S, 3 COMP, 4 ALC, 5 PO, 6 SWR, 7 ID, 8 VDD.</summary>
        Private Function Meter(n As Integer) As Integer
            If n = 0 Then n = Math.Max(3, Math.Min(8, CInt(Val(Controls("MS"))) + 3))
            If n = 1 Then Return If(Transmitting, 0, SignalLevel(RxFreqA()))
            If n = 2 Then Return If(Transmitting, 0, SignalLevel(FreqB))
            If Not Transmitting Then Return 0
            Dim txFreq As Long = If(TxOnB, FreqB, FreqA) + If(TxClar, ClarOffset, 0)
            Dim s = Swr(txFreq)
            Dim gamma = (s - 1) / (s + 1)
            Dim mode = If(TxOnB, ModeB, ModeA)
            Dim watts = Math.Min(100, Val(Controls("PC")))
            If mode = "5" Then watts /= 4                     ' AM carrier
            ' A real rig reads its forward power. Here PO is twice the PC setting, capped at 100 W
            ' and quartered in mode 5, then scaled by 1 - gamma squared. For example, 100 W into
            ' SWR 2.1 gives gamma = 1.1 / 3.1 ≈ 0.355 and PO ≈ 175.
            Dim po = CInt(Math.Round(watts * 2 * (1 - gamma * gamma)))
            Dim voice = mode = "1" OrElse mode = "2" OrElse mode = "5"
            Select Case n
                Case 3 : Return If(voice AndAlso Controls("PR") = "1", CInt(Clamp(20 + CLng(Val(Controls("PL"))), 0, 255)), 0)
                Case 4 : Return If(voice, CInt(Clamp(30 + CLng(Val(Controls("MG"))), 0, 255)), 20)
                Case 5 : Return po
                Case 6 : Return SwrToMeter(s)
                Case 7 : Return 30 + po * 4 \ 5
                Case Else : Return 200 - (30 + po * 4 \ 5) \ 10
            End Select
        End Function

        ''' <summary>GT0 / RF0 read: a stored auto value reads as 4-6 by the mode (fast/15 kHz ... slow/3 kHz).</summary>
        Private Function AutoDigit(key As String, auto As String, ssb As String) As String
            If Controls(key) <> auto Then Return Controls(key)
            Select Case ModeA
                Case "1", "2" : Return ssb
                Case "4", "5", "A", "B" : Return If(key = "GT0", "5", "4")
                Case Else : Return If(key = "GT0", "4", "6")
            End Select
        End Function

        ' ---- helpers ----

        Private Shared Function F8(f As Long) As String
            Return f.ToString("00000000")
        End Function

        Private Shared Function D3(v As Integer) As String
            Return Math.Max(0, Math.Min(255, v)).ToString("000")
        End Function

        Private Shared Function B(v As Boolean) As String
            Return If(v, "1", "0")
        End Function

        Private Shared Function IsDigits(s As String) As Boolean
            Return s.Length > 0 AndAlso s.All(Function(ch) ch >= "0"c AndAlso ch <= "9"c)
        End Function

        Private Shared Function Clamp(v As Long, lo As Long, hi As Long) As Long
            Return Math.Max(lo, Math.Min(hi, v))
        End Function

        ' ---- the cable ----

        ''' <summary>Opens the rig end of the cable, reads commands up to ";" and writes the replies;
        ''' returns when the cable goes away.</summary>
        Public Sub Serve(path As String)
            Dim latin1 = Encoding.GetEncoding(28591)
            ' A serial port has a baud rate and framing. Here the cable is just a path opened as a
            ' file, and a buffer size of 1 keeps writes from waiting in a buffer.
            Using port As New FileStream(path, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
                If Log IsNot Nothing Then Log.WriteLine("rig stand-in FT " & Model & " listening on " & path)
                Dim buffer(255) As Byte
                Dim pending As New StringBuilder()
                Do
                    Dim n As Integer
                    Try
                        n = port.Read(buffer, 0, buffer.Length)
                    Catch ex As IOException              ' the other end of the cable is gone
                        n = 0
                    End Try
                    If n <= 0 Then Exit Do
                    For Each ch In latin1.GetString(buffer, 0, n)
                        If ch <> ";"c Then
                            pending.Append(ch)
                            Continue For
                        End If
                        Dim command = pending.ToString()
                        pending.Clear()
                        Dim reply = Handle(command)
                        If Log IsNot Nothing Then Log.WriteLine("> " & command & ";" & If(reply Is Nothing, "", "  < " & reply))
                        If reply IsNot Nothing Then
                            Dim bytes = latin1.GetBytes(reply)
                            Try
                                port.Write(bytes, 0, bytes.Length)
                                port.Flush()
                            Catch ex As IOException
                                Exit Do
                            End Try
                        End If
                    Next
                Loop
            End Using
        End Sub

    End Class

    Public Module Program
        Public Function Main(args As String()) As Integer
            If args.Length < 2 OrElse (args(1) <> "950" AndAlso args(1) <> "2000") Then
                Console.Error.WriteLine("usage: mono Rig.exe <rig end path> <950|2000>")
                Return 2
            End If
            Dim rig As New Rig(args(1))
            rig.Log = New StreamWriter(Console.OpenStandardOutput()) With {.AutoFlush = True}
            rig.Serve(args(0))
            Return 0
        End Function
    End Module

End Namespace
