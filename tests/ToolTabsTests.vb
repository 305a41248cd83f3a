' Tabs 8 to 13 (menu browser, meters, band scope, 10 m FM, SWR sweep, VFO and memory), the DMU
' panel and the clock, used through the window against the rig stand-in.
Public Class ToolTabsTests

    ' Connects and opens the tab (0-based), whose entry runs its own reads.
    Private Shared Function OnTab(tab As Integer) As RigSession
        ' The session connects in its constructor. Selecting the tab afterwards runs that tab's
        ' entry reads over the open port. The caller owns the returned session and disposes it
        ' with Using.
        Dim s As New RigSession("2000")
        s.Form.TabControl1.SelectedIndex = tab
        Return s
    End Function

    ' Calls a private handler as its control's event does.
    Private Shared Sub Fire(form As AlsaRia.MainForm, handler As String)
        ' The form is passed as sender with EventArgs.Empty, matching the handlers' (sender, e)
        ' signature. A name not found among the non-public instance methods leaves GetMethod
        ' returning Nothing, and the call then fails.
        GetType(AlsaRia.MainForm).GetMethod(handler, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form, {form, EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub MenuBrowserShowsTheMenuItemReadFromTheRig()
        Using s = OnTab(7)
            ' The rig's menu 083 is set before MenuSelect changes, because changing the value is
            ' what triggers the read. The text must start with 83 without a leading zero, and
            ' RichTextBox6 holds the raw value 4.
            s.Rig.Menus("083") = "4"
            s.Form.MenuSelect.Value = 83
            Assert.StartsWith("83 : ", s.Form.RichTextBox1.Text)
            Assert.Equal("4", s.Form.RichTextBox6.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Timer3TickMovesTheSMeterBarAndGauge()
        Using s = OnTab(8)
            Fire(s.Form, "StartSmeterGraphRadioButton_Click")
            RigSession.WaitFor(Function() s.Form.SunitsProgressBar.Value > 0)
            Assert.Equal(s.Rig.SignalLevel(s.Rig.FreqA), s.Form.SunitsProgressBar.Value)
            Assert.Equal(s.Form.SunitsProgressBar.Value, CInt(s.Form.Sgauge.Value))
            Assert.Equal("S9+30", s.Form.SunitsValLabel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub MeterGraphStopsWhenTheRigFallsSilent()
        Using s = OnTab(8)
            Fire(s.Form, "StartSmeterGraphRadioButton_Click")
            RigSession.WaitFor(Function() s.Form.SunitsProgressBar.Value > 0)
            ' With the rig's power off its reads go unanswered. The graph must stop Timer3 by
            ' itself and uncheck its start button.
            s.Rig.PowerOn = False
            RigSession.WaitFor(Function() Not s.Form.Timer3.Enabled)
            Assert.False(s.Form.StartSmeterGraphRadioButton.Checked)
            ' With power back on, a fresh start must work again, which shows when the label
            ' returns to S9+30.
            s.Rig.PowerOn = True
            Fire(s.Form, "StartSmeterGraphRadioButton_Click")
            RigSession.WaitFor(Function() s.Form.SunitsValLabel.Text = "S9+30")
        End Using
    End Sub

    <Fact>
    Public Sub PowerLabelOnThe200WScaleGoesOnFrom100WIn5WSteps()
        Using s = OnTab(8)
            ' CurrentRtx is a private field. Setting it to FT 2000D by reflection selects that
            ' model's power scale without reconnecting.
            GetType(AlsaRia.MainForm).GetField("CurrentRtx", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(s.Form, "FT 2000D")
            ' Power setting 078 and TX state 1 make the meter read transmit power. The bar may
            ' land anywhere from 150 to 157, while the label must be exactly 105 W.
            s.Rig.Controls("PC") = "078"
            s.Rig.TxState = "1"
            Fire(s.Form, "StartSmeterGraphRadioButton_Click")
            RigSession.WaitFor(Function() s.Form.PwrProgressBar.Value > 0)
            Assert.InRange(s.Form.PwrProgressBar.Value, 150, 157)
            Assert.Equal("105 W", s.Form.PwrValLabel.Text)
        End Using
    End Sub

    ' The Y reading at which each line and label of a chart is placed, by the chart's own scale.
    Private Shared Function Levels(pane As ZedGraph.GraphPane) As IEnumerable(Of Double)
        ' SetupScaleData sets each axis's transform from the pane's current rectangle and range,
        ' so ReverseTransform below maps pixels with the present layout.
        pane.XAxis.Scale.SetupScaleData(pane, pane.XAxis)
        pane.YAxis.Scale.SetupScaleData(pane, pane.YAxis)
        ' Each object's top-left corner is turned into pixels and back into a Y reading, then
        ' rounded, so an object placed at 127 gives 127.
        Return pane.GraphObjList.Select(Function(o) Math.Round(pane.YAxis.Scale.ReverseTransform(o.Location.TransformTopLeft(pane).Y))).ToList()
    End Function

    <Fact>
    Public Sub BandScopeLevelsSitAtTheirReadingsInsideTheChart()
        Using s = OnTab(9)
            Dim pane = s.Form.BandGraphControl.GraphPane
            ' Before a sweep the chart holds four objects, at 127, 127, 0 and 255. A sweep must
            ' add a second four at the same readings.
            Assert.Equal({127.0, 127, 0, 255}, Levels(pane))
            s.Form.BandButton1.PerformClick()
            s.Form.BandScopeStartButton.PerformClick()
            RigSession.WaitFor(Function() s.Form.BandScopeStartButton.Enabled)
            Assert.Equal({127.0, 127, 0, 255, 127, 127, 0, 255}, Levels(pane))
            ' Each line's right end must lie between the chart's left and right edges, with one
            ' pixel of slack past the right edge.
            Assert.All(pane.GraphObjList.OfType(Of ZedGraph.LineObj)(), Sub(l) Assert.InRange(l.Location.TransformBottomRight(pane).X, pane.Chart.Rect.Left, pane.Chart.Rect.Right + 1))
        End Using
    End Sub

    <Fact>
    Public Sub SwrSweepLevelsSitAtTheirReadingsInsideTheChart()
        Using s = OnTab(11)
            s.Form.SwrBandButton1.PerformClick()
            ' The sweep worker is started directly. Waiting until it is no longer busy lets its
            ' completion run on this thread before the levels are read.
            s.Form.BackgroundWorker2.RunWorkerAsync()
            RigSession.WaitFor(Function() Not s.Form.BackgroundWorker2.IsBusy)
            Assert.Equal({127.0, 75, 40, 127}, Levels(s.Form.SwrGraphControl.GraphPane))
        End Using
    End Sub

    <Fact>
    Public Sub SweepsLayOutTheirChartsOnTheWindowsThread()
        Using s = OnTab(9)
            ' The charts format their X labels each time they are laid out.
            Dim threads As New List(Of Integer)
            ' Every X label formatted on either chart records the ID of the thread that formatted
            ' it. The lock keeps the list whole even if labels came from several threads, which is
            ' the case the test looks for.
            Dim note As ZedGraph.Axis.ScaleFormatHandler = Function(pane, axis, value, index)
                                                               SyncLock threads
                                                                   threads.Add(Threading.Thread.CurrentThread.ManagedThreadId)
                                                               End SyncLock
                                                               Return Nothing
                                                           End Function
            AddHandler s.Form.BandGraphControl.GraphPane.XAxis.ScaleFormatEvent, note
            AddHandler s.Form.SwrGraphControl.GraphPane.XAxis.ScaleFormatEvent, note
            s.Form.BandButton1.PerformClick()
            s.Form.BandScopeStartButton.PerformClick()
            RigSession.WaitFor(Function() s.Form.BandScopeStartButton.Enabled)
            ' Switching to index 11 runs that tab's entry reads before the SWR sweep.
            s.Form.TabControl1.SelectedIndex = 11
            s.Form.SwrBandButton1.PerformClick()
            s.Form.BackgroundWorker2.RunWorkerAsync()
            RigSession.WaitFor(Function() Not s.Form.BackgroundWorker2.IsBusy)
            ' The window was made on this thread. A single distinct ID equal to the current one
            ' therefore means every layout of both charts ran on the window's thread.
            Assert.Equal({Threading.Thread.CurrentThread.ManagedThreadId}, threads.Distinct())
        End Using
    End Sub

    <Fact>
    Public Sub BandScopeSweepPlotsTheRigsSignalsAtTheirFrequencies()
        Using s = OnTab(9)
            s.Form.BandButton1.PerformClick()
            s.Form.BandScopeStartButton.PerformClick()
            RigSession.WaitFor(Function() s.Form.BandScopeStartButton.Enabled)
            Dim points = s.Form.BandGraphControl.GraphPane.CurveList(0).Points
            ' Between the pass markers: one point per 250 Hz step from 1.830 to 1.850 MHz.
            Dim sweep = Enumerable.Range(2, points.Count - 4).Select(Function(i) points(i)).ToList()
            ' 1.830 to 1.850 MHz in 250 Hz steps gives 20,000 / 250 + 1 = 81 points.
            Assert.Equal(81, sweep.Count)
            Assert.All(sweep, Sub(p) Assert.Equal(s.Rig.SignalLevel(1000000 + CLng(p.X) * 10), CInt(p.Y)))
            ' The strongest point, X 84650, stands for 1,846,500 Hz.
            Assert.Equal(84650, sweep.OrderByDescending(Function(p) p.Y).First().X)
            ' The sweep leaves VFO A on its last step, 1.850 MHz.
            Assert.Equal(1850000L, s.Rig.FreqA)
        End Using
    End Sub

    <Fact>
    Public Sub FmScanHoldsOnABusyChannelForTheChosenTime()
        Using s = OnTab(10)
            s.Form.FmDelayButton1.PerformClick()
            s.Form.StartScanFmButton.PerformClick()
            ' The progress bar starting to move marks that the scan is holding on a busy channel.
            ' Timing starts there.
            RigSession.WaitFor(Function() s.Form.ScanProgressBar.Value > 0)
            Dim held = Stopwatch.StartNew()
            ' Stop is clicked at once, yet Start comes back only after the hold ends. The 4 to 8
            ' seconds bracket the chosen hold, which the bar's maximum of 5 counts.
            s.Form.StopScanFmButton.PerformClick()
            RigSession.WaitFor(Function() s.Form.StartScanFmButton.Enabled)
            Assert.InRange(held.Elapsed.TotalSeconds, 4, 8)
            Assert.Equal(5, s.Form.ScanProgressBar.Maximum)
            ' The scan stays on 29.600 MHz, and the TX label shows dashes.
            Assert.Equal(29600000L, s.Rig.FreqA)
            Assert.Equal("RX : 29.600 Mhz", s.Form.FmLabel1.Text)
            Assert.Equal("TX : --.--- Mhz", s.Form.FmLabel2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RepeaterReverseAfterAScanKeepsTheScannedChannel()
        Using s = OnTab(10)
            s.Form.StartScanFmButton.PerformClick()
            RigSession.WaitFor(Function() s.Form.FmLabel2.Text = "TX : --.--- Mhz")
            s.Form.StopScanFmButton.PerformClick()
            RigSession.WaitFor(Function() s.Form.StartScanFmButton.Enabled)
            Dim rx = s.Form.FmLabel1.Text
            Dim log As New StringWriter()
            ' The log is attached only after the scan, so it holds just the reverse's traffic. It
            ' is synchronized because the rig writes to it from its serving thread.
            s.Rig.Log = TextWriter.Synchronized(log)
            s.Form.RptRevButton.PerformClick()
            ' MD0 is asked so that every command sent by the reverse has been handled before the
            ' checks. The RX label must keep the scanned channel, and no FA command starting 29-
            ' may appear in the log.
            s.Ask("MD0")
            Assert.Equal(rx, s.Form.FmLabel1.Text)
            Assert.DoesNotContain("> FA29-", log.ToString())
        End Using
    End Sub

    <Fact>
    Public Sub FmKnobTunesAChannelAndToneTurnsTheEncoderOn()
        Using s = OnTab(10)
            ' Knob value 5 tunes VFO A to 29.610 MHz. Tone button 1 sets CT0 to 2 on the rig and
            ' checks the encoder radio button.
            s.Form.FmKnob.Value = 5
            s.Form.ToneButton1.PerformClick()
            s.Ask("MD0")
            Assert.Equal(29610000L, s.Rig.FreqA)
            Assert.Equal("RX : 29.610 Mhz", s.Form.FmLabel1.Text)
            Assert.Equal("2", s.Rig.Controls("CT0"))
            Assert.True(s.Form.ToneEncRadioButton.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub SwrSweepPlotsADipWhereTheAntennaResonatesAtTheChosenPower()
        Using s = OnTab(11)
            s.Form.SwrBandButton1.PerformClick()
            s.Form.MinPwrButton.PerformClick()
            ' MD0 makes sure MinPwr's commands are handled before the test sets PC to 100. After
            ' the sweep, PC must read 001 and TX state 0, so the sweep used its own chosen power
            ' and returned to receive.
            s.Ask("MD0")
            s.Rig.Controls("PC") = "100"
            s.Form.BackgroundWorker2.RunWorkerAsync()
            RigSession.WaitFor(Function() Not s.Form.BackgroundWorker2.IsBusy)
            Dim swr = s.Form.SwrGraphControl.GraphPane.CurveList("TraceA").Points
            Dim sweep = Enumerable.Range(0, swr.Count).Select(Function(i) swr(i)).ToList()
            ' TraceA holds one point per step, X 830 to 850 in fives, and the lowest SWR must sit
            ' at 840.
            Assert.Equal({830.0, 835, 840, 845, 850}, sweep.Select(Function(p) p.X))
            Assert.Equal(840, sweep.OrderBy(Function(p) p.Y).First().X)
            Assert.Equal("001", s.Rig.Controls("PC"))
            Assert.Equal("0", s.Rig.TxState)
        End Using
    End Sub

    <Fact>
    Public Sub SwrGraphMenuDropsUnzoom()
        Using form As New AlsaRia.MainForm()
            form.Show()
            Dim menu = form.SwrGraphControl.ContextMenuStrip
            ' No rig is needed. ZedGraph fills its context menu when the menu opens, so the menu
            ' is shown before its tags are read and closed afterwards.
            menu.Show(form, New Point(10, 10))
            Dim tags = menu.Items.Cast(Of ToolStripItem)().Select(Function(i) CStr(i.Tag)).ToList()
            menu.Close()
            Assert.Contains("copy", tags)
            Assert.DoesNotContain("unzoom", tags)
        End Using
    End Sub

    <Fact>
    Public Sub MemoryChannelWrittenThenReadBack()
        Using s = OnTab(12)
            s.Rig.FreqA = 21074000
            s.Rig.ModeA = "C"
            ' VFO A at 21.074 MHz with mode C is written to channel 20.
            s.Form.MemoryChannel.Value = 20
            s.Form.MemoryWriteButton.PerformClick()
            ' Moving MemoryChannel to 1 and then the knob to 20 makes the form read channel 20
            ' back, and mode C is shown as Pkt-U.
            s.Form.MemoryChannel.Value = 1
            s.Form.MemoryChannelKnob.Value = 20
            Assert.StartsWith("21074000", s.Rig.Memories(20))
            Assert.Equal("21.074.00", s.Form.MemFreqLabel.Text)
            Assert.Equal("Pkt-U", s.Form.MemModeLabel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ClarifierMovesByMoreThan1000HzBothWays()
        Using s As New RigSession("2000")
            ' The cases are offsets beyond ±1000 Hz and the slider's ends, ±9999. Each must reach
            ' the rig exactly and show as the number followed by Hz.
            For Each hz In {1500, -250, 9999, -9999}
                RigSession.UserScroll(s.Form.ClarTrackBar, hz)
                s.Ask("MD0")
                Assert.Equal(hz, s.Rig.ClarOffset)
                Assert.Equal(hz & " Hz", s.Form.ClarOffsetLabel.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ClarifierStepButtonsStopAtTheSlidersEnds()
        Using s = OnTab(12)
            For Each hz In {9999, -9999}
                ' Clearing first makes each pass start from zero. At +9999 the + button, and at
                ' -9999 the - button, must leave the offset unchanged.
                s.Form.ClearClarButton.PerformClick()
                RigSession.UserScroll(s.Form.ClarTrackBar, hz)
                If hz > 0 Then s.Form.ClarIncButton.PerformClick() Else s.Form.ClarDecButton.PerformClick()
                s.Ask("MD0")
                Assert.Equal(hz, s.Rig.ClarOffset)
                Assert.Equal(hz & " Hz", s.Form.ClarOffsetLabel.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub KeypadEntryGoesToBothVfosAndANewEntryReplacesIt()
        Using s = OnTab(12)
            ' Keys 1, 4, Enter enter 14 MHz, and B then Enter puts it on VFO B as well. The later
            ' entry 2, 1, Enter then sets 21 MHz on B, replacing it.
            s.Form.DialButton1.PerformClick()
            s.Form.DialButton4.PerformClick()
            s.Form.DialButtonEnt.PerformClick()
            s.Form.DialButtonB.PerformClick()
            s.Form.DialButtonEnt.PerformClick()
            s.Ask("MD0")
            Assert.Equal(14000000L, s.Rig.FreqA)
            Assert.Equal(14000000L, s.Rig.FreqB)
            s.Form.DialButton2.PerformClick()
            s.Form.DialButton1.PerformClick()
            s.Form.DialButtonEnt.PerformClick()
            s.Ask("MD0")
            Assert.Equal(21000000L, s.Rig.FreqB)
        End Using
    End Sub

    <Fact>
    Public Sub AFollowBCopiesVfoBToVfoA()
        Using s = OnTab(9)
            ' After A=B, VFO A must read 7.12 MHz with mode 1, the same frequency VFO B holds.
            s.Form.AfollowBbutton.PerformClick()
            s.Ask("MD0")
            Assert.Equal(7120000L, s.Rig.FreqA)
            Assert.Equal("1", s.Rig.ModeA)
            Assert.Equal(7120000L, s.Rig.FreqB)
        End Using
    End Sub

    <Fact>
    Public Sub CopyBToAKeepsPktU()
        Using s = OnTab(9)
            s.Rig.ModeB = "C"
            s.Form.ScanVofBButton.PerformClick()
            s.Form.BandButton5.PerformClick()
            ' With mode C on VFO B and BandButton5 pressed after ScanVofBButton, copying B to A
            ' must carry mode C as well as 14 MHz. The band label must read 14.
            s.Form.CopyBtoAButton.PerformClick()
            s.Ask("MD0")
            Assert.Equal("C", s.Rig.ModeA)
            Assert.Equal(14000000L, s.Rig.FreqA)
            Assert.Equal("14", s.Form.BandSelLabel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SixtyMeterChannel2TunesWhatItShows()
        Using s As New RigSession("950")
            ' Checking the box and choosing channel 2 must tune VFO A to 5,167,500 Hz, the same
            ' value the text box shows as 5167.5 kHz.
            s.Form.SixtyOnOffCheckBox.Checked = True
            s.Form.SixtyNumericUpDown.Value = 2
            s.Ask("MD0")
            Assert.Equal("5167.5 kHz", s.Form.SixtyFreqTextBox.Text)
            Assert.Equal(5167500L, s.Rig.FreqA)
        End Using
    End Sub

    <Fact>
    Public Sub DmuKeysSendTheirCommands()
        Using s = OnTab(7)
            ' F3 must set FK to 3, the spectrum key must set DP to 2, and the marker key must set
            ' menu 014 to 1 and light itself.
            s.Form.F3Button.PerformClick()
            s.Form.DmuSpectButton.PerformClick()
            s.Form.QmbMarkerButton.PerformClick()
            s.Ask("MD0")
            Assert.Equal("3", s.Rig.Controls("FK"))
            Assert.Equal("2", s.Rig.Controls("DP"))
            Assert.Equal("1", s.Rig.Menus("014"))
            Assert.Equal(Color.LightBlue, s.Form.QmbMarkerButton.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub ClockTickShowsGmt()
        Using form As New AlsaRia.MainForm()
            form.Show()
            ' No rig is needed: the label starts as GMT and changes on the clock's first tick.
            RigSession.WaitFor(Function() form.GmtLabel.Text <> "GMT")
            ' Substring(4) drops the four characters before the time. The shown time must trail
            ' the current UTC time by 0 to 3 seconds.
            Dim shown = TimeSpan.Parse(form.GmtLabel.Text.Substring(4))
            Assert.InRange((DateTime.UtcNow.TimeOfDay - shown).TotalSeconds, 0, 3)
        End Using
    End Sub

End Class
