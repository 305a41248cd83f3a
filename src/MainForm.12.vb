' Drives a serial-connected radio from the form: button and slider handlers write short text
' commands to RS232, and Timer1 polls the radio and mirrors its replies on screen. Four setters
' load nine equalizer command prefixes into shared fields, and the processor-equalizer switch
' picks one set by CurrentRtx before redrawing from stored values. The equalizer values live in
' row 0 of Memory, which SaveTempEqualizer fills from the display labels and the switch reads back
' in the same slot order. Which equalizer is active is judged by which switch button is painted
' LightBlue, so button colours also hold state.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each setter loads nine consecutive menu numbers into the shared Cat* fields in a fixed
    ''' order: frequency, gain and bandwidth for low, then mid, then high. This set covers 123 to
    ''' 131, and the other three setters follow the same layout.
    ''' </summary>
    Sub SetCatConstantEquFt2000()
        CatFreqLow = "EX123"
        CatGainLow = "EX124"
        CatBndwLow = "EX125"
        CatFreqMid = "EX126"
        CatGainMid = "EX127"
        CatBndwMid = "EX128"
        CatFreqHig = "EX129"
        CatGainHig = "EX130"
        CatBndwHig = "EX131"
    End Sub

    ''' <summary>
    ''' Processor-equalizer counterpart of the set above, continuing at 132;
    ''' SwitchToProcEquButton_Click chooses it when CurrentRtx equals the tested string.
    ''' </summary>
    Sub SetCatConstantProcFt2000()
        CatFreqLow = "EX132"
        CatGainLow = "EX133"
        CatBndwLow = "EX134"
        CatFreqMid = "EX135"
        CatGainMid = "EX136"
        CatBndwMid = "EX137"
        CatFreqHig = "EX138"
        CatGainHig = "EX139"
        CatBndwHig = "EX140"
    End Sub

    ''' <summary>
    ''' Same layout for the other radio model, 091 to 099; the zero padding to three digits is part
    ''' of each prefix.
    ''' </summary>
    Sub SetCatConstantEquFt950()
        CatFreqLow = "EX091"
        CatGainLow = "EX092"
        CatBndwLow = "EX093"
        CatFreqMid = "EX094"
        CatGainMid = "EX095"
        CatBndwMid = "EX096"
        CatFreqHig = "EX097"
        CatGainHig = "EX098"
        CatBndwHig = "EX099"
    End Sub

    ''' <summary>
    ''' Processor-equalizer set for the other model, 100 to 108, picked by
    ''' SwitchToProcEquButton_Click for any CurrentRtx other than the tested string.
    ''' </summary>
    Sub SetCatConstantProcFt950()
        CatFreqLow = "EX100"
        CatGainLow = "EX101"
        CatBndwLow = "EX102"
        CatFreqMid = "EX103"
        CatGainMid = "EX104"
        CatBndwMid = "EX105"
        CatFreqHig = "EX106"
        CatGainHig = "EX107"
        CatBndwHig = "EX108"
    End Sub

    ''' <summary>
    ''' Marks the processor equalizer as active by colour; SaveTempEqualizer later reads that colour
    ''' to decide which Memory slots to fill.
    ''' </summary>
    Private Sub SwitchToProcEquButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SwitchToProcEquButton.Click
        SwitchToProcEquButton.BackColor = Color.LightBlue
        SwitchToEqualizerButton.BackColor = Color.White

        ' The Cat* fields must be set before anything sends equalizer commands, since they hold
        ' the prefixes.
        If CurrentRtx = "FT 2000" Then
            SetCatConstantProcFt2000()
        Else
            SetCatConstantProcFt950()
        End If
        ' Clears pending serial bytes so a late reply to an earlier command is not read as the
        ' answer to a new one.
        RS232.DiscardInBuffer()
        RS232.DiscardOutBuffer()

        ' Slots 13 to 21 are read in the order SaveTempEqualizer writes them: frequencies, gains,
        ' then bandwidths, each low, mid, high.
        SetCursor(CurFreqL, Memory(0, 13))
        SetCursor(CurFreqM, Memory(0, 14))
        SetCursor(CurFreqH, Memory(0, 15))
        SetCursor(CurGainL, Memory(0, 16))
        SetCursor(CurGainM, Memory(0, 17))
        SetCursor(CurGainH, Memory(0, 18))
        SetCursor(CurBndwL, Memory(0, 19))
        SetCursor(CurBndwM, Memory(0, 20))
        SetCursor(CurBndwH, Memory(0, 21))

        ' The graph's top is placed at MaxAmplitude before PlotMyGraph redraws the curve with
        ' these offsets.
        MaxAmplitude = 200
        Yoffset = 10
        Xoffset = 75
        Y0 = MaxAmplitude
        PlotMyGraph()
    End Sub

    ''' <summary>
    ''' The Checked state before the click decides the direction: on sends "ML0001", off sends
    ''' "ML0000". The three buttons are set together so they show the same state, and the level
    ''' slider is enabled only while monitoring is on.
    ''' </summary>
    Private Sub MonitorRadioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonitorRadioButton.Click
        If MonitorRadioButton.Checked = True Then
            MonitorRadioButton.Checked = False
            MonitorRadioButton2.Checked = False
            MonitorRadioButton3.Checked = False
            RS232.WriteLine("ML0000")
            MonitorRadioButton.BackColor = Color.White
            MonitorRadioButton2.BackColor = Color.White
            MonitorRadioButton3.BackColor = Color.White
            MonitorTrackBar.Enabled = False
        Else
            MonitorRadioButton.Checked = True
            MonitorRadioButton2.Checked = True
            MonitorRadioButton3.Checked = True
            RS232.WriteLine("ML0001")
            MonitorRadioButton.BackColor = Color.Red
            MonitorRadioButton2.BackColor = Color.Red
            MonitorRadioButton3.BackColor = Color.Red
            MonitorTrackBar.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Copies the nine display labels into row 0 of Memory, slots 1 to 9 for the plain equalizer
    ''' and 13 to 21 for the processor one, chosen by which switch button is LightBlue. If neither
    ''' is highlighted, only the pass band in slot 12 is stored; slots 10 and 11 are not written
    ''' here.
    ''' </summary>
    Public Sub SaveTempEqualizer()
        If SwitchToEqualizerButton.BackColor = Color.LightBlue Then
            Memory(0, 1) = DisplayLowFreq.Text
            Memory(0, 2) = DisplayMidFreq.Text
            Memory(0, 3) = DisplayHighFreq.Text
            Memory(0, 4) = DisplayLowGain.Text
            Memory(0, 5) = DisplayMidGain.Text
            Memory(0, 6) = DisplayHighGain.Text
            Memory(0, 7) = DisplayLowQ.Text
            Memory(0, 8) = DisplayMidQ.Text
            Memory(0, 9) = DisplayHighQ.Text
        End If
        If SwitchToProcEquButton.BackColor = Color.LightBlue Then
            Memory(0, 13) = DisplayLowFreq.Text
            Memory(0, 14) = DisplayMidFreq.Text
            Memory(0, 15) = DisplayHighFreq.Text
            Memory(0, 16) = DisplayLowGain.Text
            Memory(0, 17) = DisplayMidGain.Text
            Memory(0, 18) = DisplayHighGain.Text
            Memory(0, 19) = DisplayLowQ.Text
            Memory(0, 20) = DisplayMidQ.Text
            Memory(0, 21) = DisplayHighQ.Text
        End If
        ' Written on every call, whichever equalizer is active.
        Memory(0, 12) = MyPassBand
    End Sub

    Private Sub RfTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RfTrackBar.Scroll
        ' The slider value becomes a string so it can be zero-padded to three digits below.
        Dim RetPower As String = RfTrackBar.Value
        ' Shown as a truncated percentage of the slider maximum: value 50 with maximum 200 shows
        ' "25 %".
        RfLabel.Text = Int(RfTrackBar.Value / RfTrackBar.Maximum * 100) & " %"

        ' Pads to three digits: 5 sends "PC005", 42 sends "PC042", and 150 sends "PC150"
        ' unchanged.
        If Val(RetPower) < 10 Then RetPower = "00" & RetPower
        If Val(RetPower) >= 10 And Val(RetPower) < 100 Then RetPower = "0" & RetPower
        RS232.WriteLine("PC" & RetPower)
    End Sub

    Private Sub RfGainTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RfGainTrackBar.Scroll
        ' Three digits after "RG0", as ReadCurrentRtxRfGain reads them: 7 sends "RG0007".
        RS232.WriteLine("RG0" & Format(RfGainTrackBar.Value, "000"))
    End Sub

    Private Sub BeepLevelTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeepLevelTrackBar.Scroll
        ' The prefix comes from the CatBeepLvl field, followed by three digits, so a level of 12
        ' appends "012".
        RS232.WriteLine(CatBeepLvl & Format(BeepLevelTrackBar.Value, "000"))
    End Sub

    ''' <summary>
    ''' Toggles the filter from the Checked state held before the click: "BC01" turns it on and
    ''' "BC00" off, with LightBlue marking on.
    ''' </summary>
    Private Sub DnfRadioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DnfRadioButton.Click
        If DnfRadioButton.Checked = True Then
            DnfRadioButton.Checked = False
            RS232.WriteLine("BC00")
            DnfRadioButton.BackColor = Color.White
        Else
            DnfRadioButton.Checked = True
            RS232.WriteLine("BC01")
            DnfRadioButton.BackColor = Color.LightBlue
        End If
    End Sub

    ''' <summary>
    ''' Same toggle pattern with "NR01" and "NR00"; the level slider is enabled only while it is on,
    ''' and the caption then shows the level.
    ''' </summary>
    Private Sub DnrRadioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DnrRadioButton.Click
        If DnrRadioButton.Checked = True Then
            DnrRadioButton.Checked = False
            RS232.WriteLine("NR00")
            DnrRadioButton.BackColor = Color.White
            DnrTrackBar.Enabled = False
            DnrRadioButton.Text = "DNR"
        Else
            DnrRadioButton.Checked = True
            RS232.WriteLine("NR01")
            DnrRadioButton.BackColor = Color.LightBlue
            DnrTrackBar.Enabled = True
            DnrRadioButton.Text = "DNR " & DnrTrackBar.Value
        End If
    End Sub

    Private Sub DnrTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DnrTrackBar.Scroll
        ' Padded to two digits after "RL0": 5 sends "RL005", 12 sends "RL012".
        Dim RetDnr As String = DnrTrackBar.Value
        DnrRadioButton.Text = "DNR " & DnrTrackBar.Value
        If Val(RetDnr) < 10 Then RetDnr = "0" & RetDnr
        RS232.WriteLine("RL0" & RetDnr)
    End Sub

    ''' <summary>
    ''' Polls the radio once per tick with a chain of blocking command and ReadLine pairs:
    ''' frequency, transmit state, the meters for that state, mode, then frequency again for the
    ''' tuning sliders.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim FREQ As Integer
        Dim TempBand As String

        Dim RetValue As String

        ' Stopped while the poll runs so a slow ReadLine cannot let ticks pile up; the last line
        ' restarts it only if the form is enabled.
        Timer1.Enabled = False
        RS232.DiscardOutBuffer()
        RS232.DiscardInBuffer()
        RS232.WriteLine("FA")
        RetValue = RS232.ReadLine()
        ' A valid reply is "FA" plus eight digits, shown as megahertz, kilohertz and tens of
        ' hertz: "FA14070120" shows "14.070.12". Any other reply leaves the old text.
        If Len(RetValue) = 10 And Mid(RetValue, 1, 2) = "FA" Then
            FrequencyText.Text = Mid(RetValue, 3, 2) & "." & Mid(RetValue, 5, 3) & "." & Mid(RetValue, 8, 2)
        End If

        RS232.WriteLine("TX")
        RetValue = RS232.ReadLine()

        ' A third character of "0" is treated as receive; anything else takes the transmit branch.
        If Mid(RetValue, 3, 1) = "0" Then

            ' Transmit meters are zeroed on receive so they do not stay frozen at their last
            ' values.
            ComProgressBar2.Value = 0
            AlcProgressBar2.Value = 0
            AlcLabel.ForeColor = Color.Black
            PoProgressBar2.Value = 0
            SwrProgressBar2.Value = 0
            SwrLabel.ForeColor = Color.Black

            RS232.WriteLine("RM1")

            RetValue = RS232.ReadLine()
            ' Reads three digits after "RM1": "RM1123" gives 123, which falls in the S9 band and
            ' shows blue. Readings above 255 are shown as 0.
            If Val(Mid(RetValue, 4, 3)) > 255 Then
                SmeterBar.Value = 0
            Else
                SmeterBar.Value = Val(Mid(RetValue, 4, 3))

            End If
            Select Case SmeterBar.Value

                Case 0 To 9 : SmeterLabel.Text = "S1"
                Case 10 To 21 : SmeterLabel.Text = "S2"
                Case 22 To 38 : SmeterLabel.Text = "S3"
                Case 39 To 53 : SmeterLabel.Text = "S4"
                Case 54 To 62 : SmeterLabel.Text = "S5"
                Case 63 To 81 : SmeterLabel.Text = "S6"
                Case 82 To 95 : SmeterLabel.Text = "S7"
                Case 96 To 112 : SmeterLabel.Text = "S8"
                Case 113 To 130 : SmeterLabel.Text = "S9"
                Case 131 To 153 : SmeterLabel.Text = "S9+10"
                Case 154 To 173 : SmeterLabel.Text = "S9+20"
                Case 174 To 188 : SmeterLabel.Text = "S9+30"
                Case 189 To 203 : SmeterLabel.Text = "S9+40"
                Case 204 To 226 : SmeterLabel.Text = "S9+50"
                Case 227 To 255 : SmeterLabel.Text = "S9+60"
                Case Else : SmeterLabel.Text = "S0"
            End Select
            If SmeterBar.Value >= 0 And SmeterBar.Value <= 112 Then
                SmeterLabel.ForeColor = Color.Black
            End If
            ' The ranges overlap at 227; the later red test wins, so 227 shows red.
            If SmeterBar.Value >= 113 And SmeterBar.Value <= 227 Then
                SmeterLabel.ForeColor = Color.Blue
            End If
            If SmeterBar.Value >= 227 Then
                SmeterLabel.ForeColor = Color.Red
            End If

        Else
            ' On transmit the S-meter is cleared and the four transmit meters are read from "RM3"
            ' to "RM6", each from the same three-digit position.
            SmeterBar.Value = 0
            SmeterLabel.Text = "TX"
            SmeterLabel.ForeColor = Color.Black

            RS232.WriteLine("RM3")
            RetValue = RS232.ReadLine()
            ComProgressBar2.Value = Val(Mid(RetValue, 4, 3))

            RS232.WriteLine("RM4")
            RetValue = RS232.ReadLine()
            AlcProgressBar2.Value = Val(Mid(RetValue, 4, 3))
            ' Readings above 128 turn the ALC label red, and the SWR label below uses the same
            ' limit.
            If AlcProgressBar2.Value > 128 Then
                AlcLabel.ForeColor = Color.Red
            Else
                AlcLabel.ForeColor = Color.Black

            End If

            RS232.WriteLine("RM5")
            RetValue = RS232.ReadLine()
            PoProgressBar2.Value = Val(Mid(RetValue, 4, 3))

            RS232.WriteLine("RM6")
            RetValue = RS232.ReadLine()
            SwrProgressBar2.Value = Val(Mid(RetValue, 4, 3))
            If SwrProgressBar2.Value > 128 Then
                SwrLabel.ForeColor = Color.Red
            Else
                SwrLabel.ForeColor = Color.Black

            End If

        End If

        RS232.WriteLine("MD0")
        RetValue = RS232.ReadLine()
        ' Mode buttons are reset first so only the reply's mode is highlighted; a reply not listed
        ' leaves none marked.
        AllModeButtonOff()
        Select Case RetValue

            Case "MD01" : LsbButton.BackColor = Color.LightBlue
            Case "MD02" : UsbButton.BackColor = Color.LightBlue
            ' The two CW replies also swap which of CwN and CwR is highlighted.
            Case "MD03"
                Cw1Button.BackColor = Color.LightBlue
                CwNButton.BackColor = Color.LightBlue
                CwRButton.BackColor = Color.White
            Case "MD04" : FmButton.BackColor = Color.LightBlue
            Case "MD05" : AmButton.BackColor = Color.LightBlue
            Case "MD06" : RttylButton.BackColor = Color.LightBlue
            Case "MD07"
                Cw2Button.BackColor = Color.LightBlue
                CwNButton.BackColor = Color.White
                CwRButton.BackColor = Color.LightBlue
            Case "MD08" : PktlButton.BackColor = Color.LightBlue
            Case "MD09" : RttyuButton.BackColor = Color.LightBlue
            Case "MD0A" : PktfButton.BackColor = Color.LightBlue
            Case "MD0B" : FmnButton.BackColor = Color.LightBlue
            Case "MD0C" : PktuButton.BackColor = Color.LightBlue
        End Select

        ' Read again so the sliders use a fresh reply; its first two digits select the band range.
        RS232.WriteLine("FA")
        RetValue = RS232.ReadLine()

        TempBand = Mid(RetValue, 3, 2)

        ' Sets the coarse slider's range for the band, in tens of hertz within the megahertz; a
        ' band not listed keeps the previous range.
        Select Case TempBand
            Case "01"
                TuneTrackBar.Minimum = 83000
                TuneTrackBar.Maximum = 85000
            Case "03"
                TuneTrackBar.Minimum = 50000
                TuneTrackBar.Maximum = 80000
            Case "07"
                TuneTrackBar.Minimum = 0
                TuneTrackBar.Maximum = 20000
            Case "10"
                TuneTrackBar.Minimum = 10000
                TuneTrackBar.Maximum = 15000
            Case "14"
                TuneTrackBar.Minimum = 0
                TuneTrackBar.Maximum = 35000
            Case "18"
                TuneTrackBar.Minimum = 6800
                TuneTrackBar.Maximum = 16800
            Case "21"
                TuneTrackBar.Minimum = 0
                TuneTrackBar.Maximum = 45000
            Case "24"
                TuneTrackBar.Minimum = 89000
                TuneTrackBar.Maximum = 99000
            Case "28"
                TuneTrackBar.Minimum = 0
                TuneTrackBar.Maximum = 100000
            Case "29"
                TuneTrackBar.Minimum = 0
                TuneTrackBar.Maximum = 70000
            Case "50"
                TuneTrackBar.Minimum = 0
                TuneTrackBar.Maximum = 99999
        End Select
        ' Digits 5 to 9 are the kilohertz plus the tens digit, in tens of hertz: "FA14070120"
        ' gives 7012, inside the 0 to 35000 range for "14", and the fine slider gets "12", which
        ' matches 7012 Mod 100.
        FREQ = Val(Mid(RetValue, 5, 5))
        ' Strict comparisons skip values equal to either limit and leave both sliders unchanged.
        If FREQ > TuneTrackBar.Minimum And FREQ < TuneTrackBar.Maximum Then
            TuneTrackBar.Value = FREQ
            FineTuneTrackBar.Value = Mid(RetValue, 8, 2)
        End If

        If FullUpdateButton.BackColor = Color.LightBlue Then
            ' With full update on, ReadRtxStatus runs on one tick in five: the counter climbs from
            ' 0 to 4, then the call resets it.
            If ReadRtxStatusCounter = 4 Then
                ReadRtxStatus()
                ReadRtxStatusCounter = 0
            Else
                ReadRtxStatusCounter += 1
            End If
        End If
        Timer1.Enabled = Me.Enabled
    End Sub

    Private Sub BandUpButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandUpButton.Click
        ' VFO-A one band up; Timer1 then shows the new frequency and sets the tuning range.
        RS232.WriteLine("BU0")
    End Sub

    Private Sub BandDownButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandDownButton.Click
        ' Mirror of BandUpButton_Click, one band down.
        RS232.WriteLine("BD0")
    End Sub

    Private Sub TuneTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TuneTrackBar.Scroll
        ' The fine slider holds the last two digits of the coarse one, as Timer1_Tick sets them.
        FineTuneTrackBar.Value = TuneTrackBar.Value Mod 100
        ' Calls the fine handler directly so one "FA" command carries both sliders.
        FineTuneTrackBar_Scroll(sender, e)
    End Sub

    Private Sub FineTuneTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FineTuneTrackBar.Scroll
        ' The inverse of Timer1_Tick: the megahertz shown, then the coarse slider's kHz and the
        ' fine slider's 10 Hz steps. At "14.070.00" a coarse 7012 sends "FA14070120".
        RS232.WriteLine("FA" & Mid(FrequencyText.Text, 1, 2) & Format(TuneTrackBar.Value \ 100, "000") & Format(FineTuneTrackBar.Value, "00") & "0")
    End Sub

    ''' <summary>
    ''' The Checked state before the click decides the direction. Turning off stops Timer1 first,
    ''' then clears and disables the display; turning on enables the controls before restarting
    ''' Timer1.
    ''' </summary>
    Private Sub FreqDispRadioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FreqDispRadioButton.Click

        If FreqDispRadioButton.Checked = True Then
            FreqDispRadioButton.Checked = False
            FreqDispRadioButton.BackColor = Color.White
            Timer1.Enabled = False
            FrequencyText.Text = ""
            FrequencyText.Enabled = False
            SmeterBar.Enabled = False
            SmeterBar.Value = 0
            BandGroupBox.Enabled = False
            ModeGroupBox.Enabled = False
            FullUpdateButton.Enabled = False
            My.Settings.VfoDisplay = False

        Else
            FreqDispRadioButton.Checked = True
            FreqDispRadioButton.BackColor = Color.LightBlue
            FrequencyText.Enabled = True
            SmeterBar.Enabled = True
            BandGroupBox.Enabled = True
            ModeGroupBox.Enabled = True
            FullUpdateButton.Enabled = True
            My.Settings.VfoDisplay = True
            Timer1.Enabled = True

        End If

        ' Saved after either branch so the display choice is kept for the next start.
        My.Settings.Save()

    End Sub
End Class
