' Drives a radio transceiver from MainForm by writing text commands to the RS232 serial port, and
' shows each choice by colouring the active button LightBlue and its siblings White. Most handlers
' write one command and recolour a button group. CopyRxBtoRxA and StoreOnFly write a query and
' block on ReadLine, so each query must be answered by exactly one reply line. Form fields such as
' Band, BandStartScan, GotoButtonPressed, EncoderStep, Memory, FtOnFly and ContourPreset carry
' state between these handlers and the form's SWR scan and equalizer code. Two handlers export
' settings to text files, and the EqGraph mouse handlers turn curve drags into trackbar values.
#Region "Imports"

Imports AlsaRia.MainForm
Imports System.IO.Ports
Imports System.IO
Imports Microsoft.Win32
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports ZedGraph

#End Region

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Selects 50 MHz for the SWR scan and removes the previous plot. Start "00000" and stop
    ''' "99999" span the widest range the five-digit fields allow. The SWR limits 0 and 999 accept
    ''' any reading. Resetting GotoButtonPressed makes the next Goto press save the radio state
    ''' again.
    ''' </summary>
    Private Sub SwrBandButton12_Click(sender As Object, e As EventArgs) Handles SwrBandButton12.Click
        'code to clear graph
        SwrGraphControl.GraphPane.CurveList.Clear()
        SwrGraphControl.Invalidate()
        SwrGraphControl.AxisChange()
        Band = "50"
        BandStartScan = "00000"
        BandStopScan = "99999"
        BandLowerLimitSwr = 0
        BandHigerLimitSwr = 999
        SwrBandLabel.Text = "50 MHz"
        GotoButtonPressed = False
    End Sub

    Private Sub StopSwrButton_Click(sender As Object, e As EventArgs) Handles StopSwrButton.Click
        ' CancelAsync only requests a stop; the worker must poll CancellationPending, and the call
        ' throws if WorkerSupportsCancellation is False. The TX0 command is written at once,
        ' without waiting for the worker to finish.
        BackgroundWorker2.CancelAsync()
        RS232.WriteLine("TX0")
        SwrButton.Enabled = True
        GotoButtonPressed = False
    End Sub

    ''' <summary>
    ''' BackgroundWorker raises this on the thread that called RunWorkerAsync, so these controls can
    ''' be re-enabled here without Invoke. It runs whether the scan finished, was cancelled or
    ''' failed.
    ''' </summary>
    Private Sub BackgroundWorker2_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker2.RunWorkerCompleted
        SwrButton.Enabled = True
        SwrBandsGroupBox.Enabled = True
        SwrSpeedGroupBox.Enabled = True
        SwrAtuGroupBox.Enabled = True
        SwrGotoGroupBox.Enabled = True
        SwrTxModeGroupBox.Enabled = True
        ControlBox = True
        GotoButtonPressed = False
    End Sub

    Private Sub CopyBtoAButton_Click(sender As Object, e As EventArgs) Handles CopyBtoAButton.Click
        CopyRxBtoRxA()
        BandSelLabel.Text = Band2SelLabel.Text
    End Sub

    ''' <summary>
    ''' While A follows B, both copy buttons are disabled and one B-to-A copy is done at once, so
    ''' the two VFOs start out equal.
    ''' </summary>
    Private Sub AfollowBbutton_Click(sender As Object, e As EventArgs) Handles AfollowBbutton.Click
        AfollowBbutton.BackColor = Color.LightBlue
        AisoBbutton.BackColor = Color.White
        CopyAtoBbutton.Enabled = False
        CopyBtoAButton.Enabled = False
        CopyRxBtoRxA()
        BandSelLabel.Text = Band2SelLabel.Text
    End Sub

    Private Sub AisoBbutton_Click(sender As Object, e As EventArgs) Handles AisoBbutton.Click
        AfollowBbutton.BackColor = Color.White
        AisoBbutton.BackColor = Color.LightBlue
        CopyAtoBbutton.Enabled = True
        CopyBtoAButton.Enabled = True
    End Sub

    Public Sub CopyRxAtoRxB()
        RS232.WriteLine("AB")
    End Sub

    ''' <summary>
    ''' Each query is written and then answered by a blocking ReadLine, which waits until the port's
    ''' NewLine arrives or ReadTimeout expires. Any unread line already in the receive buffer would
    ''' be taken as the reply.
    ''' </summary>
    Public Sub CopyRxBtoRxA()

        Dim RxMode1 As String
        Dim RxFreq1 As String
        Dim RxData As String

        'Read Vfo B Mode
        RS232.WriteLine("MD1")
        RxData = RS232.ReadLine
        ' Mid is 1-based, so this takes the single 4th character; for a reply "MD1X" it yields
        ' "X". A reply shorter than 4 characters gives an empty mode.
        RxMode1 = Mid(RxData, 4, 1)
        'Store Vfo A Mode
        RS232.WriteLine("MD0" & RxMode1)

        'Read Vfo B Frequency
        RS232.WriteLine("FB")
        RxData = RS232.ReadLine
        ' Takes up to 11 characters starting at the 3rd, which drops the first two characters of
        ' the reply. Mid returns fewer characters if the reply is shorter.
        RxFreq1 = Mid(RxData, 3, 11)
        'Store Vfo A Frequency
        RS232.WriteLine("FA" & RxFreq1)

    End Sub

    ''' <summary>
    ''' Tick label formatter for a ZedGraph axis: the fixed tick values 100 to 400 get custom Hz
    ''' labels, and 500 gets no label. Any other value is printed by Double.ToString with an empty
    ''' format, which behaves like the general format.
    ''' </summary>
    Public Function XScaleFormatEvent(ByVal pane As GraphPane, ByVal axis As Axis, ByVal val As Double, ByVal index As Integer) As String

        Select Case val
            Case 100
                Return "100 Hz"

            Case 200
                Return "700 Hz"

            Case 300
                Return "1500 Hz"

            Case 400
                Return "3200 Hz"

            Case 500
                Return ""

            Case Else
                Return val.ToString("")

        End Select
    End Function

    ''' <summary>
    ''' The three carrier buttons form a radio group shown only by colour; no command is sent here.
    ''' </summary>
    Private Sub CarrierRttyButton_Click(sender As Object, e As EventArgs) Handles CarrierRttyButton.Click
        CarrierRttyButton.BackColor = Color.LightBlue
        CarrierFmButton.BackColor = Color.White
        CarrierCwButton.BackColor = Color.White
    End Sub

    Private Sub CarrierFmButton_Click(sender As Object, e As EventArgs) Handles CarrierFmButton.Click
        CarrierRttyButton.BackColor = Color.White
        CarrierFmButton.BackColor = Color.LightBlue
        CarrierCwButton.BackColor = Color.White
    End Sub

    Private Sub CarrierCwButton_Click(sender As Object, e As EventArgs) Handles CarrierCwButton.Click
        CarrierRttyButton.BackColor = Color.White
        CarrierFmButton.BackColor = Color.White
        CarrierCwButton.BackColor = Color.LightBlue
    End Sub

    ''' <summary>
    ''' The button's colour is the only record of the ATU state: White means off, so a click sends
    ''' AC001 and marks it on, otherwise AC000. AtuOnOffButton is recoloured too, so both ATU
    ''' buttons always show the same state.
    ''' </summary>
    Private Sub SwrAtuButton_Click(sender As Object, e As EventArgs) Handles SwrAtuButton.Click
        If SwrAtuButton.BackColor = Color.White Then
            RS232.WriteLine("AC001")
            SwrAtuButton.BackColor = Color.LightBlue
            AtuOnOffButton.BackColor = Color.LightBlue
        Else
            RS232.WriteLine("AC000")
            SwrAtuButton.BackColor = Color.White
            AtuOnOffButton.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Two commands are sent in order, AC001 first and then AC002, and both ATU buttons are then
    ''' marked on.
    ''' </summary>
    Private Sub SwrTuneButton_Click(sender As Object, e As EventArgs) Handles SwrTuneButton.Click
        RS232.WriteLine("AC001")
        RS232.WriteLine("AC002")
        AtuOnOffButton.BackColor = Color.LightBlue
        SwrAtuButton.BackColor = Color.LightBlue
    End Sub

    Private Sub SwrFastButton_Click(sender As Object, e As EventArgs) Handles SwrFastButton.Click
        SwrFastButton.BackColor = Color.LightBlue
        SwrMidButton.BackColor = Color.White
        SwrSlowButton.BackColor = Color.White
        ' EncoderStep is kept as a string ("90", "50" or "10") for the scan code to use; the
        ' buttons only choose and show it.
        EncoderStep = "90"
    End Sub

    Private Sub SwrMidButton_Click(sender As Object, e As EventArgs) Handles SwrMidButton.Click
        SwrFastButton.BackColor = Color.White
        SwrMidButton.BackColor = Color.LightBlue
        SwrSlowButton.BackColor = Color.White
        EncoderStep = "50"
    End Sub

    Private Sub SwrSlowButton_Click(sender As Object, e As EventArgs) Handles SwrSlowButton.Click
        SwrFastButton.BackColor = Color.White
        SwrMidButton.BackColor = Color.White
        SwrSlowButton.BackColor = Color.LightBlue
        EncoderStep = "10"
    End Sub

    ''' <summary>
    ''' The radio's mode and frequency are saved only on the first Goto press after a reset of
    ''' GotoButtonPressed, so repeated presses keep the earliest saved state. Example: Band "50" and
    ''' BandStartScan "00000" give the command "FA50000000".
    ''' </summary>
    Private Sub GotoStartButton_Click(sender As Object, e As EventArgs) Handles GotoStartButton.Click
        If GotoButtonPressed = False Then StoreModeFreqFastStep()
        RS232.WriteLine("FA" & Band & BandStartScan & "0")
        GotoButtonPressed = True
    End Sub

    Private Sub GotoEndButton_Click(sender As Object, e As EventArgs) Handles GotoEndButton.Click
        If GotoButtonPressed = False Then StoreModeFreqFastStep()
        RS232.WriteLine("FA" & Band & BandStopScan & "0")
        GotoButtonPressed = True
    End Sub

    Private Sub CwFreqDispButton_Click(sender As Object, e As EventArgs) Handles CwFreqDispButton.Click
        ' With String operands, + concatenates just like &, so this is the CatCwDispFreq prefix
        ' followed by "0".
        RS232.WriteLine(CatCwDispFreq + "0")
        CwFreqDispButton.BackColor = Color.LightBlue
        CwPitchDispButton.BackColor = Color.White
    End Sub

    Private Sub CwPitchDispButton_Click(sender As Object, e As EventArgs) Handles CwPitchDispButton.Click
        RS232.WriteLine(CatCwDispFreq + "1")
        CwFreqDispButton.BackColor = Color.White
        CwPitchDispButton.BackColor = Color.LightBlue
    End Sub

    ''' <summary>
    ''' The four front-jack buttons form one radio group: each writes the CatCwFrontJack prefix plus
    ''' its own digit, 0 to 3, and highlights itself.
    ''' </summary>
    Private Sub FrontJackButton0_Click(sender As Object, e As EventArgs) Handles FrontJackButton0.Click
        RS232.WriteLine(CatCwFrontJack & "0")
        FrontJackButton0.BackColor = Color.LightBlue
        FrontJackButton1.BackColor = Color.White
        FrontJackButton2.BackColor = Color.White
        FrontJackButton3.BackColor = Color.White
    End Sub

    Private Sub FrontJackButton1_Click(sender As Object, e As EventArgs) Handles FrontJackButton1.Click
        RS232.WriteLine(CatCwFrontJack & "1")
        FrontJackButton0.BackColor = Color.White
        FrontJackButton1.BackColor = Color.LightBlue
        FrontJackButton2.BackColor = Color.White
        FrontJackButton3.BackColor = Color.White
    End Sub

    Private Sub FrontJackButton2_Click(sender As Object, e As EventArgs) Handles FrontJackButton2.Click
        RS232.WriteLine(CatCwFrontJack & "2")
        FrontJackButton0.BackColor = Color.White
        FrontJackButton1.BackColor = Color.White
        FrontJackButton2.BackColor = Color.LightBlue
        FrontJackButton3.BackColor = Color.White
    End Sub

    Private Sub FrontJackButton3_Click(sender As Object, e As EventArgs) Handles FrontJackButton3.Click
        RS232.WriteLine(CatCwFrontJack & "3")
        FrontJackButton0.BackColor = Color.White
        FrontJackButton1.BackColor = Color.White
        FrontJackButton2.BackColor = Color.White
        FrontJackButton3.BackColor = Color.LightBlue
    End Sub

    ''' <summary>
    ''' FrontJackButton4 and 5 form a separate two-way group that uses the CatCwFrontWire prefix, so
    ''' they do not clear the highlight of buttons 0 to 3.
    ''' </summary>
    Private Sub FrontJackButton4_Click(sender As Object, e As EventArgs) Handles FrontJackButton4.Click
        RS232.WriteLine(CatCwFrontWire & "0")
        FrontJackButton4.BackColor = Color.LightBlue
        FrontJackButton5.BackColor = Color.White
    End Sub

    Private Sub FrontJackButton5_Click(sender As Object, e As EventArgs) Handles FrontJackButton5.Click
        RS232.WriteLine(CatCwFrontWire & "1")
        FrontJackButton4.BackColor = Color.White
        FrontJackButton5.BackColor = Color.LightBlue
    End Sub

    ''' <summary>
    ''' The rear-jack buttons repeat the front-jack pattern with the CatCwRearJack prefix, digits 0
    ''' to 3.
    ''' </summary>
    Private Sub RearJackButton0_Click(sender As Object, e As EventArgs) Handles RearJackButton0.Click
        RS232.WriteLine(CatCwRearJack & "0")
        RearJackButton0.BackColor = Color.LightBlue
        RearJackButton1.BackColor = Color.White
        RearJackButton2.BackColor = Color.White
        RearJackButton3.BackColor = Color.White
    End Sub

    Private Sub RearJackButton1_Click(sender As Object, e As EventArgs) Handles RearJackButton1.Click
        RS232.WriteLine(CatCwRearJack & "1")
        RearJackButton0.BackColor = Color.White
        RearJackButton1.BackColor = Color.LightBlue
        RearJackButton2.BackColor = Color.White
        RearJackButton3.BackColor = Color.White
    End Sub

    Private Sub RearJackButton2_Click(sender As Object, e As EventArgs) Handles RearJackButton2.Click
        RS232.WriteLine(CatCwRearJack & "2")
        RearJackButton0.BackColor = Color.White
        RearJackButton1.BackColor = Color.White
        RearJackButton2.BackColor = Color.LightBlue
        RearJackButton3.BackColor = Color.White
    End Sub

    Private Sub RearJackButton3_Click(sender As Object, e As EventArgs) Handles RearJackButton3.Click
        RS232.WriteLine(CatCwRearJack & "3")
        RearJackButton0.BackColor = Color.White
        RearJackButton1.BackColor = Color.White
        RearJackButton2.BackColor = Color.White
        RearJackButton3.BackColor = Color.LightBlue
    End Sub

    ''' <summary>
    ''' Like FrontJackButton4 and 5, RearJackButton4 and 5 are a separate two-way group that uses
    ''' the CatCwRearWire prefix.
    ''' </summary>
    Private Sub RearJackButton4_Click(sender As Object, e As EventArgs) Handles RearJackButton4.Click
        RS232.WriteLine(CatCwRearWire & "0")
        RearJackButton4.BackColor = Color.LightBlue
        RearJackButton5.BackColor = Color.White
    End Sub

    Private Sub RearJackButton5_Click(sender As Object, e As EventArgs) Handles RearJackButton5.Click
        RS232.WriteLine(CatCwRearWire & "1")
        RearJackButton4.BackColor = Color.White
        RearJackButton5.BackColor = Color.LightBlue
    End Sub

    ''' <summary>
    ''' Slots 1 to 4 have store buttons here. Slot 0 can still be loaded, but it holds a frequency
    ''' only if it is filled some other way; otherwise loading it just shows zeros.
    ''' </summary>
    Private Sub OnFlyStoreButton1_Click(sender As Object, e As EventArgs) Handles OnFlyStoreButton1.Click
        StoreOnFly(1)
    End Sub

    Private Sub OnFlyStoreButton2_Click(sender As Object, e As EventArgs) Handles OnFlyStoreButton2.Click
        StoreOnFly(2)
    End Sub

    Private Sub OnFlyStoreButton3_Click(sender As Object, e As EventArgs) Handles OnFlyStoreButton3.Click
        StoreOnFly(3)
    End Sub

    Private Sub OnFlyStoreButton4_Click(sender As Object, e As EventArgs) Handles OnFlyStoreButton4.Click
        StoreOnFly(4)
    End Sub

    Private Sub OnFlyLoadButton0_Click(sender As Object, e As EventArgs) Handles OnFlyLoadButton0.Click
        LoadOnFly(0)
    End Sub

    Private Sub OnFlyLoadButton1_Click(sender As Object, e As EventArgs) Handles OnFlyLoadButton1.Click
        LoadOnFly(1)
    End Sub

    Private Sub OnFlyLoadButton2_Click(sender As Object, e As EventArgs) Handles OnFlyLoadButton2.Click
        LoadOnFly(2)
    End Sub

    Private Sub OnFlyLoadButton3_Click(sender As Object, e As EventArgs) Handles OnFlyLoadButton3.Click
        LoadOnFly(3)
    End Sub

    Private Sub OnFlyLoadButton4_Click(sender As Object, e As EventArgs) Handles OnFlyLoadButton4.Click
        LoadOnFly(4)
    End Sub

    ''' <summary>
    ''' Keeps each raw reply line unchanged, so LoadOnFly can later write it back to the radio as a
    ''' command. Num is untyped (Object) and is used as the FtOnFly index.
    ''' </summary>
    Public Sub StoreOnFly(ByRef Num)

        'code to store mode 
        RS232.WriteLine("MD0")
        FtOnFly(Num).FtMode = RS232.ReadLine

        'code to store freq 
        RS232.WriteLine("FA")
        FtOnFly(Num).FtFreq = RS232.ReadLine

    End Sub

    ''' <summary>
    ''' An empty stored frequency marks an unused slot. In that case no command is sent and the
    ''' label shows "00.000.00".
    ''' </summary>
    Public Sub LoadOnFly(ByRef Num)

        'code to load mode & freq

        If FtOnFly(Num).FtFreq <> "" Then

            RS232.WriteLine(FtOnFly(Num).FtMode)
            RS232.WriteLine(FtOnFly(Num).FtFreq)
            ' Builds a dotted display from fixed character positions of the stored reply. Example:
            ' "FA014250000" gives "01" from positions 3-4, "425" from 5-7 and "00" from 8-9, so
            ' the label reads "01.425.00".
            LoadVfoLabel.Text = Mid(FtOnFly(Num).FtFreq, 3, 2) & "." & Mid(FtOnFly(Num).FtFreq, 5, 3) & "." & Mid(FtOnFly(Num).FtFreq, 8, 2)
        Else
            LoadVfoLabel.Text = "00.000.00"
        End If

    End Sub

    Private Sub EmailButton_Click(sender As Object, e As EventArgs) Handles EmailButton.Click

        'Code to write file

        Dim EqIndex As Byte
        Dim FileName As String
        Dim FilePath As String
        Dim Body1 As String
        Dim Body2 As String
        Dim EmailSend As SendFileTo.MAPI
        Dim FileNum As Byte
        Dim MyStreamWriter As System.IO.StreamWriter

        ' The file is named after the current radio and user and is written in the current
        ' directory, so a second export for the same pair replaces the first.
        FileName = "AlsaRia memory equalizer preset for " & CurrentRtx & " of " & CurUsr & ".txt"

        FilePath = CurDir & "\" & FileName

        If System.IO.File.Exists(FilePath) Then
            System.IO.File.Delete(FilePath)
        End If

        MyStreamWriter = New System.IO.StreamWriter(FilePath)

        'eq preset code to write file

        MyStreamWriter.Write("#AlsaRia 40,FreqL,FreqM,FreqH,GainL,GainM,GainH,BandL,BandM,BandH,PrFreqL,PrFreqM,PrFreqH,PrGainL,PrGainM,PrGainH,PrBandL,PrBandM,PrBandH,MicLvl,ProcLvl,TxPassbnd,Description")
        MyStreamWriter.Write(vbCrLf)

        ' Exports memories 1 to 40; index 0 is not written.
        For FileNum = 1 To 40

            ' Columns are written in the order 0-9, 13-21, then 10-12, not in index order. Any
            ' importer must use the same mapping, so the header and these three loops have to
            ' change together.
            For EqIndex = 0 To 9
                MyStreamWriter.Write(Memory(FileNum, EqIndex))
                MyStreamWriter.Write(",")
            Next

            For EqIndex = 13 To 21
                MyStreamWriter.Write(Memory(FileNum, EqIndex))
                MyStreamWriter.Write(",")
            Next

            For EqIndex = 10 To 12
                MyStreamWriter.Write(Memory(FileNum, EqIndex))
                MyStreamWriter.Write(",")
            Next

            MyStreamWriter.Write(MemoryName(FileNum))
            MyStreamWriter.Write(vbCrLf)

        Next

        ' The writer must be closed before the file is attached, so that all buffered text is on
        ' disk.
        MyStreamWriter.Close()

        EmailSend = New SendFileTo.MAPI
        EmailSend.AddAttachment(FilePath)

        Body1 = "HI ! Attached to this email is the file of my " & CurrentRtx & " equalizer preset, named -" & FileName & "-. If you would like to test it, save the attachment somewhere on your pc. Then open AlsaRia and goto to Utility tab. Into Equalizer to disk frame, click on Import. Please remember to backup first your current equalizer presets using export to disk."
        Body2 = "Ciao. Allegato a questa email c'è il file delle mie impostazioni dell'equalizzatore dell' " & CurrentRtx & ". Se vuoi provarle, estrai l'allegato e salvalo sul tuo computer. Poi lancia AlsaRia e vai nella scheda Utility e carica il file che hai estratto e che si chiama  -" & FileName & "- cliccando su Import del riquadro Equalizer to Disk. Buone prove."

        ' The mail body holds the same instructions in English and Italian, separated by a blank
        ' line.
        EmailSend.SendMailPopup("AlsaRia equalizer preset", Body1 & vbCrLf & vbCrLf & Body2)

    End Sub

    ''' <summary>
    ''' Each of the four ContourPreset entries must contain at least three comma-separated fields
    ''' (frequency, gain, bandwidth); fewer fields make result(2) throw. The arrays are sized 0 to
    ''' 4, and index 0 is never used.
    ''' </summary>
    Private Sub ContourToHrdButton_Click(sender As Object, e As EventArgs) Handles ContourToHrdButton.Click

        Dim FreqIn2(4) As String
        Dim GainIn2(4) As String
        Dim FilePath As String
        Dim FileNum As Byte
        Dim FileName As String
        Dim result As String()
        Dim BandIn2(4) As String

        For FileNum = 1 To 4

            result = ContourPreset(FileNum).Split(New Char() {","c})

            FreqIn2(FileNum) = result(0)
            ' Frequencies below 10 get a leading zero so they always fill two digits, for example
            ' "5" becomes "05".
            If Val(FreqIn2(FileNum)) < 10 Then FreqIn2(FileNum) = "0" & FreqIn2(FileNum)
            GainIn2(FileNum) = result(1)

            ' Gain becomes a sign plus two digits. For example, -5 becomes "-0" plus Mid("-5", 2,
            ' 1), giving "-05"; 3 gives "+03"; 12 gives "+12". A gain of -10 or less keeps the
            ' text as it was, such as "-12".
            If Val(result(1)) < 0 And Val(result(1)) > -10 Then GainIn2(FileNum) = "-0" & Mid(result(1), 2, 1)

            If Val(result(1)) >= 0 And Val(result(1)) < 10 Then GainIn2(FileNum) = "+0" & result(1)

            If Val(result(1)) >= 10 Then GainIn2(FileNum) = "+" & result(1)

            BandIn2(FileNum) = result(2)

            If Val(BandIn2(FileNum)) < 10 Then BandIn2(FileNum) = "0" & BandIn2(FileNum)

        Next FileNum

        Dim saveFileDialog1 As New SaveFileDialog()

        ' The APPDATA folder is only the dialog's starting point; RestoreDirectory puts the
        ' process's current directory back after the dialog closes.
        FilePath = System.Environment.GetEnvironmentVariable("APPDATA") + "\Simon Brown, HB9DRV\Ham Radio Deluxe\"
        FileName = System.Environment.GetEnvironmentVariable("USERNAME") + " " + CurrentRtx + " Contour HRD Cat Defs"

        ' Set initialization options
        saveFileDialog1.InitialDirectory = FilePath
        saveFileDialog1.Filter = "Ham Radio Deluxe CAT Commnads (*.txt)|*.txt|all files (*.*)|*.*"
        saveFileDialog1.FilterIndex = 1
        saveFileDialog1.AddExtension = True
        saveFileDialog1.DefaultExt = "txt"
        saveFileDialog1.FileName = FileName
        saveFileDialog1.Title = "Convert Contour into HRD Cat commands"
        saveFileDialog1.RestoreDirectory = True

        ' Handle the save process
        If saveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            FileName = saveFileDialog1.FileName

            ' The chosen file is overwritten if it exists. Nothing is written when the dialog is
            ' cancelled.
            Dim MyStreamWriter As New System.IO.StreamWriter(FileName)

            'EQ Contours Send Into Ham Radio Deluxe (HRD)

            MyStreamWriter.Write("############################################################")
            MyStreamWriter.Write(vbCrLf)
            MyStreamWriter.Write("#")
            MyStreamWriter.Write(vbCrLf)
            MyStreamWriter.Write("#   AlsaRia contour to Ham Radio Deluxe")
            MyStreamWriter.Write(vbCrLf)
            MyStreamWriter.Write("#")
            MyStreamWriter.Write(vbCrLf)
            MyStreamWriter.Write("#   Contents ..: Custom definitions")
            MyStreamWriter.Write(vbCrLf)
            MyStreamWriter.Write("#   Created ...: " & Now())
            MyStreamWriter.Write(vbCrLf)
            MyStreamWriter.Write("#")
            MyStreamWriter.Write(vbCrLf)
            MyStreamWriter.Write("############################################################")
            MyStreamWriter.Write(vbCrLf)
            MyStreamWriter.Write("#")
            MyStreamWriter.Write(vbCrLf)

            For FileNum = 1 To 4

                MyStreamWriter.Write("100 ENABLE CONTOUR PRESET " & FileNum)
                MyStreamWriter.Write(vbCrLf)

                MyStreamWriter.Write("101 ")
                MyStreamWriter.Write("CO01" & FreqIn2(FileNum) & ",")
                MyStreamWriter.Write(CatConGain & GainIn2(FileNum) & ",")
                MyStreamWriter.Write(CatConBndw & BandIn2(FileNum) & ",")
                MyStreamWriter.Write("CO0001")
                MyStreamWriter.Write(vbCrLf)

                MyStreamWriter.Write("102 ENABLE CONTOUR PRESET " & FileNum)
                MyStreamWriter.Write(vbCrLf)
                MyStreamWriter.Write("-@-")
                MyStreamWriter.Write(vbCrLf)

            Next FileNum

            MyStreamWriter.Write("#")
            MyStreamWriter.Write(vbCrLf)
            MyStreamWriter.Write("############################################################")

            MyStreamWriter.Close()

            ' The beep is the only sign that the save worked.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

        End If

    End Sub

    ''' <summary>
    ''' Clicking anywhere starts a drag, even when no curve is hit. In that case SelectedEqCurve
    ''' keeps its last value, so a drag in empty space moves the curve chosen before. A hit curve is
    ''' recognised by its label text and given a highlight colour.
    ''' </summary>
    Private Function EqGraph_MouseDownEvent(ByVal sender As ZedGraphControl, ByVal e As MouseEventArgs) As Boolean Handles EqGraph.MouseDownEvent

        isDragPoint = True

        Dim x As Double, y As Double
        Dim drawingGraphics As Graphics
        Dim curveIndex As Integer
        Dim screenPoints As PointF
        Dim MyGraphPane As GraphPane = EqGraph.GraphPane

        GraphPane.Default.NearestTol = 10.0
        screenPoints = New PointF(e.X, e.Y)
        MyGraphPane.ReverseTransform(screenPoints, x, y)

        ' Holds the curve found nearest to the mouse point (if any)
        Dim nearestCurve As CurveItem = Nothing

        ' Holds the index of the nearest point within that curve
        curveIndex = -1

        ' Object found nearest to the mouse (Graph object, Curve, Label)
        Dim nearestObject As Object = Nothing

        drawingGraphics = CreateGraphics()
        ' FindNearestObject needs a Graphics to measure what is drawn. This one comes from the
        ' form and is disposed as soon as the search ends.
        MyGraphPane.FindNearestObject(screenPoints, drawingGraphics, nearestObject, curveIndex)
        drawingGraphics.Dispose()

        Select Case TypeOf nearestObject Is CurveItem

            Case True

                nearestCurve = CType(nearestObject, CurveItem)
                Select Case nearestCurve.Label.Text
                    Case "EqLow"
                        SelectedEqCurve = 1
                        nearestCurve.Color = Color.Gold
                    Case "EqMid"
                        SelectedEqCurve = 2
                        nearestCurve.Color = Color.GreenYellow
                    Case "EqHigh"
                        SelectedEqCurve = 3
                        nearestCurve.Color = Color.Cyan
                End Select

        End Select

        ' Returning True tells ZedGraph the click has been handled, so its own zoom and pan
        ' handling does not start.
        Return True

    End Function

    ''' <summary>
    ''' Ends a drag: restores each curve's normal colour (red, green or blue), and clears
    ''' MouseQstart so the next Ctrl-drag takes a fresh anchor. Returning False lets ZedGraph run
    ''' its own mouse-up handling too.
    ''' </summary>
    Private Function EqGraph_MouseUpEvent(ByVal sender As ZedGraphControl, ByVal e As MouseEventArgs) As Boolean Handles EqGraph.MouseUpEvent

        If isDragPoint = True Then
            isDragPoint = False
            MouseQstart = 0
            Dim MyGraphPane As GraphPane = EqGraph.GraphPane
            If SelectedEqCurve = 1 Then TryCast(MyGraphPane.CurveList("EqLow"), LineItem).Color = Color.Red
            If SelectedEqCurve = 2 Then TryCast(MyGraphPane.CurveList("EqMid"), LineItem).Color = Color.Green
            If SelectedEqCurve = 3 Then TryCast(MyGraphPane.CurveList("EqHigh"), LineItem).Color = Color.Blue

            ' Make sure that the graph gets redrawn after the drag curve has been pinned down
            EqGraph.Invalidate()
            EqGraph.AxisChange()
        End If

        Return False

    End Function

    ''' <summary>
    ''' While dragging, the pointer position is turned into trackbar values. The Scroll handlers are
    ''' then called directly, because setting Value from code does not raise Scroll. The handlers
    ''' receive a Byte zero as sender.
    ''' </summary>
    Private Function EqGraph_MouseMoveEvent(ByVal sender As ZedGraphControl, ByVal e As MouseEventArgs) As Boolean Handles EqGraph.MouseMoveEvent

        Dim ScrollSender As Byte

        If isDragPoint Then

            Dim x As Double, y As Double
            Dim screenPoints As PointF
            Dim MyGraphPane As GraphPane = EqGraph.GraphPane

            screenPoints = New PointF(e.X, e.Y)
            MyGraphPane.ReverseTransform(screenPoints, x, y)

            ' Gain is limited to plus or minus MaxAmplitude before it is given to the gain
            ' trackbars.
            If y > MaxAmplitude Then y = MaxAmplitude
            If y < -MaxAmplitude Then y = -MaxAmplitude

            If SelectedEqCurve = 1 Then

                ' The plain drag acts only when no modifier key is held, and the Q drag only when
                ' Ctrl alone is held. Any other key mix, such as Ctrl+Shift, changes nothing.
                If ModifierKeys = Keys.None Then

                    If x < 100 Then x = 100
                    If x > 200 Then x = 200
                    ' Each band covers 100 x units around its centre, so Value runs from -50 to
                    ' 50. Int rounds down: x = 173.6 gives 23, and x = 120.4 gives -30.
                    TrackBarFreqLow.Value = Int(x - 150)
                    TrackBarFreqLow_Scroll(ScrollSender, e)

                    ' Assigning a Double to an Integer property rounds to the nearest even number
                    ' on a tie, so y = 2.5 sets 2 and y = 3.5 sets 4.
                    TrackBarGainLow.Value = y
                    TrackBarGainLow_Scroll(ScrollSender, e)

                End If

                If ModifierKeys = Keys.Control Then

                    ' Zero means no anchor yet. The first Ctrl move records the pointer x and the
                    ' current Q, and later moves are measured from that anchor. Example: anchor
                    ' 150 with Q 20, then x = 171 gives Delta = Int(5.25) = 5, so Q becomes 25.
                    If MouseQstart = 0 Then

                        MouseQstart = Int(x)
                        FaderQstart = TrackBarQlow.Value

                    Else

                        Dim Delta As Integer = Int((x - MouseQstart) / 4)

                        ' Q is kept between 5 and 50. Every 4 x units of pointer movement changes
                        ' it by 1.
                        If FaderQstart + Delta > 50 Then TrackBarQlow.Value = 50
                        If FaderQstart + Delta < 5 Then TrackBarQlow.Value = 5
                        If FaderQstart + Delta >= 5 And FaderQstart + Delta <= 50 Then TrackBarQlow.Value = FaderQstart + Delta

                        TrackBarQlow_Scroll(ScrollSender, e)

                    End If

                End If

            End If

            ' The mid curve follows the low-curve rules with its band moved up by 100 units: x
            ' from 200 to 300, centred on 250.
            If SelectedEqCurve = 2 Then

                If ModifierKeys = Keys.None Then

                    If x < 200 Then x = 200
                    If x > 300 Then x = 300

                    TrackBarFreqMid.Value = Int(x - 250)
                    TrackBarFreqMid_Scroll(ScrollSender, e)

                    TrackBarGainMid.Value = y
                    TrackBarGainMid_Scroll(ScrollSender, e)

                End If

                If ModifierKeys = Keys.Control Then

                    If MouseQstart = 0 Then

                        MouseQstart = Int(x)
                        FaderQstart = TrackBarQmid.Value

                    Else

                        Dim Delta As Integer = Int((x - MouseQstart) / 4)

                        If FaderQstart + Delta > 50 Then TrackBarQmid.Value = 50
                        If FaderQstart + Delta < 5 Then TrackBarQmid.Value = 5
                        If FaderQstart + Delta >= 5 And FaderQstart + Delta <= 50 Then TrackBarQmid.Value = FaderQstart + Delta

                        TrackBarQmid_Scroll(ScrollSender, e)

                    End If
                End If

            End If

            ' The high curve uses x from 300 to 400, centred on 350, with the same Q steps of 4
            ' units and the same limits of 5 to 50.
            If SelectedEqCurve = 3 Then

                If ModifierKeys = Keys.None Then

                    If x < 300 Then x = 300
                    If x > 400 Then x = 400

                    TrackBarFreqHigh.Value = Int(x - 350)
                    TrackBarFreqHigh_Scroll(ScrollSender, e)

                    TrackBarGainHigh.Value = y
                    TrackBarGainHigh_Scroll(ScrollSender, e)

                End If

                If ModifierKeys = Keys.Control Then

                    If MouseQstart = 0 Then

                        MouseQstart = Int(x)
                        FaderQstart = TrackBarQhigh.Value

                    Else

                        Dim Delta As Integer = Int((x - MouseQstart) / 4)

                        If FaderQstart + Delta > 50 Then TrackBarQhigh.Value = 50
                        If FaderQstart + Delta < 5 Then TrackBarQhigh.Value = 5
                        If FaderQstart + Delta >= 5 And FaderQstart + Delta <= 50 Then TrackBarQhigh.Value = FaderQstart + Delta

                        TrackBarQhigh_Scroll(ScrollSender, e)

                    End If

                End If

            End If

            ' Returning True during a drag stops ZedGraph's own move handling; with no drag, False
            ' leaves it on.
            Return True

        End If

        Return False

    End Function

End Class
