' The CW tab against the rig stand-in: keyer settings, DSP and BFO, contest number.
Public Class CwTabTests

    ''' <summary>Moves a slider and raises its Scroll event, as a user's scroll does.</summary>
    Private Shared Sub Scroll(bar As TrackBar, value As Integer)
        bar.Value = value
        GetType(TrackBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(bar, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub KeyerSettingsReachTheRigAndTheirLabels()
        Using s As New RigSession("2000")
            Dim f = s.Form
            f.TabControl1.SelectedTab = f.TabPage4
            Scroll(f.WeighthTrackBar, 35)
            Scroll(f.CarrierWaveShapeTrackBar, 0)
            Scroll(f.QskTrackBar, 2)
            f.CwBeaconSec.Value = 30
            f.CwSpotCheckBox.Checked = True
            s.Ask("MD0")
            Assert.Equal("35", s.Rig.Menus("060"))
            Assert.Equal("1:" & 3.5, f.WeightLabel.Text)
            Assert.Equal("0", s.Rig.Menus("059"))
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
            f.CwSharpButton.PerformClick()
            f.CwGentleButton.PerformClick()
            f.CwAutoBfoButton.PerformClick()
            Assert.Equal("1", s.Rig.Menus("093"))
            Assert.Equal("2", s.Rig.Menus("094"))
            Assert.Equal("2", s.Rig.Menus("057"))
            Assert.Equal({Color.White, Color.LightBlue}, {f.CwSoftButton.BackColor, f.CwSharpButton.BackColor})
            Assert.Equal({Color.White, Color.White, Color.LightBlue}, {f.CwSteepButton.BackColor, f.CwMediumButton.BackColor, f.CwGentleButton.BackColor})
            Assert.Equal({Color.White, Color.White, Color.LightBlue}, {f.CwUsbBfoButton.BackColor, f.CwLsbBfoButton.BackColor, f.CwAutoBfoButton.BackColor})
        End Using
    End Sub

    <Fact>
    Public Sub ContestNumberReachesTheRigAndIsNotEchoedAtConnect()
        Using s As New RigSession("950", connect:=False)
            Dim log As New StringWriter()
            s.Rig.Menus("018") = "0123"
            s.Rig.Menus("017") = "045"
            s.Rig.Log = log
            s.Form.ButtonConnect.PerformClick()
            Assert.Equal(123D, s.Form.CwNumUpDown.Value)
            Assert.Equal(45D, s.Form.CwBeaconSec.Value)
            Assert.DoesNotContain("> EX0180123;", log.ToString())
            Assert.DoesNotContain("> EX017045;", log.ToString())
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

End Class
