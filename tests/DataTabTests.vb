' Settings, data and RTTY tabs against the rig stand-in: each job through the form's own handlers.
Public Class DataTabTests

    <Fact>
    Public Sub VoxSourceButtonsSetMicOrData()
        Using s As New RigSession("2000")
            s.Form.TabControl1.SelectedTab = s.Form.TabPage7
            ' Each choice sets menu "146" and is checked on the rig after s.Ask. The clicked
            ' button lights LightBlue and its partner goes White.
            s.Form.VoxDataButton.PerformClick()
            s.Ask("MD0")
            Assert.Equal("1", s.Rig.Menus("146"))
            s.Form.VoxMicButton.PerformClick()
            s.Ask("MD0")
            Assert.Equal("0", s.Rig.Menus("146"))
            Assert.Equal(Color.LightBlue, s.Form.VoxMicButton2.BackColor)
            Assert.Equal(Color.White, s.Form.VoxDataButton.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub DataLevelSliderSetsTheLevel()
        Using s As New RigSession("2000")
            ' Level 7 reaches the rig zero-padded to three digits, "007", but the label shows it
            ' bare.
            RigSession.UserScroll(s.Form.DataLevelOutTrackBar, 7)
            s.Ask("MD0")
            Assert.Equal("007", s.Rig.Menus("067"))
            Assert.Equal("7", s.Form.DataOutLabel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RttyDspSlopeButtonSetsTheSlope()
        Using s As New RigSession("2000")
            s.Form.TabControl1.SelectedTab = s.Form.TabPage7
            s.Form.RttyGentleButton.PerformClick()
            s.Ask("MD0")
            Assert.Equal("2", s.Rig.Menus("100"))
            Assert.Equal(Color.LightBlue, s.Form.RttyGentleButton.BackColor)
            Assert.Equal(Color.White, s.Form.RttyMediumButton.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub RttyShiftRadioSendsOnlyWhenAUserChecksIt()
        Using s As New RigSession("2000", connect:=False)
            Dim log As New StringWriter()
            s.Rig.Log = log
            ' With "080" at "2", connect must check the third shift radio. The user then checks
            ' the second, which must send "1".
            s.Rig.Menus("080") = "2"
            s.Form.ButtonConnect.PerformClick()
            Assert.True(s.Form.RttyShiftRadioButton3.Checked)
            s.Form.RttyShiftRadioButton2.Checked = True
            s.Ask("MD0")
            Assert.Equal("1", s.Rig.Menus("080"))
            ' Loading the radio at connect must not echo "2" back to the rig. Only the later user
            ' change may send.
            Assert.DoesNotContain("> EX0802;", log.ToString())
        End Using
    End Sub

    <Fact>
    Public Sub BfOutButtonChoosesTheVfo()
        Using s As New RigSession("2000")
            s.Form.TabControl1.SelectedTab = s.Form.TabPage7
            ' On the 2000 the BF out group must be visible before its VFO B button is used.
            Assert.True(s.Form.BfOutGroupBox.Visible)
            s.Form.VfoBbfOutButton.PerformClick()
            s.Ask("MD0")
            Assert.Equal("1", s.Rig.Menus("066"))
            Assert.Equal(Color.LightBlue, s.Form.VfoBbfOutButton.BackColor)
            Assert.Equal(Color.White, s.Form.VfoAbfOutButton.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub ModelSwitchToFt950KeepsTheDataVoxMenus()
        Using s As New RigSession("950", connect:=False)
            ' The session's rig is a 950, yet the preset is set to "FT 2000D" first.
            ' ChangeRtxButton cycles FT 2000D to FT 950, as FormTests shows, so this test
            ' exercises the switch into the 950.
            AlsaRia.My.MySettings.Default.Rtx_preset = "FT 2000D"
            s.Form.ChangeRtxButton.PerformClick()
            s.Rig.Menus("053") = "077"
            s.Form.ButtonConnect.PerformClick()
            Assert.Equal(77, s.Form.DataVoxGainTrackBar.Value)
            ' Delay 45 is expected as "0450" in menu "052" and as "450 ms" on the label, so the
            ' slider position is scaled by ten. Menu "051" must read "050".
            RigSession.UserScroll(s.Form.DataVoxDelayTrackBar, 45)
            s.Ask("MD0")
            Assert.Equal("0450", s.Rig.Menus("052"))
            Assert.Equal("050", s.Rig.Menus("051"))
            Assert.Equal("450 ms", s.Form.DataVoxDelayLabel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PktOffsetAndCarrierAtZeroSendFourDigits()
        Using s As New RigSession("2000")
            ' Zero is the edge case here: both menus and both labels must carry a sign and four
            ' digits, "+0000".
            RigSession.UserScroll(s.Form.DataDisplayOffsetTrackBar, 0)
            RigSession.UserScroll(s.Form.DataCarrierPointFrequencyTrackBar, 0)
            s.Ask("MD0")
            Assert.Equal("+0000", s.Rig.Menus("070"))
            Assert.Equal("+0000 Hz", s.Form.DataOffsetLabel.Text)
            Assert.Equal("+0000", s.Rig.Menus("071"))
            Assert.Equal("+0000 Hz", s.Form.DataCarrierLabel.Text)
        End Using
    End Sub

End Class
