' The main panel and the RX audio tab against the rig stand-in: mode, band and tuning, RF gain and
' beep, voice memories, IF width/shift on BwGraph and the contour presets.
Public Class MainPanelTests

    ''' <summary>Tab 3 with the live display on, after its first tick.</summary>
    Private Shared Sub ShowMainPanel(s As RigSession)
        s.Form.TabControl1.SelectedIndex = 2
        s.Form.FreqDispRadioButton.PerformClick()
        ' An empty FrequencyText means no tick has run yet. The tests that follow compare it to
        ' exact strings such as 18.130.00, so they start only once it holds a reading. WaitFor
        ' fails the test if no reading comes within 30 seconds.
        RigSession.WaitFor(Function() s.Form.FrequencyText.Text <> "")
    End Sub

    <Fact>
    Public Sub ModeButtonSetsTheRigsModeAndLightsOnlyItsButton()
        Using s As New RigSession("2000")
            ShowMainPanel(s)
            ' Ask returns only after the rig has handled everything sent before it, so this MD0
            ' read already sees the mode the click sent.
            s.Form.Cw2Button.PerformClick()
            Assert.Equal("MD07", s.Ask("MD0"))
            ' This collects every button in the mode group that is LightBlue. The equality below
            ' requires that set to be exactly Cw2Button, so a second lit mode button fails the
            ' test.
            Dim lit = s.Form.ModeGroupBox.Controls.OfType(Of Button)().Where(Function(b) b.BackColor = Color.LightBlue)
            Assert.Equal({s.Form.Cw2Button}, lit)
            ' CwRButton is lit, yet the set above holds only Cw2Button, so CwRButton is not a
            ' direct control of ModeGroupBox and is checked on its own here, together with
            ' CwNButton, which must stay white.
            Assert.Equal(Color.LightBlue, s.Form.CwRButton.BackColor)
            Assert.Equal(Color.White, s.Form.CwNButton.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub BandUpMovesTheRigAndTheDisplayFollows()
        Using s As New RigSession("2000")
            ShowMainPanel(s)
            s.Form.BandUpButton.PerformClick()
            ' The band change reaches the display through the timer, so the test waits for
            ' 18.130.00 before reading VFO A and the slider range.
            RigSession.WaitFor(Function() s.Form.FrequencyText.Text = "18.130.00")
            Assert.Equal(18130000L, s.Rig.FreqA)
            ' 6800 is the tune slider's low end once the shown band is the one holding 18.130 MHz.
            Assert.Equal(6800, s.Form.TuneTrackBar.Minimum)
        End Using
    End Sub

    <Fact>
    Public Sub TuneSlidersTuneVfoAWithinTheShownBand()
        Using s As New RigSession("2000")
            ShowMainPanel(s)
            ' Coarse position 7012 becomes 14,000,000 + 7012 × 10 = 14,070,120 Hz.
            RigSession.UserScroll(s.Form.TuneTrackBar, 7012)
            Assert.Equal("FA14070120", s.Ask("FA"))
            ' The fine slider takes the last two digits of the coarse position, 12.
            Assert.Equal(12, s.Form.FineTuneTrackBar.Value)
            ' Fine value 50 replaces those two digits: 14,070,000 + 50 × 10 = 14,070,500 Hz. The
            ' display shows this on a later tick, hence the wait.
            RigSession.UserScroll(s.Form.FineTuneTrackBar, 50)
            Assert.Equal("FA14070500", s.Ask("FA"))
            RigSession.WaitFor(Function() s.Form.FrequencyText.Text = "14.070.50")
        End Using
    End Sub

    <Fact>
    Public Sub RfGainAndBeepLevelReachTheRig()
        Using s As New RigSession("950")
            ' This test needs no tab and no live display. UserScroll raises Scroll as a drag
            ' would, and Scroll is what sends the value.
            RigSession.UserScroll(s.Form.RfGainTrackBar, 128)
            RigSession.UserScroll(s.Form.BeepLevelTrackBar, 7)
            ' Both answers carry the level as three digits: RG0 then 128, and EX025 then 007.
            Assert.Equal("RG0128", s.Ask("RG0"))
            Assert.Equal("EX025007", s.Ask("EX025"))
        End Using
    End Sub

    <Fact>
    Public Sub VoiceMemoryRecordsAndPlays()
        Using s As New RigSession("2000")
            s.Form.TabControl1.SelectedIndex = 2
            ' The first click on LMButton2 makes the rig report LM02.
            s.Form.LMButton2.PerformClick()
            Assert.Equal("LM02", s.Ask("LM0"))
            ' A second click on the same button brings LM0 back to 00.
            s.Form.LMButton2.PerformClick()
            Assert.Equal("LM00", s.Ask("LM0"))
            ' Memory 2's play button then makes the rig report PB02.
            s.Form.DvMem2Button.PerformClick()
            Assert.Equal("PB02", s.Ask("PB0"))
        End Using
    End Sub

    ''' <summary>One second of voice repeat: a tick of its timer, which is kept stopped.</summary>
    Private Shared Sub RepeatTick(s As RigSession)
        ' Stopping the timer before the call keeps the real timer from firing between manual
        ' ticks. Stopping it again after covers whatever the handler did to it, so each RepeatTick
        ' is exactly one tick.
        s.Form.Timer2.Stop()
        ' Timer2_Tick is private, so it is found by reflection and invoked with the timer as
        ' sender, as the timer's own Tick event would call it.
        GetType(AlsaRia.MainForm).GetMethod("Timer2_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(s.Form, {s.Form.Timer2, EventArgs.Empty})
        s.Form.Timer2.Stop()
    End Sub

    <Fact>
    Public Sub RepeatStartedAgainAfterAnAbortWaitsForTheMessageAndCountsTheNewDelay()
        Using s As New RigSession("2000")
            Dim clock = DateTime.UtcNow
            s.Rig.Clock = Function() clock
            s.Form.TabControl1.SelectedIndex = 2
            ' A 5-second delay is set. Starting repeat plays the message at once, so PB0 reads
            ' PB01 straight away.
            s.Form.VoiceDelay.Value = 5
            s.Form.RptRadioButton.PerformClick()
            Assert.Equal("PB01", s.Ask("PB0"))
            ' After 10 seconds on the rig's clock, three ticks run the first repeat along before
            ' it is aborted.
            clock = clock.AddSeconds(10)
            RepeatTick(s) : RepeatTick(s) : RepeatTick(s)
            s.Form.AbortRepeatButton.PerformClick()
            ' Repeat is restarted with a 2-second delay. The bar must still be 0 after one tick:
            ' the new cycle waits for the message before it counts.
            s.Form.VoiceDelay.Value = 2
            s.Form.RptRadioButton.PerformClick()
            RepeatTick(s)
            Assert.Equal(0, s.Form.VoiceProgressBar.Value)
            ' After 10 more seconds on the rig's clock, two ticks cover the new 2-second delay.
            ' The message must be playing again, with the bar back at 0.
            clock = clock.AddSeconds(10)
            RepeatTick(s) : RepeatTick(s)
            Assert.Equal("PB01", s.Ask("PB0"))
            Assert.Equal(0, s.Form.VoiceProgressBar.Value)
        End Using
    End Sub

    <Fact>
    Public Sub AbortingRepeatStopsThePlayingMessageAndKeepsThePauseSilent()
        Using s As New RigSession("2000")
            Dim clock = DateTime.UtcNow
            s.Rig.Clock = Function() clock
            s.Form.TabControl1.SelectedIndex = 2
            s.Form.VoiceDelay.Value = 5
            s.Form.RptRadioButton.PerformClick()
            Assert.Equal("PB01", s.Ask("PB0"))
            ' Aborting during playback must stop the message, which reads back as PB00.
            s.Form.AbortRepeatButton.PerformClick()
            Assert.Equal("PB00", s.Ask("PB0"))
            s.Form.RptRadioButton.PerformClick()
            Assert.Equal("PB01", s.Ask("PB0"))
            ' After the restart, 10 seconds on the rig's clock and two ticks bring the repeat past
            ' its message into the pause.
            clock = clock.AddSeconds(10)
            RepeatTick(s) : RepeatTick(s)
            ' An abort during the pause must still leave PB00, so nothing plays in the pause.
            s.Form.AbortRepeatButton.PerformClick()
            Assert.Equal("PB00", s.Ask("PB0"))
        End Using
    End Sub

    <Fact>
    Public Sub WidthShiftSlidersAndRestore()
        Using s As New RigSession("2000")
            s.Form.TabControl1.SelectedIndex = 1
            ' A width of 1000 is sent as SH011, and a shift of -250 is sent as IS0-0250, a sign
            ' followed by four digits.
            RigSession.UserScroll(s.Form.BwWidthTrackBar, 1000)
            RigSession.UserScroll(s.Form.BwShiftTrackBar, -250)
            Assert.Equal("SH011", s.Ask("SH0"))
            Assert.Equal("IS0-0250", s.Ask("IS0"))
            Assert.Equal("-250 Hz", s.Form.ShiftLabel.Text)
            ' Restore sends width index 16 and zero shift, and moves WidthTrackBar to 16 as well.
            s.Form.WidthShiftRestoreButton.PerformClick()
            Assert.Equal("SH016", s.Ask("SH0"))
            Assert.Equal("IS0+0000", s.Ask("IS0"))
            Assert.Equal(16, s.Form.WidthTrackBar.Value)
            Assert.Equal("+0 Hz", s.Form.ShiftLabel.Text)
            ' the pass band drawn on BwGraph: 1000 Hz less half of 1500 - 720
            Assert.Equal(220.0, s.Form.BwGraph.GraphPane.CurveList("Bandwidth").Points(2).X)
        End Using
    End Sub

    <Fact>
    Public Sub ContourPresetStoredThenLoaded()
        Using s As New RigSession("2000")
            s.Form.TabControl1.SelectedIndex = 1
            ' The slider values 12, -5 and 4 come first in the comma list that RxStoreBButton
            ' writes to Contour2.
            RigSession.UserScroll(s.Form.TrackBarContourFreq, 12)
            RigSession.UserScroll(s.Form.TrackBarContourGain, -5)
            RigSession.UserScroll(s.Form.TrackBarContourQ, 4)
            s.Form.CustomWidthButton1.PerformClick()
            s.Form.RxStoreBButton.PerformClick()
            Assert.Equal("12,-5,4,80,1", AlsaRia.My.MySettings.Default.Contour2)
            ' After the reset, Load B must bring back the sliders and the lit width button and
            ' resend each value: CO01 with 12, EX090 with -05 (two digits and a sign, as
            ' DisplayContourGain shows), EX091 with 04, and SH003 for CustomWidthButton1.
            s.Form.ContourResetButton.PerformClick()
            s.Form.RxLoadBButton.PerformClick()
            Assert.Equal(12, s.Form.TrackBarContourFreq.Value)
            Assert.Equal("-05", s.Form.DisplayContourGain.Text)
            Assert.Equal(4, s.Form.TrackBarContourQ.Value)
            Assert.Equal(Color.LightBlue, s.Form.CustomWidthButton1.BackColor)
            Assert.Equal("CO0112", s.Ask("CO01"))
            Assert.Equal("EX090-05", s.Ask("EX090"))
            Assert.Equal("EX09104", s.Ask("EX091"))
            Assert.Equal("SH003", s.Ask("SH0"))
        End Using
    End Sub

    <Fact>
    Public Sub Ft950LoadsTheDefaultPresetWithinItsSliders()
        Using s As New RigSession("950")
            s.Form.TabControl1.SelectedIndex = 1
            ' RigSession reset the settings, so Load B takes the default Contour2 here. On the FT
            ' 950 it gives contour frequency 30 and width SH013.
            s.Form.RxLoadBButton.PerformClick()
            Assert.Equal(30, s.Form.TrackBarContourFreq.Value)
            Assert.Equal("CO0130", s.Ask("CO01"))
            Assert.Equal("SH013", s.Ask("SH0"))
        End Using
    End Sub

    <Fact>
    Public Sub EqualizerSendAfterConnectKeepsTheRigsTxPassBand()
        Using s As New RigSession("2000")
            ' Sending the equalizer right after connect must leave menu 083 at 3 and light
            ' Button_3002700 to match.
            s.Form.SEND_Button.PerformClick()
            Assert.Equal("EX0833", s.Ask("EX083"))
            Assert.Equal(Color.LightBlue, s.Form.Button_3002700.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub NoiseBlankerOnSendsTheWidthItsButtonShows()
        Using s As New RigSession("2000")
            s.Form.TabControl1.SelectedIndex = 2
            ' The width button reads WIDE, and switching the blanker on sends NB02 for that width.
            s.Form.NbRadioButton.PerformClick()
            Assert.Equal("WIDE", s.Form.NbWidthRadioButton.Text)
            Assert.Equal("NB02", s.Ask("NB0"))
        End Using
    End Sub

    <Fact>
    Public Sub AgcReadAfterTheRigLeavesOffLightsOneButtonAndEnablesTheDelay()
        Using s As New RigSession("2000", connect:=False)
            ' With connect:=False, GT0 can be set to 0 before the first read. With that value the
            ' delay slider starts disabled.
            s.Rig.Controls("GT0") = "0"
            s.Form.ButtonConnect.PerformClick()
            Assert.False(s.Form.AgcDelayTrackBar.Enabled)
            ' ReadRtxStatus reads the rig again after GT0 becomes 1: Off must go white, Fast must
            ' be lit, and the delay slider must be enabled.
            s.Rig.Controls("GT0") = "1"
            s.Form.ReadRtxStatus()
            Assert.Equal(Color.White, s.Form.OffAgcButton.BackColor)
            Assert.Equal(Color.LightBlue, s.Form.FastAgcButton.BackColor)
            Assert.True(s.Form.AgcDelayTrackBar.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Ft950WidthSliderStopsAtItsWidestWidth()
        Using s As New RigSession("950")
            ' The slider's Minimum is the FT 950's widest setting, and it lands on width index 20
            ' both in WidthTrackBar and in SH020.
            RigSession.UserScroll(s.Form.BwWidthTrackBar, s.Form.BwWidthTrackBar.Minimum)
            Assert.Equal(20, s.Form.WidthTrackBar.Value)
            Assert.Equal("SH020", s.Ask("SH0"))
        End Using
    End Sub

End Class
