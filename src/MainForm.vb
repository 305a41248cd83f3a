' Declares the main window's form class: WithEvents fields for its trackbars, buttons, radio
' buttons, labels, group boxes, progress bars, a rich text box and two ZedGraph graph controls,
' followed by private state fields. Most state fields are strings with a Cat prefix. The rest are
' Integer, Byte, Single and Boolean fields named for frequencies, gains, bandwidths, band limits,
' knob steps and offsets. Three delegate types take a progress position, a frequency string or a
' graph point. No member here runs code, so every field starts at its language default: Nothing
' for strings and controls, 0 for numbers and False for booleans.
Imports System.IO.Ports
Imports System.Threading
Imports ZedGraph
Imports System.ComponentModel
Imports SpeechLib
Imports ExtendedDotNET.Controls.Progress
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Richiesto da Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is declared WithEvents, so methods can bind to its events with Handles
    ''' clauses. Assigning a different control to one of these fields detaches those handlers from
    ''' the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents LsbRxCarrierTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents UsbRxCarrierTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBox31 As System.Windows.Forms.GroupBox
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents BwWidthTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents BwShiftTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ZedGraphControl draws curves from point lists; the AddGraphPointOnForm delegate below
    ''' takes one of these controls together with an IPointListEdit.
    ''' </summary>
    Friend WithEvents BwGraph As ZedGraph.ZedGraphControl
    Friend WithEvents ContGraph As ZedGraph.ZedGraphControl
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents WidthShiftRestoreButton As System.Windows.Forms.Button
    Friend WithEvents IfModeButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents CustomRxFilterGroup As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The nine CustomWidthButton fields are declared out of numeric order; declaration order has
    ''' no effect on layout or tab order, which come from each control's own properties.
    ''' </summary>
    Friend WithEvents CustomWidthButton9 As System.Windows.Forms.Button
    Friend WithEvents CustomWidthButton6 As System.Windows.Forms.Button
    Friend WithEvents NotImplementedLabel As System.Windows.Forms.Label
    Friend WithEvents CustomWidthButton3 As System.Windows.Forms.Button
    Friend WithEvents CustomWidthButton8 As System.Windows.Forms.Button
    Friend WithEvents CustomWidthButton5 As System.Windows.Forms.Button
    Friend WithEvents CustomWidthButton2 As System.Windows.Forms.Button
    Friend WithEvents CustomWidthButton7 As System.Windows.Forms.Button
    Friend WithEvents CustomWidthButton4 As System.Windows.Forms.Button
    Friend WithEvents CustomWidthButton1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents AfTrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents ContourGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ContourResetButton As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents RxStoreAButton As System.Windows.Forms.Button
    Friend WithEvents RxLoadDButton As System.Windows.Forms.Button
    Friend WithEvents RxStoreBButton As System.Windows.Forms.Button
    Friend WithEvents RxLoadCButton As System.Windows.Forms.Button
    Friend WithEvents RxStoreCButton As System.Windows.Forms.Button
    Friend WithEvents RxLoadBButton As System.Windows.Forms.Button
    Friend WithEvents RxStoreDButton As System.Windows.Forms.Button
    Friend WithEvents RxLoadAButton As System.Windows.Forms.Button
    Friend WithEvents ContourOnOffButton As System.Windows.Forms.RadioButton
    Friend WithEvents DisplayContourFreq As System.Windows.Forms.Label
    Friend WithEvents LabelFreqContour As System.Windows.Forms.Label
    Friend WithEvents DisplayContourGain As System.Windows.Forms.Label
    Friend WithEvents LabelGainContour As System.Windows.Forms.Label
    Friend WithEvents DisplayContourQ As System.Windows.Forms.Label
    Friend WithEvents LabelQContour As System.Windows.Forms.Label
    Friend WithEvents TrackBarContourFreq As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBarContourGain As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBarContourQ As System.Windows.Forms.TrackBar
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents BeepLvlGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents BeepLevelTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents PowerDownGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents OffButton As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents DvMem2Button As System.Windows.Forms.Button
    Friend WithEvents DvMem3Button As System.Windows.Forms.Button
    Friend WithEvents DvMem4Button As System.Windows.Forms.Button
    Friend WithEvents DvMem5Button As System.Windows.Forms.Button
    Friend WithEvents RoofGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents RoofButton As System.Windows.Forms.Button
    Friend WithEvents VfoDisplayGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ModeGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents RttylButton As System.Windows.Forms.Button
    Friend WithEvents LsbButton As System.Windows.Forms.Button
    Friend WithEvents FmnButton As System.Windows.Forms.Button
    Friend WithEvents UsbButton As System.Windows.Forms.Button
    Friend WithEvents PktfButton As System.Windows.Forms.Button
    Friend WithEvents Cw1Button As System.Windows.Forms.Button
    Friend WithEvents PktlButton As System.Windows.Forms.Button
    Friend WithEvents Cw2Button As System.Windows.Forms.Button
    Friend WithEvents PktuButton As System.Windows.Forms.Button
    Friend WithEvents AmButton As System.Windows.Forms.Button
    Friend WithEvents RttyuButton As System.Windows.Forms.Button
    Friend WithEvents FmButton As System.Windows.Forms.Button
    Friend WithEvents FullUpdateButton As System.Windows.Forms.Button
    Friend WithEvents LockButton As System.Windows.Forms.Button
    Friend WithEvents SwrLabel As System.Windows.Forms.Label
    Friend WithEvents PoLabel As System.Windows.Forms.Label
    Friend WithEvents AlcLabel As System.Windows.Forms.Label
    Friend WithEvents CompLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' A ProgressBar rejects a Value outside Minimum..Maximum (0..100 by default) with
    ''' ArgumentOutOfRangeException, so a reading must be scaled or clamped into that range before
    ''' it is shown.
    ''' </summary>
    Friend WithEvents SwrProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents PoProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents AlcProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents ComProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents FastButton As System.Windows.Forms.Button
    Friend WithEvents SmeterLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' The same range rule holds for SmeterBar: with the default 0..100 scale, a Value of 120
    ''' throws instead of filling the bar.
    ''' </summary>
    Friend WithEvents SmeterBar As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' Being a RichTextBox rather than a Label, FrequencyText can show text in more than one font
    ''' or colour and can be edited unless it is set read-only.
    ''' </summary>
    Friend WithEvents FrequencyText As System.Windows.Forms.RichTextBox
    Friend WithEvents FreqDispRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents BandGroupBox As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A TrackBar also throws ArgumentOutOfRangeException when Value is set outside
    ''' Minimum..Maximum; this applies to every TrackBar field on the form.
    ''' </summary>
    Friend WithEvents FineTuneTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents BandUpButton As System.Windows.Forms.Button
    Friend WithEvents TuneTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents BandDownButton As System.Windows.Forms.Button
    Friend WithEvents RFgroup As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RfLabel As System.Windows.Forms.Label
    Friend WithEvents RfTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents ProcLevelCursor As System.Windows.Forms.TrackBar
    Friend WithEvents ProcessorLevelRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents MicGainRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents MicGainCursor As System.Windows.Forms.TrackBar
    Friend WithEvents MicGainLabel As System.Windows.Forms.Label
    Friend WithEvents ProcLvlLabel As System.Windows.Forms.Label
    Friend WithEvents SSBrxDsp As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents SharpButton As System.Windows.Forms.Button
    Friend WithEvents SoftButton As System.Windows.Forms.Button
    Friend WithEvents GentleButton As System.Windows.Forms.Button

#Region "Variables"

    ''' <summary>
    ''' These strings stay Nothing until they are assigned. The &amp; operator treats Nothing as an
    ''' empty string, but calling an instance member such as Length or Substring on it throws
    ''' NullReferenceException.
    ''' </summary>
    Private AlsaRiaVersion As String
    Private CurDir As String
    Private CurUsr As String
#End Region
    ''' <summary>
    ''' Byte fields hold 0..255, and VB checks integer overflow by default. For example, with
    ''' MaxAmplitude = 250, adding 10 throws OverflowException instead of wrapping to 4.
    ''' </summary>
    Private MaxAmplitude As Byte
    Private Y0 As Byte
    Private Freq1 As Integer
    Private Freq2 As Integer
    Private Freq3 As Integer
    Private X As Byte
    ''' <summary>
    ''' Single keeps fractional positions that the Byte X, Xoffset and Yoffset fields cannot hold; a
    ''' Single converts to Byte with rounding and throws OverflowException outside 0..255.
    ''' </summary>
    Private Xa As Single
    Private Xb As Single
    Private Xc As Single
    Private Xoffset As Byte
    Private Yoffset As Byte
    Private CwBankInUse As Byte
    ''' <summary>
    ''' Cat-prefixed fields are plain strings, so any numeric use needs a conversion. CInt on a
    ''' non-numeric text throws InvalidCastException, and CInt on Nothing returns 0.
    ''' </summary>
    Private CatFreqLow As String
    Private CatFreqMid As String
    Private CatFreqHig As String
    Private CatGainLow As String
    Private CatGainMid As String
    Private CatGainHig As String
    Private CatBndwLow As String
    Private CatBndwMid As String
    Private CatBndwHig As String
    Private CatConGain As String
    Private CatConBndw As String
    Private CatPassBnd As String
    Private CatDvTxLvl As String
    Private CatDvPlyLvl As String
    Private CatAgcFasD As String
    Private CatAgcFasP As String
    Private CatAgcMidD As String
    Private CatAgcMidP As String
    Private CatAgcSloD As String
    Private CatAgcSloP As String
    Private CatAgcDelay As String
    Private CatAgcPeak As String
    Private CatBkinType As String
    Private CatContestNum As String
    Private CatCwWeight As String
    Private CatQskTime As String
    Private CatCwMem1Type As String
    Private CatCwMem2Type As String
    Private CatCwMem3Type As String
    Private CatCwMem4Type As String
    Private CatCwMem5Type As String
    Private CatCwDispFreq As String
    Private CatCwFrontJack As String
    Private CatCwFrontWire As String
    Private CatCwRearJack As String
    Private CatCwRearWire As String
    Private CatSmeterHold As String
    Private CatBeepLvl As String
    Private CatDataInLvl As String
    Private CatDataOutLvl As String
    Private CatDataVoxDel As String
    Private CatDataVoxGain As String
    Private CatRttyOutLvl As String
    Private CatRttyTxPol As String
    Private CatRttyRxPol As String
    Private CatRttyTones As String
    Private CatRttyShift As String
    Private CatVoxOperation As String
    Private CatPktOffset As String
    Private CatPktCarrier As String
    Private CatLsbRxCarrier As String
    Private CatUsbRxCarrier As String
    Private CatVoxAnti As String
    Private CatDialStep As String
    Private CatAntLogic As String
    Private CatTxTimeOut As String
    Private CatTuningIndicator As String
    Private CatQuickSplitOffset As String
    Private CurrentRtx As String
    Private ContourFreq As String
    Private ContourGain As String
    Private ContourQ As String
    ''' <summary>
    ''' MyPassBand is a Byte, so it cannot hold a negative value or one above 255.
    ''' </summary>
    Private MyPassBand As Byte
    Private CurFreqL As Integer
    Private CurFreqM As Integer
    Private CurFreqH As Integer
    Private CurGainL As Integer
    Private CurGainM As Integer
    Private CurGainH As Integer
    Private CurBndwL As Integer
    Private CurBndwM As Integer
    Private CurBndwH As Integer
    Private Volume As Byte
    ''' <summary>
    ''' FoundEOM starts False; a Boolean field keeps its value between calls until code resets it.
    ''' </summary>
    Private FoundEOM As Boolean
    Private Cycle As Byte
    ''' <summary>
    ''' A delegate of these types can wrap a method passed to Control.Invoke or BeginInvoke, which
    ''' run it on the thread that created the form. Windows Forms controls may only be changed from
    ''' that thread.
    ''' </summary>
    Delegate Sub SetProgBarOnForm(ByVal Pos As Byte, ByVal MaxScale As Byte)
    Delegate Sub SetFmFreqOnForm(ByVal Frq As String)
    ''' <summary>
    ''' The signature carries the target graph, its editable point list and one X/Y pair, so a
    ''' single method can append to any curve on any ZedGraphControl.
    ''' </summary>
    Delegate Sub AddGraphPointOnForm(ByVal Graph As ZedGraphControl, ByVal List As IPointListEdit, ByVal X As Double, ByVal Y As Double)
    ''' <summary>
    ''' The KHz suffix fixes the unit: 7,050 here would mean 7.05 MHz.
    ''' </summary>
    Private FmStartFrequencyKHz As Integer
    ''' <summary>
    ''' As a Byte, a counter that is only incremented throws OverflowException on the step from 255
    ''' to 256 unless it is reset first.
    ''' </summary>
    Private ReadRtxStatusCounter As Byte
    Private TraceAcat As String
    Private TraceBcat As String
    Private PeakHold As Byte
    Private BandSpeed As Byte
    ''' <summary>
    ''' The numeric band limits are Integers, while BandLowerLimitSwr and BandHigerLimitSwr below
    ''' are Strings, so comparing the two kinds needs an explicit conversion.
    ''' </summary>
    Private BandLowerLimit As Integer
    Private BandHigerLimit As Integer

    Private BandStartScan As String
    Private BandStopScan As String
    Private Band As String
    Private BandLowerLimitSwr As String
    Private BandHigerLimitSwr As String
    ''' <summary>
    ''' EncoderStep, CatDialKnobStep and CurrentKnobStep are strings, while KnobStep below is an
    ''' Integer.
    ''' </summary>
    Private EncoderStep As String
    Private CatDialKnobStep As String
    Private CurrentFastSwitch As String
    Private CurrentKnobStep As String
    Private CurrentMode As String
    Private CurrentFreq As String
    Private CurrentFreqOnPan As String
    ''' <summary>
    ''' GotoButtonPressed starts False and stays set until code clears it.
    ''' </summary>
    Private GotoButtonPressed As Boolean
    ''' <summary>
    ''' Knob1 and Knob2 are Integers, so their difference can be negative; this is not possible with
    ''' the Byte fields above.
    ''' </summary>
    Private Knob1 As Integer
    Private Knob2 As Integer
    Private KnobStep As Integer
    Private Web1 As String

    Private SelectedEqCurve As Byte
    ''' <summary>
    ''' MouseQstart and FaderQstart are Integers, so they can hold negative positions, which the
    ''' Byte fields cannot.
    ''' </summary>
    Private MouseQstart As Integer
    Private FaderQstart As Integer
    ''' <summary>
    ''' Offset1 and Offset2 are signed Integers defaulting to 0, so a negative offset needs no
    ''' special encoding.
    ''' </summary>
    Private Offset1 As Integer
    Private Offset2 As Integer
End Class
