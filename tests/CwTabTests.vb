' The CW tab against the rig stand-in: keyer settings, DSP and BFO, message banks, contest number.
Public Class CwTabTests

    ''' <summary>
    ''' Returns the five CW message boxes in bank order, so a whole bank can be checked with a
    ''' single Assert.Equal against a five-element array.
    ''' </summary>
    Private Shared Function Messages(form As AlsaRia.MainForm) As String()
        Return {form.CwMessage1.Text, form.CwMessage2.Text, form.CwMessage3.Text, form.CwMessage4.Text, form.CwMessage5.Text}
    End Function

    <Fact>
    Public Sub KeyerSettingsReachTheRigAndTheirLabels()
        Using s As New RigSession("2000")
            Dim f = s.Form
            f.TabControl1.SelectedTab = f.TabPage4
            ' Each slider position is checked twice below, as the rig menu value and as label
            ' text. Weight 35 gives menu "060" = "35" and the label "1:3.5".
            RigSession.UserScroll(f.WeighthTrackBar, 35)
            RigSession.UserScroll(f.CarrierWaveShapeTrackBar, 0)
            RigSession.UserScroll(f.QskTrackBar, 2)
            ' These two are set directly rather than through UserScroll. Beacon 30 is expected
            ' back zero-padded as "030".
            f.CwBeaconSec.Value = 30
            f.CwSpotCheckBox.Checked = True
            s.Ask("MD0")
            Assert.Equal("35", s.Rig.Menus("060"))
            ' Concatenating the Double 3.5 formats it with the current culture, so the expected
            ' text follows the machine's decimal separator, just as the label is expected to.
            Assert.Equal("1:" & 3.5, f.WeightLabel.Text)
            Assert.Equal("0", s.Rig.Menus("059"))
            ' Labels are not raw positions: carrier shape 0 reads "1 ms" and QSK 2 reads "25 ms".
            Assert.Equal("1 ms", f.CarrierWaveLabel.Text)
            Assert.Equal("2", s.Rig.Menus("063"))
            Assert.Equal("25 ms", f.QskLabel.Text)
            Assert.Equal("030", s.Rig.Menus("017"))
            Assert.Equal("1", s.Rig.Controls("CS"))
        End Using
    End Sub

    <Fact>
    Public Sub DspAndBfoButtonsSetTheRigAndLightOnlyThemselves()
        Using s As New RigSession("950")
            Dim f = s.Form
            f.TabControl1.SelectedTab = f.TabPage4
            ' Each click should set one rig menu and light only its own button. After these clicks
            ' the menus are "093" = "1", "094" = "2" and "057" = "2".
            f.CwSharpButton.PerformClick()
            f.CwGentleButton.PerformClick()
            f.CwAutoBfoButton.PerformClick()
            Assert.Equal("1", s.Rig.Menus("093"))
            Assert.Equal("2", s.Rig.Menus("094"))
            Assert.Equal("2", s.Rig.Menus("057"))
            ' Array equality is element by element, so each group's expected colours are listed in
            ' the same button order as the actual ones.
            Assert.Equal({Color.White, Color.LightBlue}, {f.CwSoftButton.BackColor, f.CwSharpButton.BackColor})
            Assert.Equal({Color.White, Color.White, Color.LightBlue}, {f.CwSteepButton.BackColor, f.CwMediumButton.BackColor, f.CwGentleButton.BackColor})
            Assert.Equal({Color.White, Color.White, Color.LightBlue}, {f.CwUsbBfoButton.BackColor, f.CwLsbBfoButton.BackColor, f.CwAutoBfoButton.BackColor})
        End Using
    End Sub

    <Fact>
    Public Sub StoredBankComesBackAfterARestartAndTheRigBankAfterIt()
        Using s As New RigSession("2000")
            Dim f = s.Form
            ' The empty third text makes the round trip cover a blank slot as well.
            Dim texts = {"CQ TEST", "5NN", "", "QRZ?", "73"}
            f.TabControl1.SelectedTab = f.TabPage4
            f.CwMessage1.Text = texts(0) : f.CwMessage2.Text = texts(1) : f.CwMessage3.Text = texts(2)
            f.CwMessage4.Text = texts(3) : f.CwMessage5.Text = texts(4)
            f.StoreBButton.PerformClick()
            ' Quit as the exit buttons do (save the settings), then start again from them.
            AlsaRia.My.MySettings.Default.Save()
            ' The first form's port is closed before the second form connects to RigSession.Port.
            f.RS232.Close()
            ' Reload drops the in-memory setting values and rereads the saved ones, so the new
            ' form starts from exactly what Save just wrote.
            AlsaRia.My.MySettings.Default.Reload()
            ' This second MainForm stands for the restarted program. No RigSession prepares it, so
            ' the test shows it, picks the port and connects it by hand.
            Using g As New AlsaRia.MainForm()
                g.Show()
                g.ListBox1.SelectedItem = RigSession.Port
                g.ButtonConnect.PerformClick()
                g.TabControl1.SelectedTab = g.TabPage4
                g.BankBButton.PerformClick()
                Assert.Equal(texts, Messages(g))
                g.CwRtxBankButton.PerformClick()
                Assert.Equal(s.Rig.CwMemories.Skip(1).Take(5).ToArray(), Messages(g))
                Assert.Equal(Color.LightBlue, g.CwRtxBankButton.BackColor)
                Assert.Equal(Color.White, g.BankBButton.BackColor)
                g.RS232.Close()
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ContestNumberReachesTheRigAndIsNotEchoedAtConnect()
        Using s As New RigSession("950", connect:=False)
            ' Attaching the log before connecting lets the test check what the connect sequence
            ' sent.
            Dim log As New StringWriter()
            s.Rig.Menus("018") = "0123"
            s.Rig.Menus("017") = "045"
            s.Rig.Log = log
            s.Form.ButtonConnect.PerformClick()
            Assert.Equal(123D, s.Form.CwNumUpDown.Value)
            Assert.Equal(45D, s.Form.CwBeaconSec.Value)
            ' Connect loads "0123" and "045" into the controls. These checks ensure that loading
            ' them did not write the same values straight back to the rig.
            Assert.DoesNotContain("> EX0180123;", log.ToString())
            Assert.DoesNotContain("> EX017045;", log.ToString())
            ' A change made after connect must reach the rig padded to four digits, so 124 becomes
            ' "0124".
            s.Form.CwNumUpDown.Value = 124
            s.Ask("MD0")
            Assert.Equal("0124", s.Rig.Menus("018"))
            ' The rig counts on as it sends the number; Auto refresh shows its count.
            s.Rig.Menus("018") = "0130"
            s.Form.TabControl1.SelectedTab = s.Form.TabPage4
            s.Form.CwAutoRefreshButton.PerformClick()
            Assert.Equal(130D, s.Form.CwNumUpDown.Value)
        End Using
    End Sub

    <Fact>
    Public Sub BreakInDelaySliderFollowsTheRigsBreakInType()
        Using s As New RigSession("2000", connect:=False)
            ' The rig starts at "1", so the delay slider must come up disabled. After "0" is set
            ' and ReadCwSettings rereads, the button text and the slider must both follow.
            s.Rig.Menus("058") = "1"
            s.Form.ButtonConnect.PerformClick()
            Assert.False(s.Form.CwBreakinTimeTrackBar.Enabled)
            s.Rig.Menus("058") = "0"
            s.Form.ReadCwSettings()
            Assert.Equal("Semi Break in", s.Form.BkInTypeButton.Text)
            Assert.True(s.Form.CwBreakinTimeTrackBar.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub CwCodeButtonShowsTheCodeTableAlone()
        Using s As New RigSession("2000")
            Dim seen As New List(Of String)
            ' PerformClick does not return while a modal dialog is open. This timer keeps ticking
            ' from the dialog's message loop, records the title of the last visible modal form and
            ' clicks that form's first button to close it.
            Using closer As New Timer With {.Interval = 50}
                AddHandler closer.Tick, Sub()
                                            Dim d = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
                                            If d Is Nothing Then Return
                                            seen.Add(d.Text)
                                            d.Controls.OfType(Of Button)().First().PerformClick()
                                        End Sub
                closer.Start()
                s.Form.TabControl1.SelectedTab = s.Form.TabPage4
                s.Form.CwCodeButton.PerformClick()
            End Using
            ' Exactly one recorded title means the code table was the only modal form the click
            ' opened.
            Assert.Equal({"CW code table"}, seen)
        End Using
    End Sub

End Class
