' Turns this form's controls for a serial-connected radio into short commands written to RS232,
' and exports the equalizer memories as a text file of CAT command definitions. The toggle
' handlers use each control's Checked value as the stored state: they choose the command from it,
' then flip it by hand. The export and the AGC sliders read shared Cat* prefix fields, and those
' fields hold whatever the last setter chose: mic or processor, radio model, or AGC speed. Voice
' repeat runs on Timer2 with the shared Cycle and FoundEOM fields, which RptRadioButton_Click,
' Timer2_Tick and AbortRepeatButton_Click all set.
Option Strict Off
Option Explicit On

Imports ZedGraph

Imports System.IO
Imports Microsoft.Win32

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Asks for a file name, then writes a header, two reset definitions and one definition for
    ''' each memory from 1 to 40. Each memory's 101 line holds 21 commands built from its Memory
    ''' row. Cancelling the dialog writes nothing, but the graph is still redrawn at the end.
    ''' </summary>
    Private Sub HrdButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles HrdButton.Click

        Dim SaveFileDialog1 As New SaveFileDialog()

        ' M counts memories from 1 to 40 and R counts slots from 1 to 21 of HrdSetting, so both
        ' fit in a Byte.
        Dim M As Byte
        Dim R As Byte

        Dim G As String
        Dim H As String

        ' The default folder comes from APPDATA, and the default name joins USERNAME, CurrentRtx
        ' and a fixed suffix. AddExtension with DefaultExt appends .txt when the user types no
        ' extension.
        Dim HrdCustomCat As String = Environment.GetEnvironmentVariable("APPDATA") + "\Simon Brown, HB9DRV\Ham Radio Deluxe\"
        Dim HrdCustomCatFileName As String = Environment.GetEnvironmentVariable("USERNAME") + " " + _
                                             CurrentRtx + " Equalizer HRD Cat Defs"

        SaveFileDialog1.InitialDirectory = HrdCustomCat

        SaveFileDialog1.Filter = "Ham Radio Deluxe CAT Commnads (*.txt)|*.txt|all files (*.*)|*.*"

        SaveFileDialog1.FilterIndex = 1

        SaveFileDialog1.AddExtension = True

        SaveFileDialog1.DefaultExt = "txt"

        SaveFileDialog1.FileName = HrdCustomCatFileName

        SaveFileDialog1.Title = "Convert Equalizer into HRD Cat commands"

        ' RestoreDirectory puts the process's current directory back as it was once the dialog
        ' closes.
        SaveFileDialog1.RestoreDirectory = True

        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then

            HrdCustomCatFileName = SaveFileDialog1.FileName

            ' The writer creates or overwrites the chosen file. Every line break is written
            ' explicitly as vbCrLf, so the file always has CR LF line endings.
            Dim objWriter As New System.IO.StreamWriter(HrdCustomCatFileName)

            objWriter.Write("############################################################")
            objWriter.Write(vbCrLf)
            objWriter.Write("#")
            objWriter.Write(vbCrLf)
            objWriter.Write("#   AlsaRia Equalizer to Ham Radio Deluxe")
            objWriter.Write(vbCrLf)
            objWriter.Write("#")
            objWriter.Write(vbCrLf)
            objWriter.Write("#   Contents ..: Custom definitions")
            objWriter.Write(vbCrLf)
            ' Now is converted to text in the current culture's date and time format.
            objWriter.Write("#   Created ...: " & Now)
            objWriter.Write(vbCrLf)
            objWriter.Write("#")
            objWriter.Write(vbCrLf)
            objWriter.Write("############################################################")
            objWriter.Write(vbCrLf)
            objWriter.Write("#")
            objWriter.Write(vbCrLf)

            ' The first two definitions reset the mic and the processor equalizer. Their 101 lines
            ' hold the three frequency prefixes followed by code 00, which is the code the
            ' per-memory mapping below gives to any frequency outside its lists.
            objWriter.Write("100 RESET MIC EQUALIZER")
            objWriter.Write(vbCrLf)
            objWriter.Write("101 ")

            ' The frequency prefixes written next depend on which equalizer setter ran last, so
            ' the setter for the current radio is called just before they are read. The same holds
            ' before each block of commands below.
            If CurrentRtx = "FT 2000" Then
                Call SetCatConstantEquFt2000()
            Else
                Call SetCatConstantEquFt950()
            End If

            objWriter.Write(CatFreqLow & "00,")
            objWriter.Write(CatFreqMid & "00,")
            objWriter.Write(CatFreqHig & "00")
            objWriter.Write(vbCrLf)
            objWriter.Write("102 RESET MIC EQUALIZER")
            objWriter.Write(vbCrLf)
            objWriter.Write("-@-")
            objWriter.Write(vbCrLf)

            objWriter.Write("100 RESET PROC EQUALIZER")
            objWriter.Write(vbCrLf)
            objWriter.Write("101 ")

            If CurrentRtx = "FT 2000" Then
                Call SetCatConstantProcFt2000()
            Else
                Call SetCatConstantProcFt950()
            End If

            objWriter.Write(CatFreqLow & "00,")
            objWriter.Write(CatFreqMid & "00,")
            objWriter.Write(CatFreqHig & "00")
            objWriter.Write(vbCrLf)
            objWriter.Write("102 RESET PROC EQUALIZER")
            objWriter.Write(vbCrLf)
            objWriter.Write("-@-")
            objWriter.Write(vbCrLf)

            For M = 1 To 40

                ' A new array is created for each memory, so a slot that no case assigns is
                ' Nothing and is written as empty rather than keeping the previous memory's value.
                ' Slot 0 is never written to the file.
                Dim HrdSetting(21) As String

                ' Each definition is a "100" name line, a "101" command line and a "102"
                ' description line, closed by "-@-". Memory rows and MemoryName must be filled for
                ' indexes 1 to 40.
                objWriter.Write("100 " & MemoryName(M))
                objWriter.Write(vbCrLf)
                objWriter.Write("101 ")

                If CurrentRtx = "FT 2000" Then
                    Call SetCatConstantEquFt2000()
                Else
                    Call SetCatConstantEquFt950()
                End If

                ' Slots 1 to 9 hold the mic equalizer: for the low, mid and high bands in turn, a
                ' frequency code, a gain and a bandwidth, read from Memory columns 1/4/7, 2/5/8
                ' and 3/6/9. Only cases 1 to 9 can match in this loop; the second loop fills slots
                ' 10 to 21.
                For R = 1 To 21
                    Select Case R
                        Case 1
                            ' Low frequencies from 100 to 700 in steps of 100 map to codes 01 to
                            ' 07, so 300 gives the prefix followed by 03. Any other value gives
                            ' 00.
                            If Memory(M, 1) = 100 Then
                                HrdSetting(R) = CatFreqLow & "01"
                            ElseIf Memory(M, 1) = 200 Then
                                HrdSetting(R) = CatFreqLow & "02"
                            ElseIf Memory(M, 1) = 300 Then
                                HrdSetting(R) = CatFreqLow & "03"
                            ElseIf Memory(M, 1) = 400 Then
                                HrdSetting(R) = CatFreqLow & "04"
                            ElseIf Memory(M, 1) = 500 Then
                                HrdSetting(R) = CatFreqLow & "05"
                            ElseIf Memory(M, 1) = 600 Then
                                HrdSetting(R) = CatFreqLow & "06"
                            ElseIf Memory(M, 1) = 700 Then
                                HrdSetting(R) = CatFreqLow & "07"
                            Else
                                HrdSetting(R) = CatFreqLow & "00"
                            End If
                        Case 2
                            ' Gain becomes a sign and two digits: 10 gives +10, 3 gives +03, 0
                            ' gives +00, -4 gives -04 and -10 gives -10. A value outside -10 to 10
                            ' matches no case and leaves the slot unset.
                            Select Case Memory(M, 4)
                                Case 10
                                    HrdSetting(R) = CatGainLow & "+10"
                                Case 9, 8, 7, 6, 5, 4, 3, 2, 1, 0
                                    HrdSetting(R) = CatGainLow & "+0" & Memory(M, 4)
                                Case -10
                                    HrdSetting(R) = CatGainLow & "-10"
                                Case -9, -8, -7, -6, -5, -4, -3, -2, -1
                                    HrdSetting(R) = CatGainLow & "-0" & Math.Abs(Val(Memory(M, 4)))
                            End Select
                        Case 3
                            ' Bandwidth is compared as text. Exactly 10 stays 10, and anything
                            ' else gets a leading 0, so 5 becomes 05.
                            If Memory(M, 7) = "10" Then
                                HrdSetting(R) = CatBndwLow & "10"
                            Else
                                HrdSetting(R) = CatBndwLow & "0" & Memory(M, 7)
                            End If
                        Case 4
                            HrdSetting(0) = ""
                            ' Mid frequencies from 700 to 1500 map to codes 01 to 09; for example,
                            ' 1000 gives 04.
                            If Memory(M, 2) = 700 Then
                                HrdSetting(R) = CatFreqMid & "01"
                            ElseIf Memory(M, 2) = 800 Then
                                HrdSetting(R) = CatFreqMid & "02"
                            ElseIf Memory(M, 2) = 900 Then
                                HrdSetting(R) = CatFreqMid & "03"
                            ElseIf Memory(M, 2) = 1000 Then
                                HrdSetting(R) = CatFreqMid & "04"
                            ElseIf Memory(M, 2) = 1100 Then
                                HrdSetting(R) = CatFreqMid & "05"
                            ElseIf Memory(M, 2) = 1200 Then
                                HrdSetting(R) = CatFreqMid & "06"
                            ElseIf Memory(M, 2) = 1300 Then
                                HrdSetting(R) = CatFreqMid & "07"
                            ElseIf Memory(M, 2) = 1400 Then
                                HrdSetting(R) = CatFreqMid & "08"
                            ElseIf Memory(M, 2) = 1500 Then
                                HrdSetting(R) = CatFreqMid & "09"
                            Else
                                HrdSetting(R) = CatFreqMid & "00"
                            End If
                        Case 5
                            Select Case Memory(M, 5)
                                Case 10
                                    HrdSetting(R) = CatGainMid & "+10"
                                Case 9, 8, 7, 6, 5, 4, 3, 2, 1, 0
                                    HrdSetting(R) = CatGainMid & "+0" & Memory(M, 5)
                                Case -10
                                    HrdSetting(R) = CatGainMid & "-10"
                                Case -9, -8, -7, -6, -5, -4, -3, -2, -1
                                    HrdSetting(R) = CatGainMid & "-0" & Math.Abs(Val(Memory(M, 5)))
                            End Select
                        Case 6
                            If Memory(M, 8) = "10" Then
                                HrdSetting(R) = CatBndwMid & "10"
                            Else
                                HrdSetting(R) = CatBndwMid & "0" & Memory(M, 8)
                            End If
                        Case 7
                            ' High frequencies from 1500 to 3200 map to codes 01 to 18; for
                            ' example, 2400 gives 10.
                            If Memory(M, 3) = 1500 Then
                                HrdSetting(R) = CatFreqHig & "01"
                            ElseIf Memory(M, 3) = 1600 Then
                                HrdSetting(R) = CatFreqHig & "02"
                            ElseIf Memory(M, 3) = 1700 Then
                                HrdSetting(R) = CatFreqHig & "03"
                            ElseIf Memory(M, 3) = 1800 Then
                                HrdSetting(R) = CatFreqHig & "04"
                            ElseIf Memory(M, 3) = 1900 Then
                                HrdSetting(R) = CatFreqHig & "05"
                            ElseIf Memory(M, 3) = 2000 Then
                                HrdSetting(R) = CatFreqHig & "06"
                            ElseIf Memory(M, 3) = 2100 Then
                                HrdSetting(R) = CatFreqHig & "07"
                            ElseIf Memory(M, 3) = 2200 Then
                                HrdSetting(R) = CatFreqHig & "08"
                            ElseIf Memory(M, 3) = 2300 Then
                                HrdSetting(R) = CatFreqHig & "09"
                            ElseIf Memory(M, 3) = 2400 Then
                                HrdSetting(R) = CatFreqHig & "10"
                            ElseIf Memory(M, 3) = 2500 Then
                                HrdSetting(R) = CatFreqHig & "11"
                            ElseIf Memory(M, 3) = 2600 Then
                                HrdSetting(R) = CatFreqHig & "12"
                            ElseIf Memory(M, 3) = 2700 Then
                                HrdSetting(R) = CatFreqHig & "13"
                            ElseIf Memory(M, 3) = 2800 Then
                                HrdSetting(R) = CatFreqHig & "14"
                            ElseIf Memory(M, 3) = 2900 Then
                                HrdSetting(R) = CatFreqHig & "15"
                            ElseIf Memory(M, 3) = 3000 Then
                                HrdSetting(R) = CatFreqHig & "16"
                            ElseIf Memory(M, 3) = 3100 Then
                                HrdSetting(R) = CatFreqHig & "17"
                            ElseIf Memory(M, 3) = 3200 Then
                                HrdSetting(R) = CatFreqHig & "18"
                            Else
                                HrdSetting(R) = CatFreqHig & "00"
                            End If
                        Case 8
                            Select Case Memory(M, 6)
                                Case 10
                                    HrdSetting(R) = CatGainHig & "+10"
                                Case 9, 8, 7, 6, 5, 4, 3, 2, 1, 0
                                    HrdSetting(R) = CatGainHig & "+0" & Memory(M, 6)
                                Case -10
                                    HrdSetting(R) = CatGainHig & "-10"
                                Case -9, -8, -7, -6, -5, -4, -3, -2, -1
                                    HrdSetting(R) = CatGainHig & "-0" & Math.Abs(Val(Memory(M, 6)))
                            End Select
                        Case 9
                            If Memory(M, 9) = "10" Then
                                HrdSetting(R) = CatBndwHig & "10"
                            Else
                                HrdSetting(R) = CatBndwHig & "0" & Memory(M, 9)
                            End If
                    End Select
                Next R

                ' Calling the processor setter here makes slots 10 to 18 use the processor
                ' prefixes, with the same mapping rules as the mic slots.
                If CurrentRtx = "FT 2000" Then
                    Call SetCatConstantProcFt2000()
                Else
                    Call SetCatConstantProcFt950()
                End If

                ' Slots 10 to 18 repeat the mic layout using Memory columns 13/16/19, 14/17/20 and
                ' 15/18/21. Slots 19 to 21 take the mic gain, the processor gain and the pass band
                ' from columns 10, 11 and 12.
                For R = 10 To 21
                    Select Case R
                        Case 10
                            If Memory(M, 13) = 100 Then
                                HrdSetting(R) = CatFreqLow & "01"
                            ElseIf Memory(M, 13) = 200 Then
                                HrdSetting(R) = CatFreqLow & "02"
                            ElseIf Memory(M, 13) = 300 Then
                                HrdSetting(R) = CatFreqLow & "03"
                            ElseIf Memory(M, 13) = 400 Then
                                HrdSetting(R) = CatFreqLow & "04"
                            ElseIf Memory(M, 13) = 500 Then
                                HrdSetting(R) = CatFreqLow & "05"
                            ElseIf Memory(M, 13) = 600 Then
                                HrdSetting(R) = CatFreqLow & "06"
                            ElseIf Memory(M, 13) = 700 Then
                                HrdSetting(R) = CatFreqLow & "07"
                            Else
                                HrdSetting(R) = CatFreqLow & "00"
                            End If
                        Case 11
                            Select Case Memory(M, 16)
                                Case 10
                                    HrdSetting(R) = CatGainLow & "+10"
                                Case 9, 8, 7, 6, 5, 4, 3, 2, 1, 0
                                    HrdSetting(R) = CatGainLow & "+0" & Memory(M, 16)
                                Case -10
                                    HrdSetting(R) = CatGainLow & "-10"
                                Case -9, -8, -7, -6, -5, -4, -3, -2, -1
                                    HrdSetting(R) = CatGainLow & "-0" & Math.Abs(Val(Memory(M, 16)))
                            End Select
                        Case 12
                            If Memory(M, 19) = "10" Then
                                HrdSetting(R) = CatBndwLow & "10"
                            Else
                                HrdSetting(R) = CatBndwLow & "0" & Memory(M, 19)
                            End If
                        Case 13
                            If Memory(M, 14) = 700 Then
                                HrdSetting(R) = CatFreqMid & "01"
                            ElseIf Memory(M, 14) = 800 Then
                                HrdSetting(R) = CatFreqMid & "02"
                            ElseIf Memory(M, 14) = 900 Then
                                HrdSetting(R) = CatFreqMid & "03"
                            ElseIf Memory(M, 14) = 1000 Then
                                HrdSetting(R) = CatFreqMid & "04"
                            ElseIf Memory(M, 14) = 1100 Then
                                HrdSetting(R) = CatFreqMid & "05"
                            ElseIf Memory(M, 14) = 1200 Then
                                HrdSetting(R) = CatFreqMid & "06"
                            ElseIf Memory(M, 14) = 1300 Then
                                HrdSetting(R) = CatFreqMid & "07"
                            ElseIf Memory(M, 14) = 1400 Then
                                HrdSetting(R) = CatFreqMid & "08"
                            ElseIf Memory(M, 14) = 1500 Then
                                HrdSetting(R) = CatFreqMid & "09"
                            Else
                                HrdSetting(R) = CatFreqMid & "00"
                            End If
                        Case 14
                            Select Case Memory(M, 17)
                                Case 10
                                    HrdSetting(R) = CatGainMid & "+10"
                                Case 9, 8, 7, 6, 5, 4, 3, 2, 1, 0
                                    HrdSetting(R) = CatGainMid & "+0" & Memory(M, 17)
                                Case -10
                                    HrdSetting(R) = CatGainMid & "-10"
                                Case -9, -8, -7, -6, -5, -4, -3, -2, -1
                                    HrdSetting(R) = CatGainMid & "-0" & Math.Abs(Val(Memory(M, 17)))
                            End Select
                        Case 15
                            If Memory(M, 20) = "10" Then
                                HrdSetting(R) = CatBndwMid & "10"
                            Else
                                HrdSetting(R) = CatBndwMid & "0" & Memory(M, 20)
                            End If
                        Case 16
                            If Memory(M, 15) = 1500 Then
                                HrdSetting(R) = CatFreqHig & "01"
                            ElseIf Memory(M, 15) = 1600 Then
                                HrdSetting(R) = CatFreqHig & "02"
                            ElseIf Memory(M, 15) = 1700 Then
                                HrdSetting(R) = CatFreqHig & "03"
                            ElseIf Memory(M, 15) = 1800 Then
                                HrdSetting(R) = CatFreqHig & "04"
                            ElseIf Memory(M, 15) = 1900 Then
                                HrdSetting(R) = CatFreqHig & "05"
                            ElseIf Memory(M, 15) = 2000 Then
                                HrdSetting(R) = CatFreqHig & "06"
                            ElseIf Memory(M, 15) = 2100 Then
                                HrdSetting(R) = CatFreqHig & "07"
                            ElseIf Memory(M, 15) = 2200 Then
                                HrdSetting(R) = CatFreqHig & "08"
                            ElseIf Memory(M, 15) = 2300 Then
                                HrdSetting(R) = CatFreqHig & "09"
                            ElseIf Memory(M, 15) = 2400 Then
                                HrdSetting(R) = CatFreqHig & "10"
                            ElseIf Memory(M, 15) = 2500 Then
                                HrdSetting(R) = CatFreqHig & "11"
                            ElseIf Memory(M, 15) = 2600 Then
                                HrdSetting(R) = CatFreqHig & "12"
                            ElseIf Memory(M, 15) = 2700 Then
                                HrdSetting(R) = CatFreqHig & "13"
                            ElseIf Memory(M, 15) = 2800 Then
                                HrdSetting(R) = CatFreqHig & "14"
                            ElseIf Memory(M, 15) = 2900 Then
                                HrdSetting(R) = CatFreqHig & "15"
                            ElseIf Memory(M, 15) = 3000 Then
                                HrdSetting(R) = CatFreqHig & "16"
                            ElseIf Memory(M, 15) = 3100 Then
                                HrdSetting(R) = CatFreqHig & "17"
                            ElseIf Memory(M, 15) = 3200 Then
                                HrdSetting(R) = CatFreqHig & "18"
                            Else
                                HrdSetting(R) = CatFreqHig & "00"
                            End If
                        Case 17
                            Select Case Memory(M, 18)
                                Case 10
                                    HrdSetting(R) = CatGainHig & "+10"
                                Case 9, 8, 7, 6, 5, 4, 3, 2, 1, 0
                                    HrdSetting(R) = CatGainHig & "+0" & Memory(M, 18)
                                Case -10
                                    HrdSetting(R) = CatGainHig & "-10"
                                Case -9, -8, -7, -6, -5, -4, -3, -2, -1
                                    HrdSetting(R) = CatGainHig & "-0" & Math.Abs(Val(Memory(M, 18)))
                            End Select
                        Case 18
                            If Memory(M, 21) = "10" Then
                                HrdSetting(R) = CatBndwHig & "10"
                            Else
                                HrdSetting(R) = CatBndwHig & "0" & Memory(M, 21)
                            End If
                        Case 19
                            ' Mic gain is padded to three digits: 7 becomes MG007, 45 becomes
                            ' MG045, and a value of 100 or more is used as stored.
                            G = Memory(M, 10)
                            If Val(G) < 10 Then
                                G = "00" & G
                            End If
                            If Val(G) >= 10 And Val(G) < 100 Then
                                G = "0" & G
                            End If
                            HrdSetting(19) = "MG" & G
                        Case 20
                            ' Processor gain is padded the same way under the PL prefix, so 20
                            ' becomes PL020.
                            H = Memory(M, 11)
                            If Val(H) < 10 Then
                                H = "00" & H
                            End If
                            If Val(H) >= 10 And Val(H) < 100 Then
                                H = "0" & H
                            End If
                            HrdSetting(20) = "PL" & H
                        Case 21
                            ' The stored value is appended unpadded, as SendToRtx sends it.
                            HrdSetting(21) = CatPassBnd & PassBandAsSent(Memory(M, 12))

                    End Select
                Next R

                ' The 101 line is one comma-separated list: a marker text before each group, then
                ' the nine mic slots, the mic gain, the nine processor slots, the processor gain
                ' and the pass band. There is no comma after the last item.
                objWriter.Write("# -- MIC EQ --,")

                For R = 1 To 9
                    objWriter.Write(HrdSetting(R))
                    objWriter.Write(",")
                Next
                objWriter.Write("#-- MIC GAIN --,")
                objWriter.Write(HrdSetting(19))
                objWriter.Write(",")

                objWriter.Write("#-- PROC EQ --,")
                For R = 10 To 18
                    objWriter.Write(HrdSetting(R))
                    objWriter.Write(",")
                Next
                objWriter.Write("#-- PROC GAIN --,")
                objWriter.Write(HrdSetting(20))
                objWriter.Write(",")
                objWriter.Write("#-- DSP TX --,")
                objWriter.Write(HrdSetting(21))

                objWriter.Write(vbCrLf)

                ' The 102 line names the memory and its index; memory 3, for example, ends with
                ' "from … memory 3".
                objWriter.Write("102 " & MemoryName(M) & " from AlsaRia memory " & M)
                objWriter.Write(vbCrLf)

                objWriter.Write("-@-")
                objWriter.Write(vbCrLf)

            Next M

            ' The loop ends on the processor constants: the mic view takes its own back.
            If SwitchToEqualizerButton.BackColor = Color.LightBlue Then
                If CurrentRtx = "FT 2000" Then
                    Call SetCatConstantEquFt2000()
                Else
                    Call SetCatConstantEquFt950()
                End If
            End If

            objWriter.Write("#")
            objWriter.Write(vbCrLf)
            objWriter.Write("############################################################")

            ' Closing the writer flushes the buffered text to the file, and the beep plays only
            ' after that.
            objWriter.Close()
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

        End If

        ' This runs whether or not a file was saved.
        Call PlotMyGraph()

    End Sub


    ''' <summary>
    ''' Sends the notch position as BP01 followed by three digits: 5 becomes BP01005 and 42 becomes
    ''' BP01042. Values of 100 or more are sent unpadded, and Option Strict Off lets the Integer go
    ''' into a String directly.
    ''' </summary>
    Private Sub NotchTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles NotchTrackBar.Scroll

        Dim A As String = NotchTrackBar.Value

        If Val(A) < 10 Then
            A = "00" & A
        End If
        If Val(A) >= 10 And Val(A) < 100 Then
            A = "0" & A
        End If

        RS232.WriteLine("BP01" + A)

    End Sub

    ''' <summary>
    ''' When Checked is set, the notch is switched off with BP00000 and its slider is disabled.
    ''' Otherwise it is switched on with BP00001 and the slider is enabled.
    ''' </summary>
    Private Sub NotchRadioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotchRadioButton.Click
        If NotchRadioButton.Checked Then
            NotchRadioButton.Checked = False
            RS232.WriteLine("BP00000")
            NotchRadioButton.BackColor = System.Drawing.Color.White
            NotchTrackBar.Enabled = False
        Else
            NotchRadioButton.Checked = True
            RS232.WriteLine("BP00001")
            NotchRadioButton.BackColor = System.Drawing.Color.LightBlue
            NotchTrackBar.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Keeps AfTrackBar2 at the same value, then sends AG0 followed by three digits, so 7 gives
    ''' AG0007.
    ''' </summary>
    Private Sub AfTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AfTrackBar.Scroll
        Dim A As String = AfTrackBar.Value
        AfTrackBar2.Value = A

        If Val(A) < 10 Then
            A = "00" & A
        End If
        If Val(A) >= 10 And Val(A) < 100 Then
            A = "0" & A
        End If

        RS232.WriteLine("AG0" + A)
    End Sub

    ''' <summary>
    ''' Sends EX0921 when leaving the checked state and EX0920 when entering it, then labels the
    ''' button with the resulting width.
    ''' </summary>
    Private Sub NotchWidthRadioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotchWidthRadioButton.Click
        If NotchWidthRadioButton.Checked Then
            NotchWidthRadioButton.Checked = False
            RS232.WriteLine("EX0921")
            NotchWidthRadioButton.Text = "WIDE"
        Else
            NotchWidthRadioButton.Checked = True
            RS232.WriteLine("EX0920")
            NotchWidthRadioButton.Text = "NARROW"
        End If
    End Sub

    ''' <summary>
    ''' Turning the noise blanker on takes its command from NbWidthRadioButton: unchecked (WIDE)
    ''' sends NB02, and checked (NARROW) sends NB01. Turning it off sends NB00 and disables the
    ''' level slider.
    ''' </summary>
    Private Sub NbRadioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NbRadioButton.Click
        If NbRadioButton.Checked Then
            NbRadioButton.Checked = False
            RS232.WriteLine("NB00")
            NbRadioButton.BackColor = System.Drawing.Color.White
            NbTrackBar.Enabled = False
        Else
            NbRadioButton.Checked = True
            NbRadioButton.BackColor = System.Drawing.Color.LightBlue
            NbTrackBar.Enabled = True

            If NbWidthRadioButton.Checked = False Then
                RS232.WriteLine("NB02")
            Else
                RS232.WriteLine("NB01")
            End If
        End If
    End Sub

    ''' <summary>
    ''' A width change is sent only while the blanker is on. While it is off, only Checked and the
    ''' label change, and NbRadioButton_Click reads Checked the next time the blanker is switched
    ''' on.
    ''' </summary>
    Private Sub NbWidthRadioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NbWidthRadioButton.Click
        If NbWidthRadioButton.Checked Then
            NbWidthRadioButton.Checked = False
            If NbRadioButton.Checked Then RS232.WriteLine("NB02")
            NbWidthRadioButton.Text = "WIDE"
        Else
            NbWidthRadioButton.Checked = True
            If NbRadioButton.Checked Then RS232.WriteLine("NB01")
            NbWidthRadioButton.Text = "NARROW"
        End If
    End Sub

    ''' <summary>
    ''' Sends the blanker level as NL0 followed by three digits, so 12 gives NL0012.
    ''' </summary>
    Private Sub NbTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NbTrackBar.Scroll
        Dim A As String = NbTrackBar.Value

        If Val(A) < 10 Then
            A = "00" & A
        End If
        If Val(A) >= 10 And Val(A) < 100 Then
            A = "0" & A
        End If

        RS232.WriteLine("NL0" + A)

    End Sub

    ''' <summary>
    ''' Muting stores the slider value in Volume, sends AG0000 and disables the slider, so the
    ''' stored value cannot drift while muted. Unmuting sends the stored Volume padded to three
    ''' digits (25 gives AG0025) and re-enables the slider, so Volume must already have been set by
    ''' an earlier mute.
    ''' </summary>
    Private Sub AfRadioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AfRadioButton.Click
        If AfRadioButton.Checked Then
            AfRadioButton.Checked = False
            Dim A As String = Volume

            If Val(A) < 10 Then
                A = "00" & A
            End If
            If Val(A) >= 10 And Val(A) < 100 Then
                A = "0" & A
            End If

            RS232.WriteLine("AG0" + A)

            AfRadioButton.BackColor = System.Drawing.Color.White

            AfRadioButton.Text = "AF Gain"
            AfTrackBar.Enabled = True
        Else
            Volume = AfTrackBar.Value

            AfRadioButton.Checked = True
            RS232.WriteLine("AG0000")
            AfRadioButton.BackColor = System.Drawing.Color.LightBlue
            AfTrackBar.Enabled = False
            AfRadioButton.Text = "MUTED"
        End If
    End Sub

    ''' <summary>
    ''' Runs once per second while a voice message repeats. It polls playback with PB0 until the
    ''' fourth character of the reply reads as 0, then counts ticks in Cycle and restarts the
    ''' message when Cycle reaches VoiceDelay. With a delay of 5, the tick that finds the end counts
    ''' as 1, so the message restarts on the fifth tick after playback was seen to stop.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        Dim X As String

        ' Unchecking the repeat button does not stop the timer; this check stops it on the next
        ' tick and clears Cycle.
        If RptRadioButton.Checked = False Then
            Timer2.Enabled = False
            Cycle = 0
            Exit Sub
        End If


        If FoundEOM = False Then

            RS232.WriteLine("PB0")
            ' ReadLine blocks the UI thread until the radio answers.
            X = RS232.ReadLine

            If Val(Mid(X, 4, 1)) = 0 Then FoundEOM = True

        End If

        If FoundEOM = True Then

            Cycle = Cycle + 1
            VoiceProgressBar.Value = Cycle
            ' Cycle and FoundEOM are reset before the restart, so the following ticks poll for the
            ' end of the new playback and count from zero again.
            If Cycle = VoiceDelay.Value Then
                Timer2.Enabled = False
                Cycle = 0
                FoundEOM = False
                VoiceProgressBar.Value = 0

                RS232.WriteLine("PB0" & VoiceSelector.Text)
                Threading.Thread.Sleep(500)
                Timer2.Enabled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Turning repeat off only restores the controls, and Timer2_Tick stops itself when it sees
    ''' Checked cleared. Turning it on locks the delay, the selector and the memory buttons, starts
    ''' the selected message and, after a 500 ms pause, starts Timer2 at one tick per second.
    ''' </summary>
    Private Sub RptRadioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RptRadioButton.Click

        If RptRadioButton.Checked Then

            RptRadioButton.Checked = False

            RptRadioButton.BackColor = System.Drawing.Color.White
            VoiceDelay.Enabled = True
            VoiceSelector.Enabled = True
            VoiceProgressBar.Value = 0
            DvMem1Button.Enabled = True
            DvMem2Button.Enabled = True
            DvMem3Button.Enabled = True
            DvMem4Button.Enabled = True
            DvMem5Button.Enabled = True

        Else

            RptRadioButton.Checked = True
            AbortRepeatButton.Visible = True
            DvMem1Button.Enabled = False
            DvMem2Button.Enabled = False
            DvMem3Button.Enabled = False
            DvMem4Button.Enabled = False
            DvMem5Button.Enabled = False

            RptRadioButton.BackColor = System.Drawing.Color.LightBlue
            RS232.WriteLine("PB0" & VoiceSelector.Text)
            VoiceDelay.Enabled = False
            VoiceSelector.Enabled = False

            ' The Maximum must be set before the timer starts assigning Cycle to Value. The count
            ' left by a repeat that was stopped or aborted is cleared, so the new one waits for
            ' the end of the message and counts up to the new delay.
            VoiceProgressBar.Maximum = Convert.ToInt32(VoiceDelay.Value)
            Cycle = 0
            FoundEOM = False

            Threading.Thread.Sleep(500)
            Timer2.Interval = 1000
            Timer2.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Switches which level the slider shows: leaving the checked state asks for the TX level with
    ''' CatDvTxLvl, and entering it asks for the play level with CatDvPlyLvl. In both cases the
    ''' reply is read at once, and the three characters from position 6 are passed through Val into
    ''' TrackBar15.
    ''' </summary>
    Private Sub TxPlyRadioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxPlyRadioButton.Click

        Dim X As String

        If TxPlyRadioButton.Checked Then

            TxPlyRadioButton.Checked = False

            TxPlyRadioButton.BackColor = System.Drawing.Color.White
            TxPlyRadioButton.Text = "TX lvl"

            RS232.WriteLine(CatDvTxLvl)

            X = RS232.ReadLine
            TrackBar15.Value = Val(Mid(X, 6, 3))

        Else

            TxPlyRadioButton.Checked = True

            TxPlyRadioButton.BackColor = System.Drawing.Color.LightBlue
            TxPlyRadioButton.Text = "PLAY lvl"

            RS232.WriteLine(CatDvPlyLvl)

            X = RS232.ReadLine
            TrackBar15.Value = Val(Mid(X, 6, 3))

        End If

    End Sub

    Private Sub AbortRepeatButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbortRepeatButton.Click

        ' The timer is stopped first so that no later tick can send another playback command after
        ' this one. The command stops a message that is still playing; during the pause after its
        ' end it would start it again, so nothing is sent then.
        Timer2.Enabled = False
        If FoundEOM = False Then RS232.WriteLine("PB0" & VoiceSelector.Text)

        RptRadioButton.Checked = False

        RptRadioButton.BackColor = System.Drawing.Color.White
        VoiceDelay.Enabled = True
        VoiceSelector.Enabled = True
        VoiceProgressBar.Value = 0
        AbortRepeatButton.Visible = False
        DvMem1Button.Enabled = True
        DvMem2Button.Enabled = True
        DvMem3Button.Enabled = True
        DvMem4Button.Enabled = True
        DvMem5Button.Enabled = True

    End Sub

    ''' <summary>
    ''' Rounds the slider down to a multiple of 20 and pads it to four digits: 57 gives 0040, 130
    ''' gives 0120 and 0 gives 0000. The label shows the padded text, which is sent after
    ''' CatAgcDelay, the prefix the last speed button chose.
    ''' </summary>
    Private Sub AgcDelayTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AgcDelayTrackBar.Scroll

        Dim A As String

        A = Int(AgcDelayTrackBar.Value / 20) * 20

        If Val(A) < 10 Then
            A = "000" & A
        End If
        If Val(A) >= 10 And Val(A) < 100 Then
            A = "00" & A
        End If
        If Val(A) >= 100 And Val(A) < 1000 Then
            A = "0" & A
        End If

        AgcDelayLabel.Text = A

        RS232.WriteLine(CatAgcDelay & A)

    End Sub

    ''' <summary>
    ''' Uses the same rounding and padding as the delay slider, sent after CatAgcPeak, so 215 gives
    ''' 200 and is sent as 0200.
    ''' </summary>
    Private Sub AgcPeakTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AgcPeakTrackBar.Scroll

        Dim A As String

        A = Int(AgcPeakTrackBar.Value / 20) * 20

        If Val(A) < 10 Then
            A = "000" & A
        End If
        If Val(A) >= 10 And Val(A) < 100 Then
            A = "00" & A
        End If
        If Val(A) >= 100 And Val(A) < 1000 Then
            A = "0" & A
        End If

        AgcPeakLabel.Text = A

        RS232.WriteLine(CatAgcPeak & A)

    End Sub

    ''' <summary>
    ''' Sends EX0880 when leaving the checked state and EX0881 when entering it, and labels the
    ''' button to match.
    ''' </summary>
    Private Sub AgcCurveRadioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AgcCurveRadioButton.Click
        If AgcCurveRadioButton.Checked Then
            AgcCurveRadioButton.Checked = False
            RS232.WriteLine("EX0880")
            AgcCurveRadioButton.Text = "NORM"
        Else
            AgcCurveRadioButton.Checked = True
            RS232.WriteLine("EX0881")
            AgcCurveRadioButton.Text = "SLOP"
        End If
    End Sub

    ''' <summary>
    ''' Selects slow AGC. It highlights this button, points CatAgcDelay and CatAgcPeak at the slow
    ''' prefixes so both sliders send under them from now on, and enables the sliders and their
    ''' labels. It then calls ReadCurrentRtxAgc and sends GT03.
    ''' </summary>
    Private Sub SlowAgcButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SlowAgcButton.Click

        SlowAgcButton.BackColor = System.Drawing.Color.LightBlue
        MidAgcButton.BackColor = System.Drawing.Color.White
        FastAgcButton.BackColor = System.Drawing.Color.White
        OffAgcButton.BackColor = System.Drawing.Color.White

        CatAgcDelay = CatAgcSloD
        CatAgcPeak = CatAgcSloP

        AgcDelayTrackBar.Enabled = True
        AgcPeakTrackBar.Enabled = True

        AgcLabel1.Enabled = True
        AgcLabel2.Enabled = True
        AgcDelayLabel.Enabled = True
        AgcPeakLabel.Enabled = True

        Call ReadCurrentRtxAgc()

        RS232.WriteLine("GT03")

    End Sub

End Class
