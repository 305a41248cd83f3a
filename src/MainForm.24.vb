' Drives a radio transceiver over the serial port RS232 by writing short text commands and, for
' the mode and busy queries, reading back one reply line. Button back colours and radio-button
' Checked flags act as the on/off state, so each handler reads or rewrites them alongside the
' command it sends. The FM scan runs on BackgroundWorker3, which steps the frequency, polls the
' busy state and updates the labels and progress bar through Invoke; the start, stop and
' RunWorkerCompleted handlers lock the form's controls and then restore them. The utility handlers
' tune the push graph (Timer3 interval, line interval, grid, bar fill) and stop the band scope
' worker.
Option Explicit On
Imports ZedGraph
Imports ExtendedDotNET.Controls
Imports CustomUIControls.Graphing
Imports System.IO.Ports


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "RS232 HF interface"

    ''' <summary>
    ''' Writes "MD0", blocks on ReadLine for the reply and turns the reply into a spoken mode name.
    ''' Only the exact strings "MD01" through "MD0C" match. Any other reply falls to Case Else and
    ''' leaves Md empty, so only "Mode, " or "Modo, " is spoken.
    ''' </summary>
    Private Sub SayModeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SayModeButton.Click
        Dim Md As String
        RS232.WriteLine("MD0")
        ' ReadLine waits for a whole line from the port, so the UI thread stalls until the radio
        ' answers. If the port has a read timeout set, ReadLine raises an exception when that
        ' timeout expires.
        Dim Mode As String = RS232.ReadLine
        Md = ""
        Select Case Mode
            Case "MD01"
                Md = "L S B"
            Case "MD02"
                Md = "U S B"
            Case "MD03"
                Md = "C W"
            Case "MD04"
                Md = "F M"
            Case "MD05"
                Md = "A M"
            Case "MD06"
                Md = "R T T Y  L S B"
            Case "MD07"
                Md = "C W reverse"
            Case "MD08"
                Md = "PACKET L S B"
            Case "MD09"
                Md = "R T T Y  U S B"
            Case "MD0A"
                Md = "PACKET F M"
            Case "MD0B"
                Md = "F M narrow"
            Case "MD0C"
                Md = "PACKET U S B"
            Case Else
        End Select
        ' The language comes from LanguageButton's caption. Any caption other than "English" gets
        ' the Italian prefix.
        If LanguageButton.Text = "English" Then
            vox.Speak("Mode, " & Md)
        Else
            vox.Speak("Modo, " & Md)
        End If
    End Sub

    ''' <summary>
    ''' The button caption is the only language state. Each click swaps it, and SayModeButton_Click
    ''' compares it with "English".
    ''' </summary>
    Private Sub LanguageButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LanguageButton.Click

        If LanguageButton.Text = "English" Then
            LanguageButton.Text = "Italiano"
        Else
            LanguageButton.Text = "English"
        End If
    End Sub

    ''' <summary>
    ''' Builds the table three entries per row, separated by tabs and ending each row with CrLf. It
    ''' is shown in a message box with the default OK button.
    ''' </summary>
    Private Sub CwCodeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwCodeButton.Click
        Dim MorseCodeText As String = ""

        MorseCodeText &= "A: .-" & ControlChars.Tab & "B: -..." & ControlChars.Tab & "C: -.-." & ControlChars.CrLf
        MorseCodeText &= "D: -.." & ControlChars.Tab & "E: ." & ControlChars.Tab & "F: ..-." & ControlChars.CrLf
        MorseCodeText &= "G: --." & ControlChars.Tab & "H: ...." & ControlChars.Tab & "I: .." & ControlChars.CrLf
        MorseCodeText &= "J: .---" & ControlChars.Tab & "K: -.-" & ControlChars.Tab & "L: .-.." & ControlChars.CrLf
        MorseCodeText &= "M: --" & ControlChars.Tab & "N: -." & ControlChars.Tab & "O: ---" & ControlChars.CrLf
        MorseCodeText &= "P: .--." & ControlChars.Tab & "Q: --.-" & ControlChars.Tab & "R: .-." & ControlChars.CrLf
        MorseCodeText &= "S: ..." & ControlChars.Tab & "T: -" & ControlChars.Tab & "U: ..-" & ControlChars.CrLf
        MorseCodeText &= "V: ...-" & ControlChars.Tab & "W: .--" & ControlChars.Tab & "X: -..-" & ControlChars.CrLf
        MorseCodeText &= "Y: -.--" & ControlChars.Tab & "Z: --.." & ControlChars.Tab & "0: -----" & ControlChars.CrLf
        MorseCodeText &= "1: .----" & ControlChars.Tab & "2: ..---" & ControlChars.Tab & "3: ...--" & ControlChars.CrLf
        MorseCodeText &= "4: ....-" & ControlChars.Tab & "5: ....." & ControlChars.Tab & "6 :-...." & ControlChars.CrLf
        MorseCodeText &= "7: --..." & ControlChars.Tab & "8: ---.." & ControlChars.Tab & "9: ----." & ControlChars.CrLf

        MsgBox(MorseCodeText, , "CW code table")


    End Sub

    ''' <summary>
    ''' Same pattern as the code table: one prosign per line, with its pattern and meaning separated
    ''' by a tab.
    ''' </summary>
    Private Sub ProsignButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProsignButton.Click
        Dim ProsignText As String = ""

        ProsignText &= "AR: .-.-." & ControlChars.Tab & "End of message" & ControlChars.CrLf
        ProsignText &= "AS: .-..." & ControlChars.Tab & "Wait" & ControlChars.CrLf
        ProsignText &= "BT: -...-" & ControlChars.Tab & "Break, new paragraph" & ControlChars.CrLf
        ProsignText &= "KN: -.--." & ControlChars.Tab & "Over, only the called station" & ControlChars.CrLf
        ProsignText &= "SK: ...-.-" & ControlChars.Tab & "End of contact" & ControlChars.CrLf
        ProsignText &= "SN: ...-." & ControlChars.Tab & "Understood" & ControlChars.CrLf
        ProsignText &= "HH: ........" & ControlChars.Tab & "Error" & ControlChars.CrLf

        MsgBox(ProsignText, , "Prosigns")
    End Sub


    ''' <summary>
    ''' Every preset repeater button follows the same steps. It writes an "FA" command whose digits
    ''' match the RX label (here "29620000" for 29.620 MHz), calls RptMinFm, then fills FmLabel1–8.
    ''' TX is shown 100 kHz below RX with normal (-) shift. RptRevButton_Click later slices these
    ''' labels by character position, so their layout must stay the same.
    ''' </summary>
    Private Sub FmRptButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmRptButton11.Click


        RS232.WriteLine("FA29620000")
        RptMinFm()

        FmLabel1.Text = "RX : 29.620 Mhz"
        FmLabel2.Text = "TX : 29.520 Mhz"
        FmLabel3.Text = "OFFSET : 100 Khz"
        FmLabel4.Text = "SHIFT : Normal (-)"

        ' If no tone is selected, SelectedItem is Nothing, which & treats as an empty string,
        ' leaving just "TONE : ".
        FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem

        ' The three radio buttons are tested independently. If none of them is checked, FmLabel6
        ' keeps whatever text it had before.
        If ToneEncDecRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec On"
        If ToneEncRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
        If ToneOffRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc Off - Dec Off"

        ' Deviation and squelch are the raw TrackBar values at the moment of the click. Moving a
        ' slider afterwards does not change these labels in this handler.
        FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
        FmLabel8.Text = "SQL : " & SquelchTrackBar.Value


    End Sub

    ''' <summary>
    ''' Same sequence as FmRptButton11, 10 kHz higher: RX 29.630 MHz, TX 29.530 MHz.
    ''' </summary>
    Private Sub FmRptButton11a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmRptButton11a.Click


        RS232.WriteLine("FA29630000")
        RptMinFm()

        FmLabel1.Text = "RX : 29.630 Mhz"
        FmLabel2.Text = "TX : 29.530 Mhz"
        FmLabel3.Text = "OFFSET : 100 Khz"
        FmLabel4.Text = "SHIFT : Normal (-)"

        FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem

        If ToneEncDecRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec On"
        If ToneEncRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
        If ToneOffRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc Off - Dec Off"

        FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
        FmLabel8.Text = "SQL : " & SquelchTrackBar.Value


    End Sub


    ''' <summary>
    ''' Preset for RX 29.640 MHz and TX 29.540 MHz, using the same steps as the other repeater
    ''' buttons.
    ''' </summary>
    Private Sub FmRptButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmRptButton12.Click


        RS232.WriteLine("FA29640000")
        RptMinFm()

        FmLabel1.Text = "RX : 29.640 Mhz"
        FmLabel2.Text = "TX : 29.540 Mhz"
        FmLabel3.Text = "OFFSET : 100 Khz"
        FmLabel4.Text = "SHIFT : Normal (-)"

        FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem

        If ToneEncDecRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec On"
        If ToneEncRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
        If ToneOffRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc Off - Dec Off"

        FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
        FmLabel8.Text = "SQL : " & SquelchTrackBar.Value


    End Sub

    ''' <summary>
    ''' Preset for RX 29.650 MHz and TX 29.550 MHz, with the same label layout that
    ''' RptRevButton_Click parses.
    ''' </summary>
    Private Sub FmRptButton12a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmRptButton12a.Click


        RS232.WriteLine("FA29650000")
        RptMinFm()

        FmLabel1.Text = "RX : 29.650 Mhz"
        FmLabel2.Text = "TX : 29.550 Mhz"
        FmLabel3.Text = "OFFSET : 100 Khz"
        FmLabel4.Text = "SHIFT : Normal (-)"

        FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem

        If ToneEncDecRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec On"
        If ToneEncRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
        If ToneOffRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc Off - Dec Off"

        FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
        FmLabel8.Text = "SQL : " & SquelchTrackBar.Value


    End Sub

    ''' <summary>
    ''' Preset for RX 29.660 MHz and TX 29.560 MHz.
    ''' </summary>
    Private Sub FmRptButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmRptButton13.Click


        RS232.WriteLine("FA29660000")
        RptMinFm()

        FmLabel1.Text = "RX : 29.660 Mhz"
        FmLabel2.Text = "TX : 29.560 Mhz"
        FmLabel3.Text = "OFFSET : 100 Khz"
        FmLabel4.Text = "SHIFT : Normal (-)"

        FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem

        If ToneEncDecRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec On"
        If ToneEncRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
        If ToneOffRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc Off - Dec Off"

        FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
        FmLabel8.Text = "SQL : " & SquelchTrackBar.Value


    End Sub

    ''' <summary>
    ''' Preset for RX 29.670 MHz and TX 29.570 MHz.
    ''' </summary>
    Private Sub FmRptButton13a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmRptButton13a.Click


        RS232.WriteLine("FA29670000")
        RptMinFm()

        FmLabel1.Text = "RX : 29.670 Mhz"
        FmLabel2.Text = "TX : 29.570 Mhz"
        FmLabel3.Text = "OFFSET : 100 Khz"
        FmLabel4.Text = "SHIFT : Normal (-)"

        FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem

        If ToneEncDecRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec On"
        If ToneEncRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
        If ToneOffRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc Off - Dec Off"

        FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
        FmLabel8.Text = "SQL : " & SquelchTrackBar.Value

    End Sub

    ''' <summary>
    ''' Preset for RX 29.680 MHz and TX 29.580 MHz.
    ''' </summary>
    Private Sub FmRptButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmRptButton14.Click


        RS232.WriteLine("FA29680000")
        RptMinFm()

        FmLabel1.Text = "RX : 29.680 Mhz"
        FmLabel2.Text = "TX : 29.580 Mhz"
        FmLabel3.Text = "OFFSET : 100 Khz"
        FmLabel4.Text = "SHIFT : Normal (-)"

        FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem

        If ToneEncDecRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec On"
        If ToneEncRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
        If ToneOffRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc Off - Dec Off"

        FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
        FmLabel8.Text = "SQL : " & SquelchTrackBar.Value

    End Sub

    ''' <summary>
    ''' Preset for RX 29.690 MHz and TX 29.590 MHz, the highest of the preset buttons.
    ''' </summary>
    Private Sub FmRptButton14a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmRptButton14a.Click


        RS232.WriteLine("FA29690000")
        RptMinFm()

        FmLabel1.Text = "RX : 29.690 Mhz"
        FmLabel2.Text = "TX : 29.590 Mhz"
        FmLabel3.Text = "OFFSET : 100 Khz"
        FmLabel4.Text = "SHIFT : Normal (-)"

        FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem

        If ToneEncDecRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec On"
        If ToneEncRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
        If ToneOffRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc Off - Dec Off"

        FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
        FmLabel8.Text = "SQL : " & SquelchTrackBar.Value

    End Sub


    ''' <summary>
    ''' Swaps the shown RX and TX frequencies, flips the shift direction and retunes the radio to
    ''' the new RX. Worked example after FmRptButton11: FmLabel2 is "TX : 29.520 Mhz", so Mid(…, 9,
    ''' 3) gives "520", the characters after "TX : 29.". RX becomes 29.520 and TX 29.620, and
    ''' "FA29520000" is written. A second press swaps them back.
    ''' </summary>
    Private Sub RptRevButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RptRevButton.Click
        Dim RxFr, TxFr As String

        ' Only the preset repeater buttons write an offset other than "OFFSET : 0", so reversing
        ' is skipped when no repeater offset is shown, and also while the TX field holds the
        ' dashes an FM scan leaves there instead of a frequency.
        If FmLabel3.Text <> "OFFSET : 0" And IsNumeric(Mid(FmLabel2.Text, 9, 3)) Then


            ' Both slices rely on the fixed "RX : 29.nnn Mhz" and "TX : 29.nnn Mhz" layouts. The
            ' "RX : " and "TX : " prefixes have the same length, so position 9 starts the three
            ' kHz digits in both.
            RxFr = Mid(FmLabel2.Text, 9, 3)
            TxFr = Mid(FmLabel1.Text, 9, 3)

            FmLabel1.Text = "RX : 29." & RxFr & " Mhz"
            FmLabel2.Text = "TX : 29." & TxFr & " Mhz"

            ' NorShfCheckBox holds the current shift direction, and this handler always leaves the
            ' two checkboxes opposite each other. The matching "OS" command goes to the radio
            ' before the frequency command.
            If NorShfCheckBox.Checked = True Then
                'Shift reverse activation
                FmLabel4.Text = "SHIFT : Reverse (+)"
                NorShfCheckBox.Checked = False
                RevShfCheckBox.Checked = True
                RS232.WriteLine("OS01")
            Else
                'Shift normal activation
                FmLabel4.Text = "SHIFT : Normal (-)"
                NorShfCheckBox.Checked = True
                RevShfCheckBox.Checked = False
                RS232.WriteLine("OS02")
            End If
            ' Only the three kHz digits change, and the "29" prefix is fixed. The retune therefore
            ' stays in the 29.xxx range these labels use.
            RS232.WriteLine("FA29" & RxFr & "000")
        End If


    End Sub

    ''' <summary>
    ''' Resets the fourteen mode-row buttons to white. Each mode handler calls this before lighting
    ''' its own buttons, so only the chosen mode stays blue. FmNorButton and FmNarButton are not in
    ''' this list, which is why the FM handlers set both of them explicitly.
    ''' </summary>
    Sub AllModeButtonOff()
        LsbButton.BackColor = Color.White
        UsbButton.BackColor = Color.White
        Cw1Button.BackColor = Color.White
        Cw2Button.BackColor = Color.White
        FmButton.BackColor = Color.White
        AmButton.BackColor = Color.White
        RttylButton.BackColor = Color.White
        RttyuButton.BackColor = Color.White
        PktlButton.BackColor = Color.White
        PktfButton.BackColor = Color.White
        FmnButton.BackColor = Color.White
        PktuButton.BackColor = Color.White
        CwNButton.BackColor = Color.White
        CwRButton.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Normal FM writes "MD04", the reply SayModeButton_Click reads as "F M". It lights FmButton in
    ''' the mode row and FmNorButton in the FM pair, and clears FmNarButton.
    ''' </summary>
    Private Sub FmNorButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmNorButton.Click

        RS232.WriteLine("MD04")
        AllModeButtonOff()
        FmButton.BackColor = Color.LightBlue
        FmNorButton.BackColor = Color.LightBlue
        FmNarButton.BackColor = Color.White


    End Sub

    ''' <summary>
    ''' Narrow FM writes "MD0B" and lights FmnButton and FmNarButton instead.
    ''' </summary>
    Private Sub FmNarButton_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmNarButton.Click

        RS232.WriteLine("MD0B")
        AllModeButtonOff()
        FmnButton.BackColor = Color.LightBlue
        FmNorButton.BackColor = Color.White
        FmNarButton.BackColor = Color.LightBlue

    End Sub

    ''' <summary>
    ''' Each single-button mode writes the MDxx code that SayModeButton_Click maps to that mode,
    ''' then relights the mode row.
    ''' </summary>
    Private Sub LsbButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LsbButton.Click
        RS232.WriteLine("MD01")
        AllModeButtonOff()
        LsbButton.BackColor = Color.LightBlue
    End Sub

    Private Sub UsbButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsbButton.Click
        RS232.WriteLine("MD02")
        AllModeButtonOff()
        UsbButton.BackColor = Color.LightBlue
    End Sub

    Private Sub Cw1Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cw1Button.Click
        ' CW normal ("MD03") and reverse ("MD07") also light their N/R pair, as ReadCurrenRtxMode does.
        RS232.WriteLine("MD03")
        AllModeButtonOff()
        Cw1Button.BackColor = Color.LightBlue
        CwNButton.BackColor = Color.LightBlue
        CwRButton.BackColor = Color.White
    End Sub

    Private Sub Cw2Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cw2Button.Click
        RS232.WriteLine("MD07")
        AllModeButtonOff()
        Cw2Button.BackColor = Color.LightBlue
        CwNButton.BackColor = Color.White
        CwRButton.BackColor = Color.LightBlue
    End Sub

    ''' <summary>
    ''' CwN, CwR, Fm and Fmn forward to their main handlers, so each command and its highlighting
    ''' are defined in one place.
    ''' </summary>
    Private Sub CwNButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwNButton.Click
        Cw1Button_Click(sender, e)
    End Sub

    Private Sub CwRButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwRButton.Click
        Cw2Button_Click(sender, e)
    End Sub

    Private Sub FmButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmButton.Click
        FmNorButton_Click(sender, e)
    End Sub

    Private Sub AmButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AmButton.Click
        RS232.WriteLine("MD05")
        AllModeButtonOff()
        AmButton.BackColor = Color.LightBlue
    End Sub

    Private Sub RttylButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RttylButton.Click
        RS232.WriteLine("MD06")
        AllModeButtonOff()
        RttylButton.BackColor = Color.LightBlue
    End Sub

    Private Sub PktlButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PktlButton.Click
        RS232.WriteLine("MD08")
        AllModeButtonOff()
        PktlButton.BackColor = Color.LightBlue
    End Sub

    Private Sub RttyuButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RttyuButton.Click
        RS232.WriteLine("MD09")
        AllModeButtonOff()
        RttyuButton.BackColor = Color.LightBlue
    End Sub

    Private Sub PktfButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PktfButton.Click
        RS232.WriteLine("MD0A")
        AllModeButtonOff()
        PktfButton.BackColor = Color.LightBlue
    End Sub

    Private Sub FmnButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmnButton.Click
        FmNarButton_Click_1(sender, e)
    End Sub

    Private Sub PktuButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PktuButton.Click
        RS232.WriteLine("MD0C")
        AllModeButtonOff()
        PktuButton.BackColor = Color.LightBlue
    End Sub

    ''' <summary>
    ''' Locks the FM controls and hides the form's control box while BackgroundWorker3 scans, then
    ''' starts the worker. StartScanFmButton must be disabled because RunWorkerAsync throws if the
    ''' worker is already busy. RunWorkerCompleted restores these settings.
    ''' </summary>
    Private Sub StartScanFmButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartScanFmButton.Click

        ControlBox = False

        RptGroupBox.Enabled = False
        RptGroupBox2.Enabled = False
        ShiftGroupBox.Enabled = False
        RptReverGroupBox.Enabled = False
        FmCallingGroupBox.Enabled = False
        SimplexGroupBox.Enabled = False
        FmDevGroupBox.Enabled = False
        FmChGroupBox.Enabled = False
        StartScanFmButton.Enabled = False
        StopScanFmButton.Enabled = True

        BackgroundWorker3.RunWorkerAsync()
    End Sub
    ''' <summary>
    ''' Each pass of the loop runs these steps on the worker thread. It steps up 10 kHz, writes the
    ''' frequency and waits, shows the frequency via Invoke, then sends "BY" and reads the reply. A
    ''' busy channel holds the scan for the chosen delay while the progress bar counts seconds.
    ''' CancellationPending is checked only at the top of the loop, so a stop takes effect only
    ''' after the current step and any hold finish, which can be up to 60 seconds.
    ''' </summary>
    Private Sub BackgroundWorker3_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker3.DoWork
        Dim S As String, Busy As Integer
        Dim Dl As Byte
        ' The delegates let the label and progress bar updates run on the form's thread through
        ' Invoke. Invoke is synchronous, so the loop waits for each update to finish.
        Dim PbDelegate As SetProgBarOnForm = AddressOf PositionProgBar
        Dim FmDelegate As SetFmFreqOnForm = AddressOf FmFreq
        While Not BackgroundWorker3.CancellationPending
            ' The frequency wraps from 700 back to 500. For example, at 690 the step gives 700,
            ' which resets to 500, so "FA29500000" is written and the label shows "RX : 29.500
            ' Mhz". Only an exact 700 triggers the wrap. Str puts a leading space before positive
            ' numbers, and Trim removes it.
            FmStartFrequencyKHz += 10
            If FmStartFrequencyKHz = 700 Then FmStartFrequencyKHz = 500
            RS232.WriteLine("FA29" & Trim(Str(FmStartFrequencyKHz)) & "000")

            ' Settling time before the busy query: 10 ms in fast mode, 200 ms otherwise.
            If FmFastScan.Checked Then
                System.Threading.Thread.Sleep(10)
            Else
                System.Threading.Thread.Sleep(200)
            End If
            Invoke(FmDelegate, New Object() {"RX : 29." & Trim(Str(FmStartFrequencyKHz)) & " Mhz"})
            RS232.WriteLine("BY")
            S = RS232.ReadLine
            ' Val turns the third character of the reply into a number, and a "1" there counts as
            ' busy. Any other character, or a reply shorter than three characters (Mid then
            ' returns an empty string), gives 0 and the scan moves on.
            Busy = CInt(Val(Mid(S, 3, 1)))

            If Busy = 1 Then
                ' The hold time in seconds comes from whichever delay button is LightBlue. Dl is
                ' declared outside the loop, so if no button is lit it keeps its last value, which
                ' starts at 0. A 0 hold skips the For loop.
                If FmDelayButton1.BackColor = Color.LightBlue Then Dl = 5
                If FmDelayButton2.BackColor = Color.LightBlue Then Dl = 15
                If FmDelayButton3.BackColor = Color.LightBlue Then Dl = 30
                If FmDelayButton4.BackColor = Color.LightBlue Then Dl = 60
                ' The bar is set to Cycle of Dl once per second. For example, Dl = 15 fills it in
                ' fifteen one-second steps.
                For Cycle = 1 To Dl
                    Invoke(PbDelegate, New Object() {Cycle, Dl})
                    System.Threading.Thread.Sleep(1000)
                Next
            Else
                ' On a free channel the bar is reset to 0, with the last Dl as its maximum.
                Cycle = 0
                Invoke(PbDelegate, New Object() {Cycle, Dl})

            End If

        End While

    End Sub

    ''' <summary>
    ''' Maximum is set before Value so the new position is checked against the new range, since
    ''' ProgressBar rejects a Value outside Minimum..Maximum. With Pos = 0 and MaxScale = 0 the bar
    ''' is simply empty.
    ''' </summary>
    Sub PositionProgBar(ByVal Pos As Byte, ByVal MaxScale As Byte)
        ScanProgressBar.Maximum = MaxScale
        ScanProgressBar.Value = Pos
    End Sub

    ''' <summary>
    ''' Called through FmDelegate for each scanned frequency, so it always runs on the UI thread.
    ''' </summary>
    Sub FmFreq(ByVal Frq As String)
        ' During a scan FmLabel1 shows the scanned receive frequency in red, and the TX field is
        ' blanked. RunWorkerCompleted restores the normal colour.
        FmLabel1.Text = Frq
        FmLabel1.ForeColor = Color.Red
        FmLabel2.Text = "TX : --.--- Mhz"
    End Sub

    ''' <summary>
    ''' Only requests cancellation; the worker stops once its current step ends. The Stop button
    ''' stays disabled until the next scan enables it.
    ''' </summary>
    Private Sub StopScanFmButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopScanFmButton.Click
        BackgroundWorker3.CancelAsync()
        StopScanFmButton.Enabled = False

    End Sub

    ' BackgroundWorker3_DoWork reads the hold time on a busy channel from these colours.
    Private Sub FmDelayButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmDelayButton1.Click
        FmDelayButton1.BackColor = Color.LightBlue
        FmDelayButton2.BackColor = Color.White
        FmDelayButton3.BackColor = Color.White
        FmDelayButton4.BackColor = Color.White
    End Sub

    Private Sub FmDelayButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmDelayButton2.Click
        FmDelayButton1.BackColor = Color.White
        FmDelayButton2.BackColor = Color.LightBlue
        FmDelayButton3.BackColor = Color.White
        FmDelayButton4.BackColor = Color.White
    End Sub

    Private Sub FmDelayButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmDelayButton3.Click
        FmDelayButton1.BackColor = Color.White
        FmDelayButton2.BackColor = Color.White
        FmDelayButton3.BackColor = Color.LightBlue
        FmDelayButton4.BackColor = Color.White
    End Sub

    Private Sub FmDelayButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmDelayButton4.Click
        FmDelayButton1.BackColor = Color.White
        FmDelayButton2.BackColor = Color.White
        FmDelayButton3.BackColor = Color.White
        FmDelayButton4.BackColor = Color.LightBlue
    End Sub

    ''' <summary>
    ''' Runs on the UI thread after DoWork returns, undoing what StartScanFmButton_Click disabled
    ''' and changing FmLabel1 from the scan's red to Lavender. FmLabel2 keeps the dashes FmFreq
    ''' wrote until a preset button rewrites the labels.
    ''' </summary>
    Private Sub BackgroundWorker3_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker3.RunWorkerCompleted
        ControlBox = True

        RptGroupBox.Enabled = True
        RptGroupBox2.Enabled = True
        ShiftGroupBox.Enabled = True
        RptReverGroupBox.Enabled = True
        FmCallingGroupBox.Enabled = True
        SimplexGroupBox.Enabled = True
        FmDevGroupBox.Enabled = True
        FmChGroupBox.Enabled = True
        StartScanFmButton.Enabled = True
        FmLabel1.ForeColor = Color.Lavender


    End Sub

    ''' <summary>
    ''' Three-way microphone selector. The lit button and MicSelLabel show the choice, and "EX082"
    ''' plus 0, 1 or 2 is written for front, back or none.
    ''' </summary>
    Private Sub MicFrontButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MicFrontButton.Click

        MicFrontButton.BackColor = Color.LightBlue
        MicBackButton.BackColor = Color.White
        MicNoneButton.BackColor = Color.White
        MicSelLabel.Text = "Mic1"
        RS232.WriteLine("EX0820")
    End Sub

    Private Sub MicBackButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MicBackButton.Click

        MicFrontButton.BackColor = Color.White
        MicBackButton.BackColor = Color.LightBlue
        MicNoneButton.BackColor = Color.White
        MicSelLabel.Text = "Mic2"
        RS232.WriteLine("EX0821")
    End Sub

    Private Sub MicNoneButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MicNoneButton.Click

        MicFrontButton.BackColor = Color.White
        MicBackButton.BackColor = Color.White
        MicNoneButton.BackColor = Color.LightBlue
        MicSelLabel.Text = "None"
        RS232.WriteLine("EX0822")
    End Sub



    ''' <summary>
    ''' The three Monitor radio buttons act as one switch: all are set to the same Checked state and
    ''' colour. The handler writes "ML0000" or "ML0001" and enables MonitorTrackBar only while
    ''' monitoring is on, shown in red. The branch depends on MonitorRadioButton3.Checked as it
    ''' stands when this handler runs.
    ''' </summary>
    Private Sub MonitorRadioButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonitorRadioButton3.Click
        If MonitorRadioButton3.Checked = True Then
            MonitorRadioButton.Checked = False
            MonitorRadioButton2.Checked = False
            MonitorRadioButton3.Checked = False
            RS232.WriteLine("ML0000")

            MonitorRadioButton.BackColor = Color.White
            MonitorRadioButton2.BackColor = Color.White
            MonitorRadioButton3.BackColor = Color.White

            MonitorTrackBar.Enabled = False
        Else
            MonitorRadioButton.Checked = True
            MonitorRadioButton2.Checked = True
            MonitorRadioButton3.Checked = True
            RS232.WriteLine("ML0001")
            MonitorRadioButton.BackColor = Color.Red
            MonitorRadioButton2.BackColor = Color.Red
            MonitorRadioButton3.BackColor = Color.Red

            MonitorTrackBar.Enabled = True
        End If

    End Sub


    ''' <summary>
    ''' Each display button writes "DP" plus its own digit from 0 to 6; nothing is read back.
    ''' </summary>
    Private Sub DmuClockButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DmuClockButton.Click
        RS232.WriteLine("DP0")
    End Sub

    Private Sub DmuBandButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DmuBandButton.Click
        RS232.WriteLine("DP1")
    End Sub

    Private Sub DmuSpectButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DmuSpectButton.Click
        RS232.WriteLine("DP2")
    End Sub

    Private Sub DmuLogButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DmuLogButton.Click
        RS232.WriteLine("DP3")
    End Sub

    Private Sub DmuTempButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DmuTempButton.Click
        RS232.WriteLine("DP4")
    End Sub

    Private Sub DmuRotButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DmuRotButton.Click
        RS232.WriteLine("DP5")
    End Sub

    Private Sub DmuMemButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DmuMemButton.Click
        RS232.WriteLine("DP6")

    End Sub

    ''' <summary>
    ''' Function keys F1–F7 map one-to-one to the "FK1"–"FK7" commands.
    ''' </summary>
    Private Sub F1Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F1Button.Click
        RS232.WriteLine("FK1")

    End Sub


    Private Sub F2Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F2Button.Click
        RS232.WriteLine("FK2")
    End Sub

    Private Sub F3Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F3Button.Click
        RS232.WriteLine("FK3")
    End Sub

    Private Sub F4Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F4Button.Click
        RS232.WriteLine("FK4")
    End Sub

    Private Sub F5Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F5Button.Click
        RS232.WriteLine("FK5")
    End Sub

    Private Sub F6Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F6Button.Click
        RS232.WriteLine("FK6")
    End Sub

    Private Sub F7Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F7Button.Click
        RS232.WriteLine("FK7")
    End Sub


    ''' <summary>
    ''' Colour buttons 0–4 write "EX007" followed by the button's digit.
    ''' </summary>
    Private Sub DmuColorButton0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DmuColorButton0.Click
        RS232.WriteLine("EX0070")
    End Sub


    Private Sub DmuColorButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DmuColorButton1.Click
        RS232.WriteLine("EX0071")
    End Sub

    Private Sub DmuColorButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DmuColorButton2.Click
        RS232.WriteLine("EX0072")
    End Sub

    Private Sub DmuColorButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DmuColorButton3.Click
        RS232.WriteLine("EX0073")
    End Sub

    Private Sub DmuColorButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DmuColorButton4.Click
        RS232.WriteLine("EX0074")
    End Sub


    ''' <summary>
    ''' The button's back colour is the on/off state, with LightBlue meaning on. Each click flips it
    ''' and writes "EX0140" when turning off or "EX0141" when turning on.
    ''' </summary>
    Private Sub QmbMarkerButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QmbMarkerButton.Click

        If QmbMarkerButton.BackColor = Color.LightBlue Then
            QmbMarkerButton.BackColor = Color.White
            RS232.WriteLine("EX0140")
        Else
            QmbMarkerButton.BackColor = Color.LightBlue
            RS232.WriteLine("EX0141")
        End If

    End Sub


#End Region

#Region "Utility"
    ''' <summary>
    ''' Sets Timer3's tick period: 100 ms for slow, 40 ms for mid and 3 ms for fast. The lit button
    ''' shows the current choice.
    ''' </summary>
    Private Sub TimeBaseSlowButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeBaseSlowButton.Click

        Timer3.Interval = 100

        TimeBaseSlowButton.BackColor = Color.LightBlue
        TimebaseMidButton.BackColor = Color.White
        TimeBaseFastButton.BackColor = Color.White


    End Sub

    Private Sub TimeBaseFastButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeBaseFastButton.Click

        Timer3.Interval = 3

        TimeBaseSlowButton.BackColor = Color.White
        TimebaseMidButton.BackColor = Color.White
        TimeBaseFastButton.BackColor = Color.LightBlue

    End Sub

    Private Sub TimebaseMidButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimebaseMidButton.Click

        Timer3.Interval = 40

        TimeBaseSlowButton.BackColor = Color.White
        TimebaseMidButton.BackColor = Color.LightBlue
        TimeBaseFastButton.BackColor = Color.White

    End Sub

    ''' <summary>
    ''' Zoom buttons set PushGraph1.LineInterval to 1, 2 or 4. FillRadioButton_Click may disable
    ''' ZoomButton1 and force the interval to 2.
    ''' </summary>
    Private Sub ZoomButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomButton1.Click

        PushGraph1.LineInterval = 1

        ZoomButton1.BackColor = Color.LightBlue
        ZoomButton2.BackColor = Color.White
        ZoomButton3.BackColor = Color.White

    End Sub

    Private Sub ZoomButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomButton2.Click

        PushGraph1.LineInterval = 2

        ZoomButton1.BackColor = Color.White
        ZoomButton2.BackColor = Color.LightBlue
        ZoomButton3.BackColor = Color.White

    End Sub

    Private Sub ZoomButton3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomButton3.Click

        PushGraph1.LineInterval = 4

        ZoomButton1.BackColor = Color.White
        ZoomButton2.BackColor = Color.White
        ZoomButton3.BackColor = Color.LightBlue

    End Sub


    ''' <summary>
    ''' The radio's Checked flag is the inverse of ShowGrid. A click while unchecked hides the grid
    ''' and checks the button; a click while checked shows the grid and unchecks it. The handler
    ''' sets Checked itself.
    ''' </summary>
    Private Sub GridRadioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridRadioButton.Click

        If GridRadioButton.Checked = False Then
            PushGraph1.ShowGrid = False
            GridRadioButton.Checked = True
        Else
            PushGraph1.ShowGrid = True
            GridRadioButton.Checked = False
        End If


    End Sub

    ''' <summary>
    ''' Starts or stops Timer3. The time-base, zoom and appearance groups are enabled only while it
    ''' runs, and stopping also greys RxTxLbl.
    ''' </summary>
    Private Sub StartSmeterGraphRadioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartSmeterGraphRadioButton.Click

        If StartSmeterGraphRadioButton.Checked = False Then
            Timer3.Enabled = True
            StartSmeterGraphRadioButton.Checked = True
            TimeBaseGroupBox.Enabled = True
            ZoomGroupBox.Enabled = True
            ApparenceGroupBox.Enabled = True
        Else
            Timer3.Enabled = False
            StartSmeterGraphRadioButton.Checked = False
            TimeBaseGroupBox.Enabled = False
            ZoomGroupBox.Enabled = False
            ApparenceGroupBox.Enabled = False
            RxTxLbl.ForeColor = Color.DarkGray
        End If

    End Sub

    ''' <summary>
    ''' Toggles the grid spacing: checked gives 40, unchecked gives 20.
    ''' </summary>
    Private Sub GridSizeRadioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridSizeRadioButton.Click

        If GridSizeRadioButton.Checked = False Then
            GridSizeRadioButton.Checked = True
            PushGraph1.GridSize = 40
        Else
            GridSizeRadioButton.Checked = False
            PushGraph1.GridSize = 20
        End If

    End Sub


    ''' <summary>
    ''' Only flips its own Checked flag; nothing else changes in this handler.
    ''' </summary>
    Private Sub HoldRadioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HoldRadioButton.Click


        If HoldRadioButton.Checked = False Then
            HoldRadioButton.Checked = True
        Else
            HoldRadioButton.Checked = False
        End If

    End Sub


    ''' <summary>
    ''' The back colour is the state: LightBlue goes with the text "Main RX", white with "Sub RX".
    ''' </summary>
    Private Sub MainSubSignalButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainSubSignalButton.Click

        If MainSubSignalButton.BackColor = Color.LightBlue Then
            MainSubSignalButton.BackColor = Color.White
            MainSubSignalButton.Text = "Sub RX"
        Else
            MainSubSignalButton.BackColor = Color.LightBlue
            MainSubSignalButton.Text = "Main RX"
        End If

    End Sub

    Private Sub FillRadioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FillRadioButton.Click

        If FillRadioButton.Checked = False Then

            Dim LineHandle As C2DPushGraph.LineHandle = PushGraph1.GetLineHandle(1)
            LineHandle.Thickness = 4
            LineHandle.Color = Color.White
            LineHandle.ShowAsBar = True
            FillRadioButton.Checked = True

            ZoomButton1.Enabled = False
            If ZoomButton1.BackColor = Color.LightBlue Then
                ZoomButton1.BackColor = Color.White
                ZoomButton2.BackColor = Color.LightBlue
                PushGraph1.LineInterval = 2
            End If

        Else

            Dim LineHandle As C2DPushGraph.LineHandle = PushGraph1.GetLineHandle(1)
            LineHandle.Thickness = 2
            LineHandle.Color = Color.White
            LineHandle.ShowAsBar = False
            FillRadioButton.Checked = False
            ZoomButton1.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' BandScan runs on BackgroundWorker1's worker thread, not on the UI thread.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        BandScan()

    End Sub

    ''' <summary>
    ''' Requests cancellation and restores the band-scope controls at once, without waiting for
    ''' BandScan to return. BandGraphControl then gets the focus back.
    ''' </summary>
    Private Sub BandScopeStopButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandScopeStopButton.Click

        BackgroundWorker1.CancelAsync()

        BandSpeedGroupBox.Enabled = True
        ScanApparenceGroupBox.Enabled = True
        BandScopeStartButton.Enabled = True
        BandRangeGroupBox.Enabled = True
        RxScanGroupBox.Enabled = True
        ControlBox = True
        BandGraphControl.Enabled = True
        BandGraphControl.Focus()

    End Sub

    ''' <summary>
    ''' Sets BandSpeed to 10 and lights only this speed button.
    ''' </summary>
    Private Sub BandSpeedButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandSpeedButton1.Click

        BandSpeedButton1.BackColor = Color.LightBlue
        BandSpeedButton2.BackColor = Color.White
        BandSpeedButton3.BackColor = Color.White
        BandSpeedButton4.BackColor = Color.White

        BandSpeed = 10

    End Sub


#End Region

End Class
