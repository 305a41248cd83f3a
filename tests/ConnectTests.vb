' Connect against the rig stand-in, for each model: the rig's state reaches the controls.
Public Class ConnectTests

    <Theory>
    <InlineData("2000")>
    <InlineData("950")>
    Public Sub ConnectShowsTheRigsState(model As String)
        ' Not yet connected, so the state set below is in place when the Connect click reads it.
        Using s As New RigSession(model, connect:=False)
            s.Rig.ModeA = "3"
            s.Rig.Controls("KS") = "027"
            ' The menu number depends on the model; padded "027" and "-07" should come out as 27
            ' and "-7".
            s.Rig.Menus(If(model = "950", "092", "124")) = "-07"
            s.Form.ButtonConnect.PerformClick()
            Assert.True(s.Form.TabControl1.Visible)
            Assert.Equal(Color.LightBlue, s.Form.Cw1Button.BackColor)
            Assert.Equal(Color.White, s.Form.UsbButton.BackColor)
            Assert.Equal(27, s.Form.CwSpeedTrackBar.Value)
            Assert.Equal("-7", s.Form.DisplayLowGain.Text)
        End Using
    End Sub

End Class
