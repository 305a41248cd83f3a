' Stores and reloads presets numbered 1 to 40 as comma-joined strings in My.Settings. Each preset
' is a row of 22 values in Memory plus a name in MemoryName, and these two arrays are shared by
' all four save and restore methods. The stored format is the 22 values, each followed by a comma,
' then the name, and reloading splits it back apart with a limit of 23 fields. When the auto-load
' box is checked, the preset chosen in UpDown1 is copied into row 0 and applied to the cursors and
' level controls. The graph is then replotted and SendToRtx is called.
Imports System.Data.SqlClient
Imports System.IO.Ports
Imports System
Imports System.Media

Imports ZedGraph

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Algorithme Equalizer : Posisi lowcut high cut dan ripple ketiga titiknya

    Public Sub RestoreMemFromSetting(ByVal MemNum)
        ' Reads the settings slot matching MemNum and splits it back into that row of Memory and
        ' its MemoryName entry. Only slots 1 to 20 are read here, and any other number leaves
        ' MemStr empty.
        Dim MemStr As String
        Dim tempStr() As String
        Dim k As Byte

        MemStr = ""

        Select Case MemNum
            Case 1
                MemStr = My.Settings.Mem01
            Case 2
                MemStr = My.Settings.Mem02
            Case 3
                MemStr = My.Settings.Mem03
            Case 4
                MemStr = My.Settings.Mem04
            Case 5
                MemStr = My.Settings.Mem05
            Case 6
                MemStr = My.Settings.Mem06
            Case 7
                MemStr = My.Settings.Mem07
            Case 8
                MemStr = My.Settings.Mem08
            Case 9
                MemStr = My.Settings.Mem09
            Case 10
                MemStr = My.Settings.Mem10
            Case 11
                MemStr = My.Settings.Mem11
            Case 12
                MemStr = My.Settings.Mem12
            Case 13
                MemStr = My.Settings.Mem13
            Case 14
                MemStr = My.Settings.Mem14
            Case 15
                MemStr = My.Settings.Mem15
            Case 16
                MemStr = My.Settings.Mem16
            Case 17
                MemStr = My.Settings.Mem17
            Case 18
                MemStr = My.Settings.Mem18
            Case 19
                MemStr = My.Settings.Mem19
            Case 20
                MemStr = My.Settings.Mem20
        End Select

        ' Splitting an empty string yields a single field, so reading tempStr(1) and beyond then
        ' throws. At most 23 fields are split off, so the name keeps any comma it holds.
        tempStr = Split(MemStr, ",", 23)

        ' Field k goes to column k, so the stored order must match the column meanings used below.
        ' For example, columns 1 to 3 feed the three frequency cursors and column 12 feeds
        ' MyPassBand.
        For k = 0 To 21
            Memory(MemNum, k) = tempStr(k)
        Next

        ' The name is the 23rd field, the rest of the string.
        MemoryName(MemNum) = tempStr(22)

    End Sub

    ''' <summary>
    ''' Builds the format that RestoreMemFromSetting splits. With values a to v and the name X, this
    ''' gives "a,b,...,v,X", which holds 22 commas. A comma inside a value would shift every later
    ''' field on reload, but a comma in the name would not, because of the 23-field limit.
    ''' </summary>
    Public Sub SaveMemToSetting(ByVal CurrentMemNum)
        Dim MemStr As String
        Dim k As Byte

        MemStr = ""

        For k = 0 To 21
            MemStr &= Memory(CurrentMemNum, k) & ","
        Next
        MemStr &= MemoryName(CurrentMemNum)

        ' A number outside 1 to 40 builds the string but stores nothing, and Save still runs.
        Select Case CurrentMemNum
            Case 1
                My.Settings.Mem01 = MemStr
            Case 2
                My.Settings.Mem02 = MemStr
            Case 3
                My.Settings.Mem03 = MemStr
            Case 4
                My.Settings.Mem04 = MemStr
            Case 5
                My.Settings.Mem05 = MemStr
            Case 6
                My.Settings.Mem06 = MemStr
            Case 7
                My.Settings.Mem07 = MemStr
            Case 8
                My.Settings.Mem08 = MemStr
            Case 9
                My.Settings.Mem09 = MemStr
            Case 10
                My.Settings.Mem10 = MemStr
            Case 11
                My.Settings.Mem11 = MemStr
            Case 12
                My.Settings.Mem12 = MemStr
            Case 13
                My.Settings.Mem13 = MemStr
            Case 14
                My.Settings.Mem14 = MemStr
            Case 15
                My.Settings.Mem15 = MemStr
            Case 16
                My.Settings.Mem16 = MemStr
            Case 17
                My.Settings.Mem17 = MemStr
            Case 18
                My.Settings.Mem18 = MemStr
            Case 19
                My.Settings.Mem19 = MemStr
            Case 20
                My.Settings.Mem20 = MemStr
            ' Slots 21 to 40 are reached by name through the settings indexer, so 21 gives
            ' "Mem21". Slots 1 to 9 need the zero-padded properties above, because "Mem" & 1 would
            ' give "Mem1".
            Case 21 To 40
                My.Settings("Mem" & CurrentMemNum) = MemStr
        End Select

        ' Saving here persists the settings at once, so each single-slot save writes the settings
        ' store once.
        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' Reads all 40 slots into tempStr. Index 0 stays unused so that each array index equals its
    ''' slot number.
    ''' </summary>
    Public Sub RestoreAllMemoryFromSetting()
        Dim tempStr(0 To 40) As String
        Dim tempStr2(0 To 22) As String

        Dim i, j As Byte

        tempStr(1) = My.Settings.Mem01
        tempStr(2) = My.Settings.Mem02
        tempStr(3) = My.Settings.Mem03
        tempStr(4) = My.Settings.Mem04
        tempStr(5) = My.Settings.Mem05
        tempStr(6) = My.Settings.Mem06
        tempStr(7) = My.Settings.Mem07
        tempStr(8) = My.Settings.Mem08
        tempStr(9) = My.Settings.Mem09
        tempStr(10) = My.Settings.Mem10
        tempStr(11) = My.Settings.Mem11
        tempStr(12) = My.Settings.Mem12
        tempStr(13) = My.Settings.Mem13
        tempStr(14) = My.Settings.Mem14
        tempStr(15) = My.Settings.Mem15
        tempStr(16) = My.Settings.Mem16
        tempStr(17) = My.Settings.Mem17
        tempStr(18) = My.Settings.Mem18
        tempStr(19) = My.Settings.Mem19
        tempStr(20) = My.Settings.Mem20
        tempStr(21) = My.Settings.Mem21
        tempStr(22) = My.Settings.Mem22
        tempStr(23) = My.Settings.Mem23
        tempStr(24) = My.Settings.Mem24
        tempStr(25) = My.Settings.Mem25
        tempStr(26) = My.Settings.Mem26
        tempStr(27) = My.Settings.Mem27
        tempStr(28) = My.Settings.Mem28
        tempStr(29) = My.Settings.Mem29
        tempStr(30) = My.Settings.Mem30
        tempStr(31) = My.Settings.Mem31
        tempStr(32) = My.Settings.Mem32
        tempStr(33) = My.Settings.Mem33
        tempStr(34) = My.Settings.Mem34
        tempStr(35) = My.Settings.Mem35
        tempStr(36) = My.Settings.Mem36
        tempStr(37) = My.Settings.Mem37
        tempStr(38) = My.Settings.Mem38
        tempStr(39) = My.Settings.Mem39
        tempStr(40) = My.Settings.Mem40

        ' Byte counters are enough for 1 to 40. Empty slots are not split.
        For i = 1 To 40

            If tempStr(i) <> "" Then
                ' Split replaces the declared 23-element array. A non-empty string with fewer than
                ' 22 commas therefore gives a shorter array, and reading index 22 then throws.
                tempStr2 = Split(tempStr(i), ",", 23)

                For j = 0 To 21
                    Memory(i, j) = tempStr2(j)
                Next

                MemoryName(i) = tempStr2(22)

            Else

                ' An empty slot only sets column 0 to 0. Columns 1 to 21 and the name keep
                ' whatever they held before this call.
                Memory(i, 0) = 0
            End If
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds all 40 strings, assigns every slot and then saves once. One call therefore writes
    ''' the settings store a single time, not forty times.
    ''' </summary>
    Public Sub SaveAllMemoryToSetting()

        Dim tempStr(0 To 40) As String
        Dim i, j As Byte

        For i = 1 To 40
            For j = 0 To 21
                ' tempStr(i) starts as Nothing, which &= treats as an empty string. A row whose
                ' entries and name are all empty still produces a string of 22 commas. That string
                ' is non-empty, so RestoreAllMemoryFromSetting splits it rather than skipping it.
                tempStr(i) &= Memory(i, j) & ","
            Next
            tempStr(i) &= MemoryName(i)
        Next

        My.Settings.Mem01 = tempStr(1)
        My.Settings.Mem02 = tempStr(2)
        My.Settings.Mem03 = tempStr(3)
        My.Settings.Mem04 = tempStr(4)
        My.Settings.Mem05 = tempStr(5)
        My.Settings.Mem06 = tempStr(6)
        My.Settings.Mem07 = tempStr(7)
        My.Settings.Mem08 = tempStr(8)
        My.Settings.Mem09 = tempStr(9)
        My.Settings.Mem10 = tempStr(10)
        My.Settings.Mem11 = tempStr(11)
        My.Settings.Mem12 = tempStr(12)
        My.Settings.Mem13 = tempStr(13)
        My.Settings.Mem14 = tempStr(14)
        My.Settings.Mem15 = tempStr(15)
        My.Settings.Mem16 = tempStr(16)
        My.Settings.Mem17 = tempStr(17)
        My.Settings.Mem18 = tempStr(18)
        My.Settings.Mem19 = tempStr(19)
        My.Settings.Mem20 = tempStr(20)
        My.Settings.Mem21 = tempStr(21)
        My.Settings.Mem22 = tempStr(22)
        My.Settings.Mem23 = tempStr(23)
        My.Settings.Mem24 = tempStr(24)
        My.Settings.Mem25 = tempStr(25)
        My.Settings.Mem26 = tempStr(26)
        My.Settings.Mem27 = tempStr(27)
        My.Settings.Mem28 = tempStr(28)
        My.Settings.Mem29 = tempStr(29)
        My.Settings.Mem30 = tempStr(30)
        My.Settings.Mem31 = tempStr(31)
        My.Settings.Mem32 = tempStr(32)
        My.Settings.Mem33 = tempStr(33)
        My.Settings.Mem34 = tempStr(34)
        My.Settings.Mem35 = tempStr(35)
        My.Settings.Mem36 = tempStr(36)
        My.Settings.Mem37 = tempStr(37)
        My.Settings.Mem38 = tempStr(38)
        My.Settings.Mem39 = tempStr(39)
        My.Settings.Mem40 = tempStr(40)


        My.Settings.Save()

    End Sub

#Region "-=Equalizer Control=-"

    ''' <summary>
    ''' Checking the box copies the preset selected in UpDown1 into row 0, then pushes its values
    ''' onto the cursors, levels, pass band, name box and graph.
    ''' </summary>
    Private Sub AutoLoadCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoLoadCheckBox.CheckedChanged
        Dim i As Byte

        ' Unchecking the box only changes its colour; checking it loads the selected preset.
        If AutoLoadCheckBox.Checked = False Then
            AutoLoadCheckBox.BackColor = Color.White
            Exit Sub
        End If

        ' Columns 1 to 21 are copied, and column 0 of row 0 is left as it was.
        For i = 1 To 21
            Memory(0, i) = Memory(UpDown1.Value, i)
        Next

        ' The button back colours act as the mode flag. LightBlue on SwitchToEqualizerButton loads
        ' columns 1 to 9, and LightBlue on SwitchToProcEquButton loads columns 13 to 21. If both
        ' are LightBlue, the second set is applied last and wins. If neither is, the frequency,
        ' gain and bandwidth cursors are not changed.
        If SwitchToEqualizerButton.BackColor = Color.LightBlue Then

            SetCursor(CurFreqL, Memory(UpDown1.Value, 1))
            SetCursor(CurFreqM, Memory(UpDown1.Value, 2))
            SetCursor(CurFreqH, Memory(UpDown1.Value, 3))

            SetCursor(CurGainL, Memory(UpDown1.Value, 4))
            SetCursor(CurGainM, Memory(UpDown1.Value, 5))
            SetCursor(CurGainH, Memory(UpDown1.Value, 6))

            SetCursor(CurBndwL, Memory(UpDown1.Value, 7))
            SetCursor(CurBndwM, Memory(UpDown1.Value, 8))
            SetCursor(CurBndwH, Memory(UpDown1.Value, 9))

        End If

        If SwitchToProcEquButton.BackColor = Color.LightBlue Then

            SetCursor(CurFreqL, Memory(UpDown1.Value, 13))
            SetCursor(CurFreqM, Memory(UpDown1.Value, 14))
            SetCursor(CurFreqH, Memory(UpDown1.Value, 15))

            SetCursor(CurGainL, Memory(UpDown1.Value, 16))
            SetCursor(CurGainM, Memory(UpDown1.Value, 17))
            SetCursor(CurGainH, Memory(UpDown1.Value, 18))

            SetCursor(CurBndwL, Memory(UpDown1.Value, 19))
            SetCursor(CurBndwM, Memory(UpDown1.Value, 20))
            SetCursor(CurBndwH, Memory(UpDown1.Value, 21))

        End If


        ' Columns 10 and 11 set both copies of the mic gain and processor level cursors, so the
        ' paired controls agree. Column 12 becomes MyPassBand before SetPassBandButtons is called.
        MicGainCursor.Value = Memory(UpDown1.Value, 10)
        ProcLevelCursor.Value = Memory(UpDown1.Value, 11)
        MicGainCursor2.Value = MicGainCursor.Value
        ProcLevelCursor2.Value = ProcLevelCursor.Value
        MyPassBand = Memory(UpDown1.Value, 12)

        MemoryNameTextBox.Text = MemoryName(UpDown1.Value)

        ' These are read after the SetCursor calls, so they take whatever track bar positions
        ' those calls leave.
        Xa = TrackBarFreqLow.Value
        Xb = TrackBarFreqMid.Value
        Xc = TrackBarFreqHigh.Value

        'SetPassBandButtons
        Call SetPassBandButtons()
        ' Plotting, and later SendToRtx, happen only after every cursor, level and MyPassBand has
        ' been taken from the preset.
        Call PlotMyGraph()

        MemoryNameTextBox.Text = MemoryName(UpDown1.Value)

        Call SendToRtx()

        ' On this path the box was checked when the handler began, so it normally ends up
        ' LightBlue.
        If AutoLoadCheckBox.Checked = True Then
            AutoLoadCheckBox.BackColor = Color.LightBlue

        Else
            AutoLoadCheckBox.BackColor = Color.White

        End If

    End Sub

#End Region

End Class
