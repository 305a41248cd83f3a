' Updates a labelled display and a matching track bar for one of three bands (low, mid, high),
' each with frequency, gain and Q settings. SetCursor finds the target by comparing Fader against
' the CurFreq, CurGain and CurBndw values. Frequencies are looked up in fixed tables, and gain and
' Q are scaled arithmetically. After each frequency update, the bar position is copied into Xa, Xb
' or Xc. Option Strict Off lets the Object arguments be compared and converted at run time.
Option Strict Off
Option Explicit On

Imports System
Imports Microsoft.Win32
Imports ZedGraph
Imports ExtendedDotNET.Controls

Imports C2DPushGraph
Imports AGauge


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fader selects which control to move. EqParameter is either a two-digit index string or a
    ''' numeric value. If nothing matches, the method does nothing.
    ''' </summary>
    Public Sub SetCursor(ByVal Fader As Object, ByVal EqParameter As Object)

        ' Cases are tested in order and only the first match runs, so Fader should equal exactly
        ' one of the Cur values.
        Select Case Fader
            Case CurFreqL
                ' Each frequency case accepts the index string or the frequency itself. For
                ' example, "03" and 300 both show 300 and put the bar at -12. "00" has no numeric
                ' form and sends the bar to its minimum of -50. The bar steps are uneven, so they
                ' cannot be computed from the frequency.
                Select Case EqParameter
                    Case "00"
                        DisplayLowFreq.Text = 0
                        TrackBarFreqLow.Value = -50
                    Case "01", 100
                        DisplayLowFreq.Text = 100
                        TrackBarFreqLow.Value = -42
                    Case "02", 200
                        DisplayLowFreq.Text = 200
                        TrackBarFreqLow.Value = -26
                    Case "03", 300
                        DisplayLowFreq.Text = 300
                        TrackBarFreqLow.Value = -12
                    Case "04", 400
                        DisplayLowFreq.Text = 400
                        TrackBarFreqLow.Value = 1
                    Case "05", 500
                        DisplayLowFreq.Text = 500
                        TrackBarFreqLow.Value = 15
                    Case "06", 600
                        DisplayLowFreq.Text = 600
                        TrackBarFreqLow.Value = 29
                    Case "07", 700
                        DisplayLowFreq.Text = 700
                        TrackBarFreqLow.Value = 43
                End Select
                ' This runs even when no case matched, so Xa then keeps whatever position the bar
                ' already had.
                Xa = TrackBarFreqLow.Value
            Case CurGainL
                ' Gain is scaled by a tenth of MaxAmplitude. If MaxAmplitude were 100, "5" would
                ' become 50. The result must lie inside the bar's Minimum..Maximum, or the
                ' TrackBar throws. The label shows EqParameter unchanged, so "05" stays "05".
                TrackBarGainLow.Value = (Val(EqParameter) * (MaxAmplitude / 10))
                DisplayLowGain.Text = EqParameter
            Case CurBndwL
                ' Q is stored on the bar at five steps per unit. For example, "04" becomes 20,
                ' while the label shows Val's result, 4.
                TrackBarQlow.Value = (Val(EqParameter) * 5)
                DisplayLowQ.Text = Val(EqParameter)
            Case CurFreqM
                ' The mid table runs from 700 at -43 to 1500 at 43. "05"/1100 sits at 0, the bar's
                ' midpoint position.
                Select Case EqParameter
                    Case "00"
                        DisplayMidFreq.Text = 0
                        TrackBarFreqMid.Value = -50
                    Case "01", 700
                        DisplayMidFreq.Text = 700
                        TrackBarFreqMid.Value = -43
                    Case "02", 800
                        DisplayMidFreq.Text = 800
                        TrackBarFreqMid.Value = -33
                    Case "03", 900
                        DisplayMidFreq.Text = 900
                        TrackBarFreqMid.Value = -22
                    Case "04", 1000
                        DisplayMidFreq.Text = 1000
                        TrackBarFreqMid.Value = -10
                    Case "05", 1100
                        DisplayMidFreq.Text = 1100
                        TrackBarFreqMid.Value = 0
                    Case "06", 1200
                        DisplayMidFreq.Text = 1200
                        TrackBarFreqMid.Value = 10
                    Case "07", 1300
                        DisplayMidFreq.Text = 1300
                        TrackBarFreqMid.Value = 22
                    Case "08", 1400
                        DisplayMidFreq.Text = 1400
                        TrackBarFreqMid.Value = 33
                    Case "09", 1500
                        DisplayMidFreq.Text = 1500
                        TrackBarFreqMid.Value = 43
                End Select
                ' As with Xa, Xb is refreshed from the bar even if EqParameter was not in the
                ' table.
                Xb = TrackBarFreqMid.Value
            Case CurGainM
                ' This uses the same MaxAmplitude / 10 scaling as the low band, so all three gain
                ' bars share one range.
                TrackBarGainMid.Value = (Val(EqParameter) * (MaxAmplitude / 10))
                DisplayMidGain.Text = EqParameter
            Case CurBndwM
                ' Q uses the same five-steps-per-unit rule as the low band.
                TrackBarQmid.Value = (Val(EqParameter) * 5)
                DisplayMidQ.Text = Val(EqParameter)
            Case CurFreqH
                ' The high table has nineteen entries, from "00" up to "18"/3200. From "10" on,
                ' the index strings have two significant digits, so their numeric matches are only
                ' the listed frequencies.
                Select Case EqParameter
                    Case "00"
                        DisplayHighFreq.Text = 0
                        TrackBarFreqHigh.Value = -50
                    Case "01", 1500
                        DisplayHighFreq.Text = 1500
                        TrackBarFreqHigh.Value = -48
                    Case "02", 1600
                        DisplayHighFreq.Text = 1600
                        TrackBarFreqHigh.Value = -43
                    Case "03", 1700
                        DisplayHighFreq.Text = 1700
                        TrackBarFreqHigh.Value = -38
                    Case "04", 1800
                        DisplayHighFreq.Text = 1800
                        TrackBarFreqHigh.Value = -32
                    Case "05", 1900
                        DisplayHighFreq.Text = 1900
                        TrackBarFreqHigh.Value = -27
                    Case "06", 2000
                        DisplayHighFreq.Text = 2000
                        TrackBarFreqHigh.Value = -21
                    Case "07", 2100
                        DisplayHighFreq.Text = 2100
                        TrackBarFreqHigh.Value = -15
                    Case "08", 2200
                        DisplayHighFreq.Text = 2200
                        TrackBarFreqHigh.Value = -10
                    Case "09", 2300
                        DisplayHighFreq.Text = 2300
                        TrackBarFreqHigh.Value = -4
                    Case "10", 2400
                        DisplayHighFreq.Text = 2400
                        TrackBarFreqHigh.Value = 6
                    Case "11", 2500
                        DisplayHighFreq.Text = 2500
                        TrackBarFreqHigh.Value = 12
                    Case "12", 2600
                        DisplayHighFreq.Text = 2600
                        TrackBarFreqHigh.Value = 17
                    Case "13", 2700
                        DisplayHighFreq.Text = 2700
                        TrackBarFreqHigh.Value = 23
                    Case "14", 2800
                        DisplayHighFreq.Text = 2800
                        TrackBarFreqHigh.Value = 29
                    Case "15", 2900
                        DisplayHighFreq.Text = 2900
                        TrackBarFreqHigh.Value = 35
                    Case "16", 3000
                        DisplayHighFreq.Text = 3000
                        TrackBarFreqHigh.Value = 41
                    Case "17", 3100
                        DisplayHighFreq.Text = 3100
                        TrackBarFreqHigh.Value = 47
                    ' 3100 and 3200 sit one step apart at 47 and 48. Most other neighbours are
                    ' about five or six steps apart, so the bar barely moves between them.
                    Case "18", 3200
                        DisplayHighFreq.Text = 3200
                        TrackBarFreqHigh.Value = 48
                End Select
                ' Xc records the high bar position the same way Xa and Xb do for the other bands.
                Xc = TrackBarFreqHigh.Value
            Case CurGainH
                ' The high-band gain keeps the raw EqParameter text on its label, like the other
                ' two bands.
                TrackBarGainHigh.Value = (Val(EqParameter) * (MaxAmplitude / 10))
                DisplayHighGain.Text = EqParameter
            Case CurBndwH
                ' Q text goes through Val, so any non-numeric input shows and scales as 0.
                TrackBarQhigh.Value = (Val(EqParameter) * 5)
                DisplayHighQ.Text = Val(EqParameter)
        End Select
    End Sub

End Class
