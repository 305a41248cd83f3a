' Turns clicks and trackbar scrolls on the form into radio command strings, writing each one at
' once as a line through RS232.WriteLine and then updating the form to match. Most commands are a
' prefix held in one of the class's Cat fields followed by a value padded to a fixed width. A few
' use fixed strings, and CurrentRtx switches some formats when it equals "FT 2000". The form reads
' nothing back from the radio here. In the groups of buttons, LightBlue marks the selected choice
' and White the others. That colour is the only record of which choice is active, and the dial
' Enter handler reads it to pick the VFO.
#Region " Option Statements "

Option Explicit On
Option Infer Off

#End Region

#Region " Imports "

Imports System
Imports System.IO.Ports
Imports System.Math
Imports System.Text
Imports System.Diagnostics
Imports System.Threading

Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

Imports ZedGraph

#End Region

Partial Public Class MainForm
    Inherits Form

#Region " VoxDataButton Click "

    ''' <summary>
    ''' Selects data VOX by sending digit 1 on CatVoxOperation. It recolours both the first and the
    ''' second Mic/Data pairs, so the two copies of this choice on the form stay in step whichever
    ''' one was clicked.
    ''' </summary>
    Private Sub VoxDataButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles VoxDataButton.Click
        RS232.WriteLine(CatVoxOperation + "1")
        VoxMicButton.BackColor = Color.White
        VoxDataButton.BackColor = Color.LightBlue
        VoxMicButton2.BackColor = Color.White
        VoxDataButton2.BackColor = Color.LightBlue
    End Sub

    ''' <summary>
    ''' Selects microphone VOX by sending digit 0. It sets the same four colours as
    ''' VoxMicButton2_Click, so either button leaves both pairs showing Mic.
    ''' </summary>
    Private Sub VoxMicButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles VoxMicButton.Click
        RS232.WriteLine(CatVoxOperation + "0")
        VoxMicButton.BackColor = Color.LightBlue
        VoxDataButton.BackColor = Color.White
        VoxMicButton2.BackColor = Color.LightBlue
        VoxDataButton2.BackColor = Color.White
    End Sub

#End Region

#Region " PKT Frequency Offset Trackbar Scroll "

    ''' <summary>
    ''' Sends the packet display offset as a sign and four digits, with each trackbar step worth 10
    ''' Hz. The label shows the same signed string followed by " Hz", so the form shows exactly what
    ''' was sent.
    ''' </summary>
    Private Sub DataDisplayOffsetTrackBar_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles DataDisplayOffsetTrackBar.Scroll

        ' Temp starts as the plain value only so that it can be compared with zero. Every branch
        ' below replaces it with the padded text.
        Dim Temp As String = CStr(DataDisplayOffsetTrackBar.Value)

        ' Temp is a string, so it is converted back to a number for this test. A value of 0 takes
        ' this positive branch and is sent as "+0000".
        If (Temp >= 0) Then

            ' Values from 0 to 9 are formatted straight to four digits. For example, 5 becomes 50
            ' and is sent as "0050".
            If DataDisplayOffsetTrackBar.Value < 10 Then
                Temp = Format(DataDisplayOffsetTrackBar.Value * 10, "0000")
            End If
            ' A value from 10 to 99 gives a three-digit product, which needs one leading zero. For
            ' example, 25 becomes 250 and is sent as "0250".
            If DataDisplayOffsetTrackBar.Value >= 10 And DataDisplayOffsetTrackBar.Value < 100 Then
                Temp = "0" + CStr(DataDisplayOffsetTrackBar.Value * 10)
            End If
            ' A value of 100 or more already gives four digits. For example, 150 is sent as
            ' "1500".
            If DataDisplayOffsetTrackBar.Value >= 100 Then
                Temp = CStr(DataDisplayOffsetTrackBar.Value * 10)
            End If

            ' The positive string carries no sign of its own, so "+" is inserted between the
            ' prefix and the digits.
            RS232.WriteLine(CatPktOffset + "+" + Temp)
            DataOffsetLabel.Text = "+" + Temp + " Hz"

        Else

            ' Negative values mirror the positive padding by working on the absolute product. For
            ' example, -5 gives "-0050", -25 gives "-0250" and -150 gives "-1500", so the sign is
            ' already part of Temp when it is sent below.
            If DataDisplayOffsetTrackBar.Value > -10 Then
                Temp = "-00" + CStr(Abs(DataDisplayOffsetTrackBar.Value * 10))
            End If
            If DataDisplayOffsetTrackBar.Value <= -10 And DataDisplayOffsetTrackBar.Value > -100 Then
                Temp = "-0" + CStr(Abs(DataDisplayOffsetTrackBar.Value * 10))
            End If
            If DataDisplayOffsetTrackBar.Value <= -100 Then
                Temp = "-" + CStr(Abs(DataDisplayOffsetTrackBar.Value * 10))
            End If

            RS232.WriteLine(CatPktOffset + Temp)
            DataOffsetLabel.Text = Temp + " Hz"

        End If

    End Sub

#End Region

#Region " PKT Carrier Point Frequency Trackbar Scroll "

    ''' <summary>
    ''' Applies the same sign and four-digit formatting as the packet offset handler, but sends on
    ''' CatPktCarrier and writes to DataCarrierLabel. For example, a value of -30 is sent as "-0300"
    ''' and shown as "-0300 Hz".
    ''' </summary>
    Private Sub DataCarrierPointFrequencyTrackBar_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles DataCarrierPointFrequencyTrackBar.Scroll

        Dim Temp As String = CStr(DataCarrierPointFrequencyTrackBar.Value)

        If (Temp >= 0) Then

            If DataCarrierPointFrequencyTrackBar.Value < 10 Then
                Temp = Format(DataCarrierPointFrequencyTrackBar.Value * 10, "0000")
            End If
            If DataCarrierPointFrequencyTrackBar.Value >= 10 And DataCarrierPointFrequencyTrackBar.Value < 100 Then
                Temp = "0" + CStr(DataCarrierPointFrequencyTrackBar.Value * 10)
            End If
            If DataCarrierPointFrequencyTrackBar.Value >= 100 Then
                Temp = CStr(DataCarrierPointFrequencyTrackBar.Value * 10)
            End If

            RS232.WriteLine(CatPktCarrier + "+" + Temp)
            DataCarrierLabel.Text = "+" + Temp + " Hz"

        Else

            If DataCarrierPointFrequencyTrackBar.Value > -10 Then
                Temp = "-00" + CStr(Abs(DataCarrierPointFrequencyTrackBar.Value * 10))
            End If
            If DataCarrierPointFrequencyTrackBar.Value <= -10 And DataCarrierPointFrequencyTrackBar.Value > -100 Then
                Temp = "-0" + CStr(Abs(DataCarrierPointFrequencyTrackBar.Value * 10))
            End If
            If DataCarrierPointFrequencyTrackBar.Value <= -100 Then
                Temp = "-" + CStr(Abs(DataCarrierPointFrequencyTrackBar.Value * 10))
            End If

            RS232.WriteLine(CatPktCarrier + Temp)
            DataCarrierLabel.Text = Temp + " Hz"

        End If

    End Sub

#End Region

#Region " Data and RTTY Level Trackbar Scrolls "

    ''' <summary>
    ''' Levels and the data VOX gain go out as three digits, the data VOX delay as four digits at
    ''' 10 ms per step. The labels show what the readers show.
    ''' </summary>
    Private Sub DataLevelInTrackBar_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles DataLevelInTrackBar.Scroll
        ' A value of 7 is sent as "007", but DataInLabel shows the unpadded 7, because the integer
        ' is converted straight into the label text.
        RS232.WriteLine(CatDataInLvl + Format(DataLevelInTrackBar.Value, "000"))
        DataInLabel.Text = DataLevelInTrackBar.Value
    End Sub

    Private Sub DataLevelOutTrackBar_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles DataLevelOutTrackBar.Scroll
        RS232.WriteLine(CatDataOutLvl + Format(DataLevelOutTrackBar.Value, "000"))
        DataOutLabel.Text = DataLevelOutTrackBar.Value
    End Sub

    Private Sub DataVoxDelayTrackBar_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles DataVoxDelayTrackBar.Scroll
        ' A value of 25 is sent as "0250", and the label below shows "250 ms".
        RS232.WriteLine(CatDataVoxDel + Format(DataVoxDelayTrackBar.Value * 10, "0000"))
        DataVoxDelayLabel.Text = (DataVoxDelayTrackBar.Value * 10) & " ms"
    End Sub

    Private Sub DataVoxGainTrackBar_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles DataVoxGainTrackBar.Scroll
        RS232.WriteLine(CatDataVoxGain + Format(DataVoxGainTrackBar.Value, "000"))
        DataVoxGainLabel.Text = DataVoxGainTrackBar.Value
    End Sub

    Private Sub RttyLevelOutTrackBar_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles RttyLevelOutTrackBar.Scroll
        RS232.WriteLine(CatRttyOutLvl + Format(RttyLevelOutTrackBar.Value, "000"))
        RttyOutLabel.Text = RttyLevelOutTrackBar.Value
    End Sub

#End Region

#Region " RTTY Polarity, Tones and Shift Radio Buttons "

    ''' <summary>
    ''' Each radio button sends its digit only when it becomes checked, and only once the tabs are
    ''' shown, so the readers filling them at Connect send nothing.
    ''' </summary>
    Private Sub RttyTxNorRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RttyTxNorRadioButton.CheckedChanged
        ' Polarity, tones and shift each send a single digit after their own prefix. Here TX
        ' normal is 0 and reverse is 1, and the RX, tone and shift buttons follow the same order.
        If TabControl1.Visible And RttyTxNorRadioButton.Checked Then RS232.WriteLine(CatRttyTxPol + "0")
    End Sub

    Private Sub RttyTxRevRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RttyTxRevRadioButton.CheckedChanged
        If TabControl1.Visible And RttyTxRevRadioButton.Checked Then RS232.WriteLine(CatRttyTxPol + "1")
    End Sub

    Private Sub RttyRxNorRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RttyRxNorRadioButton.CheckedChanged
        If TabControl1.Visible And RttyRxNorRadioButton.Checked Then RS232.WriteLine(CatRttyRxPol + "0")
    End Sub

    Private Sub RttyRxRevRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RttyRxRevRadioButton.CheckedChanged
        If TabControl1.Visible And RttyRxRevRadioButton.Checked Then RS232.WriteLine(CatRttyRxPol + "1")
    End Sub

    Private Sub RttyLowTonesRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RttyLowTonesRadioButton.CheckedChanged
        If TabControl1.Visible And RttyLowTonesRadioButton.Checked Then RS232.WriteLine(CatRttyTones + "0")
    End Sub

    Private Sub RttyHighTonesRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RttyHighTonesRadioButton.CheckedChanged
        If TabControl1.Visible And RttyHighTonesRadioButton.Checked Then RS232.WriteLine(CatRttyTones + "1")
    End Sub

    ''' <summary>
    ''' The four shift buttons map in order to the digits 0, 1, 2 and 3 on CatRttyShift. In a radio
    ''' group the button that loses its check also raises CheckedChanged, and its own Checked test
    ''' keeps it from sending.
    ''' </summary>
    Private Sub RttyShiftRadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RttyShiftRadioButton1.CheckedChanged
        If TabControl1.Visible And RttyShiftRadioButton1.Checked Then RS232.WriteLine(CatRttyShift + "0")
    End Sub

    Private Sub RttyShiftRadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RttyShiftRadioButton2.CheckedChanged
        If TabControl1.Visible And RttyShiftRadioButton2.Checked Then RS232.WriteLine(CatRttyShift + "1")
    End Sub

    Private Sub RttyShiftRadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RttyShiftRadioButton3.CheckedChanged
        If TabControl1.Visible And RttyShiftRadioButton3.Checked Then RS232.WriteLine(CatRttyShift + "2")
    End Sub

    Private Sub RttyShiftRadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RttyShiftRadioButton4.CheckedChanged
        If TabControl1.Visible And RttyShiftRadioButton4.Checked Then RS232.WriteLine(CatRttyShift + "3")
    End Sub

#End Region

#Region " BF and RTTY Out VFO Button Clicks "

    ''' <summary>
    ''' FT 2000 only: 0 feeds the output from VFO A, 1 from VFO B.
    ''' </summary>
    Private Sub VfoAbfOutButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles VfoAbfOutButton.Click
        ' Sends a fixed menu string rather than a Cat prefix, so this command does not change with
        ' CurrentRtx. Only the last digit differs between the two buttons.
        RS232.WriteLine("EX0660")
        VfoAbfOutButton.BackColor = Color.LightBlue
        VfoBbfOutButton.BackColor = Color.White
    End Sub

    Private Sub VfoBbfOutButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles VfoBbfOutButton.Click
        RS232.WriteLine("EX0661")
        VfoAbfOutButton.BackColor = Color.White
        VfoBbfOutButton.BackColor = Color.LightBlue
    End Sub

    ''' <summary>
    ''' Works the same way as the BF output pair, with its own fixed string ending in 0 for VFO A
    ''' and 1 for VFO B.
    ''' </summary>
    Private Sub VfoArttyOutButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles VfoArttyOutButton.Click
        RS232.WriteLine("EX0780")
        VfoArttyOutButton.BackColor = Color.LightBlue
        VfoBrttyOutButton.BackColor = Color.White
    End Sub

    Private Sub VfoBrttyOutButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles VfoBrttyOutButton.Click
        RS232.WriteLine("EX0781")
        VfoArttyOutButton.BackColor = Color.White
        VfoBrttyOutButton.BackColor = Color.LightBlue
    End Sub

#End Region

#Region " LSB RX Carrier Frequency Trackbar Scroll "

    ''' <summary>
    ''' Sends the LSB receive carrier as a sign and three digits, with each step worth 10 Hz. Zero
    ''' is handled first, so that it goes out as "+000" and not as a bare "0".
    ''' </summary>
    Private Sub LsbRxCarrierTrackBar_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles LsbRxCarrierTrackBar.Scroll

        Dim Temp As String = CStr(LsbRxCarrierTrackBar.Value)

        ' Temp is the value as text and is converted back to a number here. This branch catches
        ' exactly zero, and the next one catches positive values.
        If (Temp = 0) Then

            RS232.WriteLine(CatLsbRxCarrier + "+000")
            LsbRxCarrierLabel.Text = "+000 Hz"

        ElseIf (Temp > 0) Then

            ' A value from 1 to 9 gives a two-digit product that needs one leading zero. For
            ' example, 5 is sent as "+050". A value of 25 takes the next test and is sent as
            ' "+250".
            If (LsbRxCarrierTrackBar.Value < 10) Then
                Temp = "0" + CStr(LsbRxCarrierTrackBar.Value * 10)
            End If
            If (LsbRxCarrierTrackBar.Value >= 10) Then
                Temp = CStr(LsbRxCarrierTrackBar.Value * 10)
            End If
            RS232.WriteLine(CatLsbRxCarrier + "+" + Temp)
            LsbRxCarrierLabel.Text = "+" + Temp + " Hz"

        Else

            ' Negative values pad their absolute product the same way. For example, -5 gives
            ' "-050" and -25 gives "-250", with the sign already inside Temp.
            If (LsbRxCarrierTrackBar.Value > -10) Then
                Temp = "-0" + CStr(Abs(LsbRxCarrierTrackBar.Value * 10))
            End If
            If (LsbRxCarrierTrackBar.Value <= -10) Then
                Temp = "-" + CStr(Abs(LsbRxCarrierTrackBar.Value * 10))
            End If
            RS232.WriteLine(CatLsbRxCarrier + Temp)
            LsbRxCarrierLabel.Text = Temp + " Hz"

        End If

    End Sub

#End Region

#Region " USB RX Carrier Frequency Trackbar Scroll "

    ''' <summary>
    ''' Uses the same three-digit signed format as the LSB handler, but with CatUsbRxCarrier and
    ''' UsbRxCarrierLabel. Because zero is caught first, the "&gt;= 0" test below only ever sees
    ''' positive values.
    ''' </summary>
    Private Sub UsbRxCarrierTrackBar_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles UsbRxCarrierTrackBar.Scroll

        Dim Temp As String = CStr(UsbRxCarrierTrackBar.Value)

        If (Temp = 0) Then

            RS232.WriteLine(CatUsbRxCarrier + "+000")
            UsbRxCarrierLabel.Text = "+000 Hz"

        ElseIf (Temp >= 0) Then

            ' For example, a value of 3 is sent as "+030" and shown as "+030 Hz".
            If (UsbRxCarrierTrackBar.Value < 10) Then
                Temp = "0" + CStr(UsbRxCarrierTrackBar.Value * 10)
            End If
            If (UsbRxCarrierTrackBar.Value >= 10) Then
                Temp = CStr(UsbRxCarrierTrackBar.Value * 10)
            End If
            RS232.WriteLine(CatUsbRxCarrier + "+" + Temp)
            UsbRxCarrierLabel.Text = "+" + Temp + " Hz"

        Else

            ' For example, -12 has an absolute product of 120 and is sent as "-120".
            If (UsbRxCarrierTrackBar.Value > -10) Then
                Temp = "-0" + CStr(Abs(UsbRxCarrierTrackBar.Value * 10))
            End If
            If (UsbRxCarrierTrackBar.Value <= -10) Then
                Temp = "-" + CStr(Abs(UsbRxCarrierTrackBar.Value * 10))
            End If
            RS232.WriteLine(CatUsbRxCarrier + Temp)
            UsbRxCarrierLabel.Text = Temp + " Hz"

        End If

    End Sub

#End Region

#Region " VOX Gain Trackbar Scroll "

    ''' <summary>
    ''' Sends the VOX gain as "VG" followed by three digits. The label shows the padded text, so the
    ''' form and the radio show the same string.
    ''' </summary>
    Private Sub VoxGainTrackBar_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles VoxGainTrackBar.Scroll

        Dim Temp As String = CStr(VoxGainTrackBar.Value)

        ' Val reads back the unpadded number before the first pad is added. The second test then
        ' sees the padded text, whose numeric value has not changed. For example, 5 becomes "005",
        ' 42 becomes "042" and 150 stays "150".
        If (Val(Temp) < 10) Then
            Temp = "00" + Temp
        End If
        If (Val(Temp) >= 10 And Val(Temp) < 100) Then
            Temp = "0" + Temp
        End If

        RS232.WriteLine("VG" + Temp)

        VoxGainLabel.Text = Temp

    End Sub

#End Region

#Region " VOX Delay Trackbar Scroll "

    ''' <summary>
    ''' The trackbar step is worth 20 ms when CurrentRtx is "FT 2000" and 10 ms for other radios.
    ''' The delay goes out as "VD" followed by four digits, and the label shows the unpadded
    ''' millisecond count.
    ''' </summary>
    Private Sub VoxDelayTrackBar_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles VoxDelayTrackBar.Scroll

        ' No macro feature implemented yet so need to send CAT commands from here

        If CurrentRtx = "FT 2000" Then

            VoxDelayLabel.Text = CStr(VoxDelayTrackBar.Value * 20) + " ms"

            Dim txtRealVoxDelay As String
            txtRealVoxDelay = CStr(VoxDelayTrackBar.Value * 20)

            ' In this branch every product is a multiple of 20. For example, a value of 3 gives
            ' 60, which is sent as "VD0060". A value of 10 gives 200, sent as "VD0200", and a
            ' value of 60 gives 1200, which is sent as it stands.
            If (Val(txtRealVoxDelay) > 10 And Val(txtRealVoxDelay) < 100) Then
                txtRealVoxDelay = "00" + txtRealVoxDelay
            End If
            If (Val(txtRealVoxDelay) >= 100 And Val(txtRealVoxDelay) < 1000) Then
                txtRealVoxDelay = "0" + txtRealVoxDelay
            End If

            RS232.WriteLine("VD" + txtRealVoxDelay)

        Else

            VoxDelayLabel.Text = CStr(VoxDelayTrackBar.Value * 10) + " ms"

            Dim txtRealVoxDelay As String
            txtRealVoxDelay = CStr(VoxDelayTrackBar.Value * 10)

            ' For example, a value of 5 gives 50, which is sent as "VD0050". A value of 25 gives
            ' 250, sent as "VD0250", and products from 1000 upward get no padding.
            If (Val(txtRealVoxDelay) >= 10 And Val(txtRealVoxDelay) < 100) Then
                txtRealVoxDelay = "00" + txtRealVoxDelay
            End If
            If (Val(txtRealVoxDelay) >= 100 And Val(txtRealVoxDelay) < 1000) Then
                txtRealVoxDelay = "0" + txtRealVoxDelay
            End If

            RS232.WriteLine("VD" + txtRealVoxDelay)

        End If

    End Sub

#End Region

#Region " VOX Mic Button 2 Click "

    ''' <summary>
    ''' Does the same as VoxMicButton_Click, sending digit 0 and recolouring all four buttons, so
    ''' both Mic/Data pairs agree.
    ''' </summary>
    Private Sub VoxMicButton2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles VoxMicButton2.Click
        RS232.WriteLine(CatVoxOperation + "0")
        VoxMicButton.BackColor = Color.LightBlue
        VoxDataButton.BackColor = Color.White
        VoxMicButton2.BackColor = Color.LightBlue
        VoxDataButton2.BackColor = Color.White
    End Sub

#End Region

#Region " VOX Data Button 2 Click "

    ''' <summary>
    ''' Does the same as VoxDataButton_Click, sending digit 1 and recolouring all four buttons.
    ''' </summary>
    Private Sub VoxDataButton2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles VoxDataButton2.Click
        RS232.WriteLine(CatVoxOperation + "1")
        VoxMicButton.BackColor = Color.White
        VoxDataButton.BackColor = Color.LightBlue
        VoxMicButton2.BackColor = Color.White
        VoxDataButton2.BackColor = Color.LightBlue
    End Sub

#End Region

#Region " VOX On Button Click "

    ''' <summary>
    ''' Turning VOX on also lights VoxButton, so that control reflects the state even though it was
    ''' not the one clicked.
    ''' </summary>
    Private Sub VoxOnButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles VoxOnButton.Click
        RS232.WriteLine("VX1")
        VoxButton.BackColor = Color.LightBlue
        VoxOnButton.BackColor = Color.LightBlue
        VoxOffButton.BackColor = Color.White
    End Sub

#End Region

#Region " VOX Off Button Click "

    ''' <summary>
    ''' Sends VOX off and clears VoxButton along with the on button, keeping all three in agreement.
    ''' </summary>
    Private Sub VoxOffButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles VoxOffButton.Click
        RS232.WriteLine("VX0")
        VoxButton.BackColor = Color.White
        VoxOnButton.BackColor = Color.White
        VoxOffButton.BackColor = Color.LightBlue
    End Sub

#End Region

#Region " VOX Anti Trip Trackbar Scroll "

    ''' <summary>
    ''' Pads the anti-trip value to three digits in the same way as the VOX gain handler. For
    ''' example, 8 is sent as "008" on CatVoxAnti, and the label shows the padded text.
    ''' </summary>
    Private Sub VoxAntiTrackBar_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles VoxAntiTrackBar.Scroll

        Dim Temp As String = CStr(VoxAntiTrackBar.Value)

        If (Val(Temp) < 10) Then
            Temp = "00" + Temp
        End If
        If (Val(Temp) >= 10 And Val(Temp) < 100) Then
            Temp = "0" + Temp
        End If

        RS232.WriteLine(CatVoxAnti + Temp)
        VoxAntiLabel.Text = Temp

    End Sub

#End Region

#Region " Headphone Buttons "

    ''' <summary>
    ''' The three headphone buttons send fixed strings that differ only in the last digit, 0, 1 or
    ''' 2, in button order. Each one lights itself and clears the other two.
    ''' </summary>
    Private Sub HeadphoneButton0_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HeadphoneButton0.Click
        RS232.WriteLine("EX0890")
        HeadphoneButton0.BackColor = Color.LightBlue
        HeadphoneButton1.BackColor = Color.White
        HeadphoneButton2.BackColor = Color.White
    End Sub

    Private Sub HeadphoneButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HeadphoneButton1.Click
        RS232.WriteLine("EX0891")
        HeadphoneButton0.BackColor = Color.White
        HeadphoneButton1.BackColor = Color.LightBlue
        HeadphoneButton2.BackColor = Color.White
    End Sub

    Private Sub HeadphoneButton2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HeadphoneButton2.Click
        RS232.WriteLine("EX0892")
        HeadphoneButton0.BackColor = Color.White
        HeadphoneButton1.BackColor = Color.White
        HeadphoneButton2.BackColor = Color.LightBlue
    End Sub

#End Region


#Region " Dial Step Button Clicks "

    ''' <summary>
    ''' The dial step buttons send digits 0, 1 and 2 in order on CatDialStep. The colours record the
    ''' choice, because nothing is read back from the radio.
    ''' </summary>
    Private Sub DialStepButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DialStepButton1.Click
        RS232.WriteLine(CatDialStep + "0")
        DialStepButton1.BackColor = Color.LightBlue
        DialStepButton2.BackColor = Color.White
        DialStepButton3.BackColor = Color.White
    End Sub

    Private Sub DialStepButton2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DialStepButton2.Click
        RS232.WriteLine(CatDialStep + "1")
        DialStepButton1.BackColor = Color.White
        DialStepButton2.BackColor = Color.LightBlue
        DialStepButton3.BackColor = Color.White
    End Sub

    Private Sub DialStepButton3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DialStepButton3.Click
        RS232.WriteLine(CatDialStep + "2")
        DialStepButton1.BackColor = Color.White
        DialStepButton2.BackColor = Color.White
        DialStepButton3.BackColor = Color.LightBlue
    End Sub

#End Region

#Region " Power Button clicks "

    ''' <summary>
    ''' The four power buttons send fixed strings whose last digit is the button's index, from 0 to
    ''' 3. Exactly one button is left LightBlue.
    ''' </summary>
    Private Sub PowerButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PowerButton1.Click
        RS232.WriteLine("EX1420")
        PowerButton1.BackColor = Color.LightBlue
        PowerButton2.BackColor = Color.White
        PowerButton3.BackColor = Color.White
        PowerButton4.BackColor = Color.White
    End Sub

    Private Sub PowerButton2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PowerButton2.Click
        RS232.WriteLine("EX1421")
        PowerButton1.BackColor = Color.White
        PowerButton2.BackColor = Color.LightBlue
        PowerButton3.BackColor = Color.White
        PowerButton4.BackColor = Color.White
    End Sub

    Private Sub PowerButton3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PowerButton3.Click
        RS232.WriteLine("EX1422")
        PowerButton1.BackColor = Color.White
        PowerButton2.BackColor = Color.White
        PowerButton3.BackColor = Color.LightBlue
        PowerButton4.BackColor = Color.White
    End Sub

    Private Sub PowerButton4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PowerButton4.Click
        RS232.WriteLine("EX1423")
        PowerButton1.BackColor = Color.White
        PowerButton2.BackColor = Color.White
        PowerButton3.BackColor = Color.White
        PowerButton4.BackColor = Color.LightBlue
    End Sub

#End Region

#Region " Tuner Button clicks "

    ''' <summary>
    ''' The tuner buttons follow the same pattern as the power buttons, with fixed strings ending in
    ''' 0 to 3.
    ''' </summary>
    Private Sub TunerButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TunerButton1.Click
        RS232.WriteLine("EX1450")
        TunerButton1.BackColor = Color.LightBlue
        TunerButton2.BackColor = Color.White
        TunerButton3.BackColor = Color.White
        TunerButton4.BackColor = Color.White
    End Sub

    Private Sub TunerButton2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TunerButton2.Click
        RS232.WriteLine("EX1451")
        TunerButton1.BackColor = Color.White
        TunerButton2.BackColor = Color.LightBlue
        TunerButton3.BackColor = Color.White
        TunerButton4.BackColor = Color.White
    End Sub

    Private Sub TunerButton3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TunerButton3.Click
        RS232.WriteLine("EX1452")
        TunerButton1.BackColor = Color.White
        TunerButton2.BackColor = Color.White
        TunerButton3.BackColor = Color.LightBlue
        TunerButton4.BackColor = Color.White
    End Sub

    Private Sub TunerButton4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TunerButton4.Click
        RS232.WriteLine("EX1453")
        TunerButton1.BackColor = Color.White
        TunerButton2.BackColor = Color.White
        TunerButton3.BackColor = Color.White
        TunerButton4.BackColor = Color.LightBlue
    End Sub

#End Region

#Region " Antenna Switch Logic Button clicks "

    ''' <summary>
    ''' Sends digit 0 on CatAntLogic for the band choice. AntStackButton_Click sends 1.
    ''' </summary>
    Private Sub AntBandButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AntBandButton.Click
        RS232.WriteLine(CatAntLogic + "0")
        AntBandButton.BackColor = Color.LightBlue
        AntStackButton.BackColor = Color.White
    End Sub

    Private Sub AntStackButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AntStackButton.Click
        RS232.WriteLine(CatAntLogic + "1")
        AntBandButton.BackColor = Color.White
        AntStackButton.BackColor = Color.LightBlue
    End Sub

#End Region

#Region " Tx Timeout Button clicks "

    ''' <summary>
    ''' The seven timeout buttons send a one-digit index from 0 to 6 when CurrentRtx is "FT 2000".
    ''' For other radios they send two digits, from "00" to "30" in steps of 5, so button 3 sends
    ''' "15".
    ''' </summary>
    Private Sub TimeoutButton0_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TimeoutButton0.Click

        If CurrentRtx = "FT 2000" Then
            RS232.WriteLine(CatTxTimeOut + "0")
        Else
            RS232.WriteLine(CatTxTimeOut + "00")
        End If

        TimeoutButton0.BackColor = Color.LightBlue
        TimeoutButton1.BackColor = Color.White
        TimeoutButton2.BackColor = Color.White
        TimeoutButton3.BackColor = Color.White
        TimeoutButton4.BackColor = Color.White
        TimeoutButton5.BackColor = Color.White
        TimeoutButton6.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Sends "1" on the FT 2000 and "05" on other radios, then lights only this button of the
    ''' seven.
    ''' </summary>
    Private Sub TimeoutButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TimeoutButton1.Click

        If CurrentRtx = "FT 2000" Then
            RS232.WriteLine(CatTxTimeOut + "1")
        Else
            RS232.WriteLine(CatTxTimeOut + "05")
        End If

        TimeoutButton0.BackColor = Color.White
        TimeoutButton1.BackColor = Color.LightBlue
        TimeoutButton2.BackColor = Color.White
        TimeoutButton3.BackColor = Color.White
        TimeoutButton4.BackColor = Color.White
        TimeoutButton5.BackColor = Color.White
        TimeoutButton6.BackColor = Color.White
    End Sub

    Private Sub TimeoutButton2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TimeoutButton2.Click

        If CurrentRtx = "FT 2000" Then
            RS232.WriteLine(CatTxTimeOut + "2")
        Else
            RS232.WriteLine(CatTxTimeOut + "10")
        End If

        TimeoutButton0.BackColor = Color.White
        TimeoutButton1.BackColor = Color.White
        TimeoutButton2.BackColor = Color.LightBlue
        TimeoutButton3.BackColor = Color.White
        TimeoutButton4.BackColor = Color.White
        TimeoutButton5.BackColor = Color.White
        TimeoutButton6.BackColor = Color.White
    End Sub

    Private Sub TimeoutButton3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TimeoutButton3.Click

        If CurrentRtx = "FT 2000" Then
            RS232.WriteLine(CatTxTimeOut + "3")
        Else
            RS232.WriteLine(CatTxTimeOut + "15")
        End If

        TimeoutButton0.BackColor = Color.White
        TimeoutButton1.BackColor = Color.White
        TimeoutButton2.BackColor = Color.White
        TimeoutButton3.BackColor = Color.LightBlue
        TimeoutButton4.BackColor = Color.White
        TimeoutButton5.BackColor = Color.White
        TimeoutButton6.BackColor = Color.White
    End Sub

    Private Sub TimeoutButton4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TimeoutButton4.Click

        If CurrentRtx = "FT 2000" Then
            RS232.WriteLine(CatTxTimeOut + "4")
        Else
            RS232.WriteLine(CatTxTimeOut + "20")
        End If

        TimeoutButton0.BackColor = Color.White
        TimeoutButton1.BackColor = Color.White
        TimeoutButton2.BackColor = Color.White
        TimeoutButton3.BackColor = Color.White
        TimeoutButton4.BackColor = Color.LightBlue
        TimeoutButton5.BackColor = Color.White
        TimeoutButton6.BackColor = Color.White
    End Sub

    Private Sub TimeoutButton5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TimeoutButton5.Click

        If CurrentRtx = "FT 2000" Then
            RS232.WriteLine(CatTxTimeOut + "5")
        Else
            RS232.WriteLine(CatTxTimeOut + "25")
        End If

        TimeoutButton0.BackColor = Color.White
        TimeoutButton1.BackColor = Color.White
        TimeoutButton2.BackColor = Color.White
        TimeoutButton3.BackColor = Color.White
        TimeoutButton4.BackColor = Color.White
        TimeoutButton5.BackColor = Color.LightBlue
        TimeoutButton6.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' The last button sends "6" on the FT 2000 and "30" on other radios.
    ''' </summary>
    Private Sub TimeoutButton6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TimeoutButton6.Click

        If CurrentRtx = "FT 2000" Then
            RS232.WriteLine(CatTxTimeOut + "6")
        Else
            RS232.WriteLine(CatTxTimeOut + "30")
        End If

        TimeoutButton0.BackColor = Color.White
        TimeoutButton1.BackColor = Color.White
        TimeoutButton2.BackColor = Color.White
        TimeoutButton3.BackColor = Color.White
        TimeoutButton4.BackColor = Color.White
        TimeoutButton5.BackColor = Color.White
        TimeoutButton6.BackColor = Color.LightBlue
    End Sub

#End Region

#Region " Quick Split Button Click "

    ''' <summary>
    ''' Sends the bare "QS" command with no value. No button colour changes, so the form keeps no
    ''' state for it.
    ''' </summary>
    Private Sub QuickSplitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles QuickSplitButton.Click
        RS232.WriteLine("QS")
    End Sub

#End Region

#Region " Tx Watch Button Click "

    Private Sub TxWatchButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TxWatchButton.Click

    End Sub

#End Region

#Region " Dial Number Input Buttons "

    ''' <summary>
    ''' The keypad holds at most 7 digits. A digit pressed when 7 or more are already present (a
    ''' padded entry leaves 8) starts a new entry instead of extending the old one.
    ''' </summary>
    Private Sub DialButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DialButton1.Click
        ' A digit pressed on a full entry clears the box first, so the key starts a new entry
        ' rather than making the text longer.
        If (Len(DialFreqMaskedTextBox.Text) >= 7) Then
            DialFreqMaskedTextBox.Clear()
        End If
        DialFreqMaskedTextBox.AppendText("1")
    End Sub

    Private Sub DialButton2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DialButton2.Click
        If (Len(DialFreqMaskedTextBox.Text) >= 7) Then
            DialFreqMaskedTextBox.Clear()
        End If
        DialFreqMaskedTextBox.AppendText("2")
    End Sub

    Private Sub DialButton3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DialButton3.Click
        If (Len(DialFreqMaskedTextBox.Text) >= 7) Then
            DialFreqMaskedTextBox.Clear()
        End If
        DialFreqMaskedTextBox.AppendText("3")
    End Sub

    Private Sub DialButton4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DialButton4.Click
        If (Len(DialFreqMaskedTextBox.Text) >= 7) Then
            DialFreqMaskedTextBox.Clear()
        End If
        DialFreqMaskedTextBox.AppendText("4")
    End Sub

    Private Sub DialButton5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DialButton5.Click
        If (Len(DialFreqMaskedTextBox.Text) >= 7) Then
            DialFreqMaskedTextBox.Clear()
        End If
        DialFreqMaskedTextBox.AppendText("5")
    End Sub

    Private Sub DialButton6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DialButton6.Click
        If (Len(DialFreqMaskedTextBox.Text) >= 7) Then
            DialFreqMaskedTextBox.Clear()
        End If
        DialFreqMaskedTextBox.AppendText("6")
    End Sub

    Private Sub DialButton7_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DialButton7.Click
        If (Len(DialFreqMaskedTextBox.Text) >= 7) Then
            DialFreqMaskedTextBox.Clear()
        End If
        DialFreqMaskedTextBox.AppendText("7")
    End Sub

    Private Sub DialButton8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DialButton8.Click
        If (Len(DialFreqMaskedTextBox.Text) >= 7) Then
            DialFreqMaskedTextBox.Clear()
        End If
        DialFreqMaskedTextBox.AppendText("8")
    End Sub

    Private Sub DialButton9_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DialButton9.Click
        If (Len(DialFreqMaskedTextBox.Text) >= 7) Then
            DialFreqMaskedTextBox.Clear()
        End If
        DialFreqMaskedTextBox.AppendText("9")
    End Sub

    Private Sub DialButton0_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DialButton0.Click
        If (Len(DialFreqMaskedTextBox.Text) >= 7) Then
            DialFreqMaskedTextBox.Clear()
        End If
        DialFreqMaskedTextBox.AppendText("0")
    End Sub

#End Region

#Region " Dial Enter Button "

    ''' <summary>
    ''' Sends the typed frequency to VFO A ("FA") or VFO B ("FB") as eight digits. Which VFO is used
    ''' depends only on whether DialButtonA is currently LightBlue. An empty box sends nothing.
    ''' </summary>
    Private Sub DialButtonEnt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DialButtonEnt.Click

        ' This is a template of eight zeros. The typed digits overwrite its left end, so a short
        ' entry is padded on the right.
        Dim Tempstr As String = "00000000"
        Dim Templen As Byte

        Dim FTCat As String

        ' The button colour set by DialButtonA_Click and DialButtonB_Click is the only record of
        ' the selected VFO. If neither button is LightBlue, the command goes to "FB".
        If DialButtonA.BackColor = Color.LightBlue Then
            FTCat = "FA"
        Else
            FTCat = "FB"
        End If

        Templen = CByte(Len(DialFreqMaskedTextBox.Text))

        If Templen > 0 Then

            If Templen < 7 Then
                ' The Mid statement overwrites the first Templen characters in place. For example,
                ' "142" turns "00000000" into "14200000".
                Mid(Tempstr, 1, Templen) = DialFreqMaskedTextBox.Text
                ' The padded eight digits are written back into the box. This is why the next
                ' keypad digit finds 8 characters and starts a fresh entry.
                DialFreqMaskedTextBox.Text = Tempstr
                RS232.WriteLine(FTCat + Tempstr)
            Else
                ' Seven digits get one zero appended to make eight, so "1420000" is sent as
                ' "14200000"; eight digits, as a padded entry leaves them, go as they stand. In
                ' this branch the box text is left unchanged.
                RS232.WriteLine(FTCat + Mid(DialFreqMaskedTextBox.Text + "0", 1, 8))
            End If

        End If

    End Sub

#End Region

#Region " Dial Clear Button "

    ''' <summary>
    ''' Empties the entry without sending anything, so the radio keeps its current frequency.
    ''' </summary>
    Private Sub DialButtonClr_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DialButtonClr.Click
        DialFreqMaskedTextBox.Clear()
    End Sub

#End Region

#Region " Dial Backspace Button "

    Private Sub DialButtonBkspc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DialButtonBkspc.Click
        ' The length check prevents Remove from being called with a start index of -1 on an empty
        ' box.
        If DialFreqMaskedTextBox.Text.Length > 0 Then
            DialFreqMaskedTextBox.Text = DialFreqMaskedTextBox.Text.Remove(DialFreqMaskedTextBox.Text.Length - 1, 1)
        End If
    End Sub

#End Region

#Region " Equalizer help popup box "

    ''' <summary>
    ''' Builds the help text line by line with a StringBuilder and shows it in one message box.
    ''' Blank lines separate the sections on selecting a curve, on gain and frequency, on bandwidth
    ''' with CONTROL held, and on releasing the curve.
    ''' </summary>
    Private Sub OnScreenEditHelpButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OnScreenEditHelpButton.Click

        Dim Mystringbuilder As New System.Text.StringBuilder

        Mystringbuilder.Append("On Screen Equalizer Editing")
        Mystringbuilder.Append(ControlChars.NewLine)
        Mystringbuilder.Append("---------------------------------------")
        Mystringbuilder.Append(ControlChars.NewLine)
        Mystringbuilder.Append("Left click on a curve (red, green or blue one) and hold it down")
        Mystringbuilder.Append(ControlChars.NewLine)
        Mystringbuilder.Append("The selected curve will change its color")
        Mystringbuilder.Append(ControlChars.NewLine)
        Mystringbuilder.Append(ControlChars.NewLine)

        Mystringbuilder.Append("Drag the mouse up : the equalizer will increase the gain")
        Mystringbuilder.Append(ControlChars.NewLine)
        Mystringbuilder.Append("Drag the mouse down : the equalizer will decrease the gain")
        Mystringbuilder.Append(ControlChars.NewLine)
        Mystringbuilder.Append(ControlChars.NewLine)

        Mystringbuilder.Append("Drag the mouse to the left : the equalizer will lower its center frequency")
        Mystringbuilder.Append(ControlChars.NewLine)
        Mystringbuilder.Append("Drag the mouse to the right : the equalizer will increase its center frequency")
        Mystringbuilder.Append(ControlChars.NewLine)
        Mystringbuilder.Append(ControlChars.NewLine)

        Mystringbuilder.Append("While the left mouse button is still pressed:")
        Mystringbuilder.Append(ControlChars.NewLine)
        Mystringbuilder.Append("Push and hold CONTROL key on the keyboard")
        Mystringbuilder.Append(ControlChars.NewLine)
        Mystringbuilder.Append("Drag the mouse to the left : the bandwidth will be wider")
        Mystringbuilder.Append(ControlChars.NewLine)
        Mystringbuilder.Append("Drag the mouse to the right : the bandwidth will be narrowed")
        Mystringbuilder.Append(ControlChars.NewLine)
        Mystringbuilder.Append(ControlChars.NewLine)

        Mystringbuilder.Append("Release the left mouse button, the curve will be sticky")
        Mystringbuilder.Append(ControlChars.NewLine)
        Mystringbuilder.Append("If needed, pcikup another curve and adjust the equalizer")
        Mystringbuilder.Append(ControlChars.NewLine)

        ' MsgBox is modal, so the form does not respond to input until the box is closed.
        MsgBox(Mystringbuilder.ToString)

    End Sub

#End Region

#Region " Dial VFO A Select Button "

    ''' <summary>
    ''' Only recolours the two buttons and sends nothing. The choice takes effect when
    ''' DialButtonEnt_Click reads DialButtonA's colour.
    ''' </summary>
    Private Sub DialButtonA_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DialButtonA.Click
        DialButtonA.BackColor = Color.LightBlue
        DialButtonB.BackColor = Color.White
    End Sub

#End Region

#Region " Dial VFO B Select Button "

    ''' <summary>
    ''' Marks VFO B as the target for the next Enter press. As with VFO A, nothing is sent here.
    ''' </summary>
    Private Sub DialButtonB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DialButtonB.Click
        DialButtonA.BackColor = Color.White
        DialButtonB.BackColor = Color.LightBlue
    End Sub

#End Region

#Region " Band Select Button clicks "

    ''' <summary>
    ''' Each band button sends a fixed "BS" command with two digits. The buttons keep no colour
    ''' state, so the form does not show which band was last chosen.
    ''' </summary>
    Private Sub BandSelButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BandSelButton1.Click
        RS232.WriteLine("BS00")
    End Sub

    Private Sub BandSelButton2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BandSelButton2.Click
        RS232.WriteLine("BS01")
    End Sub

    Private Sub BandSelButton3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BandSelButton3.Click
        ' Button 3 sends "03", so no button here sends "02". From button 3 up to button 10, the
        ' digits equal the button's number.
        RS232.WriteLine("BS03")
    End Sub

    Private Sub BandSelButton4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BandSelButton4.Click
        RS232.WriteLine("BS04")
    End Sub

    Private Sub BandSelButton5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BandSelButton5.Click
        RS232.WriteLine("BS05")
    End Sub

    Private Sub BandSelButton6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BandSelButton6.Click
        RS232.WriteLine("BS06")
    End Sub

    Private Sub BandSelButton7_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BandSelButton7.Click
        RS232.WriteLine("BS07")
    End Sub

    Private Sub BandSelButton8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BandSelButton8.Click
        RS232.WriteLine("BS08")
    End Sub

    Private Sub BandSelButton9_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BandSelButton9.Click
        RS232.WriteLine("BS09")
    End Sub

    Private Sub BandSelButton10_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BandSelButton10.Click
        RS232.WriteLine("BS10")
    End Sub

    ''' <summary>
    ''' The general coverage button sends "11", the next number after the last numbered band button.
    ''' </summary>
    Private Sub BandGenButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BandGenButton.Click
        RS232.WriteLine("BS11")
    End Sub

#End Region


End Class
