' Handles the equalizer and contour controls of the main form. It rotates a table of Cat* command
' prefixes between three presets kept in My.Settings.Rtx_preset, turns track bar moves and
' pass-band clicks into command strings written to the serial port RS232, and redraws the graphs.
' The Cat* fields set in ChangeRtxButton_Click are shared state read by the slider and button
' handlers, so the prefixes in effect when a command is sent are those of the last preset loaded.
' Pass-band state lives in MyPassBand and Memory(0, 12); DrawPassBand reshapes the EqBand curve
' from MyPassBand, and SetPassBandButtons brings the button highlights in line with it.
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Imports System.IO.Ports
Imports Microsoft.VisualBasic

Imports System.Threading


Imports ZedGraph


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form




    ''' <summary>
    ''' Advances the preset in a fixed cycle: the first branch's preset moves to the second's, the
    ''' second to the third's, and the third back to the first. Each branch rewrites the prefixes,
    ''' AGC peak controls, labels, pictures and sixth pass-band button for the preset it moves to. A
    ''' stored value matching none of the three changes nothing, yet the settings are still saved.
    ''' </summary>
    Private Sub ChangeRtxButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeRtxButton.Click
        If My.Settings.Rtx_preset = "FT 2000" Then

            CatConGain = "EX090"
            CatConBndw = "EX091"
            SetCatConstantEquFt2000()

            CatPassBnd = "EX083"
            CatDvPlyLvl = "EX015"
            CatDvTxLvl = "EX016"

            CatAgcFasD = "EX001"
            CatAgcFasP = "EX002"
            CatAgcMidD = "EX003"
            CatAgcMidP = "EX004"
            CatAgcSloD = "EX005"
            CatAgcSloP = "EX006"
            ' CatAgcDelay and CatAgcPeak reuse the slow AGC pair, so delay and peak commands go
            ' out with the same prefixes as the slow setting.
            CatAgcDelay = CatAgcSloD
            CatAgcPeak = CatAgcSloP

            CatBkinType = "EX058"
            CatContestNum = "EX019"
            CatCwWeight = "EX060"
            CatQskTime = "EX063"
            CatCwMem1Type = "EX0200"
            CatCwMem2Type = "EX0210"
            CatCwMem3Type = "EX0220"
            CatCwMem4Type = "EX0230"
            CatCwMem5Type = "EX0240"
            CatCwDispFreq = "EX061"
            CatCwFrontJack = "EX052"
            CatCwFrontWire = "EX053"
            CatCwRearJack = "EX054"
            CatCwRearWire = "EX055"
            ' CatDialKnobStep and CatDialStep get the same prefix here, and again in each of the
            ' other branches.
            CatDialKnobStep = "EX116"

            CatSmeterHold = "EX011"
            CatBeepLvl = "EX026"

            CatDataInLvl = "EX065"
            CatDataOutLvl = "EX067"
            CatDataVoxDel = "EX068"
            CatDataVoxGain = "EX069"

            CatRttyOutLvl = "EX079"
            CatRttyTxPol = "EX077"
            CatRttyRxPol = "EX076"
            CatRttyTones = "EX081"
            CatRttyShift = "EX080"

            CatVoxOperation = "EX146"
            CatPktOffset = "EX070"
            CatPktCarrier = "EX071"

            CatLsbRxCarrier = "EX084"
            CatUsbRxCarrier = "EX085"

            CatVoxAnti = "EX040"

            CatDialStep = "EX116"

            CatAntLogic = "EX025"

            CatTxTimeOut = "EX033"

            CatTuningIndicator = "EX010"

            CatQuickSplitOffset = "EX031"

            ' The peak controls are enabled here and disabled in the next branch, which also
            ' leaves CatAgcFasP, CatAgcMidP, CatAgcSloP and CatAgcPeak holding the values from
            ' this branch.
            AgcPeakTrackBar.Enabled = True
            AgcPeakLabel.Enabled = True
            AgcLabel2.Enabled = True

            MicEqTitleLabel.Text = "Micro utility for FT 2000D"
            HandshakeOnRadioButton.Text = "Handshake ON (menu 29 on)"
            HandshakeOffRadioButton.Text = "Handshake OFF (menu 29 off)"

            FT2000Picture.Visible = False
            FT2000DPicture.Visible = True
            FT950Picture.Visible = False


            ' Storing the next preset name here is what makes the next click take the following
            ' branch.
            My.Settings.Rtx_preset = "FT 2000D"
            Button_0503000.Text = "50-3000"
            Button_0003000.Enabled = True
            ' The sixth pass-band button, which sends digit 5, is visible and enabled for two of
            ' the three presets only.
            Button_0003000.Visible = True

        ElseIf My.Settings.Rtx_preset = "FT 2000D" Then

            ' This table is smaller: it has no peak prefixes, and many shared features use other
            ' menu numbers, e.g. CatPassBnd becomes "EX064" instead of "EX083".
            CatConGain = "EX069"
            CatConBndw = "EX070"
            SetCatConstantEquFt950()

            CatPassBnd = "EX064"

            CatDvPlyLvl = "EX014"
            CatDvTxLvl = "EX015"

            CatAgcFasD = "EX001"
            CatAgcMidD = "EX002"
            CatAgcSloD = "EX003"
            CatAgcDelay = CatAgcSloD

            CatBkinType = "EX043"
            CatContestNum = "EX018"
            CatCwWeight = "EX046"
            CatQskTime = "EX049"
            CatCwMem1Type = "EX0190"
            CatCwMem2Type = "EX0200"
            CatCwMem3Type = "EX0210"
            CatCwMem4Type = "EX0220"
            CatCwMem5Type = "EX0230"
            CatCwDispFreq = "EX047"
            CatCwFrontJack = "EX037"
            CatCwFrontWire = "EX038"
            CatCwRearJack = "EX039"
            CatCwRearWire = "EX040"
            CatDialKnobStep = "EX084"

            CatSmeterHold = "EX007"
            CatBeepLvl = "EX025"

            CatDataInLvl = "EX050"
            CatDataOutLvl = "EX051"
            CatDataVoxDel = "EX052"
            CatDataVoxGain = "EX053"

            CatRttyOutLvl = "EX061"
            CatRttyTxPol = "EX060"
            CatRttyRxPol = "EX059"
            CatRttyTones = "EX063"
            CatRttyShift = "EX062"

            CatVoxOperation = "EX114"
            CatPktOffset = "EX054"
            CatPktCarrier = "EX055"

            CatLsbRxCarrier = "EX065"
            CatUsbRxCarrier = "EX066"

            CatVoxAnti = "EX117"

            CatDialStep = "EX084"

            CatAntLogic = "EX024"

            CatTxTimeOut = "EX031"

            CatTuningIndicator = "EX006"

            CatQuickSplitOffset = "EX030"


            AgcPeakTrackBar.Enabled = False
            AgcPeakLabel.Enabled = False
            AgcLabel2.Enabled = False

            MicEqTitleLabel.Text = "Micro utility for FT 950"
            HandshakeOnRadioButton.Text = "Handshake ON (menu 28 on)"
            HandshakeOffRadioButton.Text = "Handshake OFF (menu 28 off)"

            FT2000Picture.Visible = False
            FT2000DPicture.Visible = False
            FT950Picture.Visible = True

            My.Settings.Rtx_preset = "FT 950"
            ' Only the label of the first pass-band button changes with the preset; the digit it
            ' sends stays 0.
            Button_0503000.Text = "100-3000"
            Button_0003000.Enabled = False
            Button_0003000.Visible = False

        ElseIf My.Settings.Rtx_preset = "FT 950" Then

            CatConGain = "EX090"
            CatConBndw = "EX091"
            SetCatConstantEquFt2000()

            CatPassBnd = "EX083"
            CatDvPlyLvl = "EX015"
            CatDvTxLvl = "EX016"


            CatAgcFasD = "EX001"
            CatAgcFasP = "EX002"
            CatAgcMidD = "EX003"
            CatAgcMidP = "EX004"
            CatAgcSloD = "EX005"
            CatAgcSloP = "EX006"
            CatAgcDelay = CatAgcSloD
            CatAgcPeak = CatAgcSloP

            CatBkinType = "EX058"
            CatContestNum = "EX019"
            CatCwWeight = "EX060"
            CatQskTime = "EX063"
            CatCwMem1Type = "EX0200"
            CatCwMem2Type = "EX0210"
            CatCwMem3Type = "EX0220"
            CatCwMem4Type = "EX0230"
            CatCwMem5Type = "EX0240"
            CatCwDispFreq = "EX061"
            CatCwFrontJack = "EX052"
            CatCwFrontWire = "EX053"
            CatCwRearJack = "EX054"
            CatCwRearWire = "EX055"
            CatDialKnobStep = "EX116"

            CatSmeterHold = "EX011"
            CatBeepLvl = "EX026"

            CatDataInLvl = "EX065"
            CatDataOutLvl = "EX067"
            CatDataVoxDel = "EX068"
            CatDataVoxGain = "EX069"

            CatRttyOutLvl = "EX079"
            CatRttyTxPol = "EX077"
            CatRttyRxPol = "EX076"
            CatRttyTones = "EX081"
            CatRttyShift = "EX080"

            CatVoxOperation = "EX146"
            CatPktOffset = "EX070"
            CatPktCarrier = "EX071"

            CatLsbRxCarrier = "EX084"
            CatUsbRxCarrier = "EX085"

            CatVoxAnti = "EX040"

            CatDialStep = "EX116"

            CatAntLogic = "EX025"

            CatTxTimeOut = "EX033"

            CatTuningIndicator = "EX010"

            CatQuickSplitOffset = "EX031"

            AgcPeakTrackBar.Enabled = True
            AgcPeakLabel.Enabled = True
            AgcLabel2.Enabled = True

            MicEqTitleLabel.Text = "Micro utility for FT 2000"
            HandshakeOnRadioButton.Text = "Handshake ON (menu 29 on)"
            HandshakeOffRadioButton.Text = "Handshake OFF (menu 29 off)"

            FT2000Picture.Visible = True
            FT2000DPicture.Visible = False
            FT950Picture.Visible = False

            My.Settings.Rtx_preset = "FT 2000"
            Button_0503000.Text = "50-3000"
            Button_0003000.Enabled = True
            Button_0003000.Visible = True
        End If
        ' Save writes the user settings, so the preset reached here is the one read back at the
        ' next start.
        My.Settings.Save()
    End Sub


    Private Sub TrackBarContourFreq_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarContourFreq.Scroll
        ' ContourFreq takes the slider value, and anything below 10 gets a leading zero so the
        ' command always carries at least two digits: slider 5 gives "05", shown as 500, and the
        ' port receives "CO0105".
        ContourFreq = TrackBarContourFreq.Value

        'simple basic 0 formatting
        If Val(ContourFreq) < 10 Then
            ContourFreq = "0" + CStr(TrackBarContourFreq.Value)
        End If
        ' The display multiplies the slider by 100, so slider 12 shows 1200 while the command
        ' carries "12".
        DisplayContourFreq.Text = CStr(TrackBarContourFreq.Value * 100)


        'test to set the command when altering the frequency
        RS232.WriteLine("CO01" + ContourFreq)

        ' PlotMyContour runs after each send so the plot follows the value just written.
        PlotMyContour()
    End Sub

    Private Sub TrackBarContourGain_Scroll_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarContourGain.Scroll
        ' Gain becomes a sign plus at least two digits: -5 turns into "-05" (Mid takes the digit
        ' after the minus of "-5"), 7 into "+07" and 12 into "+12". Values of -10 or lower match
        ' no branch and keep the plain number, e.g. "-12".
        ContourGain = TrackBarContourGain.Value

        'simple basic 00 formatting
        If Val(ContourGain) < 0 And Val(ContourGain) > -10 Then
            ContourGain = "-0" + Mid(TrackBarContourGain.Value, 2, 1)
        End If

        ' The tests run in sequence on the value already rewritten. "-05" still has Val -5, so
        ' this test and the next skip it. "+07" has Val 7, so the >= 10 test does not fire a
        ' second time.
        If Val(ContourGain) >= 0 And Val(ContourGain) < 10 Then
            ContourGain = "+0" + CStr(TrackBarContourGain.Value)
        End If

        If Val(ContourGain) >= 10 Then
            ContourGain = "+" + CStr(TrackBarContourGain.Value)
        End If

        ' The display shows the formatted string with its sign, unlike the frequency and Q
        ' displays.
        DisplayContourGain.Text = ContourGain

        'test to set the command when alteering the gain 
        RS232.WriteLine(CatConGain + ContourGain)

        ' The command sent is CatConGain followed by the gain, e.g. "EX090+07" when CatConGain is
        ' "EX090"; WriteLine appends the port's NewLine.
        PlotMyContour()
    End Sub

    Private Sub TrackBarContourQ_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarContourQ.Scroll
        ' Q is padded to two digits like the frequency: slider 3 gives "03" in the command, while
        ' the display shows the unpadded 3.
        ContourQ = TrackBarContourQ.Value

        If Val(ContourQ) < 10 Then
            ContourQ = "0" + CStr(TrackBarContourQ.Value)
        End If

        DisplayContourQ.Text = TrackBarContourQ.Value

        'test to set the command when altering the Q 
        RS232.WriteLine(CatConBndw + ContourQ)

        PlotMyContour()
    End Sub

    ''' <summary>
    ''' Restores the equalizer view. CurrentRtx selects the constants routine, and any value other
    ''' than the one tested falls to the second routine. Discarding both serial buffers drops bytes
    ''' still queued from earlier commands before the cursors are set.
    ''' </summary>
    Private Sub SwitchToEqualizerButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SwitchToEqualizerButton.Click
        SwitchToProcEquButton.BackColor = Color.White
        SwitchToEqualizerButton.BackColor = Color.LightBlue
        If CurrentRtx = "FT 2000" Then
            SetCatConstantEquFt2000()
        Else
            SetCatConstantEquFt950()
        End If
        RS232.DiscardInBuffer()
        RS232.DiscardOutBuffer()

        ' The nine cursors take their positions from Memory row 0, columns 1 to 9, in frequency,
        ' gain and bandwidth order for the L, M and H cursors.
        SetCursor(CurFreqL, Memory(0, 1))
        SetCursor(CurFreqM, Memory(0, 2))
        SetCursor(CurFreqH, Memory(0, 3))
        SetCursor(CurGainL, Memory(0, 4))
        SetCursor(CurGainM, Memory(0, 5))
        SetCursor(CurGainH, Memory(0, 6))
        SetCursor(CurBndwL, Memory(0, 7))
        SetCursor(CurBndwM, Memory(0, 8))
        SetCursor(CurBndwH, Memory(0, 9))

        MaxAmplitude = 200
        Yoffset = 10
        Xoffset = 75
        ' Y0 is tied to MaxAmplitude, so both are 200, and all four plot values are set before
        ' PlotMyGraph draws with them.
        Y0 = MaxAmplitude
        PlotMyGraph()
    End Sub

    ''' <summary>
    ''' Flips Checked by hand and sends "CO0000" to switch off or "CO0001" to switch on; the back
    ''' colour mirrors the state.
    ''' </summary>
    Private Sub ContourOnOffButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContourOnOffButton.Click
        If ContourOnOffButton.Checked = True Then
            ContourOnOffButton.Checked = False
            ContourOnOffButton.BackColor = Color.White
            RS232.WriteLine("CO0000")
        Else
            ContourOnOffButton.Checked = True
            ContourOnOffButton.BackColor = Color.LightCyan
            RS232.WriteLine("CO0001")
        End If
    End Sub

    ''' <summary>
    ''' Builds a multi-line text report of RS232's settings, line states and buffer counts, each
    ''' line ending in CR LF, with DbgMessage echoed as the caller tag. It only reads the port.
    ''' Parameter and result have no declared type, so both are Object.
    ''' </summary>
    Function DbgRs232(ByVal DbgMessage)
        Dim MyReplyMessage = "RS232 INFO" & Chr(13) & Chr(10)
        MyReplyMessage += "Exec from : " & DbgMessage & Chr(13) & Chr(10)
        MyReplyMessage += "Port Name   : " & RS232.PortName & Chr(13) & Chr(10)
        MyReplyMessage += "Is Open     : " & RS232.IsOpen & Chr(13) & Chr(10)
        MyReplyMessage += "Baud Rate   : " & RS232.BaudRate & Chr(13) & Chr(10)
        MyReplyMessage += "Data Bits   : " & RS232.DataBits & Chr(13) & Chr(10)
        MyReplyMessage += "Parity      : " & RS232.Parity & Chr(13) & Chr(10)
        MyReplyMessage += "Stop Bits   : " & RS232.StopBits & Chr(13) & Chr(10)
        MyReplyMessage += "Cd Holding  : " & RS232.CDHolding & Chr(13) & Chr(10)
        MyReplyMessage += "Cts Holding : " & RS232.CtsHolding & Chr(13) & Chr(10)
        MyReplyMessage += "Dsr Holding : " & RS232.DsrHolding & Chr(13) & Chr(10)
        ' The DTR and RTS lines are listed only when handshaking is None.
        If RS232.Handshake = IO.Ports.Handshake.None Then
            MyReplyMessage += "Dtr Enable  : " & RS232.DtrEnable & Chr(13) & Chr(10)
            MyReplyMessage += "Rts Enable  : " & RS232.RtsEnable & Chr(13) & Chr(10)
        End If
        MyReplyMessage += "Handshake   : " & RS232.Handshake & Chr(13) & Chr(10)
        MyReplyMessage += "Break State  : " & RS232.BreakState & Chr(13) & Chr(10)
        MyReplyMessage += "Discard null : " & RS232.DiscardNull & Chr(13) & Chr(10)
        ' Asc returns the code of NewLine's first character only, e.g. 10 for a lone line feed.
        MyReplyMessage += "New Line Asc : " & Asc(RS232.NewLine) & Chr(13) & Chr(10)
        MyReplyMessage += "Bytes to Read    : " & RS232.BytesToRead & Chr(13) & Chr(10)
        MyReplyMessage += "Read Buffer Size : " & RS232.ReadBufferSize & Chr(13) & Chr(10)
        MyReplyMessage += "Read Timeout     : " & RS232.ReadTimeout & Chr(13) & Chr(10)
        MyReplyMessage += "Rx Bytes Thrshld : " & RS232.ReceivedBytesThreshold & Chr(13) & Chr(10)
        MyReplyMessage += "Bytes to Write    : " & RS232.BytesToWrite & Chr(13) & Chr(10)
        MyReplyMessage += "Write Buffer Size : " & RS232.WriteBufferSize & Chr(13) & Chr(10)
        MyReplyMessage += "Write Timeout     : " & RS232.WriteTimeout & Chr(13) & Chr(10)
        MyReplyMessage += "Parity Replace    : " & RS232.ParityReplace & Chr(13) & Chr(10)
        MyReplyMessage += "Ports available   : "
        Dim Port As String
        ' Port names are joined with a trailing space; an empty list leaves the line blank.
        For Each Port In SerialPort.GetPortNames()
            MyReplyMessage += Port + " "
        Next
        MyReplyMessage += Chr(13) & Chr(10)
        ' Environment.Version reports the version of the runtime running the program.
        MyReplyMessage += "Framework dot Net : " + System.Environment.Version.ToString() + Chr(13) & Chr(10)
        DbgRs232 = MyReplyMessage
    End Function

    '************************************************
    'button coded only when a rtx is connected for alteration kit
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_0503000.Click
        ' Each of the six pass-band handlers follows the same steps. It sends CatPassBnd plus its
        ' digit 0 to 5 (e.g. "EX0830" when CatPassBnd is "EX083"), highlights only itself, stores
        ' the digit in MyPassBand and Memory(0, 12), then redraws. The digit sent and the digit
        ' stored must match, since the graph is drawn from the stored one.
        RS232.WriteLine(CatPassBnd + "0")
        Button_0503000.BackColor = Color.LightBlue
        Button_1002900.BackColor = Color.White
        Button_2002800.BackColor = Color.White
        Button_3002700.BackColor = Color.White
        Button_4002600.BackColor = Color.White
        Button_0003000.BackColor = Color.White

        MyPassBand = 0
        ' Memory(0, 12) keeps the band in the same row as the nine cursor values read in
        ' SwitchToEqualizerButton_Click.
        Memory(0, 12) = MyPassBand
        PlotMyGraph()
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_1002900.Click
        ' Digit 1; same steps as the handler above.
        RS232.WriteLine(CatPassBnd + "1")
        Button_1002900.BackColor = Color.LightBlue
        Button_0503000.BackColor = Color.White
        Button_2002800.BackColor = Color.White
        Button_3002700.BackColor = Color.White
        Button_4002600.BackColor = Color.White
        Button_0003000.BackColor = Color.White

        MyPassBand = 1
        Memory(0, 12) = MyPassBand
        PlotMyGraph()
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_2002800.Click
        ' Digit 2; same steps.
        RS232.WriteLine(CatPassBnd + "2")
        Button_2002800.BackColor = Color.LightBlue
        Button_0503000.BackColor = Color.White
        Button_1002900.BackColor = Color.White
        Button_3002700.BackColor = Color.White
        Button_4002600.BackColor = Color.White
        Button_0003000.BackColor = Color.White

        MyPassBand = 2
        Memory(0, 12) = MyPassBand
        PlotMyGraph()
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_3002700.Click
        ' Digit 3; same steps.
        RS232.WriteLine(CatPassBnd + "3")
        Button_3002700.BackColor = Color.LightBlue
        Button_0503000.BackColor = Color.White
        Button_1002900.BackColor = Color.White
        Button_2002800.BackColor = Color.White
        Button_4002600.BackColor = Color.White
        Button_0003000.BackColor = Color.White

        MyPassBand = 3
        Memory(0, 12) = MyPassBand
        PlotMyGraph()

    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_4002600.Click
        ' Digit 4; same steps.
        RS232.WriteLine(CatPassBnd + "4")
        Button_4002600.BackColor = Color.LightBlue
        Button_0503000.BackColor = Color.White
        Button_1002900.BackColor = Color.White
        Button_2002800.BackColor = Color.White
        Button_3002700.BackColor = Color.White
        Button_0003000.BackColor = Color.White

        MyPassBand = 4
        Memory(0, 12) = MyPassBand
        PlotMyGraph()

    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_0003000.Click
        ' Digit 5, sent by the button that is hidden under one preset.
        RS232.WriteLine(CatPassBnd + "5")
        Button_0003000.BackColor = Color.LightBlue
        Button_0503000.BackColor = Color.White
        Button_1002900.BackColor = Color.White
        Button_2002800.BackColor = Color.White
        Button_3002700.BackColor = Color.White
        Button_4002600.BackColor = Color.White

        MyPassBand = 5
        Memory(0, 12) = MyPassBand
        PlotMyGraph()
    End Sub

    '*************************************************************
    Sub DrawPassBand()
        ' Rewrites in place the X and Y of the first 11 points of the curve labelled EqBand, so
        ' that curve must exist and hold at least 11 points. The outline is symmetric: points 6 to
        ' 10 repeat the X of points 4 to 0.
        Dim myPane As GraphPane = EqGraph.GraphPane
        Dim myCurve As CurveItem = myPane.CurveList("EqBand")
        Dim myPoints As IPointListEdit = myCurve.Points
        ' Bands 1 to 4 each move every X 10 further inward: band 0 spans 50 to 450, band 4 spans
        ' 90 to 410. Band 5 is wider and shifted, spanning 0 to 470. A MyPassBand outside 0 to 5
        ' keeps the old X values, while Y is still reset below.
        Select Case MyPassBand
            Case 0
                myPoints(0).X = 50
                myPoints(1).X = 70
                myPoints(2).X = 110
                myPoints(3).X = 390
                myPoints(4).X = 430
                myPoints(5).X = 450
                myPoints(6).X = 430
                myPoints(7).X = 390
                myPoints(8).X = 110
                myPoints(9).X = 70
                myPoints(10).X = 50

            Case 1
                myPoints(0).X = 60
                myPoints(1).X = 80
                myPoints(2).X = 120
                myPoints(3).X = 380
                myPoints(4).X = 420
                myPoints(5).X = 440
                myPoints(6).X = 420
                myPoints(7).X = 380
                myPoints(8).X = 120
                myPoints(9).X = 80
                myPoints(10).X = 60

            Case 2
                myPoints(0).X = 70
                myPoints(1).X = 90
                myPoints(2).X = 130
                myPoints(3).X = 370
                myPoints(4).X = 410
                myPoints(5).X = 430
                myPoints(6).X = 410
                myPoints(7).X = 370
                myPoints(8).X = 130
                myPoints(9).X = 90
                myPoints(10).X = 70

            Case 3
                myPoints(0).X = 80
                myPoints(1).X = 100
                myPoints(2).X = 140
                myPoints(3).X = 360
                myPoints(4).X = 400
                myPoints(5).X = 420
                myPoints(6).X = 400
                myPoints(7).X = 360
                myPoints(8).X = 140
                myPoints(9).X = 100
                myPoints(10).X = 80

            Case 4
                myPoints(0).X = 90
                myPoints(1).X = 110
                myPoints(2).X = 150
                myPoints(3).X = 350
                myPoints(4).X = 390
                myPoints(5).X = 410
                myPoints(6).X = 390
                myPoints(7).X = 350
                myPoints(8).X = 150
                myPoints(9).X = 110
                myPoints(10).X = 90

            Case 5
                myPoints(0).X = 0
                myPoints(1).X = 20
                myPoints(2).X = 60
                myPoints(3).X = 410
                myPoints(4).X = 450
                myPoints(5).X = 470
                myPoints(6).X = 450
                myPoints(7).X = 410
                myPoints(8).X = 60
                myPoints(9).X = 20
                myPoints(10).X = 0
        End Select

        ' Y traces the upper edge 0, 35, 200, 200, 35, 0 over points 0 to 5, then the mirrored
        ' lower edge at negative values back to point 10, which repeats point 0 and closes the
        ' shape.
        myPoints(0).Y = 0
        myPoints(1).Y = 35
        myPoints(2).Y = 200
        myPoints(3).Y = 200
        myPoints(4).Y = 35
        myPoints(5).Y = 0
        myPoints(6).Y = -35
        myPoints(7).Y = -200
        myPoints(8).Y = -200
        myPoints(9).Y = -35
        myPoints(10).Y = 0
    End Sub

    ''' <summary>
    ''' Replaces MyPassBand with the result of PassBandAsSent, clears all six highlights, then
    ''' lights the button matching the value. A value outside 0 to 5 leaves every button white. It
    ''' neither sends a command nor redraws.
    ''' </summary>
    Sub SetPassBandButtons()

        ' The band shown and drawn is the band that is sent.
        MyPassBand = PassBandAsSent(MyPassBand)

        Button_0503000.BackColor = Color.White
        Button_1002900.BackColor = Color.White
        Button_2002800.BackColor = Color.White
        Button_3002700.BackColor = Color.White
        Button_4002600.BackColor = Color.White
        Button_0003000.BackColor = Color.White

        Select Case MyPassBand
            Case 0
                Button_0503000.BackColor = Color.LightBlue
            Case 1
                Button_1002900.BackColor = Color.LightBlue
            Case 2
                Button_2002800.BackColor = Color.LightBlue
            Case 3
                Button_3002700.BackColor = Color.LightBlue
            Case 4
                Button_4002600.BackColor = Color.LightBlue
            Case 5
                Button_0003000.BackColor = Color.LightBlue
        End Select

    End Sub

End Class
