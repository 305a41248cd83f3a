' Reads the radio's three-band equaliser settings over the RS232 link and mirrors them on the
' form's track bars and display boxes, and handles the About, real-time off, drive level and
' break-in controls. Each setting is read by writing a query string and then reading one reply
' line, so every reply must be consumed before the next query is sent. The two equaliser readers
' run the same nine queries in the same order: low, mid and high band, each as frequency, gain and
' bandwidth. They differ only in what they do with an unrecognised frequency code. The drive level
' and break-in handlers go the other way, sending a command built from the control's state each
' time the user acts.
Imports C2DPushGraph
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports ZedGraph
Imports System.Math
Imports ExtendedDotNET.Controls
Imports AGauge
Imports System.Windows


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' Refreshes all nine equaliser controls from the radio. A frequency reply that matches no case
   ''' leaves that band's frequency bar and display as they were, so they can show a stale value.
   ''' </summary>
   Public Sub ReadCurrentRtxEq()

       Dim buffr As String

       ' Each WriteLine is followed at once by a ReadLine, which keeps replies paired with their
       ' queries. Dropping or reordering a read would shift every later reply onto the wrong
       ' control.
       RS232.WriteLine(CatFreqLow)   ' read current low freq setting
       buffr = RS232.ReadLine()
       ' Characters 6 and 7 (1-based) of the reply hold a two-digit code. A shorter reply gives a
       ' shorter or empty string, which matches no case below.
       Dim response As String = Mid$(buffr, 6, 2)

       ' Codes map to display values in steps of 100, but the bar positions are not evenly spaced.
       ' For example, "05" shows 500 and puts the bar at 15, while "00" shows 0 at the bar's -50
       ' end.
       Select Case response
           Case "00"
               DisplayLowFreq.Text = 0
               TrackBarFreqLow.Value = -50
           Case "01"
               DisplayLowFreq.Text = 100
               TrackBarFreqLow.Value = -42
           Case "02"
               DisplayLowFreq.Text = 200
               TrackBarFreqLow.Value = -26
           Case "03"
               DisplayLowFreq.Text = 300
               TrackBarFreqLow.Value = -12
           Case "04"
               DisplayLowFreq.Text = 400
               TrackBarFreqLow.Value = 1
           Case "05"
               DisplayLowFreq.Text = 500
               TrackBarFreqLow.Value = 15
           Case "06"
               DisplayLowFreq.Text = 600
               TrackBarFreqLow.Value = 29
           Case "07"
               DisplayLowFreq.Text = 700
               TrackBarFreqLow.Value = 43
       End Select

       RS232.WriteLine(CatGainLow)    ' read current low freq gain setting
       buffr = RS232.ReadLine()
       ' Gain takes three characters so that a sign fits in front of two digits. For example,
       ' "+05" or "-05" gives Val 5 or -5.
       response = Mid$(buffr, 6, 3)
       ' A gain outside -10..10 becomes 0. So does a non-numeric reply, because Val returns 0 for
       ' it and 0 passes the range test.
       If Val(response) < -10 Or Val(response) > 10 Then
           response = 0
       End If
       ' Scales gain -10..10 onto -MaxAmplitude..MaxAmplitude. A gain of 5 puts the bar at half of
       ' MaxAmplitude. The product must fall inside the bar's Minimum..Maximum, or setting Value
       ' throws.
       TrackBarGainLow.Value = Val(response) * (Me.MaxAmplitude / 10)
       DisplayLowGain.Text = Val(response)

       RS232.WriteLine(CatBndwLow)  ' read current low freq bandwidth setting
       buffr = RS232.ReadLine()
       response = Mid$(buffr, 6, 2)
       ' A bandwidth outside 1..10 falls back to 5. A non-numeric reply also ends up as 5, because
       ' Val returns 0, which is below 1.
       If Val(response) < 1 Or Val(response) > 10 Then
           response = 5
       End If
       ' Multiplying by 5 spreads 1..10 over bar positions 5..50. For example, a reply of 4 puts
       ' the bar at 20.
       TrackBarQlow.Value = Val(response) * 5
       DisplayLowQ.Text = Val(response)

       RS232.WriteLine(CatFreqMid)    ' read current mid freq setting
       buffr = RS232.ReadLine()
       response = Mid$(buffr, 6, 2)

       ' The mid band uses "00" for 0 and codes "01" to "09" for 700 to 1500 in steps of 100. Its
       ' bar positions run from -43 to 43, roughly symmetric around "05" at 0.
       Select Case response
           Case "00"
               DisplayMidFreq.Text = 0
               TrackBarFreqMid.Value = -50
           Case "01"
               DisplayMidFreq.Text = 700
               TrackBarFreqMid.Value = -43
           Case "02"
               DisplayMidFreq.Text = 800
               TrackBarFreqMid.Value = -33
           Case "03"
               DisplayMidFreq.Text = 900
               TrackBarFreqMid.Value = -22
           Case "04"
               DisplayMidFreq.Text = 1000
               TrackBarFreqMid.Value = -10
           Case "05"
               DisplayMidFreq.Text = 1100
               TrackBarFreqMid.Value = 0
           Case "06"
               DisplayMidFreq.Text = 1200
               TrackBarFreqMid.Value = 10
           Case "07"
               DisplayMidFreq.Text = 1300
               TrackBarFreqMid.Value = 22
           Case "08"
               DisplayMidFreq.Text = 1400
               TrackBarFreqMid.Value = 33
           Case "09"
               DisplayMidFreq.Text = 1500
               TrackBarFreqMid.Value = 43
       End Select

       RS232.WriteLine(CatGainMid)   ' read current mid freq gain setting
       buffr = RS232.ReadLine()
       response = Mid$(buffr, 6, 3)
       If Val(response) < -10 Or Val(response) > 10 Then
           response = 0
       End If
       TrackBarGainMid.Value = Val(response) * (Me.MaxAmplitude / 10)
       DisplayMidGain.Text = Val(response)

       RS232.WriteLine(CatBndwMid)   ' read current mid freq bandwidth setting
       buffr = RS232.ReadLine()
       response = Mid$(buffr, 6, 2)
       If Val(response) < 1 Or Val(response) > 10 Then
           response = 5
       End If
       TrackBarQmid.Value = Val(response) * 5
       DisplayMidQ.Text = Val(response)

       ' Queries the high band frequency, which is parsed the same way as the other bands as a
       ' two-character code at position 6.
       RS232.WriteLine(CatFreqHig)
       buffr = RS232.ReadLine()
       response = Mid$(buffr, 6, 2)

       ' High band codes "01" to "18" cover 1500 to 3200. The top bar positions sit close
       ' together: "17" is 47 and "18" is 48, while most other neighbouring codes are 5 or 6
       ' positions apart.
       Select Case response
           Case "00"
               DisplayHighFreq.Text = 0
               TrackBarFreqHigh.Value = -50
           Case "01"
               DisplayHighFreq.Text = 1500
               TrackBarFreqHigh.Value = -48
           Case "02"
               DisplayHighFreq.Text = 1600
               TrackBarFreqHigh.Value = -43
           Case "03"
               DisplayHighFreq.Text = 1700
               TrackBarFreqHigh.Value = -38
           Case "04"
               DisplayHighFreq.Text = 1800
               TrackBarFreqHigh.Value = -32
           Case "05"
               DisplayHighFreq.Text = 1900
               TrackBarFreqHigh.Value = -27
           Case "06"
               DisplayHighFreq.Text = 2000
               TrackBarFreqHigh.Value = -21
           Case "07"
               DisplayHighFreq.Text = 2100
               TrackBarFreqHigh.Value = -15
           Case "08"
               DisplayHighFreq.Text = 2200
               TrackBarFreqHigh.Value = -10
           Case "09"
               DisplayHighFreq.Text = 2300
               TrackBarFreqHigh.Value = -4
           Case "10"
               DisplayHighFreq.Text = 2400
               TrackBarFreqHigh.Value = 6
           Case "11"
               DisplayHighFreq.Text = 2500
               TrackBarFreqHigh.Value = 12
           Case "12"
               DisplayHighFreq.Text = 2600
               TrackBarFreqHigh.Value = 17
           Case "13"
               DisplayHighFreq.Text = 2700
               TrackBarFreqHigh.Value = 23
           Case "14"
               DisplayHighFreq.Text = 2800
               TrackBarFreqHigh.Value = 29
           Case "15"
               DisplayHighFreq.Text = 2900
               TrackBarFreqHigh.Value = 35
           Case "16"
               DisplayHighFreq.Text = 3000
               TrackBarFreqHigh.Value = 41
           Case "17"
               DisplayHighFreq.Text = 3100
               TrackBarFreqHigh.Value = 47
           Case "18"
               DisplayHighFreq.Text = 3200
               TrackBarFreqHigh.Value = 48
       End Select

       RS232.WriteLine(CatGainHig)  ' read current high freq gain setting
       buffr = RS232.ReadLine()
       response = Mid$(buffr, 6, 3)
       If Val(response) < -10 Or Val(response) > 10 Then
           response = 0
       End If
       TrackBarGainHigh.Value = Val(response) * (Me.MaxAmplitude / 10)
       DisplayHighGain.Text = Val(response)

       RS232.WriteLine(CatBndwHig)   ' read current high freq bandwidth setting
       buffr = RS232.ReadLine()
       response = Mid$(buffr, 6, 2)
       If Val(response) < 1 Or Val(response) > 10 Then
           response = 5
       End If
       TrackBarQhigh.Value = Val(response) * 5
       DisplayHighQ.Text = Val(response)

   End Sub

   ''' <summary>
   ''' Runs the same query sequence and value mappings as ReadCurrentRtxEq. The difference is that
   ''' each frequency Select has a Case Else resetting the band to 0 and bar -50, so after this call
   ''' the frequency controls always reflect the latest reply.
   ''' </summary>
   Public Sub ReadCurrentRtxProcEq()

       Dim buffr As String

       RS232.WriteLine(CatFreqLow)   ' read current low freq setting
       buffr = RS232.ReadLine()
       Dim response As String = Mid$(buffr, 6, 2)

       Select Case response
           Case "00"
               DisplayLowFreq.Text = 0
               TrackBarFreqLow.Value = -50
           Case "01"
               DisplayLowFreq.Text = 100
               TrackBarFreqLow.Value = -42
           Case "02"
               DisplayLowFreq.Text = 200
               TrackBarFreqLow.Value = -26
           Case "03"
               DisplayLowFreq.Text = 300
               TrackBarFreqLow.Value = -12
           Case "04"
               DisplayLowFreq.Text = 400
               TrackBarFreqLow.Value = 1
           Case "05"
               DisplayLowFreq.Text = 500
               TrackBarFreqLow.Value = 15
           Case "06"
               DisplayLowFreq.Text = 600
               TrackBarFreqLow.Value = 29
           Case "07"
               DisplayLowFreq.Text = 700
               TrackBarFreqLow.Value = 43
           ' Any unmatched reply, including an empty or truncated one, is treated exactly like
           ' "00".
           Case Else
               DisplayLowFreq.Text = 0
               TrackBarFreqLow.Value = -50
       End Select

       RS232.WriteLine(CatGainLow)    ' read current low freq gain setting
       buffr = RS232.ReadLine()
       response = Mid$(buffr, 6, 3)
       If Val(response) < -10 Or Val(response) > 10 Then
           response = 0
       End If
       TrackBarGainLow.Value = Val(response) * (Me.MaxAmplitude / 10)
       DisplayLowGain.Text = Val(response)

       RS232.WriteLine(CatBndwLow)  ' read current low freq bandwidth setting
       buffr = RS232.ReadLine()
       response = Mid$(buffr, 6, 2)
       If Val(response) < 1 Or Val(response) > 10 Then
           response = 5
       End If
       TrackBarQlow.Value = Val(response) * 5
       DisplayLowQ.Text = Val(response)

       RS232.WriteLine(CatFreqMid)    ' read current mid freq setting
       buffr = RS232.ReadLine()
       response = Mid$(buffr, 6, 2)

       Select Case response
           Case "00"
               DisplayMidFreq.Text = 0
               TrackBarFreqMid.Value = -50
           Case "01"
               DisplayMidFreq.Text = 700
               TrackBarFreqMid.Value = -43
           Case "02"
               DisplayMidFreq.Text = 800
               TrackBarFreqMid.Value = -33
           Case "03"
               DisplayMidFreq.Text = 900
               TrackBarFreqMid.Value = -22
           Case "04"
               DisplayMidFreq.Text = 1000
               TrackBarFreqMid.Value = -10
           Case "05"
               DisplayMidFreq.Text = 1100
               TrackBarFreqMid.Value = 0
           Case "06"
               DisplayMidFreq.Text = 1200
               TrackBarFreqMid.Value = 10
           Case "07"
               DisplayMidFreq.Text = 1300
               TrackBarFreqMid.Value = 22
           Case "08"
               DisplayMidFreq.Text = 1400
               TrackBarFreqMid.Value = 33
           Case "09"
               DisplayMidFreq.Text = 1500
               TrackBarFreqMid.Value = 43
           ' Same fallback as the low band: an unrecognised mid code shows 0 with the bar at -50.
           Case Else
               DisplayMidFreq.Text = 0
               TrackBarFreqMid.Value = -50
       End Select

       RS232.WriteLine(CatGainMid)   ' read current mid freq gain setting
       buffr = RS232.ReadLine()
       response = Mid$(buffr, 6, 3)
       If Val(response) < -10 Or Val(response) > 10 Then
           response = 0
       End If
       TrackBarGainMid.Value = Val(response) * (Me.MaxAmplitude / 10)
       DisplayMidGain.Text = Val(response)

       RS232.WriteLine(CatBndwMid)   ' read current mid freq bandwidth setting
       buffr = RS232.ReadLine()
       response = Mid$(buffr, 6, 2)
       If Val(response) < 1 Or Val(response) > 10 Then
           response = 5
       End If
       TrackBarQmid.Value = Val(response) * 5
       DisplayMidQ.Text = Val(response)

       RS232.WriteLine(CatFreqHig)
       buffr = RS232.ReadLine()
       response = Mid$(buffr, 6, 2)

       Select Case response
           Case "00"
               DisplayHighFreq.Text = 0
               TrackBarFreqHigh.Value = -50
           Case "01"
               DisplayHighFreq.Text = 1500
               TrackBarFreqHigh.Value = -48
           Case "02"
               DisplayHighFreq.Text = 1600
               TrackBarFreqHigh.Value = -43
           Case "03"
               DisplayHighFreq.Text = 1700
               TrackBarFreqHigh.Value = -38
           Case "04"
               DisplayHighFreq.Text = 1800
               TrackBarFreqHigh.Value = -32
           Case "05"
               DisplayHighFreq.Text = 1900
               TrackBarFreqHigh.Value = -27
           Case "06"
               DisplayHighFreq.Text = 2000
               TrackBarFreqHigh.Value = -21
           Case "07"
               DisplayHighFreq.Text = 2100
               TrackBarFreqHigh.Value = -15
           Case "08"
               DisplayHighFreq.Text = 2200
               TrackBarFreqHigh.Value = -10
           Case "09"
               DisplayHighFreq.Text = 2300
               TrackBarFreqHigh.Value = -4
           Case "10"
               DisplayHighFreq.Text = 2400
               TrackBarFreqHigh.Value = 6
           Case "11"
               DisplayHighFreq.Text = 2500
               TrackBarFreqHigh.Value = 12
           Case "12"
               DisplayHighFreq.Text = 2600
               TrackBarFreqHigh.Value = 17
           Case "13"
               DisplayHighFreq.Text = 2700
               TrackBarFreqHigh.Value = 23
           Case "14"
               DisplayHighFreq.Text = 2800
               TrackBarFreqHigh.Value = 29
           Case "15"
               DisplayHighFreq.Text = 2900
               TrackBarFreqHigh.Value = 35
           Case "16"
               DisplayHighFreq.Text = 3000
               TrackBarFreqHigh.Value = 41
           Case "17"
               DisplayHighFreq.Text = 3100
               TrackBarFreqHigh.Value = 47
           Case "18"
               DisplayHighFreq.Text = 3200
               TrackBarFreqHigh.Value = 48
           ' Same fallback for the high band, so none of the three frequency bars is left at an
           ' earlier value.
           Case Else
               DisplayHighFreq.Text = 0
               TrackBarFreqHigh.Value = -50
       End Select

       RS232.WriteLine(CatGainHig)  ' read current high freq gain setting
       buffr = RS232.ReadLine()
       response = Mid$(buffr, 6, 3)
       If Val(response) < -10 Or Val(response) > 10 Then
           response = 0
       End If
       TrackBarGainHigh.Value = Val(response) * (Me.MaxAmplitude / 10)
       DisplayHighGain.Text = Val(response)

       RS232.WriteLine(CatBndwHig)   ' read current high freq bandwidth setting
       buffr = RS232.ReadLine()
       response = Mid$(buffr, 6, 2)
       If Val(response) < 1 Or Val(response) > 10 Then
           response = 5
       End If
       TrackBarQhigh.Value = Val(response) * 5
       DisplayHighQ.Text = Val(response)

   End Sub

   'about

   Private Sub AboutButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutButton.Click
       ' Show opens the About box modelessly, so the main form stays usable while it is open.
       AboutBox1.Show()
   End Sub

   ' RTX    TX Only/TX & RX radio button selection

   Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RealTimeOFFRadioButton.CheckedChanged
       ' CheckedChanged fires both when the button becomes checked and when it becomes unchecked,
       ' so either change enables SEND_Button. Nothing in this handler disables it again.
       SEND_Button.Enabled = True
   End Sub

   ' RTX    Tx Drive Level

   Private Sub TrackBar15_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar15.Scroll
       ' Builds a three-digit level string from the bar value: 7 becomes "007", 42 becomes "042",
       ' and 150 stays "150". The two If tests are exclusive, so at most one pad is added.
       Dim TempCatLevel As String
           TempCatLevel = TrackBar15.Value
           If Val(TempCatLevel) < 10 Then
               TempCatLevel = "00" & TempCatLevel
           End If
           If Val(TempCatLevel) >= 10 And Val(TempCatLevel) < 100 Then
               TempCatLevel = "0" & TempCatLevel
           End If
           ' The command prefix depends on TxPlyRadioButton: unchecked sends CatDvTxLvl and
           ' checked sends CatDvPlyLvl, each followed by the padded level. A command goes out on
           ' every Scroll event, not only when the bar is released.
           If TxPlyRadioButton.Checked = False Then
               RS232.WriteLine(CatDvTxLvl & TempCatLevel)  ' RTX    Tx Drive Level
           Else
               RS232.WriteLine(CatDvPlyLvl & TempCatLevel)  ' RTX    Ply Drive Level
           End If
   End Sub

   Private Sub BKINRadioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BKINRadioButton.Click

       ' Toggles break-in by hand based on the current Checked state. Turning it off sends "BI0"
       ' and turning it on sends "BI1". BreakInButton is recoloured together with this button,
       ' white for off and red for on, so both show the same state.
       If BKINRadioButton.Checked = True Then
           BKINRadioButton.Checked = False
           RS232.WriteLine("BI0")
           BKINRadioButton.BackColor = System.Drawing.Color.White
           BreakInButton.BackColor = System.Drawing.Color.White
       Else
           BKINRadioButton.Checked = True
           RS232.WriteLine("BI1")
           BKINRadioButton.BackColor = System.Drawing.Color.Red
           BreakInButton.BackColor = System.Drawing.Color.Red
       End If
   End Sub

End Class
