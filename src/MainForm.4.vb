Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "CONNECT BUTTON AND ALL INIIALIZATION PROCEDURES"

    ' ----------------------- CONNECT BUTTON -------------------------------------------------------------------------------

    Private Sub ButtonConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonConnect.Click
        Dim Msg As String
        Msg = ""
        Dim CatCheck As String ' Id check string
        Dim LastError As Byte ' Last step or action
        Dim SerialDebugLog As String  ' This a string with serial port status and other debug information usefull to analyze a crash
        Dim SerialStatusString As String  ' Generic string used to fill SerialDebug log

        Try

            With RS232
                .PortName = ListBox1.Text() ' Communication port
                .BaudRate = ListBox2.Text() ' baud rate

                .Parity = IO.Ports.Parity.None
                .DataBits = 8
                If StopBitRadioButton1.Checked = True Then .StopBits = IO.Ports.StopBits.Two Else .StopBits = IO.Ports.StopBits.One
                ' A silent rig makes ReadLine throw a TimeoutException after 1000 ms, which lands
                ' in the Catch with the current LastError.
                .ReadTimeout = 1000
                .WriteTimeout = 1000
                ' CAT commands end with a semicolon: WriteLine appends it and ReadLine stops at it
                ' and strips it, so the ID reply is compared without the ";".
                .NewLine = ";"

                If HandshakeOnRadioButton.Checked = True Then .Handshake = IO.Ports.Handshake.RequestToSend Else .Handshake = IO.Ports.Handshake.None
            End With

            ' LastError marks the last step reached; the Catch turns it into a message. Values
            ' with no Case (0, 8, 11 to 18) give the generic message. A non-numeric speed in
            ' ListBox2 fails before this line, with LastError still 0.
            LastError = 1 ' Starting

            ' Open throws on a port that is already open, so it is closed first.
            If RS232.IsOpen = True Then
                MsgBox("Attention :" & ListBox1.Text & " seems to be already open. Will try to free it.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "COM ERROR")
                RS232.Close()
            End If
            RS232.Open() ' Open COM port
            ' Pull RTS and DTR pin up to power to eventual level translator ic (Es. Max232 ecc)
            ' No method to fix this lack of firmware in MAX V and PX2 ? 
            ' Why don't use a standard VB.Net call ??
            If RS232.Handshake = IO.Ports.Handshake.None Then
                If RtsAlwaysOnCheckBox.Checked = True Then RS232.RtsEnable = True
                If DtrAlwaysOnCheckBox.Checked = True Then RS232.DtrEnable = True
            End If

            LastError = 2 ' Opening port

            ' Clearing both buffers right after opening drops any bytes left from an earlier
            ' session, so the first ReadLine gets the reply to the ID request and not stale data.
            RS232.DiscardInBuffer() ' Clear the buffer (port must be open first)
            RS232.DiscardOutBuffer() ' Clear the buffer (port must be open first)

            LastError = 3 ' Clear buffer

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            ButtonConnect.Visible = False ' the connect button IS pressed...
            LoadingLabel.Visible = True ' ...we say "loading please wait"...
            ' The handler keeps the UI thread busy with serial reads, so the label is painted now
            ' or it would not show until the end.
            LoadingLabel.Refresh() ' ...refresh the window to be sure to show it...

            ' The menu is loaded before the ID check, for either rig.
            LoadFt2kMenu() ' ...and begin!


            ' Reset transceiver default status

            RS232.WriteLine("AI0") ' Auto Information OFF
            LastError = 4
            ' FT 2000D is handled as FT 2000; any other or empty preset falls to FT 950.
            If My.Settings.Rtx_preset = "FT 2000" Then
                CurrentRtx = "FT 2000"
            ElseIf My.Settings.Rtx_preset = "FT 2000D" Then
                ' for now implement only full option FT 2000
                CurrentRtx = "FT 2000"
            Else

                CurrentRtx = "FT 950"
            End If
            RS232.WriteLine("ID") ' Check id to establish a Rtx type

            LastError = 5

            CatCheck = RS232.ReadLine() ' read what receive from com port
            ' The warning texts treat ID0251 as FT 2000 and ID0310 as FT 950. Answering No calls
            ' End, which stops the program at once without the Catch.
            If CatCheck = "ID0251" And CurrentRtx = "FT 950" Then
                If MsgBox("AlsaRia is currently setup for FT 950 but your rig seems to be an FT 2000." & ControlChars.Cr & "Are you sure ? ", MsgBoxStyle.YesNo, "WARNING : ") = vbNo Then End
            End If

            If CatCheck = "ID0310" And CurrentRtx = "FT 2000" Then
                If MsgBox("AlsaRia is currently setup for FT 2000 but your rig seems to be an FT 950." & ControlChars.Cr & "Are you sure ? ", MsgBoxStyle.YesNo, "WARNING : ") = vbNo Then End
            End If

            ' Any other reply, including an empty one, only asks the user; a rig that sends
            ' nothing usually times out at ReadLine before this check.
            If Not CatCheck = "ID0251" And Not CatCheck = "ID0310" Then
                If MsgBox("Your Rig seems to not respondig with this setting. We can try to go on but FT-renvomex may crash." & ControlChars.Cr & "Try to conenct anyway ? ", MsgBoxStyle.YesNo, "WARNING : ") = vbNo Then End
            End If

            LastError = 6

            If CurrentRtx = "FT 2000" Then
                SetCatConstantProcFt2000() ' Set procedure read from computer memory not rig (more fast)
            Else
                SetCatConstantProcFt950() ' Set procedure read from computer memory not rig (more fast)
            End If

            LastError = 7

            ' The proc eq read fills the same Display labels that the mic eq read uses later, so
            ' columns 13 to 21 must be copied before ReadCurrentRtxEq overwrites them.
            ReadCurrentRtxProcEq()

            ' now store this constant value in memory 0
            Memory(0, 13) = DisplayLowFreq.Text ' low freq
            Memory(0, 14) = DisplayMidFreq.Text ' mid freq
            Memory(0, 15) = DisplayHighFreq.Text ' High freq
            Memory(0, 16) = DisplayLowGain.Text ' low gain
            Memory(0, 17) = DisplayMidGain.Text ' mid gain
            Memory(0, 18) = DisplayHighGain.Text ' high gain
            Memory(0, 19) = DisplayLowQ.Text ' low Q
            Memory(0, 20) = DisplayMidQ.Text ' mid Q
            Memory(0, 21) = DisplayHighQ.Text ' high Q

            ' Here we lock the mic eq. procedure
            LastError = 8
            ' The equalizer report mode is set after the proc values were stored and before the
            ' mic eq is read.
            If CurrentRtx = "FT 2000" Then
                SetCatConstantEquFt2000() ' Set mic equalizer report mode to manual
            Else
                SetCatConstantEquFt950()
            End If

            ' Now asking to create mic eq value
            LastError = 9

            ReadCurrentRtxEq()

            LastError = 10

            ' now store this constant value in memory 0

            Memory(0, 1) = DisplayLowFreq.Text ' low freq
            Memory(0, 2) = DisplayMidFreq.Text ' mid freq
            Memory(0, 3) = DisplayHighFreq.Text ' High freq
            Memory(0, 4) = DisplayLowGain.Text ' low gain
            Memory(0, 5) = DisplayMidGain.Text ' mid gain
            Memory(0, 6) = DisplayHighGain.Text ' high gain
            Memory(0, 7) = DisplayLowQ.Text ' low Q
            Memory(0, 8) = DisplayMidQ.Text ' mid Q
            Memory(0, 9) = DisplayHighQ.Text ' high Q

            ' Only the FT 950 narrows ranges and hides controls; the FT 2000 keeps the values set
            ' at design time.
            If CurrentRtx = "FT 950" Then
                TrackBarContourFreq.Maximum = 30 ' This appear the real limit of ft-950
                RfTrackBar.Maximum = 100
                RfTrackBar.Minimum = 5
                WidthTrackBar.Maximum = 20
                WidthTrackBar.Value = 13  ' width 2.7 for SSB
                BwWidthTrackBar.Minimum = 528 ' (31 - 20) * 48: width 20 at its wide end


                NotchTrackBar.Maximum = 300
                NotchWidthRadioButton.Visible = False
                AgcCurveRadioButton.Visible = False
                SSBrxDsp.Visible = False
                AgcPeakTrackBar.Visible = False
                AgcLabel2.Visible = False
                AgcPeakLabel.Visible = False

                VrfGroupBox.Visible = False
                CustomRxFilterGroup.Visible = False

                NotImplementedLabel.Visible = True
                DimButton.Visible = False
                DimLabel1.Text = "Brightness"
                DimDispTrackBar.Enabled = False
                DimLabel2.Visible = False
                CarrierWaveShapeTrackBar.Enabled = False
                MicSelGroupBox.Visible = False
                VoxDelayTrackBar.Maximum = 300
                VoxDelayTrackBar.Minimum = 3
                VoxGainTrackBar.Maximum = 100
                HeadPhonesGroupBox.Visible = False
                MaxOutPwrGroupBox.Visible = False
                TunerMaxPwrGroupBox.Visible = False
                LostGroupBox.Visible = False
                SnapGroupBox.Visible = False

            End If

            ' Now because slow reading the mode stuff is done in background only if needed
            LastError = 11
            ReadRtxStatus() ' read at this point only rtx parameters and set them in com port. This is only insurance

            ' Now because slow reading the mode stuff is done in background only if needed
            LastError = 12
            ReadCurrenRtxMode() ' Read rig type and set rf and power beound if different from preset

            ' Read current cw settings to insure
            LastError = 13
            ReadCwSettings()

            ' Read current contour setting
            LastError = 14
            ReadContourPreset()

            ' Read current mic input setting
            LastError = 15
            ' Only the FT 2000 reads the mic input and shows the BF and RTTY output groups.
            If CurrentRtx = "FT 2000" Then
                ReadCurentMicInput() ' Set gtr OR Mic and insert/show filters presets
                BfOutGroupBox.Visible = True
                RttyOutGroupBox.Visible = True
            End If

            LastError = 16
            ' Mic gain and proc level are stored after all reads, so they are the values left on
            ' the cursors by the read steps.
            Memory(0, 10) = MicGainCursor.Value ' micgain
            Memory(0, 11) = ProcLevelCursor.Value ' eq level

            LastError = 17
            ' MyPassBand must already be set by the reads above; it is stored as it stands.
            Memory(0, 12) = MyPassBand ' the current passband

            LastError = 18
            ' Xa, Xb and Xc start from the slider values read from the rig.
            Xa = TrackBarFreqLow.Value ' tracking
            Xb = TrackBarFreqMid.Value
            Xc = TrackBarFreqHigh.Value

            ' Set Up Program Completed!

            ' set selected button-----------------

            Me.SwitchToEqualizerButton.BackColor = Color.LightBlue ' mark default button start

            RealTimeOFFRadioButton.Checked = True ' pre select button



            ' set invisibile
            MicEqTitleLabel.Visible = False
            MicEqVersionLabel.Visible = False
            ButtonConnect.Visible = False
            PowerButton.Visible = False
            ChangeRtxButton.Visible = False
            AboutButton.Visible = False
            SerialProtocolGroup.Visible = False
            PortSetupGroup.Visible = False
            FT2000Picture.Visible = False
            FT950Picture.Visible = False
            ExitButton3.Visible = False
            IntroLabel.Visible = False
            UserGuideButton.Visible = False
            LoadingLabel.Visible = False


            ' this is done at the very end of the startup procedure to avoid creation of corrupted com preset
            My.Settings.HandShake_preset = HandshakeOnRadioButton.Checked
            My.Settings.RTS_preset = RtsAlwaysOnCheckBox.Checked
            My.Settings.DTR_preset = DtrAlwaysOnCheckBox.Checked
            My.Settings.ComPreset = ListBox1.SelectedIndex
            My.Settings.SpeedPreset = ListBox2.SelectedIndex
            My.Settings.Save()

            If My.Settings.VfoDisplay = True Then
                FreqDispRadioButton.Checked = True ' mark vfo button
                FreqDispRadioButton.BackColor = Color.LightBlue ' mark selected button
                FrequencyText.Enabled = True ' enable
                ModeGroupBox.Enabled = True
                BandGroupBox.Enabled = True

            End If

            ' PlotMyGraph writes "Unsaved n" into the name box, so the rig label has to be set
            ' after it.
            PlotMyGraph()
            MemoryNameTextBox.Text = "** current from RTX **"
            ' Value is set to 1 first; setting a Value outside the current Minimum to Maximum
            ' range throws.
            MenuSelect.Value = 1 ' Set to one first memory
            MenuSelect.Minimum = 1 ' mantain limits
            MenuSelect.Maximum = 147

            ' The width handler is called directly to apply the current width; the sender is
            ' passed as 0.
            BwWidthTrackBar_Scroll(0, e)

        Catch ex As Exception

            Msg = ""

            Select Case LastError
                Case 1
                    Msg = " - Error before open com port with  " & CurrentRtx
                Case 2
                    Msg = " - Error after open com port with " & CurrentRtx
                Case 3
                    Msg = " - Error after clearing com port buffer with " & CurrentRtx
                Case 4
                    Msg = " - Error after Auto Information send to " & CurrentRtx
                Case 5
                    Msg = " - Error after sending ID with " & CurrentRtx
                Case 6
                    Msg = " - Error trying to read ID from " & CurrentRtx
                Case 7
                    Msg = " - Error after reading proc eq for " & CurrentRtx
                Case 9
                    Msg = " - Error before reading mic eq from " & CurrentRtx
                Case 10
                    Msg = " - Error after reading mic eq from " & CurrentRtx
                Case Else
                    Msg = " - Generic error with " & CurrentRtx
            End Select

            MsgBox("RS232 connection error - Port " & ListBox1.Text & " Speed " & ListBox2.Text & Msg)

            ' Display the serial properties in clear
            ' Then ask the user to send this file to me. In this Debug report there are all level of Serial port values

            SerialDebugLog = ""
            ' %0D%0A is a URL-encoded CR LF, used because the log becomes the body of a mailto
            ' link.
            SerialDebugLog &= "Please send this email to analyze the problem%0D%0A"
            SerialDebugLog &= "------------------------------------------------------------------------%0D%0A"

            SerialDebugLog &= "DEBUG log from crash : " & AlsaRiaVersion & " at point " & LastError & ", date " & Now() & "%0D%0A"
            SerialDebugLog &= "------------------------------------------------------------------------%0D%0A"

            SerialDebugLog &= "RIG : " & My.Settings.Rtx_preset & "%0D%0A"

            ' A port that never opened, or a runtime that lacks one of these readings, ends the
            ' list with the reason instead of leaving the log unsent.
            Try
                SerialDebugLog &= "Port Name   : " & RS232.PortName & "%0D%0A"
                SerialDebugLog &= "Is Open     : " & RS232.IsOpen & "%0D%0A"
                SerialDebugLog &= "Baud Rate   : " & RS232.BaudRate & "%0D%0A"
                SerialDebugLog &= "Data Bits   : " & RS232.DataBits & "%0D%0A"
                SerialDebugLog &= "Parity      : " & RS232.Parity & "%0D%0A"
                SerialDebugLog &= "Stop Bits   : " & RS232.StopBits & "%0D%0A"
                SerialDebugLog &= "Cd Holding  : " & RS232.CDHolding & "%0D%0A"
                SerialDebugLog &= "Cts Holding : " & RS232.CtsHolding & "%0D%0A"
                SerialDebugLog &= "Dsr Holding : " & RS232.DsrHolding & "%0D%0A"
                ' DTR and RTS are logged only without handshake, matching the case in which the
                ' connect code sets them.
                If RS232.Handshake = IO.Ports.Handshake.None Then ' Cts and Dsr say when serial port is working then set and cannot be tested...
                    SerialDebugLog &= "Dtr Enable  : " & RS232.DtrEnable & "%0D%0A"
                    SerialDebugLog &= "Rts Enable  : " & RS232.RtsEnable & "%0D%0A"
                End If
                SerialDebugLog &= "Handshake   : " & RS232.Handshake & "%0D%0A"
                SerialDebugLog &= "Break State  : " & RS232.BreakState & "%0D%0A"
                SerialDebugLog &= "Discard null : " & RS232.DiscardNull & "%0D%0A"
                ' Asc gives the code of the first character of NewLine, 59 for ";".
                SerialDebugLog &= "New Line Asc : " & Asc(RS232.NewLine) & "%0D%0A"
                SerialDebugLog &= "Bytes to Read    : " & RS232.BytesToRead & "%0D%0A"
                SerialDebugLog &= "Read Buffer Size : " & RS232.ReadBufferSize & "%0D%0A"
                SerialDebugLog &= "Read Timeout     : " & RS232.ReadTimeout & "%0D%0A"
                SerialDebugLog &= "Rx Bytes Thrshld : " & RS232.ReceivedBytesThreshold & "%0D%0A"
                SerialDebugLog &= "Bytes to Write    : " & RS232.BytesToWrite & "%0D%0A"
                SerialDebugLog &= "Write Buffer Size : " & RS232.WriteBufferSize & "%0D%0A"
                SerialDebugLog &= "Write Timeout     : " & RS232.WriteTimeout & "%0D%0A"
                SerialDebugLog &= "Parity Replace    : " & RS232.ParityReplace & "%0D%0A"
            Catch StatusError As Exception
                SerialDebugLog &= StatusError.Message & "%0D%0A"
            End Try
            SerialDebugLog &= "Ports available   : "
            For Each SerialStatusString In IO.Ports.SerialPort.GetPortNames
                SerialDebugLog &= SerialStatusString & " "
            Next
            SerialDebugLog &= "%0D%0A"
            SerialDebugLog &= "Framework dot Net : " & System.Environment.Version.ToString & "%0D%0A"
            SerialDebugLog &= ex.ToString
            SerialDebugLog &= "%0D%0A"
            SerialDebugLog &= "-----------------------------------------------------------%0D%0A"
            Dim MailTo As String
            Dim MailSubject As String
            Dim MailBody As String

            MailTo = "debuglog@support.example"
            MailSubject = "Send Debug log"
            MailBody = SerialDebugLog

            ' Process.Start on a mailto link opens the default mail client with the log as body.
            Process.Start("mailto:" + MailTo + "?Subject=" + MailSubject + "&Body=" + MailBody)

            ' After the report the port is released and the program ends.
            If RS232.IsOpen Then
                RS232.DiscardInBuffer()
                RS232.DiscardOutBuffer()
            End If
            RS232.Dispose()
            RS232.Close()
            End

        End Try
        ' Msg stays empty on success; on failure the Catch ends the program, so the tabs appear
        ' only after a full connect.
        If Msg = "" Then
            TabControl1.Visible = True
        End If
    End Sub
#End Region 'ALL INIIALIZATION PROCEDURES

#Region "Equalizer Graph sub"
    ''' <summary>
    ''' Each band is drawn as a five-point curve: zero at both ends, a quarter of the gain at the
    ''' shoulders and the full gain in the middle, over 4 × Offset = 200 units.
    ''' </summary>
    Private Sub PlotMyGraph()

        ' Plot my constant band pass graph 50 Hz a step - with three fixed band pass capacitor
        ' 1 low 300 6 high (look at mic eq manual)
        ' DALLA VERSIONE 1.3.7 il gain è traslato dipendentemente dal grafico.


        ' GENERAL SELECT GRAPHS  ------------------------------------------------
        Dim eqlow As ZedGraph.CurveItem
        Dim eqmid As ZedGraph.CurveItem
        Dim eqhig As ZedGraph.CurveItem
        Dim list As ZedGraph.IPointListEdit

        Dim Offset As Integer = 50
        Dim myPane As ZedGraph.GraphPane = EqGraph.GraphPane

        ' NOW INSERT LOW MID AND HIGH ITEM-----------------------------------

        eqlow = myPane.CurveList("EqLow")
        eqmid = myPane.CurveList("EqMid")
        eqhig = myPane.CurveList("EqHigh")

        ' GRAPH LOW-------------------------------
        ' Get the PointPairList
        list = eqlow.Points
        Dim ExtractGain As Single  ' this extract gain only when freq is not zero
        ' A band whose frequency label reads "0" is drawn flat, whatever its gain slider says.
        If DisplayLowFreq.Text <> "0" Then
            ExtractGain = TrackBarGainLow.Value
        Else
            ExtractGain = 0
        End If


        ' Example for the low band with frequency 0 and Q 10: X = 50, 85, 150, 215, 250. A higher
        ' Q moves the shoulders toward the middle.
        list(0).X = TrackBarFreqLow.Value + 50
        list(1).X = TrackBarFreqLow.Value + Offset - 25 + TrackBarQlow.Value + 50
        list(2).X = TrackBarFreqLow.Value + (Offset * 2) + 50
        list(3).X = TrackBarFreqLow.Value + (Offset * 2) + Offset + 25 - TrackBarQlow.Value + 50
        list(4).X = TrackBarFreqLow.Value + (Offset * 4) + 50
        list(0).Y = 0
        list(1).Y = ExtractGain * 0.25 ' when q maximum 75% of difference 
        list(2).Y = ExtractGain ' in the middle of the band gain is total
        list(3).Y = ExtractGain * 0.25
        list(4).Y = 0

        ' GRAPH MID---------------------------------
        list = eqmid.Points
        If DisplayMidFreq.Text <> "0" Then
            ExtractGain = TrackBarGainMid.Value
        Else
            ExtractGain = 0
        End If
        ' The mid band uses a base of 150 instead of 50, so at equal slider values it sits 100
        ' units above the low band.
        list(0).X = TrackBarFreqMid.Value + 150
        list(1).X = TrackBarFreqMid.Value + Offset - 25 + TrackBarQmid.Value + 150
        list(2).X = TrackBarFreqMid.Value + (Offset * 2) + 150
        list(3).X = TrackBarFreqMid.Value + (Offset * 2) + Offset + 25 - TrackBarQmid.Value + 150
        list(4).X = TrackBarFreqMid.Value + (Offset * 4) + 150
        list(0).Y = 0
        list(1).Y = ExtractGain * 0.25
        list(2).Y = ExtractGain
        list(3).Y = ExtractGain * 0.25
        list(4).Y = 0

        ' GRAPH HIGH-----------------------------------
        list = eqhig.Points
        If DisplayHighFreq.Text <> "0" Then
            ExtractGain = TrackBarGainHigh.Value
        Else
            ExtractGain = 0
        End If
        ' The high band uses a base of 250, another 100 units up.
        list(0).X = TrackBarFreqHigh.Value + 250
        list(1).X = TrackBarFreqHigh.Value + Offset - 25 + TrackBarQhigh.Value + 250
        list(2).X = TrackBarFreqHigh.Value + (Offset * 2) + 250
        list(3).X = TrackBarFreqHigh.Value + (Offset * 2) + Offset + 25 - TrackBarQhigh.Value + 250
        list(4).X = TrackBarFreqHigh.Value + (Offset * 4) + 250
        list(0).Y = 0
        list(1).Y = ExtractGain * 0.25
        list(2).Y = ExtractGain
        list(3).Y = ExtractGain * 0.25
        list(4).Y = 0

        ' reference line
        Dim myLine As New ZedGraph.LineObj(Color.Yellow, 0, 0, 80, 0)   ' This is a Line Object
        myLine.Location.CoordinateFrame = ZedGraph.CoordType.XChartFractionYScale
        myPane.GraphObjList.Add(myLine)

        DrawPassBand()
        ' Tell ZedGraph to calculate the axis ranges
        EqGraph.AxisChange()


        ' Make sure the Graph gets redrawn
        EqGraph.Invalidate()


        ' Every redraw marks the shown curve as unsaved memory n.
        MemoryNameTextBox.Text = "Unsaved " & UpDown1.Value


    End Sub

#End Region 'Equalizer Graph sub

    ''' <summary>
    ''' The contour is one peak over five points: only the center point carries the gain.
    ''' </summary>
    Public Sub PlotMyContour()

        Dim myCurve As ZedGraph.LineItem
        Dim list As ZedGraph.IPointListEdit
        Dim myPane As ZedGraph.GraphPane = ContGraph.GraphPane
        myCurve = myPane.CurveList("Contour")
        list = myCurve.Points
        ' With only five points, smoothing is what turns the peak into a curve.
        myCurve.Line.SmoothTension = 0.5F ' smooth remember that are only 50 point... so...
        list(0).X = -20
        ' Example with frequency 10 and Q 3: X = -20, 3, 10, 17, 50. The fixed 4 keeps the sides
        ' apart when Q is 0.
        list(1).X = TrackBarContourFreq.Value - TrackBarContourQ.Value - 4
        list(2).X = TrackBarContourFreq.Value
        list(3).X = TrackBarContourFreq.Value + TrackBarContourQ.Value + 4
        list(4).X = 50
        list(0).Y = 0
        list(1).Y = 0
        list(2).Y = TrackBarContourGain.Value
        list(3).Y = 0
        list(4).Y = 0

        ' AxisChange recomputes the axis ranges for the new points before Invalidate redraws.
        ContGraph.AxisChange()
        ContGraph.Invalidate()
    End Sub
End Class
