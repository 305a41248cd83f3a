Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Sends the contour frequency, gain and width held in ContourFreq, ContourGain and ContourQ,
    ''' as the contour sliders do.
    ''' </summary>
    Sub SendCurrentContour()
        RS232.WriteLine("CO01" + ContourFreq)
        RS232.WriteLine(CatConGain + ContourGain)
        RS232.WriteLine(CatConBndw + ContourQ)
    End Sub

    ''' <summary>
    ''' Loads preset number Setting from ContourPreset. The preset is a comma list of contour
    ''' frequency, gain, Q, AF gain and custom width button (0 to 9). Fewer than five fields throws
    ''' IndexOutOfRangeException below.
    ''' </summary>
    Public Sub ProcessContourLoad(ByVal Setting As Object)
        'Setting contains the index # of the setting to call from the array of user settings

        Dim InputString As String = ContourPreset(Setting)
        Dim SingleSettingArray() As String
        Dim AfGain As String


        SingleSettingArray = InputString.Split(","c)

        ' Val gives 0 for a field that isn't numeric. TrackBar.Value throws
        ' ArgumentOutOfRangeException if the result is outside the bar's Minimum..Maximum. The
        ' presets are shared by both models: a frequency above the FT 950's 30 is taken at 30.
        TrackBarContourFreq.Value = Math.Min(Val(SingleSettingArray(0)), TrackBarContourFreq.Maximum)
        DisplayContourFreq.Text = TrackBarContourFreq.Value * 100

        ContourFreq = TrackBarContourFreq.Value 'global variable carries current contour Freq setting
        ' Pads to two digits for the radio command, e.g. 5 becomes "05". The label shows the value
        ' times 100, e.g. 20 shows 2000.
        If Val(ContourFreq) < 10 Then ContourFreq = "0" & TrackBarContourFreq.Value

        TrackBarContourGain.Value = Val(SingleSettingArray(1))

        ContourGain = TrackBarContourGain.Value 'global variable carries current contour Gain setting
        ' The order of these three checks matters. Each rewrite keeps the sign, so later checks
        ' don't fire again. -5 becomes "-05" (Mid takes the digit after the minus), 7 becomes
        ' "+07", 12 becomes "+12". -10 and lower stay as they are, e.g. "-12".
        If Val(ContourGain) < 0 And Val(ContourGain) > -10 Then ContourGain = "-0" & Mid(TrackBarContourGain.Value, 2, 1)
        If Val(ContourGain) >= 0 And Val(ContourGain) < 10 Then ContourGain = "+0" & TrackBarContourGain.Value
        If Val(ContourGain) >= 10 Then ContourGain = "+" & TrackBarContourGain.Value
        DisplayContourGain.Text = ContourGain

        TrackBarContourQ.Value = Val(SingleSettingArray(2))

        ContourQ = TrackBarContourQ.Value 'global variable carries current contour Q setting
        ' Pads to two digits, e.g. 6 becomes "06". The label keeps the unpadded value.
        If Val(ContourQ) < 10 Then ContourQ = "0" & TrackBarContourQ.Value
        DisplayContourQ.Text = TrackBarContourQ.Value

        'automatically turn contour button on
        'also updates the radio
        ContourOnOffButton.Checked = True
        ContourOnOffButton.BackColor = Color.LightCyan
        ' Switches the contour on at the radio before the current settings are sent and the curve
        ' is redrawn.
        RS232.WriteLine("CO0001")

        SendCurrentContour()

        PlotMyContour()

        'AF gain is not displayed on the Audio tab but is part of the audio "setting"
        'so the updates are done here at invisible level.

        AfTrackBar2.Value = Val(SingleSettingArray(3))

        AfGain = AfTrackBar2.Value
        AfTrackBar.Value = AfGain

        ' The AF gain is padded to three digits before the "AG0" prefix. 7 gives "AG0007" and 45
        ' gives "AG0045".
        If Val(AfGain) < 10 Then AfGain = "00" & AfGain
        If Val(AfGain) >= 10 And Val(AfGain) < 100 Then AfGain = "0" & AfGain
        RS232.WriteLine("AG0" & AfGain)

        'reset CustomWidth buttons to White
        CustomWidthButton1.BackColor = Color.White
        CustomWidthButton2.BackColor = Color.White
        CustomWidthButton3.BackColor = Color.White
        CustomWidthButton4.BackColor = Color.White
        CustomWidthButton5.BackColor = Color.White
        CustomWidthButton6.BackColor = Color.White
        CustomWidthButton7.BackColor = Color.White
        CustomWidthButton8.BackColor = Color.White
        CustomWidthButton9.BackColor = Color.White

        'changes Width Custom button to BLUE if it is a custom setting; the FT 950 hides these
        'buttons, and its width slider stops at 20, so there the custom width is left out
        Select Case If(CurrentRtx = "FT 950", "0", SingleSettingArray(4))
            Case 0
            Case 1
                CustomWidthButton1.BackColor = Color.LightBlue
                WidthTrackBar.Value = 3
                RS232.WriteLine("SH003")
                WidthLabel.Text = 3
            Case 2
                CustomWidthButton2.BackColor = Color.LightBlue
                WidthTrackBar.Value = 4
                RS232.WriteLine("SH004")
                WidthLabel.Text = 4
            Case 3
                CustomWidthButton3.BackColor = Color.LightBlue
                WidthTrackBar.Value = 5
                RS232.WriteLine("SH005")
                WidthLabel.Text = 5
            Case 4
                CustomWidthButton4.BackColor = Color.LightBlue
                WidthTrackBar.Value = 7
                RS232.WriteLine("SH007")
                WidthLabel.Text = 7
            Case 5
                CustomWidthButton5.BackColor = Color.LightBlue
                WidthTrackBar.Value = 10
                RS232.WriteLine("SH010")
                WidthLabel.Text = 10
            Case 6
                CustomWidthButton6.BackColor = Color.LightBlue
                WidthTrackBar.Value = 14
                RS232.WriteLine("SH014")
                WidthLabel.Text = 14
            Case 7
                CustomWidthButton7.BackColor = Color.LightBlue
                WidthTrackBar.Value = 23
                RS232.WriteLine("SH023")
                WidthLabel.Text = 23
            Case 8
                CustomWidthButton8.BackColor = Color.LightBlue
                WidthTrackBar.Value = 27
                RS232.WriteLine("SH027")
                WidthLabel.Text = 27
            Case 9
                CustomWidthButton9.BackColor = Color.LightBlue
                WidthTrackBar.Value = 31
                RS232.WriteLine("SH031")
                WidthLabel.Text = 31
        End Select

    End Sub

    Private Sub ContourResetButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContourResetButton.Click

        'reset Frequency to midpoint, Gain to zero, Q to 0.6 
        TrackBarContourFreq.Value = 20
        DisplayContourFreq.Text = TrackBarContourFreq.Value * 100
        ContourFreq = TrackBarContourFreq.Value 'global variable carries current contour setting
        TrackBarContourGain.Value = 0
        ' Shown in the same signed two-digit form that ProcessContourLoad produces.
        DisplayContourGain.Text = "+00"
        ContourGain = TrackBarContourGain.Value 'global variable carries current contour setting
        TrackBarContourQ.Value = 6
        DisplayContourQ.Text = TrackBarContourQ.Value
        ContourQ = TrackBarContourQ.Value 'global variable carries current contour Q setting
        PlotMyContour()

        ' The reset value 20 is already two digits, so no padding is needed here. This sends
        ' "CO0120".
        RS232.WriteLine("CO01" & ContourFreq)
        RS232.WriteLine(CatConGain & "+00")
        RS232.WriteLine(CatConBndw & "06")

        WidthTrackBar.Value = 16
        Dim IfWidth As String
        IfWidth = WidthTrackBar.Value
        ' "SH0" plus the two-digit width 16 gives "SH016".
        RS232.WriteLine("SH0" & IfWidth)
        WidthLabel.Text = IfWidth

        'reset CustomWidth buttons to White per the next statements
        CustomWidthButton1.BackColor = Color.White
        CustomWidthButton2.BackColor = Color.White
        CustomWidthButton3.BackColor = Color.White
        CustomWidthButton4.BackColor = Color.White
        CustomWidthButton5.BackColor = Color.White
        CustomWidthButton6.BackColor = Color.White
        CustomWidthButton7.BackColor = Color.White
        CustomWidthButton8.BackColor = Color.White
        CustomWidthButton9.BackColor = Color.White

    End Sub

    ''' <summary>
    ''' Stores contour frequency, gain and width, AF gain and the lit custom width button (0 for
    ''' none) as preset Setting, in the comma list ProcessContourLoad reads, and saves it as
    ''' My.Settings Contour1 to Contour4.
    ''' </summary>
    Public Sub ProcessContourStore(ByVal Setting As Integer)
        Dim CustomWidth As Integer = Array.FindIndex({CustomWidthButton1, CustomWidthButton2, CustomWidthButton3, CustomWidthButton4, CustomWidthButton5, CustomWidthButton6, CustomWidthButton7, CustomWidthButton8, CustomWidthButton9}, Function(b) b.BackColor = Color.LightBlue) + 1
        ContourPreset(Setting) = TrackBarContourFreq.Value & "," & TrackBarContourGain.Value & "," & TrackBarContourQ.Value & "," & AfTrackBar2.Value & "," & CustomWidth
        My.Settings("Contour" & Setting) = ContourPreset(Setting)
        My.Settings.Save()
    End Sub

    Private Sub RxStoreAButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxStoreAButton.Click
        ProcessContourStore(1)
    End Sub

    Private Sub RxLoadAButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxLoadAButton.Click
        ProcessContourLoad(1)
    End Sub

    Private Sub RxStoreBButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxStoreBButton.Click
        ProcessContourStore(2)
    End Sub

    Private Sub RxLoadBButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxLoadBButton.Click
        ProcessContourLoad(2)
    End Sub

    Private Sub RxStoreCButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxStoreCButton.Click
        ProcessContourStore(3)
    End Sub

    Private Sub RxLoadCButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxLoadCButton.Click
        ProcessContourLoad(3)
    End Sub

    Private Sub RxStoreDButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxStoreDButton.Click
        ProcessContourStore(4)
    End Sub

    Private Sub RxLoadDButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxLoadDButton.Click
        ProcessContourLoad(4)
    End Sub

End Class
