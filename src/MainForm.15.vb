' Implements the main form's handlers that keep the radio and the controls in step over the serial
' port RS232. Each query sends a command with WriteLine and takes the very next ReadLine as its
' reply, so the calls must stay strictly paired and in order. Tab changes first stop the timers,
' then read the settings that tab shows. Button and track-bar handlers send commands and use
' BackColor (White or LightBlue/LightCyan) as the stored on/off state. ReadRtxStatus runs a fixed
' chain of readers and adds five more when CurrentRtx is "FT 2000".
Imports System.Threading
Imports ZedGraph
Imports System.Timers
Partial Public Class MainForm

    ''' <summary>
    ''' Stops Timer1, Timer3 and Timer4 before anything else. Only Case 3 (when VfoDisplay is set)
    ''' and Case 13 turn a timer back on, so every other tab runs with all three off. Timer3 is
    ''' never restarted here.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Timer1.Enabled = False
        Timer3.Enabled = False
        Timer4.Enabled = False
        Dim stat As String
        ' The cases are 1-based tab positions, so tab index 0 runs Case 1.
        Select Case TabControl1.SelectedIndex + 1
            Case 1
            Case 2
                ' Clears both buffers before the first query so stale bytes are not read as the
                ' reply to CO00. The later queries in this case rely on each reply arriving right
                ' after its command.
                RS232.DiscardInBuffer()
                RS232.DiscardOutBuffer()
                RS232.WriteLine("CO00")
                stat = RS232.ReadLine()
                ' Only the exact reply "CO0001" counts as on. Any other text, including a
                ' malformed reply, shows the button as off.
                If stat = "CO0001" Then
                    ContourOnOffButton.Checked = True
                    ContourOnOffButton.BackColor = Color.LightCyan
                Else
                    ContourOnOffButton.Checked = False
                    ContourOnOffButton.BackColor = Color.White
                End If

                RS232.WriteLine("CO01")
                stat = RS232.ReadLine()
                ' A reply ending in "00" is turned into "01", so the frequency read next is at
                ' least 1 and never 0. For example, "CO0115" gives Mid(stat,5,2) = "15", and the
                ' label shows 1500.
                If stat = "CO0100" Then
                    stat = "CO0101"
                End If

                ' Mid is 1-based, so this takes characters 5 and 6. The label shows the track-bar
                ' value times 100.
                TrackBarContourFreq.Value = Val(Mid(stat, 5, 2))
                ContourFreq = TrackBarContourFreq.Value
                DisplayContourFreq.Text = TrackBarContourFreq.Value * 100

                RS232.WriteLine(CatConGain)
                stat = RS232.ReadLine
                ' Characters 6 to 8 hold a signed value, and Val keeps a leading sign: "-05" gives
                ' -5.
                TrackBarContourGain.Value = Val(Mid(stat, 6, 3))
                ContourGain = TrackBarContourGain.Value
                ' These three tests pad the gain to a sign and two digits: -5 becomes "-05" (Mid
                ' drops the "-" of "-5"), 7 becomes "+07", and 12 becomes "+12". Each rewritten
                ' string keeps its numeric value, so no later test matches it again. Values of -10
                ' or below fit no test and keep the plain CStr form, such as "-12".
                If Val(ContourGain) < 0 And Val(ContourGain) > -10 Then ContourGain = "-0" & Mid(CStr(TrackBarContourGain.Value), 2, 1)
                If Val(ContourGain) >= 0 And Val(ContourGain) < 10 Then ContourGain = "+0" & CStr(TrackBarContourGain.Value)
                If Val(ContourGain) >= 10 Then ContourGain = "+" & TrackBarContourGain.Value
                DisplayContourGain.Text = ContourGain

                RS232.WriteLine(CatConBndw)
                stat = RS232.ReadLine()
                ' Characters 6 and 7 of the reply give the Q value, with no scaling.
                TrackBarContourQ.Value = Val(Mid(stat, 6, 2))
                ContourQ = TrackBarContourQ.Value
                DisplayContourQ.Text = TrackBarContourQ.Value

                ' The contour plot is redrawn only after frequency, gain and Q have all been
                ' loaded.
                PlotMyContour()
                ReadCurrenRtxMode()
                ' The mode is read from button colours, so this test sees whatever
                ' ReadCurrenRtxMode has just left. The custom filter group is enabled only for
                ' highlighted LSB or USB with the IF button reading "NORM".
                If (LsbButton.BackColor = Color.LightBlue Or UsbButton.BackColor = Color.LightBlue) And IfModeButton.Text = "NORM" Then
                    CustomRxFilterGroup.Enabled = True
                Else
                    CustomRxFilterGroup.Enabled = False
                End If
            Case 3
                ' When VfoDisplay is off, this tab opens with Timer1 stopped and its controls left
                ' as they were.
                If My.Settings.VfoDisplay Then
                    Timer1.Enabled = True
                    FullUpdateButton.Enabled = True
                    BandGroupBox.Enabled = True
                End If
            Case 4
            Case 5
            Case 6
            Case 7
            Case 8
                MenuSelect.Focus()
            Case 9
            Case 10
                StoreOnFly(0)
            Case 11
                PresetTab10mFm()
            Case 12
                ' Each visit to this tab resets the SWR scan fields to the fixed 14 MHz values,
                ' replacing any earlier band choice.
                Band = "14"
                BandStartScan = "00000"
                BandLowerLimitSwr = 0
                BandHigerLimitSwr = 350
                SwrBandLabel.Text = "14 MHz"
            Case 13
                Timer4.Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' Loads the FM tab through six query/reply pairs: shift, offset, squelch, tone, CTCSS mode and
    ''' deviation. Each reply sets a control, and FmLabel3 to FmLabel8 show a text summary. The
    ''' shift query must come first, because the offset label's sign depends on which shift box it
    ''' checks.
    ''' </summary>
    Public Sub PresetTab10mFm()
        'Preset Tab Fm mode controls (label are reported above the track bar)

        Dim status As String

        RS232.WriteLine("OS" & "0")
        status = RS232.ReadLine
        ' The fourth character picks one of three shift boxes, which are cleared by hand so only
        ' one stays checked. Any other character leaves all three unchanged.
        Select Case Mid(status, 4, 1)
            Case "0"
                SimShfCheckBox.Checked = True
                NorShfCheckBox.Checked = False
                RevShfCheckBox.Checked = False
                ' This "0" is temporary; FmLabel3 is overwritten with the real offset once EX074
                ' is read.
                FmLabel3.Text = "OFFSET : 0"
                FmLabel4.Text = "SHIFT : Simplex"
            Case "1"
                RevShfCheckBox.Checked = True
                NorShfCheckBox.Checked = False
                SimShfCheckBox.Checked = False
                FmLabel3.Text = "OFFSET : 0"
                FmLabel4.Text = "SHIFT : Reverse (+)"
            Case "2"
                NorShfCheckBox.Checked = True
                RevShfCheckBox.Checked = False
                SimShfCheckBox.Checked = False
                FmLabel3.Text = "OFFSET : 0"
                FmLabel4.Text = "SHIFT : Normal (-)"
        End Select

        'Preset Tab Fm mode controls (label are reported above the track bar)
        RS232.WriteLine("EX074")
        status = RS232.ReadLine
        ' Four digits from character 6 are divided by 10 for the track bar, while the labels show
        ' the raw digits. For "0600", the bar gets 60 and the label reads "0600 KHz".
        ShiftHzTrackBar.Value = Val(Mid(status, 6, 4)) / 10
        ' Uses the shift box set by the OS reply above: Normal shows "-" and any other shift shows
        ' "+".
        If NorShfCheckBox.Checked = True Then
            ShiftHzLabel.Text = "- " & Mid(status, 6, 4) & " KHz"
        Else
            ShiftHzLabel.Text = "+ " & Mid(status, 6, 4) & " KHz"
        End If
        FmLabel3.Text = "OFFSET : " & Mid(status, 6, 4) & " KHz"

        'Check status SQ.
        RS232.WriteLine("SQ0")
        status = RS232.ReadLine
        ' Three digits from character 4 set the squelch. The label reuses the parsed number, so
        ' leading zeros are dropped.
        SquelchTrackBar.Value = Val(Mid(status, 4, 3))
        FmLabel8.Text = "SQL : " & CStr(Val(Mid(status, 4, 3)))

        RS232.WriteLine("CN0")
        status = RS232.ReadLine
        ' The two digits are used directly as a list index, so ToneListBox must list tones in the
        ' radio's numbering. An index past the end makes SelectedIndex throw.
        ToneListBox.SelectedIndex = Val(Mid(status, 4, 2))
        FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem

        RS232.WriteLine("CT0")
        status = RS232.ReadLine

        ' Only "0", "1" and "2" are handled; any other character leaves the radio buttons and
        ' FmLabel6 unchanged.
        Select Case Mid(status, 4, 1)
            Case "0"
                Me.ToneOffRadioButton.Checked = True
                FmLabel6.Text = "CTCSS : Encoder Off - Decoder Off"
            Case "1"
                Me.ToneEncDecRadioButton.Checked = True
                FmLabel6.Text = "CTCSS : Encoder On  - Decoder On "
            Case "2"
                Me.ToneEncRadioButton.Checked = True
                FmLabel6.Text = "CTCSS : Encoder On  - Decoder Off"
        End Select

        RS232.WriteLine("EX072")
        status = RS232.ReadLine()
        ' Unlike the shift offset, the deviation digits go to the track bar without scaling.
        FmDevTrackBar.Value = Val(Mid(status, 6, 4))
        FmLabel7.Text = "DEV : " & Val(Mid(status, 6, 4))

    End Sub

    ''' <summary>
    ''' Sends two commands back to back without reading any reply, then marks the ATU on/off button
    ''' as on.
    ''' </summary>
    Private Sub AtuButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AtuButton.Click
        RS232.WriteLine("AC001")
        RS232.WriteLine("AC002")
        AtuOnOffButton.BackColor = Color.LightBlue
    End Sub

    ''' <summary>
    ''' The two antenna buttons are coloured as a pair, so only the chosen one is highlighted.
    ''' </summary>
    Private Sub Antenna1Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Antenna1Button.Click
        RS232.WriteLine("AN" & "01")
        Antenna1Button.BackColor = Color.LightBlue
        Antenna2Button.BackColor = Color.White
    End Sub

    Private Sub Antenna2Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Antenna2Button.Click
        RS232.WriteLine("AN" & "02")
        Antenna1Button.BackColor = Color.White
        Antenna2Button.BackColor = Color.LightBlue
    End Sub

    ''' <summary>
    ''' The colour is the state: White means off, so a click sends "1" and highlights. Any non-white
    ''' colour counts as on and sends "0".
    ''' </summary>
    Private Sub DimButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DimButton.Click
        If DimButton.BackColor = Color.White Then
            RS232.WriteLine("DS" & "1")
            DimButton.BackColor = Color.LightBlue
        Else
            RS232.WriteLine("DS" & "0")
            DimButton.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' VoxButton's colour decides the command. VoxOnButton and VoxOffButton are recoloured to
    ''' match, so all three stay consistent.
    ''' </summary>
    Private Sub VoxButton_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VoxButton.Click
        If VoxButton.BackColor = Color.White Then
            RS232.WriteLine("VX1")
            VoxButton.BackColor = Color.LightBlue
            VoxOnButton.BackColor = Color.LightBlue
            VoxOffButton.BackColor = Color.White
        Else
            RS232.WriteLine("VX0")
            VoxButton.BackColor = Color.White
            VoxOnButton.BackColor = Color.White
            VoxOffButton.BackColor = Color.LightBlue
        End If
    End Sub

    Private Sub LockButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LockButton.Click
        If LockButton.BackColor = Color.White Then
            RS232.WriteLine("LK1")
            LockButton.BackColor = Color.LightBlue
        Else
            RS232.WriteLine("LK0")
            LockButton.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Copies the value to AfTrackBar so both AF controls agree before the command is sent.
    ''' </summary>
    Private Sub AfTrackBar2_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles AfTrackBar2.Scroll
        Dim value As String
        value = AfTrackBar2.Value
        AfTrackBar.Value = value
        ' Pads to three digits: 5 gives "005" and 42 gives "042", so AG0042
        ' is sent.
        If Val(value) < 10 Then value = "00" & value
        If Val(value) >= 10 And Val(value) < 100 Then value = "0" & value
        RS232.WriteLine("AG0" & value)
    End Sub

    Private Sub AtuOnOffButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AtuOnOffButton.Click
        If AtuOnOffButton.BackColor = Color.White Then
            RS232.WriteLine("AC001")
            AtuOnOffButton.BackColor = Color.LightBlue
        Else
            RS232.WriteLine("AC000")
            AtuOnOffButton.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Builds "DA" plus two display digits and two meter digits, reading both track bars so that
    ''' changing one still sends the other. Str puts a leading space before positive numbers and
    ''' Trim removes it. For example, display 5 and meter 12 give "DA0512".
    ''' </summary>
    Private Sub DimDispTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles DimDispTrackBar.Scroll
        Dim adjdisplay As String
        Dim adjmeter As String

        If DimDispTrackBar.Value < 10 Then
            adjdisplay = "0" & Trim(DimDispTrackBar.Value)
        Else
            adjdisplay = Trim(Str(DimDispTrackBar.Value))
        End If

        If DimMeterTrackBar.Value < 10 Then
            adjmeter = "0" & Trim(Str(DimMeterTrackBar.Value))
        Else
            adjmeter = Trim(Str(DimMeterTrackBar.Value))
        End If

        RS232.WriteLine("DA" & adjdisplay & adjmeter)
    End Sub
    ''' <summary>
    ''' Builds the same two-digit strings as the display handler. For "FT 2000" it sends display
    ''' then meter; otherwise it sends the meter value followed by "00" and ignores the display bar.
    ''' For example, meter 7 gives "DA0700".
    ''' </summary>
    Private Sub DimMeterTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles DimMeterTrackBar.Scroll
        Dim adjdisplay As String
        Dim adjmeter As String

        If DimDispTrackBar.Value < 10 Then
            adjdisplay = "0" & Trim(DimDispTrackBar.Value)
        Else
            adjdisplay = Trim(Str(DimDispTrackBar.Value))
        End If

        If DimMeterTrackBar.Value < 10 Then
            adjmeter = "0" & Trim(Str(DimMeterTrackBar.Value))
        Else
            adjmeter = Trim(Str(DimMeterTrackBar.Value))
        End If

        If CurrentRtx = "FT 2000" Then
            RS232.WriteLine("DA" & adjdisplay & adjmeter)
        Else
            RS232.WriteLine("DA" & adjmeter & "00")
        End If
    End Sub
    ''' <summary>
    ''' Sends nothing; only the button colour flips between White and LightBlue.
    ''' </summary>
    Private Sub FullUpdateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FullUpdateButton.Click
        If FullUpdateButton.BackColor = Color.White Then
            FullUpdateButton.BackColor = Color.LightBlue
        Else
            FullUpdateButton.BackColor = Color.White
        End If
    End Sub
    ''' <summary>
    ''' Mirrors the value into MicGainCursor and pads it to three digits, so 5 gives "MG005". The
    ''' command is sent only while MicGainRadioButton2 is checked, but Memory(0, 10) is updated on
    ''' every scroll.
    ''' </summary>
    Private Sub MicGainCursor2_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles MicGainCursor2.Scroll
        Dim ValueCursor2 As String
        ValueCursor2 = MicGainCursor2.Value
        MicGainCursor.Value = ValueCursor2
        If Val(ValueCursor2) < 10 Then ValueCursor2 = "00" & ValueCursor2
        If Val(ValueCursor2) >= 10 And Val(ValueCursor2) < 100 Then ValueCursor2 = "0" & ValueCursor2
        If MicGainRadioButton2.Checked = True Then
            MicGainRadioButton.Checked = True
            Me.RS232.WriteLine("MG" & ValueCursor2)
        End If
        Memory(0, 10) = MicGainCursor2.Value
    End Sub

    ''' <summary>
    ''' The two mic-gain radio buttons work as one toggle, each click inverting both their Checked
    ''' state and colour. No command is sent, so this only decides whether MicGainCursor2 scrolling
    ''' transmits.
    ''' </summary>
    Private Sub MicGainRadioButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MicGainRadioButton2.Click
        If MicGainRadioButton2.Checked = True Then
            MicGainRadioButton.Checked = False
            MicGainRadioButton2.Checked = False
            MicGainRadioButton.BackColor = Color.White
            MicGainRadioButton2.BackColor = Color.White
        Else
            MicGainRadioButton.Checked = True
            MicGainRadioButton2.Checked = True
            MicGainRadioButton.BackColor = Color.LightCyan
            MicGainRadioButton2.BackColor = Color.LightCyan
        End If
    End Sub

    ''' <summary>
    ''' Works the same way as the mic-gain handler: sends "PL" plus three digits only while
    ''' ProcessorLevelRadioButton2 is checked, and always stores the value in Memory(0, 11).
    ''' </summary>
    Private Sub ProcLevelCursor2_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProcLevelCursor2.Scroll
        Dim ValueCursor2 As String
        ValueCursor2 = ProcLevelCursor2.Value
        ProcLevelCursor.Value = ValueCursor2
        If Val(ValueCursor2) < 10 Then ValueCursor2 = "00" & ValueCursor2
        If Val(ValueCursor2) >= 10 And Val(ValueCursor2) < 100 Then ValueCursor2 = "0" & ValueCursor2
        If ProcessorLevelRadioButton2.Checked = True Then
            ProcessorLevelRadioButton.Checked = True
            Me.RS232.WriteLine("PL" & ValueCursor2)
        End If
        Memory(0, 11) = ProcLevelCursor2.Value
    End Sub

    ''' <summary>
    ''' Toggles both processor radio buttons as a pair and, unlike the mic-gain toggle, sends "PR0"
    ''' or "PR1" to match.
    ''' </summary>
    Private Sub ProcessorLevelRadioButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProcessorLevelRadioButton2.Click
        If ProcessorLevelRadioButton2.Checked = True Then
            ProcessorLevelRadioButton.Checked = False
            ProcessorLevelRadioButton2.Checked = False
            Me.RS232.WriteLine("PR0")
            ProcessorLevelRadioButton.BackColor = Color.White
            ProcessorLevelRadioButton2.BackColor = Color.White
        Else
            ProcessorLevelRadioButton.Checked = True
            ProcessorLevelRadioButton2.Checked = True
            Me.RS232.WriteLine("PR1")
            ProcessorLevelRadioButton.BackColor = Color.LightCyan
            ProcessorLevelRadioButton2.BackColor = Color.LightCyan
        End If
    End Sub

    ''' <summary>
    ''' Pads the monitor level to three digits (8 gives "ML1008") and sends it only while
    ''' MonitorRadioButton2 is checked. The value is not mirrored to another control.
    ''' </summary>
    Private Sub MonitorTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles MonitorTrackBar.Scroll
        Dim ValueCursor As String
        ValueCursor = MonitorTrackBar.Value
        If Val(ValueCursor) < 10 Then ValueCursor = "00" & ValueCursor
        If Val(ValueCursor) >= 10 And Val(ValueCursor) < 100 Then ValueCursor = "0" & ValueCursor
        If MonitorRadioButton2.Checked = True Then
            Me.RS232.WriteLine("ML1" & ValueCursor)
        End If
    End Sub

    ''' <summary>
    ''' Runs the readers one after another in a fixed order. The ones in this file each send a query
    ''' and read the reply, so an exception from any reader skips all the readers after it. The last
    ''' five run only when CurrentRtx is "FT 2000".
    ''' </summary>
    Public Sub ReadRtxStatus()

        ReadCurrentRtxMicProc()
        ReadCurrentRtxPassband()
        ReadCurrentDvTxLevel()
        ReadCurrentRtxBreakin()
        ReadCurrentRtxAfGain()
        ReadCurrentRtxRfPower()
        ReadCurrentRtxDnf()
        ReadCurrentRtxDnr()
        ReadCurrentRtxNb()
        ReadCurrentRtxNotch()
        ReadCurrentRtxAgcMode()
        ReadCurrentRtxAgcCurve()
        ReadCurrentRtxAgc()
        ReadCurrentRtxSsbDsp()
        ReadCurrentRtxIf()
        ReadCurrentRtxAmp()
        ReadCurrentRtxAtt()
        ReadCurrentRtxRoof()
        ReadCurrentRtxVox()
        ReadCurrentRtxAntenna()
        ReadCurrentRtxDim()
        ReadCurrentRtxLock()
        ReadCurrentRtxAtu()
        ReadCurrentRtxMonitor()
        ReadCurrentRtxRfGain()
        ReadCurrentRtxBeepLevel()
        ReadCurrentRtxDataInOutLvl()
        ReadCurrentRtxAfskDsp()
        ReadCurrentRtxRttyDsp()
        ReadCurrentRtxDataVox()
        ReadCurrentRtxRttyOutLvl()
        ReadCurrentRtxRttySet()
        ReadCurrentRtxPktOffset()
        ReadCurrentRtxPktCarrier()
        ReadCurrentRtxLsbUsbRxCarrier()
        ReadCurrentRtxDialStep()
        ReadCurrentAntLogic()
        ReadCurrentRtxTxTimeOut()
        ReadCurrentRtxVfoRxTx()
        ReadCurrentRtxTuningIndicator()
        ReadCurrentRtxQuickSplitOffset()
        ReadCurrentRtxClarifier()
        If CurrentRtx = "FT 2000" Then
            ReadCurrentRtxVrf()
            ReadCurrentRtxDataOutVfo()
            ReadCurrentRtxHeadphones()
            ReadCurrentRtxMaxPower()
            ReadCurrentSubRxSmeterHold()
        End If
    End Sub
    ''' <summary>
    ''' One IF reply fills three controls. Characters 14 to 18 hold the signed offset, so "+0120"
    ''' gives 120 and "120 Hz". Characters 19 and 20 are the RX and TX clarifier flags, where "0"
    ''' means off and anything else means on.
    ''' </summary>
    Public Sub ReadCurrentRtxClarifier()
        Dim clar As String
        RS232.WriteLine("IF")
        clar = RS232.ReadLine()
        ClarTrackBar.Value = Val(Mid(clar, 14, 5))
        ClarOffsetLabel.Text = ClarTrackBar.Value & " Hz"
        If Mid(clar, 19, 1) = "0" Then
            RxClarButton.BackColor = Color.White
        Else
            RxClarButton.BackColor = Color.LightBlue
        End If
        If Mid(clar, 20, 1) = "0" Then
            TxClarButton.BackColor = Color.White
        Else
            TxClarButton.BackColor = Color.LightBlue
        End If
    End Sub
    ''' <summary>
    ''' Three digits from character 6 set both the track bar and the label, so "015" shows "15 KHz".
    ''' </summary>
    Public Sub ReadCurrentRtxQuickSplitOffset()
        Dim q As String
        RS232.WriteLine(CatQuickSplitOffset)
        q = RS232.ReadLine()
        QuickSplitTrackBar.Value = Val(Mid(q, 6, 3))
        SplitLabel.Text = Val(Mid(q, 6, 3)) & " KHz"
    End Sub
    ''' <summary>
    ''' The sixth character highlights one of three buttons; any other value leaves all three
    ''' colours as they were.
    ''' </summary>
    Public Sub ReadCurrentRtxTuningIndicator()
        Dim s As String
        RS232.WriteLine(CatTuningIndicator)
        s = RS232.ReadLine()
        Select Case Mid(s, 6, 1)
            Case "0" 'CLAR off set
                ClarOffsetButton.BackColor = Color.LightBlue
                CwTuningButton.BackColor = Color.White
                VrfPeakButton.BackColor = Color.White
            Case "1" 'CW tuning
                ClarOffsetButton.BackColor = Color.White
                CwTuningButton.BackColor = Color.LightBlue
                VrfPeakButton.BackColor = Color.White
            Case "2" 'vrf peak
                ClarOffsetButton.BackColor = Color.White
                CwTuningButton.BackColor = Color.White
                VrfPeakButton.BackColor = Color.LightBlue
        End Select
    End Sub
    ''' <summary>
    ''' Two queries run in turn. For the TX reply, only "0" selects VFO-A, and any other character,
    ''' including a short reply, highlights VFO-B.
    ''' </summary>
    Public Sub ReadCurrentRtxVfoRxTx()
        Dim rt As String
        RS232.WriteLine("FT") 'Vfo Tx TAB
        rt = RS232.ReadLine()
        If Mid(rt, 3, 1) = "0" Then
            VfoATxButton.BackColor = Color.LightBlue
            VfoBTxButton.BackColor = Color.White
        Else
            VfoATxButton.BackColor = Color.White
            VfoBTxButton.BackColor = Color.LightBlue
        End If
        RS232.WriteLine("FR") 'Vfo Rx TAB
        rt = RS232.ReadLine()
        Select Case Mid(rt, 3, 1)
            Case "0" ' VFO-A
                VfoARxButton.BackColor = Color.LightBlue
                VfoBRxButton.BackColor = Color.White
            Case "1" ' neither: the RX buttons send FR1 when both are off
                VfoARxButton.BackColor = Color.White
                VfoBRxButton.BackColor = Color.White
            Case "2" ' VFO-A Tx/Rx and VFO-B Monitor
                VfoARxButton.BackColor = Color.LightBlue
                VfoBRxButton.BackColor = Color.LightBlue
            Case "3" ' VFO-B Tx/Rx and VFO-A Monitor
                VfoARxButton.BackColor = Color.White
                VfoBRxButton.BackColor = Color.LightBlue
            Case "4" ' Unused
                VfoARxButton.BackColor = Color.White
                VfoBRxButton.BackColor = Color.LightBlue
            Case "5" ' Unused
                VfoARxButton.BackColor = Color.White
                VfoBRxButton.BackColor = Color.White
        End Select
    End Sub
    ''' <summary>
    ''' The one-character string is compared with Integer cases, so it is converted to a number: "2"
    ''' matches Case 2. The four hold buttons are coloured so that only the matched one is
    ''' highlighted.
    ''' </summary>
    Public Sub ReadCurrentSubRxSmeterHold()
        Dim v As String
        RS232.WriteLine(CatSmeterHold)
        v = RS232.ReadLine()
        Select Case Mid(v, 6, 1)
            Case 0
                RtxSmeterHoldButton1.BackColor = Color.LightBlue
                RtxSmeterHoldButton2.BackColor = Color.White
                RtxSmeterHoldButton3.BackColor = Color.White
                RtxSmeterHoldButton4.BackColor = Color.White
            Case 1
                RtxSmeterHoldButton1.BackColor = Color.White
                RtxSmeterHoldButton2.BackColor = Color.LightBlue
                RtxSmeterHoldButton3.BackColor = Color.White
                RtxSmeterHoldButton4.BackColor = Color.White
            Case 2
                RtxSmeterHoldButton1.BackColor = Color.White
                RtxSmeterHoldButton2.BackColor = Color.White
                RtxSmeterHoldButton3.BackColor = Color.LightBlue
                RtxSmeterHoldButton4.BackColor = Color.White
            Case 3
                RtxSmeterHoldButton1.BackColor = Color.White
                RtxSmeterHoldButton2.BackColor = Color.White
                RtxSmeterHoldButton3.BackColor = Color.White
                RtxSmeterHoldButton4.BackColor = Color.LightBlue
        End Select
    End Sub
End Class
