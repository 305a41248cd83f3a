' Tests that need no rig: the start screen, the model switch and the About box.
Public Class FormTests

    <Fact>
    Public Sub WindowOpensOnStartScreenWithThisMachinesPorts()
        ' No RigSession is used, so nothing connects and the form must stay on its start screen.
        Using form As New AlsaRia.MainForm()
            form.Show()
            ' DoEvents lets pending window messages run before visibility and lists are checked.
            Application.DoEvents()
            Assert.True(form.ButtonConnect.Visible)
            Assert.False(form.TabControl1.Visible)
            Dim ports = System.IO.Ports.SerialPort.GetPortNames()
            ' The list must match this machine's serial ports exactly: the same count, with each
            ' name present.
            Assert.Equal(ports.Length, form.ListBox1.Items.Count)
            For Each p In ports
                Assert.Contains(p, form.ListBox1.Items.Cast(Of String)())
            Next
            Assert.Equal(4, form.ListBox2.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ChangeRtxButtonCyclesTheModelAndSavesIt()
        Dim settings = AlsaRia.My.MySettings.Default
        ' Rtx_preset is a saved user setting. Finally restores and saves the old value whatever
        ' the asserts do.
        Dim saved = settings.Rtx_preset
        Try
            settings.Rtx_preset = "FT 2000"
            Using form As New AlsaRia.MainForm()
                form.Show()
                ' The cycle runs FT 2000, FT 2000D, FT 950 and returns to FT 2000 after three
                ' clicks. The mic title follows the chosen model.
                form.ChangeRtxButton.PerformClick()
                Assert.Equal("FT 2000D", settings.Rtx_preset)
                form.ChangeRtxButton.PerformClick()
                Assert.Equal("FT 950", settings.Rtx_preset)
                Assert.Equal("Micro utility for FT 950", form.MicEqTitleLabel.Text)
                form.ChangeRtxButton.PerformClick()
                Assert.Equal("FT 2000", settings.Rtx_preset)
            End Using
        Finally
            settings.Rtx_preset = saved
            settings.Save()
        End Try
    End Sub

    <Fact>
    Public Sub AboutButtonShowsTheVersion()
        Using form As New AlsaRia.MainForm()
            form.Show()
            form.AboutButton.PerformClick()
            Application.DoEvents()
            ' Single requires exactly one open AboutBox1. It fails if the box is missing or open
            ' twice.
            Dim about = Application.OpenForms.OfType(Of AlsaRia.AboutBox1)().Single()
            ' The label only needs to contain the version of the assembly that holds MainForm.
            Assert.Contains(GetType(AlsaRia.MainForm).Assembly.GetName().Version.ToString(), about.LabelVersion.Text)
            about.Close()
        End Using
    End Sub

End Class
