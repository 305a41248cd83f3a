' Turns clicks, slider moves and mouse-wheel turns on the main form into text commands sent over
' the serial port RS232, and marks the chosen option of each button group by painting it light
' blue. PowerButton_Click configures the port so that every WriteLine ends in ";" and every
' ReadLine stops at ";", which is how each command and reply here is framed. The bandwidth-graph
' sliders feed the IF width and shift sliders, whose handlers send the commands, and
' PlotMyBandwidth redraws the graph. The menu, memory and snapshot handlers stop Timer1, then run
' blocking query/reply loops that move the radio's settings to and from text files or My.Settings.
Option Strict Off
Option Explicit On

Imports System.IO.Ports
Imports System.Threading

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Receiver"

    ''' <summary>
    ''' Mid is one of four exclusive AGC buttons. It highlights itself and whitens the other three,
    ''' then copies the mid delay and peak presets into the shared CatAgcDelay and CatAgcPeak
    ''' fields. It re-enables the sliders and labels that Off greys out and calls ReadCurrentRtxAgc.
    ''' The mode command is sent last.
    ''' </summary>
    Private Sub MidAgcButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MidAgcButton.Click
        SlowAgcButton.BackColor = System.Drawing.Color.White
        MidAgcButton.BackColor = System.Drawing.Color.LightBlue
        FastAgcButton.BackColor = System.Drawing.Color.White
        OffAgcButton.BackColor = System.Drawing.Color.White

        CatAgcDelay = CatAgcMidD
        CatAgcPeak = CatAgcMidP

        AgcDelayTrackBar.Enabled = True
        AgcPeakTrackBar.Enabled = True
        AgcLabel1.Enabled = True
        AgcLabel2.Enabled = True
        AgcDelayLabel.Enabled = True
        AgcPeakLabel.Enabled = True

        ReadCurrentRtxAgc()
        RS232.WriteLine("GT02")
    End Sub

    ''' <summary>
    ''' Runs the same sequence as the Mid button, with the fast presets and GT01, so any change to
    ''' one of these handlers should be made to both.
    ''' </summary>
    Private Sub FastAgcButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FastAgcButton.Click
        SlowAgcButton.BackColor = System.Drawing.Color.White
        MidAgcButton.BackColor = System.Drawing.Color.White
        FastAgcButton.BackColor = System.Drawing.Color.LightBlue
        OffAgcButton.BackColor = System.Drawing.Color.White

        CatAgcDelay = CatAgcFasD
        CatAgcPeak = CatAgcFasP

        AgcDelayTrackBar.Enabled = True
        AgcPeakTrackBar.Enabled = True
        AgcLabel1.Enabled = True
        AgcLabel2.Enabled = True
        AgcDelayLabel.Enabled = True
        AgcPeakLabel.Enabled = True

        ReadCurrentRtxAgc()
        RS232.WriteLine("GT01")
    End Sub

    ''' <summary>
    ''' Off greys out the delay and peak controls and does not call ReadCurrentRtxAgc. CatAgcDelay
    ''' and CatAgcPeak keep whichever preset was chosen last; Slow, Mid or Fast re-enable the
    ''' controls.
    ''' </summary>
    Private Sub OffAgcButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OffAgcButton.Click
        SlowAgcButton.BackColor = System.Drawing.Color.White
        MidAgcButton.BackColor = System.Drawing.Color.White
        FastAgcButton.BackColor = System.Drawing.Color.White
        OffAgcButton.BackColor = System.Drawing.Color.LightBlue

        AgcDelayTrackBar.Enabled = False
        AgcPeakTrackBar.Enabled = False
        AgcLabel1.Enabled = False
        AgcLabel2.Enabled = False
        AgcDelayLabel.Enabled = False
        AgcPeakLabel.Enabled = False

        RS232.WriteLine("GT00")
    End Sub

    ''' <summary>
    ''' In this soft/sharp pair, each button highlights itself, whitens its partner and sends a
    ''' fixed command that ends in 0 or 1. The AFSK and RTTY pairs below follow the same scheme with
    ''' their own prefixes.
    ''' </summary>
    Private Sub SoftButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SoftButton.Click
        SoftButton.BackColor = System.Drawing.Color.LightBlue
        SharpButton.BackColor = System.Drawing.Color.White
        RS232.WriteLine("EX1020")
    End Sub

    Private Sub SharpButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SharpButton.Click
        SoftButton.BackColor = System.Drawing.Color.White
        SharpButton.BackColor = System.Drawing.Color.LightBlue
        RS232.WriteLine("EX1021")
    End Sub

    ''' <summary>
    ''' Steep, medium and gentle form a three-way group whose commands end in 0, 1 and 2 in that
    ''' order. The AFSK and RTTY groups below use the same digit order.
    ''' </summary>
    Private Sub SteepButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SteepButton.Click
        SteepButton.BackColor = System.Drawing.Color.LightBlue
        MediumButton.BackColor = System.Drawing.Color.White
        GentleButton.BackColor = System.Drawing.Color.White
        RS232.WriteLine("EX1030")
    End Sub

    Private Sub MediumButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MediumButton.Click
        SteepButton.BackColor = System.Drawing.Color.White
        MediumButton.BackColor = System.Drawing.Color.LightBlue
        GentleButton.BackColor = System.Drawing.Color.White
        RS232.WriteLine("EX1031")
    End Sub

    Private Sub GentleButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GentleButton.Click
        SteepButton.BackColor = System.Drawing.Color.White
        MediumButton.BackColor = System.Drawing.Color.White
        GentleButton.BackColor = System.Drawing.Color.LightBlue
        RS232.WriteLine("EX1032")
    End Sub

    ''' <summary>
    ''' This AFSK soft/sharp pair uses its own prefix but the same final-digit scheme as the pair
    ''' above.
    ''' </summary>
    Private Sub AfskSoftButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AfskSoftButton.Click
        AfskSoftButton.BackColor = System.Drawing.Color.LightBlue
        AfskSharpButton.BackColor = System.Drawing.Color.White
        RS232.WriteLine("EX0960")
    End Sub

    Private Sub AfskSharpButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AfskSharpButton.Click
        AfskSoftButton.BackColor = System.Drawing.Color.White
        AfskSharpButton.BackColor = System.Drawing.Color.LightBlue
        RS232.WriteLine("EX0961")
    End Sub

    ''' <summary>
    ''' This AFSK three-way group ends its commands in 0, 1 and 2 for steep, medium and gentle.
    ''' </summary>
    Private Sub AfskSteepButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AfskSteepButton.Click
        AfskSteepButton.BackColor = System.Drawing.Color.LightBlue
        AfskMediumButton.BackColor = System.Drawing.Color.White
        AfskGentleButton.BackColor = System.Drawing.Color.White
        RS232.WriteLine("EX0970")
    End Sub

    Private Sub AfskMediumButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AfskMediumButton.Click
        AfskSteepButton.BackColor = System.Drawing.Color.White
        AfskMediumButton.BackColor = System.Drawing.Color.LightBlue
        AfskGentleButton.BackColor = System.Drawing.Color.White
        RS232.WriteLine("EX0971")
    End Sub

    Private Sub AfskGentleButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AfskGentleButton.Click
        AfskSteepButton.BackColor = System.Drawing.Color.White
        AfskMediumButton.BackColor = System.Drawing.Color.White
        AfskGentleButton.BackColor = System.Drawing.Color.LightBlue
        RS232.WriteLine("EX0972")
    End Sub

    ''' <summary>
    ''' This RTTY soft/sharp pair ends its commands in 0 for soft and 1 for sharp.
    ''' </summary>
    Private Sub RttySoftButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RttySoftButton.Click
        RttySoftButton.BackColor = System.Drawing.Color.LightBlue
        RttySharpButton.BackColor = System.Drawing.Color.White
        RS232.WriteLine("EX0990")
    End Sub

    Private Sub RttySharpButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RttySharpButton.Click
        RttySoftButton.BackColor = System.Drawing.Color.White
        RttySharpButton.BackColor = System.Drawing.Color.LightBlue
        RS232.WriteLine("EX0991")
    End Sub

    ''' <summary>
    ''' This RTTY three-way group ends its commands in 0, 1 and 2 for steep, medium and gentle.
    ''' </summary>
    Private Sub RttySteepButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RttySteepButton.Click
        RttySteepButton.BackColor = System.Drawing.Color.LightBlue
        RttyMediumButton.BackColor = System.Drawing.Color.White
        RttyGentleButton.BackColor = System.Drawing.Color.White
        RS232.WriteLine("EX1000")
    End Sub

    Private Sub RttyMediumButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RttyMediumButton.Click
        RttySteepButton.BackColor = System.Drawing.Color.White
        RttyMediumButton.BackColor = System.Drawing.Color.LightBlue
        RttyGentleButton.BackColor = System.Drawing.Color.White
        RS232.WriteLine("EX1001")
    End Sub

    Private Sub RttyGentleButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RttyGentleButton.Click
        RttySteepButton.BackColor = System.Drawing.Color.White
        RttyMediumButton.BackColor = System.Drawing.Color.White
        RttyGentleButton.BackColor = System.Drawing.Color.LightBlue
        RS232.WriteLine("EX1002")
    End Sub

    ''' <summary>
    ''' Pads the width to two digits before sending it and echoing it in the label. For example, 5
    ''' becomes "05" and is sent as "SH005", while 16 is sent as "SH016". Option Strict Off lets the
    ''' integer be stored straight into the String.
    ''' </summary>
    Private Sub WidthTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles WidthTrackBar.Scroll
        Dim shid As String
        shid = WidthTrackBar.Value
        If WidthTrackBar.Value < 10 Then
            shid = "0" & WidthTrackBar.Value
        End If

        RS232.WriteLine("SH0" & shid)
        WidthLabel.Text = shid
    End Sub

    ''' <summary>
    ''' Sends the shift as a sign plus four zero-padded digits. For example, 25 becomes "0025" and
    ''' is sent as "IS0+0025"; 250 is sent as "IS0+0250".
    ''' </summary>
    Private Sub ShiftTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShiftTrackBar.Scroll
        Dim Shif As String
        Shif = ShiftTrackBar.Value
        ' Shif is a String here, and Option Strict Off converts it back to a number for this
        ' comparison.
        If Shif >= 0 Then

            If ShiftTrackBar.Value < 10 Then
                Shif = "000" & Shif
            End If
            If ShiftTrackBar.Value >= 10 And ShiftTrackBar.Value < 100 Then
                Shif = "00" & Shif
            End If
            If ShiftTrackBar.Value >= 100 And ShiftTrackBar.Value < 1000 Then
                Shif = "0" & Shif
            End If

            RS232.WriteLine("IS0+" & Shif)
            ShiftLabel.Text = "+" & ShiftTrackBar.Value & " Hz"
        Else
            ' The negative branch rebuilds the digits from the absolute value and puts the sign
            ' ahead of the padding. For example, -7 gives "-0007" and -250 gives "-0250".
            If ShiftTrackBar.Value > -10 Then
                Shif = "-000" & Math.Abs(Val(Shif))
            End If
            If ShiftTrackBar.Value <= -10 And ShiftTrackBar.Value > -100 Then
                Shif = "-00" & Math.Abs(Val(Shif))
            End If
            If ShiftTrackBar.Value <= -100 And ShiftTrackBar.Value > -1000 Then
                Shif = "-0" & Math.Abs(Val(Shif))
            End If

            ' No "+" is added here because Shif already starts with "-", so both branches send the
            ' same field layout.
            RS232.WriteLine("IS0" & Shif)

            ShiftLabel.Text = ShiftTrackBar.Value & " Hz"
        End If

    End Sub

    ''' <summary>
    ''' The pass band on BwGraph: the slider runs from 0 (widest) to 1488 (narrowest), 48 steps a
    ''' width code. The IF read-back calls it with sender 0 only to redraw; a user's scroll also
    ''' sets the rig's width.
    ''' </summary>
    Private Sub BwWidthTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles BwWidthTrackBar.Scroll
        If TypeOf sender Is TrackBar Then
            ' Uses integer division, so every run of 48 slider steps maps to one width. For
            ' example, 1000 \ 48 = 20 gives width 11, and 1488 gives 0.
            WidthTrackBar.Value = 31 - BwWidthTrackBar.Value \ 48
            WidthTrackBar_Scroll(sender, e)
        End If
        PlotMyBandwidth()
    End Sub

    Private Sub BwShiftTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles BwShiftTrackBar.Scroll
        If TypeOf sender Is TrackBar Then
            ' The shift slider is copied one-to-one, and ShiftTrackBar_Scroll then sends the
            ' command and updates ShiftLabel.
            ShiftTrackBar.Value = BwShiftTrackBar.Value
            ShiftTrackBar_Scroll(sender, e)
        End If
        PlotMyBandwidth()
    End Sub

    Private Sub WidthShiftRestoreButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WidthShiftRestoreButton.Click
        ' Back to width 16, as ContourResetButton sets it ((31 - 16) * 48 on this slider), and no
        ' shift; the slider handlers send both and keep the IF sliders and labels in step.
        BwWidthTrackBar.Value = 720
        ' Passes each slider itself as sender so that the TypeOf test takes the sending branch.
        ' Any other sender would only redraw the graph.
        BwWidthTrackBar_Scroll(BwWidthTrackBar, e)
        BwShiftTrackBar.Value = 0
        BwShiftTrackBar_Scroll(BwShiftTrackBar, e)
    End Sub

    ''' <summary>
    ''' Draws the pass band as a trapezoid around 1000 Hz moved by the shift, half as wide as 1500
    ''' less the width slider.
    ''' </summary>
    Private Sub PlotMyBandwidth()
        ' The curve named "Bandwidth" must already hold at least ten points, because they are
        ' overwritten in place by index rather than added.
        Dim list As ZedGraph.IPointListEdit = BwGraph.GraphPane.CurveList("Bandwidth").Points
        Dim Center As Double = 1000 + BwShiftTrackBar.Value
        Dim Half As Double = 1500 - BwWidthTrackBar.Value
        ' For example, with shift 0 and the width slider at 720, Center is 1000 and Half is 780.
        ' The top edges then fall at 220 and 1780 at height 80, and the feet at 70 and 1930 at
        ' height 0.
        Dim Xs() As Double = {-2000, Center - Half - 150, Center - Half, Center - Half / 2, Center, Center + Half / 2, Center + Half, Center + Half + 150, 4000, 4000}
        ' The last two points are both (4000, 0), so all ten slots are filled even though the
        ' shape needs only nine.
        Dim Ys() As Double = {0, 0, 80, 90, 90, 90, 80, 0, 0, 0}
        For i As Integer = 0 To 9
            list(i).X = Xs(i)
            list(i).Y = Ys(i)
        Next
        ' AxisChange rescales the axes to the moved points, and Invalidate makes the control
        ' repaint.
        BwGraph.AxisChange()
        BwGraph.Invalidate()
    End Sub

    Private Sub IpoButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IpoButton.Click

        ' This preamp group is three-way: IPO, AMP1 and AMP2 send PA00, PA01 and PA02, and each
        ' highlights only itself.
        Amp1Button.BackColor = System.Drawing.Color.White
        Amp2Button.BackColor = System.Drawing.Color.White
        IpoButton.BackColor = System.Drawing.Color.LightBlue

        RS232.WriteLine("PA00")
    End Sub

    Private Sub Amp1Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Amp1Button.Click

        Amp1Button.BackColor = System.Drawing.Color.LightBlue
        Amp2Button.BackColor = System.Drawing.Color.White
        IpoButton.BackColor = System.Drawing.Color.White

        RS232.WriteLine("PA01")

    End Sub

    Private Sub Amp2Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Amp2Button.Click

        Amp1Button.BackColor = System.Drawing.Color.White
        Amp2Button.BackColor = System.Drawing.Color.LightBlue
        IpoButton.BackColor = System.Drawing.Color.White

        RS232.WriteLine("PA02")

    End Sub

    Private Sub RoofButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RoofButton.Click

        ' The button text is the state. Each click moves AUTO to 3, 3 to 6, 6 to 15 and 15 back to
        ' AUTO, sending the matching code. Any other text matches no branch, so nothing changes
        ' and nothing is sent.
        If RoofButton.Text = "ROOF AUTO" Then
            RoofButton.Text = "ROOF 3 KHz"
            RS232.WriteLine("RF03")
        ElseIf RoofButton.Text = "ROOF 3 KHz" Then
            RoofButton.Text = "ROOF 6 KHz"
            RS232.WriteLine("RF02")
        ElseIf RoofButton.Text = "ROOF 6 KHz" Then
            RoofButton.Text = "ROOF 15 KHz"
            RS232.WriteLine("RF01")
        ElseIf RoofButton.Text = "ROOF 15 KHz" Then
            RoofButton.Text = "ROOF AUTO"
            RS232.WriteLine("RF00")
        End If

    End Sub

    Private Sub VrfAddButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VrfAddButton.Click
        ' Sends a one-step change and then re-reads the VRF state through ReadCurrentRtxVrf.
        RS232.WriteLine("VF01+1")
        ReadCurrentRtxVrf()
    End Sub

    Private Sub VrfSubButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VrfSubButton.Click
        RS232.WriteLine("VF01-1")
        ReadCurrentRtxVrf()
    End Sub

    Private Sub VrfRadioButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VrfRadioButton.Click
        ' Toggles Checked by hand on every click. Turning on sends VF01+0 and turning off sends
        ' VF00+0, and both paths re-read the VRF state.
        If VrfRadioButton.Checked = False Then
            VrfRadioButton.Checked = True
            VrfRadioButton.BackColor = System.Drawing.Color.LightBlue
            RS232.WriteLine("VF01+0")
            ReadCurrentRtxVrf()
        Else
            VrfRadioButton.Checked = False
            VrfRadioButton.BackColor = System.Drawing.Color.White
            RS232.WriteLine("VF00+0")
            ReadCurrentRtxVrf()
        End If
    End Sub

    Private Sub FastButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FastButton.Click
        ' Timer1.Interval is the state. An interval of 500 switches to 250 and sends FS1; any
        ' other interval is set back to 500 and sends FS0.
        If Timer1.Interval = 500 Then
            Timer1.Interval = 250
            FastButton.BackColor = System.Drawing.Color.LightBlue
            RS232.WriteLine("FS1")
        Else
            Timer1.Interval = 500
            FastButton.BackColor = System.Drawing.Color.White
            RS232.WriteLine("FS0")
        End If

    End Sub

    Private Sub FrequencyText_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FrequencyText.MouseWheel

        ' A positive Delta steps up. A zero or negative Delta falls to the else branch and steps
        ' down.
        If e.Delta > 0 Then
            RS232.WriteLine("UP")
        Else
            RS232.WriteLine("DN")
        End If

    End Sub

    Private Sub AttButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AttButton.Click
        ' The text is the state, as with the roof button. The cycle runs OFF, 6, 12, 18 and back
        ' to OFF, sending RA01 to RA03 and then RA00.
        If AttButton.Text = "ATT OFF" Then
            AttButton.Text = "ATT 6 dB"
            RS232.WriteLine("RA01")
        ElseIf AttButton.Text = "ATT 6 dB" Then
            AttButton.Text = "ATT 12 dB"
            RS232.WriteLine("RA02")
        ElseIf AttButton.Text = "ATT 12 dB" Then
            AttButton.Text = "ATT 18 dB"
            RS232.WriteLine("RA03")
        ElseIf AttButton.Text = "ATT 18 dB" Then
            AttButton.Text = "ATT OFF"
            RS232.WriteLine("RA00")
        End If

    End Sub

#End Region

#Region "Transmitter"

    Private Sub MoxRadioButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MoxRadioButton2.Click
        ' The two MOX radio buttons mirror each other. MoxRadioButton2.Checked decides the
        ' direction: checked sends TX0 and paints both white, unchecked sends TX1 and paints both
        ' red.
        If MoxRadioButton2.Checked = True Then
            MoxRadioButton.Checked = False
            MoxRadioButton2.Checked = False
            RS232.WriteLine("TX0")
            MoxRadioButton.BackColor = System.Drawing.Color.White
            MoxRadioButton2.BackColor = System.Drawing.Color.White
        Else
            MoxRadioButton.Checked = True
            MoxRadioButton2.Checked = True
            RS232.WriteLine("TX1")
            MoxRadioButton.BackColor = System.Drawing.Color.Red
            MoxRadioButton2.BackColor = System.Drawing.Color.Red
        End If
    End Sub

#End Region

#Region "Auto"

    Private Sub PowerButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButton.Click

        Try

            ' NewLine ";" makes WriteLine append ";" and makes ReadLine return the text up to ";"
            ' without it. The 2000 ms timeouts make a read with no reply throw TimeoutException.
            With RS232
                .PortName = ListBox1.Text
                .BaudRate = CInt(ListBox2.Text)
                .Parity = Parity.None
                .DataBits = 8
                .StopBits = StopBits.One
                .ReadTimeout = 2000
                .WriteTimeout = 2000
                .NewLine = ";"
                .Handshake = Handshake.None
            End With

            ' Clears any bytes left from earlier traffic right after opening, so that stale data
            ' is not taken as a reply.
            RS232.Open()
            RS232.DiscardInBuffer()
            RS232.DiscardOutBuffer()
            RS232.RtsEnable = True

            'cancel auto information mode: between memories change & VFO change
            RS232.WriteLine("AI0")
            ' Waits after AI0 before the power commands are sent.
            Thread.Sleep(1100)

            ' Sends PS1 and then the PS query. The query's reply is thrown away by the
            ' DiscardInBuffer below.
            RS232.WriteLine("PS1")
            Thread.Sleep(500)
            RS232.WriteLine("PS")
            Thread.Sleep(500)
            RS232.DiscardInBuffer()
            RS232.DiscardOutBuffer()
            ' The port is closed again at the end of this handler.
            RS232.Close()

        Catch ex As Exception
            ' Any failure, including baud text that CInt cannot convert, shows the message, closes
            ' the port and then End stops the whole application.
            MsgBox("Connection error, check Com port and Speed")
            Me.RS232.Close()
            End
        End Try

    End Sub

    Private Sub OffButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OffButton.Click


        ' Stops Timer1 and saves the settings before the shutdown commands are sent.
        Timer1.Enabled = False
        My.Settings.Save()
        RS232.DiscardInBuffer()
        RS232.DiscardOutBuffer()

        RS232.WriteLine("AI0")
        Thread.Sleep(1400)
        ' After PS0 and its pause, both buffers are cleared, the port is closed and End terminates
        ' the application.
        RS232.WriteLine("PS0")
        Thread.Sleep(500)

        RS232.DiscardInBuffer()
        RS232.DiscardOutBuffer()

        RS232.Close()

        End
    End Sub

#End Region

#Region "Menu"

    Private Sub DownloadButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DownloadButton.Click
        Dim i As Byte, fin As Byte, Messagefichier() As String, Output As String, OutputFileName As String
        ' Timer1 is stopped here and is not restarted by this handler.
        Timer1.Enabled = False
        ' Sized for the larger count of 147; fin picks 147 or 118 entries according to the
        ' CurrentRtx string.
        ReDim Messagefichier(147)
        Output = ""

        If CurrentRtx = "FT 2000" Then
            fin = 147
        Else
            fin = 118
        End If

        ' Entry 0 is the header, and UploadButton_Click checks its 18-character prefix before
        ' sending anything.
        Messagefichier(0) = "#AlsaRia 30 SET : " & CurrentRtx & " setting of " & Now()

        For i = 1 To fin
            MenuProgressBar.Value = i
            ' Builds a three-digit query number. For example, i = 7 gives "EX007", 42 gives
            ' "EX042" and 118 gives "EX118". A Byte counter holds values up to 255, which covers
            ' fin.
            If i < 10 Then Output = "00" & i
            If i >= 10 And i < 100 Then Output = "0" & i
            If i >= 100 Then Output = i
            Output = "EX" & Output

            RS232.WriteLine(Output)
            ' Blocks until a ";"-terminated reply arrives or the read timeout throws. The reply is
            ' stored without its ";".
            Messagefichier(i) = RS232.ReadLine
        Next

        'SaveFileDialog
        Dim mySaveFileDialog As New SaveFileDialog()
        OutputFileName = "AlsaRia_Setting"
        mySaveFileDialog.Filter = "Setting file (*.txt)|*.txt|all files (*.*)|*.*"
        mySaveFileDialog.FilterIndex = 1
        mySaveFileDialog.AddExtension = True
        mySaveFileDialog.DefaultExt = "txt"
        mySaveFileDialog.FileName = OutputFileName
        mySaveFileDialog.Title = "Save RTX settings"
        mySaveFileDialog.RestoreDirectory = True


        ' If the dialog is cancelled, the readings are dropped, and the progress bar is reset
        ' either way.
        If mySaveFileDialog.ShowDialog() = DialogResult.OK Then

            OutputFileName = mySaveFileDialog.FileName
            Dim wo As New IO.StreamWriter(OutputFileName)
            ' Writes fin + 1 lines: the header followed by one reply per line.
            For i = 0 To fin
                wo.Write(Messagefichier(i))
                wo.Write(vbNewLine)
            Next
            wo.Close()
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

        End If
        MenuProgressBar.Value = 0
    End Sub

    Private Sub UploadButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UploadButton.Click
        Dim i As Byte, fin As Byte, Messagefichier() As String, MessageFile As String
        Timer1.Enabled = False
        ReDim Messagefichier(147)

        If CurrentRtx = "FT 2000" Then
            fin = 147
        Else
            fin = 118
        End If

        Dim openFileDialog As New OpenFileDialog()
        openFileDialog.Filter = "Setting files (*.txt)|*.txt|All files (*.*)|*.*"
        openFileDialog.FilterIndex = 1
        openFileDialog.RestoreDirectory = True
        openFileDialog.Title = "Open RTX setting file"

        If openFileDialog.ShowDialog() = DialogResult.OK Then

            MessageFile = openFileDialog.FileName
            Dim Ope As New IO.StreamReader(MessageFile)
            ' Only the header is read before the check, so a rejected file is closed without
            ' reading the rest.
            Messagefichier(0) = Ope.ReadLine
            ' The prefix "#AlsaRia 30 SET : " is 18 characters long, and only a header written by
            ' DownloadButton_Click matches it. A memory file ("MEM") is rejected here.
            If Mid(Messagefichier(0), 1, 18) = "#AlsaRia 30 SET : " Then

                For i = 1 To fin
                    MenuProgressBar.Value = i
                    Messagefichier(i) = Ope.ReadLine
                Next
                Ope.Close()
                ' This keeps everything after the 18-character prefix, for example "FT 2000
                ' setting of ..." for the prompt. A header of exactly 18 characters gives an empty
                ' string.
                Messagefichier(0) = Mid(Messagefichier(0), 19, Len(Messagefichier(0)) - 18)

                If MsgBox("Send " & Messagefichier(0) & " to RTX ?", MsgBoxStyle.YesNo, "UPLOAD to RTX") = MsgBoxResult.Yes Then

                    ' Sends entries 1 to 26 and 30 to fin for the 147-entry model, and entries 1
                    ' to 25 and 29 to fin otherwise. The three entries in between are read from
                    ' the file but never sent. Each send is followed by a 10 ms pause.
                    If CurrentRtx = "FT 2000" Then

                        For i = 1 To 26
                            MenuProgressBar.Value = i
                            RS232.WriteLine(Messagefichier(i))
                            Thread.Sleep(10)
                        Next
                        For i = 30 To fin
                            MenuProgressBar.Value = i
                            RS232.WriteLine(Messagefichier(i))
                            Thread.Sleep(10)
                        Next
                    Else
                        For i = 1 To 25
                            MenuProgressBar.Value = i
                            RS232.WriteLine(Messagefichier(i))
                            Thread.Sleep(10)
                        Next
                        For i = 29 To fin
                            MenuProgressBar.Value = i
                            RS232.WriteLine(Messagefichier(i))
                            Thread.Sleep(10)
                        Next
                    End If
                End If
            Else
                ' On a wrong header, the file is closed and nothing is sent.
                Ope.Close()
                MsgBox("Wrong source setting file")
            End If

            MenuProgressBar.Value = 0
        End If


    End Sub

#End Region

#Region "Memories"

    Private Sub MemReadButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MemReadButton.Click

        Dim i As Byte, Messagefichier() As String, OutputFileName As String, Temp As String
        Timer1.Enabled = False
        ' Indices 0 to 100 exist, but only 0 to 99 are used: the header plus 99 memories.
        ReDim Messagefichier(100)
        Temp = ""

        Messagefichier(0) = "#AlsaRia 30 MEM : " & CurrentRtx & " memories of " & Now()

        ' Queries MR001 to MR099 in turn, padding the number to three digits as the menu download
        ' does.
        For i = 1 To 99
            MemProgressBar.Value = i
            If i < 10 Then Temp = "00" & i
            If i >= 10 And i < 100 Then Temp = "0" & i
            If i >= 100 Then Temp = i
            Temp = "MR" & Temp

            RS232.WriteLine(Temp)
            Messagefichier(i) = RS232.ReadLine
        Next

        'SaveFileDialog
        Dim mySaveFileDialog As New SaveFileDialog()
        OutputFileName = "AlsaRia_Memory"
        mySaveFileDialog.Filter = "Memory file (*.txt)|*.txt|all files (*.*)|*.*"
        mySaveFileDialog.FilterIndex = 1
        mySaveFileDialog.AddExtension = True
        mySaveFileDialog.DefaultExt = "txt"
        mySaveFileDialog.FileName = OutputFileName
        mySaveFileDialog.Title = "Save RTX memories"
        mySaveFileDialog.RestoreDirectory = True

        If mySaveFileDialog.ShowDialog() = DialogResult.OK Then

            OutputFileName = mySaveFileDialog.FileName
            Dim wo As New IO.StreamWriter(OutputFileName)
            ' Writes 100 lines: the header followed by the 99 replies.
            For i = 0 To 99
                wo.Write(Messagefichier(i))
                wo.Write(vbNewLine)
            Next
            wo.Close()
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

        End If
        MemProgressBar.Value = 0
    End Sub

    Private Sub MemWriteButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MemWriteButton.Click
        Dim i As Byte, Messagefichier() As String, MessageFile As String
        Timer1.Enabled = False
        ReDim Messagefichier(100)

        Dim openFileDialog As New OpenFileDialog()
        openFileDialog.Filter = "Memory files (*.txt)|*.txt|All files (*.*)|*.*"
        openFileDialog.FilterIndex = 1
        openFileDialog.RestoreDirectory = True
        openFileDialog.Title = "Open RTX memories file"

        If openFileDialog.ShowDialog() = DialogResult.OK Then

            MessageFile = openFileDialog.FileName
            Dim Ope As New IO.StreamReader(MessageFile)
            Messagefichier(0) = Ope.ReadLine
            ' The header must start with the 18-character "#AlsaRia 30 MEM : " prefix written by
            ' MemReadButton_Click.
            If Mid(Messagefichier(0), 1, 18) = "#AlsaRia 30 MEM : " Then

                For i = 1 To 99
                    MemProgressBar.Value = i
                    Messagefichier(i) = Ope.ReadLine
                Next
                Ope.Close()
                Messagefichier(0) = Mid(Messagefichier(0), 19, Len(Messagefichier(0)) - 18)

                If MsgBox("Send " & Messagefichier(0) & " to RTX ?", MsgBoxStyle.YesNo, "UPLOAD to RTX") = MsgBoxResult.Yes Then

                    For i = 1 To 99
                        MemProgressBar.Value = i
                        ' Lines equal to "?" are skipped. Every other line is turned into a write
                        ' command in place: the first two characters become "MW" and character 22
                        ' becomes "0", keeping the length. For example, a line starting "MR001"
                        ' goes out starting "MW001".
                        If Messagefichier(i) <> "?" Then
                            Mid(Messagefichier(i), 1, 2) = "MW"
                            Mid(Messagefichier(i), 22, 1) = "0"
                            RS232.WriteLine(Messagefichier(i))
                        End If
                        Thread.Sleep(10)
                    Next

                End If
            Else
                Ope.Close()
                MsgBox("Wrong source setting file")
            End If
            ' VM is sent whenever a file was chosen, even after a wrong header or a No answer.
            RS232.WriteLine("VM")
            MemProgressBar.Value = 0
        End If
    End Sub

#End Region

#Region "Snapshot"

    ' Rows 160 to 232 of FT2KMenu are the front-panel commands: each read's reply is the set
    ' command that restores it, kept in My.Settings as one string of commands ending in ";".
    Private Sub SaveSnapButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveSnapButton.Click
        Dim i As Byte
        ' Cleared first so that the 73 reads (rows 160 to 232 inclusive) build a fresh string.
        My.Settings.Snapshot = ""
        For i = 160 To 232
            SnapshotProgressBar.Value = i
            RS232.WriteLine(FT2KMenu(i).CatCmd)
            ' ReadLine drops the ";", so it is appended back, keeping each stored entry a complete
            ' command.
            My.Settings.Snapshot &= RS232.ReadLine & ";"
        Next
        My.Settings.Save()
        SnapshotProgressBar.Value = 0
    End Sub

    Private Sub LoadSnapButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LoadSnapButton.Click
        Dim i As Byte, Snap() As String
        ' Because every command ends in ";", Split leaves an empty last element. For example,
        ' "A;B;C;" gives four elements with UBound 3, so the loop sends Snap(0) to Snap(2) and
        ' skips the empty tail. The progress value 159 + i follows the same 160 to 232 range used
        ' when saving.
        Snap = Split(My.Settings.Snapshot, ";")
        For i = 1 To UBound(Snap)
            SnapshotProgressBar.Value = 159 + i
            RS232.WriteLine(Snap(i - 1))
            Thread.Sleep(10)
        Next
        SnapshotProgressBar.Value = 0
    End Sub

    Private Sub LostButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LostButton.Click
        Dim i As Byte
        For i = 160 To 232
            LostProgressBar.Value = i
            ' Sends the FactoryPreset command of the same rows 160 to 232, with a 10 ms pause
            ' after each.
            RS232.WriteLine(FT2KMenu(i).FactoryPreset)
            Thread.Sleep(10)
        Next
        LostProgressBar.Value = 0
    End Sub

#End Region

#Region "Monitor"

    Private Sub MonitorRadioButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MonitorRadioButton2.Click
        ' This handler is attached to MonitorRadioButton2 but tests MonitorRadioButton. All three
        ' buttons are always set together, so any one of them holds the state.
        If MonitorRadioButton.Checked = True Then
            MonitorRadioButton.Checked = False
            MonitorRadioButton2.Checked = False
            MonitorRadioButton3.Checked = False
            RS232.WriteLine("ML0000")
            MonitorRadioButton.BackColor = System.Drawing.Color.White
            MonitorRadioButton2.BackColor = System.Drawing.Color.White
            MonitorRadioButton3.BackColor = System.Drawing.Color.White
            MonitorTrackBar.Enabled = False
        Else
            MonitorRadioButton.Checked = True
            MonitorRadioButton2.Checked = True
            MonitorRadioButton3.Checked = True
            RS232.WriteLine("ML0001")
            MonitorRadioButton.BackColor = System.Drawing.Color.Red
            MonitorRadioButton2.BackColor = System.Drawing.Color.Red
            MonitorRadioButton3.BackColor = System.Drawing.Color.Red
            MonitorTrackBar.Enabled = True
            ' After switching on, this queries the level. Val then parses characters 4 to 6 of the
            ' reply; for example, "ML1050" gives "050", which is 50. The TrackBar throws if that
            ' number lies outside its Minimum to Maximum range.
            RS232.WriteLine("ML1")    'read monitor level
            Dim temp As String = RS232.ReadLine()
            MonitorTrackBar.Value = Val(Mid$(temp, 4, 3))
        End If
    End Sub

#End Region

End Class
