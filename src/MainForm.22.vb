Imports System.IO.Ports
Imports ZedGraph

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Polls the radio once per tick. Each WriteLine is followed at once by its ReadLine, so every
    ''' reply pairs with the request just sent. Putting another command between a pair would shift
    ''' every later reply onto the wrong meter. ReadLine blocks the tick until the port's NewLine
    ''' string arrives.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick

        ' Only a TimeoutException is caught; any other exception thrown by the port or by a
        ' control inside this block leaves the handler uncaught.
        Try
            ' Every tick starts with this TX query, and its reply picks the branch. A receive tick
            ' then sends RM1 plus RM2 only for "FT 2000", so two or three commands in all. A
            ' transmit tick sends RM3, RM4, RM5, RM7, RM8 and RM6, so seven in all, and makes more
            ' round trips than a receive tick.
            RS232.WriteLine("TX")
            ' Mid returns an empty string when the reply is shorter than three characters, and an
            ' empty string is not "0", so a short or empty reply takes the transmit branch.
            Dim TxCmd As String = RS232.ReadLine
            ' The third character of the TX reply is the state flag: "0" selects the receive branch
            ' and any other character selects transmit.
            If Mid(TxCmd, 3, 1) = "0" Then
                ' On receive, the receive bars are refreshed and the transmit bars are zeroed; the
                ' transmit branch below does the opposite, so the meters for the side not in use
                ' read 0.
                RxTxLbl.Text = "RX"
                RxTxLbl.ForeColor = Color.LimeGreen
                ' The transmit meters are cleared on every receive tick, so readings from the last
                ' transmission do not stay on screen.
                CompProgressBar.Value = 0
                CompValLabel.Text = ""
                PwrProgressBar.Value = 0
                PwrValLabel.Text = ""
                IdProgressBar.Value = 0
                IdValLabel.Text = ""
                VdProgressBar.Value = 0
                VdValLabel.Text = ""
                AlcProgressBar.Value = 0
                ' The edge and label colours go back to the values the transmit branch uses for
                ' its lowest ALC and SWR band, so a yellow or red warning left from the last
                ' transmission is cleared.
                AlcProgressBar.EdgeColor = Color.LightGray
                AlcValLabel.Text = ""
                AlcValLabel.ForeColor = Color.Black
                SwrProgressBar.Value = 0
                SwrProgressBar.EdgeColor = Color.LightGray
                SwrValLabel.Text = ""
                SwrValLabel.ForeColor = Color.Black
                ' The captions are shown here and hidden in the transmit branch, so their
                ' visibility tells which branch ran last.
                MainLbl.Visible = True
                SubLbl.Visible = True

                ' TxCmd is reused for each meter reply, so after this line it no longer holds the
                ' TX reply.
                RS232.WriteLine("RM1")
                TxCmd = RS232.ReadLine

                ' Val returns a Double, and assigning it to this Integer converts it, so a reply
                ' such as "RM1123" stores 123.
                Dim Smain As Integer

                ' The button's BackColor is the main/sub selector: LightBlue drives the gauge and
                ' graph from main (RM1), White drives them from sub (RM2). Any other colour updates
                ' neither.
                If MainSubSignalButton.BackColor = Color.LightBlue Then
                    ' Hold mode slows only the gauge, bar and label; the non-hold path below runs
                    ' the same update on every tick.
                    If HoldRadioButton.Checked Then
                        ' PeakHold runs 0 to 7 and the update happens on the 8th tick, so in hold
                        ' mode the bar, label and gauge change once every 8 ticks. The graph below
                        ' is still pushed on every tick.
                        If PeakHold > 6 Then
                            ' Each meter value is characters 4 to 6 of the reply; for example
                            ' "RM1123" gives 123, which shows S8. Val returns 0 when those
                            ' characters are not numeric.
                            Sgauge.Value = Val(Mid(TxCmd, 4, 3))
                            ' PeakHold is also counted by the sub branch further down, so a count
                            ' left over when the selector changes carries into the other
                            ' receiver's limit.
                            PeakHold = 0
                            ' Readings above 255 set the bar to 0, so the label shows S1. The gauge
                            ' above still gets the raw value.
                            If Val(Mid(TxCmd, 4, 3)) > 255 Then
                                SunitsProgressBar.Value = 0
                            Else
                                SunitsProgressBar.Value = Val(Mid(TxCmd, 4, 3))
                            End If
                            ' The Case ranges cover 0 to 255 with no gaps, and values above 255
                            ' were turned into 0 above, so Case Else is left for a negative
                            ' reading; for example a bar value of 100 falls in 95 To 112 and shows
                            ' "S7".
                            Select Case SunitsProgressBar.Value

                                Case 0 To 22
                                    SunitsValLabel.Text = "S1"
                                Case 23 To 35
                                    SunitsValLabel.Text = "S2"
                                Case 36 To 50
                                    SunitsValLabel.Text = "S3"
                                Case 51 To 63
                                    SunitsValLabel.Text = "S4"
                                Case 64 To 78
                                    SunitsValLabel.Text = "S5"
                                Case 79 To 94
                                    SunitsValLabel.Text = "S6"
                                Case 95 To 112
                                    SunitsValLabel.Text = "S7"
                                Case 113 To 130
                                    SunitsValLabel.Text = "S8"
                                Case 131 To 150
                                    SunitsValLabel.Text = "S9"
                                Case 151 To 170
                                    SunitsValLabel.Text = "S9+10"
                                Case 171 To 187
                                    SunitsValLabel.Text = "S9+20"
                                Case 188 To 207
                                    SunitsValLabel.Text = "S9+30"
                                Case 208 To 232
                                    SunitsValLabel.Text = "S9+40"
                                Case 233 To 251
                                    SunitsValLabel.Text = "S9+50"
                                Case 252 To 255
                                    SunitsValLabel.Text = "S9+60"
                                Case Else
                                    SunitsValLabel.Text = "S0"
                            End Select
                            ' The colour bands do not line up with the text bands, so "S9+40" (208
                            ' to 232) can show in blue or red; for example 150 shows "S9" in blue.
                            ' A negative reading matches none of the three checks and keeps the
                            ' last colour.
                            If SunitsProgressBar.Value >= 0 And SunitsProgressBar.Value <= 112 Then
                                SunitsValLabel.ForeColor = Color.Black
                            End If
                            If SunitsProgressBar.Value >= 113 And SunitsProgressBar.Value <= 227 Then
                                SunitsValLabel.ForeColor = Color.Blue
                            End If
                            ' This check runs after the blue one, so a reading of exactly 227 ends
                            ' up red.
                            If SunitsProgressBar.Value >= 227 Then
                                SunitsValLabel.ForeColor = Color.Red
                            End If
                        Else
                            ' Counting happens only in hold mode while the main selector is
                            ' active, so leaving hold mode freezes the count where it stands.
                            PeakHold += 1
                        End If
                    Else
                        ' This runs the same steps as the held path, but on every tick, and it
                        ' does not touch PeakHold.
                        Sgauge.Value = Val(Mid(TxCmd, 4, 3))
                        If Val(Mid(TxCmd, 4, 3)) > 255 Then
                            SunitsProgressBar.Value = 0
                        Else
                            SunitsProgressBar.Value = Val(Mid(TxCmd, 4, 3))
                        End If
                        ' This uses the same table as the held path; for example a reading of 253
                        ' falls in 252 To 255 and shows "S9+60" in red.
                        Select Case SunitsProgressBar.Value

                            Case 0 To 22
                                SunitsValLabel.Text = "S1"
                            Case 23 To 35
                                SunitsValLabel.Text = "S2"
                            Case 36 To 50
                                SunitsValLabel.Text = "S3"
                            Case 51 To 63
                                SunitsValLabel.Text = "S4"
                            Case 64 To 78
                                SunitsValLabel.Text = "S5"
                            Case 79 To 94
                                SunitsValLabel.Text = "S6"
                            Case 95 To 112
                                SunitsValLabel.Text = "S7"
                            Case 113 To 130
                                SunitsValLabel.Text = "S8"
                            Case 131 To 150
                                SunitsValLabel.Text = "S9"
                            Case 151 To 170
                                SunitsValLabel.Text = "S9+10"
                            Case 171 To 187
                                SunitsValLabel.Text = "S9+20"
                            Case 188 To 207
                                SunitsValLabel.Text = "S9+30"
                            Case 208 To 232
                                SunitsValLabel.Text = "S9+40"
                            Case 233 To 251
                                SunitsValLabel.Text = "S9+50"
                            Case 252 To 255
                                SunitsValLabel.Text = "S9+60"
                            Case Else
                                SunitsValLabel.Text = "S0"
                        End Select
                        If SunitsProgressBar.Value >= 0 And SunitsProgressBar.Value <= 112 Then
                            SunitsValLabel.ForeColor = Color.Black
                        End If
                        If SunitsProgressBar.Value >= 113 And SunitsProgressBar.Value <= 227 Then
                            SunitsValLabel.ForeColor = Color.Blue
                        End If
                        If SunitsProgressBar.Value >= 227 Then
                            SunitsValLabel.ForeColor = Color.Red
                        End If


                    End If


                    ' The graph takes the raw reading, including values above 255 that the bar would
                    ' show as 0.
                    Smain = Val(Mid(TxCmd, 4, 3))

                    ' The reading is pushed with second argument 1 and a 0 with argument 2. The
                    ' transmit branch pushes its reading with 2 and a 0 with 1, so every push
                    ' gives both arguments a value. With White selected on a model other than "FT
                    ' 2000", a receive tick pushes nothing.
                    PushGraph1.Push(Smain, 1)
                    PushGraph1.Push(0, 2)
                    PushGraph1.UpdateGraph()

                End If

                ' Only the exact string "FT 2000" reads the sub receiver; every other model skips
                ' RM2 and leaves the sub bar at its last value.
                If CurrentRtx = "FT 2000" Then
                    ' RM2 is sent on every receive tick for this model, whatever the selector
                    ' colour, because the sub bar and label further down are refreshed without any
                    ' check on the selector.
                    RS232.WriteLine("RM2")
                    TxCmd = RS232.ReadLine

                    ' With White selected, the sub reading feeds the gauge and graph; the main
                    ' block above skipped them because it runs only for LightBlue.
                    If MainSubSignalButton.BackColor = Color.White Then
                        If HoldRadioButton.Checked Then
                            ' The sub receiver uses the same PeakHold counter with a limit of 8, so
                            ' it refreshes once every 10 ticks. Only the gauge is held here; the sub
                            ' bar and label below update on every tick.
                            If PeakHold > 8 Then
                                Sgauge.Value = Val(Mid(TxCmd, 4, 3))
                                PeakHold = 0
                            Else
                                PeakHold += 1
                            End If
                        Else
                            ' In non-hold mode the gauge follows RM2 on every tick.
                            Sgauge.Value = Val(Mid(TxCmd, 4, 3))

                        End If
                        Dim Ssub As Integer
                        ' Like Smain, this keeps the raw value, so the graph can get readings
                        ' above 255 that the sub bar below shows as 0.
                        Ssub = Val(Mid(TxCmd, 4, 3))
                        PushGraph1.Push(Ssub, 1)
                        PushGraph1.Push(0, 2)
                        PushGraph1.UpdateGraph()
                    End If
                    ' The sub bar applies the same rule for values above 255 as the main bar; for
                    ' example "RM2300" sets it to 0 and shows "S1".
                    If Val(Mid(TxCmd, 4, 3)) > 255 Then
                        SsubProgressBar.Value = 0
                    Else
                        SsubProgressBar.Value = Val(Mid(TxCmd, 4, 3))
                    End If


                    ' This table matches the main bar's table exactly, so a change to one needs
                    ' the same change in the other; 100 shows "S7" in black.
                    Select Case SsubProgressBar.Value

                        Case 0 To 22
                            SsubValLabel.Text = "S1"
                        Case 23 To 35
                            SsubValLabel.Text = "S2"
                        Case 36 To 50
                            SsubValLabel.Text = "S3"
                        Case 51 To 63
                            SsubValLabel.Text = "S4"
                        Case 64 To 78
                            SsubValLabel.Text = "S5"
                        Case 79 To 94
                            SsubValLabel.Text = "S6"
                        Case 95 To 112
                            SsubValLabel.Text = "S7"
                        Case 113 To 130
                            SsubValLabel.Text = "S8"
                        Case 131 To 150
                            SsubValLabel.Text = "S9"
                        Case 151 To 170
                            SsubValLabel.Text = "S9+10"
                        Case 171 To 187
                            SsubValLabel.Text = "S9+20"
                        Case 188 To 207
                            SsubValLabel.Text = "S9+30"
                        Case 208 To 232
                            SsubValLabel.Text = "S9+40"
                        Case 233 To 251
                            SsubValLabel.Text = "S9+50"
                        Case 252 To 255
                            SsubValLabel.Text = "S9+60"
                        Case Else
                            SsubValLabel.Text = "S0"
                    End Select
                    If SsubProgressBar.Value >= 0 And SsubProgressBar.Value <= 112 Then
                        SsubValLabel.ForeColor = Color.Black
                    End If
                    If SsubProgressBar.Value >= 113 And SsubProgressBar.Value <= 227 Then
                        SsubValLabel.ForeColor = Color.Blue
                    End If
                    If SsubProgressBar.Value >= 227 Then
                        SsubValLabel.ForeColor = Color.Red
                    End If
                End If
            Else
                ' On transmit, the six meter queries below run in a fixed order, and each reply is
                ' read before the next write so it lands on its own bar.
                RxTxLbl.Text = "TX"
                RxTxLbl.ForeColor = Color.Red
                ' The receive meters are cleared during transmit for the same reason, and the
                ' main/sub captions are hidden.
                SunitsProgressBar.Value = 0
                SunitsValLabel.Text = ""
                SsubProgressBar.Value = 0
                SsubValLabel.Text = ""
                MainLbl.Visible = False
                SubLbl.Visible = False
                ' The RM3 reply drives the compression bar and label.
                RS232.WriteLine("RM3")
                TxCmd = RS232.ReadLine

                CompProgressBar.Value = Val(Mid(TxCmd, 4, 3))
                ' For example, 60 falls in 55 To 69 and shows " 8 dB"; the labels are padded to
                ' five characters so " 8 dB" and "10 dB" line up.
                Select Case CompProgressBar.Value

                    Case 0 To 10
                        CompValLabel.Text = " 0 dB"
                    ' Select Case takes the first matching Case, so a reading of 10 shows " 0 dB".
                    ' Readings with no matching Case keep the previous label text.
                    Case 10 To 20
                        CompValLabel.Text = " 2 dB"
                    Case 21 To 37
                        CompValLabel.Text = " 4 dB"
                    Case 38 To 54
                        CompValLabel.Text = " 6 dB"
                    Case 55 To 69
                        CompValLabel.Text = " 8 dB"
                    Case 70 To 94
                        CompValLabel.Text = "10 dB"
                    Case 95 To 124
                        CompValLabel.Text = "12 dB"
                    Case 125 To 144
                        CompValLabel.Text = "14 dB"
                    Case 145 To 164
                        CompValLabel.Text = "16 dB"
                    Case 165 To 184
                        CompValLabel.Text = "18 dB"
                    Case 185 To 204
                        CompValLabel.Text = "20 dB"
                    Case 205 To 224
                        CompValLabel.Text = "30 dB"
                    Case 225 To 255
                        CompValLabel.Text = "50 dB"
                End Select
                ' The RM4 reply drives the ALC bar and label.
                RS232.WriteLine("RM4")
                TxCmd = RS232.ReadLine
                AlcProgressBar.Value = Val(Mid(TxCmd, 4, 3))
                ' 0..255 is scaled to a percentage and truncated; 200 gives 20000 / 255 = 78.4,
                ' which shows 78.
                AlcValLabel.Text = Int((AlcProgressBar.Value * 100) / 255)
                ' Below 128 gives a gray edge and black label, 128 to 191 a yellow edge and red
                ' label, and 192 up red for both; 150 gives a yellow edge and a red "58", since
                ' 15000 / 255 = 58.8 is truncated.
                If AlcProgressBar.Value < 128 Then
                    AlcProgressBar.EdgeColor = Color.LightGray
                    AlcValLabel.ForeColor = Color.Black
                End If
                If AlcProgressBar.Value >= 128 And AlcProgressBar.Value < 192 Then
                    AlcProgressBar.EdgeColor = Color.Yellow
                    AlcValLabel.ForeColor = Color.Red
                ElseIf AlcProgressBar.Value >= 192 Then
                    AlcProgressBar.EdgeColor = Color.Red
                    AlcValLabel.ForeColor = Color.Red
                End If
                RS232.WriteLine("RM5")
                TxCmd = RS232.ReadLine
                Dim Spoint As Integer
                ' The RM5 reading drives the gauge, the graph and the power bar alike.
                Spoint = Val(Mid(TxCmd, 4, 3))
                ' The gauge is set here on every transmit tick, with no check on hold mode or the
                ' selector, so it switches to this reading as soon as transmit starts; PeakHold is
                ' left untouched on transmit.
                Sgauge.Value = Spoint


                ' This reverses the receive push: the reading goes in with argument 2 and a 0 with
                ' argument 1.
                PushGraph1.Push(Spoint, 2)
                PushGraph1.Push(0, 1)
                PushGraph1.UpdateGraph()


                ' The bar gets the same value as Spoint, parsed again from the same reply.
                PwrProgressBar.Value = Val(Mid(TxCmd, 4, 3))
                ' "FT 2000" and "FT 950" use a scale ending at 150 W; every other model string uses
                ' the scale ending at 200 W.
                If CurrentRtx = "FT 2000" Or CurrentRtx = "FT 950" Then
                    Select Case PwrProgressBar.Value

                        Case 0
                            PwrValLabel.Text = "  0 W"
                        Case 1
                            PwrValLabel.Text = "  2 W"
                        Case 2 To 10
                            PwrValLabel.Text = "  3 W"
                        Case 11 To 19
                            PwrValLabel.Text = "  4 W"
                        Case 20 To 39
                            PwrValLabel.Text = "  5 W"
                        Case 40 To 59
                            PwrValLabel.Text = " 10 W"
                        Case 60 To 69
                            PwrValLabel.Text = " 15 W"
                        Case 70 To 79
                            PwrValLabel.Text = " 20 W"
                        Case 80 To 99
                            PwrValLabel.Text = " 25 W"
                        Case 100 To 109
                            PwrValLabel.Text = " 30 W"
                        Case 110 To 119
                            PwrValLabel.Text = " 35 W"
                        Case 120 To 129
                            PwrValLabel.Text = " 40 W"
                        Case 130 To 139
                            PwrValLabel.Text = " 45 W"
                        Case 140 To 149
                            PwrValLabel.Text = " 50 W"
                        Case 150 To 157
                            PwrValLabel.Text = " 55 W"
                        Case 158 To 164
                            PwrValLabel.Text = " 60 W"
                        Case 165 To 172
                            PwrValLabel.Text = " 65 W"
                        Case 173 To 179
                            PwrValLabel.Text = " 70 W"
                        Case 180 To 184
                            PwrValLabel.Text = " 75 W"
                        Case 185 To 189
                            PwrValLabel.Text = " 80 W"
                        Case 190 To 194
                            PwrValLabel.Text = " 85 W"
                        Case 195 To 199
                            PwrValLabel.Text = " 90 W"
                        Case 200 To 204
                            PwrValLabel.Text = " 95 W"
                        Case 205 To 209
                            PwrValLabel.Text = "100 W"
                        Case 210 To 214
                            PwrValLabel.Text = "105 W"
                        Case 215 To 219
                            PwrValLabel.Text = "110 W"
                        Case 220 To 224
                            PwrValLabel.Text = "115 W"
                        Case 225 To 229
                            PwrValLabel.Text = "120 W"
                        Case 230 To 234
                            PwrValLabel.Text = "125 W"
                        Case 235 To 239
                            PwrValLabel.Text = "130 W"
                        Case 240 To 244
                            PwrValLabel.Text = "135 W"
                        Case 245 To 249
                            PwrValLabel.Text = "140 W"
                        Case 250 To 254
                            PwrValLabel.Text = "145 W"
                        Case 255
                            PwrValLabel.Text = "150 W"
                    End Select
                Else
                    ' On this scale 205 to 209 shows "150 W", where the other scale shows "100 W";
                    ' the labels stay five characters wide up to "200 W".
                    Select Case PwrProgressBar.Value

                        Case 0
                            PwrValLabel.Text = "  0 W"
                        Case 1
                            PwrValLabel.Text = " 20 W"
                        Case 2 To 10
                            PwrValLabel.Text = " 30 W"
                        Case 11 To 19
                            PwrValLabel.Text = " 40 W"
                        Case 20 To 39
                            PwrValLabel.Text = " 50 W"
                        Case 40 To 59
                            PwrValLabel.Text = " 60 W"
                        Case 60 To 69
                            PwrValLabel.Text = " 65 W"
                        Case 70 To 79
                            PwrValLabel.Text = " 70 W"
                        Case 80 To 99
                            PwrValLabel.Text = " 75 W"
                        Case 100 To 109
                            PwrValLabel.Text = " 80 W"
                        Case 110 To 119
                            PwrValLabel.Text = " 85 W"
                        Case 120 To 129
                            PwrValLabel.Text = " 90 W"
                        Case 130 To 139
                            PwrValLabel.Text = " 95 W"
                        Case 140 To 149
                            PwrValLabel.Text = "100 W"
                        Case 150 To 157
                            PwrValLabel.Text = "105 W"
                        Case 158 To 164
                            PwrValLabel.Text = "110 W"
                        Case 165 To 172
                            PwrValLabel.Text = "115 W"
                        Case 173 To 179
                            PwrValLabel.Text = "120 W"
                        Case 180 To 184
                            PwrValLabel.Text = "125 W"
                        Case 185 To 189
                            PwrValLabel.Text = "130 W"
                        Case 190 To 194
                            PwrValLabel.Text = "135 W"
                        Case 195 To 199
                            PwrValLabel.Text = "140 W"
                        Case 200 To 204
                            PwrValLabel.Text = "145 W"
                        Case 205 To 209
                            PwrValLabel.Text = "150 W"
                        Case 210 To 214
                            PwrValLabel.Text = "155 W"
                        Case 215 To 219
                            PwrValLabel.Text = "160 W"
                        Case 220 To 224
                            PwrValLabel.Text = "165 W"
                        Case 225 To 229
                            PwrValLabel.Text = "170 W"
                        Case 230 To 234
                            PwrValLabel.Text = "175 W"
                        Case 235 To 239
                            PwrValLabel.Text = "180 W"
                        Case 240 To 244
                            PwrValLabel.Text = "185 W"
                        Case 245 To 249
                            PwrValLabel.Text = "190 W"
                        Case 250 To 254
                            PwrValLabel.Text = "195 W"
                        Case 255
                            PwrValLabel.Text = "200 W"
                    End Select
                End If
                ' The RM7 reply drives the Id bar; its label gets a " %" suffix, which the ALC
                ' label above does not.
                RS232.WriteLine("RM7")
                TxCmd = RS232.ReadLine
                IdProgressBar.Value = Val(Mid(TxCmd, 4, 3))
                ' Same scaling as ALC; 128 gives 12800 / 255 = 50.2, which shows "50 %".
                IdValLabel.Text = Int((IdProgressBar.Value * 100) / 255) & " %"
                ' The RM8 reply drives the Vd bar and its voltage label.
                RS232.WriteLine("RM8")
                TxCmd = RS232.ReadLine
                VdProgressBar.Value = Val(Mid(TxCmd, 4, 3))
                ' Both ends of the range show ALARM: 0 to 169 and 231 to 255. Only 190 to 210
                ' reads as 13.8V.
                Select Case VdProgressBar.Value

                    ' For example, 200 falls in 190 To 210 and shows "13.8V", and 175 shows
                    ' "<13.8V"; a value outside 0 to 255 keeps the previous text.
                    Case 0 To 169
                        VdValLabel.Text = "ALARM"
                    Case 170 To 189
                        VdValLabel.Text = "<13.8V"
                    Case 190 To 210
                        VdValLabel.Text = "13.8V"
                    Case 211 To 230
                        VdValLabel.Text = ">13.8V"
                    Case 231 To 255
                        VdValLabel.Text = "ALARM"
                End Select

                ' The RM6 reply is queried last, and its bar's edge colour is set twice below.
                RS232.WriteLine("RM6")
                TxCmd = RS232.ReadLine
                SwrProgressBar.Value = Val(Mid(TxCmd, 4, 3))
                ' The first colour pass uses the same 128 and 192 limits as the ALC bar and sets
                ' both the edge and the label colour.
                If SwrProgressBar.Value < 128 Then
                    SwrProgressBar.EdgeColor = Color.LightGray
                    SwrValLabel.ForeColor = Color.Black
                End If
                If SwrProgressBar.Value >= 128 And SwrProgressBar.Value < 192 Then
                    SwrProgressBar.EdgeColor = Color.Yellow
                    SwrValLabel.ForeColor = Color.Red
                ElseIf SwrProgressBar.Value >= 192 Then
                    SwrProgressBar.EdgeColor = Color.Red
                    SwrValLabel.ForeColor = Color.Red
                End If
                ' A reading in 200 to 212 matches "5.0" first, because the earlier Case wins.
                Select Case SwrProgressBar.Value

                    ' For example, 50 falls in 45 To 51 and shows "1.5", and 100 shows "2.0"; only
                    ' 213 to 255 can reach "00".
                    Case 0 To 13
                        SwrValLabel.Text = "1.0"
                    Case 14 To 20
                        SwrValLabel.Text = "1.1"
                    Case 21 To 30
                        SwrValLabel.Text = "1.2"
                    Case 31 To 37
                        SwrValLabel.Text = "1.3"
                    Case 38 To 44
                        SwrValLabel.Text = "1.4"
                    Case 45 To 51
                        SwrValLabel.Text = "1.5"
                    Case 52 To 58
                        SwrValLabel.Text = "1.6"
                    Case 59 To 65
                        SwrValLabel.Text = "1.7"
                    Case 66 To 72
                        SwrValLabel.Text = "1.8"
                    Case 73 To 80
                        SwrValLabel.Text = "1.9"
                    Case 81 To 124
                        SwrValLabel.Text = "2.0"
                    Case 125 To 168
                        SwrValLabel.Text = "3.0"
                    Case 169 To 212
                        SwrValLabel.Text = "5.0"
                    Case 200 To 255
                        SwrValLabel.Text = "00"
                End Select
                ' This second colour pass runs after the one above, so for most readings its
                ' thresholds of 81 and 125 decide the final edge colour. The label colour still
                ' follows the 128/192 pass.
                If SwrProgressBar.Value < 81 Then
                    SwrProgressBar.EdgeColor = Color.LightGray
                End If
                If SwrProgressBar.Value >= 81 And SwrProgressBar.Value < 125 Then
                    SwrProgressBar.EdgeColor = Color.Yellow
                ElseIf SwrProgressBar.Value >= 125 Then
                    SwrProgressBar.EdgeColor = Color.Red
                End If
            End If
        Catch ex As TimeoutException
            ' A rig that is switched off or unplugged answers nothing: the graph stops as its
            ' start button stops it, rather than failing again on every tick.
            StartSmeterGraphRadioButton_Click(StartSmeterGraphRadioButton, e)
        End Try
    End Sub

End Class
