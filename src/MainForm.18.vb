' Handles the CW tab of the main form by talking to the transceiver over RS232 and keeping the
' form's controls in step with it. The ReadCurrentRtx readers each send a query with WriteLine,
' read one reply with ReadLine, and parse the value from character 6 onward into a track bar,
' label or button colour. ReadCwSettings runs all of those readers in turn. The event handlers
' send a CAT command when the user acts, and many then call the matching reader so the control
' shows what the rig reports. LightBlue against White on a button acts as its selected or on
' state, and several handlers read it back as state. Five message boxes are backed by the
' CwMemoryBank array: row 0 is the rig's own bank, and rows 1 to 5 are kept in My.Settings Cw01 to
' Cw05 as five texts joined by "~".
Imports ZedGraph
Imports System.Drawing.Drawing2D
Imports System.Math


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


#Region "CW functions"


    ''' <summary>
    ''' Both ReadCwSettings and the weight slider's Scroll handler use this, so the label always
    ''' shows the weight the rig reports, not the one last sent.
    ''' </summary>
    Sub ReadCurrentRtxCwWeight()
        'Get current RTX CW Weight
        RS232.WriteLine(CatCwWeight)
        ' Each reader pairs one WriteLine with one ReadLine, so the line read is taken as the
        ' answer to the query just sent; the parsing below skips the first five characters of that
        ' reply.
        Dim ListenString2 As String = RS232.ReadLine()
        ' Two characters are read and passed to Val, which gives 0 for non-numeric text; the
        ' result must lie within the track bar's Minimum to Maximum or setting Value throws.
        ' Setting Value from code does not raise Scroll, so this does not re-enter
        ' WeighthTrackBar_Scroll.
        WeighthTrackBar.Value = Val(Mid(ListenString2, 6, 2))
        ' The slider holds ten times the ratio: a reply of "25" sets 25 and shows 1:2.5, with the
        ' decimal sign taken from the current culture.
        WeightLabel.Text = "1:" & WeighthTrackBar.Value / 10
        ' 30 and 40 divide to 3 and 4, which print with no decimal part; the suffix turns them
        ' into 1:3,0 and 1:4,0 so they carry a decimal like the other steps.
        If WeighthTrackBar.Value = 30 Or WeighthTrackBar.Value = 40 Then
            WeightLabel.Text = WeightLabel.Text & ",0"
        End If
    End Sub
    
    ''' <summary>
    ''' Only the FT 2000 is queried; for any other rig nothing is sent or read, and the track bar
    ''' and label keep whatever values they had.
    ''' </summary>
    Sub ReadCurrentRtxCarrierWaveShape()
        'Get current RTX Cw carrier wave shape
        '(available with FT2000 only)
        If CurrentRtx = "FT 2000" Then
            RS232.WriteLine("EX059")
            Dim ListenString2 As String = RS232.ReadLine()
            ' A single digit is read. Values 0 to 3 each pick a label below; any other digit still
            ' moves the track bar but leaves the label as it was.
            CarrierWaveShapeTrackBar.Value = Val(Mid(ListenString2, 6, 1))
            Select Case CarrierWaveShapeTrackBar.Value
                Case 0 : CarrierWaveLabel.Text = "1 ms" 
                Case 1 : CarrierWaveLabel.Text = "2 ms"
                Case 2 : CarrierWaveLabel.Text = "4 ms"
                Case 3 : CarrierWaveLabel.Text = "6 ms"
            End Select
        End If
    End Sub

    Sub ReadCurrentRtxQskTime()
        'Get current RTX Qsk time
        RS232.WriteLine(CatQskTime)
        Dim ListenString2 As String = RS232.ReadLine()
        ' The step from 0 to 3 maps to 15, 20, 25 and 30 ms, which are 5 ms apart; a reply digit
        ' of 2 gives 25 ms. Any digit outside 0 to 3 leaves QskLabel unchanged.
        QskTrackBar.Value = Val(Mid(ListenString2, 6, 1))
        Select Case QskTrackBar.Value
            Case 0 : QskLabel.Text = "15 ms"
            Case 1 : QskLabel.Text = "20 ms"
            Case 2 : QskLabel.Text = "25 ms"
            Case 3 : QskLabel.Text = "30 ms"
        End Select
    End Sub

    Sub ReadCurrentRtxDispMode()
        'Get current RTX CW display mode 
        'freq or pitch... (pitch not available)
        RS232.WriteLine(CatCwDispFreq)
        Dim ListenString2 As String = RS232.ReadLine()
        ' "0" lights the frequency button. Any other character, including the empty result of a
        ' short reply, lights the pitch button. Both buttons are always set together, so exactly
        ' one of them is LightBlue.
        If Mid(ListenString2, 6, 1) = "0" Then
            CwFreqDispButton.BackColor = System.Drawing.Color.LightBlue
            CwPitchDispButton.BackColor = System.Drawing.Color.White
        Else
            CwFreqDispButton.BackColor = System.Drawing.Color.White
            CwPitchDispButton.BackColor = System.Drawing.Color.LightBlue
        End If
    End Sub

    ''' <summary>
    ''' Four query and reply pairs run in order: front jack, front wire, rear jack, rear wire. Each
    ''' reply is read straight after its own query, and the same ListenString2 variable is reused
    ''' for all four.
    ''' </summary>
    Sub ReadCurrentRtxJacks()
        'Get current RTX front and rear CW jacks in use
        'Front jack
        RS232.WriteLine(CatCwFrontJack)
        Dim ListenString2 As String = RS232.ReadLine()
        
        ' Digits 0 to 3 light one of the four front jack buttons and white the other three; any
        ' other character leaves all four as they were.
        Select Case Mid(ListenString2, 6, 1)
            Case "0"
                FrontJackButton0.BackColor = Color.LightBlue 
                FrontJackButton1.BackColor = Color.White 
                FrontJackButton2.BackColor = Color.White 
                FrontJackButton3.BackColor = Color.White 
                
            Case "1"
                FrontJackButton0.BackColor = Color.White 
                FrontJackButton1.BackColor = Color.LightBlue
                FrontJackButton2.BackColor = Color.White 
                FrontJackButton3.BackColor = Color.White 
                
            Case "2"
                FrontJackButton0.BackColor = Color.White 
                FrontJackButton1.BackColor = Color.White 
                FrontJackButton2.BackColor = Color.LightBlue
                FrontJackButton3.BackColor = Color.White 
                
            Case "3"
                FrontJackButton0.BackColor = Color.White 
                FrontJackButton1.BackColor = Color.White 
                FrontJackButton2.BackColor = Color.White 
                FrontJackButton3.BackColor = Color.LightBlue
                
        End Select
          
        'Front wire
        RS232.WriteLine(CatCwFrontWire)
        ListenString2 = RS232.ReadLine()
        ' "0" lights FrontJackButton4; any other character lights FrontJackButton5.
        If Mid(ListenString2, 6, 1) = "0" Then
            FrontJackButton4.BackColor = Color.LightBlue
            FrontJackButton5.BackColor = Color.White
        Else
            FrontJackButton4.BackColor = Color.White
            FrontJackButton5.BackColor = Color.LightBlue
        End If
        
        'Rear jack
        RS232.WriteLine(CatCwRearJack)
        ListenString2 = RS232.ReadLine()
        
        ' Decoded the same way as the front jack, but applied to the four rear jack buttons.
        Select Case Mid(ListenString2, 6, 1)
            Case "0"
                RearJackButton0.BackColor = Color.LightBlue 
                RearJackButton1.BackColor = Color.White 
                RearJackButton2.BackColor = Color.White 
                RearJackButton3.BackColor = Color.White 
                
            Case "1"
                RearJackButton0.BackColor = Color.White 
                RearJackButton1.BackColor = Color.LightBlue
                RearJackButton2.BackColor = Color.White 
                RearJackButton3.BackColor = Color.White 
                
            Case "2"
                RearJackButton0.BackColor = Color.White 
                RearJackButton1.BackColor = Color.White 
                RearJackButton2.BackColor = Color.LightBlue
                RearJackButton3.BackColor = Color.White 
                
            Case "3"
                RearJackButton0.BackColor = Color.White 
                RearJackButton1.BackColor = Color.White 
                RearJackButton2.BackColor = Color.White 
                RearJackButton3.BackColor = Color.LightBlue
                
            End Select

        'Rear wire jacket
        RS232.WriteLine(CatCwRearWire)
        ListenString2 = RS232.ReadLine()
        ' "0" lights RearJackButton4; any other character lights RearJackButton5.
        If Mid(ListenString2, 6, 1) = "0" Then
            RearJackButton4.BackColor = Color.LightBlue
            RearJackButton5.BackColor = Color.White
        Else
            RearJackButton4.BackColor = Color.White
            RearJackButton5.BackColor = Color.LightBlue
        End If
    End Sub

    ''' <summary>
    ''' Fills rows 1 to 5 of CwMemoryBank from the settings Cw01 to Cw05, in the "~" joined form
    ''' that KeepCwMemoryBank returns; row 0 is not touched here, and the rig is not queried.
    ''' </summary>
    Sub ReadStoredCwMemoryBank()
        'Get last settings from Membank for CwMessage
        
        Dim CwBank As String
        Dim CwBankSelect As Byte
        Dim CwLineCount As Byte
        Dim valsplit() As String = Nothing
          
        'Load values for bank1
        CwBank = My.Settings.Cw01
        ' The split must yield at least five pieces or the index runs past the end and throws;
        ' pieces after the fifth are ignored. "CQ~TEST~~~" gives CQ, TEST and three empty strings.
        ' A message that itself holds a "~" splits into two pieces and shifts the messages after
        ' it.
        valsplit = CwBank.Split("~")
        CwBankSelect = 1

        ' CwLineCount counts lines from 1 to 5 while valsplit is zero-based, hence the minus one.
        For CwLineCount = 1 To 5
          CwMemoryBank(CwBankSelect, CwLineCount) = valsplit(CwLineCount - 1)
        Next
                
        'Load values for bank2
        CwBank = My.Settings.Cw02
        valsplit = CwBank.Split("~")
        CwBankSelect = 2

        For CwLineCount = 1 To 5
            CwMemoryBank(CwBankSelect, CwLineCount) = valsplit(CwLineCount - 1)
        Next
        
        'Load values for bank3
        CwBank = My.Settings.Cw03
        valsplit = CwBank.Split("~")
        CwBankSelect = 3

        For CwLineCount = 1 To 5
            CwMemoryBank(CwBankSelect, CwLineCount) = valsplit(CwLineCount - 1)
        Next
        
        'Load values for bank4
        CwBank = My.Settings.Cw04
        valsplit = CwBank.Split("~")
        CwBankSelect = 4

        For CwLineCount = 1 To 5
            CwMemoryBank(CwBankSelect, CwLineCount) = valsplit(CwLineCount - 1)
        Next
    
        'Load values for bank5
        CwBank = My.Settings.Cw05
        valsplit = CwBank.Split("~")
        CwBankSelect = 5

        For CwLineCount = 1 To 5
            CwMemoryBank(CwBankSelect, CwLineCount) = valsplit(CwLineCount - 1)
        Next
       
    End Sub

    ''' <summary>
    ''' Two menus are read in turn: EX093 chooses between the soft and sharp buttons, and EX094
    ''' chooses among steep, medium and gentle. Each DSP button handler calls this after writing
    ''' either menu, so both groups are refreshed every time.
    ''' </summary>
    Sub ReadCurrentRtxCwDsp()
        'Get current RTX use of DSP for CW
        
        Dim DspFilterType As Double
        
        'Does RTX is use DSP for CW?
        RS232.WriteLine("EX093")
        Dim ListenString2 As String = RS232.ReadLine()
        ' Val turns "0", or any non-numeric character, into 0, which lights Soft; any other digit
        ' lights Sharp.
        If Val(Mid(ListenString2, 6, 1)) = 0 Then
            CwSoftButton.BackColor = System.Drawing.Color.LightBlue
            CwSharpButton.BackColor = System.Drawing.Color.White
        Else
            CwSoftButton.BackColor = System.Drawing.Color.White
            CwSharpButton.BackColor = System.Drawing.Color.LightBlue
        End If
        
        'If RTX is use DSP for CW what filter type does it use ?
        RS232.WriteLine("EX094")
        ListenString2 = RS232.ReadLine()
        ' Digits 0, 1 and 2 light steep, medium and gentle in turn; any other value leaves the
        ' three buttons as they were.
        DspFilterType = Val(Mid(ListenString2, 6, 1))
        Select Case DspFilterType
            Case 0 
                CwSteepButton.BackColor = System.Drawing.Color.LightBlue
                CwMediumButton.BackColor = System.Drawing.Color.White
                CwGentleButton.BackColor = System.Drawing.Color.White
            Case 1
                CwSteepButton.BackColor = System.Drawing.Color.White
                CwMediumButton.BackColor = System.Drawing.Color.LightBlue
                CwGentleButton.BackColor = System.Drawing.Color.White
            Case 2
                CwSteepButton.BackColor = System.Drawing.Color.White
                CwMediumButton.BackColor = System.Drawing.Color.White
                CwGentleButton.BackColor = System.Drawing.Color.LightBlue
        End Select
    End Sub

    Sub ReadCurrentRtxCwBfo()
        'Get CW BFO settings
        RS232.WriteLine("EX057")
        Dim ListenString2 As String = RS232.ReadLine()
        ' Digits 0, 1 and 2 light the USB, LSB and Auto buttons in turn; any other character
        ' changes none of them.
        Select Case Mid(ListenString2, 6, 1)
            Case "0"
                CwUsbBfoButton.BackColor = System.Drawing.Color.LightBlue
                CwLsbBfoButton.BackColor = System.Drawing.Color.White
                CwAutoBfoButton.BackColor = System.Drawing.Color.White
            Case "1"
                CwUsbBfoButton.BackColor = System.Drawing.Color.White
                CwLsbBfoButton.BackColor = System.Drawing.Color.LightBlue
                CwAutoBfoButton.BackColor = System.Drawing.Color.White
            Case "2"
                CwUsbBfoButton.BackColor = System.Drawing.Color.White
                CwLsbBfoButton.BackColor = System.Drawing.Color.White
                CwAutoBfoButton.BackColor = System.Drawing.Color.LightBlue
        End Select
    End Sub

    Sub ReadCurrentRtxCwBeacon()
        'Get Cw Beacon peroide setting
        RS232.WriteLine("EX017")
        Dim ListenString2 As String = RS232.ReadLine()
        ' The three characters, for example "005", convert implicitly to the NumericUpDown's
        ' Decimal value 5. They must be numeric and within the box's Minimum to Maximum, or the
        ' conversion or the assignment throws. The assignment raises ValueChanged, whose handler
        ' writes back only when TabControl1 is visible.
        CwBeaconSec.Value = Mid(ListenString2, 6, 3)
    End Sub

    ''' <summary>
    ''' Runs every CW reader one after another on the calling thread. Each one waits in ReadLine for
    ''' its reply, so the total time is the sum of all the round trips. The stored banks load first
    ''' and come from settings alone.
    ''' </summary>
    Sub ReadCwSettings()
        'Load all CW settings 
        
        ReadStoredCwMemoryBank()
        ReadCurrentRtxCwMessages()
        ReadCurrentRtxCwSettings()
        ReadCurrentRtxBkinType()            'Off and Semi break in
        ReadCurrentRtxCwWeight()
        ReadCurrentRtxContestNumber()
        ReadCurrentRtxCarrierWaveShape()
        ReadCurrentRtxQskTime()
        ReadCurrentRtxDispMode()
        ReadCurrentRtxJacks()               'Rear/Front jacks & wires in use for CW
        ReadCurrentRtxCwDsp()
        ReadCurrentRtxCwBfo()
        ReadCurrentRtxCwBeacon()
    End Sub

    Sub ReadCurentMicInput()
        'Get current RTX micro input used for CW
        RS232.WriteLine("EX082")
        Dim ListenString2 As String = RS232.ReadLine()
        ' Only the button that matches is set LightBlue: "1" for back, "0" for front and "3" for
        ' none. None of the three is set back to White here, and any other character changes
        ' nothing.
        If Mid(ListenString2, 6, 1) = "1" Then MicBackButton.BackColor = System.Drawing.Color.LightBlue
        If Mid(ListenString2, 6, 1) = "0" Then MicFrontButton.BackColor = System.Drawing.Color.LightBlue
        If Mid(ListenString2, 6, 1) = "3" Then MicNoneButton.BackColor = System.Drawing.Color.LightBlue
    End Sub
    
    Sub ReadContourPreset()
        'Load contour graph settings 
        ContourPreset(1) = My.Settings.Contour1
        ContourPreset(2) = My.Settings.Contour2
        ContourPreset(3) = My.Settings.Contour3
        ContourPreset(4) = My.Settings.Contour4
    End Sub

#End Region

#Region "CW event"


    ''' <summary>
    ''' Each preset handler calls this before lighting its own button, which leaves exactly one
    ''' preset lit; calling it after the highlight would white the pressed button too.
    ''' </summary>
    Sub SwitchOffCustomFilter()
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
    ''' Each preset button follows the same steps: set the width track bar, send SH0 with the same
    ''' number as two digits (3 becomes "SH003", 18 becomes "SH018"), set the label, relight the
    ''' preset group, then call ReadCurrentRtxIf. Setting WidthTrackBar.Value from code does not
    ''' raise its Scroll event, and the number must lie within the bar's range or the set throws.
    ''' </summary>
    Private Sub CustomWidthButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomWidthButton1.Click
        'Set default filter preset to 3Khz
        WidthTrackBar.Value = 3
        RS232.WriteLine("SH003")        'width
        ' The integer becomes the text "3" through implicit conversion.
        WidthLabel.Text = 3
        SwitchOffCustomFilter()
        CustomWidthButton1.BackColor = System.Drawing.Color.LightBlue
        ReadCurrentRtxIf()
    End Sub

    Private Sub CustomWidthButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomWidthButton2.Click
        'Set default filter preset to 5Khz
        WidthTrackBar.Value = 5
        RS232.WriteLine("SH005")        'width
        WidthLabel.Text = 5
        SwitchOffCustomFilter()
        CustomWidthButton2.BackColor = System.Drawing.Color.LightBlue
        ReadCurrentRtxIf()
    End Sub

    Private Sub CustomWidthButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomWidthButton3.Click
        'Set default filter preset to 6Khz
        WidthTrackBar.Value = 6
        RS232.WriteLine("SH006")        'width
        WidthLabel.Text = 6
        SwitchOffCustomFilter()
        CustomWidthButton3.BackColor = System.Drawing.Color.LightBlue
        ReadCurrentRtxIf()
    End Sub

    Private Sub CustomWidthButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomWidthButton4.Click
        'Set default filter preset to 8Khz
        WidthTrackBar.Value = 8
        RS232.WriteLine("SH008")        'width
        WidthLabel.Text = 8
        SwitchOffCustomFilter()
        CustomWidthButton4.BackColor = System.Drawing.Color.LightBlue
        ReadCurrentRtxIf()
    End Sub

    Private Sub CustomWidthButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomWidthButton5.Click
        'Set default filter preset to 9Khz
        WidthTrackBar.Value = 9
        RS232.WriteLine("SH009")        'width
        WidthLabel.Text = 9
        SwitchOffCustomFilter()
        CustomWidthButton5.BackColor = System.Drawing.Color.LightBlue
        ReadCurrentRtxIf()
    End Sub

    Private Sub CustomWidthButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomWidthButton6.Click
        'Set default filter preset to 10Khz
        WidthTrackBar.Value = 10
        RS232.WriteLine("SH010")        'width
        WidthLabel.Text = 10
        SwitchOffCustomFilter()
        CustomWidthButton6.BackColor = System.Drawing.Color.LightBlue
        ReadCurrentRtxIf()
    End Sub

    Private Sub CustomWidthButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomWidthButton7.Click
        'Set default filter preset to 18Khz
        WidthTrackBar.Value = 18
        RS232.WriteLine("SH018")        'width
        WidthLabel.Text = 18
        SwitchOffCustomFilter()
        CustomWidthButton7.BackColor = System.Drawing.Color.LightBlue
        ReadCurrentRtxIf()
    End Sub

    Private Sub CustomWidthButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomWidthButton8.Click
        'Set default filter preset to 26Khz
        WidthTrackBar.Value = 26
        RS232.WriteLine("SH026")        'width
        WidthLabel.Text = 26
        SwitchOffCustomFilter()
        CustomWidthButton8.BackColor = System.Drawing.Color.LightBlue
        ReadCurrentRtxIf()
    End Sub

    Private Sub CustomWidthButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomWidthButton9.Click
        'Set default filter preset to 31Khz
        WidthTrackBar.Value = 31
        RS232.WriteLine("SH031")        'width
        WidthLabel.Text = 31
        SwitchOffCustomFilter()
        CustomWidthButton9.BackColor = System.Drawing.Color.LightBlue
        ReadCurrentRtxIf()
    End Sub

    ''' <summary>
    ''' Speed is padded to three digits: 5 sends KS005 and 25 sends KS025. The two tests run in
    ''' sequence, but Val("005") is still 5, so the second test does not add another zero. A value
    ''' of 100 or more would gain one zero and become four characters.
    ''' </summary>
    Private Sub CwSpeedTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles CwSpeedTrackBar.Scroll
        'Send CW speed value to RTX
       
        Dim CwSpeedValue As String = CwSpeedTrackBar.Value
        
        'Transform CW speed value for the CAT command
        If Val(CwSpeedValue) < 10 Then CwSpeedValue = "00" & CwSpeedValue
        If Val(CwSpeedValue) >= 10 Then CwSpeedValue = "0" & CwSpeedValue
        
        'Send CAT command
        RS232.WriteLine("KS" & CwSpeedValue)
        CwSpeedLabel.Text = CwSpeedTrackBar.Value & " Wpm"
    End Sub

    ''' <summary>
    ''' The pitch index is sent as two digits: 3 sends KP03 and 12 sends KP12.
    ''' </summary>
    Private Sub CwPitchTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles CwPitchTrackBar.Scroll
        'Send CW pitch value to RTX
        
        Dim CwPitchValue As String = CwPitchTrackBar.Value
      
        'Transform CW pitch value for the CAT command
        If Val(CwPitchValue) < 10 Then CwPitchValue = "0" & CwPitchValue
        
        'Send CAT command
        RS232.WriteLine("KP" & CwPitchValue)
        RS232.WriteLine("KP" & CwPitchValue)
         ' The label maps index n to 300 + 50 × n Hz, so 4 shows 500 Hz; an index outside 0 to 15
         ' leaves the label unchanged.
         Select Case CwPitchTrackBar.Value
            Case 0 : CwPitchLabel.Text = "300 Hz"
            Case 1 : CwPitchLabel.Text = "350 Hz"
            Case 2 : CwPitchLabel.Text = "400 Hz"
            Case 3 : CwPitchLabel.Text = "450 Hz"
            Case 4 : CwPitchLabel.Text = "500 Hz"
            Case 5 : CwPitchLabel.Text = "550 Hz"
            Case 6 : CwPitchLabel.Text = "600 Hz"
            Case 7 : CwPitchLabel.Text = "650 Hz"
            Case 8 : CwPitchLabel.Text = "700 Hz"
            Case 9 : CwPitchLabel.Text = "750 Hz"
            Case 10 : CwPitchLabel.Text = "800 Hz"
            Case 11 : CwPitchLabel.Text = "850 Hz"
            Case 12 : CwPitchLabel.Text = "900 Hz"
            Case 13 : CwPitchLabel.Text = "950 Hz"
            Case 14 : CwPitchLabel.Text = "1000 Hz"
            Case 15 : CwPitchLabel.Text = "1050 Hz"
        End Select
    End Sub

    ''' <summary>
    ''' The button's BackColor is the keyer state. White means off, so a click turns the keyer on
    ''' and sends KR1. Any other colour counts as on, and a click then sends KR0.
    ''' </summary>
    Private Sub KeyerButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyerButton.Click
        If KeyerButton.BackColor = System.Drawing.Color.White Then
            KeyerButton.BackColor = System.Drawing.Color.LightBlue
            RS232.WriteLine("KR1")
        Else
            KeyerButton.BackColor = System.Drawing.Color.White
            RS232.WriteLine("KR0")
        End If
    End Sub

    ''' <summary>
    ''' The break-in time is padded to four digits: 7 becomes "0007", 45 becomes "0045" and 300
    ''' becomes "0300", while 1000 and above are left as they are. Each test sees the string already
    ''' padded, but Val ignores leading zeros, so at most one test adds zeros.
    ''' </summary>
    Private Sub CwBreakinTimeTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles CwBreakinTimeTrackBar.Scroll
        'Send CW breakin time to RTX
        
        Dim CwBreakTimeValue As String = CwBreakinTimeTrackBar.Value
        
        'Transform CW breakin time value for the CAT command
        If Val(CwBreakTimeValue) < 10 Then CwBreakTimeValue = "000" & CwBreakTimeValue
        If Val(CwBreakTimeValue) >= 10 And Val(CwBreakTimeValue) < 100 Then CwBreakTimeValue = "00" & CwBreakTimeValue
        If Val(CwBreakTimeValue) >= 100 And Val(CwBreakTimeValue) < 1000 Then CwBreakTimeValue = "0" & CwBreakTimeValue

        'Send CAT command
        BreakinTimeLabel.Text = CwBreakTimeValue & " ms"
        RS232.WriteLine("SD" & CwBreakTimeValue)
    End Sub

    Private Sub WeighthTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles WeighthTrackBar.Scroll
        'Send CW weight to RTX, then read it back for the label
        RS232.WriteLine(CatCwWeight & WeighthTrackBar.Value)
        ReadCurrentRtxCwWeight()
    End Sub

    Private Sub CarrierWaveShapeTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles CarrierWaveShapeTrackBar.Scroll
        'Send carrier wave shape to RTX (FT 2000 only: the FT 950 disables the track bar at connect)
        RS232.WriteLine("EX059" & CarrierWaveShapeTrackBar.Value)
        ReadCurrentRtxCarrierWaveShape()
    End Sub

    Private Sub QskTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles QskTrackBar.Scroll
        'Send QSK time to RTX
        RS232.WriteLine(CatQskTime & QskTrackBar.Value)
        ReadCurrentRtxQskTime()
    End Sub

    Private Sub CwBeaconSec_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwBeaconSec.ValueChanged
        ' The connect readers fill the box while the tabs are hidden; nothing is sent back then.
        If TabControl1.Visible Then RS232.WriteLine("EX017" & Format(CwBeaconSec.Value, "000"))
    End Sub

    Private Sub CwNumUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwNumUpDown.ValueChanged
        ' Uses the same visibility guard as the beacon box; the contest number is padded to four
        ' digits, so 42 sends "0042" after CatContestNum.
        If TabControl1.Visible Then RS232.WriteLine(CatContestNum & Format(CwNumUpDown.Value, "0000"))
    End Sub

    Private Sub CwAutoRefreshButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwAutoRefreshButton.Click
        ' The rig counts the contest number on by itself as it sends it; this shows its count.
        ReadCurrentRtxContestNumber()
    End Sub

    Private Sub CwSpotCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwSpotCheckBox.CheckedChanged
        ' CheckedChanged also fires when Checked is set from code, so a change made in code sends
        ' CS1 or CS0 too.
        If CwSpotCheckBox.Checked Then
            RS232.WriteLine("CS1")
        Else
            RS232.WriteLine("CS0")
        End If
    End Sub

    ''' <summary>
    ''' The five play buttons send KY6, KY7, KY8, KY9 and KYA; the fifth uses the letter A, so the
    ''' parameter stays one character long.
    ''' </summary>
    Private Sub CwPlayButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwPlayButton1.Click
        RS232.WriteLine("KY6")
    End Sub

    Private Sub CwPlayButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwPlayButton2.Click
        RS232.WriteLine("KY7")
    End Sub

    Private Sub CwPlayButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwPlayButton3.Click
        RS232.WriteLine("KY8")
    End Sub

    Private Sub CwPlayButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwPlayButton4.Click
        RS232.WriteLine("KY9")
    End Sub

    Private Sub CwPlayButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwPlayButton5.Click
        RS232.WriteLine("KYA")
    End Sub

    Private Sub CwStoreButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwStoreButton1.Click
        'Store CW Message in memory bank
        RS232.WriteLine(CatCwMem1Type)
        ' Writing "}" into the box raises TextChanged, which lights the store button. The White
        ' set after the send undoes that, so that line must stay last. The "}" stays in the box,
        ' and it is what KeepCwMemoryBank later saves for that message.
        If Len(CwMessage1.Text) = 0 Then CwMessage1.Text = "}"         'Store empty message buffer
        RS232.WriteLine("KM1" & CwMessage1.Text)
        CwStoreButton1.BackColor = System.Drawing.Color.White
    End Sub

    Private Sub CwStoreButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwStoreButton2.Click
        'Store CW Message in memory bank
        RS232.WriteLine(CatCwMem2Type)
        If Len(CwMessage2.Text) = 0 Then CwMessage2.Text = "}"         'Store empty message buffer
        RS232.WriteLine("KM2" & CwMessage2.Text)
        CwStoreButton2.BackColor = System.Drawing.Color.White
    End Sub

    Private Sub CwStoreButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwStoreButton3.Click
        'Store CW Message in memory bank
        RS232.WriteLine(CatCwMem3Type)
        If Len(CwMessage3.Text) = 0 Then CwMessage3.Text = "}"         'Store empty message buffer
        RS232.WriteLine("KM3" & CwMessage3.Text)
        CwStoreButton3.BackColor = System.Drawing.Color.White
    End Sub

    Private Sub CwStoreButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwStoreButton4.Click
       'Store CW Message in memory bank
        RS232.WriteLine(CatCwMem4Type)
        If Len(CwMessage4.Text) = 0 Then CwMessage4.Text = "}"         'Store empty message buffer
        RS232.WriteLine("KM4" & CwMessage4.Text)
        CwStoreButton4.BackColor = System.Drawing.Color.White
    End Sub

    Private Sub CwStoreButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwStoreButton5.Click
        'Store CW Message in memory bank
        RS232.WriteLine(CatCwMem5Type)
        If Len(CwMessage5.Text) = 0 Then CwMessage5.Text = "}"         'Store empty message buffer
        RS232.WriteLine("KM5" & CwMessage5.Text)
        CwStoreButton5.BackColor = System.Drawing.Color.White
    End Sub


    ''' <summary>
    ''' A LightBlue store button marks a box whose text has changed since it was last sent.
    ''' TextChanged fires only when the text really differs, and this includes LoadCwMemoryBank
    ''' filling the boxes; each store handler sets the button back to White.
    ''' </summary>
    Private Sub CwMessage1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CwMessage1.TextChanged
        CwStoreButton1.BackColor = System.Drawing.Color.LightBlue
    End Sub
    Private Sub CwMessage2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CwMessage2.TextChanged
        CwStoreButton2.BackColor = System.Drawing.Color.LightBlue
    End Sub
    Private Sub CwMessage3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CwMessage3.TextChanged
        CwStoreButton3.BackColor = System.Drawing.Color.LightBlue
    End Sub
    Private Sub CwMessage4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CwMessage4.TextChanged
        CwStoreButton4.BackColor = System.Drawing.Color.LightBlue
    End Sub
    Private Sub CwMessage5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CwMessage5.TextChanged
        CwStoreButton5.BackColor = System.Drawing.Color.LightBlue
    End Sub

    Private Sub BreakInButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BreakInButton.Click
        ' Works like the keyer toggle: White means off, so a click sends BI1; any other colour
        ' sends BI0 and sets the button White.
        If BreakInButton.BackColor = System.Drawing.Color.White Then
            BreakInButton.BackColor = System.Drawing.Color.LightBlue
            RS232.WriteLine("BI1")
        Else
            BreakInButton.BackColor = System.Drawing.Color.White
            RS232.WriteLine("BI0")
        End If
    End Sub

    Private Sub BkInTypeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BkInTypeButton.Click
        ' The caption is the state. Exactly "Full Break in" switches to semi: it sends type 0 and
        ' enables the delay slider, its label and CwLabel3. Any other caption switches to full: it
        ' sends type 1 and disables those three controls.
        If BkInTypeButton.Text = "Full Break in" Then                    'If Full break in send Semi
            BkInTypeButton.Text = "Semi Break in"
            RS232.WriteLine(CatBkinType & "0")
            CwBreakinTimeTrackBar.Enabled = True
            BreakinTimeLabel.Visible = True
            CwLabel3.Enabled = True
        Else
            BkInTypeButton.Text = "Full Break in"
            RS232.WriteLine(CatBkinType & "1")
            CwBreakinTimeTrackBar.Enabled = False
            BreakinTimeLabel.Visible = False
            CwLabel3.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The CW DSP and BFO buttons set their menu, then read it back, so the buttons light as the
    ''' rig has it.
    ''' </summary>
    Private Sub CwSoftButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwSoftButton.Click
        ' EX093 followed by 0 or 1 picks soft or sharp, the same digits ReadCurrentRtxCwDsp
        ' decodes, so the read-back lights the button the rig accepted.
        RS232.WriteLine("EX0930")
        ReadCurrentRtxCwDsp()
    End Sub

    Private Sub CwSharpButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwSharpButton.Click
        RS232.WriteLine("EX0931")
        ReadCurrentRtxCwDsp()
    End Sub

    Private Sub CwSteepButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwSteepButton.Click
        ' EX094 followed by 0, 1 or 2 picks steep, medium or gentle.
        RS232.WriteLine("EX0940")
        ReadCurrentRtxCwDsp()
    End Sub

    Private Sub CwMediumButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwMediumButton.Click
        RS232.WriteLine("EX0941")
        ReadCurrentRtxCwDsp()
    End Sub

    Private Sub CwGentleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwGentleButton.Click
        RS232.WriteLine("EX0942")
        ReadCurrentRtxCwDsp()
    End Sub

    Private Sub CwUsbBfoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwUsbBfoButton.Click
        ' EX057 followed by 0, 1 or 2 picks USB, LSB or Auto, matching the decoding in
        ' ReadCurrentRtxCwBfo.
        RS232.WriteLine("EX0570")
        ReadCurrentRtxCwBfo()
    End Sub

    Private Sub CwLsbBfoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwLsbBfoButton.Click
        RS232.WriteLine("EX0571")
        ReadCurrentRtxCwBfo()
    End Sub

    Private Sub CwAutoBfoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwAutoBfoButton.Click
        RS232.WriteLine("EX0572")
        ReadCurrentRtxCwBfo()
    End Sub

    Private Sub BankAButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BankAButton.Click
        ' CwBankInUse must be set before LoadCwMemoryBank, because that routine reads the row to
        ' show from it.
        CwBankInUse = 1
        ' Besides showing the bank, this clears the highlight on CwRtxBankButton, which marks the
        ' rig's own messages.
        LoadCwMemoryBank()
        CwRtxBankButton.BackColor = System.Drawing.Color.White
        BankAButton.BackColor = System.Drawing.Color.LightBlue
        BankBButton.BackColor = System.Drawing.Color.White
        BankCButton.BackColor = System.Drawing.Color.White
        BankDButton.BackColor = System.Drawing.Color.White
        BankEButton.BackColor = System.Drawing.Color.White
    End Sub

    Private Sub BankBButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BankBButton.Click
        ' Follows the same steps as bank A, for row 2: set the row, fill the boxes, then light
        ' only this bank's button.
        CwBankInUse = 2
        LoadCwMemoryBank()
        CwRtxBankButton.BackColor = System.Drawing.Color.White
        BankAButton.BackColor = System.Drawing.Color.White
        BankBButton.BackColor = System.Drawing.Color.LightBlue
        BankCButton.BackColor = System.Drawing.Color.White
        BankDButton.BackColor = System.Drawing.Color.White
        BankEButton.BackColor = System.Drawing.Color.White
    End Sub

    Private Sub BankCButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BankCButton.Click
        CwBankInUse = 3
        LoadCwMemoryBank()
        CwRtxBankButton.BackColor = System.Drawing.Color.White
        BankAButton.BackColor = System.Drawing.Color.White
        BankBButton.BackColor = System.Drawing.Color.White
        BankCButton.BackColor = System.Drawing.Color.LightBlue
        BankDButton.BackColor = System.Drawing.Color.White
        BankEButton.BackColor = System.Drawing.Color.White
    End Sub

    Private Sub BankDButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BankDButton.Click
        CwBankInUse = 4
        LoadCwMemoryBank()
        CwRtxBankButton.BackColor = System.Drawing.Color.White
        BankAButton.BackColor = System.Drawing.Color.White
        BankBButton.BackColor = System.Drawing.Color.White
        BankCButton.BackColor = System.Drawing.Color.White
        BankDButton.BackColor = System.Drawing.Color.LightBlue
        BankEButton.BackColor = System.Drawing.Color.White
    End Sub

    Private Sub BankEButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BankEButton.Click
        CwBankInUse = 5
        LoadCwMemoryBank()
        CwRtxBankButton.BackColor = System.Drawing.Color.White
        BankAButton.BackColor = System.Drawing.Color.White
        BankBButton.BackColor = System.Drawing.Color.White
        BankCButton.BackColor = System.Drawing.Color.White
        BankDButton.BackColor = System.Drawing.Color.White
        BankEButton.BackColor = System.Drawing.Color.LightBlue
    End Sub

    Private Sub CwRtxBankButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwRtxBankButton.Click
        ' Row 0 is the rig's own bank: it is read again from the rig, which also lights this button.
        CwBankInUse = 0
        ReadCurrentRtxCwMessages()
    End Sub

    Private Sub StoreAButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StoreAButton.Click
        ' KeepCwMemoryBank updates row 1 in memory and returns the "~" joined text. Assigning it
        ' to Cw01 changes the setting in memory, and it is persisted when My.Settings is saved.
        My.Settings.Cw01 = KeepCwMemoryBank(1)
    End Sub

    Private Sub StoreBButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StoreBButton.Click
        My.Settings.Cw02 = KeepCwMemoryBank(2)
    End Sub

    Private Sub StoreCButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StoreCButton.Click
        My.Settings.Cw03 = KeepCwMemoryBank(3)
    End Sub

    Private Sub StoreDButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StoreDButton.Click
        My.Settings.Cw04 = KeepCwMemoryBank(4)
    End Sub

    Private Sub StoreEButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StoreEButton.Click
        My.Settings.Cw05 = KeepCwMemoryBank(5)
    End Sub

    ''' <summary>
    ''' Copies the five message boxes into row Bank of CwMemoryBank and returns them joined by "~",
    ''' the form ReadStoredCwMemoryBank splits from My.Settings Cw01 to Cw05.
    ''' </summary>
    Function KeepCwMemoryBank(ByVal Bank As Byte) As String
        ' Row Bank is written whatever CwBankInUse holds. Pressing Store C while bank A is shown
        ' therefore copies the boxes now on screen into row 3 and into Cw03.
        CwMemoryBank(Bank, 1) = CwMessage1.Text
        CwMemoryBank(Bank, 2) = CwMessage2.Text
        CwMemoryBank(Bank, 3) = CwMessage3.Text
        CwMemoryBank(Bank, 4) = CwMessage4.Text
        CwMemoryBank(Bank, 5) = CwMessage5.Text
        ' Boxes holding "CQ", "TEST", "", "" and "" return "CQ~TEST~~~", which
        ' ReadStoredCwMemoryBank splits back into exactly five pieces.
        Return CwMessage1.Text & "~" & CwMessage2.Text & "~" & CwMessage3.Text & "~" & CwMessage4.Text & "~" & CwMessage5.Text
    End Function

    Sub LoadCwMemoryBank()
        ' Each assignment raises TextChanged when the text differs, which lights that box's store
        ' button.
        CwMessage1.Text = CwMemoryBank(CwBankInUse, 1)
        CwMessage2.Text = CwMemoryBank(CwBankInUse, 2)
        CwMessage3.Text = CwMemoryBank(CwBankInUse, 3)
        CwMessage4.Text = CwMemoryBank(CwBankInUse, 4)
        CwMessage5.Text = CwMemoryBank(CwBankInUse, 5)
    End Sub

    ''' <summary>
    ''' Repeats the five single store handlers in slot order, and also copies each text into row
    ''' CwBankInUse of CwMemoryBank. That changes only the array; My.Settings changes only through
    ''' the Store A to E buttons.
    ''' </summary>
    Private Sub CwStoreAllButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwStoreAllButton.Click
        'Store all message at once
        
        'Store CW1 Message in memory bank
        RS232.WriteLine(CatCwMem1Type)
        If Len(CwMessage1.Text) = 0 Then CwMessage1.Text = "}"         'Store empty message buffer
        RS232.WriteLine("KM1" & CwMessage1.Text)
        CwStoreButton1.BackColor = System.Drawing.Color.White
        'Store also in memory bank table...
        CwMemoryBank(CwBankInUse, 1) = CwMessage1.Text

        'Store CW2 Message in memory bank
        RS232.WriteLine(CatCwMem2Type)
        If Len(CwMessage2.Text) = 0 Then CwMessage2.Text = "}"         'Store empty message buffer
        RS232.WriteLine("KM2" & CwMessage2.Text)
        CwStoreButton2.BackColor = System.Drawing.Color.White
        'Store also in memory bank table...
        CwMemoryBank(CwBankInUse, 2) = CwMessage2.Text
        
        'Store CW3 Message in memory bank
        RS232.WriteLine(CatCwMem3Type)
        If Len(CwMessage3.Text) = 0 Then CwMessage3.Text = "}"         'Store empty message buffer
        RS232.WriteLine("KM3" & CwMessage3.Text)
        CwStoreButton3.BackColor = System.Drawing.Color.White
        'Store also in memory bank table...
        CwMemoryBank(CwBankInUse, 3) = CwMessage3.Text
        
        'Store CW4 Message in memory bank
        RS232.WriteLine(CatCwMem4Type)
        If Len(CwMessage4.Text) = 0 Then CwMessage4.Text = "}"         'Store empty message buffer
        RS232.WriteLine("KM4" & CwMessage4.Text)
        CwStoreButton4.BackColor = System.Drawing.Color.White
        'Store also in memory bank table...
        CwMemoryBank(CwBankInUse, 4) = CwMessage4.Text
        
        'Store CW5 Message in memory bank
        RS232.WriteLine(CatCwMem5Type)
        If Len(CwMessage5.Text) = 0 Then CwMessage5.Text = "}"         'Store empty message buffer
        RS232.WriteLine("KM5" & CwMessage5.Text)
        CwStoreButton5.BackColor = System.Drawing.Color.White
        'Store also in memory bank table...
        CwMemoryBank(CwBankInUse, 5) = CwMessage5.Text
        
        ' Once all five messages are on the rig, the rig bank button is lit and the five bank
        ' buttons are cleared; CwBankInUse itself is left unchanged.
        CwRtxBankButton.BackColor = System.Drawing.Color.LightBlue
        BankAButton.BackColor = System.Drawing.Color.White
        BankBButton.BackColor = System.Drawing.Color.White
        BankCButton.BackColor = System.Drawing.Color.White
        BankDButton.BackColor = System.Drawing.Color.White
        BankEButton.BackColor = System.Drawing.Color.White
    End Sub

#End Region

End Class
