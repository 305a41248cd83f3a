' Sets up the main form's starting state when it loads. It checks the operating system version and
' fills the voice list. It configures a push graph and five ZedGraph panes: band scope, SWR,
' equaliser, contour and bandwidth. It then fills a seventeen-entry channel table, picks menu
' command strings for one of two radio presets, sizes the three gain track bars and restores saved
' serial port choices. Everything happens in the one Load handler and writes form-level fields and
' controls, so each holds these values once loading ends. The equaliser, contour and bandwidth
' panes are built in the same order: style the pane, add the curve, fix the axis limits, call
' AxisChange and Invalidate, then seed the point lists with zero points.
Imports System.IO
Imports System.IO.Ports
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports ZedGraph
Imports CustomUIControls.Graphing
Imports AlsaRia.rtxLib
Imports System.Math

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form first loads, before the user can act on any control, and sets
    ''' starting values only.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim SpeechItem As SpeechLib.ISpeechObjectToken
        Dim Myos As OperatingSystem = Environment.OSVersion
        ' Working directory and login name are captured once here; GetEnvironmentVariable returns
        ' Nothing when USERNAME is not defined.
        CurDir = Directory.GetCurrentDirectory()
        CurUsr = Environment.GetEnvironmentVariable("USERNAME")
        ' The major version is compared as text. Major 3 or 4 ends the whole program with End
        ' before anything else is set up. Version 5.0 hides the speech panel. 5.1, 5.2 and any
        ' other version pass through unchanged.
        Select Case Myos.Version.Major.ToString
            Case Is = "3"
                End
            Case Is = "4"
                End
            Case Is = "5"
                Select Case Myos.Version.Minor.ToString
                    Case Is = 0
                        SpeechGroupBox.Visible = 0
                    Case Is = 1
                    Case Is = 2
                End Select
            Case Else

        End Select

        ' Voices are listed unless the speech panel was hidden above. With no voices installed,
        ' index 0 does not exist and the SelectedIndex assignment throws.
        If Not (Myos.Version.Major = 5 And Myos.Version.Minor = 0) Then
            ' Each installed voice token adds its description, so positions in VoxOptions follow
            ' the order GetVoices returns the voices in.
            For Each SpeechItem In vox.GetVoices()
                VoxOptions.Items.Add(SpeechItem.GetDescription)
            Next SpeechItem
            VoxOptions.SelectedIndex = 0
        End If

        'add and initialize the lines.
        Dim SmeterLine As C2DPushGraph.LineHandle = PushGraph1.AddLine(1, Color.White)
        ' The first push-graph line uses id 1 in white and the second uses id 2 in yellow. Both
        ' draw as two-pixel traces rather than bars.
        SmeterLine.Thickness = 2
        SmeterLine.ShowAsBar = False

        Dim PowerLine As C2DPushGraph.LineHandle = PushGraph1.AddLine(2, Color.Yellow)
        PowerLine.Thickness = 2
        PowerLine.ShowAsBar = False

        '******************BANDSCOPE, CREATE GRAPHIC AREA
        BandSpeed = 25
        ' The band scope starts on the 14 label, with its X axis fixed at 0 to 35000 below so
        ' incoming data cannot rescale it.
        BandSelLabel.Text = "14"
        Band = "14"
        BandLowerLimit = 0
        BandHigerLimit = 35000
        KhzSelLabel.Text = "14.000.00"

        ' Titles and Y scale labels are hidden; Y is fixed at 0 to 255 a few lines down.
        Dim bgp As GraphPane = BandGraphControl.GraphPane
        bgp.Title.IsVisible = False ' Set the Titles
        bgp.XAxis.Title.IsVisible = False
        bgp.YAxis.Title.IsVisible = False
        bgp.YAxis.Scale.IsVisible = False


        bgp.XAxis.Scale.MinAuto = False
        bgp.XAxis.Scale.MaxAuto = False
        bgp.XAxis.Scale.Min = BandLowerLimit
        bgp.XAxis.Scale.Max = BandHigerLimit

        bgp.YAxis.Scale.Min = 0
        bgp.YAxis.Scale.Max = 255


        ' The S 9 label sits at Y 127, the middle of the 0 to 255 range. Once the frame switches
        ' to XChartFractionYScale, its X of 0.99 means 99 percent of the chart width rather than
        ' an axis value, so it stays at the right edge whatever the X limits are.
        Dim mytext As TextObj = New TextObj("S 9", 0.99F, 127, CoordType.AxisXYScale)
        mytext.Location.AlignH = AlignH.Center
        mytext.Location.AlignV = AlignV.Center
        mytext.FontSpec.Fill = New Fill(Color.White, Color.PowderBlue, 45.0F)
        mytext.FontSpec.Fill.IsVisible = True
        mytext.FontSpec.Border.IsVisible = False
        mytext.FontSpec.IsBold = True
        mytext.FontSpec.IsItalic = True
        mytext.Location.CoordinateFrame = CoordType.XChartFractionYScale
        mytext.IsClippedToChartRect = True
        bgp.GraphObjList.Add(mytext)
        '*************
        Dim myLine0 As LineObj = New LineObj(Color.Red, 0, 127, 1, 127)
        ' Three red guide lines at Y 0, 127 and 255 run from chart fraction 0 to 1 in X, so each
        ' spans the full width for any X range.
        myLine0.Location.CoordinateFrame = CoordType.XChartFractionYScale
        bgp.GraphObjList.Add(myLine0)
        Dim myLine1 As LineObj = New LineObj(Color.Red, 0, 0, 1, 0)
        myLine1.Location.CoordinateFrame = CoordType.XChartFractionYScale
        bgp.GraphObjList.Add(myLine1)
        Dim myLine2 As LineObj = New LineObj(Color.Red, 0, 255, 1, 255)
        myLine2.Location.CoordinateFrame = CoordType.XChartFractionYScale
        bgp.GraphObjList.Add(myLine2)
        '*************

        bgp.YAxis.MajorGrid.IsVisible = True
        bgp.YAxis.MajorGrid.Color = Color.Beige
        bgp.XAxis.MajorGrid.IsVisible = True
        bgp.XAxis.MajorGrid.Color = Color.AntiqueWhite

        ' Every pane below reuses these two gradients: dark grey to black inside the chart and
        ' lavender to white around it, both at 90 degrees.
        bgp.Chart.Fill = New Fill(Color.FromArgb(100, 100, 100), Color.Black, 90.0F)
        bgp.Fill = New Fill(Color.Lavender, Color.White, 90.0F)

        ' AxisChange recomputes the axis layout from the fixed limits set above, so the pane draws
        ' with them from the start.
        BandGraphControl.AxisChange()

        ' This is the default file name offered when the band scope image is saved through the
        ' control's save dialog.
        BandGraphControl.SaveFileDialog.FileName = "Bandscope"

        '******************SWR include line chart object
        Dim sgp As GraphPane = SwrGraphControl.GraphPane

        '***************************************************************************
        SwrGraphControl.GraphPane.CurveList.Clear()
        ' Existing curves are cleared and none is added here. X uses the same 0 to 35000 limits as
        ' the band scope. Y runs from -5 to 260, so values at 0 and 255 sit just inside the plot
        ' edges rather than on them.
        sgp.Title.IsVisible = False ' Set the Titles
        sgp.Legend.IsVisible = False
        sgp.XAxis.Title.IsVisible = False
        sgp.XAxis.Scale.MinAuto = False
        sgp.XAxis.Scale.MaxAuto = False
        sgp.XAxis.Scale.Min = BandLowerLimit
        sgp.XAxis.Scale.Max = BandHigerLimit
        sgp.XAxis.MajorGrid.Color = Color.AntiqueWhite
        sgp.XAxis.MajorGrid.IsVisible = True
        sgp.YAxis.Title.IsVisible = False
        sgp.YAxis.Scale.IsVisible = False
        sgp.YAxis.Scale.Min = -5
        sgp.YAxis.Scale.Max = 260
        sgp.YAxis.MajorGrid.Color = Color.Beige
        sgp.YAxis.MajorGrid.IsVisible = True

        '*****************************************************************************
        sgp.Chart.Fill = New Fill(Color.FromArgb(100, 100, 100), Color.Black, 90.0F)
        sgp.Fill = New Fill(Color.Lavender, Color.White, 90.0F)

        SwrGraphControl.AxisChange()

        TraceAcat = "RM6" 'initialize variable in ram(6) and ram(5) for traces
        TraceBcat = "RM5"
        Band = "14"
        ' Scan bounds are kept as five-digit zero-padded strings, 00000 to 34999, beside numeric
        ' SWR limits of 0 to 350. Band is set again to the same 14 as above.
        BandStartScan = "00000"
        BandStopScan = "34999"
        BandLowerLimitSwr = 0
        BandHigerLimitSwr = 350
        SwrBandLabel.Text = "14 MHz"
        EncoderStep = "50"
        CurrentFreq = ""
        GotoButtonPressed = False

        SwrGraphControl.SaveFileDialog.FileName = "Swr_Diagram"

        'create eq_tx graphic area
        Dim EqGp As GraphPane = EqGraph.GraphPane


        'Add the curves 
        Dim eqLow As PointPairList = New PointPairList
        ' There are four point lists, one per equaliser curve: low, mid, high and an overall band
        ' curve. Their zero points are appended only after the curves and scales are set up.
        Dim eqMid As PointPairList = New PointPairList
        Dim eqHigh As PointPairList = New PointPairList
        Dim eqBand As PointPairList = New PointPairList

        EqGp.Title.IsVisible = False ' Set the Titles
        EqGp.Legend.IsVisible = False
        EqGp.Chart.Fill = New Fill(Color.FromArgb(100, 100, 100), Color.Black, 90.0F)
        EqGp.Fill = New Fill(Color.Lavender, Color.White, 90.0F)
        '******************************
        EqGp.XAxis.Title.IsVisible = False
        EqGp.XAxis.Scale.IsVisible = False
        ' Both axes take fixed limits, assigned after the curves are added. Scale labels stay
        ' hidden until the X format handler is attached.
        EqGp.XAxis.Scale.MinAuto = False
        EqGp.XAxis.Scale.MaxAuto = False
        EqGp.YAxis.Title.IsVisible = False
        EqGp.YAxis.Scale.IsVisible = False
        EqGp.YAxis.Scale.MinAuto = False
        EqGp.YAxis.Scale.MaxAuto = False
        EqGp.XAxis.MajorGrid.IsVisible = True
        EqGp.XAxis.MajorGrid.Color = Color.AntiqueWhite
        EqGp.YAxis.MajorGrid.IsVisible = True
        EqGp.YAxis.MajorGrid.Color = Color.Beige

        Dim eq1 As LineItem = EqGp.AddCurve("EqLow", eqLow, Color.Red, SymbolType.None)

        ' Low, mid and high curves share a width of 2.5 and a smoothing tension of 0.5. The band
        ' curve further down is thinner at 1 with a tension of 0.2.
        eq1.Line.Width = 2.5
        eq1.Line.IsAntiAlias = True 'Hight definition antialo drawing line
        eq1.Line.SmoothTension = 0.5 ' Tension equalizer filter curve
        eq1.Line.StepType = StepType.NonStep
        eq1.Line.IsSmooth = True
        Dim eq2 As LineItem = EqGp.AddCurve("EqMid", eqMid, Color.Green, SymbolType.None)

        eq2.Line.Width = 2.5
        eq2.Line.IsAntiAlias = True 'Hight definition antialo drawing line
        eq2.Line.SmoothTension = 0.5 ' Tension equalizer filter curve
        eq2.Line.StepType = StepType.NonStep
        eq2.Line.IsSmooth = True

        Dim Eq3 As LineItem = EqGp.AddCurve("EqHigh", eqHigh, Color.Blue, SymbolType.None)
        Eq3.Line.Width = 2.5
        Eq3.Line.IsAntiAlias = True 'Hight definition antialo drawing line
        Eq3.Line.SmoothTension = 0.5 ' Tension equalizer filter curve
        Eq3.Line.StepType = StepType.NonStep
        Eq3.Line.IsSmooth = True

        Dim eq4 As LineItem = EqGp.AddCurve("EqBand", eqBand, Color.White, SymbolType.None)
        eq4.Line.Width = 1
        eq4.Line.IsAntiAlias = True 'Hight definition antialo drawing line
        eq4.Line.SmoothTension = 0.2 ' Tension or smooth of line path
        eq4.Line.StepType = StepType.NonStep
        eq4.Line.IsSmooth = True

        '*******************************************
        EqGp.XAxis.Scale.Min = 25
        ' Equaliser X runs from 25 to 475. Y spans -225 to 225, which is 25 beyond the ±200 track
        ' bar limits set later.
        EqGp.XAxis.Scale.Max = 475
        EqGp.YAxis.Scale.Min = -225
        EqGp.YAxis.Scale.Max = 225

        EqGraph.AxisChange()
        EqGraph.Invalidate()

        ' Each band curve gets five points at the origin and the overall band curve gets eleven,
        ' so each curve starts with that many points.
        eqLow.Add(0, 0)
        eqLow.Add(0, 0)
        eqLow.Add(0, 0)
        eqLow.Add(0, 0)
        eqLow.Add(0, 0)
        eqMid.Add(0, 0)
        eqMid.Add(0, 0)
        eqMid.Add(0, 0)
        eqMid.Add(0, 0)
        eqMid.Add(0, 0)
        eqHigh.Add(0, 0)
        eqHigh.Add(0, 0)
        eqHigh.Add(0, 0)
        eqHigh.Add(0, 0)
        eqHigh.Add(0, 0)
        eqBand.Add(0, 0)
        eqBand.Add(0, 0)
        eqBand.Add(0, 0)
        eqBand.Add(0, 0)
        eqBand.Add(0, 0)
        eqBand.Add(0, 0)
        eqBand.Add(0, 0)
        eqBand.Add(0, 0)
        eqBand.Add(0, 0)
        eqBand.Add(0, 0)
        eqBand.Add(0, 0)
        ' XScaleFormatEvent now supplies the X tick label text. The scale is made visible only
        ' after the handler is attached, and AxisChange runs again so the labels lay out with that
        ' formatting.
        AddHandler EqGp.XAxis.ScaleFormatEvent, New ZedGraph.Axis.ScaleFormatHandler(AddressOf XScaleFormatEvent)

        EqGp.XAxis.Scale.IsVisible = True
        EqGraph.AxisChange()

        '******************contour plot initialize
        Dim ContGp As GraphPane = ContGraph.GraphPane

        ' The contour pane gets one lime curve three pixels wide, X fixed at -25 to 65 and Y at
        ' -45 to 25.
        Dim ct0 As PointPairList = New PointPairList
        ContGp.Title.IsVisible = False
        ContGp.Legend.IsVisible = False

        ContGp.Chart.Fill = New Fill(Color.FromArgb(100, 100, 100), Color.Black, 90.0F)
        ContGp.Fill = New Fill(Color.Lavender, Color.White, 90.0F)

        '******************************
        ContGp.XAxis.Title.IsVisible = False
        ContGp.XAxis.Scale.IsVisible = False
        ContGp.XAxis.Scale.MinAuto = False
        ContGp.XAxis.Scale.MaxAuto = False
        ContGp.YAxis.Title.IsVisible = False
        ContGp.YAxis.Scale.IsVisible = False
        ContGp.YAxis.Scale.MinAuto = False
        ContGp.YAxis.Scale.MaxAuto = False
        ContGp.XAxis.MajorGrid.IsVisible = True
        ContGp.XAxis.MajorGrid.Color = Color.AntiqueWhite
        ContGp.YAxis.MajorGrid.IsVisible = True
        ContGp.YAxis.MajorGrid.Color = Color.Beige

        '******************************
        Dim ContP1 As LineItem = ContGp.AddCurve("Contour", ct0, Color.LimeGreen, SymbolType.None)
        ContP1.Line.Width = 3
        ContP1.Line.IsAntiAlias = True 'Hight definition antialo drawing line
        ContP1.Line.SmoothTension = 0.2 ' Tension or smooth of line path
        ContP1.Line.StepType = StepType.NonStep
        ContP1.Line.IsSmooth = True
        '********************************************

        ContGp.XAxis.Scale.Min = -25
        ContGp.XAxis.Scale.Max = 65
        ContGp.YAxis.Scale.Min = -45
        ContGp.YAxis.Scale.Max = 25

        ' The dashed zero line takes its ends from the X scale limits, so it must come after the
        ' Min and Max assignments; placed earlier, it would span whatever range the axis held
        ' then. The custom dash is 2 on and 6 off, in axis-scale coordinates and clipped to the
        ' chart.
        Dim LineA As LineObj = New LineObj(Color.Yellow, ContGp.XAxis.Scale.Min, 0, ContGp.XAxis.Scale.Max, 0)
        LineA.Line.Style = System.Drawing.Drawing2D.DashStyle.Custom
        LineA.Line.DashOff = 6
        LineA.Line.DashOn = 2
        LineA.Location.CoordinateFrame = CoordType.AxisXYScale
        LineA.IsClippedToChartRect = True
        ContGp.GraphObjList.Add(LineA)

        ContGraph.AxisChange()
        ContGraph.Invalidate()

        ' Five zero points seed the contour curve.
        ct0.Add(0, 0)
        ct0.Add(0, 0)
        ct0.Add(0, 0)
        ct0.Add(0, 0)
        ct0.Add(0, 0)
        '******************bandwidth plot initialize
        Dim BwGp As GraphPane = BwGraph.GraphPane

        ' The bandwidth pane gets one lime curve two pixels wide, X fixed at -2000 to 4000 and Y
        ' at 0 to 100.
        Dim bw0 As PointPairList = New PointPairList
        BwGp.Title.IsVisible = False
        BwGp.Legend.IsVisible = False

        BwGp.Chart.Fill = New Fill(Color.FromArgb(100, 100, 100), Color.Black, 90.0F)
        BwGp.Fill = New Fill(Color.Lavender, Color.White, 90.0F)

        '******************************
        BwGp.XAxis.Title.IsVisible = False
        BwGp.XAxis.Scale.IsVisible = False
        BwGp.XAxis.Scale.MinAuto = False
        BwGp.XAxis.Scale.MaxAuto = False
        BwGp.YAxis.Title.IsVisible = False
        BwGp.YAxis.Scale.IsVisible = False
        BwGp.YAxis.Scale.MinAuto = False
        BwGp.YAxis.Scale.MaxAuto = False
        BwGp.XAxis.MajorGrid.IsVisible = True
        BwGp.XAxis.MajorGrid.Color = Color.AntiqueWhite
        BwGp.YAxis.MajorGrid.IsVisible = True
        BwGp.YAxis.MajorGrid.Color = Color.Beige

        '***************************************
        Dim BwP2 As LineItem = BwGp.AddCurve("Bandwidth", bw0, Color.LimeGreen, SymbolType.None)
        BwP2.Line.Width = 2
        BwP2.Line.IsAntiAlias = True 'Hight definition antialo drawing line
        BwP2.Line.SmoothTension = 0.2 ' Tension or smooth of line path
        BwP2.Line.StepType = StepType.NonStep
        BwP2.Line.IsSmooth = True
        '***************************************************

        BwGp.XAxis.Scale.Min = -2000
        BwGp.XAxis.Scale.Max = 4000
        BwGp.YAxis.Scale.Min = 0
        BwGp.YAxis.Scale.Max = 100

        ' This vertical dashed marker at X 1000 takes its ends from the Y limits just set, so it
        ' spans 0 to 100. It follows the same ordering rule as the contour line.
        Dim LineB As LineObj = New LineObj(Color.Yellow, 1000, BwGp.YAxis.Scale.Min, 1000, BwGp.YAxis.Scale.Max)
        LineB.Line.Style = System.Drawing.Drawing2D.DashStyle.Custom
        LineB.Line.DashOff = 6
        LineB.Line.DashOn = 2
        LineB.Location.CoordinateFrame = CoordType.AxisXYScale
        LineB.IsClippedToChartRect = True
        BwGp.GraphObjList.Add(LineB)

        BwGraph.AxisChange()
        BwGraph.Invalidate()

        ' Ten zero points seed the bandwidth curve, twice as many as the contour curve.
        bw0.Add(0, 0)
        bw0.Add(0, 0)
        bw0.Add(0, 0)
        bw0.Add(0, 0)
        bw0.Add(0, 0)
        bw0.Add(0, 0)
        bw0.Add(0, 0)
        bw0.Add(0, 0)
        bw0.Add(0, 0)
        bw0.Add(0, 0)

        ' KeyPreview lets the form handle key events before the focused control receives them.
        Me.KeyPreview = True
        ' The channel table is filled at indexes 1 to 17. CatFreq holds the shown frequency in
        ' hertz as eight zero-padded digits, so 5102.0 kHz is 5102000 Hz, written 05102000.
        SixtyChannel(1).Frequency = "5102.0 kHz"
        SixtyChannel(1).Description = "Australia [WIA/WICEN Emergency]"
        SixtyChannel(1).CatFreq = "05102000"

        SixtyChannel(2).Frequency = "5167.5 kHz"
        SixtyChannel(2).Description = "Alaska [Emergency]"
        SixtyChannel(2).CatFreq = "05167500"

        SixtyChannel(3).Frequency = "5194.5 kHz"
        SixtyChannel(3).Description = "Germany [DRA5 Beacon]"
        SixtyChannel(3).CatFreq = "05194500"

        SixtyChannel(4).Frequency = "5258.5 kHz"
        SixtyChannel(4).Description = "UK/Greenland [Canada-Experimental]"
        SixtyChannel(4).CatFreq = "05258500"

        SixtyChannel(5).Frequency = "5267.5 kHz"
        SixtyChannel(5).Description = "[Canada-Experimental]"
        SixtyChannel(5).CatFreq = "05267500"

        SixtyChannel(6).Frequency = "5278.5 kHz"
        SixtyChannel(6).Description = "UK/Finland/Norway/Iceland/Greenland"
        SixtyChannel(6).CatFreq = "05278500"

        SixtyChannel(7).Frequency = "5288.5 kHz"
        SixtyChannel(7).Description = "UK/Finland/Norway/Iceland/Greenland [Canada Exp] [UK Beacons]"
        SixtyChannel(7).CatFreq = "05288500"

        SixtyChannel(8).Frequency = "5298.5 kHz"
        SixtyChannel(8).Description = "Finland"
        SixtyChannel(8).CatFreq = "05298500"

        SixtyChannel(9).Frequency = "5318.5 kHz"
        SixtyChannel(9).Description = "[Canada-Experimental]"
        SixtyChannel(9).CatFreq = "05318500"

        SixtyChannel(10).Frequency = "5327.5 kHz"
        SixtyChannel(10).Description = "[Canada-Experimental]"
        SixtyChannel(10).CatFreq = "05327500"

        SixtyChannel(11).Frequency = "5330.5 kHz"
        SixtyChannel(11).Description = "USA/Finland/Norway/Iceland/St.Lucia"
        SixtyChannel(11).CatFreq = "05330500"

        SixtyChannel(12).Frequency = "5346.5 kHz"
        SixtyChannel(12).Description = "USA/Finland/Norway/Iceland/St.Lucia"
        SixtyChannel(12).CatFreq = "05346500"

        SixtyChannel(13).Frequency = "5355.0 kHz"
        SixtyChannel(13).Description = "Australia [WIA/WICEN Emergency]"
        SixtyChannel(13).CatFreq = "05355000"

        SixtyChannel(14).Frequency = "5366.5 kHz"
        SixtyChannel(14).Description = "USA/Finland/Norway/Iceland/Greenland"
        SixtyChannel(14).CatFreq = "05366500"

        SixtyChannel(15).Frequency = "5371.5 kHz"
        SixtyChannel(15).Description = "USA/Finland/Norway/Iceland/St.Lucia/Greenland"
        SixtyChannel(15).CatFreq = "05371500"

        SixtyChannel(16).Frequency = "5398.5 kHz"
        SixtyChannel(16).Description = "UK/Finland/Norway/Iceland/Greenland [Canada-Exp]"
        SixtyChannel(16).CatFreq = "05398500"

        SixtyChannel(17).Frequency = "5403.5 kHz"
        SixtyChannel(17).Description = "USA/UK/Norway/Iceland/St.Lucia [Canada-Exp]"
        SixtyChannel(17).CatFreq = "05403500"

        ' Channel 1 is shown first in the frequency and description boxes.
        SixtyFreqTextBox.Text = SixtyChannel(1).Frequency
        SixtyDescriptionTextBox.Text = SixtyChannel(1).Description

        AlsaRiaVersion = "BETA v." & Mid(My.Application.Info.Version.ToString, 1, 5)
        MicEqVersionLabel.Text = AlsaRiaVersion
        Me.Text = "AlsaRia " & AlsaRiaVersion

        ' The two presets named here share this branch and differ only in title and picture. Any
        ' other preset value, including an empty one, takes the else branch. The handshake labels
        ' name menu 29 here and menu 28 there.
        If My.Settings.Rtx_preset = "FT 2000" Or My.Settings.Rtx_preset = "FT 2000D" Then
            HandshakeOnRadioButton.Text = "Handshake ON (menu 29 on)"
            HandshakeOffRadioButton.Text = "Handshake OFF (menu 29 off)"
            If My.Settings.Rtx_preset = "FT 2000" Then
                MicEqTitleLabel.Text = "Micro utility for FT 2000"
                FT2000Picture.Visible = 1
                FT2000DPicture.Visible = 0
                FT950Picture.Visible = 0
            Else
                MicEqTitleLabel.Text = "Micro utility for FT 2000D"
                FT2000Picture.Visible = 0
                FT2000DPicture.Visible = 1
                FT950Picture.Visible = 0
            End If

            ' CatConGain and CatConBndw are assigned before SetCatConstantEquFt2000 is called;
            ' every other code in this branch is assigned after it.
            CatConGain = "EX090"
            CatConBndw = "EX091"
            SetCatConstantEquFt2000()
            CatPassBnd = "EX083"
            CatDvPlyLvl = "EX015"
            CatDvTxLvl = "EX016"
            CatAgcFasD = "EX001"
            CatAgcFasP = "EX002"
            CatAgcMidD = "EX003"
            CatAgcMidP = "EX004"
            CatAgcSloD = "EX005"
            CatAgcSloP = "EX006"
            ' Delay and peak start as copies of the slow AGC codes, so CatAgcDelay equals
            ' CatAgcSloD and CatAgcPeak equals CatAgcSloP.
            CatAgcDelay = CatAgcSloD
            CatAgcPeak = CatAgcSloP
            CatBkinType = "EX058"
            CatContestNum = "EX019"
            CatCwWeight = "EX060"
            CatQskTime = "EX063"
            CatCwMem1Type = "EX0200"
            CatCwMem2Type = "EX0210"
            CatCwMem3Type = "EX0220"
            CatCwMem4Type = "EX0230"
            CatCwMem5Type = "EX0240"
            CatCwDispFreq = "EX061"
            CatCwFrontJack = "EX052"
            CatCwFrontWire = "EX053"
            CatCwRearJack = "EX054"
            CatCwRearWire = "EX055"
            CatDialKnobStep = "EX116"
            CatSmeterHold = "EX011"
            CatBeepLvl = "EX026"
            CatDataInLvl = "EX065"
            CatDataOutLvl = "EX067"
            CatDataVoxDel = "EX068"
            CatDataVoxGain = "EX069"
            CatRttyOutLvl = "EX079"
            CatRttyTxPol = "EX077"
            CatRttyRxPol = "EX076"
            CatRttyTones = "EX081"
            CatRttyShift = "EX080"
            CatVoxOperation = "EX146"
            CatPktOffset = "EX070"
            CatPktCarrier = "EX071"
            CatLsbRxCarrier = "EX084"
            CatUsbRxCarrier = "EX085"
            CatVoxAnti = "EX040"
            ' Dial step and dial knob step carry the same code in each branch: EX116 here and
            ' EX084 below.
            CatDialStep = "EX116"
            CatAntLogic = "EX025"
            CatTxTimeOut = "EX033"
            CatTuningIndicator = "EX010"
            CatQuickSplitOffset = "EX031"
        Else
            MicEqTitleLabel.Text = "Micro utility for FT 950"
            HandshakeOnRadioButton.Text = "Handshake ON (menu 28 on)"
            HandshakeOffRadioButton.Text = "Handshake OFF (menu 28 off)"
            FT2000Picture.Visible = 0
            FT2000DPicture.Visible = 0
            FT950Picture.Visible = 1
            ' Only this branch relabels Button_0503000 and hides and disables Button_0003000.
            Button_0503000.Text = "100-3000"
            Button_0003000.Enabled = False
            Button_0003000.Visible = False
            CatConGain = "EX069"
            CatConBndw = "EX070"
            SetCatConstantEquFt950()
            CatPassBnd = "EX064"
            CatDvPlyLvl = "EX014"
            CatDvTxLvl = "EX015"
            CatAgcFasD = "EX001"
            CatAgcMidD = "EX002"
            CatAgcSloD = "EX003"
            ' In this branch, delay is again aliased to the slow AGC code.
            CatAgcDelay = CatAgcSloD
            CatBkinType = "EX043"
            CatContestNum = "EX018"
            CatCwWeight = "EX046"
            CatQskTime = "EX049"
            CatCwMem1Type = "EX0190"
            CatCwMem2Type = "EX0200"
            CatCwMem3Type = "EX0210"
            CatCwMem4Type = "EX0220"
            CatCwMem5Type = "EX0230"
            CatCwDispFreq = "EX047"
            CatCwFrontJack = "EX037"
            CatCwFrontWire = "EX038"
            CatCwRearJack = "EX039"
            CatCwRearWire = "EX040"
            CatDialKnobStep = "EX084"
            CatSmeterHold = "EX007"
            CatBeepLvl = "EX025"
            CatDataInLvl = "EX050"
            CatDataOutLvl = "EX051"
            CatDataVoxDel = "EX052"
            CatDataVoxGain = "EX053"
            CatRttyOutLvl = "EX061"
            CatRttyTxPol = "EX060"
            CatRttyRxPol = "EX059"
            CatRttyTones = "EX063"
            CatRttyShift = "EX062"
            CatVoxOperation = "EX114"
            CatPktOffset = "EX054"
            CatPktCarrier = "EX055"
            CatLsbRxCarrier = "EX065"
            CatUsbRxCarrier = "EX066"
            CatVoxAnti = "EX117"
            CatDialStep = "EX084"
            CatAntLogic = "EX024"
            CatTxTimeOut = "EX031"
            CatTuningIndicator = "EX006"
            CatQuickSplitOffset = "EX030"
        End If

        ' MaxAmplitude sets each gain track bar's range to -200 through 200 and is copied into Y0.
        ' Yoffset and Xoffset start at 10 and 75.
        MaxAmplitude = 200
        Yoffset = 10
        Xoffset = 75

        Y0 = MaxAmplitude

        TrackBarGainLow.Maximum = MaxAmplitude
        TrackBarGainLow.Minimum = -MaxAmplitude

        ' Each starting gain is two thirds of the maximum, truncated: Int(200 / 3 * 2) =
        ' Int(133.33) = 133. Value is set after Maximum and Minimum because assigning a value
        ' outside the bar's current range throws.
        TrackBarGainLow.Value = Int(MaxAmplitude / 3 * 2)

        TrackBarGainMid.Maximum = MaxAmplitude
        TrackBarGainMid.Minimum = -MaxAmplitude

        TrackBarGainMid.Value = Int(MaxAmplitude / 3 * 2)

        TrackBarGainHigh.Maximum = MaxAmplitude
        TrackBarGainHigh.Minimum = -MaxAmplitude

        TrackBarGainHigh.Value = Int(MaxAmplitude / 3 * 2)
        '*****************************************************************
        RestoreAllMemoryFromSetting()
        Dim I As Integer

        ' Port names are listed in the order SerialPortNames returns them. The saved ComPreset is
        ' an index into this list and is applied only when it is below the item count, so with
        ' fewer ports no port is selected.
        For I = 0 To My.Computer.Ports.SerialPortNames.Count - 1
            ListBox1.Items.Add(My.Computer.Ports.SerialPortNames.Item(I))
        Next
        If My.Settings.ComPreset < ListBox1.Items.Count Then
            ListBox1.SelectedIndex = My.Settings.ComPreset
        End If
        ListBox2.SelectedIndex = My.Settings.SpeedPreset
        ' Only a True setting changes the handshake radio buttons; False leaves them as they are.
        If My.Settings.HandShake_preset = True Then
            HandshakeOnRadioButton.Checked = True
            HandshakeOffRadioButton.Checked = False
        End If
        RtsAlwaysOnCheckBox.Checked = My.Settings.RTS_preset
        DtrAlwaysOnCheckBox.Checked = My.Settings.DTR_preset
        ' The Cur fields get the distinct numbers 1 to 9 in groups of three (frequency, gain,
        ' bandwidth) for low, mid and high in turn.
        CurFreqL = 1
        CurGainL = 2
        CurBndwL = 3
        CurFreqM = 4
        CurGainM = 5
        CurBndwM = 6
        CurFreqH = 7
        CurGainH = 8
        CurBndwH = 9
        Xa = 0
        Xb = 0
        Xc = 0
        ' The counter starts at 0.
        ReadRtxStatusCounter = 0
        ' FoundEOM starts false and FmStartFrequencyKHz at 500, along with the counter reset
        ' above.
        FoundEOM = False
        FmStartFrequencyKHz = 500
    End Sub
End Class
