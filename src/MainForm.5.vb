' Reads the equalizer settings shown on the form's display labels and two cursor controls, turns
' each into a fixed-width CAT command string, and writes them one per line to the RS232 serial
' port. SendToRtx first sends nine band commands, covering frequency, gain and bandwidth for the
' low, mid and high bands. It then sends mic gain and processor level, each only when its radio
' button is checked, and the pass band last. PassBandAsSent adjusts the shared MyPassBand field
' just before it is sent.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

    End Sub

    Private Sub MainForm_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
    End Sub

    Private Sub SendToRtx()
        ' Ham Transmission Command
        Dim lp As Byte
        ' Slots 1 to 9 hold the band commands in send order; slot 0 is only a scratch holder for
        ' the gain text and is never written to the port.
        Dim SendString(9) As String
        SendString(0) = ""
        ' Each listed frequency maps to a two-digit step index appended to the prefix, so 300
        ' gives "03"; any unlisted value falls to Case Else and sends "00".
        Select Case DisplayLowFreq.Text
            Case 100
                SendString(1) = CatFreqLow & "01"
            Case 200
                SendString(1) = CatFreqLow & "02"
            Case 300
                SendString(1) = CatFreqLow & "03"
            Case 400
                SendString(1) = CatFreqLow & "04"
            Case 500
                SendString(1) = CatFreqLow & "05"
            Case 600
                SendString(1) = CatFreqLow & "06"
            Case 700
                SendString(1) = CatFreqLow & "07"
            Case Else
                SendString(1) = CatFreqLow & "00"
        End Select
        SendString(0) = DisplayLowGain.Text
        ' Gain is sent as a sign plus two digits: "10" gives "+10", "7" gives "+07", "-3" gives
        ' "-03" by taking the absolute value after the "-0", and "-10" gives "-10".
        Select Case SendString(0)
            Case 10
                SendString(2) = CatGainLow & "+10"
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9
                SendString(2) = CatGainLow & "+0" & SendString(0)
            Case -1, -2, -3, -4, -5, -6, -7, -8, -9
                SendString(2) = CatGainLow & "-0" & Math.Abs(Val(SendString(0)))
            Case -10
                SendString(2) = CatGainLow & "-10"
        End Select
        ' Bandwidth is padded to two digits: "10" goes as is, and any other text gets a leading
        ' zero, so "4" sends "04".
        If DisplayLowQ.Text = "10" Then
            SendString(3) = CatBndwLow & "10"
        Else
            SendString(3) = CatBndwLow & "0" & DisplayLowQ.Text
        End If

        SendString(0) = ""
        ' Same mapping as the low band, over 700 to 1500 in steps of 100 with indices 01 to 09;
        ' 700 here means index 01, whereas in the low band it is 07.
        Select Case DisplayMidFreq.Text
            Case 700
                SendString(4) = CatFreqMid & "01"
            Case 800
                SendString(4) = CatFreqMid & "02"
            Case 900
                SendString(4) = CatFreqMid & "03"
            Case 1000
                SendString(4) = CatFreqMid & "04"
            Case 1100
                SendString(4) = CatFreqMid & "05"
            Case 1200
                SendString(4) = CatFreqMid & "06"
            Case 1300
                SendString(4) = CatFreqMid & "07"
            Case 1400
                SendString(4) = CatFreqMid & "08"
            Case 1500
                SendString(4) = CatFreqMid & "09"
            Case Else
                SendString(4) = CatFreqMid & "00"
        End Select
        SendString(0) = DisplayMidGain.Text
        ' Same sign and two-digit gain encoding as the low band, e.g. "-9" sends "-09".
        Select Case SendString(0)
            Case 10
                SendString(5) = CatGainMid & "+10"
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9
                SendString(5) = CatGainMid & "+0" & SendString(0)
            Case -1, -2, -3, -4, -5, -6, -7, -8, -9
                SendString(5) = CatGainMid & "-0" & Math.Abs(Val(SendString(0)))
            Case -10
                SendString(5) = CatGainMid & "-10"
        End Select
        If DisplayMidQ.Text = "10" Then
            SendString(6) = CatBndwMid & "10"
        Else
            SendString(6) = CatBndwMid & "0" & DisplayMidQ.Text
        End If

        SendString(0) = ""
        ' The high band covers 1500 to 3200 with indices 01 to 18, so 2400 gives "10" and 3200
        ' gives "18".
        Select Case DisplayHighFreq.Text
            Case 1500
                SendString(7) = CatFreqHig & "01"
            Case 1600
                SendString(7) = CatFreqHig & "02"
            Case 1700
                SendString(7) = CatFreqHig & "03"
            Case 1800
                SendString(7) = CatFreqHig & "04"
            Case 1900
                SendString(7) = CatFreqHig & "05"
            Case 2000
                SendString(7) = CatFreqHig & "06"
            Case 2100
                SendString(7) = CatFreqHig & "07"
            Case 2200
                SendString(7) = CatFreqHig & "08"
            Case 2300
                SendString(7) = CatFreqHig & "09"
            Case 2400
                SendString(7) = CatFreqHig & "10"
            Case 2500
                SendString(7) = CatFreqHig & "11"
            Case 2600
                SendString(7) = CatFreqHig & "12"
            Case 2700
                SendString(7) = CatFreqHig & "13"
            Case 2800
                SendString(7) = CatFreqHig & "14"
            Case 2900
                SendString(7) = CatFreqHig & "15"
            Case 3000
                SendString(7) = CatFreqHig & "16"
            Case 3100
                SendString(7) = CatFreqHig & "17"
            Case 3200
                SendString(7) = CatFreqHig & "18"
            Case Else
                SendString(7) = CatFreqHig & "00"
        End Select
        SendString(0) = DisplayHighGain.Text
        ' Same gain encoding again, e.g. "2" sends "+02".
        Select Case SendString(0)
            Case 10
                SendString(8) = CatGainHig & "+10"
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9
                SendString(8) = CatGainHig & "+0" & SendString(0)
            Case -1, -2, -3, -4, -5, -6, -7, -8, -9
                SendString(8) = CatGainHig & "-0" & Math.Abs(Val(SendString(0)))
            Case -10
                SendString(8) = CatGainHig & "-10"
        End Select
        If DisplayHighQ.Text = "10" Then
            SendString(9) = CatBndwHig & "10"
        Else
            SendString(9) = CatBndwHig & "0" & DisplayHighQ.Text
        End If

        ' Send Filter and Pass Band HEX commands
        For lp = 1 To 9
            ' Starting the loop at 1 skips the scratch slot; the commands go out low, mid, high,
            ' each as frequency, gain, then bandwidth.
            RS232.WriteLine(SendString(lp))
        Next

        ' Send Processor level & Mic Gain if lever Position
        Dim MicGainCkr, ProcLevelCkr As String
        ' The cursor value is padded to three digits: 5 becomes "005", 42 becomes "042", and 100
        ' or more is sent unchanged.
        If MicGainRadioButton.Checked = True Then
            MicGainCkr = MicGainCursor.Value
            If Val(MicGainCkr) < 10 Then
                MicGainCkr = "00" & MicGainCkr
            End If
            If Val(MicGainCkr) >= 10 And Val(MicGainCkr) < 100 Then
                MicGainCkr = "0" & MicGainCkr
            End If
            RS232.WriteLine("MG" & MicGainCkr)
        End If
        ' Processor level uses the same three-digit padding, so a cursor value of 7 sends "PL007".
        If ProcessorLevelRadioButton.Checked = True Then
            ProcLevelCkr = ProcLevelCursor.Value
            If Val(ProcLevelCkr) < 10 Then
                ProcLevelCkr = "00" & ProcLevelCkr
            End If
            If Val(ProcLevelCkr) >= 10 And Val(ProcLevelCkr) < 100 Then
                ProcLevelCkr = "0" & ProcLevelCkr
            End If
            RS232.WriteLine("PL" & ProcLevelCkr)
        End If

        ' Pass Band. The field keeps the value as sent after the call.
        MyPassBand = PassBandAsSent(MyPassBand)
        ' Sent last, after the nine band commands and any mic gain or processor level lines.
        RS232.WriteLine(CatPassBnd & MyPassBand)

    End Sub

    ''' <summary>
    ''' The pass band index as it is sent: with the EX064 prefix, a stored pass band of 5 wraps to 0.
    ''' </summary>
    Function PassBandAsSent(ByVal PassBand As Byte) As Byte
        ' Any other prefix or pass band value passes through unchanged, so 3 stays 3 and 5 stays 5
        ' under a different prefix.
        If CatPassBnd = "EX064" And PassBand = 5 Then Return 0
        Return PassBand
    End Function

End Class
