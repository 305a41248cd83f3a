' Runs an SWR sweep that steps the radio across a band over the RS232 serial link and plots two
' meter readings per step, along with the graph context menu, the tracking toggle and the
' user-guide buttons. Band buttons fill the shared fields Band, BandStartScan, BandLowerLimitSwr
' and BandHigerLimitSwr. Trace buttons set the TraceAcat and TraceBcat command strings. Power and
' carrier buttons record their choice only as a BackColor, which SwrScan reads back. SwrButton
' starts BackgroundWorker2, whose DoWork runs SwrScan off the UI thread. SwrScan first saves the
' radio's state through StoreModeFreqFastStep, then sweeps, then writes the saved state back.
Imports System.IO
Imports System.Math
Imports System.Threading
Imports System.ComponentModel
Imports System.Drawing.Imaging
Imports System.Security.Permissions
Imports Microsoft.Win32
Imports ExtendedDotNET.Controls.Plot
Imports ZedGraph

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ZedGraph calls this each time the graph's context menu opens, so the tracking and Store1 to
    ''' Store4 items are rebuilt on every opening. The tracking text is chosen from the current
    ''' TrackEnableRadioButton state. Three default ZedGraph items are then found by their Tag and
    ''' removed.
    ''' </summary>
    Private Sub BandGraphControl_ContextMenuBuilder(ByVal sender As ZedGraph.ZedGraphControl, ByVal menuStrip As ContextMenuStrip, ByVal mousePt As Point, ByVal objState As ZedGraph.ZedGraphControl.ContextMenuObjectState) Handles BandGraphControl.ContextMenuBuilder


        Dim trk1 As New ToolStripMenuItem
        trk1.Name = "tracking"
        trk1.Tag = "tracking"
        ' The label offers the opposite of the current state. For example, when tracking is
        ' checked the item reads "Disable Tracking".
        If TrackEnableRadioButton.Checked = True Then
            trk1.Text = "Disable Tracking"
        Else
            trk1.Text = "Enable Tracking"
        End If
        AddHandler trk1.Click, AddressOf EnableTracking
        menuStrip.Items.Add(trk1)

        Dim Store1 As New ToolStripMenuItem
        Store1.Name = "Store1"
        Store1.Tag = "Store1"
        Store1.Text = "Store1"
        AddHandler Store1.Click, AddressOf FreqStored1
        menuStrip.Items.Add(Store1)

        Dim Store2 As New ToolStripMenuItem
        Store2.Name = "Store2"
        Store2.Tag = "Store2"
        Store2.Text = "Store2"
        AddHandler Store2.Click, AddressOf FreqStored2
        menuStrip.Items.Add(Store2)

        Dim Store3 As New ToolStripMenuItem
        Store3.Name = "Store3"
        Store3.Tag = "Store3"
        Store3.Text = "Store3"
        AddHandler Store3.Click, AddressOf FreqStored3
        menuStrip.Items.Add(Store3)

        Dim Store4 As New ToolStripMenuItem
        Store4.Name = "Store4"
        Store4.Tag = "Store4"
        Store4.Text = "Store4"
        AddHandler Store4.Click, AddressOf FreqStored4
        menuStrip.Items.Add(Store4)

        ' Each loop leaves right after Remove, because going on with For Each after changing
        ' menuStrip.Items would throw. That is why there is one loop per removed tag.
        For Each item As ToolStripMenuItem In menuStrip.Items       ' Remove the Show Values menu item
            If CStr(item.Tag) = "show_val" Then
                menuStrip.Items.Remove(item)
                Exit For
            End If
        Next

        For Each item As ToolStripMenuItem In menuStrip.Items       ' Remove the Page Setup menu item
            If CStr(item.Tag) = "page_setup" Then
                menuStrip.Items.Remove(item)
                Exit For
            End If
        Next

        For Each item As ToolStripMenuItem In menuStrip.Items       ' Remove the print menu item
            If CStr(item.Tag) = "print" Then
                menuStrip.Items.Remove(item)
                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' Checked is flipped by hand, and BackColor mirrors it: LightBlue means on and White means
    ''' off. The Shift key handlers below use the same color pair.
    ''' </summary>
    Private Sub TrackEnableRadioButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackEnableRadioButton.Click

        If TrackEnableRadioButton.Checked = False Then
            TrackEnableRadioButton.Checked = True
            TrackEnableRadioButton.BackColor = Color.LightBlue
        Else
            TrackEnableRadioButton.Checked = False
            TrackEnableRadioButton.BackColor = Color.White
        End If

    End Sub

    Private Sub BandGraphControl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BandGraphControl.KeyDown
        ' Holding Shift while the graph has focus turns tracking on, showing the LightBlue state.
        If My.Computer.Keyboard.ShiftKeyDown() = True Then
            TrackEnableRadioButton.Checked = True
            TrackEnableRadioButton.BackColor = Color.LightBlue
        End If
    End Sub

    Private Sub BandGraphControl_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BandGraphControl.KeyUp
        ' Tracking is cleared only when Shift is no longer down. Releasing some other key while
        ' Shift is still held leaves tracking on.
        If My.Computer.Keyboard.ShiftKeyDown() = False Then
            TrackEnableRadioButton.Checked = False
            TrackEnableRadioButton.BackColor = Color.White
        End If
    End Sub

    Private Sub CopyAtoBbutton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopyAtoBbutton.Click

        ' The label is copied after the receiver copy, so band B shows the same band text as A.
        Call CopyRxAtoRxB()
        Band2SelLabel.Text = BandSelLabel.Text

    End Sub

    Private Sub PdfButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PdfButton.Click

        ' GetCurrentDirectory is the process working directory, which is searched first. The
        ' folder under PROGRAMFILES is the fallback.
        Dim CurrentDirPath As String = System.IO.Directory.GetCurrentDirectory()
        Dim ProgfilesDirPath As String = Environment.GetEnvironmentVariable("PROGRAMFILES") & "\FT_renvomex"
        ' UseShellExecute hands the PDF to whatever viewer the shell associates with .pdf. If
        ' neither path has the file, a message box is shown instead.
        If File.Exists(CurrentDirPath & "\Guida all'uso di FT renvomex.pdf") Then
            Dim proc As New Process
            proc.StartInfo.FileName = CurrentDirPath & "\Guida all'uso di FT renvomex.pdf"
            proc.StartInfo.UseShellExecute = True
            proc.Start()
        ElseIf File.Exists(ProgfilesDirPath & "\Guida all'uso di FT renvomex.pdf") Then
            Dim proc As New Process
            proc.StartInfo.FileName = ProgfilesDirPath & "\Guida all'uso di FT renvomex.pdf"
            proc.StartInfo.UseShellExecute = True
            proc.Start()
        Else
            MsgBox("User Guide not found or not installed, sorry.")
        End If

    End Sub

    Private Sub UserGuideButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserGuideButton.Click

        ' Same search order and behavior as PdfButton_Click: working directory first, then the
        ' PROGRAMFILES folder, then the not-found message.
        Dim CurrentDirPath As String = System.IO.Directory.GetCurrentDirectory()
        Dim ProgfilesDirPath As String = Environment.GetEnvironmentVariable("PROGRAMFILES") & "\FT_renvomex"
        If File.Exists(CurrentDirPath & "\Guida all'uso di FT renvomex.pdf") Then
            Dim proc As New Process
            proc.StartInfo.FileName = CurrentDirPath & "\Guida all'uso di FT renvomex.pdf"
            proc.StartInfo.UseShellExecute = True
            proc.Start()
        ElseIf File.Exists(ProgfilesDirPath & "\Guida all'uso di FT renvomex.pdf") Then
            Dim proc As New Process
            proc.StartInfo.FileName = ProgfilesDirPath & "\Guida all'uso di FT renvomex.pdf"
            proc.StartInfo.UseShellExecute = True
            proc.Start()
        Else
            MsgBox("User Guide not found or not installed, sorry.")
        End If

    End Sub

    Private Sub SwrButton_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SwrButton.Click

        ' Nothing happens unless the user answers Yes.
        If MsgBox("Are you really sure of what are you doing ?", vbYesNo, " WARNING !!!") = vbYes Then
            ' The scan button, the band, speed, ATU, goto and TX-mode groups, and the form's
            ' ControlBox are all disabled before the worker starts. The user cannot start a second
            ' run, which would make RunWorkerAsync throw while busy, or change these settings or
            ' close the form mid-sweep.
            SwrButton.Enabled = False
            SwrBandsGroupBox.Enabled = False
            SwrSpeedGroupBox.Enabled = False
            SwrAtuGroupBox.Enabled = False
            SwrGotoGroupBox.Enabled = False
            SwrTxModeGroupBox.Enabled = False
            ControlBox = False
            BackgroundWorker2.RunWorkerAsync()
        End If
    End Sub

    Private Sub BackgroundWorker2_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        ' DoWork runs on a thread-pool thread. For that reason SwrScan reaches the graph control
        ' only through Invoke.
        SwrScan()
    End Sub
    Sub SwrScan()
        ' The pane is set up again on every run: curves cleared, axes fixed, and labels, the
        ' dashed line and two curves added. Then the radio is configured and swept.
        Dim myPane As GraphPane = SwrGraphControl.GraphPane
        Dim pointPairListA As New PointPairList()
        Dim pointPairListB As New PointPairList()

        SwrGraphControl.GraphPane.CurveList.Clear()

        myPane.Title.IsVisible = False
        myPane.Legend.IsVisible = False

        myPane.XAxis.Title.IsVisible = False
        ' Auto scaling is switched off so the X axis stays exactly on the band limits chosen by
        ' the band buttons.
        myPane.XAxis.Scale.MinAuto = False
        myPane.XAxis.Scale.MaxAuto = False

        myPane.YAxis.Scale.MinAuto = False
        myPane.YAxis.Scale.MaxAuto = False


        myPane.XAxis.Scale.Min = BandLowerLimitSwr
        myPane.XAxis.Scale.Max = BandHigerLimitSwr

        myPane.XAxis.MajorGrid.Color = Color.AntiqueWhite
        myPane.XAxis.MajorGrid.IsVisible = True

        myPane.YAxis.Title.IsVisible = False
        myPane.YAxis.Scale.IsVisible = False
        ' The Y range of -5 to 260 covers every Byte value (0 to 255) that the loop can plot, with
        ' a small margin.
        myPane.YAxis.Scale.Min = -5    'barchart altrimenti si taglia la parte superiore
        myPane.YAxis.Scale.Max = 260

        myPane.YAxis.MajorGrid.Color = Color.Beige
        myPane.YAxis.MajorGrid.IsVisible = True

        myPane.Chart.Fill = New Fill(Color.FromArgb(100, 100, 100), Color.Black, 90.0F)
        myPane.Fill = New Fill(Color.Lavender, Color.White, 90.0F)

        ' Add a text item 
        Dim textS3 = New TextObj("SWR 3.0", 0.99, 127, CoordType.AxisXY2Scale)
        textS3.Location.AlignH = AlignH.Center
        textS3.Location.AlignV = AlignV.Center
        textS3.FontSpec.Fill = New Fill(Color.White, Color.PowderBlue, 45.0F)
        textS3.FontSpec.Fill.IsVisible = True
        textS3.FontSpec.Border.IsVisible = False
        textS3.FontSpec.IsBold = True
        textS3.FontSpec.IsItalic = True
        textS3.Location.CoordinateFrame = CoordType.XChartFractionYScale
        textS3.IsClippedToChartRect = False   ' Align it to always make sure it shows up in the figure
        myPane.GraphObjList.Add(textS3)

        Dim textS2 = New TextObj("SWR 2.0", 0.99, 75, CoordType.AxisXY2Scale)
        textS2.Location.AlignH = AlignH.Center
        textS2.Location.AlignV = AlignV.Center
        textS2.FontSpec.Fill = New Fill(Color.White, Color.PowderBlue, 45.0F)
        textS2.FontSpec.Fill.IsVisible = True
        textS2.FontSpec.Border.IsVisible = False
        textS2.FontSpec.IsBold = True
        textS2.FontSpec.IsItalic = True
        textS2.Location.CoordinateFrame = CoordType.XChartFractionYScale
        textS2.IsClippedToChartRect = False   ' Align it to always make sure it shows up in the figure
        myPane.GraphObjList.Add(textS2)

        Dim textS1 = New TextObj("SWR 1.5", 0.99, 40, CoordType.AxisXY2Scale)
        textS1.Location.AlignH = AlignH.Center
        textS1.Location.AlignV = AlignV.Center
        textS1.FontSpec.Fill = New Fill(Color.White, Color.PowderBlue, 45.0F)
        textS1.FontSpec.Fill.IsVisible = True
        textS1.FontSpec.Border.IsVisible = False
        textS1.FontSpec.IsBold = True
        textS1.FontSpec.IsItalic = True
        textS1.Location.CoordinateFrame = CoordType.XChartFractionYScale
        textS1.IsClippedToChartRect = False  ' Align it to always make sure it shows up in the figure
        myPane.GraphObjList.Add(textS1)

        ' Generate horizontal line for swr 3.0
        Dim lower As New LineObj(Color.Yellow, 0, 127, 80, 127)
        lower.Line.Style = Drawing2D.DashStyle.Custom
        lower.Line.DashOff = 6
        lower.Line.DashOn = 2
        lower.Location.CoordinateFrame = CoordType.XChartFractionYScale
        lower.IsClippedToChartRect = True
        myPane.GraphObjList.Add(lower)

        ' Add a curve to the plot
        Dim myCurve As LineItem = myPane.AddCurve("TraceA", pointPairListA, Color.Red, SymbolType.None)
        myCurve.Line.Width = 2.5
        myCurve.Line.IsAntiAlias = True
        myCurve.Line.IsSmooth = True
        myCurve.Line.SmoothTension = 0.5F
        myCurve.Line.StepType = StepType.NonStep

        Dim myCurve1 As LineItem = myPane.AddCurve("TraceB", pointPairListB, Color.LightGreen, SymbolType.None)
        myCurve1.Line.Width = 2.5
        myCurve1.Line.IsAntiAlias = True
        myCurve1.Line.IsSmooth = True
        myCurve1.Line.SmoothTension = 0.5F
        myCurve1.Line.StepType = StepType.NonStep

        ' AxisChange touches the control, so it is marshalled to the UI thread that owns it.
        Invoke(New MethodInvoker(AddressOf SwrGraphControl.AxisChange))
        ' State is saved only while GotoButtonPressed is False. Every band button sets it back to
        ' False, so the first scan after choosing a band always saves the radio's current settings.
        If GotoButtonPressed = False Then
            Call StoreModeFreqFastStep()
        End If
        ' At most one mode command per carrier button is sent, picked by which button is
        ' LightBlue. If none is LightBlue, the radio's mode is left as it is.
        If CarrierRttyButton.BackColor = Color.LightBlue Then
            RS232.WriteLine("MD09")
        End If
        If CarrierFmButton.BackColor = Color.LightBlue Then
            RS232.WriteLine("MD04")
        End If
        If CarrierCwButton.BackColor = Color.LightBlue Then
            RS232.WriteLine("MD03")
        End If
        ' Example on the 3.5 MHz button: "FA" & "03" & "50000" & "0" sends FA03500000, tuning to
        ' the start of the band.
        RS232.WriteLine("FA" & Band & BandStartScan & "0")
        RS232.WriteLine("FS1")
        ' The power level is taken again from whichever power button is LimeGreen, as set by the
        ' power button handlers.
        If MinPwrButton.BackColor = Color.LimeGreen Then
            RS232.WriteLine("PC001")
        End If
        If HalfPwrButton.BackColor = Color.LimeGreen Then
            RS232.WriteLine("PC127")
        End If
        If FullPwrButton.BackColor = Color.LimeGreen Then
            RS232.WriteLine("PC255")
        End If
        ' These fixed pauses give the radio time to apply the settings before TX1 is sent, and
        ' again before the first reading.
        Thread.Sleep(2000)
        RS232.WriteLine("TX1")
        Thread.Sleep(1000)
        Dim ScanStartFreq As Integer = BandLowerLimitSwr
        Dim ScanStopFreq As Integer = BandHigerLimitSwr
        Dim k As Integer
        Dim A As String
        Dim power As Byte
        ' The graph belongs to the UI thread: the points go to it through Invoke, as in the FM scan.
        Dim PointDelegate As AddGraphPointOnForm = AddressOf AddGraphPoint

        ' The step is Val(EncoderStep) / 10. If EncoderStep were "10", k would go 500, 501, … 800
        ' on the 3.5 MHz band, which is 301 steps. Each step also sends one EU0 command, so the
        ' radio moves in step with k.
        For k = ScanStartFreq To ScanStopFreq Step Val(EncoderStep) / 10  ' SCAN STEP IN KHz

            ' Cancellation is checked once per step. On cancel the sub returns at once, so none of
            ' the commands after the loop are sent.
            If BackgroundWorker2.CancellationPending Then
                Exit Sub
            End If

            ' Each query is followed by ReadLine, which blocks until the radio answers with a full
            ' line. The reply is always paired with the command just sent.
            RS232.WriteLine(TraceAcat)
            A = RS232.ReadLine()
            ' Three characters from position 4 are parsed. For a reply "RM6123;" that is "123", so
            ' 123 is plotted. Text that is not a number gives Val = 0.
            power = Val(Mid(A, 4, 3))
            Invoke(PointDelegate, New Object() {SwrGraphControl, pointPairListA, k, power})
            RS232.WriteLine(TraceBcat)
            A = RS232.ReadLine()
            power = Val(Mid(A, 4, 3))
            ' Trace B is read at the same k as trace A, so both curves share the same X points.
            Invoke(PointDelegate, New Object() {SwrGraphControl, pointPairListB, k, power})
            ' Advances the radio's frequency by one encoder step to match the next value of k. The
            ' short sleep paces the commands.
            RS232.WriteLine("EU0" & EncoderStep)
            Thread.Sleep(20)
        Next
        ' A final AxisChange on the UI thread once all points are in.
        Invoke(New MethodInvoker(AddressOf SwrGraphControl.AxisChange))
        RS232.WriteLine("TX0")
        Thread.Sleep(100)
        ' CurrentFastSwitch and CurrentKnobStep hold the radio's own reply lines, saved earlier.
        ' They are written back unchanged.
        RS232.WriteLine(CurrentFastSwitch)   ' Restore fast step
        RS232.WriteLine(CurrentKnobStep)   ' Restore dial knob step
        ' Characters 3 and 4 of the reply saved by StoreModeFreqFastStep are compared with Band.
        ' On the same band, the saved frequency and mode are sent back; otherwise the radio is
        ' left at the start of the scanned band. When GotoButtonPressed was True, these saved
        ' values come from an earlier scan.
        If Mid(CurrentFreq, 3, 2) = Band Then
            RS232.WriteLine(CurrentFreq)
            RS232.WriteLine(CurrentMode)
        Else
            RS232.WriteLine("FA" & Band & BandStartScan & "0")
        End If

    End Sub

    ''' <summary>
    ''' Sends four queries and reads each reply right after its own query, so the order of WriteLine
    ''' and ReadLine pairs matters. A missing reply would shift every later value into the wrong
    ''' field. SwrScan later writes all four strings back verbatim.
    ''' </summary>
    Public Sub StoreModeFreqFastStep()
        ' This sub store current mode, frequency and fast step switch before any change of this.
        RS232.WriteLine("FS") ' read fast step
        CurrentFastSwitch = RS232.ReadLine()
        RS232.WriteLine(CatDialKnobStep) ' read current dial knob step
        CurrentKnobStep = RS232.ReadLine()
        RS232.WriteLine("MD0")  ' read current mode
        CurrentMode = RS232.ReadLine()
        RS232.WriteLine("FA") ' read current frequency A
        CurrentFreq = RS232.ReadLine()
    End Sub

    Private Sub SwrPlotButtonA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SwrPlotButtonA.Click

        ' In trace A, the selected button is OrangeRed and the others are White. TraceAcat holds
        ' the command that SwrScan sends on every step for this curve.
        SwrPlotButtonA.BackColor = Color.OrangeRed
        PoPlotButtonA.BackColor = Color.White
        IdPlotButtonA.BackColor = Color.White
        VdPlotButtonA.BackColor = Color.White
        TraceAcat = "RM6"

    End Sub

    Private Sub PoPlotButtonA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PoPlotButtonA.Click

        SwrPlotButtonA.BackColor = Color.White
        PoPlotButtonA.BackColor = Color.OrangeRed
        IdPlotButtonA.BackColor = Color.White
        VdPlotButtonA.BackColor = Color.White
        TraceAcat = "RM5"

    End Sub

    Private Sub IdPlotButtonA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IdPlotButtonA.Click

        SwrPlotButtonA.BackColor = Color.White
        PoPlotButtonA.BackColor = Color.White
        IdPlotButtonA.BackColor = Color.OrangeRed
        VdPlotButtonA.BackColor = Color.White
        ' Unlike the other trace-A buttons, this one also sends MS4 to the radio right away, at
        ' click time and not during the scan.
        RS232.WriteLine("MS4")
        TraceAcat = "RM0"


    End Sub

    Private Sub VdPlotButtonA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VdPlotButtonA.Click

        SwrPlotButtonA.BackColor = Color.White
        PoPlotButtonA.BackColor = Color.White
        IdPlotButtonA.BackColor = Color.White
        VdPlotButtonA.BackColor = Color.OrangeRed
        TraceAcat = "RM8"

    End Sub

    Private Sub SwrPlotButtonB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SwrPlotButtonB.Click

        ' Trace B follows the same pattern as trace A but marks its choice in LimeGreen. TraceBcat
        ' is the per-step command for the green curve.
        SwrPlotButtonB.BackColor = Color.LimeGreen
        PoPlotButtonB.BackColor = Color.White
        IdPlotButtonB.BackColor = Color.White
        VdPlotButtonB.BackColor = Color.White
        TraceBcat = "RM6"

    End Sub

    Private Sub PoPlotButtonB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PoPlotButtonB.Click

        SwrPlotButtonB.BackColor = Color.White
        PoPlotButtonB.BackColor = Color.LimeGreen
        IdPlotButtonB.BackColor = Color.White
        VdPlotButtonB.BackColor = Color.White
        TraceBcat = "RM5"

    End Sub

    Private Sub IdPlotButtonB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IdPlotButtonB.Click

        SwrPlotButtonB.BackColor = Color.White
        PoPlotButtonB.BackColor = Color.White
        IdPlotButtonB.BackColor = Color.LimeGreen
        VdPlotButtonB.BackColor = Color.White
        ' As with IdPlotButtonA, MS4 is sent immediately when this trace is chosen.
        RS232.WriteLine("MS4")
        TraceBcat = "RM0"

    End Sub

    Private Sub VdPlotButtonB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VdPlotButtonB.Click

        SwrPlotButtonB.BackColor = Color.White
        PoPlotButtonB.BackColor = Color.White
        IdPlotButtonB.BackColor = Color.White
        VdPlotButtonB.BackColor = Color.LimeGreen
        TraceBcat = "RM8"

    End Sub

    Private Sub HalfPwrButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HalfPwrButton.Click

        ' LimeGreen marks the chosen power level. SwrScan checks this color to send the same PC
        ' command again at the start of each sweep. The command is also sent now.
        HalfPwrButton.BackColor = Color.LimeGreen
        FullPwrButton.BackColor = Color.White
        MinPwrButton.BackColor = Color.White
        RS232.WriteLine("PC127")

    End Sub

    Private Sub FullPwrButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FullPwrButton.Click

        ' Full power: selects FullPwrButton and sends PC255 right away.
        HalfPwrButton.BackColor = Color.White
        FullPwrButton.BackColor = Color.LimeGreen
        MinPwrButton.BackColor = Color.White
        RS232.WriteLine("PC255")

    End Sub

    Private Sub MinPwrButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MinPwrButton.Click

        ' Minimum power: selects MinPwrButton and sends PC001 right away.
        HalfPwrButton.BackColor = Color.White
        FullPwrButton.BackColor = Color.White
        MinPwrButton.BackColor = Color.LimeGreen
        RS232.WriteLine("PC001")

    End Sub

    ''' <summary>
    ''' BandLowerLimitSwr is BandStartScan divided by 100, so "83000" gives 830. The upper limit is
    ''' taken from BandStopScan in the same way, and "79999" on the 3.5 MHz button gives 800. These
    ''' two values are both the X axis range and the loop bounds in SwrScan. GotoButtonPressed = False
    ''' makes the next scan save the radio's state first.
    ''' </summary>
    Private Sub SwrBandButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SwrBandButton1.Click

        ' Clearing CurveList removes the previous sweep's curves. Invalidate asks for a repaint
        ' and AxisChange recomputes the scales. Every band button starts with this same reset.
        SwrGraphControl.GraphPane.CurveList.Clear()
        SwrGraphControl.Invalidate()      'ripulitura grafico
        SwrGraphControl.AxisChange()

        Band = "01"
        BandStartScan = "83000"
        BandStopScan = "85000"
        BandLowerLimitSwr = 830
        BandHigerLimitSwr = 850
        SwrBandLabel.Text = "1.8 MHz"
        GotoButtonPressed = False

    End Sub

    Private Sub SwrBandButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SwrBandButton2.Click

        ' Same reset as SwrBandButton1, followed by the 3.5 MHz limits: 500 to 800 on the X axis.
        SwrGraphControl.GraphPane.CurveList.Clear()
        SwrGraphControl.Invalidate()      'ripulitura grafico
        SwrGraphControl.AxisChange()

        Band = "03"
        BandStartScan = "50000"
        BandStopScan = "79999"
        BandLowerLimitSwr = 500
        BandHigerLimitSwr = 800
        SwrBandLabel.Text = "3.5 MHz"
        GotoButtonPressed = False

    End Sub

    Private Sub SwrBandButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SwrBandButton3.Click

        SwrGraphControl.GraphPane.CurveList.Clear()
        SwrGraphControl.Invalidate()      'ripulitura grafico
        SwrGraphControl.AxisChange()

        Band = "07"
        ' A start of "00000" puts the scan at the bottom of band "07", so the X axis begins at 0.
        BandStartScan = "00000"
        BandStopScan = "19999"
        BandLowerLimitSwr = 0
        BandHigerLimitSwr = 200
        SwrBandLabel.Text = "7.0 MHz"
        GotoButtonPressed = False

    End Sub

    Private Sub SwrBandButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SwrBandButton4.Click

        SwrGraphControl.GraphPane.CurveList.Clear()
        SwrGraphControl.Invalidate()      'ripulitura grafico
        SwrGraphControl.AxisChange()

        Band = "10"
        ' "10000" / 100 = 100 and "14999" / 100 ≈ 150 give the X range of 100 to 150.
        BandStartScan = "10000"
        BandStopScan = "14999"
        BandLowerLimitSwr = 100
        BandHigerLimitSwr = 150
        SwrBandLabel.Text = "10 MHz"
        GotoButtonPressed = False

    End Sub

    Private Sub SwrBandButton5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SwrBandButton5.Click

        SwrGraphControl.GraphPane.CurveList.Clear()
        SwrGraphControl.Invalidate()      'ripulitura grafico
        SwrGraphControl.AxisChange()

        Band = "14"
        BandStartScan = "00000"
        BandStopScan = "34999"
        BandLowerLimitSwr = 0
        BandHigerLimitSwr = 350
        SwrBandLabel.Text = "14 MHz"
        GotoButtonPressed = False

    End Sub

    Private Sub SwrBandButton6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SwrBandButton6.Click

        SwrGraphControl.GraphPane.CurveList.Clear()
        SwrGraphControl.Invalidate()      'ripulitura grafico
        SwrGraphControl.AxisChange()

        Band = "18"
        ' The leading zero keeps BandStartScan five digits long, so the FA command keeps its
        ' length. "06800" / 100 gives 68.
        BandStartScan = "06800"
        BandStopScan = "16799"
        BandLowerLimitSwr = 68
        BandHigerLimitSwr = 168
        SwrBandLabel.Text = "18 MHz"
        GotoButtonPressed = False

    End Sub

    Private Sub SwrBandButton7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SwrBandButton7.Click

        SwrGraphControl.GraphPane.CurveList.Clear()
        SwrGraphControl.Invalidate()      'ripulitura grafico
        SwrGraphControl.AxisChange()

        Band = "21"
        BandStartScan = "00000"
        BandStopScan = "44999"
        BandLowerLimitSwr = 0
        BandHigerLimitSwr = 450
        SwrBandLabel.Text = "21 MHz"
        GotoButtonPressed = False

    End Sub

    Private Sub SwrBandButton8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SwrBandButton8.Click

        SwrGraphControl.GraphPane.CurveList.Clear()
        SwrGraphControl.Invalidate()      'ripulitura grafico
        SwrGraphControl.AxisChange()

        Band = "24"
        ' "89000" / 100 = 890 and "98999" / 100 ≈ 990 set the 24 MHz X range.
        BandStartScan = "89000"
        BandStopScan = "98999"
        BandLowerLimitSwr = 890
        BandHigerLimitSwr = 990
        SwrBandLabel.Text = "24 MHz"
        GotoButtonPressed = False

    End Sub

    Private Sub SwrBandButton9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SwrBandButton9.Click

        SwrGraphControl.GraphPane.CurveList.Clear()
        SwrGraphControl.Invalidate()      'ripulitura grafico
        SwrGraphControl.AxisChange()

        Band = "28"
        ' This band spans the whole five-digit range: 0 to 999 on the X axis.
        BandStartScan = "00000"
        BandStopScan = "99999"
        BandLowerLimitSwr = 0
        BandHigerLimitSwr = 999
        SwrBandLabel.Text = "28 MHz"
        GotoButtonPressed = False

    End Sub

    Private Sub SwrBandButton10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SwrBandButton10.Click

        SwrGraphControl.GraphPane.CurveList.Clear()
        SwrGraphControl.Invalidate()      'ripulitura grafico
        SwrGraphControl.AxisChange()

        ' SwrBandButton10 and SwrBandButton11 both use Band "29" and differ only in their start
        ' and stop offsets. The restore check in SwrScan compares Band alone, so either half
        ' counts as the same band as a saved "29" frequency.
        Band = "29"
        BandStartScan = "00000"
        BandStopScan = "49999"
        BandLowerLimitSwr = 0
        BandHigerLimitSwr = 500
        SwrBandLabel.Text = "29 MHz"
        GotoButtonPressed = False

    End Sub

    Private Sub SwrBandButton11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SwrBandButton11.Click

        SwrGraphControl.GraphPane.CurveList.Clear()
        SwrGraphControl.Invalidate()      'ripulitura grafico
        SwrGraphControl.AxisChange()

        Band = "29"
        ' The upper half of band "29" starts at offset 50000, giving an X range of 500 to 700.
        BandStartScan = "50000"
        BandStopScan = "69999"
        BandLowerLimitSwr = 500
        BandHigerLimitSwr = 700
        SwrBandLabel.Text = "29.5 MHz"
        GotoButtonPressed = False

    End Sub

End Class
