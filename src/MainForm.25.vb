' Drives a band scope for a receiver on the serial port RS232. Buttons pick a band, a sweep step
' and which VFO to scan, and then a background sweep steps that VFO across the band, reads back a
' signal level at each step and plots it on a ZedGraph chart. The band buttons set the shared
' fields Band, BandLowerLimit and BandHigerLimit, and BandScan builds every frequency string from
' those fields. The buttons' BackColor is itself the state that other methods read, with LightBlue
' meaning selected. Mouse moves over the chart turn the pointer position back into a frequency,
' which the tracking and store handlers reuse through CurrentFreqOnPan.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports System.IO.Ports
Imports ZedGraph


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub BandSpeedButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandSpeedButton2.Click

        ' The four speed buttons act as a radio group by colour alone: the clicked one turns
        ' LightBlue and the rest turn White.
        BandSpeedButton1.BackColor = Color.White
        BandSpeedButton2.BackColor = Color.LightBlue
        BandSpeedButton3.BackColor = Color.White
        BandSpeedButton4.BackColor = Color.White

        ' BandSpeed is the sweep step, counted in the same five-digit field as the band limits.
        ' Here a step of 25 across the 1.8 range 83000..85000 gives 81 points per sweep.
        BandSpeed = 25

    End Sub

    Private Sub BandSpeedButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandSpeedButton3.Click

        BandSpeedButton1.BackColor = Color.White
        BandSpeedButton2.BackColor = Color.White
        BandSpeedButton3.BackColor = Color.LightBlue
        BandSpeedButton4.BackColor = Color.White

        ' A step of 50 halves the point count, and with it the capacity of the rolling point list
        ' that BandScan sizes from BandSpeed.
        BandSpeed = 50

    End Sub

    Private Sub BandSpeedButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandSpeedButton4.Click

        BandSpeedButton1.BackColor = Color.White
        BandSpeedButton2.BackColor = Color.White
        BandSpeedButton3.BackColor = Color.White
        BandSpeedButton4.BackColor = Color.LightBlue

        ' A step of 100 gives the coarsest and fastest sweep.
        BandSpeed = 100

    End Sub

    Private Sub ScanVfoAButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScanVfoAButton.Click

        ' Other methods never query the radio to learn which VFO is scanned. They test whether
        ' ScanVfoAButton is LightBlue, so this colour change is what selects VFO A.
        ScanVfoAButton.BackColor = Color.LightBlue
        ScanVofBButton.BackColor = Color.White

        'preselect on VFO A
        RS232.WriteLine("FR2")


    End Sub

    Private Sub ScanVofBButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScanVofBButton.Click

        ' With ScanVfoAButton White, every VFO test elsewhere falls to its Else branch, so VFO B
        ' is scanned and tuned.
        ScanVfoAButton.BackColor = Color.White
        ScanVofBButton.BackColor = Color.LightBlue

        'preselect on VFO B
        RS232.WriteLine("FR2")

    End Sub

    ''' <summary>
    ''' This runs when the sweep worker ends, whether by cancellation or by the last sweep
    ''' finishing. It undoes the lockout that BandScopeStartButton_Click applied before starting the
    ''' worker.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        ScanApparenceGroupBox.Enabled = True
        BandSpeedGroupBox.Enabled = True
        BandScopeStartButton.Enabled = True
        BandRangeGroupBox.Enabled = True
        RxScanGroupBox.Enabled = True
        ' Restoring the ControlBox lets the window be closed from its title bar again, now that no
        ' sweep is running.
        Me.ControlBox = True

    End Sub

    Private Sub BandButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandButton1.Click

        ' The label uses the layout that the mouse-move handler writes: band code, then three and
        ' two digits of the offset field.
        KhzSelLabel.Text = "01.830.00"

        ' The graph is disabled and emptied so that the previous band's trace is not left showing
        ' against the new band's range. BandScopeStartButton_Click enables it again.
        BandGraphControl.Enabled = False
        BandGraphControl.GraphPane.CurveList.Clear()
        BandGraphControl.Invalidate()
        BandGraphControl.AxisChange()

        ' Band is the two-digit prefix of every frequency string, and the limits bound the
        ' five-digit field that follows it. Here BandScan runs from FA01830000 to FA01850000.
        Band = "01"
        BandLowerLimit = 83000
        BandHigerLimit = 85000

        ' Only the selected VFO is tuned to the band start, and only that VFO's band label is
        ' updated.
        If ScanVfoAButton.BackColor = Color.LightBlue Then

            BandSelLabel.Text = "1.8"
            ' The ten characters sent are FA followed by the same eight digits that BandScan
            ' writes: Band, a five-digit offset and a final 0.
            RS232.WriteLine("FA" + "01830000")

        Else

            Band2SelLabel.Text = "1.8"
            RS232.WriteLine("FB" + "01830000")

        End If

        ' When AfollowBbutton is LightBlue, the other receiver is copied from the one just tuned,
        ' so both labels show the same band.
        If AfollowBbutton.BackColor = Color.LightBlue Then

            If ScanVfoAButton.BackColor = Color.LightBlue Then CopyRxAtoRxB() Else CopyRxBtoRxA()

            BandSelLabel.Text = "1.8"
            Band2SelLabel.Text = "1.8"

        End If


    End Sub

    Private Sub BandButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandButton2.Click

        KhzSelLabel.Text = "03.500.00"

        BandGraphControl.Enabled = False
        BandGraphControl.GraphPane.CurveList.Clear()
        BandGraphControl.Invalidate()
        BandGraphControl.AxisChange()

        Band = "03"
        ' The range 50000..80000 sweeps from 03.500.00 to 03.800.00 on the label, which matches
        ' the start frequency sent below.
        BandLowerLimit = 50000
        BandHigerLimit = 80000

        If ScanVfoAButton.BackColor = Color.LightBlue Then

            BandSelLabel.Text = "3.5"
            RS232.WriteLine("FA" + "03500000")

        Else

            Band2SelLabel.Text = "3.5"
            RS232.WriteLine("FB" + "03500000")

        End If

        If AfollowBbutton.BackColor = Color.LightBlue Then

            If ScanVfoAButton.BackColor = Color.LightBlue Then CopyRxAtoRxB() Else CopyRxBtoRxA()

            BandSelLabel.Text = "3.5"
            Band2SelLabel.Text = "3.5"

        End If


    End Sub

    Private Sub BandButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandButton3.Click

        KhzSelLabel.Text = "07.000.00"

        BandGraphControl.Enabled = False
        BandGraphControl.GraphPane.CurveList.Clear()
        BandGraphControl.Invalidate()
        BandGraphControl.AxisChange()

        Band = "07"
        ' A lower limit of 0 has BandScan pad the offset to "00000", so the first step sends
        ' FA07000000, the same frequency as the tune command below.
        BandLowerLimit = 0
        BandHigerLimit = 20000

        If ScanVfoAButton.BackColor = Color.LightBlue Then

            BandSelLabel.Text = "7.0"
            RS232.WriteLine("FA" + "07000000")

        Else

            Band2SelLabel.Text = "7.0"
            RS232.WriteLine("FB" + "07000000")

        End If

        If AfollowBbutton.BackColor = Color.LightBlue Then

            If ScanVfoAButton.BackColor = Color.LightBlue Then CopyRxAtoRxB() Else CopyRxBtoRxA()

            BandSelLabel.Text = "7.0"
            Band2SelLabel.Text = "7.0"

        End If


    End Sub

    Private Sub BandButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandButton4.Click

        KhzSelLabel.Text = "10.100.00"

        BandGraphControl.Enabled = False
        BandGraphControl.GraphPane.CurveList.Clear()
        BandGraphControl.Invalidate()
        BandGraphControl.AxisChange()

        Band = "10"
        ' With a step of 25, the 10000..15000 range gives (15000-10000)/25+1 = 201 points per
        ' sweep.
        BandLowerLimit = 10000
        BandHigerLimit = 15000

        If ScanVfoAButton.BackColor = Color.LightBlue Then

            BandSelLabel.Text = "10"
            RS232.WriteLine("FA" + "10100000")

        Else

            Band2SelLabel.Text = "10"
            RS232.WriteLine("FB" + "10100000")

        End If

        If AfollowBbutton.BackColor = Color.LightBlue Then

            If ScanVfoAButton.BackColor = Color.LightBlue Then CopyRxAtoRxB() Else CopyRxBtoRxA()

            BandSelLabel.Text = "10"
            Band2SelLabel.Text = "10"

        End If


    End Sub

    Private Sub BandButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandButton5.Click

        KhzSelLabel.Text = "14.000.00"

        BandGraphControl.Enabled = False
        BandGraphControl.GraphPane.CurveList.Clear()
        BandGraphControl.Invalidate()
        BandGraphControl.AxisChange()

        Band = "14"
        BandLowerLimit = 0
        BandHigerLimit = 35000

        If ScanVfoAButton.BackColor = Color.LightBlue Then

            BandSelLabel.Text = "14"
            RS232.WriteLine("FA" + "14000000")

        Else

            Band2SelLabel.Text = "14"
            RS232.WriteLine("FB" + "14000000")

        End If

        If AfollowBbutton.BackColor = Color.LightBlue Then

            If ScanVfoAButton.BackColor = Color.LightBlue Then CopyRxAtoRxB() Else CopyRxBtoRxA()

            BandSelLabel.Text = "14"
            Band2SelLabel.Text = "14"

        End If


    End Sub

    Private Sub BandButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandButton6.Click

        KhzSelLabel.Text = "18.068.00"

        BandGraphControl.Enabled = False
        BandGraphControl.GraphPane.CurveList.Clear()
        BandGraphControl.Invalidate()
        BandGraphControl.AxisChange()

        Band = "18"
        ' A lower limit of 6800 is padded by BandScan to "06800", so the first step sends
        ' FA18068000, the same as this button's start frequency.
        BandLowerLimit = 6800
        BandHigerLimit = 16800

        If ScanVfoAButton.BackColor = Color.LightBlue Then

            BandSelLabel.Text = "18"
            RS232.WriteLine("FA" + "18068000")

        Else

            Band2SelLabel.Text = "18"
            RS232.WriteLine("FB" + "18068000")

        End If

        If AfollowBbutton.BackColor = Color.LightBlue Then

            If ScanVfoAButton.BackColor = Color.LightBlue Then CopyRxAtoRxB() Else CopyRxBtoRxA()

            BandSelLabel.Text = "18"
            Band2SelLabel.Text = "18"

        End If

    End Sub

    Private Sub BandButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandButton7.Click

        KhzSelLabel.Text = "21.000.00"

        BandGraphControl.Enabled = False
        BandGraphControl.GraphPane.CurveList.Clear()
        BandGraphControl.Invalidate()
        BandGraphControl.AxisChange()


        Band = "21"
        BandLowerLimit = 0
        BandHigerLimit = 45000

        If ScanVfoAButton.BackColor = Color.LightBlue Then

            BandSelLabel.Text = "21"
            RS232.WriteLine("FA" + "21000000")

        Else

            Band2SelLabel.Text = "21"
            RS232.WriteLine("FB" + "21000000")

        End If

        If AfollowBbutton.BackColor = Color.LightBlue Then

            If ScanVfoAButton.BackColor = Color.LightBlue Then CopyRxAtoRxB() Else CopyRxBtoRxA()

            BandSelLabel.Text = "21"
            Band2SelLabel.Text = "21"

        End If

    End Sub

    Private Sub BandButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandButton8.Click

        KhzSelLabel.Text = "24.890.00"


        BandGraphControl.Enabled = False
        BandGraphControl.GraphPane.CurveList.Clear()
        BandGraphControl.Invalidate()
        BandGraphControl.AxisChange()

        Band = "24"
        ' The range 89000..99000 stays within the five-digit field, since BandScan pads nothing at
        ' or above 10000.
        BandLowerLimit = 89000
        BandHigerLimit = 99000

        If ScanVfoAButton.BackColor = Color.LightBlue Then

            BandSelLabel.Text = "24"
            RS232.WriteLine("FA" + "24890000")

        Else

            Band2SelLabel.Text = "24"
            RS232.WriteLine("FB" + "24890000")

        End If

        If AfollowBbutton.BackColor = Color.LightBlue Then

            If ScanVfoAButton.BackColor = Color.LightBlue Then CopyRxAtoRxB() Else CopyRxBtoRxA()

            BandSelLabel.Text = "24"
            Band2SelLabel.Text = "24"

        End If


    End Sub

    Private Sub BandButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandButton9.Click

        KhzSelLabel.Text = "28.000.00"

        BandGraphControl.Enabled = False
        BandGraphControl.GraphPane.CurveList.Clear()
        BandGraphControl.Invalidate()
        BandGraphControl.AxisChange()

        Band = "28"
        BandLowerLimit = 0
        ' 99999 is the largest value that the five-digit offset field can hold, so this sweep
        ' covers the whole 28 prefix.
        BandHigerLimit = 99999

        If ScanVfoAButton.BackColor = Color.LightBlue Then

            BandSelLabel.Text = "28"
            RS232.WriteLine("FA" + "28000000")

        Else

            Band2SelLabel.Text = "28"
            RS232.WriteLine("FB" + "28000000")

        End If

        If AfollowBbutton.BackColor = Color.LightBlue Then

            If ScanVfoAButton.BackColor = Color.LightBlue Then CopyRxAtoRxB() Else CopyRxBtoRxA()

            BandSelLabel.Text = "28"
            Band2SelLabel.Text = "28"

        End If

    End Sub

    Private Sub BandButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandButton10.Click

        KhzSelLabel.Text = "29.000.00"

        BandGraphControl.Enabled = False
        BandGraphControl.GraphPane.CurveList.Clear()
        BandGraphControl.Invalidate()
        BandGraphControl.AxisChange()

        ' Band "29" is shared with BandButton11, and only the limits tell the two apart: this one
        ' covers offsets 0..50000 and the other covers 50000..70000.
        Band = "29"
        BandLowerLimit = 0
        BandHigerLimit = 50000
        ' Same steps as the other band buttons, written with block Ifs instead of single-line
        ' ones.
        If ScanVfoAButton.BackColor = Color.LightBlue Then
            BandSelLabel.Text = "29"
            RS232.WriteLine("FA" + "29000000")
        Else
            Band2SelLabel.Text = "29"
            RS232.WriteLine("FB" + "29000000")
        End If
        If AfollowBbutton.BackColor = Color.LightBlue Then
            If ScanVfoAButton.BackColor = Color.LightBlue Then
                CopyRxAtoRxB()
            Else
                CopyRxBtoRxA()
            End If
            BandSelLabel.Text = "29"
            Band2SelLabel.Text = "29"
        End If

    End Sub

    Private Sub BandButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandButton11.Click

        KhzSelLabel.Text = "29.500.00"


        BandGraphControl.Enabled = False
        BandGraphControl.GraphPane.CurveList.Clear()
        BandGraphControl.Invalidate()
        BandGraphControl.AxisChange()

        ' The prefix is "29", as for BandButton10, so the 29.5 start comes from the lower limit
        ' 50000, giving FA29500000.
        Band = "29"
        BandLowerLimit = 50000
        BandHigerLimit = 70000

        If ScanVfoAButton.BackColor = Color.LightBlue Then

            BandSelLabel.Text = "29.5"
            RS232.WriteLine("FA" + "29500000")

        Else

            Band2SelLabel.Text = "29.5"
            RS232.WriteLine("FB" + "29500000")

        End If

        If AfollowBbutton.BackColor = Color.LightBlue Then

            If ScanVfoAButton.BackColor = Color.LightBlue Then CopyRxAtoRxB() Else CopyRxBtoRxA()


            BandSelLabel.Text = "29.5"
            Band2SelLabel.Text = "29.5"

        End If

    End Sub

    Private Sub BandButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandButton12.Click

        KhzSelLabel.Text = "50.000.00"

        BandGraphControl.Enabled = False
        BandGraphControl.GraphPane.CurveList.Clear()
        BandGraphControl.Invalidate()
        BandGraphControl.AxisChange()

        Band = "50"
        BandLowerLimit = 0
        ' As on the 28 band, 99999 spans the full offset field under the "50" prefix.
        BandHigerLimit = 99999

        If ScanVfoAButton.BackColor = Color.LightBlue Then

            BandSelLabel.Text = "50"
            RS232.WriteLine("FA" + "50000000")

        Else

            Band2SelLabel.Text = "50"
            RS232.WriteLine("FB" + "50000000")

        End If

        If AfollowBbutton.BackColor = Color.LightBlue Then

            If ScanVfoAButton.BackColor = Color.LightBlue Then CopyRxAtoRxB() Else CopyRxBtoRxA()


            BandSelLabel.Text = "50"
            Band2SelLabel.Text = "50"

        End If

    End Sub

    ''' <summary>
    ''' LoopButton holds its state in its colour. BandScan repeats sweeps while it is not White, so
    ''' turning it White during a scan ends the scan after the current sweep.
    ''' </summary>
    Private Sub LoopButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoopButton.Click

        If LoopButton.BackColor = Color.White Then

            LoopButton.BackColor = Color.LightBlue

        Else

            LoopButton.BackColor = Color.White

        End If

    End Sub


    ''' <summary>
    ''' VFO A is queried as well as VFO B only when B is the one being scanned.
    ''' </summary>
    Private Sub BandScopeStartButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandScopeStartButton.Click


        Dim CurrentBandVFOA As String, CurrentBandVFOB As String

        If ScanVofBButton.BackColor = Color.LightBlue Then

            RS232.WriteLine("FA")
            ' Characters 3 and 4 of each reply are compared, which is the same position that Band
            ' occupies in a command such as FA14000000.
            CurrentBandVFOA = Mid(RS232.ReadLine, 3, 2)
            RS232.WriteLine("FB")
            CurrentBandVFOB = Mid(RS232.ReadLine, 3, 2)

            ' If the two codes differ, the user must confirm with Yes or the scan is not started,
            ' and nothing is locked yet at that point.
            If CurrentBandVFOA <> CurrentBandVFOB Then
                If MsgBox("VFO B is on a different band then VFO A. Are you sure you want to proceed ?", MsgBoxStyle.YesNo, "Warning : signals will be attenuated") = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If

        End If

        ' Every control that changes Band, the limits, BandSpeed or the scanned VFO is disabled,
        ' so BandScan's shared fields stay fixed while it runs. RunWorkerCompleted reverses each
        ' of these.
        BandSpeedGroupBox.Enabled = False
        ScanApparenceGroupBox.Enabled = False
        BandRangeGroupBox.Enabled = False
        RxScanGroupBox.Enabled = False
        Me.ControlBox = False

        BandScopeStartButton.Enabled = False

        BandGraphControl.Enabled = True

        ' BandScan checks this worker's CancellationPending, so it is written to run off the UI
        ' thread, and every change to the chart goes back through Invoke.
        BackgroundWorker1.RunWorkerAsync()

        BandGraphControl.Focus()

    End Sub


    ''' <summary>
    ''' Each pass of the outer loop is one sweep. It tunes the chosen VFO to each step from
    ''' BandLowerLimit to BandHigerLimit, asks for a level, and adds the point to a rolling list, so
    ''' later sweeps overwrite the oldest points.
    ''' </summary>
    Sub BandScan()

        Dim Freq As String, FreqLevel As String, FreqDeg As Integer, P As Byte
        ' The capacity is the span divided by the step, plus 6. For example, (85000-83000)/25 + 6
        ' = 86, which holds the 81 sweep points and the four framing points added per sweep.
        Dim myPane As GraphPane, PointList As New RollingPointPairList(((BandHigerLimit - BandLowerLimit) / BandSpeed) + 6)
        Dim SignalCurve As LineItem, LineLevel As LineObj, Line0Level As LineObj, Line255Level As LineObj
        ' The graph belongs to the UI thread: the points go to it through Invoke, as in the FM scan.
        Dim PointDelegate As AddGraphPointOnForm = AddressOf AddGraphPoint
        myPane = BandGraphControl.GraphPane
        BandGraphControl.GraphPane.CurveList.Clear()

        myPane.Title.IsVisible = False

        myPane.XAxis.Title.IsVisible = False
        myPane.YAxis.Title.IsVisible = False
        myPane.YAxis.Scale.IsVisible = False
        myPane.XAxis.Scale.MinAuto = False
        myPane.XAxis.Scale.MaxAuto = False

        ' Fixing the X range to the band limits keeps the axis steady while points arrive. The Y
        ' range 0..255 matches the Byte that holds each level.
        myPane.XAxis.Scale.Min = BandLowerLimit
        myPane.XAxis.Scale.Max = BandHigerLimit
        myPane.YAxis.Scale.Min = 0
        myPane.YAxis.Scale.Max = 255

        ' The label sits at 0.99 of the chart width and at scale value 127, so it marks the red
        ' line drawn at 127.
        Dim My9Text As New TextObj("S 9", 0.99, 127, CoordType.AxisXYScale)

        My9Text.Location.AlignH = AlignH.Center
        My9Text.Location.AlignV = AlignV.Center
        My9Text.FontSpec.Fill = New Fill(Color.White, Color.PowderBlue, 45.0F)
        My9Text.FontSpec.Fill.IsVisible = True
        My9Text.FontSpec.Border.IsVisible = False
        My9Text.FontSpec.IsBold = True
        My9Text.FontSpec.IsItalic = True
        My9Text.Location.CoordinateFrame = CoordType.XChartFractionYScale
        My9Text.IsClippedToChartRect = True
        myPane.GraphObjList.Add(My9Text)

        ' In the XChartFractionYScale frame, X runs from 0 to 1 across the chart, so each of the
        ' three lines spans the full width at Y scale 0, 127 and 255.
        LineLevel = New LineObj(Color.Red, 0, 127, 1, 127)
        LineLevel.Location.CoordinateFrame = CoordType.XChartFractionYScale
        myPane.GraphObjList.Add(LineLevel)

        Line0Level = New LineObj(Color.Red, 0, 0, 1, 0)
        Line0Level.Location.CoordinateFrame = CoordType.XChartFractionYScale
        myPane.GraphObjList.Add(Line0Level)

        Line255Level = New LineObj(Color.Red, 0, 255, 1, 255)
        Line255Level.Location.CoordinateFrame = CoordType.XChartFractionYScale
        myPane.GraphObjList.Add(Line255Level)

        With myPane
            SignalCurve = .AddCurve("Signal", PointList, Color.Gold, SymbolType.None)
            SignalCurve.Line.Width = 1
            SignalCurve.Line.IsAntiAlias = True
            .Legend.IsVisible = False
            SignalCurve.Line.SmoothTension = 0.6F
            SignalCurve.Line.StepType = StepType.NonStep
            .YAxis.MajorGrid.Color = Color.Beige
            .YAxis.MajorGrid.IsVisible = True
            .XAxis.MajorGrid.Color = Color.AntiqueWhite
            .XAxis.MajorGrid.IsVisible = True

            SignalCurve.Line.Fill = New Fill(Color.Yellow, Color.Green, 90)

            myPane.Chart.Fill = New Fill(Color.FromArgb(255, 100, 100, 100), Color.Black, 90)
            .Fill = New Fill(Color.Lavender, Color.White, 90)

        End With

        ' AxisChange is run on the UI thread because the pane was just reconfigured from this
        ' thread.
        Invoke(New MethodInvoker(AddressOf BandGraphControl.AxisChange))

        Do

            ' Each sweep opens with a point at 255 just left of the range, then a drop to 0 at the
            ' lower limit.
            Invoke(PointDelegate, New Object() {BandGraphControl, PointList, BandLowerLimit - 1, 255})
            Invoke(PointDelegate, New Object() {BandGraphControl, PointList, BandLowerLimit, 0})

            Freq = ""

            For FreqDeg = BandLowerLimit To BandHigerLimit Step BandSpeed

                ' Cancellation is checked once per step, and leaving here skips the closing
                ' AxisChange.
                If BackgroundWorker1.CancellationPending Then Exit Sub

                ' These lines pad the offset to five digits. For example, 6800 becomes "06800",
                ' and any value of 10000 or more is used as it stands.
                If FreqDeg >= 0 And FreqDeg < 10 Then Freq = "0000" & CStr(FreqDeg)
                If FreqDeg >= 10 And FreqDeg < 100 Then Freq = "000" & CStr(FreqDeg)
                If FreqDeg >= 100 And FreqDeg < 1000 Then Freq = "00" & CStr(FreqDeg)
                If FreqDeg >= 1000 And FreqDeg < 10000 Then Freq = "0" & CStr(FreqDeg)
                If FreqDeg >= 10000 Then Freq = CStr(FreqDeg)

                If ScanVfoAButton.BackColor = Color.LightBlue Then
                    ' The string is prefix, five-digit offset and a trailing 0, which is the
                    ' eight-digit form that the band buttons send. SM0 or SM1 then asks for the
                    ' level, using the same VFO choice.
                    RS232.WriteLine("FA" & Band & Freq & "0")
                    RS232.WriteLine("SM0")
                Else
                    RS232.WriteLine("FB" & Band & Freq & "0")
                    RS232.WriteLine("SM1")
                End If

                ' ReadLine blocks until the reply line arrives, which paces the sweep to the
                ' radio.
                FreqLevel = RS232.ReadLine
                ' The level is taken from characters 4 to 6 of the reply and stored in a Byte, so
                ' it is expected to fall within the 0..255 Y scale.
                P = Val(Mid(FreqLevel, 4, 3))
                Invoke(PointDelegate, New Object() {BandGraphControl, PointList, FreqDeg, P})

            Next FreqDeg

            ' The closing points run the trace back along 0 to the lower limit, so the filled
            ' curve closes at the baseline before the next sweep.
            Invoke(PointDelegate, New Object() {BandGraphControl, PointList, BandHigerLimit, 0})
            Invoke(PointDelegate, New Object() {BandGraphControl, PointList, BandLowerLimit, 0})

        Loop While LoopButton.BackColor <> Color.White

        Invoke(New MethodInvoker(AddressOf BandGraphControl.AxisChange))

    End Sub

    ''' <summary>
    ''' Runs on the UI thread for the band scope and SWR workers: adds one point and redraws.
    ''' </summary>
    Sub AddGraphPoint(ByVal Graph As ZedGraphControl, ByVal List As IPointListEdit, ByVal X As Double, ByVal Y As Double)
        ' AxisChange after each point recomputes the scales, and Invalidate queues the repaint on
        ' this same UI thread.
        List.Add(X, Y)
        Graph.AxisChange()
        Graph.Invalidate()
    End Sub

    ''' <summary>
    ''' No return value is assigned, so it returns False, which leaves ZedGraph's own mouse handling
    ''' in place.
    ''' </summary>
    Private Function BandGraphControl_MouseMoveEvent(ByVal sender As ZedGraph.ZedGraphControl, ByVal e As System.Windows.Forms.MouseEventArgs) As Boolean Handles BandGraphControl.MouseMoveEvent

        Dim Pane As GraphPane
        Dim point As New PointF(e.X, e.Y)
        Dim XValue As Double
        Dim YValue As Double
        Dim ValueInt As Integer
        Dim ValueStr As String

        Pane = BandGraphControl.GraphPane
        If Not (Pane Is Nothing) Then

            ' ReverseTransform turns the pixel position into axis values, so XValue is an offset
            ' in the same units as the band limits.
            Pane.ReverseTransform(point, XValue, YValue)

            ValueStr = ""

            ' The F0 string rounds to a whole number, and clamping to the band limits keeps the
            ' pointer's frequency inside the swept range.
            ValueInt = XValue.ToString("F0")
            If ValueInt < BandLowerLimit Then ValueInt = BandLowerLimit
            If ValueInt > BandHigerLimit Then ValueInt = BandHigerLimit


            If ValueInt >= 0 And ValueInt < 10 Then ValueStr = "0000" & CStr(ValueInt)
            If ValueInt >= 10 And ValueInt < 100 Then ValueStr = "000" & CStr(ValueInt)
            If ValueInt >= 100 And ValueInt < 1000 Then ValueStr = "00" & CStr(ValueInt)
            If ValueInt >= 1000 And ValueInt < 10000 Then ValueStr = "0" & CStr(ValueInt)
            If ValueInt >= 10000 Then ValueStr = CStr(ValueInt)


            ' For example, Band "18" with ValueInt 6800 gives ValueStr "06800" and the label
            ' "18.068.00".
            KhzSelLabel.Text = Band & "." & Mid(ValueStr, 1, 3) & "." & Mid(ValueStr, 4, 2)
            ' CurrentFreqOnPan keeps the eight-digit frequency of the last pointer position, for
            ' the tracking command below and for the FreqStored handlers.
            CurrentFreqOnPan = Band & ValueStr & "0"

            ' When tracking is on, every mouse move retunes VFO A or VFO B, as
            ' TrackMainRadioButton chooses, so the radio follows the pointer.
            If TrackEnableRadioButton.Checked Then
                If TrackMainRadioButton.Checked Then
                    RS232.WriteLine("FA" & CurrentFreqOnPan)
                Else
                    RS232.WriteLine("FB" & CurrentFreqOnPan)
                End If
            End If

        Else

            KhzSelLabel.Text = String.Empty

        End If

    End Function

    ''' <summary>
    ''' The check state and the colour are flipped together, so the button shows LightBlue exactly
    ''' while tracking is enabled.
    ''' </summary>
    Protected Sub EnableTracking(ByVal sender As Object, ByVal e As System.EventArgs)

        If TrackEnableRadioButton.Checked = False Then
            TrackEnableRadioButton.Checked = True
            TrackEnableRadioButton.BackColor = Color.LightBlue
        Else
            TrackEnableRadioButton.Checked = False
            TrackEnableRadioButton.BackColor = Color.White
        End If

    End Sub


    ''' <summary>
    ''' Slot 1 stores the last pointer frequency behind an FA prefix, together with the reply line
    ''' to MD0. Each FreqStored handler differs from this one only in its slot index.
    ''' </summary>
    Protected Sub FreqStored1(ByVal sender As Object, ByVal e As System.EventArgs)

        FtOnFly(1).FtFreq = "FA" & CurrentFreqOnPan
        ' MD0 is written and then a reply is read at once, so the stored mode is whatever line the
        ' port returns next.
        RS232.WriteLine("MD0")
        FtOnFly(1).FtMode = RS232.ReadLine

    End Sub

    Protected Sub FreqStored2(ByVal sender As Object, ByVal e As System.EventArgs)

        FtOnFly(2).FtFreq = "FA" & CurrentFreqOnPan
        RS232.WriteLine("MD0")
        FtOnFly(2).FtMode = RS232.ReadLine

    End Sub

    Protected Sub FreqStored3(ByVal sender As Object, ByVal e As System.EventArgs)

        FtOnFly(3).FtFreq = "FA" & CurrentFreqOnPan
        RS232.WriteLine("MD0")
        FtOnFly(3).FtMode = RS232.ReadLine

    End Sub

    Protected Sub FreqStored4(ByVal sender As Object, ByVal e As System.EventArgs)

        FtOnFly(4).FtFreq = "FA" & CurrentFreqOnPan
        RS232.WriteLine("MD0")
        FtOnFly(4).FtMode = RS232.ReadLine

    End Sub

End Class
