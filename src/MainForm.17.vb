' Queries the radio over the RS232 serial link for one group of settings per method and shows the
' answers on the form's buttons, track bars and labels. Each method writes a command, reads one
' reply line before sending the next, cuts fixed character positions out of that reply with Mid
' and converts them, mostly with Val. Active buttons are tinted LightBlue and inactive ones White,
' except the monitor buttons, which turn Red. ReadCurrentRtxAgcMode stores the commands that
' ReadCurrentRtxAgc later sends in CatAgcDelay and CatAgcPeak, so the mode has to be read before
' the levels. When CurrentRtx is "FT 2000", extra queries run or replies are scaled differently.
Imports System
Imports System.Drawing
Imports System.IO.Ports
Imports ZedGraph
Imports System.Media
Imports System.Threading.Thread
Imports FreeTrans.My.Resources
Imports CWTextToSpeech
Imports System.Drawing.Drawing2D

Partial Public Class MainForm

    Sub ReadCurrentRtxAgcMode()

        RS232.WriteLine("GT0")
        Dim indata As String

        indata = RS232.ReadLine()

        ' Mid is 1-based and Val of an empty or non-numeric string is 0, so a short reply is shown
        ' as AGC off. Modes 4 to 6 light the same buttons and pick the same commands as 1 to 3. An
        ' unlisted digit leaves CatAgcDelay and CatAgcPeak at their previous values. The buttons
        ' are cleared and the AGC controls enabled first, as the AGC buttons' clicks do, so a
        ' changed mode lights one button and only off disables the controls.
        OffAgcButton.BackColor = Color.White
        FastAgcButton.BackColor = Color.White
        MidAgcButton.BackColor = Color.White
        SlowAgcButton.BackColor = Color.White
        AgcDelayTrackBar.Enabled = True
        AgcPeakTrackBar.Enabled = True
        AgcLabel1.Enabled = True
        AgcLabel2.Enabled = True
        AgcDelayLabel.Enabled = True
        AgcPeakLabel.Enabled = True
        ' The AGC mode digit is the fourth character of the reply to GT0.
        Select Case Val(Mid(indata, 4, 1))

            Case Is = 0
                OffAgcButton.BackColor = Color.LightBlue
                CatAgcDelay = CatAgcSloD
                CatAgcPeak = CatAgcSloP
                AgcDelayTrackBar.Enabled = False
                AgcPeakTrackBar.Enabled = False
                AgcLabel1.Enabled = False
                AgcLabel2.Enabled = False
                AgcDelayLabel.Enabled = False
                AgcPeakLabel.Enabled = False


            Case Is = 1
                FastAgcButton.BackColor = Color.LightBlue
                CatAgcDelay = CatAgcFasD
                CatAgcPeak = CatAgcFasP
 
            Case Is = 2
                MidAgcButton.BackColor = Color.LightBlue
                CatAgcDelay = CatAgcMidD
                CatAgcPeak = CatAgcMidP

            Case Is = 3
                SlowAgcButton.BackColor = Color.LightBlue
                CatAgcDelay = CatAgcSloD
                CatAgcPeak = CatAgcSloP

            Case Is = 4
                FastAgcButton.BackColor = Color.LightBlue
                CatAgcDelay = CatAgcFasD
                CatAgcPeak = CatAgcFasP
 
            Case Is = 5
                MidAgcButton.BackColor = Color.LightBlue
                CatAgcDelay = CatAgcMidD
                CatAgcPeak = CatAgcMidP

            Case Is = 6
                SlowAgcButton.BackColor = Color.LightBlue
                CatAgcDelay = CatAgcSloD
                CatAgcPeak = CatAgcSloP

        End Select

    End Sub

    ''' <summary>
    ''' Sends whichever delay command ReadCurrentRtxAgcMode last stored. If that method has not run,
    ''' it sends whatever CatAgcDelay already holds.
    ''' </summary>
    Sub ReadCurrentRtxAgc()

        RS232.WriteLine(CatAgcDelay)
        Dim indata As String
        indata = RS232.ReadLine()

        ' Characters 6 to 9 become the delay, so "0123" there gives 123. Assigning a value outside
        ' the track bar's Minimum to Maximum range throws ArgumentOutOfRangeException, as it does
        ' for every track bar set in this file.
        AgcDelayTrackBar.Value = Val(Mid(indata, 6, 4))

        AgcDelayLabel.Text = AgcDelayTrackBar.Value

        ' Only the FT 2000 is asked for the peak setting. For other radios the peak bar and its
        ' label keep their previous values.
        If CurrentRtx = "FT 2000" Then

            RS232.WriteLine(CatAgcPeak)
            indata = RS232.ReadLine()

            AgcPeakTrackBar.Value = Val(Mid(indata, 6, 4))

            AgcPeakLabel.Text = AgcPeakTrackBar.Value

        End If

    End Sub

    Sub ReadCurrentRtxSsbDsp()

        RS232.WriteLine("EX102")
        Dim inra As String
        inra = RS232.ReadLine()

        ' Any non-zero digit, or a digit past the end of a short reply, is handled by Val. A short
        ' reply gives 0 and shows Soft, and any other value shows Sharp.
        Select Case Val(Mid(inra, 6, 1))

            Case Is = 0
                SoftButton.BackColor = Color.LightBlue
                SharpButton.BackColor = Color.White


            Case Else
                SoftButton.BackColor = Color.White
                SharpButton.BackColor = Color.LightBlue

        End Select

        RS232.WriteLine("EX103")
        Dim inra1 As String
        inra1 = RS232.ReadLine()

        ' Only 0, 1 and 2 are matched. Other digits leave the Steep, Medium and Gentle buttons as
        ' they were, while an empty slice gives 0 and selects Steep.
        Select Case Val(Mid(inra1, 6, 1))

            Case Is = 0
                SteepButton.BackColor = Color.LightBlue
                MediumButton.BackColor = Color.White
                GentleButton.BackColor = Color.White

            Case Is = 1
                SteepButton.BackColor = Color.White
                MediumButton.BackColor = Color.LightBlue
                GentleButton.BackColor = Color.White

            Case Is = 2
                SteepButton.BackColor = Color.White
                MediumButton.BackColor = Color.White
                GentleButton.BackColor = Color.LightBlue

        End Select

    End Sub

    Sub ReadCurrentRtxDnr()

        RS232.WriteLine("NR0")
        Dim indata As String
        indata = RS232.ReadLine()

        ' A non-zero fourth character turns DNR on and enables its level bar. Zero or a missing
        ' character turns it off.
        Select Case Val(Mid(indata, 4, 1))

            Case Is = 0

                DnrRadioButton.Checked = False
                DnrRadioButton.BackColor = Color.White
                DnrTrackBar.Enabled = False

            Case Else

                DnrRadioButton.Checked = True
                DnrRadioButton.BackColor = Color.LightBlue
                DnrTrackBar.Enabled = True

        End Select

        RS232.WriteLine("RL0")
        Dim indata1 As String

        indata1 = RS232.ReadLine()

        ' A level of 0 or an unparsable level is never written. The bar is set to 1 instead, so
        ' "07" in characters 4 and 5 gives 7 while "00" gives 1.
        If Val(Mid(indata1, 4, 2)) > 0 Then
            DnrTrackBar.Value = Val(Mid(indata1, 4, 2))
        Else
            DnrTrackBar.Value = 1
        End If

        ' The caption only shows the level while DNR is on, so when it is off the previous text
        ' stays.
        If DnrRadioButton.Checked = True Then
            DnrRadioButton.Text = "DNR " & DnrTrackBar.Value
        End If

    End Sub

    Sub ReadCurrentRtxNb()

        RS232.WriteLine("NL0")
        Dim indata As String
        indata = RS232.ReadLine()

        ' The noise blanker level is read from characters 4 to 6 before its on/off state is
        ' checked, so the bar is updated even while the blanker is off.
        NbTrackBar.Value = Val(Mid(indata, 4, 3))
        RS232.WriteLine("NB0")
        Dim indata1 As String
        indata1 = RS232.ReadLine()

        ' The same digit is tested three times. 0 is off, 1 is on and narrow (width button
        ' checked), 2 is on and wide (unchecked), and any other digit changes nothing. The width
        ' is only set when the blanker is on.
        If Val(Mid(indata1, 4, 1)) = 0 Then
            NbRadioButton.Checked = False
            NbRadioButton.BackColor = Color.White
        End If

        If Val(Mid(indata1, 4, 1)) = 1 Then
            NbRadioButton.Checked = True
            NbRadioButton.BackColor = Color.LightBlue
            NbWidthRadioButton.Text = "NARROW"
            NbWidthRadioButton.Checked = True
        End If

        If Val(Mid(indata1, 4, 1)) = 2 Then
            NbRadioButton.Checked = True
            NbRadioButton.BackColor = Color.LightBlue
            NbWidthRadioButton.Text = "WIDE"
            NbWidthRadioButton.Checked = False
        End If

    End Sub

    Sub ReadCurrentRtxNotch()

        RS232.WriteLine("BP00")
        Dim indata As String
        indata = RS232.ReadLine()

        ' The on/off flag is the seventh character of the BP00 reply.
        If Val(Mid(indata, 7, 1)) = 0 Then
            NotchRadioButton.Checked = False
            NotchRadioButton.BackColor = Color.White
            NotchTrackBar.Enabled = False
       
        Else
            NotchRadioButton.Checked = True
            NotchRadioButton.BackColor = Color.LightBlue
            NotchTrackBar.Enabled = True

        End If

        RS232.WriteLine("BP01")
        Dim inra1 As String
        inra1 = RS232.ReadLine()

        ' The notch position comes from characters 5 to 7 of the BP01 reply and is loaded even
        ' when the notch is off.
        NotchTrackBar.Value = Val(Mid(inra1, 5, 3))

        ' The checked state of NotchWidthRadioButton means narrow: only a 1 in character 6 selects
        ' WIDE, and anything else, including a short reply, selects NARROW.
        If CurrentRtx = "FT 2000" Then                'notch width

            RS232.WriteLine("EX092")
            Dim indata2 As String
            indata2 = RS232.ReadLine()

            If Val(Mid(indata2, 6, 1)) = 1 Then
                NotchWidthRadioButton.Checked = False
                NotchWidthRadioButton.Text = "WIDE"
            Else
                NotchWidthRadioButton.Checked = True
                NotchWidthRadioButton.Text = "NARROW"
            End If
        End If

    End Sub

    Sub ReadCurrentRtxAfGain()

        RS232.WriteLine("AG0")
        Dim indata1 As String
        indata1 = RS232.ReadLine()

        ' The same gain goes into both AF bars so that both stay in step.
        AfTrackBar.Value = Val(Mid(indata1, 4, 3))
        AfTrackBar2.Value = AfTrackBar.Value

    End Sub

    Sub ReadCurrentRtxIf()

        RS232.WriteLine("SH0")
        Dim indata As String
        indata = RS232.ReadLine()

        ' The width index is taken from characters 4 and 5.
        WidthTrackBar.Value = Val(Mid(indata, 4, 2))
        WidthLabel.Text = Str(WidthTrackBar.Value)
        ' The index is mirrored around 31 and scaled by 48. Width 20 gives 11 × 48 = 528, width 31
        ' gives 0, and width 0 gives 1488.
        BwWidthTrackBar.Value = (Math.Abs(WidthTrackBar.Value - 31)) * 48
        ' The scroll handler is called directly so that whatever it derives from the new value
        ' runs as if the user had moved the bar.
        BwWidthTrackBar_Scroll(0, System.EventArgs.Empty)

        RS232.WriteLine("IS0")
        Dim indata3 As String
        indata3 = RS232.ReadLine()

        ' Val accepts a leading sign, so a shift field of "-0150" gives -150.
        ShiftTrackBar.Value = Val(Mid(indata3, 4, 5))

        ' Only positive shifts get a "+": 150 shows "+150 Hz", 0 shows "0 Hz" and -150 shows "-150
        ' Hz".
        If ShiftTrackBar.Value > 0 Then
            ShiftLabel.Text = "+" & ShiftTrackBar.Value & " Hz"
        Else
            ShiftLabel.Text = ShiftTrackBar.Value & " Hz"
        End If

        BwShiftTrackBar.Value = ShiftTrackBar.Value
        BwShiftTrackBar_Scroll(0, System.EventArgs.Empty)

        RS232.WriteLine("NA0")
        Dim indata1 As String
        indata1 = RS232.ReadLine()

        ' This is a string comparison, not Val, so a reply too short to have a fourth character
        ' selects NARROW. In narrow mode the width bar is disabled, and both IF mode buttons are
        ' kept in step.
        If Mid(indata1, 4, 1) = "0" Then
            IfModeButton.Text = "NORM"
            IfModeButton2.Text = "NORM"
            IfModeButton.Checked = False
            IfModeButton2.Checked = False
            WidthTrackBar.Enabled = True
        Else
            IfModeButton.Text = "NARROW"
            IfModeButton2.Text = "NARROW"
            IfModeButton.Checked = True
            IfModeButton2.Checked = True
            WidthTrackBar.Enabled = False
        End If

    End Sub

    Sub ReadCurrentRtxAmp()

        RS232.WriteLine("PA0")
        Dim indata As String
        indata = RS232.ReadLine()

        ' 0 lights IPO, 1 lights AMP1 and 2 lights AMP2. Any other digit leaves all three buttons
        ' unchanged.
        Select Case Val(Mid(indata, 4, 1))

            Case Is = 0
                Amp1Button.BackColor = Color.White
                Amp2Button.BackColor = Color.White
                IpoButton.BackColor = Color.LightBlue

            Case Is = 1
                Amp1Button.BackColor = Color.LightBlue
                Amp2Button.BackColor = Color.White
                IpoButton.BackColor = Color.White

            Case Is = 2
                Amp1Button.BackColor = Color.White
                Amp2Button.BackColor = Color.LightBlue
                IpoButton.BackColor = Color.White


        End Select

    End Sub

    Sub ReadCurrentRtxAtt()

        RS232.WriteLine("RA0")
        Dim indata As String
        indata = RS232.ReadLine()

        ' Digits 0 to 3 map to the attenuator captions in 6 dB steps. Other digits leave the
        ' caption as it was.
        Select Case Val(Mid(indata, 4, 1))

            Case Is = 0
                AttButton.Text = "ATT OFF"

            Case Is = 1
                AttButton.Text = "ATT 6 dB"

            Case Is = 2
                AttButton.Text = "ATT 12 dB"

            Case Is = 3
                AttButton.Text = "ATT 18 dB"

        End Select

    End Sub

    Sub ReadCurrentRtxVrf()

        RS232.WriteLine("VF0")
        Dim indata As String
        indata = RS232.ReadLine()

        ' Only a 1 turns VRF on. The progress bar level is read from characters 5 to 7 of the same
        ' reply and only in that case; a value outside the bar's range throws
        ' ArgumentOutOfRangeException.
        If Val(Mid(indata, 4, 1)) = 1 Then

            VrfRadioButton.BackColor = Color.LightBlue
            VrfRadioButton.Checked = True
            VrfAddButton.Enabled = True
            VrfSubButton.Enabled = True
            VrfProgressBar.Visible = True
            VrfProgressBar.Value = Val(Mid(indata, 5, 3))

        Else

            VrfRadioButton.BackColor = Color.White
            VrfRadioButton.Checked = False
            VrfAddButton.Enabled = False
            VrfSubButton.Enabled = False
            VrfProgressBar.Visible = False

        End If

    End Sub

    Sub ReadCurrentRtxRoof()

        RS232.WriteLine("RF0")
        Dim indata As String
        indata = RS232.ReadLine()

        ' 4, 5 and 6 all show ROOF AUTO. A 0, an empty slice or any other digit leaves the caption
        ' unchanged.
        Select Case Val(Mid(indata, 4, 1))

            Case Is = 1
                RoofButton.Text = "ROOF 15 KHz"

            Case Is = 2
                RoofButton.Text = "ROOF 6 KHz"

            Case Is = 3
                RoofButton.Text = "ROOF 3 KHz"

            Case Is = 4
                RoofButton.Text = "ROOF AUTO"

            Case Is = 5
                RoofButton.Text = "ROOF AUTO"

            Case Is = 6
                RoofButton.Text = "ROOF AUTO"

        End Select

    End Sub

    Sub ReadCurrentRtxVox()

        RS232.WriteLine("VX")
        Dim indata As String
        indata = RS232.ReadLine()


        ' Val returns a number and the "1" is converted to a number for the comparison, so this is
        ' the same as testing for 1.
        If Val(Mid(indata, 3, 1)) = "1" Then
            VoxButton.BackColor = Color.LightBlue
            VoxOnButton.BackColor = Color.LightBlue
            VoxOffButton.BackColor = Color.White
        Else
            VoxButton.BackColor = Color.White
            VoxOnButton.BackColor = Color.White
            VoxOffButton.BackColor = Color.LightBlue
        End If

        'Vox gain
        RS232.WriteLine("VG")
        Dim indata1 As String
        indata1 = RS232.ReadLine()

        ' This assigns the raw text without Val. An empty or non-numeric slice throws
        ' InvalidCastException instead of becoming 0, and the label shows the text with any
        ' leading zeros, such as "050".
        VoxGainTrackBar.Value = Mid(indata1, 3, 3)
        VoxGainLabel.Text = Mid(indata1, 3, 3)

        'Vox delay
        RS232.WriteLine("VD")
        Dim indata2 As String
        indata2 = RS232.ReadLine()

        If CurrentRtx = "FT 2000" Then
            ' The delay in milliseconds is divided by 20 on the FT 2000 and by 10 otherwise.
            ' "0300" gives 15 or 30. The Double result is rounded to the nearest integer, with
            ' halves going to even, so 250 / 20 = 12.5 gives 12.
            VoxDelayTrackBar.Value = Mid(indata2, 3, 4) / 20
        Else
            VoxDelayTrackBar.Value = Mid(indata2, 3, 4) / 10
        End If
        ' The label shows the raw four characters, so leading zeros stay, as in "0300 ms".
        VoxDelayLabel.Text = Mid(indata2, 3, 4) & " ms"

        'Vox anti
        RS232.WriteLine(CatVoxAnti)
        Dim indata3 As String
        indata3 = RS232.ReadLine()

        VoxAntiTrackBar.Value = Mid(indata3, 6, 3)
        VoxAntiLabel.Text = Mid(indata3, 6, 3)

        'Vox Operation
        RS232.WriteLine(CatVoxOperation)
        Dim indata4 As String
        indata4 = RS232.ReadLine()

        ' 0 selects MIC and anything else selects DATA, on both pairs of buttons together.
        If Val(Mid(indata4, 6, 1)) = 0 Then
            VoxMicButton.BackColor = Color.LightBlue
            VoxDataButton.BackColor = Color.White
            VoxMicButton2.BackColor = Color.LightBlue
            VoxDataButton2.BackColor = Color.White
        Else
            VoxMicButton.BackColor = Color.White
            VoxDataButton.BackColor = Color.LightBlue
            VoxMicButton2.BackColor = Color.White
            VoxDataButton2.BackColor = Color.LightBlue
        End If

    End Sub

    Sub ReadCurrentRtxAntenna()

        RS232.WriteLine("AN0")
        Dim indata As String
        indata = RS232.ReadLine()

        ' Only 1 and 2 change the antenna buttons. Any other digit or a short reply leaves both as
        ' they were.
        If Val(Mid(indata, 4, 1)) = "1" Then
            Antenna1Button.BackColor = Color.LightBlue
            Antenna2Button.BackColor = Color.White
        End If

        If Val(Mid(indata, 4, 1)) = "2" Then
            Antenna1Button.BackColor = Color.White
            Antenna2Button.BackColor = Color.LightBlue
        End If

    End Sub

    Sub ReadCurrentRtxDim()

        ' The FT 2000 reply carries the display dim in characters 3 to 4 and the meter dim in 5 to
        ' 6. Other radios get only a meter value, taken from characters 3 to 4, and DimButton is
        ' left untouched.
        If CurrentRtx = "FT 2000" Then

            RS232.WriteLine("DS")
            Dim indata0 As String
            indata0 = RS232.ReadLine()

            If Val(Mid(indata0, 3, 1)) = "1" Then
                DimButton.BackColor = Color.LightBlue
            Else
                DimButton.BackColor = Color.White
            End If

            RS232.WriteLine("DA")
            Dim indata As String
            indata = RS232.ReadLine()

            DimDispTrackBar.Value = Val(Mid(indata, 3, 2))
            DimMeterTrackBar.Value = Val(Mid(indata, 5, 2))

        Else

            RS232.WriteLine("DA")
            Dim indata As String
            indata = RS232.ReadLine()

            DimMeterTrackBar.Value = Val(Mid(indata, 3, 2))

        End If

    End Sub

    Sub ReadCurrentRtxLock()

        RS232.WriteLine("LK")
        Dim indata As String
        indata = RS232.ReadLine()

        If Val(Mid(indata, 3, 1)) = "1" Then
            LockButton.BackColor = Color.LightBlue
        Else
            LockButton.BackColor = Color.White
        End If

    End Sub

    Sub ReadCurrentRtxAtu()

        RS232.WriteLine("AC")
        Dim indata As String
        indata = RS232.ReadLine()

        ' Only character 5 of the reply is used. A 0 or a short reply turns both ATU buttons off,
        ' and any other digit turns both on.
        If Val(Mid(indata, 5, 1)) = "0" Then
            AtuOnOffButton.BackColor = Color.White
            SwrAtuButton.BackColor = Color.White
        Else
            AtuOnOffButton.BackColor = Color.LightBlue
            SwrAtuButton.BackColor = Color.LightBlue
        End If

    End Sub

    Sub ReadCurrentRtxMonitor()

        RS232.WriteLine("ML0")
        Dim indata As String
        indata = RS232.ReadLine()

        ' Any digit other than 0 turns all three monitor buttons Red and checked. Only then is the
        ' level read from characters 4 to 6 of the ML1 reply, so while the monitor is off the
        ' level bar keeps its old value.
        If Val(Mid(indata, 6, 1)) = "0" Then
            MonitorRadioButton.BackColor = Color.White
            MonitorRadioButton2.BackColor = Color.White
            MonitorRadioButton3.BackColor = Color.White
            MonitorRadioButton.Checked = False
            MonitorRadioButton2.Checked = False
            MonitorRadioButton3.Checked = False
            MonitorTrackBar.Enabled = False
        Else

            MonitorRadioButton.BackColor = Color.Red
            MonitorRadioButton2.BackColor = Color.Red
            MonitorRadioButton3.BackColor = Color.Red
            MonitorRadioButton.Checked = True
            MonitorRadioButton2.Checked = True
            MonitorRadioButton3.Checked = True
            MonitorTrackBar.Enabled = True

            RS232.WriteLine("ML1")
            Dim indata1 As String
            indata1 = RS232.ReadLine()

            MonitorTrackBar.Value = Val(Mid(indata1, 4, 3))

        End If

    End Sub

    Sub ReadCurrenRtxMode()

        RS232.WriteLine("MD0")
        Dim indata As String
        indata = RS232.ReadLine()
        ' AllModeButtonOff runs before the reply is matched. Each case then sets only its own
        ' buttons.
        AllModeButtonOff()

        ' The whole reply line is matched, not a slice, so it must equal a code such as "MD03"
        ' exactly. Any other text leaves the mode buttons as AllModeButtonOff left them. The two
        ' CW modes also switch the CwN/CwR pair: MD03 lights CwN and MD07 lights CwR.
        Select Case indata

            Case Is = "MD01"
                LsbButton.BackColor = Color.LightBlue

            Case Is = "MD02"
                UsbButton.BackColor = Color.LightBlue

            Case Is = "MD03"
                Cw1Button.BackColor = Color.LightBlue
                CwNButton.BackColor = Color.LightBlue
                CwRButton.BackColor = Color.White

            Case Is = "MD04"
                FmButton.BackColor = Color.LightBlue

            Case Is = "MD05"
                AmButton.BackColor = Color.LightBlue

            Case Is = "MD06"
                RttylButton.BackColor = Color.LightBlue

            Case Is = "MD07"
                Cw2Button.BackColor = Color.LightBlue
                CwNButton.BackColor = Color.White
                CwRButton.BackColor = Color.LightBlue

            Case Is = "MD08"
                PktlButton.BackColor = Color.LightBlue

            Case Is = "MD09"
                RttyuButton.BackColor = Color.LightBlue

            Case Is = "MD0A"
                PktfButton.BackColor = Color.LightBlue

            Case Is = "MD0B"
                FmnButton.BackColor = Color.LightBlue

            Case Is = "MD0C"
                PktuButton.BackColor = Color.LightBlue

        End Select


    End Sub

    Sub ReadCurrentRtxRfGain()

        RS232.WriteLine("RG0")
        Dim inra As String
        inra = RS232.ReadLine()

        ' The RF gain comes from characters 4 to 6.
        RfGainTrackBar.Value = Val(Mid(inra, 4, 3))

    End Sub

    Sub ReadCurrentRtxBeepLevel()

        RS232.WriteLine(CatBeepLvl)
        Dim indata As String
        indata = RS232.ReadLine()

        ' The command comes from CatBeepLvl, and the level is read from characters 6 to 8.
        BeepLevelTrackBar.Value = Val(Mid(indata, 6, 3))

    End Sub

    Sub ReadCurrentRtxCwMessages()

        ' The five memories are read in order KM1 to KM5. Each is sent and answered before the
        ' next is sent.
        RS232.WriteLine("KM1")
        Dim indata As String
        indata = RS232.ReadLine()
        ' The text runs from character 4 to the second-to-last character, which drops the first
        ' three characters and the last one. A 10-character reply gives characters 4 to 9. A
        ' 4-character reply gives an empty message, and a shorter one makes the length negative so
        ' Mid throws ArgumentException.
        CwMessage1.Text = Mid(indata, 4, Len(indata) - 4)
        ' The radio's messages go into row 0 of CwMemoryBank at columns 1 to 5, matching message
        ' numbers 1 to 5. Column 0 of that row is not written here.
        CwMemoryBank(0, 1) = CwMessage1.Text

        RS232.WriteLine("KM2")
        Dim indata1 As String
        indata1 = RS232.ReadLine()
        CwMessage2.Text = Mid(indata1, 4, Len(indata1) - 4)
        CwMemoryBank(0, 2) = CwMessage2.Text

        RS232.WriteLine("KM3")
        Dim indata2 As String
        indata2 = RS232.ReadLine()
        CwMessage3.Text = Mid(indata2, 4, Len(indata2) - 4)
        CwMemoryBank(0, 3) = CwMessage3.Text

        RS232.WriteLine("KM4")
        Dim indata3 As String
        indata3 = RS232.ReadLine()
        CwMessage4.Text = Mid(indata3, 4, Len(indata3) - 4)
        CwMemoryBank(0, 4) = CwMessage4.Text

        RS232.WriteLine("KM5")
        Dim indata4 As String
        indata4 = RS232.ReadLine()
        CwMessage5.Text = Mid(indata4, 4, Len(indata4) - 4)
        CwMemoryBank(0, 5) = CwMessage5.Text

        ' All store buttons and bank buttons A to E are cleared and only the radio bank button is
        ' lit, marking the messages now shown as the ones read from the radio.
        CwStoreButton1.BackColor = Color.White
        CwStoreButton2.BackColor = Color.White
        CwStoreButton3.BackColor = Color.White
        CwStoreButton4.BackColor = Color.White
        CwStoreButton5.BackColor = Color.White
        CwRtxBankButton.BackColor = Color.LightBlue
        BankAButton.BackColor = color.White
        BankBButton.BackColor = color.White
        BankCButton.BackColor = color.White
        BankDButton.BackColor = color.White
        BankEButton.BackColor = color.White


    End Sub

    Sub ReadCurrentRtxCwSettings()

        'Pitch,Speed,Breakin,Delay,Keyer

        RS232.WriteLine("KP")
        Dim indata As String
        indata = RS232.ReadLine()

        CwPitchTrackBar.Value = Val(Mid(indata, 3, 2))
        ' The pitch index maps to 300 Hz plus 50 Hz per step, so 7 gives 650 Hz and 15 gives 1050
        ' Hz. An index above 15 is still loaded into the bar but leaves the label unchanged.
        Select Case CwPitchTrackBar.Value
            Case Is = 0
                CwPitchLabel.Text = "300 Hz"
            Case Is = 1
                CwPitchLabel.Text = "350 Hz"
            Case Is = 2
                CwPitchLabel.Text = "400 Hz"
            Case Is = 3
                CwPitchLabel.Text = "450 Hz"
            Case Is = 4
                CwPitchLabel.Text = "500 Hz"
            Case Is = 5
                CwPitchLabel.Text = "550 Hz"
            Case Is = 6
                CwPitchLabel.Text = "600 Hz"
            Case Is = 7
                CwPitchLabel.Text = "650 Hz"
            Case Is = 8
                CwPitchLabel.Text = "700 Hz"
            Case Is = 9
                CwPitchLabel.Text = "750 Hz"
            Case Is = 10
                CwPitchLabel.Text = "800 Hz"
            Case Is = 11
                CwPitchLabel.Text = "850 Hz"
            Case Is = 12
                CwPitchLabel.Text = "900 Hz"
            Case Is = 13
                CwPitchLabel.Text = "950 Hz"
            Case Is = 14
                CwPitchLabel.Text = "1000 Hz"
            Case Is = 15
                CwPitchLabel.Text = "1050 Hz"
        End Select

        RS232.WriteLine("KS")
        Dim indata1 As String
        indata1 = RS232.ReadLine()

        ' The speed comes from characters 3 to 5 and is shown with a "Wpm" suffix.
        CwSpeedTrackBar.Value = Val(Mid(indata1, 3, 3))

        CwSpeedLabel.Text = CwSpeedTrackBar.Value & " Wpm"

        RS232.WriteLine("SD")
        Dim indata2 As String
        indata2 = RS232.ReadLine()

        ' A break-in time of 0, or one that cannot be parsed, is not written. The bar is set to 1
        ' and the label cleared, while a positive value is shown in milliseconds.
        If Val(Mid(indata2, 3, 4)) > 0 Then
            CwBreakinTimeTrackBar.Value = Val(Mid(indata2, 3, 4))
            BreakinTimeLabel.Text = CwBreakinTimeTrackBar.Value & "ms"
        Else
            CwBreakinTimeTrackBar.Value = 1
            BreakinTimeLabel.Text = ""
        End If

        RS232.WriteLine("KR")
        Dim indata4 As String
        indata4 = RS232.ReadLine()

        ' The keyer is on for any non-zero digit in character 3.
        If Val(Mid(indata4, 3, 1)) = 0 Then
            KeyerButton.BackColor = Color.White
        Else
            KeyerButton.BackColor = Color.LightBlue
        End If

    End Sub

    Sub ReadCurrentRtxBkinType()

        RS232.WriteLine(CatBkinType)

        Dim indata As String
        indata = RS232.ReadLine()
        ' This is a string comparison, so only an explicit "0" in character 6 means semi break-in
        ' and enables the break-in time bar. Any other character, or a short reply, shows full
        ' break-in and disables the bar whose value ReadCurrentRtxCwSettings loads.
        If Mid(indata, 6, 1) = "0" Then
            BkInTypeButton.Text = "Semi Break in"
            CwBreakinTimeTrackBar.Enabled = True
        Else
            BkInTypeButton.Text = "Full Break in"
            CwBreakinTimeTrackBar.Enabled = False
        End If

    End Sub
    Sub ReadCurrentRtxContestNumber()

        RS232.WriteLine(CatContestNum)

        Dim indata As String
        indata = RS232.ReadLine()
        ' Characters 6 to 9 become the contest number, so "0042" gives 42. NumericUpDown throws
        ' ArgumentOutOfRangeException for a value outside its Minimum to Maximum range.
        CwNumUpDown.Value = Val(Mid(indata, 6, 4))

    End Sub

End Class
