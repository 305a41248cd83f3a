' Handlers for the equalizer window that turn slider, button and up-down moves into working
' values, a graph redraw and serial commands. Row 0 of Memory holds the working settings, and rows
' 1 to 40 hold named presets. Load, AutoLoad and Import copy a preset row into row 0 and the
' cursors, then call SetPassBandButtons, PlotMyGraph and SendToRtx. Save copies row 0 back into
' the selected slot and persists it. Export and Import write and read all 40 rows as
' comma-separated text in a fixed field order. Other buttons send short commands such as "TX1",
' "PB01" or "MG042" straight to RS232.
#Region " Imports "

Imports System
Imports System.IO
Imports System.IO.Ports
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Runtime.CompilerServices
Imports Microsoft.Win32

#End Region

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Freq,Gain,Q of Trackbars changed "


    ' LOW FREQ Trackbar changed
    Private Sub TrackBarFreqLow_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarFreqLow.Scroll
        ' Xa, like Xb and Xc, is a shared field holding the raw slider position. The load paths
        ' below refresh it from the trackbar as well.
        Xa = TrackBarFreqLow.Value
        ' The -50..50 slider range is cut into seven bands of about 14 positions, each one a step
        ' of 100 from 100 to 700. For example, position 0 falls in -5..8 and gives 400. A value
        ' outside -50..50 matches no case and leaves Freq1 as it was.
        Select Case Xa
            Case -50 To -34
                Freq1 = 100
            Case -33 To -20
                Freq1 = 200
            Case -19 To -6
                Freq1 = 300
            Case -5 To +8
                Freq1 = 400
            Case 9 To 22
                Freq1 = 500
            Case 23 To 36
                Freq1 = 600
            Case 37 To 50
                Freq1 = 700
        End Select

        ' Comparing against the displayed text means SendToRtx only fires when the slider crosses
        ' into a new band, not on every Scroll event. The display is updated first so that
        ' SendToRtx and PlotMyGraph see the new step.
        If Freq1 <> DisplayLowFreq.Text Then
            DisplayLowFreq.Text = Freq1
            If RealTimeONRadioButton.Checked = True Then
                SendToRtx()
            End If
        End If
        ' The redraw and the temporary save run on every Scroll, even when the band did not
        ' change.
        PlotMyGraph()
        SaveTempEqualizer()
    End Sub


    ' MID FREQ Trackbar changed
    Private Sub TrackBarFreqMid_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarFreqMid.Scroll
        Xb = TrackBarFreqMid.Value
        ' Nine bands of about 11 positions each, stepping by 100 from 700 to 1500. Position 0
        ' gives 1100. The bottom value 700 equals the top of the low slider, and the top value
        ' 1500 equals the bottom of the high slider.
        Select Case Xb
            Case -50 To -39
                Freq2 = 700
            Case -38 To -28
                Freq2 = 800
            Case -27 To -17
                Freq2 = 900
            Case -16 To -6
                Freq2 = 1000
            Case -5 To +5
                Freq2 = 1100
            Case +6 To +16
                Freq2 = 1200
            Case 17 To 27
                Freq2 = 1300
            Case 28 To 38
                Freq2 = 1400
            Case 39 To 50
                Freq2 = 1500
        End Select

        If Freq2 <> DisplayMidFreq.Text Then
            DisplayMidFreq.Text = Freq2
            If RealTimeONRadioButton.Checked = True Then
                SendToRtx()
            End If
        End If
        PlotMyGraph()
        SaveTempEqualizer()
    End Sub


    ' HIG FREQ Trackbar changed
    Private Sub TrackBarFreqHigh_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarFreqHigh.Scroll
        Xc = TrackBarFreqHigh.Value
        ' Eighteen bands of five or six positions each, stepping by 100 from 1500 to 3200.
        ' Position 0 lands in -1..4 and gives 2400, and position 50 gives 3200.
        Select Case Xc
            Case -50 To -46
                Freq3 = 1500
            Case -45 To -41
                Freq3 = 1600
            Case -40 To -36
                Freq3 = 1700
            Case -35 To -30
                Freq3 = 1800
            Case -29 To -25
                Freq3 = 1900
            Case -24 To -19
                Freq3 = 2000
            Case -18 To -13
                Freq3 = 2100
            Case -12 To -8
                Freq3 = 2200
            Case -7 To -2
                Freq3 = 2300
            Case -1 To 4
                Freq3 = 2400
            Case 5 To 10
                Freq3 = 2500
            Case 11 To 15
                Freq3 = 2600
            Case 16 To 21
                Freq3 = 2700
            Case 22 To 27
                Freq3 = 2800
            Case 28 To 33
                Freq3 = 2900
            Case 34 To 39
                Freq3 = 3000
            Case 40 To 45
                Freq3 = 3100
            Case 46 To 50
                Freq3 = 3200
        End Select

        If Freq3 <> DisplayHighFreq.Text Then
            DisplayHighFreq.Text = Freq3
            If RealTimeONRadioButton.Checked = True Then
                SendToRtx()
            End If
        End If
        PlotMyGraph()
        SaveTempEqualizer()
    End Sub


    ' LOW GAIN Trackbar changed
    Private Sub TrackBarGainLow_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarGainLow.Scroll
        Dim OldValue As String = DisplayLowGain.Text
        ' The gain is the slider value as a share of MaxAmplitude, scaled by 10 and passed through
        ' Int, which rounds down. Only a change in that whole number triggers SendToRtx.
        DisplayLowGain.Text = Int(TrackBarGainLow.Value / MaxAmplitude * 10)
        If OldValue <> DisplayLowGain.Text Then
            If RealTimeONRadioButton.Checked = True Then
                SendToRtx()
            End If
        End If

        PlotMyGraph()
        SaveTempEqualizer()
    End Sub


    ' MID GAIN Trackbar changed
    Private Sub TrackBarGainMid_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarGainMid.Scroll
        Dim OldValue As String = DisplayMidGain.Text
        ' Same scaling as the low gain: Int(value / MaxAmplitude * 10), and the device is only
        ' sent to when the displayed integer changes.
        DisplayMidGain.Text = Int(TrackBarGainMid.Value / MaxAmplitude * 10)
        If OldValue <> DisplayMidGain.Text Then
            If RealTimeONRadioButton.Checked = True Then
                SendToRtx()
            End If
        End If
        PlotMyGraph()
        SaveTempEqualizer()
    End Sub


    ' HIGH GAIN Trackbar changed
    Private Sub TrackBarGainHigh_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarGainHigh.Scroll
        Dim OldValue As String = DisplayHighGain.Text
        ' Same gain scaling as the other two bands. The extra parentheses do not change the
        ' result.
        DisplayHighGain.Text = Int((TrackBarGainHigh.Value) / MaxAmplitude * 10)
        If OldValue <> DisplayHighGain.Text Then
            If RealTimeONRadioButton.Checked = True Then
                SendToRtx()
            End If
        End If
        PlotMyGraph()
        SaveTempEqualizer()
    End Sub


    ' LOW Q Trackbar changed

    Private Sub TrackBarQlow_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarQlow.Scroll
        Dim OldValue As String = DisplayLowQ.Text
        ' The Q slider value is divided by 50 and multiplied by 10, then rounded down. For
        ' example, 25 gives 5 and 37 gives Int(7.4) = 7. EqualizerOffButton_Click relies on this
        ' when it pairs position 25 with the text 5.
        DisplayLowQ.Text = Int(TrackBarQlow.Value / 50 * 10)
        If OldValue <> DisplayLowQ.Text Then
            If RealTimeONRadioButton.Checked = True Then
                SendToRtx()
            End If
        End If
        PlotMyGraph()
        SaveTempEqualizer()
    End Sub


    ' MID Q Trackbar changed
    Private Sub TrackBarQmid_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarQmid.Scroll
        Dim OldValue As String = DisplayMidQ.Text
        ' Same Q scaling as the low band: the slider value divided by 50, times 10, rounded down.
        DisplayMidQ.Text = Int(TrackBarQmid.Value / 50 * 10)
        If OldValue <> DisplayMidQ.Text Then
            If RealTimeONRadioButton.Checked = True Then
                SendToRtx()
            End If
        End If
        PlotMyGraph()
        SaveTempEqualizer()
    End Sub


    ' HIGH Q Trackbar changed
    Private Sub TrackBarQhigh_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarQhigh.Scroll
        Dim OldValue As String = DisplayHighQ.Text
        ' Same Q scaling as the low band. Only a change in the whole-number Q reaches the device,
        ' and only in real-time mode.
        DisplayHighQ.Text = Int(TrackBarQhigh.Value / 50 * 10)
        If OldValue <> DisplayHighQ.Text Then
            If RealTimeONRadioButton.Checked = True Then
                SendToRtx()
            End If
        End If
        PlotMyGraph()
        SaveTempEqualizer()
    End Sub

#End Region

#Region " Load, Save, ImportExport "



    ' Put current values in Memory-position pointed by displayUD
    Private Sub SaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click


        Dim b As Byte
        ' Only columns 1 to 21 are copied. Column 0 of the slot is left as it was, though
        ' ExportButton_Click writes it out.
        For b = 1 To 21                                                   '  Save current working values in Memory 
            Memory(Convert.ToInt32(UpDown1.Value), b) = Memory(0, b)
        Next

        ' A slot still carrying its default "Unsaved N" name gets a time-stamped name before it is
        ' stored. A name the user typed is kept unchanged.
        If Me.MemoryNameTextBox.Text = "Unsaved " & UpDown1.Value Then
            Me.MemoryNameTextBox.Text = "Saved " & Now()
        End If

        MemoryName(Convert.ToInt32(UpDown1.Value)) = Me.MemoryNameTextBox.Text   ' Save also memory name

        ' This persists only the one slot that was written. ImportButton_Click uses
        ' SaveAllMemoryToSetting instead.
        SaveMemToSetting(UpDown1.Value)

        ' Put next Memory name on display (for convenience). Exception for "40"
        If Me.AutoLoadCheckBox.Checked = False Then
            ' Setting UpDown1.Value here raises UpDown1_ValueChanged. With AutoLoad off that
            ' handler only updates the name text, so the next slot is shown but not loaded. Slot
            ' 40 wraps around to 1.
            If UpDown1.Value = 40 Then
                UpDown1.Value = 1
                Me.MemoryNameTextBox.Text = MemoryName(1)
            Else
                UpDown1.Value = UpDown1.Value + 1
                Me.MemoryNameTextBox.Text = MemoryName(Convert.ToInt32(UpDown1.Value))  ' Set Memory name
            End If
        End If
    End Sub


    ' Copy Memory-position pointed by displayUD to current working values
    Private Sub LoadButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadButton.Click
        Dim b As Byte
        For b = 1 To 21                                                  '  Load to Memory 0 
            ' This overwrites every working value in row 0 with the selected preset, so unsaved
            ' changes in row 0 are lost.
            Memory(0, b) = Memory(Convert.ToInt32(UpDown1.Value), b)
        Next

        ' The highlighted mode button decides which half of the preset drives the nine cursors.
        ' Columns 1 to 9 feed the equalizer, and columns 13 to 21 feed the processor equalizer.
        ' Row 0 has already received both halves in either case.
        If Me.SwitchToEqualizerButton.BackColor = Color.LightBlue Then
            SetCursor(Me.CurFreqL, Memory(Convert.ToInt32(UpDown1.Value), 1))
            SetCursor(Me.CurFreqM, Memory(Convert.ToInt32(UpDown1.Value), 2))
            SetCursor(Me.CurFreqH, Memory(Convert.ToInt32(UpDown1.Value), 3))
            SetCursor(Me.CurGainL, Memory(Convert.ToInt32(UpDown1.Value), 4))
            SetCursor(Me.CurGainM, Memory(Convert.ToInt32(UpDown1.Value), 5))
            SetCursor(Me.CurGainH, Memory(Convert.ToInt32(UpDown1.Value), 6))
            SetCursor(Me.CurBndwL, Memory(Convert.ToInt32(UpDown1.Value), 7))
            SetCursor(Me.CurBndwM, Memory(Convert.ToInt32(UpDown1.Value), 8))
            SetCursor(Me.CurBndwH, Memory(Convert.ToInt32(UpDown1.Value), 9))
        End If
        If Me.SwitchToProcEquButton.BackColor = Color.LightBlue Then
            SetCursor(Me.CurFreqL, Memory(Convert.ToInt32(UpDown1.Value), 13))
            SetCursor(Me.CurFreqM, Memory(Convert.ToInt32(UpDown1.Value), 14))
            SetCursor(Me.CurFreqH, Memory(Convert.ToInt32(UpDown1.Value), 15))
            SetCursor(Me.CurGainL, Memory(Convert.ToInt32(UpDown1.Value), 16))
            SetCursor(Me.CurGainM, Memory(Convert.ToInt32(UpDown1.Value), 17))
            SetCursor(Me.CurGainH, Memory(Convert.ToInt32(UpDown1.Value), 18))
            SetCursor(Me.CurBndwL, Memory(Convert.ToInt32(UpDown1.Value), 19))
            SetCursor(Me.CurBndwM, Memory(Convert.ToInt32(UpDown1.Value), 20))
            SetCursor(Me.CurBndwH, Memory(Convert.ToInt32(UpDown1.Value), 21))
        End If

        ' Column 10 holds the microphone gain and column 11 the processor level. Each value is
        ' mirrored into the second cursor so that both stay in step.
        Me.MicGainCursor.Value = Memory(Convert.ToInt32(UpDown1.Value), 10)
        Me.ProcLevelCursor.Value = Memory(Convert.ToInt32(UpDown1.Value), 11)
        Me.MicGainCursor2.Value = Me.MicGainCursor.Value
        Me.ProcLevelCursor2.Value = Me.ProcLevelCursor.Value
        ' Column 12 holds the transmit passband. SetPassBandButtons below reads the new value.
        Me.MyPassBand = Memory(Convert.ToInt32(UpDown1.Value), 12)            ' !!!

        Me.MemoryNameTextBox.Text = MemoryName(Convert.ToInt32(UpDown1.Value))   ' Set name

        '(Performance) added to prevent the need to move trackbars to update frequencies
        Xa = TrackBarFreqLow.Value
        ' Xa, Xb and Xc are refreshed from the trackbars so the frequency fields match without a
        ' Scroll event.
        Xb = TrackBarFreqMid.Value
        Xc = TrackBarFreqHigh.Value

        '(performance) only set the passband buttons for tx/rx
        SetPassBandButtons()
        ' The order is buttons, then graph, then SendToRtx. The device receives the values only
        ' after all cursors and fields are in place.
        PlotMyGraph()
        Me.MemoryNameTextBox.Text = MemoryName(Convert.ToInt32(UpDown1.Value))   ' Set name again (Label)
        SendToRtx()
    End Sub

    ' AutoLoad
    Private Sub UpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpDown1.ValueChanged
        ' With AutoLoad checked, changing the slot number behaves like pressing Load.
        ' RadioButton1_CheckedChanged clears AutoLoad whenever the real-time option changes.
        If Me.AutoLoadCheckBox.Checked Then
            Dim b As Byte
            For b = 1 To 21                                                  '  Load to Memory 0 
                Memory(0, b) = Memory(Convert.ToInt32(UpDown1.Value), b)
            Next

            If Me.SwitchToEqualizerButton.BackColor = Color.LightBlue Then
                SetCursor(Me.CurFreqL, Memory(Convert.ToInt32(UpDown1.Value), 1))
                SetCursor(Me.CurFreqM, Memory(Convert.ToInt32(UpDown1.Value), 2))
                SetCursor(Me.CurFreqH, Memory(Convert.ToInt32(UpDown1.Value), 3))
                SetCursor(Me.CurGainL, Memory(Convert.ToInt32(UpDown1.Value), 4))
                SetCursor(Me.CurGainM, Memory(Convert.ToInt32(UpDown1.Value), 5))
                SetCursor(Me.CurGainH, Memory(Convert.ToInt32(UpDown1.Value), 6))
                SetCursor(Me.CurBndwL, Memory(Convert.ToInt32(UpDown1.Value), 7))
                SetCursor(Me.CurBndwM, Memory(Convert.ToInt32(UpDown1.Value), 8))
                SetCursor(Me.CurBndwH, Memory(Convert.ToInt32(UpDown1.Value), 9))
            End If

            If Me.SwitchToProcEquButton.BackColor = Color.LightBlue Then
                SetCursor(Me.CurFreqL, Memory(Convert.ToInt32(UpDown1.Value), 13))
                SetCursor(Me.CurFreqM, Memory(Convert.ToInt32(UpDown1.Value), 14))
                SetCursor(Me.CurFreqH, Memory(Convert.ToInt32(UpDown1.Value), 15))
                SetCursor(Me.CurGainL, Memory(Convert.ToInt32(UpDown1.Value), 16))
                SetCursor(Me.CurGainM, Memory(Convert.ToInt32(UpDown1.Value), 17))
                SetCursor(Me.CurGainH, Memory(Convert.ToInt32(UpDown1.Value), 18))
                SetCursor(Me.CurBndwL, Memory(Convert.ToInt32(UpDown1.Value), 19))
                SetCursor(Me.CurBndwM, Memory(Convert.ToInt32(UpDown1.Value), 20))
                SetCursor(Me.CurBndwH, Memory(Convert.ToInt32(UpDown1.Value), 21))
            End If

            Me.MicGainCursor.Value = Memory(Convert.ToInt32(UpDown1.Value), 10)
            Me.ProcLevelCursor.Value = Memory(Convert.ToInt32(UpDown1.Value), 11)
            Me.MicGainCursor2.Value = Me.MicGainCursor.Value
            Me.ProcLevelCursor2.Value = Me.ProcLevelCursor.Value
            Me.MyPassBand = Memory(Convert.ToInt32(UpDown1.Value), 12)            ' !!!

            Me.MemoryNameTextBox.Text = MemoryName(Convert.ToInt32(UpDown1.Value))   ' Set name

            '(Performance) added to prevent the need to move trackbars to update frequencies
            Xa = TrackBarFreqLow.Value
            Xb = TrackBarFreqMid.Value
            Xc = TrackBarFreqHigh.Value

            '(performance) only set the passband buttons for tx/rx
            SetPassBandButtons()
            PlotMyGraph()
            Me.MemoryNameTextBox.Text = MemoryName(Convert.ToInt32(UpDown1.Value))   ' Set emory name in the window
            SendToRtx()
        End If
        ' Whether or not anything was loaded, the name box always shows the selected slot's name.
        Me.MemoryNameTextBox.Text = MemoryName(Convert.ToInt32(UpDown1.Value))   ' Set name
    End Sub

    ' Export to file
    Private Sub ExportButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportButton.Click
        Dim StringTotal As String
        Dim StreamWriter1 As StreamWriter
        Dim m, n As Byte
        Dim MySaveFileDialog As New SaveFileDialog

        ' This is only the name the save dialog suggests. It is replaced by the chosen path before
        ' anything is written.
        StringTotal = "AlsaRia_Equ"   'Default
        'Display SaveFileDialog box
        MySaveFileDialog.Filter = "Equalizer file (*.txt)|*.txt|all files (*.*)|*.*"
        MySaveFileDialog.FilterIndex = 1
        MySaveFileDialog.AddExtension = True    'if user didn't specify .ext, do add it
        MySaveFileDialog.DefaultExt = "txt"
        MySaveFileDialog.FileName = StringTotal
        MySaveFileDialog.Title = "Save Equalizer presets"
        MySaveFileDialog.RestoreDirectory = True
        If MySaveFileDialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            'User clicked OK, assign name to StringTotal
            StringTotal = MySaveFileDialog.FileName
            ' StreamWriter creates or overwrites the chosen file.
            StreamWriter1 = New StreamWriter(StringTotal)
            ' The first field of this header, "#AlsaRia 40", must match the string
            ' ImportButton_Click compares against. The column names after it are never read back.
            StreamWriter1.Write("#AlsaRia 40,FreqL,FreqM,FreqH,GainL,GainM,GainH,BandL,BandM,BandH,PrFreqL,PrFreqM,PrFreqH,PrGainL,PrGainM,PrGainH,PrBandL,PrBandM,PrBandH,MicLvl,ProcLvl,TxPassbnd,Description")

            StreamWriter1.Write(ControlChars.CrLf)
            ' One line per preset, 40 lines in all. The column order is 0 to 9, then 13 to 21,
            ' then 10 to 12, then the name, giving 23 comma-separated fields. This matches the
            ' header: the processor-equalizer block sits before MicLvl, ProcLvl and TxPassbnd.
            For m = 1 To 40
                ' Column 0 is written as the first field of each line, under the "#AlsaRia 40"
                ' header position.
                For n = 0 To 9
                    StreamWriter1.Write(Memory(m, n))
                    StreamWriter1.Write(",")
                Next
                For n = 13 To 21
                    StreamWriter1.Write(Memory(m, n))
                    StreamWriter1.Write(",")
                Next
                ' The mic level, processor level and passband go last among the numbers, so they
                ' become file fields 19 to 21.
                For n = 10 To 12
                    StreamWriter1.Write(Memory(m, n))
                    StreamWriter1.Write(",")
                Next

                ' The name is written without quotes or escaping. Import joins any extra
                ' comma-split pieces back onto field 22.
                StreamWriter1.Write(MemoryName(m))
                StreamWriter1.Write(ControlChars.CrLf)
            Next
            StreamWriter1.Close()
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        End If
        PlotMyGraph()
    End Sub


    ' Import from file
    Private Sub ImportButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportButton.Click
        Dim MyRecordNumber As Byte
        Dim i As Byte
        Dim StringRead As String
        Dim MyOpenFileDialog As OpenFileDialog
        Dim j As Byte
        ' This is a string staging grid indexed (record, file field). Records 1 to 40 match the
        ' preset slots, and fields 0 to 22 match the exported column order. It is only copied into
        ' Memory after the header check passes.
        Dim MyMemory(40, 22) As String
        StringRead = "AlsaRia_Equ"     'Provide a Default Equalizer file
        MyOpenFileDialog = New OpenFileDialog

        'Display OpenFileDialog box
        MyOpenFileDialog.Filter = "Equalizer files (*.txt)|*.txt|All files (*.*)|*.*"
        MyOpenFileDialog.FilterIndex = 1
        MyOpenFileDialog.RestoreDirectory = True
        MyOpenFileDialog.Title = "Open Equalizer preset file"

        If MyOpenFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            'User clicked OK, assign name to StringRead
            StringRead = MyOpenFileDialog.FileName

            'Read information from file and place in a [,] array
            Dim MyCurrentLine As String
            Dim b As Byte
            Dim MyFile As String = StringRead
            Using MyReader As New _
            Microsoft.VisualBasic.FileIO.TextFieldParser(MyFile)
                MyReader.TextFieldType =
                    Microsoft.VisualBasic.FileIO.FieldType.Delimited
                MyReader.SetDelimiters(",")
                MyReader.TrimWhiteSpace = False
                Dim MyCurrentRow() As String

                'Read information from selected File and write to MyMemory-array
                MyCurrentRow = MyReader.ReadFields()
                ' Only the first field of the first line is checked. A file whose first field is
                ' not exactly "#AlsaRia 40" is refused and Memory stays untouched.
                MyCurrentLine = MyCurrentRow.GetValue(0)    ' Take 1st item
                If MyCurrentLine = "#AlsaRia 40" Then         ' Check if correct file format
                    While Not MyReader.EndOfData
                        Try
                            ' If ReadFields throws a MalformedLineException, the counter below is
                            ' not incremented. The next good line then takes the slot that the bad
                            ' line would have used.
                            MyCurrentRow = MyReader.ReadFields()
                            MyRecordNumber = MyRecordNumber + 1
                            ' MyRecordNumber starts at 0, so the first data line goes to record 1.
                            ' A 41st line goes into row 0, which the copy step below does not
                            ' read.
                            If MyRecordNumber > 40 Then MyRecordNumber = 0
                            Dim MyCurrentField As String
                            Dim MyFieldNumber As Byte
                            MyFieldNumber = 0

                            ' The name is written unquoted as the last field, so a name with
                            ' commas in it arrives as several fields: they are joined back.
                            For Each MyCurrentField In MyCurrentRow
                                ' Fields 0 to 22 are stored as they are. Any field past 22 comes
                                ' from a comma inside the name and is added back to field 22 with
                                ' its comma.
                                If MyFieldNumber > 22 Then
                                    MyMemory(MyRecordNumber, 22) &= "," & MyCurrentField
                                Else
                                    MyMemory(MyRecordNumber, MyFieldNumber) = MyCurrentField
                                End If
                                MyFieldNumber = MyFieldNumber + 1
                            Next

                        Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                            ' The message is shown and the loop carries on with the next line, so
                            ' one bad line does not abandon the import.
                            MsgBox("File Read error")
                        End Try

                    End While
                Else
                    MsgBox("Incorrect File version")
                End If
            End Using

            'Copy Mymemory to Memory-array

            If MyCurrentLine = "#AlsaRia 40" Then
                ' This reverses the export order. File fields 0 to 9 go straight into columns 0 to
                ' 9. Fields 10 to 18 go into columns 13 to 21 (j + 3). Fields 19 to 21 go into
                ' columns 10 to 12 (j - 9); for example, field 19, MicLvl, lands in column 10.
                For i = 1 To 40
                    For j = 0 To 9
                        Memory(i, j) = MyMemory(i, j)
                    Next
                    For j = 10 To 18
                        Memory(i, j + 3) = MyMemory(i, j)
                    Next
                    For j = 19 To 21
                        Memory(i, j - 9) = MyMemory(i, j)
                    Next
                    ' Field 22 holds the name, including any parts that were joined back together
                    ' during parsing.
                    MemoryName(i) = MyMemory(i, 22)
                Next

                ' Load Memory to working array
                UpDown1.Value = 1                             ' Set Memory number
                ' UpDown1.Value = 1 just above raises UpDown1_ValueChanged, which already loads
                ' slot 1 when AutoLoad is checked. This block then loads slot 1 into row 0 and the
                ' cursors in every case.
                For b = 1 To 21                                                  '  Load to Memory 0 
                    Memory(0, b) = Memory(Convert.ToInt32(UpDown1.Value), b)
                Next

                ' As in LoadButton_Click, the highlighted mode button picks either columns 1 to 9
                ' or columns 13 to 21 for the cursors.
                If Me.SwitchToEqualizerButton.BackColor = Color.LightBlue Then
                    SetCursor(Me.CurFreqL, Memory(Convert.ToInt32(UpDown1.Value), 1))
                    SetCursor(Me.CurFreqM, Memory(Convert.ToInt32(UpDown1.Value), 2))
                    SetCursor(Me.CurFreqH, Memory(Convert.ToInt32(UpDown1.Value), 3))
                    SetCursor(Me.CurGainL, Memory(Convert.ToInt32(UpDown1.Value), 4))
                    SetCursor(Me.CurGainM, Memory(Convert.ToInt32(UpDown1.Value), 5))
                    SetCursor(Me.CurGainH, Memory(Convert.ToInt32(UpDown1.Value), 6))
                    SetCursor(Me.CurBndwL, Memory(Convert.ToInt32(UpDown1.Value), 7))
                    SetCursor(Me.CurBndwM, Memory(Convert.ToInt32(UpDown1.Value), 8))
                    SetCursor(Me.CurBndwH, Memory(Convert.ToInt32(UpDown1.Value), 9))
                End If
                If Me.SwitchToProcEquButton.BackColor = Color.LightBlue Then
                    SetCursor(Me.CurFreqL, Memory(Convert.ToInt32(UpDown1.Value), 13))
                    SetCursor(Me.CurFreqM, Memory(Convert.ToInt32(UpDown1.Value), 14))
                    SetCursor(Me.CurFreqH, Memory(Convert.ToInt32(UpDown1.Value), 15))
                    SetCursor(Me.CurGainL, Memory(Convert.ToInt32(UpDown1.Value), 16))
                    SetCursor(Me.CurGainM, Memory(Convert.ToInt32(UpDown1.Value), 17))
                    SetCursor(Me.CurGainH, Memory(Convert.ToInt32(UpDown1.Value), 18))
                    SetCursor(Me.CurBndwL, Memory(Convert.ToInt32(UpDown1.Value), 19))
                    SetCursor(Me.CurBndwM, Memory(Convert.ToInt32(UpDown1.Value), 20))
                    SetCursor(Me.CurBndwH, Memory(Convert.ToInt32(UpDown1.Value), 21))
                End If

                Me.MicGainCursor.Value = Memory(Convert.ToInt32(UpDown1.Value), 10)
                Me.ProcLevelCursor.Value = Memory(Convert.ToInt32(UpDown1.Value), 11)
                Me.MicGainCursor2.Value = Me.MicGainCursor.Value
                Me.ProcLevelCursor2.Value = Me.ProcLevelCursor.Value
                Me.MyPassBand = Memory(Convert.ToInt32(UpDown1.Value), 12)            ' !!!

                Me.MemoryNameTextBox.Text = MemoryName(Convert.ToInt32(UpDown1.Value))   ' Set name

                '(Performance) added to prevent the need to move trackbars to update frequencies
                Xa = TrackBarFreqLow.Value
                Xb = TrackBarFreqMid.Value
                Xc = TrackBarFreqHigh.Value

                '(performance) only set the passband buttons for tx/rx
                SetPassBandButtons()

                ' Unlike Load, this path does not call SendToRtx, so the imported slot 1 only
                ' reaches the device through a later send.
                PlotMyGraph()
                Me.MemoryNameTextBox.Text = MemoryName(Convert.ToInt32(UpDown1.Value))   ' Set emory name in the window

                ' Save to settings
                SaveAllMemoryToSetting()
                ' All 40 imported presets are persisted at once, then a beep confirms success. An
                ' import with a wrong header falls through without saving or beeping.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            End If
        End If
        PlotMyGraph()
    End Sub

#End Region

    ''' <summary>
    ''' This sends the current values on demand. It covers the manual mode, where Scroll handlers do
    ''' not call SendToRtx.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SEND_Button.Click
        SendToRtx()  ' Manual mode
    End Sub

    ''' <summary>
    ''' This runs whenever the real-time option's checked state changes, in either direction. In
    ''' both cases it clears AutoLoad and disables the SEND button.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RealTimeONRadioButton.CheckedChanged
        Me.AutoLoadCheckBox.Checked = False
        Me.SEND_Button.Enabled = False
    End Sub

    ' Different Devices selected
    Private Sub DvMem1Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DvMem1Button.Click
        ' These five buttons each send one fixed line, "PB01" to "PB05", with no reply handling
        ' here.
        RS232.WriteLine("PB01")
    End Sub
    Private Sub DvMem2Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DvMem2Button.Click
        RS232.WriteLine("PB02")
    End Sub
    Private Sub DvMem3Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DvMem3Button.Click
        RS232.WriteLine("PB03")
    End Sub
    Private Sub DvMem4Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DvMem4Button.Click
        RS232.WriteLine("PB04")
    End Sub
    Private Sub DvMem5Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DvMem5Button.Click
        RS232.WriteLine("PB05")
    End Sub
    ' Voice record: LM01 to LM05 record memory 1 to 5.
    Private Sub LMButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LMButton1.Click
        RS232.WriteLine("LM01")
    End Sub
    Private Sub LMButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LMButton2.Click
        RS232.WriteLine("LM02")
    End Sub
    Private Sub LMButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LMButton3.Click
        RS232.WriteLine("LM03")
    End Sub
    Private Sub LMButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LMButton4.Click
        RS232.WriteLine("LM04")
    End Sub
    Private Sub LMButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LMButton5.Click
        RS232.WriteLine("LM05")
    End Sub

    ' MicGainCursor 'Gain Microfoon mee regelen
    Private Sub MicGainCursor_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles MicGainCursor.Scroll
        Dim value As String
        ' The numeric value is padded to three digits for the command. For example, 7 becomes
        ' "007", 42 becomes "042", and 123 is left as it is.
        value = MicGainCursor.Value
        MicGainCursor2.Value = value
        If Val(value) < 10 Then value = "00" & value
        If Val(value) >= 10 And Val(value) < 100 Then value = "0" & value
        ' The "MG" command goes out only while the mic gain option is checked. Row 0 column 10 is
        ' updated regardless, so a later Save keeps the new level.
        If Me.MicGainRadioButton.Checked Then
            Me.MicGainRadioButton2.Checked = True
            RS232.WriteLine("MG" & value)
        End If

        Memory(0, 10) = Me.MicGainCursor.Value
    End Sub


    ''' <summary>
    ''' This resets the displays to zero gain and a mid Q of 5 (slider 25) and sends them. Only
    ''' afterwards does it move the frequency sliders to -50. Setting Value in code does not raise
    ''' Scroll, so the frequency handlers do not run and the frequency displays stay at 0.
    ''' </summary>
    Private Sub EqualizerOffButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EqualizerOffButton.Click
        DisplayLowFreq.Text = 0     ' Display passband 
        DisplayMidFreq.Text = 0
        DisplayHighFreq.Text = 0
        DisplayLowGain.Text = 0     ' Display LowGain
        DisplayMidGain.Text = 0
        DisplayHighGain.Text = 0
        ' The gain sliders are set to 0 and the Q sliders to 25, so that the next Scroll starts
        ' from the shown values.
        TrackBarGainLow.Value = 0   ' Set Gain Trackbars equal to minimum
        TrackBarGainMid.Value = 0
        TrackBarGainHigh.Value = 0
        DisplayLowQ.Text = 5        ' Display Q
        DisplayMidQ.Text = 5
        DisplayHighQ.Text = 5
        TrackBarQlow.Value = 25     ' Set Q Trackbars in Middle position
        TrackBarQmid.Value = 25
        TrackBarQhigh.Value = 25
        PlotMyGraph()
        ' The frequency displays are already 0 when this send happens. The slider and Memory
        ' changes that follow are not sent.
        SendToRtx()

        'this should not be done, otherwise you loose your memories
        TrackBarFreqLow.Value = -50    ' Move TrackBars completely to left
        TrackBarFreqMid.Value = -50
        TrackBarFreqHigh.Value = -50
        ' Only the three frequency columns of the active set in row 0 are zeroed here. The gain, Q
        ' and other rows are left alone.
        If Me.SwitchToEqualizerButton.BackColor = Color.LightBlue Then
            Memory(0, 1) = 0
            Memory(0, 2) = 0
            Memory(0, 3) = 0
        End If
        If Me.SwitchToProcEquButton.BackColor = Color.LightBlue Then
            Memory(0, 13) = 0
            Memory(0, 14) = 0
            Memory(0, 15) = 0
        End If
    End Sub

    ''' <summary>
    ''' Each click toggles transmit. Both Mox buttons are kept in the same state and colour, and
    ''' "TX0" or "TX1" is sent to match.
    ''' </summary>
    Private Sub MoxRadioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoxRadioButton.Click
        If MoxRadioButton.Checked Then
            MoxRadioButton.Checked = False
            MoxRadioButton2.Checked = False
            RS232.WriteLine("TX0")
            MoxRadioButton.BackColor = Color.White
            MoxRadioButton2.BackColor = Color.White
        Else
            MoxRadioButton.Checked = True
            MoxRadioButton2.Checked = True
            RS232.WriteLine("TX1")
            MoxRadioButton.BackColor = Color.Red
            MoxRadioButton2.BackColor = Color.Red
        End If
    End Sub
    ''' <summary>
    ''' This toggles the processor on or off with "PR0" or "PR1". The checked state also gates the
    ''' "PL" commands in ProcLevelCursor_Scroll.
    ''' </summary>
    Private Sub ProcessorLevelRadioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProcessorLevelRadioButton.Click
        If ProcessorLevelRadioButton.Checked Then
            ProcessorLevelRadioButton.Checked = False
            ProcessorLevelRadioButton2.Checked = False
            RS232.WriteLine("PR0")
            ProcessorLevelRadioButton.BackColor = Color.White
            ProcessorLevelRadioButton2.BackColor = Color.White
        Else
            ProcessorLevelRadioButton.Checked = True
            ProcessorLevelRadioButton2.Checked = True
            RS232.WriteLine("PR1")
            ProcessorLevelRadioButton.BackColor = Color.LightCyan
            ProcessorLevelRadioButton2.BackColor = Color.LightCyan
        End If
    End Sub
    ''' <summary>
    ''' This toggles the mic gain option on both buttons without sending anything. Its checked state
    ''' decides whether MicGainCursor_Scroll sends "MG" commands.
    ''' </summary>
    Private Sub MicGainRadioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MicGainRadioButton.Click
        If MicGainRadioButton.Checked Then
            MicGainRadioButton.Checked = False
            MicGainRadioButton2.Checked = False
            MicGainRadioButton.BackColor = Color.White
            MicGainRadioButton2.BackColor = Color.White
        Else
            MicGainRadioButton.Checked = True
            MicGainRadioButton2.Checked = True
            MicGainRadioButton.BackColor = Color.LightCyan
            MicGainRadioButton2.BackColor = Color.LightCyan
        End If
    End Sub

    'ProcLevelCursor 'Processor Level  instellen
    Private Sub ProcLevelCursor_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProcLevelCursor.Scroll
        Dim value As String
        ' The same three-digit padding as the mic gain is used. For example, 5 becomes "005" in
        ' the command "PL005".
        value = ProcLevelCursor.Value
        ' Keeps the second processor level cursor in step with this one.
        ProcLevelCursor2.Value = value
        If Val(value) < 10 Then value = "00" & value
        If Val(value) >= 10 And Val(value) < 100 Then value = "0" & value
        ' The "PL" command is only sent while the processor is switched on. Row 0 column 11 is
        ' updated in either case.
        If Me.ProcessorLevelRadioButton.Checked Then
            RS232.WriteLine("PL" & value)
        End If
        Memory(0, 11) = Me.ProcLevelCursor.Value
    End Sub

    ''' <summary>
    ''' While hardware handshake is on, the RTS and DTR always-on boxes are disabled, and they are
    ''' enabled again when it is off.
    ''' </summary>
    Private Sub RadioButton7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HandshakeOnRadioButton.CheckedChanged
        If Me.HandshakeOnRadioButton.Checked = True Then
            Me.RtsAlwaysOnCheckBox.Enabled = False
            Me.DtrAlwaysOnCheckBox.Enabled = False
        Else
            Me.RtsAlwaysOnCheckBox.Enabled = True
            Me.DtrAlwaysOnCheckBox.Enabled = True
        End If
    End Sub


End Class
