' Reads the radio's current settings over the serial link and shows them on the form. Each method
' writes one query to RS232, reads a single reply line, cuts a fixed slice out of it with Mid and
' maps it onto controls: the chosen button turns LightBlue and its siblings White, a trackbar and
' its label take a number, or a radio button is checked. All of them share the RS232 port, and a
' few branch on CurrentRtx. Every query is written and its reply read before the next query goes
' out, so replies are consumed in the order they were requested.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Two reply formats are handled. For the model named in the test below, one digit maps
    ''' straight to a button. For other models, a two-digit number is bucketed into ranges of five.
    ''' </summary>
    Public Sub ReadCurrentRtxTxTimeOut()

' The reply must be read straight after this write so that it pairs with this query and not with a
' later one.
RS232.WriteLine(CatTxTimeOut)

Dim tmp As String = RS232.ReadLine()

    ' Comparing CurrentRtx with a literal model string picks the parsing branch; the string must
    ' match exactly.
    If CurrentRtx = "FT 2000" Then
    ' Skips the five-character reply prefix and reads one character. A character outside 0 to 6
    ' matches no case and leaves all seven buttons as they were.
    Select Case VB.Mid(tmp, 6, 1)
            Case "0"
    TimeoutButton0.BackColor = Color.LightBlue
    TimeoutButton1.BackColor = Color.White
    TimeoutButton2.BackColor = Color.White
    TimeoutButton3.BackColor = Color.White
    TimeoutButton4.BackColor = Color.White
    TimeoutButton5.BackColor = Color.White
    TimeoutButton6.BackColor = Color.White   

    Case "1"
    TimeoutButton0.BackColor = Color.White
    TimeoutButton1.BackColor = Color.LightBlue
    TimeoutButton2.BackColor = Color.White
    TimeoutButton3.BackColor = Color.White
    TimeoutButton4.BackColor = Color.White
    TimeoutButton5.BackColor = Color.White
    TimeoutButton6.BackColor = Color.White 

    Case "2"
    TimeoutButton0.BackColor = Color.White
    TimeoutButton1.BackColor = Color.White
    TimeoutButton2.BackColor = Color.LightBlue
    TimeoutButton3.BackColor = Color.White
    TimeoutButton4.BackColor = Color.White
    TimeoutButton5.BackColor = Color.White
    TimeoutButton6.BackColor = Color.White 

    Case "3"
    TimeoutButton0.BackColor = Color.White
    TimeoutButton1.BackColor = Color.White
    TimeoutButton2.BackColor = Color.White
    TimeoutButton3.BackColor = Color.LightBlue
    TimeoutButton4.BackColor = Color.White
    TimeoutButton5.BackColor = Color.White
    TimeoutButton6.BackColor = Color.White 

    Case "4"
    TimeoutButton0.BackColor = Color.White
    TimeoutButton1.BackColor = Color.White
    TimeoutButton2.BackColor = Color.White
    TimeoutButton3.BackColor = Color.White
    TimeoutButton4.BackColor = Color.LightBlue
    TimeoutButton5.BackColor = Color.White
    TimeoutButton6.BackColor = Color.White

   Case "5"
    TimeoutButton0.BackColor = Color.White
    TimeoutButton1.BackColor = Color.White
    TimeoutButton2.BackColor = Color.White
    TimeoutButton3.BackColor = Color.White
    TimeoutButton4.BackColor = Color.White
    TimeoutButton5.BackColor = Color.LightBlue
    TimeoutButton6.BackColor = Color.White

    Case "6"
    TimeoutButton0.BackColor = Color.White
    TimeoutButton1.BackColor = Color.White
    TimeoutButton2.BackColor = Color.White
    TimeoutButton3.BackColor = Color.White
    TimeoutButton4.BackColor = Color.White
    TimeoutButton5.BackColor = Color.White
    TimeoutButton6.BackColor = Color.LightBlue
        End Select
    Else
    ' Val of two characters gives the number. For example, the digits "12" give 12, which falls in
    ' 11 To 15 and highlights TimeoutButton3. A value above 30 matches no case, so nothing
    ' changes.
    Select Case VB.Val(VB.Mid(tmp, 6, 2))
            Case 0
    TimeoutButton0.BackColor = Color.LightBlue
    TimeoutButton1.BackColor = Color.White
    TimeoutButton2.BackColor = Color.White
    TimeoutButton3.BackColor = Color.White
    TimeoutButton4.BackColor = Color.White
    TimeoutButton5.BackColor = Color.White
    TimeoutButton6.BackColor = Color.White  
    
    Case 1 To 5
    TimeoutButton0.BackColor = Color.White
    TimeoutButton1.BackColor = Color.LightBlue
    TimeoutButton2.BackColor = Color.White
    TimeoutButton3.BackColor = Color.White
    TimeoutButton4.BackColor = Color.White
    TimeoutButton5.BackColor = Color.White
    TimeoutButton6.BackColor = Color.White  
    
    Case 6 To 10
    TimeoutButton0.BackColor = Color.White
    TimeoutButton1.BackColor = Color.White
    TimeoutButton2.BackColor = Color.LightBlue
    TimeoutButton3.BackColor = Color.White
    TimeoutButton4.BackColor = Color.White
    TimeoutButton5.BackColor = Color.White
    TimeoutButton6.BackColor = Color.White  
    
    Case 11 To 15
    TimeoutButton0.BackColor = Color.White
    TimeoutButton1.BackColor = Color.White
    TimeoutButton2.BackColor = Color.White
    TimeoutButton3.BackColor = Color.LightBlue
    TimeoutButton4.BackColor = Color.White
    TimeoutButton5.BackColor = Color.White
    TimeoutButton6.BackColor = Color.White  

    Case 16 To 20
    TimeoutButton0.BackColor = Color.White
    TimeoutButton1.BackColor = Color.White
    TimeoutButton2.BackColor = Color.White
    TimeoutButton3.BackColor = Color.White
    TimeoutButton4.BackColor = Color.LightBlue
    TimeoutButton5.BackColor = Color.White
    TimeoutButton6.BackColor = Color.White  

    Case 21 To 25
    TimeoutButton0.BackColor = Color.White
    TimeoutButton1.BackColor = Color.White
    TimeoutButton2.BackColor = Color.White
    TimeoutButton3.BackColor = Color.White
    TimeoutButton4.BackColor = Color.White
    TimeoutButton5.BackColor = Color.LightBlue
    TimeoutButton6.BackColor = Color.White  
    
    Case 26 To 30
    TimeoutButton0.BackColor = Color.White
    TimeoutButton1.BackColor = Color.White
    TimeoutButton2.BackColor = Color.White
    TimeoutButton3.BackColor = Color.White
    TimeoutButton4.BackColor = Color.White
    TimeoutButton5.BackColor = Color.White
    TimeoutButton6.BackColor = Color.LightBlue 

        End Select
  End If  
End Sub
''' <summary>
''' There are only two states. Digit 0 selects the band button, and any other reply selects the
''' stack button.
''' </summary>
Public Sub ReadCurrentAntLogic() 

RS232.WriteLine(CatAntLogic)

Dim tmp As String = RS232.ReadLine()

    Select Case VB.Mid(tmp, 6, 1)
            Case "0"
    AntBandButton.BackColor = Color.LightBlue
    AntStackButton.BackColor = Color.White

    ' Case Else catches every other character, so even a malformed reply highlights the stack
    ' button.
    Case Else
    AntBandButton.BackColor = Color.White
    AntStackButton.BackColor = Color.LightBlue

        End Select
        
    End Sub
    ''' <summary>
    ''' Queries two settings one after the other, each with its own literal command and each mapped
    ''' onto its own group of four buttons.
    ''' </summary>
    Public Sub ReadCurrentRtxMaxPower()

RS232.WriteLine("EX142")

Dim tmp As String = RS232.ReadLine()

    Select Case VB.Mid(tmp, 6, 1)
            Case "0"
    PowerButton1.BackColor = Color.LightBlue
    PowerButton2.BackColor = Color.White
    PowerButton3.BackColor = Color.White
    PowerButton4.BackColor = Color.White   

    Case "1"
    PowerButton1.BackColor = Color.White
    PowerButton2.BackColor = Color.LightBlue
    PowerButton3.BackColor = Color.White
    PowerButton4.BackColor = Color.White 

    Case "2"
    PowerButton1.BackColor = Color.White
    PowerButton2.BackColor = Color.White
    PowerButton3.BackColor = Color.LightBlue
    PowerButton4.BackColor = Color.White

    Case "3"
    PowerButton1.BackColor = Color.White
    PowerButton2.BackColor = Color.White
    PowerButton3.BackColor = Color.White
    PowerButton4.BackColor = Color.LightBlue

        End Select

' The second query goes out only after the first reply has been read, so the two replies cannot
' swap.
RS232.WriteLine("EX145")

tmp = RS232.ReadLine()

    ' As in the first group, a character outside 0 to 3 leaves the tuner buttons unchanged.
    Select Case VB.Mid(tmp, 6, 1)
            Case "0"
    TunerButton1.BackColor = Color.LightBlue
    TunerButton2.BackColor = Color.White
    TunerButton3.BackColor = Color.White
    TunerButton4.BackColor = Color.White   

    Case "1"
    TunerButton1.BackColor = Color.White
    TunerButton2.BackColor = Color.LightBlue
    TunerButton3.BackColor = Color.White
    TunerButton4.BackColor = Color.White 

    Case "2"
    TunerButton1.BackColor = Color.White
    TunerButton2.BackColor = Color.White
    TunerButton3.BackColor = Color.LightBlue
    TunerButton4.BackColor = Color.White

    Case "3"
    TunerButton1.BackColor = Color.White
    TunerButton2.BackColor = Color.White
    TunerButton3.BackColor = Color.White
    TunerButton4.BackColor = Color.LightBlue

        End Select
 
    End Sub
''' <summary>
''' One digit picks one of three dial-step buttons. Any other character leaves them unchanged.
''' </summary>
Public Sub ReadCurrentRtxDialStep()

RS232.WriteLine(CatDialStep)

Dim tmp As String = RS232.ReadLine()

    Select Case VB.Mid(tmp, 6, 1)
            Case "0"
    DialStepButton1.BackColor = Color.LightBlue
    DialStepButton2.BackColor = Color.White
    DialStepButton3.BackColor = Color.White

    Case "1"
    DialStepButton1.BackColor = Color.White
    DialStepButton2.BackColor = Color.LightBlue
    DialStepButton3.BackColor = Color.White

    Case "2"
    DialStepButton1.BackColor = Color.White
    DialStepButton2.BackColor = Color.White
    DialStepButton3.BackColor = Color.LightBlue

        End Select

    End Sub

''' <summary>
''' One digit picks one of three headphone buttons, using the same highlight-one-clear-the-rest
''' pattern.
''' </summary>
Public Sub ReadCurrentRtxHeadphones()

RS232.WriteLine("EX089")

Dim tmp As String = RS232.ReadLine()

    Select Case VB.Mid(tmp, 6, 1)
            Case "0"
    HeadphoneButton0.BackColor = Color.LightBlue
    HeadphoneButton1.BackColor = Color.White
    HeadphoneButton2.BackColor = Color.White

    Case "1"
    HeadphoneButton0.BackColor = Color.White
    HeadphoneButton1.BackColor = Color.LightBlue
    HeadphoneButton2.BackColor = Color.White
    
    Case "2"
    HeadphoneButton0.BackColor = Color.White
    HeadphoneButton1.BackColor = Color.White
    HeadphoneButton2.BackColor = Color.LightBlue

        End Select

    End Sub

    ''' <summary>
    ''' Reads the LSB and then the USB carrier value. Each is a four-digit number that drives both a
    ''' trackbar and its label.
    ''' </summary>
    Public Sub ReadCurrentRtxLsbUsbRxCarrier()

    RS232.WriteLine(CatLsbRxCarrier)

Dim tmp As String = RS232.ReadLine()

    ' The trackbar counts in tens of hertz. For example, "1500" becomes 150. CInt rounds halves to
    ' even, so 1505 also gives 150. A value outside the trackbar's Minimum to Maximum range makes
    ' the assignment throw.
    LsbRxCarrierTrackBar.Value = CInt(VB.Val(VB.Mid(tmp, 6, 4)) / 10)
    ' The label shows the raw reply value, not the rounded trackbar value, so both can differ by a
    ' few hertz.
    LsbRxCarrierLabel.Text = VB.Val(VB.Mid(tmp, 6, 4)) & " Hz"
    
    ' The USB side repeats the same parse on a fresh reply.
    RS232.WriteLine(CatUsbRxCarrier)

tmp = RS232.ReadLine()

    UsbRxCarrierTrackBar.Value = CInt(VB.Val(VB.Mid(tmp, 6, 4)) / 10)
    UsbRxCarrierLabel.Text = VB.Val(VB.Mid(tmp, 6, 4)) & " Hz"

    End Sub

''' <summary>
''' Same scaling as the carrier readers, but with a five-digit field.
''' </summary>
Public Sub ReadCurrentRtxPktCarrier()

RS232.WriteLine(CatPktCarrier)

Dim tmp As String = RS232.ReadLine()

' For example, "01500" gives Val 1500, so the trackbar is 150 and the label reads "1500 Hz".
DataCarrierPointFrequencyTrackBar.Value = CInt(VB.Val(VB.Mid(tmp, 6, 5)) / 10)
DataCarrierLabel.Text = VB.Val(VB.Mid(tmp, 6, 5)) & " Hz"

    End Sub
    
''' <summary>
''' Five-digit field scaled by ten for the trackbar. The label keeps the unscaled value.
''' </summary>
Public Sub ReadCurrentRtxPktOffset()

RS232.WriteLine(CatPktOffset)

Dim tmp As String = RS232.ReadLine()

    
DataDisplayOffsetTrackBar.Value = CInt(VB.Val(VB.Mid(tmp, 6, 5)) / 10)
DataOffsetLabel.Text = VB.Val(VB.Mid(tmp, 6, 5)) & " Hz"

End Sub

    ''' <summary>
    ''' Four queries in a fixed order, each answered before the next is sent: TX polarity, RX
    ''' polarity, tones and shift.
    ''' </summary>
    Public Sub ReadCurrentRtxRttySet()

RS232.WriteLine(CatRttyTxPol)

Dim tmp As String = RS232.ReadLine()

    ' Zero means normal, and any other numeric value means reversed.
    If VB.Val(VB.Mid(tmp, 6, 1)) = 0 Then

    RttyTxNorRadioButton.Checked = True

    Else
    RttyTxRevRadioButton.Checked = True
    End If

RS232.WriteLine(CatRttyRxPol)

    tmp = RS232.ReadLine()

    If VB.Val(VB.Mid(tmp, 6, 1)) = 0 Then

    RttyRxNorRadioButton.Checked = True

    Else
    RttyRxRevRadioButton.Checked = True
    End If

RS232.WriteLine(CatRttyTones)

    tmp = RS232.ReadLine()

    ' Here only the value 1 selects high tones; 0 or anything else selects low.
    If VB.Val(VB.Mid(tmp, 6, 1)) = 1 Then

    RttyHighTonesRadioButton.Checked = True

    Else
    RttyLowTonesRadioButton.Checked = True

    End If

RS232.WriteLine(CatRttyShift)

    tmp = RS232.ReadLine()

' A character outside 0 to 3 checks none of the shift buttons, so the previous choice stays.
Select Case VB.Mid(tmp, 6, 1) 

Case "0"
    RttyShiftRadioButton1.Checked = True

Case "1"
    RttyShiftRadioButton2.Checked = True

Case "2"
    RttyShiftRadioButton3.Checked = True

Case "3"
    RttyShiftRadioButton4.Checked = True

End Select

End Sub
    ''' <summary>
    ''' The three-digit level goes straight into the trackbar without scaling.
    ''' </summary>
    Public Sub ReadCurrentRtxRttyOutLvl()

RS232.WriteLine(CatRttyOutLvl)

Dim tmp As String = RS232.ReadLine()
    
    ' Val returns a Double, which Option Strict Off lets the code convert implicitly to the
    ' Integer Value. An out-of-range level throws.
    RttyLevelOutTrackBar.Value = VB.Val(VB.Mid(tmp, 6, 3))
    ' The label copies the trackbar after assignment, so it always shows what the trackbar holds.
    RttyOutLabel.Text = RttyLevelOutTrackBar.Value

    End Sub

''' <summary>
''' Two literal queries: the first chooses soft or sharp, and the second chooses one of three slope
''' buttons.
''' </summary>
Public Sub ReadCurrentRtxAfskDsp()

    RS232.WriteLine("EX096")

Dim tmp As String = RS232.ReadLine()

    If VB.Val(VB.Mid(tmp, 6, 1)) = 0 Then

    AfskSoftButton.BackColor = Color.LightBlue
    AfskSharpButton.BackColor = Color.White

    Else
    AfskSoftButton.BackColor = Color.White
    AfskSharpButton.BackColor = Color.LightBlue

    End If

        RS232.WriteLine("EX097")

    tmp = RS232.ReadLine()

' This Select compares the Val result with numbers, so a non-digit character becomes 0 and
' highlights the steep button.
Select Case VB.Val(VB.Mid(tmp, 6, 1))
Case 0
    AfskSteepButton.BackColor = Color.LightBlue
    AfskMediumButton.BackColor = Color.White
    AfskGentleButton.BackColor = Color.White

Case 1
    AfskSteepButton.BackColor = Color.White
    AfskMediumButton.BackColor = Color.LightBlue
    AfskGentleButton.BackColor = Color.White

Case 2
    AfskSteepButton.BackColor = Color.White
    AfskMediumButton.BackColor = Color.White
    AfskGentleButton.BackColor = Color.LightBlue

End Select

End Sub

''' <summary>
''' Mirrors the AFSK reader, using its own pair of literal queries and its own RTTY buttons.
''' </summary>
Public Sub ReadCurrentRtxRttyDsp()

    RS232.WriteLine("EX099")

Dim tmp As String = RS232.ReadLine()

    If VB.Val(VB.Mid(tmp, 6, 1)) = 0 Then

    RttySoftButton.BackColor = Color.LightBlue
    RttySharpButton.BackColor = Color.White

    Else
    RttySoftButton.BackColor = Color.White
    RttySharpButton.BackColor = Color.LightBlue

    End If

        RS232.WriteLine("EX100")

    tmp = RS232.ReadLine()

Select Case VB.Val(VB.Mid(tmp, 6, 1))
Case 0
    RttySteepButton.BackColor = Color.LightBlue
    RttyMediumButton.BackColor = Color.White
    RttyGentleButton.BackColor = Color.White

Case 1
    RttySteepButton.BackColor = Color.White
    RttyMediumButton.BackColor = Color.LightBlue
    RttyGentleButton.BackColor = Color.White

Case 2
    RttySteepButton.BackColor = Color.White
    RttyMediumButton.BackColor = Color.White
    RttyGentleButton.BackColor = Color.LightBlue

End Select

End Sub

''' <summary>
''' Reads the delay and then the gain, each with its own query and reply.
''' </summary>
Public Sub ReadCurrentRtxDataVox()

 RS232.WriteLine(CatDataVoxDel)

Dim tmp As String = RS232.ReadLine()

    ' Int truncates rather than rounds. For example, "0255" gives 25.5, which becomes 25.
    DataVoxDelayTrackBar.Value = VB.Int(VB.Val(VB.Mid(tmp, 6, 4)) / 10)
    ' The label is rebuilt from the truncated trackbar value, so "0255" is shown as "250 ms".
    DataVoxDelayLabel.Text = (DataVoxDelayTrackBar.Value * 10) & " ms"

    RS232.WriteLine(CatDataVoxGain)

    tmp = RS232.ReadLine()
    
    ' Gain is used as is, and the label then copies the trackbar.
    DataVoxGainTrackBar.Value = VB.Val(VB.Mid(tmp, 6, 3))
    DataVoxGainLabel.Text = DataVoxGainTrackBar.Value

    End Sub
    ''' <summary>
    ''' Two independent A/B choices. Only "0" selects A; any other character, including a missing
    ''' one, selects B.
    ''' </summary>
    Public Sub ReadCurrentRtxDataOutVfo()

    RS232.WriteLine("EX066")

            Dim tmp As String = RS232.ReadLine()

        If VB.Mid(tmp, 6, 1) = "0" Then
        VfoAbfOutButton.BackColor = Color.LightBlue
        VfoBbfOutButton.BackColor = Color.White
      Else
        VfoAbfOutButton.BackColor = Color.White
        VfoBbfOutButton.BackColor = Color.LightBlue
        End If

        RS232.WriteLine("EX078")

        tmp = RS232.ReadLine()

        If VB.Mid(tmp, 6, 1) = "0" Then
        VfoArttyOutButton.BackColor = Color.LightBlue
        VfoBrttyOutButton.BackColor = Color.White
      Else
        VfoArttyOutButton.BackColor = Color.White
        VfoBrttyOutButton.BackColor = Color.LightBlue
        End If
 
    End Sub

''' <summary>
''' Input level and then output level, each a three-digit field copied unscaled into its trackbar
''' and label.
''' </summary>
Public Sub ReadCurrentRtxDataInOutLvl()

RS232.WriteLine(CatDataInLvl)

Dim tmp As String = RS232.ReadLine()
    
' A level outside the trackbar's range makes the assignment throw before the label is set.
DataLevelInTrackBar.Value = VB.Val(VB.Mid(tmp, 6, 3))
DataInLabel.Text = DataLevelInTrackBar.Value

RS232.WriteLine(CatDataOutLvl)

tmp = RS232.ReadLine()

DataLevelOutTrackBar.Value = VB.Val(VB.Mid(tmp, 6, 3))
DataOutLabel.Text = DataLevelOutTrackBar.Value

 End Sub
    ''' <summary>
    ''' These replies have a two-character prefix, so the value starts at position 3, not 6.
    ''' </summary>
    Public Sub ReadCurrentRtxMicProc()


 RS232.WriteLine("MG")

Dim tmp As String = RS232.ReadLine()
    
    ' Three digits after the prefix. For example, "MG050" gives 50.
    MicGainCursor.Value = VB.Val(VB.Mid(tmp, 3, 3))
    ' The second control copies the first control's stored value, so the two always agree.
    MicGainCursor2.Value = MicGainCursor.Value

    RS232.WriteLine("PL")

 tmp = RS232.ReadLine()
    
ProcLevelCursor.Value = VB.Val(VB.Mid(tmp, 3, 3))
ProcLevelCursor2.Value = ProcLevelCursor.Value

    End Sub

    ''' <summary>
    ''' The two states are distinguished by comparing the whole reply line with one exact literal.
    ''' </summary>
    Public Sub ReadCurrentRtxBreakin()

    RS232.WriteLine("BI")

Dim tmp As String = RS232.ReadLine()

    ' Only an exact match counts as on. Any extra character or other reply takes the off branch.
    If tmp = "BI1" Then

    BKINRadioButton.BackColor = Color.Red
    BKINRadioButton.Checked = True

    BreakInButton.BackColor = Color.Red

    Else

    BKINRadioButton.BackColor = Color.White
    BKINRadioButton.Checked = False

    BreakInButton.BackColor = Color.White
    End If

    End Sub

    ''' <summary>
    ''' The three-digit level sets TrackBar15 directly. No label is updated here.
    ''' </summary>
    Public Sub ReadCurrentDvTxLevel()


        RS232.WriteLine(CatDvTxLvl)

        Dim tmp As String = RS232.ReadLine()

        TrackBar15.Value = VB.Val(VB.Mid(tmp, 6, 3))

    End Sub
    ''' <summary>
    ''' Stores the digit in MyPassBand and highlights the matching passband button.
    ''' </summary>
    Public Sub ReadCurrentRtxPassband()

        RS232.WriteLine(CatPassBnd)

        Dim tmp As String = RS232.ReadLine()

        ' MyPassBand keeps the numeric value for use elsewhere in the class, separately from the
        ' button colours.
        MyPassBand = VB.Val(VB.Mid(tmp, 6, 1))
        ' The string is compared against Integer cases, so each comparison converts it to a
        ' number. A non-numeric character can therefore throw rather than fall through. All six
        ' buttons are cleared first, so only the matching one stays coloured.
        Button_0503000.BackColor = Color.White
        Button_1002900.BackColor = Color.White
        Button_2002800.BackColor = Color.White
        Button_3002700.BackColor = Color.White
        Button_4002600.BackColor = Color.White
        Button_0003000.BackColor = Color.White
        Select Case VB.Mid(tmp, 6, 1)

            Case 0
                Button_0503000.BackColor = Color.LightBlue

            Case 1
                Button_1002900.BackColor = Color.LightBlue

            Case 2
                Button_2002800.BackColor = Color.LightBlue

            Case 3
                Button_3002700.BackColor = Color.LightBlue

            Case 4
                Button_4002600.BackColor = Color.LightBlue

            Case 5
                Button_0003000.BackColor = Color.LightBlue


        End Select

    End Sub
    ''' <summary>
    ''' Power uses the two-character prefix form, with the value at position 3.
    ''' </summary>
    Public Sub ReadCurrentRtxRfPower()

        RS232.WriteLine("PC")

        Dim tmp As String = RS232.ReadLine()

        RfTrackBar.Value = VB.Val(VB.Mid(tmp, 3, 3))
        ' Shows the value as a whole percentage of the trackbar's Maximum. For example, a value of
        ' 100 with a Maximum of 200 gives "50 %".
        RfLabel.Text = VB.Int(RfTrackBar.Value / RfTrackBar.Maximum * 100) & " %"

    End Sub

    ''' <summary>
    ''' The query carries an extra character, so the state digit sits at position 4.
    ''' </summary>
    Public Sub ReadCurrentRtxDnf()

        RS232.WriteLine("BC0")

        Dim tmp As String = RS232.ReadLine()

        ' Zero clears the radio button and whitens it. Any other value checks it and colours it.
        If (VB.Val(VB.Mid(tmp, 4, 1))) = 0 Then

            DnfRadioButton.Checked = False
            DnfRadioButton.BackColor = Color.White

        Else

            DnfRadioButton.Checked = True
            DnfRadioButton.BackColor = Color.LightBlue

        End If

    End Sub

    ''' <summary>
    ''' For any other model nothing is sent or read, and the control keeps its current state.
    ''' </summary>
    Public Sub ReadCurrentRtxAgcCurve()

        ' The whole query is skipped unless CurrentRtx matches this exact model string.
        If CurrentRtx = "FT 2000" Then

            RS232.WriteLine("EX088")

            Dim tmp As String = RS232.ReadLine()

            If VB.Val(VB.Mid(tmp, 6, 1)) = 1 Then

                AgcCurveRadioButton.Checked = True
                ' The button text follows the state, so it switches between the two labels along
                ' with Checked.
                AgcCurveRadioButton.Text = "SLOP"

            Else

                AgcCurveRadioButton.Checked = False
                AgcCurveRadioButton.Text = "NORM"
                

            End If

        End If

    End Sub

End Class
