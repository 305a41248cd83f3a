Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Public vox As SpeechLib.SpVoiceClass = New SpeechLib.SpVoiceClass()
    Public RateOfSpeech As Integer = 1
    Public Memory(40, 21) As Integer
    Public MemoryName(40) As String
    Public CwMemoryBank(5, 5) As String
    Public RS232 As System.IO.Ports.SerialPort = New System.IO.Ports.SerialPort()
    Public ContourPreset(4) As String
    Public FT2KMenu(232) As FtMenu
    Public SixtyChannel(18) As SixtyChan
    Public FtOnFly(4) As FtCur
    Public isDragPoint As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PowerButton = New System.Windows.Forms.Button()
        Me.ChangeRtxButton = New System.Windows.Forms.Button()
        Me.FT950Picture = New System.Windows.Forms.PictureBox()
        Me.AboutButton = New System.Windows.Forms.Button()
        Me.MicEqTitleLabel = New System.Windows.Forms.Label()
        Me.SerialProtocolGroup = New System.Windows.Forms.GroupBox()
        Me.StopBitRadioButton2 = New System.Windows.Forms.RadioButton()
        Me.StopBitRadioButton1 = New System.Windows.Forms.RadioButton()
        Me.HandShakePanel = New System.Windows.Forms.Panel()
        Me.HandshakeOffRadioButton = New System.Windows.Forms.RadioButton()
        Me.HandshakeOnRadioButton = New System.Windows.Forms.RadioButton()
        Me.RtsDtrPanel = New System.Windows.Forms.Panel()
        Me.DtrAlwaysOnCheckBox = New System.Windows.Forms.CheckBox()
        Me.RtsAlwaysOnCheckBox = New System.Windows.Forms.CheckBox()
        Me.MicEqVersionLabel = New System.Windows.Forms.Label()
        Me.ButtonConnect = New System.Windows.Forms.Button()
        Me.PortSetupGroup = New System.Windows.Forms.GroupBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.BaudRateLabel = New System.Windows.Forms.Label()
        Me.ComPortLabel = New System.Windows.Forms.Label()
        Me.FT2000Picture = New System.Windows.Forms.PictureBox()
        Me.ExitButton3 = New System.Windows.Forms.Button()
        Me.IntroLabel = New System.Windows.Forms.Label()
        Me.UserGuideButton = New System.Windows.Forms.Button()
        Me.FT2000DPicture = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker3 = New System.ComponentModel.BackgroundWorker()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.OnScreenEditHelpButton = New System.Windows.Forms.Button()
        Me.EqGraph = New ZedGraph.ZedGraphControl()
        Me.MicSelGroupBox = New System.Windows.Forms.GroupBox()
        Me.MicNoneButton = New System.Windows.Forms.Button()
        Me.MicSelLabel = New System.Windows.Forms.Label()
        Me.MicBackButton = New System.Windows.Forms.Button()
        Me.MicFrontButton = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ProcLevelCursor2 = New System.Windows.Forms.TrackBar()
        Me.ProcessorLevelRadioButton2 = New ToggleRadioButton()
        Me.MicGainRadioButton2 = New ToggleRadioButton()
        Me.MicGainCursor2 = New System.Windows.Forms.TrackBar()
        Me.MiGainLabel2 = New System.Windows.Forms.Label()
        Me.ProcLevelLabel2 = New System.Windows.Forms.Label()
        Me.EqualizerGroup = New System.Windows.Forms.GroupBox()
        Me.LabelQhigh = New System.Windows.Forms.Label()
        Me.LabelQmid = New System.Windows.Forms.Label()
        Me.LabelQlow = New System.Windows.Forms.Label()
        Me.LabelGainHigh = New System.Windows.Forms.Label()
        Me.LabelGainMid = New System.Windows.Forms.Label()
        Me.LabelGainLow = New System.Windows.Forms.Label()
        Me.LabelFreqHigh = New System.Windows.Forms.Label()
        Me.LabelFreqMid = New System.Windows.Forms.Label()
        Me.LabelFreqLow = New System.Windows.Forms.Label()
        Me.DisplayHighQ = New System.Windows.Forms.Label()
        Me.DisplayMidQ = New System.Windows.Forms.Label()
        Me.DisplayLowQ = New System.Windows.Forms.Label()
        Me.DisplayHighGain = New System.Windows.Forms.Label()
        Me.DisplayMidGain = New System.Windows.Forms.Label()
        Me.DisplayLowGain = New System.Windows.Forms.Label()
        Me.DisplayHighFreq = New System.Windows.Forms.Label()
        Me.DisplayMidFreq = New System.Windows.Forms.Label()
        Me.DisplayLowFreq = New System.Windows.Forms.Label()
        Me.TrackBarQhigh = New System.Windows.Forms.TrackBar()
        Me.TrackBarGainHigh = New System.Windows.Forms.TrackBar()
        Me.TrackBarFreqHigh = New System.Windows.Forms.TrackBar()
        Me.TrackBarQmid = New System.Windows.Forms.TrackBar()
        Me.TrackBarGainMid = New System.Windows.Forms.TrackBar()
        Me.TrackBarFreqMid = New System.Windows.Forms.TrackBar()
        Me.TrackBarQlow = New System.Windows.Forms.TrackBar()
        Me.TrackBarGainLow = New System.Windows.Forms.TrackBar()
        Me.TrackBarFreqLow = New System.Windows.Forms.TrackBar()
        Me.EqOffGroupBox = New System.Windows.Forms.GroupBox()
        Me.EqualizerOffButton = New System.Windows.Forms.Button()
        Me.MemoriesGroup = New System.Windows.Forms.GroupBox()
        Me.MemoryNameTextBox = New System.Windows.Forms.TextBox()
        Me.LoadButton = New System.Windows.Forms.Button()
        Me.UpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.AutoLoadCheckBox = New System.Windows.Forms.CheckBox()
        Me.SendGroup = New System.Windows.Forms.GroupBox()
        Me.RealTimeLabel = New System.Windows.Forms.Label()
        Me.SEND_Button = New System.Windows.Forms.Button()
        Me.RealTimeOFFRadioButton = New System.Windows.Forms.RadioButton()
        Me.RealTimeONRadioButton = New System.Windows.Forms.RadioButton()
        Me.MainViewGroup = New System.Windows.Forms.GroupBox()
        Me.SwitchToEqualizerButton = New System.Windows.Forms.Button()
        Me.SwitchToProcEquButton = New System.Windows.Forms.Button()
        Me.TxGroup = New System.Windows.Forms.GroupBox()
        Me.MonitorRadioButton = New ToggleRadioButton()
        Me.MoxRadioButton = New ToggleRadioButton()
        Me.TxBandwidthGroup = New System.Windows.Forms.GroupBox()
        Me.Button_0003000 = New System.Windows.Forms.Button()
        Me.Button_4002600 = New System.Windows.Forms.Button()
        Me.Button_3002700 = New System.Windows.Forms.Button()
        Me.Button_2002800 = New System.Windows.Forms.Button()
        Me.Button_1002900 = New System.Windows.Forms.Button()
        Me.Button_0503000 = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox33 = New System.Windows.Forms.GroupBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.LsbRxCarrierLabel = New System.Windows.Forms.Label()
        Me.UsbRxCarrierLabel = New System.Windows.Forms.Label()
        Me.LsbRxCarrierTrackBar = New System.Windows.Forms.TrackBar()
        Me.UsbRxCarrierTrackBar = New System.Windows.Forms.TrackBar()
        Me.GroupBox31 = New System.Windows.Forms.GroupBox()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.BwWidthTrackBar = New System.Windows.Forms.TrackBar()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.BwShiftTrackBar = New System.Windows.Forms.TrackBar()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.BwGraph = New ZedGraph.ZedGraphControl()
        Me.ContGraph = New ZedGraph.ZedGraphControl()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.WidthShiftRestoreButton = New System.Windows.Forms.Button()
        Me.IfModeButton2 = New ToggleRadioButton()
        Me.CustomRxFilterGroup = New System.Windows.Forms.GroupBox()
        Me.CustomWidthButton9 = New System.Windows.Forms.Button()
        Me.CustomWidthButton6 = New System.Windows.Forms.Button()
        Me.NotImplementedLabel = New System.Windows.Forms.Label()
        Me.CustomWidthButton3 = New System.Windows.Forms.Button()
        Me.CustomWidthButton8 = New System.Windows.Forms.Button()
        Me.CustomWidthButton5 = New System.Windows.Forms.Button()
        Me.CustomWidthButton2 = New System.Windows.Forms.Button()
        Me.CustomWidthButton7 = New System.Windows.Forms.Button()
        Me.CustomWidthButton4 = New System.Windows.Forms.Button()
        Me.CustomWidthButton1 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.AfTrackBar2 = New System.Windows.Forms.TrackBar()
        Me.ContourGroupBox = New System.Windows.Forms.GroupBox()
        Me.ContourResetButton = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.RxStoreAButton = New System.Windows.Forms.Button()
        Me.RxLoadDButton = New System.Windows.Forms.Button()
        Me.RxStoreBButton = New System.Windows.Forms.Button()
        Me.RxLoadCButton = New System.Windows.Forms.Button()
        Me.RxStoreCButton = New System.Windows.Forms.Button()
        Me.RxLoadBButton = New System.Windows.Forms.Button()
        Me.RxStoreDButton = New System.Windows.Forms.Button()
        Me.RxLoadAButton = New System.Windows.Forms.Button()
        Me.ContourOnOffButton = New ToggleRadioButton()
        Me.DisplayContourFreq = New System.Windows.Forms.Label()
        Me.LabelFreqContour = New System.Windows.Forms.Label()
        Me.DisplayContourGain = New System.Windows.Forms.Label()
        Me.LabelGainContour = New System.Windows.Forms.Label()
        Me.DisplayContourQ = New System.Windows.Forms.Label()
        Me.LabelQContour = New System.Windows.Forms.Label()
        Me.TrackBarContourFreq = New System.Windows.Forms.TrackBar()
        Me.TrackBarContourGain = New System.Windows.Forms.TrackBar()
        Me.TrackBarContourQ = New System.Windows.Forms.TrackBar()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.BeepLvlGroupBox = New System.Windows.Forms.GroupBox()
        Me.BeepLevelTrackBar = New System.Windows.Forms.TrackBar()
        Me.PowerDownGroupBox = New System.Windows.Forms.GroupBox()
        Me.OffButton = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.DvMem2Button = New System.Windows.Forms.Button()
        Me.DvMem3Button = New System.Windows.Forms.Button()
        Me.DvMem4Button = New System.Windows.Forms.Button()
        Me.DvMem5Button = New System.Windows.Forms.Button()
        Me.RoofGroupBox = New System.Windows.Forms.GroupBox()
        Me.RoofButton = New System.Windows.Forms.Button()
        Me.VfoDisplayGroup = New System.Windows.Forms.GroupBox()
        Me.ModeGroupBox = New System.Windows.Forms.GroupBox()
        Me.RttylButton = New System.Windows.Forms.Button()
        Me.LsbButton = New System.Windows.Forms.Button()
        Me.FmnButton = New System.Windows.Forms.Button()
        Me.UsbButton = New System.Windows.Forms.Button()
        Me.PktfButton = New System.Windows.Forms.Button()
        Me.Cw1Button = New System.Windows.Forms.Button()
        Me.PktlButton = New System.Windows.Forms.Button()
        Me.Cw2Button = New System.Windows.Forms.Button()
        Me.PktuButton = New System.Windows.Forms.Button()
        Me.AmButton = New System.Windows.Forms.Button()
        Me.RttyuButton = New System.Windows.Forms.Button()
        Me.FmButton = New System.Windows.Forms.Button()
        Me.FullUpdateButton = New System.Windows.Forms.Button()
        Me.LockButton = New System.Windows.Forms.Button()
        Me.SwrLabel = New System.Windows.Forms.Label()
        Me.PoLabel = New System.Windows.Forms.Label()
        Me.AlcLabel = New System.Windows.Forms.Label()
        Me.CompLabel = New System.Windows.Forms.Label()
        Me.SwrProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.PoProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.AlcProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.ComProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.FastButton = New System.Windows.Forms.Button()
        Me.SmeterLabel = New System.Windows.Forms.Label()
        Me.SmeterBar = New System.Windows.Forms.ProgressBar()
        Me.FrequencyText = New System.Windows.Forms.RichTextBox()
        Me.FreqDispRadioButton = New ToggleRadioButton()
        Me.BandGroupBox = New System.Windows.Forms.GroupBox()
        Me.FineTuneTrackBar = New System.Windows.Forms.TrackBar()
        Me.BandUpButton = New System.Windows.Forms.Button()
        Me.TuneTrackBar = New System.Windows.Forms.TrackBar()
        Me.BandDownButton = New System.Windows.Forms.Button()
        Me.RFgroup = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RfLabel = New System.Windows.Forms.Label()
        Me.RfTrackBar = New System.Windows.Forms.TrackBar()
        Me.ProcLevelCursor = New System.Windows.Forms.TrackBar()
        Me.ProcessorLevelRadioButton = New ToggleRadioButton()
        Me.MicGainRadioButton = New ToggleRadioButton()
        Me.MicGainCursor = New System.Windows.Forms.TrackBar()
        Me.MicGainLabel = New System.Windows.Forms.Label()
        Me.ProcLvlLabel = New System.Windows.Forms.Label()
        Me.SSBrxDsp = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SharpButton = New System.Windows.Forms.Button()
        Me.SoftButton = New System.Windows.Forms.Button()
        Me.GentleButton = New System.Windows.Forms.Button()
        Me.RfGainTrackBar = New System.Windows.Forms.TrackBar()
        Me.DimGroupBox = New System.Windows.Forms.GroupBox()
        Me.DimLabel2 = New System.Windows.Forms.Label()
        Me.DimLabel1 = New System.Windows.Forms.Label()
        Me.DimDispTrackBar = New System.Windows.Forms.TrackBar()
        Me.DimMeterTrackBar = New System.Windows.Forms.TrackBar()
        Me.DimButton = New System.Windows.Forms.Button()
        Me.AntGroupBox = New System.Windows.Forms.GroupBox()
        Me.AtuOnOffButton = New System.Windows.Forms.Button()
        Me.AtuButton = New System.Windows.Forms.Button()
        Me.Antenna2Button = New System.Windows.Forms.Button()
        Me.Antenna1Button = New System.Windows.Forms.Button()
        Me.TXGroup2 = New System.Windows.Forms.GroupBox()
        Me.MonitorTrackBar = New System.Windows.Forms.TrackBar()
        Me.VoxButton = New System.Windows.Forms.Button()
        Me.MoxRadioButton2 = New ToggleRadioButton()
        Me.MonitorRadioButton2 = New ToggleRadioButton()
        Me.DspGroup = New System.Windows.Forms.GroupBox()
        Me.AfRadioButton = New ToggleRadioButton()
        Me.NbWidthRadioButton = New ToggleRadioButton()
        Me.NbRadioButton = New ToggleRadioButton()
        Me.NbTrackBar = New System.Windows.Forms.TrackBar()
        Me.NotchWidthRadioButton = New ToggleRadioButton()
        Me.AfTrackBar = New System.Windows.Forms.TrackBar()
        Me.NotchTrackBar = New System.Windows.Forms.TrackBar()
        Me.NotchRadioButton = New ToggleRadioButton()
        Me.DnrRadioButton = New ToggleRadioButton()
        Me.DnrTrackBar = New System.Windows.Forms.TrackBar()
        Me.DnfRadioButton = New ToggleRadioButton()
        Me.AgcGroupBox = New System.Windows.Forms.GroupBox()
        Me.OffAgcButton = New System.Windows.Forms.Button()
        Me.AgcCurveRadioButton = New ToggleRadioButton()
        Me.FastAgcButton = New System.Windows.Forms.Button()
        Me.MidAgcButton = New System.Windows.Forms.Button()
        Me.SlowAgcButton = New System.Windows.Forms.Button()
        Me.AgcPeakLabel = New System.Windows.Forms.Label()
        Me.AgcLabel2 = New System.Windows.Forms.Label()
        Me.AgcDelayLabel = New System.Windows.Forms.Label()
        Me.AgcLabel1 = New System.Windows.Forms.Label()
        Me.AgcDelayTrackBar = New System.Windows.Forms.TrackBar()
        Me.AgcPeakTrackBar = New System.Windows.Forms.TrackBar()
        Me.VoicePlaybackGroup = New System.Windows.Forms.GroupBox()
        Me.VoiceDelay = New System.Windows.Forms.NumericUpDown()
        Me.AbortRepeatButton = New System.Windows.Forms.Button()
        Me.TxPlyRadioButton = New ToggleRadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.VoiceProgressBar = New System.Windows.Forms.ProgressBar()
        Me.VoiceSelector = New System.Windows.Forms.NumericUpDown()
        Me.RptRadioButton = New ToggleRadioButton()
        Me.BKINRadioButton = New ToggleRadioButton()
        Me.TrackBar15 = New System.Windows.Forms.TrackBar()
        Me.DvMem1Button = New System.Windows.Forms.Button()
        Me.MediumButton = New System.Windows.Forms.Button()
        Me.SteepButton = New System.Windows.Forms.Button()
        Me.AttGroupBox = New System.Windows.Forms.GroupBox()
        Me.AttButton = New System.Windows.Forms.Button()
        Me.Amp1Button = New System.Windows.Forms.Button()
        Me.Amp2Button = New System.Windows.Forms.Button()
        Me.IpoButton = New System.Windows.Forms.Button()
        Me.VrfGroupBox = New System.Windows.Forms.GroupBox()
        Me.VrfProgressBar = New System.Windows.Forms.ProgressBar()
        Me.VrfSubButton = New System.Windows.Forms.Button()
        Me.VrfAddButton = New System.Windows.Forms.Button()
        Me.VrfRadioButton = New ToggleRadioButton()
        Me.IFGroup = New System.Windows.Forms.GroupBox()
        Me.IfModeButton = New ToggleRadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.WidthLabel = New System.Windows.Forms.Label()
        Me.ShiftLabel = New System.Windows.Forms.Label()
        Me.ShiftTrackBar = New System.Windows.Forms.TrackBar()
        Me.WidthTrackBar = New System.Windows.Forms.TrackBar()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.BeaconGroupBox = New System.Windows.Forms.GroupBox()
        Me.CwBeaconSec = New System.Windows.Forms.NumericUpDown()
        Me.CwBfoGroupBox = New System.Windows.Forms.GroupBox()
        Me.CwAutoBfoButton = New System.Windows.Forms.Button()
        Me.CwLsbBfoButton = New System.Windows.Forms.Button()
        Me.CwUsbBfoButton = New System.Windows.Forms.Button()
        Me.CwRxDspGroupBox = New System.Windows.Forms.GroupBox()
        Me.CwSlopeLabel = New System.Windows.Forms.Label()
        Me.CwShapeLabel = New System.Windows.Forms.Label()
        Me.CwSharpButton = New System.Windows.Forms.Button()
        Me.CwSoftButton = New System.Windows.Forms.Button()
        Me.CwGentleButton = New System.Windows.Forms.Button()
        Me.CwMediumButton = New System.Windows.Forms.Button()
        Me.CwSteepButton = New System.Windows.Forms.Button()
        Me.GroupBox29 = New System.Windows.Forms.GroupBox()
        Me.MonitorRadioButton3 = New ToggleRadioButton()
        Me.RearJackGroupBox = New System.Windows.Forms.GroupBox()
        Me.RearJackButton0 = New System.Windows.Forms.Button()
        Me.RearJackButton5 = New System.Windows.Forms.Button()
        Me.RearJackButton2 = New System.Windows.Forms.Button()
        Me.RearJackButton4 = New System.Windows.Forms.Button()
        Me.RearJackButton3 = New System.Windows.Forms.Button()
        Me.RearJackButton1 = New System.Windows.Forms.Button()
        Me.FrontJackGroupBox = New System.Windows.Forms.GroupBox()
        Me.FrontJackButton0 = New System.Windows.Forms.Button()
        Me.FrontJackButton5 = New System.Windows.Forms.Button()
        Me.FrontJackButton2 = New System.Windows.Forms.Button()
        Me.FrontJackButton4 = New System.Windows.Forms.Button()
        Me.FrontJackButton3 = New System.Windows.Forms.Button()
        Me.FrontJackButton1 = New System.Windows.Forms.Button()
        Me.CwReadoutGroupBox = New System.Windows.Forms.GroupBox()
        Me.CwPitchDispButton = New System.Windows.Forms.Button()
        Me.CwFreqDispButton = New System.Windows.Forms.Button()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.ProsignButton = New System.Windows.Forms.Button()
        Me.CwCodeButton = New System.Windows.Forms.Button()
        Me.SendCwMemGroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CwStoreAllButton = New System.Windows.Forms.Button()
        Me.BankGroupBox = New System.Windows.Forms.GroupBox()
        Me.CwRtxBankButton = New System.Windows.Forms.Button()
        Me.BankAButton = New System.Windows.Forms.Button()
        Me.StoreEButton = New System.Windows.Forms.Button()
        Me.BankBButton = New System.Windows.Forms.Button()
        Me.StoreDButton = New System.Windows.Forms.Button()
        Me.BankCButton = New System.Windows.Forms.Button()
        Me.StoreCButton = New System.Windows.Forms.Button()
        Me.BankDButton = New System.Windows.Forms.Button()
        Me.StoreBButton = New System.Windows.Forms.Button()
        Me.BankEButton = New System.Windows.Forms.Button()
        Me.StoreAButton = New System.Windows.Forms.Button()
        Me.CwModeGroupBox = New System.Windows.Forms.GroupBox()
        Me.CwNButton = New System.Windows.Forms.Button()
        Me.CwRButton = New System.Windows.Forms.Button()
        Me.CwSpotCheckBox = New System.Windows.Forms.CheckBox()
        Me.TimingGroupBox = New System.Windows.Forms.GroupBox()
        Me.CarrierLabel = New System.Windows.Forms.Label()
        Me.QskLabel = New System.Windows.Forms.Label()
        Me.CarrierWaveShapeTrackBar = New System.Windows.Forms.TrackBar()
        Me.QskDelLabel = New System.Windows.Forms.Label()
        Me.QskTrackBar = New System.Windows.Forms.TrackBar()
        Me.CarrierWaveLabel = New System.Windows.Forms.Label()
        Me.KeyerGroupBox = New System.Windows.Forms.GroupBox()
        Me.BkInTypeButton = New System.Windows.Forms.Button()
        Me.KeyerButton = New System.Windows.Forms.Button()
        Me.BreakInButton = New System.Windows.Forms.Button()
        Me.ContestGroupBox = New System.Windows.Forms.GroupBox()
        Me.CwNumUpDown = New System.Windows.Forms.NumericUpDown()
        Me.CwAutoRefreshButton = New System.Windows.Forms.Button()
        Me.KeyerMemoriesGroupBox = New System.Windows.Forms.GroupBox()
        Me.CwMessage1 = New System.Windows.Forms.MaskedTextBox()
        Me.CwStoreButton1 = New System.Windows.Forms.Button()
        Me.CwPlayButton5 = New System.Windows.Forms.Button()
        Me.CwPlayButton1 = New System.Windows.Forms.Button()
        Me.CwPlayButton4 = New System.Windows.Forms.Button()
        Me.CwMessage2 = New System.Windows.Forms.MaskedTextBox()
        Me.CwPlayButton3 = New System.Windows.Forms.Button()
        Me.CwMessage3 = New System.Windows.Forms.MaskedTextBox()
        Me.CwPlayButton2 = New System.Windows.Forms.Button()
        Me.CwMessage4 = New System.Windows.Forms.MaskedTextBox()
        Me.CwStoreButton5 = New System.Windows.Forms.Button()
        Me.CwMessage5 = New System.Windows.Forms.MaskedTextBox()
        Me.CwStoreButton4 = New System.Windows.Forms.Button()
        Me.CwStoreButton2 = New System.Windows.Forms.Button()
        Me.CwStoreButton3 = New System.Windows.Forms.Button()
        Me.KeyerSettinGroupBox = New System.Windows.Forms.GroupBox()
        Me.CwLabel3 = New System.Windows.Forms.Label()
        Me.WeightLbl = New System.Windows.Forms.Label()
        Me.CwLabel2 = New System.Windows.Forms.Label()
        Me.WeightLabel = New System.Windows.Forms.Label()
        Me.CwLabel1 = New System.Windows.Forms.Label()
        Me.WeighthTrackBar = New System.Windows.Forms.TrackBar()
        Me.CwSpeedTrackBar = New System.Windows.Forms.TrackBar()
        Me.CwSpeedLabel = New System.Windows.Forms.Label()
        Me.CwPitchTrackBar = New System.Windows.Forms.TrackBar()
        Me.CwPitchLabel = New System.Windows.Forms.Label()
        Me.CwBreakinTimeTrackBar = New System.Windows.Forms.TrackBar()
        Me.BreakinTimeLabel = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.PdfButton = New System.Windows.Forms.Button()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.AboutButton2 = New System.Windows.Forms.Button()
        Me.ExitButton2 = New System.Windows.Forms.Button()
        Me.OffButton2 = New System.Windows.Forms.Button()
        Me.SnapGroupBox = New System.Windows.Forms.GroupBox()
        Me.LoadSnapButton = New System.Windows.Forms.Button()
        Me.SaveSnapButton = New System.Windows.Forms.Button()
        Me.SpeechGroupBox = New System.Windows.Forms.GroupBox()
        Me.LanguageButton = New System.Windows.Forms.Button()
        Me.SayLabel1 = New System.Windows.Forms.Label()
        Me.SayModeButton = New System.Windows.Forms.Button()
        Me.SaySignalButton = New System.Windows.Forms.Button()
        Me.SayFreqButton = New System.Windows.Forms.Button()
        Me.VoxOptions = New System.Windows.Forms.ComboBox()
        Me.tbarRateOfSpeech = New System.Windows.Forms.TrackBar()
        Me.SayTestButton = New System.Windows.Forms.Button()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.EmailButton = New System.Windows.Forms.Button()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.ContourToHrdButton = New System.Windows.Forms.Button()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SettingGroupBox = New System.Windows.Forms.GroupBox()
        Me.MenuProgressBar = New System.Windows.Forms.ProgressBar()
        Me.UploadButton = New System.Windows.Forms.Button()
        Me.DownloadButton = New System.Windows.Forms.Button()
        Me.MemUpDownGroupBox = New System.Windows.Forms.GroupBox()
        Me.MemReadButton = New System.Windows.Forms.Button()
        Me.MemProgressBar = New System.Windows.Forms.ProgressBar()
        Me.MemWriteButton = New System.Windows.Forms.Button()
        Me.DiskGroup = New System.Windows.Forms.GroupBox()
        Me.ExportButton = New System.Windows.Forms.Button()
        Me.ImportButton = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.HrdButton = New System.Windows.Forms.Button()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TuneIndicatorGroupBox = New System.Windows.Forms.GroupBox()
        Me.VrfPeakButton = New System.Windows.Forms.Button()
        Me.CwTuningButton = New System.Windows.Forms.Button()
        Me.ClarOffsetButton = New System.Windows.Forms.Button()
        Me.RtxDigSmetrGroupBox = New System.Windows.Forms.GroupBox()
        Me.RtxSmeterHoldButton4 = New System.Windows.Forms.Button()
        Me.RtxSmeterHoldButton3 = New System.Windows.Forms.Button()
        Me.RtxSmeterHoldButton2 = New System.Windows.Forms.Button()
        Me.RtxSmeterHoldButton1 = New System.Windows.Forms.Button()
        Me.TimeOutGroupBox = New System.Windows.Forms.GroupBox()
        Me.TimeoutButton0 = New System.Windows.Forms.Button()
        Me.TimeoutButton6 = New System.Windows.Forms.Button()
        Me.TimeoutButton5 = New System.Windows.Forms.Button()
        Me.TimeoutButton4 = New System.Windows.Forms.Button()
        Me.TimeoutButton3 = New System.Windows.Forms.Button()
        Me.TimeoutButton2 = New System.Windows.Forms.Button()
        Me.TimeoutButton1 = New System.Windows.Forms.Button()
        Me.AntennaLogicGroupBox = New System.Windows.Forms.GroupBox()
        Me.AntStackButton = New System.Windows.Forms.Button()
        Me.AntBandButton = New System.Windows.Forms.Button()
        Me.TunerMaxPwrGroupBox = New System.Windows.Forms.GroupBox()
        Me.TunerButton4 = New System.Windows.Forms.Button()
        Me.TunerButton3 = New System.Windows.Forms.Button()
        Me.TunerButton2 = New System.Windows.Forms.Button()
        Me.TunerButton1 = New System.Windows.Forms.Button()
        Me.MaxOutPwrGroupBox = New System.Windows.Forms.GroupBox()
        Me.PowerButton4 = New System.Windows.Forms.Button()
        Me.PowerButton3 = New System.Windows.Forms.Button()
        Me.PowerButton2 = New System.Windows.Forms.Button()
        Me.PowerButton1 = New System.Windows.Forms.Button()
        Me.TuningStepGroupBox = New System.Windows.Forms.GroupBox()
        Me.DialStepButton3 = New System.Windows.Forms.Button()
        Me.DialStepButton2 = New System.Windows.Forms.Button()
        Me.DialStepButton1 = New System.Windows.Forms.Button()
        Me.HeadPhonesGroupBox = New System.Windows.Forms.GroupBox()
        Me.HeadphoneButton2 = New System.Windows.Forms.Button()
        Me.HeadphoneButton1 = New System.Windows.Forms.Button()
        Me.HeadphoneButton0 = New System.Windows.Forms.Button()
        Me.VoxGroupBox = New System.Windows.Forms.GroupBox()
        Me.VoxOffButton = New System.Windows.Forms.Button()
        Me.VoxDelayLabel = New System.Windows.Forms.Label()
        Me.VoxAntiLabel = New System.Windows.Forms.Label()
        Me.VoxGainLabel = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.VoxDataButton2 = New System.Windows.Forms.Button()
        Me.VoxMicButton2 = New System.Windows.Forms.Button()
        Me.VoxDelayTrackBar = New System.Windows.Forms.TrackBar()
        Me.VoxAntiTrackBar = New System.Windows.Forms.TrackBar()
        Me.VoxGainTrackBar = New System.Windows.Forms.TrackBar()
        Me.VoxOnButton = New System.Windows.Forms.Button()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.OffsetCarrierGroupBox = New System.Windows.Forms.GroupBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.DataCarrierLabel = New System.Windows.Forms.Label()
        Me.DataOffsetLabel = New System.Windows.Forms.Label()
        Me.DataCarrierPointFrequencyTrackBar = New System.Windows.Forms.TrackBar()
        Me.DataDisplayOffsetTrackBar = New System.Windows.Forms.TrackBar()
        Me.GroupBox32 = New System.Windows.Forms.GroupBox()
        Me.VoxDataButton = New System.Windows.Forms.Button()
        Me.VoxMicButton = New System.Windows.Forms.Button()
        Me.RttyOutGroupBox = New System.Windows.Forms.GroupBox()
        Me.VfoArttyOutButton = New System.Windows.Forms.Button()
        Me.VfoBrttyOutButton = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.BfOutGroupBox = New System.Windows.Forms.GroupBox()
        Me.VfoAbfOutButton = New System.Windows.Forms.Button()
        Me.VfoBbfOutButton = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.RttyRxDspGroupBox = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.RttySharpButton = New System.Windows.Forms.Button()
        Me.RttySoftButton = New System.Windows.Forms.Button()
        Me.RttyGentleButton = New System.Windows.Forms.Button()
        Me.RttyMediumButton = New System.Windows.Forms.Button()
        Me.RttySteepButton = New System.Windows.Forms.Button()
        Me.AfskRxDspGroupBox = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.AfskSharpButton = New System.Windows.Forms.Button()
        Me.AfskSoftButton = New System.Windows.Forms.Button()
        Me.AfskGentleButton = New System.Windows.Forms.Button()
        Me.AfskMediumButton = New System.Windows.Forms.Button()
        Me.AfskSteepButton = New System.Windows.Forms.Button()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.RttyShiftRadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RttyShiftRadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RttyShiftRadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RttyShiftRadioButton1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.RttyLowTonesRadioButton = New System.Windows.Forms.RadioButton()
        Me.RttyHighTonesRadioButton = New System.Windows.Forms.RadioButton()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.RttyRxRevRadioButton = New System.Windows.Forms.RadioButton()
        Me.RttyRxNorRadioButton = New System.Windows.Forms.RadioButton()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.RttyTxRevRadioButton = New System.Windows.Forms.RadioButton()
        Me.RttyTxNorRadioButton = New System.Windows.Forms.RadioButton()
        Me.RttyOutLabel = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.RttyLevelOutTrackBar = New System.Windows.Forms.TrackBar()
        Me.DataVoxGroupBox = New System.Windows.Forms.GroupBox()
        Me.DataVoxGainLabel = New System.Windows.Forms.Label()
        Me.DataVoxDelayLabel = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.DataVoxGainTrackBar = New System.Windows.Forms.TrackBar()
        Me.DataVoxDelayTrackBar = New System.Windows.Forms.TrackBar()
        Me.AfskGroupBox = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.DataOutLabel = New System.Windows.Forms.Label()
        Me.DataInLabel = New System.Windows.Forms.Label()
        Me.DataLevelOutTrackBar = New System.Windows.Forms.TrackBar()
        Me.DataLevelInTrackBar = New System.Windows.Forms.TrackBar()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.EditGroupBox = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.EditSetButton = New System.Windows.Forms.Button()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.MenuSelect = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.RichTextBox6 = New System.Windows.Forms.RichTextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.RichTextBox5 = New System.Windows.Forms.RichTextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.RichTextBox4 = New System.Windows.Forms.RichTextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.RichTextBox3 = New System.Windows.Forms.RichTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.VdValLabel = New System.Windows.Forms.Label()
        Me.VdLbl = New System.Windows.Forms.Label()
        Me.VdProgressBar = New ExtendedDotNET.Controls.Progress.ProgressBar()
        Me.SubLbl = New System.Windows.Forms.Label()
        Me.MainLbl = New System.Windows.Forms.Label()
        Me.SwrLbl = New System.Windows.Forms.Label()
        Me.IdLbl = New System.Windows.Forms.Label()
        Me.PwrLbl = New System.Windows.Forms.Label()
        Me.AlcLbl = New System.Windows.Forms.Label()
        Me.CmpLbl = New System.Windows.Forms.Label()
        Me.SsubValLabel = New System.Windows.Forms.Label()
        Me.SsubProgressBar = New ExtendedDotNET.Controls.Progress.ProgressBar()
        Me.IdValLabel = New System.Windows.Forms.Label()
        Me.SunitsValLabel = New System.Windows.Forms.Label()
        Me.SwrValLabel = New System.Windows.Forms.Label()
        Me.CompValLabel = New System.Windows.Forms.Label()
        Me.AlcValLabel = New System.Windows.Forms.Label()
        Me.PwrValLabel = New System.Windows.Forms.Label()
        Me.IdProgressBar = New ExtendedDotNET.Controls.Progress.ProgressBar()
        Me.SwrProgressBar = New ExtendedDotNET.Controls.Progress.ProgressBar()
        Me.SunitsProgressBar = New ExtendedDotNET.Controls.Progress.ProgressBar()
        Me.PwrProgressBar = New ExtendedDotNET.Controls.Progress.ProgressBar()
        Me.AlcProgressBar = New ExtendedDotNET.Controls.Progress.ProgressBar()
        Me.CompProgressBar = New ExtendedDotNET.Controls.Progress.ProgressBar()
        Me.MainSignalGroupBox = New System.Windows.Forms.GroupBox()
        Me.RxTxLbl = New System.Windows.Forms.Label()
        Me.MainSubSignalButton = New System.Windows.Forms.Button()
        Me.StartSmeterGraphRadioButton = New ToggleRadioButton()
        Me.HoldRadioButton = New ToggleRadioButton()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.PoGroupBox = New System.Windows.Forms.GroupBox()
        Me.PLabel100 = New System.Windows.Forms.Label()
        Me.PLabel70 = New System.Windows.Forms.Label()
        Me.Plabel50 = New System.Windows.Forms.Label()
        Me.PLabel0 = New System.Windows.Forms.Label()
        Me.PLabel30 = New System.Windows.Forms.Label()
        Me.PLabel10 = New System.Windows.Forms.Label()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.SLabel60 = New System.Windows.Forms.Label()
        Me.SLabel40 = New System.Windows.Forms.Label()
        Me.SLabel20 = New System.Windows.Forms.Label()
        Me.SLabel9 = New System.Windows.Forms.Label()
        Me.SLabel1 = New System.Windows.Forms.Label()
        Me.SLabel7 = New System.Windows.Forms.Label()
        Me.SLabel3 = New System.Windows.Forms.Label()
        Me.SLabel5 = New System.Windows.Forms.Label()
        Me.PushGraph1 = New CustomUIControls.Graphing.C2DPushGraph()
        Me.ApparenceGroupBox = New System.Windows.Forms.GroupBox()
        Me.FillRadioButton = New ToggleRadioButton()
        Me.GridSizeRadioButton = New ToggleRadioButton()
        Me.GridRadioButton = New ToggleRadioButton()
        Me.ZoomGroupBox = New System.Windows.Forms.GroupBox()
        Me.ZoomButton1 = New System.Windows.Forms.Button()
        Me.ZoomButton2 = New System.Windows.Forms.Button()
        Me.ZoomButton3 = New System.Windows.Forms.Button()
        Me.TimeBaseGroupBox = New System.Windows.Forms.GroupBox()
        Me.TimeBaseFastButton = New System.Windows.Forms.Button()
        Me.TimebaseMidButton = New System.Windows.Forms.Button()
        Me.TimeBaseSlowButton = New System.Windows.Forms.Button()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.Sgauge = New AGauge.AGauge()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.GroupBox30 = New System.Windows.Forms.GroupBox()
        Me.LoadVfoLabel = New System.Windows.Forms.Label()
        Me.OnFlyLoadButton0 = New System.Windows.Forms.Button()
        Me.OnFlyLoadButton4 = New System.Windows.Forms.Button()
        Me.OnFlyLoadButton3 = New System.Windows.Forms.Button()
        Me.OnFlyLoadButton2 = New System.Windows.Forms.Button()
        Me.OnFlyLoadButton1 = New System.Windows.Forms.Button()
        Me.OnFlyStoreButton4 = New System.Windows.Forms.Button()
        Me.OnFlyStoreButton3 = New System.Windows.Forms.Button()
        Me.OnFlyStoreButton2 = New System.Windows.Forms.Button()
        Me.OnFlyStoreButton1 = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.BandGraphControl = New ZedGraph.ZedGraphControl()
        Me.RxScanGroupBox = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.AisoBbutton = New System.Windows.Forms.Button()
        Me.Band2SelLabel = New System.Windows.Forms.Label()
        Me.LoopButton = New System.Windows.Forms.Button()
        Me.AfollowBbutton = New System.Windows.Forms.Button()
        Me.CopyBtoAButton = New System.Windows.Forms.Button()
        Me.CopyAtoBbutton = New System.Windows.Forms.Button()
        Me.ScanVofBButton = New System.Windows.Forms.Button()
        Me.BandSelLabel = New System.Windows.Forms.Label()
        Me.ScanVfoAButton = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.SelectedFreqGroupBox = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.KhzSelLabel = New System.Windows.Forms.Label()
        Me.BandRangeGroupBox = New System.Windows.Forms.GroupBox()
        Me.BandButton12 = New System.Windows.Forms.Button()
        Me.BandButton11 = New System.Windows.Forms.Button()
        Me.BandButton10 = New System.Windows.Forms.Button()
        Me.BandButton9 = New System.Windows.Forms.Button()
        Me.BandButton8 = New System.Windows.Forms.Button()
        Me.BandButton7 = New System.Windows.Forms.Button()
        Me.BandButton6 = New System.Windows.Forms.Button()
        Me.BandButton5 = New System.Windows.Forms.Button()
        Me.BandButton4 = New System.Windows.Forms.Button()
        Me.BandButton3 = New System.Windows.Forms.Button()
        Me.BandButton2 = New System.Windows.Forms.Button()
        Me.BandButton1 = New System.Windows.Forms.Button()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.BandScopeStartButton = New System.Windows.Forms.Button()
        Me.BandScopeStopButton = New System.Windows.Forms.Button()
        Me.ScanApparenceGroupBox = New System.Windows.Forms.GroupBox()
        Me.TrackSubRadioButton = New System.Windows.Forms.RadioButton()
        Me.TrackMainRadioButton = New System.Windows.Forms.RadioButton()
        Me.TrackEnableRadioButton = New ToggleRadioButton()
        Me.BandSpeedGroupBox = New System.Windows.Forms.GroupBox()
        Me.BandSpeedButton4 = New System.Windows.Forms.Button()
        Me.BandSpeedButton1 = New System.Windows.Forms.Button()
        Me.BandSpeedButton2 = New System.Windows.Forms.Button()
        Me.BandSpeedButton3 = New System.Windows.Forms.Button()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.FmChGroupBox = New System.Windows.Forms.GroupBox()
        Me.FmKnob = New KnobControl.KnobControl()
        Me.FmModeGroupBox = New System.Windows.Forms.GroupBox()
        Me.FmNarButton = New System.Windows.Forms.Button()
        Me.FmNorButton = New System.Windows.Forms.Button()
        Me.FmScanGroupBox = New System.Windows.Forms.GroupBox()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.FmDelayButton4 = New System.Windows.Forms.Button()
        Me.FmDelayButton3 = New System.Windows.Forms.Button()
        Me.FmDelayButton2 = New System.Windows.Forms.Button()
        Me.FmDelayButton1 = New System.Windows.Forms.Button()
        Me.ScanRateGroupBox = New System.Windows.Forms.GroupBox()
        Me.FmFastScan = New System.Windows.Forms.RadioButton()
        Me.FmSlowScan = New System.Windows.Forms.RadioButton()
        Me.StopScanFmButton = New System.Windows.Forms.Button()
        Me.ScanProgressBar = New System.Windows.Forms.ProgressBar()
        Me.StartScanFmButton = New System.Windows.Forms.Button()
        Me.RptReverGroupBox = New System.Windows.Forms.GroupBox()
        Me.RptRevButton = New System.Windows.Forms.Button()
        Me.FmCallingGroupBox = New System.Windows.Forms.GroupBox()
        Me.FmButton0 = New System.Windows.Forms.Button()
        Me.RptGroupBox2 = New System.Windows.Forms.GroupBox()
        Me.FmRptButton14a = New System.Windows.Forms.Button()
        Me.FmRptButton13a = New System.Windows.Forms.Button()
        Me.FmRptButton12a = New System.Windows.Forms.Button()
        Me.FmRptButton11a = New System.Windows.Forms.Button()
        Me.FmRptButton14 = New System.Windows.Forms.Button()
        Me.FmRptButton13 = New System.Windows.Forms.Button()
        Me.FmRptButton12 = New System.Windows.Forms.Button()
        Me.FmRptButton11 = New System.Windows.Forms.Button()
        Me.FmStatusGroupBox = New System.Windows.Forms.GroupBox()
        Me.FmLabel6 = New System.Windows.Forms.Label()
        Me.FmLabel8 = New System.Windows.Forms.Label()
        Me.FmLabel7 = New System.Windows.Forms.Label()
        Me.FmLabel5 = New System.Windows.Forms.Label()
        Me.FmLabel4 = New System.Windows.Forms.Label()
        Me.FmLabel3 = New System.Windows.Forms.Label()
        Me.FmLabel2 = New System.Windows.Forms.Label()
        Me.FmLabel1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.FmDevGroupBox = New System.Windows.Forms.GroupBox()
        Me.FmDevTrackBar = New System.Windows.Forms.TrackBar()
        Me.CtcssGroupBox = New System.Windows.Forms.GroupBox()
        Me.ToneEncRadioButton = New System.Windows.Forms.RadioButton()
        Me.ToneEncDecRadioButton = New System.Windows.Forms.RadioButton()
        Me.ToneOffRadioButton = New System.Windows.Forms.RadioButton()
        Me.ToneListBox = New System.Windows.Forms.ListBox()
        Me.SquelchGroupBox = New System.Windows.Forms.GroupBox()
        Me.SquelchTrackBar = New System.Windows.Forms.TrackBar()
        Me.ShiftGroupBox = New System.Windows.Forms.GroupBox()
        Me.ShiftHzLabel = New System.Windows.Forms.Label()
        Me.ShiftHzTrackBar = New System.Windows.Forms.TrackBar()
        Me.RevShfCheckBox = New System.Windows.Forms.CheckBox()
        Me.SimShfCheckBox = New System.Windows.Forms.CheckBox()
        Me.NorShfCheckBox = New System.Windows.Forms.CheckBox()
        Me.RptGroupBox = New System.Windows.Forms.GroupBox()
        Me.FmPrpButton4 = New System.Windows.Forms.Button()
        Me.FmPrpButton3 = New System.Windows.Forms.Button()
        Me.FmPrpButton2 = New System.Windows.Forms.Button()
        Me.FmPrpButton1 = New System.Windows.Forms.Button()
        Me.SimplexGroupBox = New System.Windows.Forms.GroupBox()
        Me.FmButton1 = New System.Windows.Forms.Button()
        Me.FmButton9 = New System.Windows.Forms.Button()
        Me.FmButton2 = New System.Windows.Forms.Button()
        Me.FmButton8 = New System.Windows.Forms.Button()
        Me.FmButton3 = New System.Windows.Forms.Button()
        Me.FmButton7 = New System.Windows.Forms.Button()
        Me.FmButton4 = New System.Windows.Forms.Button()
        Me.FmButton6 = New System.Windows.Forms.Button()
        Me.FmButton5 = New System.Windows.Forms.Button()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.SwrGotoGroupBox = New System.Windows.Forms.GroupBox()
        Me.GotoEndButton = New System.Windows.Forms.Button()
        Me.GotoStartButton = New System.Windows.Forms.Button()
        Me.SwrFreqGroupBox = New System.Windows.Forms.GroupBox()
        Me.SwrBandLabel = New System.Windows.Forms.Label()
        Me.SwrSpeedGroupBox = New System.Windows.Forms.GroupBox()
        Me.SwrSlowButton = New System.Windows.Forms.Button()
        Me.SwrMidButton = New System.Windows.Forms.Button()
        Me.SwrFastButton = New System.Windows.Forms.Button()
        Me.SwrAtuGroupBox = New System.Windows.Forms.GroupBox()
        Me.SwrTuneButton = New System.Windows.Forms.Button()
        Me.SwrAtuButton = New System.Windows.Forms.Button()
        Me.TraceAGroupBox = New System.Windows.Forms.GroupBox()
        Me.SwrPlotButtonA = New System.Windows.Forms.Button()
        Me.PoPlotButtonA = New System.Windows.Forms.Button()
        Me.VdPlotButtonA = New System.Windows.Forms.Button()
        Me.IdPlotButtonA = New System.Windows.Forms.Button()
        Me.SwrTxModeGroupBox = New System.Windows.Forms.GroupBox()
        Me.CarrierCwButton = New System.Windows.Forms.Button()
        Me.CarrierFmButton = New System.Windows.Forms.Button()
        Me.CarrierRttyButton = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.StartSwrGroupBox = New System.Windows.Forms.GroupBox()
        Me.SwrButton = New System.Windows.Forms.Button()
        Me.StopSwrButton = New System.Windows.Forms.Button()
        Me.SwrBandsGroupBox = New System.Windows.Forms.GroupBox()
        Me.SwrBandButton12 = New System.Windows.Forms.Button()
        Me.SwrBandButton11 = New System.Windows.Forms.Button()
        Me.SwrBandButton10 = New System.Windows.Forms.Button()
        Me.SwrBandButton9 = New System.Windows.Forms.Button()
        Me.SwrBandButton8 = New System.Windows.Forms.Button()
        Me.SwrBandButton7 = New System.Windows.Forms.Button()
        Me.SwrBandButton6 = New System.Windows.Forms.Button()
        Me.SwrBandButton5 = New System.Windows.Forms.Button()
        Me.SwrBandButton4 = New System.Windows.Forms.Button()
        Me.SwrBandButton3 = New System.Windows.Forms.Button()
        Me.SwrBandButton2 = New System.Windows.Forms.Button()
        Me.SwrBandButton1 = New System.Windows.Forms.Button()
        Me.SwrPowerGroupBox = New System.Windows.Forms.GroupBox()
        Me.MinPwrButton = New System.Windows.Forms.Button()
        Me.FullPwrButton = New System.Windows.Forms.Button()
        Me.HalfPwrButton = New System.Windows.Forms.Button()
        Me.TraceBGroupBox = New System.Windows.Forms.GroupBox()
        Me.SwrPlotButtonB = New System.Windows.Forms.Button()
        Me.PoPlotButtonB = New System.Windows.Forms.Button()
        Me.VdPlotButtonB = New System.Windows.Forms.Button()
        Me.IdPlotButtonB = New System.Windows.Forms.Button()
        Me.SwrGraphControl = New ZedGraph.ZedGraphControl()
        Me.TabPage13 = New System.Windows.Forms.TabPage()
        Me.QuickSplitGroupBox = New System.Windows.Forms.GroupBox()
        Me.SplitLabel = New System.Windows.Forms.Label()
        Me.QuickSplitTrackBar = New System.Windows.Forms.TrackBar()
        Me.QuickSplitButton = New System.Windows.Forms.Button()
        Me.DialedGroupBox = New System.Windows.Forms.GroupBox()
        Me.DialFreqMaskedTextBox = New System.Windows.Forms.MaskedTextBox()
        Me.SwapVfoGroupBox = New System.Windows.Forms.GroupBox()
        Me.TxWatchButton = New System.Windows.Forms.Button()
        Me.RxVfoSelGroupBox = New System.Windows.Forms.GroupBox()
        Me.VfoARxButton = New System.Windows.Forms.Button()
        Me.VfoBRxButton = New System.Windows.Forms.Button()
        Me.TxVfoSelGroupBox = New System.Windows.Forms.GroupBox()
        Me.VfoBTxButton = New System.Windows.Forms.Button()
        Me.VfoATxButton = New System.Windows.Forms.Button()
        Me.GroupBox34 = New System.Windows.Forms.GroupBox()
        Me.AmSwlOnOffCheckBox = New System.Windows.Forms.CheckBox()
        Me.AmSwlComboBox = New System.Windows.Forms.ComboBox()
        Me.BandGenButton = New System.Windows.Forms.Button()
        Me.SixtyMeterGroupBox = New System.Windows.Forms.GroupBox()
        Me.SixtyOnOffCheckBox = New System.Windows.Forms.CheckBox()
        Me.SixtyDescriptionTextBox = New System.Windows.Forms.TextBox()
        Me.SixtyFreqTextBox = New System.Windows.Forms.TextBox()
        Me.SixtyNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.HamBandsGroupBox = New System.Windows.Forms.GroupBox()
        Me.BandSelButton10 = New System.Windows.Forms.Button()
        Me.BandSelButton1 = New System.Windows.Forms.Button()
        Me.BandSelButton9 = New System.Windows.Forms.Button()
        Me.BandSelButton2 = New System.Windows.Forms.Button()
        Me.BandSelButton8 = New System.Windows.Forms.Button()
        Me.BandSelButton3 = New System.Windows.Forms.Button()
        Me.BandSelButton7 = New System.Windows.Forms.Button()
        Me.BandSelButton4 = New System.Windows.Forms.Button()
        Me.BandSelButton6 = New System.Windows.Forms.Button()
        Me.BandSelButton5 = New System.Windows.Forms.Button()
        Me.DialKeypadGroupBox = New System.Windows.Forms.GroupBox()
        Me.DialButtonB = New System.Windows.Forms.Button()
        Me.DialButtonA = New System.Windows.Forms.Button()
        Me.DialButtonBkspc = New System.Windows.Forms.Button()
        Me.DialButton0 = New System.Windows.Forms.Button()
        Me.DialButtonEnt = New System.Windows.Forms.Button()
        Me.DialButtonClr = New System.Windows.Forms.Button()
        Me.DialButton8 = New System.Windows.Forms.Button()
        Me.DialButton9 = New System.Windows.Forms.Button()
        Me.DialButton7 = New System.Windows.Forms.Button()
        Me.DialButton5 = New System.Windows.Forms.Button()
        Me.DialButton6 = New System.Windows.Forms.Button()
        Me.DialButton4 = New System.Windows.Forms.Button()
        Me.DialButton2 = New System.Windows.Forms.Button()
        Me.DialButton3 = New System.Windows.Forms.Button()
        Me.DialButton1 = New System.Windows.Forms.Button()
        Me.VfoAtoVfoBbutton = New System.Windows.Forms.Button()
        Me.SwapVfoButton = New System.Windows.Forms.Button()
        Me.VfoBtoVfoAbutton = New System.Windows.Forms.Button()
        Me.VfoAtoMemoryButton = New System.Windows.Forms.Button()
        Me.MemoryToVfoAButton = New System.Windows.Forms.Button()
        Me.MemoryDownButton = New System.Windows.Forms.Button()
        Me.MemoryUpButton = New System.Windows.Forms.Button()
        Me.MemoryChannelKnob = New KnobControl.KnobControl()
        Me.MemoryChannel = New System.Windows.Forms.NumericUpDown()
        Me.MemoryWriteButton = New System.Windows.Forms.Button()
        Me.QRutton = New System.Windows.Forms.Button()
        Me.QIbutton = New System.Windows.Forms.Button()
        Me.ClearClarButton = New System.Windows.Forms.Button()
        Me.ClarTrackBar = New System.Windows.Forms.TrackBar()
        Me.ClarOffsetLabel = New System.Windows.Forms.Label()
        Me.RxClarButton = New System.Windows.Forms.Button()
        Me.TxClarButton = New System.Windows.Forms.Button()
        Me.GroupBox36 = New System.Windows.Forms.GroupBox()
        Me.GroupBox35 = New System.Windows.Forms.GroupBox()
        Me.GroupBox37 = New System.Windows.Forms.GroupBox()
        Me.ClarDecButton = New System.Windows.Forms.Button()
        Me.ClarIncButton = New System.Windows.Forms.Button()
        Me.MainVfoDisplay = New System.Windows.Forms.RichTextBox()
        Me.MemFreqLabel = New System.Windows.Forms.Label()
        Me.MemModeLabel = New System.Windows.Forms.Label()
        Me.MemoryReadButton = New System.Windows.Forms.Button()
        Me.VMbutton1 = New System.Windows.Forms.Button()
        Me.VMbutton2 = New System.Windows.Forms.Button()
        Me.MemCopyToBButton = New System.Windows.Forms.Button()
        Me.MemCopyToAButton = New System.Windows.Forms.Button()
        Me.MainSubVfoGroupBox = New System.Windows.Forms.GroupBox()
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.SubVfoDisplay = New System.Windows.Forms.RichTextBox()
        Me.LostButton = New System.Windows.Forms.Button()
        Me.ToneButton1 = New System.Windows.Forms.Button()
        Me.SnapshotProgressBar = New System.Windows.Forms.ProgressBar()
        Me.LoadingLabel = New System.Windows.Forms.Label()
        Me.LostGroupBox = New System.Windows.Forms.GroupBox()
        Me.LostProgressBar = New System.Windows.Forms.ProgressBar()
        Me.DvRecGroupBox = New System.Windows.Forms.GroupBox()
        Me.LMButton1 = New System.Windows.Forms.Button()
        Me.LMButton5 = New System.Windows.Forms.Button()
        Me.LMButton4 = New System.Windows.Forms.Button()
        Me.LMButton3 = New System.Windows.Forms.Button()
        Me.LMButton2 = New System.Windows.Forms.Button()
        Me.ClockTimer = New System.Windows.Forms.Timer(Me.components)
        Me.AnalogClock1 = New AnalogClock.AnalogClock()
        Me.GmtLabel = New System.Windows.Forms.Label()
        Me.DmuColorGroupBox = New System.Windows.Forms.GroupBox()
        Me.QmbMarkerButton = New System.Windows.Forms.Button()
        Me.DmuColorButton4 = New System.Windows.Forms.Button()
        Me.DmuColorButton0 = New System.Windows.Forms.Button()
        Me.DmuColorButton1 = New System.Windows.Forms.Button()
        Me.DmuColorButton2 = New System.Windows.Forms.Button()
        Me.DmuColorButton3 = New System.Windows.Forms.Button()
        Me.DMU2GroupBox = New System.Windows.Forms.GroupBox()
        Me.F7Button = New System.Windows.Forms.Button()
        Me.F6Button = New System.Windows.Forms.Button()
        Me.F5Button = New System.Windows.Forms.Button()
        Me.F4Button = New System.Windows.Forms.Button()
        Me.F3Button = New System.Windows.Forms.Button()
        Me.F2Button = New System.Windows.Forms.Button()
        Me.F1Button = New System.Windows.Forms.Button()
        Me.DMUGroupBox = New System.Windows.Forms.GroupBox()
        Me.DmuMemButton = New System.Windows.Forms.Button()
        Me.DmuRotButton = New System.Windows.Forms.Button()
        Me.DmuTempButton = New System.Windows.Forms.Button()
        Me.DmuLogButton = New System.Windows.Forms.Button()
        Me.DmuSpectButton = New System.Windows.Forms.Button()
        Me.DmuBandButton = New System.Windows.Forms.Button()
        Me.DmuClockButton = New System.Windows.Forms.Button()
        Me.SerialProtocolGroup.SuspendLayout()
        Me.HandShakePanel.SuspendLayout()
        Me.RtsDtrPanel.SuspendLayout()
        Me.PortSetupGroup.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.MicSelGroupBox.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.EqualizerGroup.SuspendLayout()
        Me.EqOffGroupBox.SuspendLayout()
        Me.MemoriesGroup.SuspendLayout()
        Me.SendGroup.SuspendLayout()
        Me.MainViewGroup.SuspendLayout()
        Me.TxGroup.SuspendLayout()
        Me.TxBandwidthGroup.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.CustomRxFilterGroup.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.ContourGroupBox.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.BeepLvlGroupBox.SuspendLayout()
        Me.PowerDownGroupBox.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.RoofGroupBox.SuspendLayout()
        Me.VfoDisplayGroup.SuspendLayout()
        Me.ModeGroupBox.SuspendLayout()
        Me.BandGroupBox.SuspendLayout()
        Me.RFgroup.SuspendLayout()
        Me.SSBrxDsp.SuspendLayout()
        Me.DimGroupBox.SuspendLayout()
        Me.AntGroupBox.SuspendLayout()
        Me.TXGroup2.SuspendLayout()
        Me.DspGroup.SuspendLayout()
        Me.AgcGroupBox.SuspendLayout()
        Me.VoicePlaybackGroup.SuspendLayout()
        Me.AttGroupBox.SuspendLayout()
        Me.VrfGroupBox.SuspendLayout()
        Me.IFGroup.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.BeaconGroupBox.SuspendLayout()
        Me.CwBfoGroupBox.SuspendLayout()
        Me.CwRxDspGroupBox.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.RearJackGroupBox.SuspendLayout()
        Me.FrontJackGroupBox.SuspendLayout()
        Me.CwReadoutGroupBox.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.SendCwMemGroupBox4.SuspendLayout()
        Me.BankGroupBox.SuspendLayout()
        Me.CwModeGroupBox.SuspendLayout()
        Me.TimingGroupBox.SuspendLayout()
        Me.KeyerGroupBox.SuspendLayout()
        Me.ContestGroupBox.SuspendLayout()
        Me.KeyerMemoriesGroupBox.SuspendLayout()
        Me.KeyerSettinGroupBox.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.SnapGroupBox.SuspendLayout()
        Me.SpeechGroupBox.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.SettingGroupBox.SuspendLayout()
        Me.MemUpDownGroupBox.SuspendLayout()
        Me.DiskGroup.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TuneIndicatorGroupBox.SuspendLayout()
        Me.RtxDigSmetrGroupBox.SuspendLayout()
        Me.TimeOutGroupBox.SuspendLayout()
        Me.AntennaLogicGroupBox.SuspendLayout()
        Me.TunerMaxPwrGroupBox.SuspendLayout()
        Me.MaxOutPwrGroupBox.SuspendLayout()
        Me.TuningStepGroupBox.SuspendLayout()
        Me.HeadPhonesGroupBox.SuspendLayout()
        Me.VoxGroupBox.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.OffsetCarrierGroupBox.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.RttyOutGroupBox.SuspendLayout()
        Me.BfOutGroupBox.SuspendLayout()
        Me.RttyRxDspGroupBox.SuspendLayout()
        Me.AfskRxDspGroupBox.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.DataVoxGroupBox.SuspendLayout()
        Me.AfskGroupBox.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.EditGroupBox.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.MainSignalGroupBox.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.PoGroupBox.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.ApparenceGroupBox.SuspendLayout()
        Me.ZoomGroupBox.SuspendLayout()
        Me.TimeBaseGroupBox.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.RxScanGroupBox.SuspendLayout()
        Me.SelectedFreqGroupBox.SuspendLayout()
        Me.BandRangeGroupBox.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.ScanApparenceGroupBox.SuspendLayout()
        Me.BandSpeedGroupBox.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.FmChGroupBox.SuspendLayout()
        Me.FmModeGroupBox.SuspendLayout()
        Me.FmScanGroupBox.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.ScanRateGroupBox.SuspendLayout()
        Me.RptReverGroupBox.SuspendLayout()
        Me.FmCallingGroupBox.SuspendLayout()
        Me.RptGroupBox2.SuspendLayout()
        Me.FmStatusGroupBox.SuspendLayout()
        Me.FmDevGroupBox.SuspendLayout()
        Me.CtcssGroupBox.SuspendLayout()
        Me.SquelchGroupBox.SuspendLayout()
        Me.ShiftGroupBox.SuspendLayout()
        Me.RptGroupBox.SuspendLayout()
        Me.SimplexGroupBox.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.SwrGotoGroupBox.SuspendLayout()
        Me.SwrFreqGroupBox.SuspendLayout()
        Me.SwrSpeedGroupBox.SuspendLayout()
        Me.SwrAtuGroupBox.SuspendLayout()
        Me.TraceAGroupBox.SuspendLayout()
        Me.SwrTxModeGroupBox.SuspendLayout()
        Me.StartSwrGroupBox.SuspendLayout()
        Me.SwrBandsGroupBox.SuspendLayout()
        Me.SwrPowerGroupBox.SuspendLayout()
        Me.TraceBGroupBox.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.QuickSplitGroupBox.SuspendLayout()
        Me.DialedGroupBox.SuspendLayout()
        Me.SwapVfoGroupBox.SuspendLayout()
        Me.RxVfoSelGroupBox.SuspendLayout()
        Me.TxVfoSelGroupBox.SuspendLayout()
        Me.GroupBox34.SuspendLayout()
        Me.SixtyMeterGroupBox.SuspendLayout()
        Me.HamBandsGroupBox.SuspendLayout()
        Me.DialKeypadGroupBox.SuspendLayout()
        Me.GroupBox36.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        Me.MainSubVfoGroupBox.SuspendLayout()
        Me.LostGroupBox.SuspendLayout()
        Me.DvRecGroupBox.SuspendLayout()
        Me.DmuColorGroupBox.SuspendLayout()
        Me.DMU2GroupBox.SuspendLayout()
        Me.DMUGroupBox.SuspendLayout()
        CType(Me.FT950Picture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FT2000Picture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FT2000DPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProcLevelCursor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MicGainCursor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarQhigh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarGainHigh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarFreqHigh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarQmid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarGainMid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarFreqMid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarQlow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarGainLow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarFreqLow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LsbRxCarrierTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UsbRxCarrierTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BwWidthTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BwShiftTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AfTrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarContourFreq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarContourGain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarContourQ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BeepLevelTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FineTuneTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TuneTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RfTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProcLevelCursor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MicGainCursor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RfGainTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DimDispTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DimMeterTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MonitorTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NbTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AfTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NotchTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DnrTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AgcDelayTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AgcPeakTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VoiceDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VoiceSelector, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShiftTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WidthTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CwBeaconSec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CarrierWaveShapeTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QskTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CwNumUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WeighthTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CwSpeedTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CwPitchTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CwBreakinTimeTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbarRateOfSpeech, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VoxDelayTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VoxAntiTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VoxGainTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataCarrierPointFrequencyTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataDisplayOffsetTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RttyLevelOutTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataVoxGainTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataVoxDelayTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLevelOutTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLevelInTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MenuSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FmDevTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SquelchTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShiftHzTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuickSplitTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SixtyNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoryChannel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClarTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PowerButton
        '
        Me.PowerButton.BackColor = System.Drawing.Color.White
        Me.PowerButton.Location = New System.Drawing.Point(640, 165)
        Me.PowerButton.Name = "PowerButton"
        Me.PowerButton.Size = New System.Drawing.Size(100, 23)
        Me.PowerButton.Text = "Power ON rig"
        Me.PowerButton.UseVisualStyleBackColor = False
        '
        'ChangeRtxButton
        '
        Me.ChangeRtxButton.BackColor = System.Drawing.Color.White
        Me.ChangeRtxButton.Location = New System.Drawing.Point(640, 200)
        Me.ChangeRtxButton.Name = "ChangeRtxButton"
        Me.ChangeRtxButton.Size = New System.Drawing.Size(128, 23)
        Me.ChangeRtxButton.Text = "Change rig model"
        Me.ChangeRtxButton.UseVisualStyleBackColor = False
        '
        'FT950Picture
        '
        Me.FT950Picture.Location = New System.Drawing.Point(20, 420)
        Me.FT950Picture.Name = "FT950Picture"
        Me.FT950Picture.Size = New System.Drawing.Size(300, 140)
        '
        'AboutButton
        '
        Me.AboutButton.BackColor = System.Drawing.Color.White
        Me.AboutButton.Location = New System.Drawing.Point(640, 235)
        Me.AboutButton.Name = "AboutButton"
        Me.AboutButton.Size = New System.Drawing.Size(60, 23)
        Me.AboutButton.Text = "About"
        Me.AboutButton.UseVisualStyleBackColor = False
        '
        'MicEqTitleLabel
        '
        Me.MicEqTitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.MicEqTitleLabel.Location = New System.Drawing.Point(20, 20)
        Me.MicEqTitleLabel.Name = "MicEqTitleLabel"
        Me.MicEqTitleLabel.Size = New System.Drawing.Size(300, 24)
        Me.MicEqTitleLabel.Text = "Micro utility"
        '
        'SerialProtocolGroup
        '
        Me.SerialProtocolGroup.Controls.Add(Me.StopBitRadioButton2)
        Me.SerialProtocolGroup.Controls.Add(Me.StopBitRadioButton1)
        Me.SerialProtocolGroup.Controls.Add(Me.HandShakePanel)
        Me.SerialProtocolGroup.Controls.Add(Me.RtsDtrPanel)
        Me.SerialProtocolGroup.Location = New System.Drawing.Point(320, 120)
        Me.SerialProtocolGroup.Name = "SerialProtocolGroup"
        Me.SerialProtocolGroup.Size = New System.Drawing.Size(300, 181)
        Me.SerialProtocolGroup.Text = "Serial protocol"
        '
        'StopBitRadioButton2
        '
        Me.StopBitRadioButton2.Location = New System.Drawing.Point(6, 19)
        Me.StopBitRadioButton2.Name = "StopBitRadioButton2"
        Me.StopBitRadioButton2.Size = New System.Drawing.Size(94, 20)
        Me.StopBitRadioButton2.Text = "1 stop bit"
        '
        'StopBitRadioButton1
        '
        Me.StopBitRadioButton1.Checked = True
        Me.StopBitRadioButton1.Location = New System.Drawing.Point(108, 19)
        Me.StopBitRadioButton1.Name = "StopBitRadioButton1"
        Me.StopBitRadioButton1.Size = New System.Drawing.Size(101, 20)
        Me.StopBitRadioButton1.Text = "2 stop bits"
        '
        'HandShakePanel
        '
        Me.HandShakePanel.Controls.Add(Me.HandshakeOffRadioButton)
        Me.HandShakePanel.Controls.Add(Me.HandshakeOnRadioButton)
        Me.HandShakePanel.Location = New System.Drawing.Point(6, 45)
        Me.HandShakePanel.Name = "HandShakePanel"
        Me.HandShakePanel.Size = New System.Drawing.Size(288, 60)
        '
        'HandshakeOffRadioButton
        '
        Me.HandshakeOffRadioButton.Checked = True
        Me.HandshakeOffRadioButton.Location = New System.Drawing.Point(6, 4)
        Me.HandshakeOffRadioButton.Name = "HandshakeOffRadioButton"
        Me.HandshakeOffRadioButton.Size = New System.Drawing.Size(270, 20)
        Me.HandshakeOffRadioButton.Text = "Handshake OFF"
        '
        'HandshakeOnRadioButton
        '
        Me.HandshakeOnRadioButton.Location = New System.Drawing.Point(6, 30)
        Me.HandshakeOnRadioButton.Name = "HandshakeOnRadioButton"
        Me.HandshakeOnRadioButton.Size = New System.Drawing.Size(270, 20)
        Me.HandshakeOnRadioButton.Text = "Handshake ON"
        '
        'RtsDtrPanel
        '
        Me.RtsDtrPanel.Controls.Add(Me.DtrAlwaysOnCheckBox)
        Me.RtsDtrPanel.Controls.Add(Me.RtsAlwaysOnCheckBox)
        Me.RtsDtrPanel.Location = New System.Drawing.Point(6, 111)
        Me.RtsDtrPanel.Name = "RtsDtrPanel"
        Me.RtsDtrPanel.Size = New System.Drawing.Size(170, 60)
        '
        'DtrAlwaysOnCheckBox
        '
        Me.DtrAlwaysOnCheckBox.Location = New System.Drawing.Point(6, 4)
        Me.DtrAlwaysOnCheckBox.Name = "DtrAlwaysOnCheckBox"
        Me.DtrAlwaysOnCheckBox.Size = New System.Drawing.Size(115, 20)
        Me.DtrAlwaysOnCheckBox.Text = "DTR always on"
        '
        'RtsAlwaysOnCheckBox
        '
        Me.RtsAlwaysOnCheckBox.Location = New System.Drawing.Point(6, 30)
        Me.RtsAlwaysOnCheckBox.Name = "RtsAlwaysOnCheckBox"
        Me.RtsAlwaysOnCheckBox.Size = New System.Drawing.Size(115, 20)
        Me.RtsAlwaysOnCheckBox.Text = "RTS always on"
        '
        'MicEqVersionLabel
        '
        Me.MicEqVersionLabel.AutoSize = True
        Me.MicEqVersionLabel.Location = New System.Drawing.Point(20, 48)
        Me.MicEqVersionLabel.Name = "MicEqVersionLabel"
        Me.MicEqVersionLabel.Text = "version"
        '
        'ButtonConnect
        '
        Me.ButtonConnect.BackColor = System.Drawing.Color.White
        Me.ButtonConnect.Location = New System.Drawing.Point(640, 130)
        Me.ButtonConnect.Name = "ButtonConnect"
        Me.ButtonConnect.Size = New System.Drawing.Size(160, 30)
        Me.ButtonConnect.Text = "Connect"
        Me.ButtonConnect.UseVisualStyleBackColor = False
        '
        'PortSetupGroup
        '
        Me.PortSetupGroup.Controls.Add(Me.ListBox1)
        Me.PortSetupGroup.Controls.Add(Me.ListBox2)
        Me.PortSetupGroup.Controls.Add(Me.BaudRateLabel)
        Me.PortSetupGroup.Controls.Add(Me.ComPortLabel)
        Me.PortSetupGroup.Location = New System.Drawing.Point(20, 120)
        Me.PortSetupGroup.Name = "PortSetupGroup"
        Me.PortSetupGroup.Size = New System.Drawing.Size(280, 145)
        Me.PortSetupGroup.Text = "Port setup"
        '
        'ListBox1
        '
        Me.ListBox1.Location = New System.Drawing.Point(6, 19)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(120, 95)
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Items.AddRange(New Object() {"4800", "9600", "19200", "38400"})
        Me.ListBox2.Location = New System.Drawing.Point(134, 19)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(120, 95)
        '
        'BaudRateLabel
        '
        Me.BaudRateLabel.AutoSize = True
        Me.BaudRateLabel.Location = New System.Drawing.Point(134, 120)
        Me.BaudRateLabel.Name = "BaudRateLabel"
        Me.BaudRateLabel.Text = "Baud rate"
        '
        'ComPortLabel
        '
        Me.ComPortLabel.AutoSize = True
        Me.ComPortLabel.Location = New System.Drawing.Point(6, 120)
        Me.ComPortLabel.Name = "ComPortLabel"
        Me.ComPortLabel.Text = "Serial port"
        '
        'FT2000Picture
        '
        Me.FT2000Picture.Location = New System.Drawing.Point(340, 420)
        Me.FT2000Picture.Name = "FT2000Picture"
        Me.FT2000Picture.Size = New System.Drawing.Size(300, 140)
        '
        'ExitButton3
        '
        Me.ExitButton3.BackColor = System.Drawing.Color.White
        Me.ExitButton3.Location = New System.Drawing.Point(640, 305)
        Me.ExitButton3.Name = "ExitButton3"
        Me.ExitButton3.Size = New System.Drawing.Size(60, 23)
        Me.ExitButton3.Text = "Exit"
        Me.ExitButton3.UseVisualStyleBackColor = False
        '
        'IntroLabel
        '
        Me.IntroLabel.Location = New System.Drawing.Point(20, 72)
        Me.IntroLabel.Name = "IntroLabel"
        Me.IntroLabel.Size = New System.Drawing.Size(420, 40)
        Me.IntroLabel.Text = "Choose the serial port and speed set in the rig, then press Connect."
        '
        'UserGuideButton
        '
        Me.UserGuideButton.BackColor = System.Drawing.Color.White
        Me.UserGuideButton.Location = New System.Drawing.Point(640, 270)
        Me.UserGuideButton.Name = "UserGuideButton"
        Me.UserGuideButton.Size = New System.Drawing.Size(86, 23)
        Me.UserGuideButton.Text = "User guide"
        Me.UserGuideButton.UseVisualStyleBackColor = False
        '
        'FT2000DPicture
        '
        Me.FT2000DPicture.Location = New System.Drawing.Point(660, 420)
        Me.FT2000DPicture.Name = "FT2000DPicture"
        Me.FT2000DPicture.Size = New System.Drawing.Size(300, 140)
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Controls.Add(Me.TabPage11)
        Me.TabControl1.Controls.Add(Me.TabPage12)
        Me.TabControl1.Controls.Add(Me.TabPage13)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1280, 960)
        Me.TabControl1.Visible = False
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.Controls.Add(Me.OnScreenEditHelpButton)
        Me.TabPage1.Controls.Add(Me.EqGraph)
        Me.TabPage1.Controls.Add(Me.MicSelGroupBox)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.EqualizerGroup)
        Me.TabPage1.Controls.Add(Me.EqOffGroupBox)
        Me.TabPage1.Controls.Add(Me.MemoriesGroup)
        Me.TabPage1.Controls.Add(Me.SendGroup)
        Me.TabPage1.Controls.Add(Me.MainViewGroup)
        Me.TabPage1.Controls.Add(Me.TxGroup)
        Me.TabPage1.Controls.Add(Me.TxBandwidthGroup)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "TX equalizer"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'OnScreenEditHelpButton
        '
        Me.OnScreenEditHelpButton.BackColor = System.Drawing.Color.White
        Me.OnScreenEditHelpButton.Location = New System.Drawing.Point(6, 19)
        Me.OnScreenEditHelpButton.Name = "OnScreenEditHelpButton"
        Me.OnScreenEditHelpButton.Size = New System.Drawing.Size(121, 23)
        Me.OnScreenEditHelpButton.Text = "Graph edit help"
        Me.OnScreenEditHelpButton.UseVisualStyleBackColor = False
        '
        'EqGraph
        '
        Me.EqGraph.Location = New System.Drawing.Point(134, 19)
        Me.EqGraph.Name = "EqGraph"
        Me.EqGraph.Size = New System.Drawing.Size(600, 330)
        '
        'MicSelGroupBox
        '
        Me.MicSelGroupBox.Controls.Add(Me.MicNoneButton)
        Me.MicSelGroupBox.Controls.Add(Me.MicSelLabel)
        Me.MicSelGroupBox.Controls.Add(Me.MicBackButton)
        Me.MicSelGroupBox.Controls.Add(Me.MicFrontButton)
        Me.MicSelGroupBox.Location = New System.Drawing.Point(742, 19)
        Me.MicSelGroupBox.Name = "MicSelGroupBox"
        Me.MicSelGroupBox.Size = New System.Drawing.Size(170, 81)
        Me.MicSelGroupBox.Text = "Microphone"
        '
        'MicNoneButton
        '
        Me.MicNoneButton.BackColor = System.Drawing.Color.White
        Me.MicNoneButton.Location = New System.Drawing.Point(6, 19)
        Me.MicNoneButton.Name = "MicNoneButton"
        Me.MicNoneButton.Size = New System.Drawing.Size(60, 23)
        Me.MicNoneButton.Text = "None"
        Me.MicNoneButton.UseVisualStyleBackColor = False
        '
        'MicSelLabel
        '
        Me.MicSelLabel.AutoSize = True
        Me.MicSelLabel.Location = New System.Drawing.Point(74, 19)
        Me.MicSelLabel.Name = "MicSelLabel"
        Me.MicSelLabel.Text = "Mic select"
        '
        'MicBackButton
        '
        Me.MicBackButton.BackColor = System.Drawing.Color.White
        Me.MicBackButton.Location = New System.Drawing.Point(74, 40)
        Me.MicBackButton.Name = "MicBackButton"
        Me.MicBackButton.Size = New System.Drawing.Size(60, 23)
        Me.MicBackButton.Text = "Rear"
        Me.MicBackButton.UseVisualStyleBackColor = False
        '
        'MicFrontButton
        '
        Me.MicFrontButton.BackColor = System.Drawing.Color.White
        Me.MicFrontButton.Location = New System.Drawing.Point(6, 48)
        Me.MicFrontButton.Name = "MicFrontButton"
        Me.MicFrontButton.Size = New System.Drawing.Size(60, 23)
        Me.MicFrontButton.Text = "Front"
        Me.MicFrontButton.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ProcLevelCursor2)
        Me.GroupBox3.Controls.Add(Me.ProcessorLevelRadioButton2)
        Me.GroupBox3.Controls.Add(Me.MicGainRadioButton2)
        Me.GroupBox3.Controls.Add(Me.MicGainCursor2)
        Me.GroupBox3.Controls.Add(Me.MiGainLabel2)
        Me.GroupBox3.Controls.Add(Me.ProcLevelLabel2)
        Me.GroupBox3.Location = New System.Drawing.Point(742, 106)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(250, 154)
        Me.GroupBox3.Text = "Mic / processor"
        '
        'ProcLevelCursor2
        '
        Me.ProcLevelCursor2.Maximum = 100
        Me.ProcLevelCursor2.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ProcLevelCursor2.Location = New System.Drawing.Point(6, 19)
        Me.ProcLevelCursor2.Name = "ProcLevelCursor2"
        Me.ProcLevelCursor2.Size = New System.Drawing.Size(160, 45)
        '
        'ProcessorLevelRadioButton2
        '
        Me.ProcessorLevelRadioButton2.Appearance = System.Windows.Forms.Appearance.Button
        Me.ProcessorLevelRadioButton2.AutoCheck = False
        Me.ProcessorLevelRadioButton2.BackColor = System.Drawing.Color.White
        Me.ProcessorLevelRadioButton2.Location = New System.Drawing.Point(6, 70)
        Me.ProcessorLevelRadioButton2.Name = "ProcessorLevelRadioButton2"
        Me.ProcessorLevelRadioButton2.Size = New System.Drawing.Size(60, 23)
        Me.ProcessorLevelRadioButton2.Text = "PROC"
        Me.ProcessorLevelRadioButton2.UseVisualStyleBackColor = False
        '
        'MicGainRadioButton2
        '
        Me.MicGainRadioButton2.Appearance = System.Windows.Forms.Appearance.Button
        Me.MicGainRadioButton2.AutoCheck = False
        Me.MicGainRadioButton2.BackColor = System.Drawing.Color.White
        Me.MicGainRadioButton2.Location = New System.Drawing.Point(74, 70)
        Me.MicGainRadioButton2.Name = "MicGainRadioButton2"
        Me.MicGainRadioButton2.Size = New System.Drawing.Size(60, 23)
        Me.MicGainRadioButton2.Text = "MIC"
        Me.MicGainRadioButton2.UseVisualStyleBackColor = False
        '
        'MicGainCursor2
        '
        Me.MicGainCursor2.Maximum = 255
        Me.MicGainCursor2.TickStyle = System.Windows.Forms.TickStyle.None
        Me.MicGainCursor2.Location = New System.Drawing.Point(6, 99)
        Me.MicGainCursor2.Name = "MicGainCursor2"
        Me.MicGainCursor2.Size = New System.Drawing.Size(160, 45)
        '
        'MiGainLabel2
        '
        Me.MiGainLabel2.AutoSize = True
        Me.MiGainLabel2.Location = New System.Drawing.Point(170, 110)
        Me.MiGainLabel2.Name = "MiGainLabel2"
        Me.MiGainLabel2.Text = "Mic gain"
        '
        'ProcLevelLabel2
        '
        Me.ProcLevelLabel2.AutoSize = True
        Me.ProcLevelLabel2.Location = New System.Drawing.Point(170, 30)
        Me.ProcLevelLabel2.Name = "ProcLevelLabel2"
        Me.ProcLevelLabel2.Text = "Proc level"
        '
        'EqualizerGroup
        '
        Me.EqualizerGroup.Controls.Add(Me.LabelQhigh)
        Me.EqualizerGroup.Controls.Add(Me.LabelQmid)
        Me.EqualizerGroup.Controls.Add(Me.LabelQlow)
        Me.EqualizerGroup.Controls.Add(Me.LabelGainHigh)
        Me.EqualizerGroup.Controls.Add(Me.LabelGainMid)
        Me.EqualizerGroup.Controls.Add(Me.LabelGainLow)
        Me.EqualizerGroup.Controls.Add(Me.LabelFreqHigh)
        Me.EqualizerGroup.Controls.Add(Me.LabelFreqMid)
        Me.EqualizerGroup.Controls.Add(Me.LabelFreqLow)
        Me.EqualizerGroup.Controls.Add(Me.DisplayHighQ)
        Me.EqualizerGroup.Controls.Add(Me.DisplayMidQ)
        Me.EqualizerGroup.Controls.Add(Me.DisplayLowQ)
        Me.EqualizerGroup.Controls.Add(Me.DisplayHighGain)
        Me.EqualizerGroup.Controls.Add(Me.DisplayMidGain)
        Me.EqualizerGroup.Controls.Add(Me.DisplayLowGain)
        Me.EqualizerGroup.Controls.Add(Me.DisplayHighFreq)
        Me.EqualizerGroup.Controls.Add(Me.DisplayMidFreq)
        Me.EqualizerGroup.Controls.Add(Me.DisplayLowFreq)
        Me.EqualizerGroup.Controls.Add(Me.TrackBarQhigh)
        Me.EqualizerGroup.Controls.Add(Me.TrackBarGainHigh)
        Me.EqualizerGroup.Controls.Add(Me.TrackBarFreqHigh)
        Me.EqualizerGroup.Controls.Add(Me.TrackBarQmid)
        Me.EqualizerGroup.Controls.Add(Me.TrackBarGainMid)
        Me.EqualizerGroup.Controls.Add(Me.TrackBarFreqMid)
        Me.EqualizerGroup.Controls.Add(Me.TrackBarQlow)
        Me.EqualizerGroup.Controls.Add(Me.TrackBarGainLow)
        Me.EqualizerGroup.Controls.Add(Me.TrackBarFreqLow)
        Me.EqualizerGroup.Location = New System.Drawing.Point(742, 266)
        Me.EqualizerGroup.Name = "EqualizerGroup"
        Me.EqualizerGroup.Size = New System.Drawing.Size(368, 482)
        Me.EqualizerGroup.Text = "Equalizer"
        '
        'LabelQhigh
        '
        Me.LabelQhigh.AutoSize = True
        Me.LabelQhigh.Location = New System.Drawing.Point(6, 34)
        Me.LabelQhigh.Name = "LabelQhigh"
        Me.LabelQhigh.Text = "Q high"
        '
        'LabelQmid
        '
        Me.LabelQmid.AutoSize = True
        Me.LabelQmid.Location = New System.Drawing.Point(6, 85)
        Me.LabelQmid.Name = "LabelQmid"
        Me.LabelQmid.Text = "Q mid"
        '
        'LabelQlow
        '
        Me.LabelQlow.AutoSize = True
        Me.LabelQlow.Location = New System.Drawing.Point(6, 136)
        Me.LabelQlow.Name = "LabelQlow"
        Me.LabelQlow.Text = "Q low"
        '
        'LabelGainHigh
        '
        Me.LabelGainHigh.AutoSize = True
        Me.LabelGainHigh.Location = New System.Drawing.Point(6, 187)
        Me.LabelGainHigh.Name = "LabelGainHigh"
        Me.LabelGainHigh.Text = "Gain high"
        '
        'LabelGainMid
        '
        Me.LabelGainMid.AutoSize = True
        Me.LabelGainMid.Location = New System.Drawing.Point(6, 238)
        Me.LabelGainMid.Name = "LabelGainMid"
        Me.LabelGainMid.Text = "Gain mid"
        '
        'LabelGainLow
        '
        Me.LabelGainLow.AutoSize = True
        Me.LabelGainLow.Location = New System.Drawing.Point(6, 289)
        Me.LabelGainLow.Name = "LabelGainLow"
        Me.LabelGainLow.Text = "Gain low"
        '
        'LabelFreqHigh
        '
        Me.LabelFreqHigh.AutoSize = True
        Me.LabelFreqHigh.Location = New System.Drawing.Point(6, 340)
        Me.LabelFreqHigh.Name = "LabelFreqHigh"
        Me.LabelFreqHigh.Text = "Freq high"
        '
        'LabelFreqMid
        '
        Me.LabelFreqMid.AutoSize = True
        Me.LabelFreqMid.Location = New System.Drawing.Point(6, 391)
        Me.LabelFreqMid.Name = "LabelFreqMid"
        Me.LabelFreqMid.Text = "Freq mid"
        '
        'LabelFreqLow
        '
        Me.LabelFreqLow.AutoSize = True
        Me.LabelFreqLow.Location = New System.Drawing.Point(6, 442)
        Me.LabelFreqLow.Name = "LabelFreqLow"
        Me.LabelFreqLow.Text = "Freq low"
        '
        'DisplayHighQ
        '
        Me.DisplayHighQ.AutoSize = True
        Me.DisplayHighQ.Location = New System.Drawing.Point(220, 34)
        Me.DisplayHighQ.Name = "DisplayHighQ"
        Me.DisplayHighQ.Text = "0"
        '
        'DisplayMidQ
        '
        Me.DisplayMidQ.AutoSize = True
        Me.DisplayMidQ.Location = New System.Drawing.Point(213, 85)
        Me.DisplayMidQ.Name = "DisplayMidQ"
        Me.DisplayMidQ.Text = "0"
        '
        'DisplayLowQ
        '
        Me.DisplayLowQ.AutoSize = True
        Me.DisplayLowQ.Location = New System.Drawing.Point(213, 136)
        Me.DisplayLowQ.Name = "DisplayLowQ"
        Me.DisplayLowQ.Text = "0"
        '
        'DisplayHighGain
        '
        Me.DisplayHighGain.AutoSize = True
        Me.DisplayHighGain.Location = New System.Drawing.Point(241, 187)
        Me.DisplayHighGain.Name = "DisplayHighGain"
        Me.DisplayHighGain.Text = "0"
        '
        'DisplayMidGain
        '
        Me.DisplayMidGain.AutoSize = True
        Me.DisplayMidGain.Location = New System.Drawing.Point(234, 238)
        Me.DisplayMidGain.Name = "DisplayMidGain"
        Me.DisplayMidGain.Text = "0"
        '
        'DisplayLowGain
        '
        Me.DisplayLowGain.AutoSize = True
        Me.DisplayLowGain.Location = New System.Drawing.Point(234, 289)
        Me.DisplayLowGain.Name = "DisplayLowGain"
        Me.DisplayLowGain.Text = "0"
        '
        'DisplayHighFreq
        '
        Me.DisplayHighFreq.AutoSize = True
        Me.DisplayHighFreq.Location = New System.Drawing.Point(241, 340)
        Me.DisplayHighFreq.Name = "DisplayHighFreq"
        Me.DisplayHighFreq.Text = "0"
        '
        'DisplayMidFreq
        '
        Me.DisplayMidFreq.AutoSize = True
        Me.DisplayMidFreq.Location = New System.Drawing.Point(234, 391)
        Me.DisplayMidFreq.Name = "DisplayMidFreq"
        Me.DisplayMidFreq.Text = "0"
        '
        'DisplayLowFreq
        '
        Me.DisplayLowFreq.AutoSize = True
        Me.DisplayLowFreq.Location = New System.Drawing.Point(234, 442)
        Me.DisplayLowFreq.Name = "DisplayLowFreq"
        Me.DisplayLowFreq.Text = "0"
        '
        'TrackBarQhigh
        '
        Me.TrackBarQhigh.Maximum = 50
        Me.TrackBarQhigh.Minimum = 5
        Me.TrackBarQhigh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBarQhigh.Value = 5
        Me.TrackBarQhigh.Location = New System.Drawing.Point(56, 19)
        Me.TrackBarQhigh.Name = "TrackBarQhigh"
        Me.TrackBarQhigh.Size = New System.Drawing.Size(160, 45)
        '
        'TrackBarGainHigh
        '
        Me.TrackBarGainHigh.Maximum = 200
        Me.TrackBarGainHigh.Minimum = -200
        Me.TrackBarGainHigh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBarGainHigh.Location = New System.Drawing.Point(77, 172)
        Me.TrackBarGainHigh.Name = "TrackBarGainHigh"
        Me.TrackBarGainHigh.Size = New System.Drawing.Size(160, 45)
        '
        'TrackBarFreqHigh
        '
        Me.TrackBarFreqHigh.Maximum = 50
        Me.TrackBarFreqHigh.Minimum = -50
        Me.TrackBarFreqHigh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBarFreqHigh.Location = New System.Drawing.Point(77, 325)
        Me.TrackBarFreqHigh.Name = "TrackBarFreqHigh"
        Me.TrackBarFreqHigh.Size = New System.Drawing.Size(160, 45)
        '
        'TrackBarQmid
        '
        Me.TrackBarQmid.Maximum = 50
        Me.TrackBarQmid.Minimum = 5
        Me.TrackBarQmid.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBarQmid.Value = 5
        Me.TrackBarQmid.Location = New System.Drawing.Point(49, 70)
        Me.TrackBarQmid.Name = "TrackBarQmid"
        Me.TrackBarQmid.Size = New System.Drawing.Size(160, 45)
        '
        'TrackBarGainMid
        '
        Me.TrackBarGainMid.Maximum = 200
        Me.TrackBarGainMid.Minimum = -200
        Me.TrackBarGainMid.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBarGainMid.Location = New System.Drawing.Point(70, 223)
        Me.TrackBarGainMid.Name = "TrackBarGainMid"
        Me.TrackBarGainMid.Size = New System.Drawing.Size(160, 45)
        '
        'TrackBarFreqMid
        '
        Me.TrackBarFreqMid.Maximum = 50
        Me.TrackBarFreqMid.Minimum = -50
        Me.TrackBarFreqMid.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBarFreqMid.Location = New System.Drawing.Point(70, 376)
        Me.TrackBarFreqMid.Name = "TrackBarFreqMid"
        Me.TrackBarFreqMid.Size = New System.Drawing.Size(160, 45)
        '
        'TrackBarQlow
        '
        Me.TrackBarQlow.Maximum = 50
        Me.TrackBarQlow.Minimum = 5
        Me.TrackBarQlow.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBarQlow.Value = 5
        Me.TrackBarQlow.Location = New System.Drawing.Point(49, 121)
        Me.TrackBarQlow.Name = "TrackBarQlow"
        Me.TrackBarQlow.Size = New System.Drawing.Size(160, 45)
        '
        'TrackBarGainLow
        '
        Me.TrackBarGainLow.Maximum = 200
        Me.TrackBarGainLow.Minimum = -200
        Me.TrackBarGainLow.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBarGainLow.Location = New System.Drawing.Point(70, 274)
        Me.TrackBarGainLow.Name = "TrackBarGainLow"
        Me.TrackBarGainLow.Size = New System.Drawing.Size(160, 45)
        '
        'TrackBarFreqLow
        '
        Me.TrackBarFreqLow.Maximum = 50
        Me.TrackBarFreqLow.Minimum = -50
        Me.TrackBarFreqLow.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBarFreqLow.Location = New System.Drawing.Point(70, 427)
        Me.TrackBarFreqLow.Name = "TrackBarFreqLow"
        Me.TrackBarFreqLow.Size = New System.Drawing.Size(160, 45)
        '
        'EqOffGroupBox
        '
        Me.EqOffGroupBox.Controls.Add(Me.EqualizerOffButton)
        Me.EqOffGroupBox.Location = New System.Drawing.Point(6, 355)
        Me.EqOffGroupBox.Name = "EqOffGroupBox"
        Me.EqOffGroupBox.Size = New System.Drawing.Size(170, 52)
        Me.EqOffGroupBox.Text = "Equalizer off"
        '
        'EqualizerOffButton
        '
        Me.EqualizerOffButton.BackColor = System.Drawing.Color.White
        Me.EqualizerOffButton.Location = New System.Drawing.Point(6, 19)
        Me.EqualizerOffButton.Name = "EqualizerOffButton"
        Me.EqualizerOffButton.Size = New System.Drawing.Size(60, 23)
        Me.EqualizerOffButton.Text = "EQ OFF"
        Me.EqualizerOffButton.UseVisualStyleBackColor = False
        '
        'MemoriesGroup
        '
        Me.MemoriesGroup.Controls.Add(Me.MemoryNameTextBox)
        Me.MemoriesGroup.Controls.Add(Me.LoadButton)
        Me.MemoriesGroup.Controls.Add(Me.UpDown1)
        Me.MemoriesGroup.Controls.Add(Me.SaveButton)
        Me.MemoriesGroup.Controls.Add(Me.AutoLoadCheckBox)
        Me.MemoriesGroup.Location = New System.Drawing.Point(184, 355)
        Me.MemoriesGroup.Name = "MemoriesGroup"
        Me.MemoriesGroup.Size = New System.Drawing.Size(170, 130)
        Me.MemoriesGroup.Text = "Presets"
        '
        'MemoryNameTextBox
        '
        Me.MemoryNameTextBox.Location = New System.Drawing.Point(6, 19)
        Me.MemoryNameTextBox.Name = "MemoryNameTextBox"
        Me.MemoryNameTextBox.Size = New System.Drawing.Size(140, 20)
        '
        'LoadButton
        '
        Me.LoadButton.BackColor = System.Drawing.Color.White
        Me.LoadButton.Location = New System.Drawing.Point(6, 45)
        Me.LoadButton.Name = "LoadButton"
        Me.LoadButton.Size = New System.Drawing.Size(60, 23)
        Me.LoadButton.Text = "Load"
        Me.LoadButton.UseVisualStyleBackColor = False
        '
        'UpDown1
        '
        Me.UpDown1.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.UpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UpDown1.Location = New System.Drawing.Point(74, 45)
        Me.UpDown1.Name = "UpDown1"
        Me.UpDown1.Size = New System.Drawing.Size(70, 20)
        '
        'SaveButton
        '
        Me.SaveButton.BackColor = System.Drawing.Color.White
        Me.SaveButton.Location = New System.Drawing.Point(74, 71)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(60, 23)
        Me.SaveButton.Text = "Save"
        Me.SaveButton.UseVisualStyleBackColor = False
        '
        'AutoLoadCheckBox
        '
        Me.AutoLoadCheckBox.Location = New System.Drawing.Point(6, 100)
        Me.AutoLoadCheckBox.Name = "AutoLoadCheckBox"
        Me.AutoLoadCheckBox.Size = New System.Drawing.Size(87, 20)
        Me.AutoLoadCheckBox.Text = "Auto load"
        '
        'SendGroup
        '
        Me.SendGroup.Controls.Add(Me.RealTimeLabel)
        Me.SendGroup.Controls.Add(Me.SEND_Button)
        Me.SendGroup.Controls.Add(Me.RealTimeOFFRadioButton)
        Me.SendGroup.Controls.Add(Me.RealTimeONRadioButton)
        Me.SendGroup.Location = New System.Drawing.Point(362, 355)
        Me.SendGroup.Name = "SendGroup"
        Me.SendGroup.Size = New System.Drawing.Size(170, 78)
        Me.SendGroup.Text = "Send"
        '
        'RealTimeLabel
        '
        Me.RealTimeLabel.AutoSize = True
        Me.RealTimeLabel.Location = New System.Drawing.Point(6, 19)
        Me.RealTimeLabel.Name = "RealTimeLabel"
        Me.RealTimeLabel.Text = "Real time"
        '
        'SEND_Button
        '
        Me.SEND_Button.BackColor = System.Drawing.Color.White
        Me.SEND_Button.Location = New System.Drawing.Point(80, 19)
        Me.SEND_Button.Name = "SEND_Button"
        Me.SEND_Button.Size = New System.Drawing.Size(60, 23)
        Me.SEND_Button.Text = "SEND"
        Me.SEND_Button.UseVisualStyleBackColor = False
        '
        'RealTimeOFFRadioButton
        '
        Me.RealTimeOFFRadioButton.Location = New System.Drawing.Point(6, 40)
        Me.RealTimeOFFRadioButton.Name = "RealTimeOFFRadioButton"
        Me.RealTimeOFFRadioButton.Size = New System.Drawing.Size(45, 20)
        Me.RealTimeOFFRadioButton.Text = "OFF"
        '
        'RealTimeONRadioButton
        '
        Me.RealTimeONRadioButton.Location = New System.Drawing.Point(58, 48)
        Me.RealTimeONRadioButton.Name = "RealTimeONRadioButton"
        Me.RealTimeONRadioButton.Size = New System.Drawing.Size(38, 20)
        Me.RealTimeONRadioButton.Text = "ON"
        '
        'MainViewGroup
        '
        Me.MainViewGroup.Controls.Add(Me.SwitchToEqualizerButton)
        Me.MainViewGroup.Controls.Add(Me.SwitchToProcEquButton)
        Me.MainViewGroup.Location = New System.Drawing.Point(540, 355)
        Me.MainViewGroup.Name = "MainViewGroup"
        Me.MainViewGroup.Size = New System.Drawing.Size(170, 52)
        Me.MainViewGroup.Text = "View"
        '
        'SwitchToEqualizerButton
        '
        Me.SwitchToEqualizerButton.BackColor = System.Drawing.Color.LightBlue
        Me.SwitchToEqualizerButton.Location = New System.Drawing.Point(6, 19)
        Me.SwitchToEqualizerButton.Name = "SwitchToEqualizerButton"
        Me.SwitchToEqualizerButton.Size = New System.Drawing.Size(60, 23)
        Me.SwitchToEqualizerButton.Text = "Mic EQ"
        Me.SwitchToEqualizerButton.UseVisualStyleBackColor = False
        '
        'SwitchToProcEquButton
        '
        Me.SwitchToProcEquButton.BackColor = System.Drawing.Color.White
        Me.SwitchToProcEquButton.Location = New System.Drawing.Point(74, 19)
        Me.SwitchToProcEquButton.Name = "SwitchToProcEquButton"
        Me.SwitchToProcEquButton.Size = New System.Drawing.Size(65, 23)
        Me.SwitchToProcEquButton.Text = "Proc EQ"
        Me.SwitchToProcEquButton.UseVisualStyleBackColor = False
        '
        'TxGroup
        '
        Me.TxGroup.Controls.Add(Me.MonitorRadioButton)
        Me.TxGroup.Controls.Add(Me.MoxRadioButton)
        Me.TxGroup.Location = New System.Drawing.Point(6, 413)
        Me.TxGroup.Name = "TxGroup"
        Me.TxGroup.Size = New System.Drawing.Size(170, 52)
        Me.TxGroup.Text = "TX"
        '
        'MonitorRadioButton
        '
        Me.MonitorRadioButton.Appearance = System.Windows.Forms.Appearance.Button
        Me.MonitorRadioButton.AutoCheck = False
        Me.MonitorRadioButton.BackColor = System.Drawing.Color.White
        Me.MonitorRadioButton.Location = New System.Drawing.Point(6, 19)
        Me.MonitorRadioButton.Name = "MonitorRadioButton"
        Me.MonitorRadioButton.Size = New System.Drawing.Size(60, 23)
        Me.MonitorRadioButton.Text = "MONI"
        Me.MonitorRadioButton.UseVisualStyleBackColor = False
        '
        'MoxRadioButton
        '
        Me.MoxRadioButton.Appearance = System.Windows.Forms.Appearance.Button
        Me.MoxRadioButton.AutoCheck = False
        Me.MoxRadioButton.BackColor = System.Drawing.Color.White
        Me.MoxRadioButton.Location = New System.Drawing.Point(74, 19)
        Me.MoxRadioButton.Name = "MoxRadioButton"
        Me.MoxRadioButton.Size = New System.Drawing.Size(60, 23)
        Me.MoxRadioButton.Text = "MOX"
        Me.MoxRadioButton.UseVisualStyleBackColor = False
        '
        'TxBandwidthGroup
        '
        Me.TxBandwidthGroup.Controls.Add(Me.Button_0003000)
        Me.TxBandwidthGroup.Controls.Add(Me.Button_4002600)
        Me.TxBandwidthGroup.Controls.Add(Me.Button_3002700)
        Me.TxBandwidthGroup.Controls.Add(Me.Button_2002800)
        Me.TxBandwidthGroup.Controls.Add(Me.Button_1002900)
        Me.TxBandwidthGroup.Controls.Add(Me.Button_0503000)
        Me.TxBandwidthGroup.Location = New System.Drawing.Point(540, 413)
        Me.TxBandwidthGroup.Name = "TxBandwidthGroup"
        Me.TxBandwidthGroup.Size = New System.Drawing.Size(170, 110)
        Me.TxBandwidthGroup.Text = "TX pass band"
        '
        'Button_0003000
        '
        Me.Button_0003000.BackColor = System.Drawing.Color.White
        Me.Button_0003000.Location = New System.Drawing.Point(6, 19)
        Me.Button_0003000.Name = "Button_0003000"
        Me.Button_0003000.Size = New System.Drawing.Size(60, 23)
        Me.Button_0003000.Text = "0-3000"
        Me.Button_0003000.UseVisualStyleBackColor = False
        '
        'Button_4002600
        '
        Me.Button_4002600.BackColor = System.Drawing.Color.White
        Me.Button_4002600.Location = New System.Drawing.Point(74, 19)
        Me.Button_4002600.Name = "Button_4002600"
        Me.Button_4002600.Size = New System.Drawing.Size(72, 23)
        Me.Button_4002600.Text = "400-2600"
        Me.Button_4002600.UseVisualStyleBackColor = False
        '
        'Button_3002700
        '
        Me.Button_3002700.BackColor = System.Drawing.Color.White
        Me.Button_3002700.Location = New System.Drawing.Point(6, 48)
        Me.Button_3002700.Name = "Button_3002700"
        Me.Button_3002700.Size = New System.Drawing.Size(72, 23)
        Me.Button_3002700.Text = "300-2700"
        Me.Button_3002700.UseVisualStyleBackColor = False
        '
        'Button_2002800
        '
        Me.Button_2002800.BackColor = System.Drawing.Color.White
        Me.Button_2002800.Location = New System.Drawing.Point(86, 48)
        Me.Button_2002800.Name = "Button_2002800"
        Me.Button_2002800.Size = New System.Drawing.Size(72, 23)
        Me.Button_2002800.Text = "200-2800"
        Me.Button_2002800.UseVisualStyleBackColor = False
        '
        'Button_1002900
        '
        Me.Button_1002900.BackColor = System.Drawing.Color.White
        Me.Button_1002900.Location = New System.Drawing.Point(6, 77)
        Me.Button_1002900.Name = "Button_1002900"
        Me.Button_1002900.Size = New System.Drawing.Size(72, 23)
        Me.Button_1002900.Text = "100-2900"
        Me.Button_1002900.UseVisualStyleBackColor = False
        '
        'Button_0503000
        '
        Me.Button_0503000.BackColor = System.Drawing.Color.White
        Me.Button_0503000.Location = New System.Drawing.Point(86, 77)
        Me.Button_0503000.Name = "Button_0503000"
        Me.Button_0503000.Size = New System.Drawing.Size(65, 23)
        Me.Button_0503000.Text = "50-3000"
        Me.Button_0503000.UseVisualStyleBackColor = False
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.Controls.Add(Me.GroupBox33)
        Me.TabPage2.Controls.Add(Me.GroupBox31)
        Me.TabPage2.Controls.Add(Me.ContGraph)
        Me.TabPage2.Controls.Add(Me.GroupBox14)
        Me.TabPage2.Controls.Add(Me.CustomRxFilterGroup)
        Me.TabPage2.Controls.Add(Me.NotImplementedLabel)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.ContourGroupBox)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "RX audio"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.Label32)
        Me.GroupBox33.Controls.Add(Me.Label31)
        Me.GroupBox33.Controls.Add(Me.LsbRxCarrierLabel)
        Me.GroupBox33.Controls.Add(Me.UsbRxCarrierLabel)
        Me.GroupBox33.Controls.Add(Me.LsbRxCarrierTrackBar)
        Me.GroupBox33.Controls.Add(Me.UsbRxCarrierTrackBar)
        Me.GroupBox33.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(200, 124)
        Me.GroupBox33.Text = "RX carrier"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(6, 25)
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "LSB"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(6, 76)
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "USB"
        '
        'LsbRxCarrierLabel
        '
        Me.LsbRxCarrierLabel.AutoSize = True
        Me.LsbRxCarrierLabel.Location = New System.Drawing.Point(136, 25)
        Me.LsbRxCarrierLabel.Name = "LsbRxCarrierLabel"
        Me.LsbRxCarrierLabel.Text = "0"
        '
        'UsbRxCarrierLabel
        '
        Me.UsbRxCarrierLabel.AutoSize = True
        Me.UsbRxCarrierLabel.Location = New System.Drawing.Point(136, 76)
        Me.UsbRxCarrierLabel.Name = "UsbRxCarrierLabel"
        Me.UsbRxCarrierLabel.Text = "0"
        '
        'LsbRxCarrierTrackBar
        '
        Me.LsbRxCarrierTrackBar.Maximum = 20
        Me.LsbRxCarrierTrackBar.Minimum = -20
        Me.LsbRxCarrierTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.LsbRxCarrierTrackBar.Location = New System.Drawing.Point(34, 19)
        Me.LsbRxCarrierTrackBar.Name = "LsbRxCarrierTrackBar"
        Me.LsbRxCarrierTrackBar.Size = New System.Drawing.Size(100, 45)
        '
        'UsbRxCarrierTrackBar
        '
        Me.UsbRxCarrierTrackBar.Maximum = 20
        Me.UsbRxCarrierTrackBar.Minimum = -20
        Me.UsbRxCarrierTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.UsbRxCarrierTrackBar.Location = New System.Drawing.Point(34, 70)
        Me.UsbRxCarrierTrackBar.Name = "UsbRxCarrierTrackBar"
        Me.UsbRxCarrierTrackBar.Size = New System.Drawing.Size(100, 45)
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.Label102)
        Me.GroupBox31.Controls.Add(Me.BwWidthTrackBar)
        Me.GroupBox31.Controls.Add(Me.Label16)
        Me.GroupBox31.Controls.Add(Me.BwShiftTrackBar)
        Me.GroupBox31.Controls.Add(Me.Label101)
        Me.GroupBox31.Controls.Add(Me.Label15)
        Me.GroupBox31.Controls.Add(Me.BwGraph)
        Me.GroupBox31.Location = New System.Drawing.Point(214, 19)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(440, 316)
        Me.GroupBox31.Text = "IF width / shift"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(6, 25)
        Me.Label102.Name = "Label102"
        Me.Label102.Text = "Width"
        '
        'BwWidthTrackBar
        '
        Me.BwWidthTrackBar.Maximum = 1488
        Me.BwWidthTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.BwWidthTrackBar.Location = New System.Drawing.Point(40, 19)
        Me.BwWidthTrackBar.Name = "BwWidthTrackBar"
        Me.BwWidthTrackBar.Size = New System.Drawing.Size(366, 45)
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(410, 25)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Hz"
        '
        'BwShiftTrackBar
        '
        Me.BwShiftTrackBar.Maximum = 1000
        Me.BwShiftTrackBar.Minimum = -1000
        Me.BwShiftTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.BwShiftTrackBar.Location = New System.Drawing.Point(40, 70)
        Me.BwShiftTrackBar.Name = "BwShiftTrackBar"
        Me.BwShiftTrackBar.Size = New System.Drawing.Size(366, 45)
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(6, 76)
        Me.Label101.Name = "Label101"
        Me.Label101.Text = "Shift"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(410, 76)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Hz"
        '
        'BwGraph
        '
        Me.BwGraph.Location = New System.Drawing.Point(6, 121)
        Me.BwGraph.Name = "BwGraph"
        Me.BwGraph.Size = New System.Drawing.Size(420, 200)
        '
        'ContGraph
        '
        Me.ContGraph.Location = New System.Drawing.Point(662, 19)
        Me.ContGraph.Name = "ContGraph"
        Me.ContGraph.Size = New System.Drawing.Size(420, 220)
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.WidthShiftRestoreButton)
        Me.GroupBox14.Controls.Add(Me.IfModeButton2)
        Me.GroupBox14.Location = New System.Drawing.Point(6, 149)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(170, 52)
        Me.GroupBox14.Text = "IF"
        '
        'WidthShiftRestoreButton
        '
        Me.WidthShiftRestoreButton.BackColor = System.Drawing.Color.White
        Me.WidthShiftRestoreButton.Location = New System.Drawing.Point(6, 19)
        Me.WidthShiftRestoreButton.Name = "WidthShiftRestoreButton"
        Me.WidthShiftRestoreButton.Size = New System.Drawing.Size(65, 23)
        Me.WidthShiftRestoreButton.Text = "Restore"
        Me.WidthShiftRestoreButton.UseVisualStyleBackColor = False
        '
        'IfModeButton2
        '
        Me.IfModeButton2.Appearance = System.Windows.Forms.Appearance.Button
        Me.IfModeButton2.AutoCheck = False
        Me.IfModeButton2.BackColor = System.Drawing.Color.White
        Me.IfModeButton2.Location = New System.Drawing.Point(78, 19)
        Me.IfModeButton2.Name = "IfModeButton2"
        Me.IfModeButton2.Size = New System.Drawing.Size(60, 23)
        Me.IfModeButton2.Text = "NORM"
        Me.IfModeButton2.UseVisualStyleBackColor = False
        '
        'CustomRxFilterGroup
        '
        Me.CustomRxFilterGroup.Controls.Add(Me.CustomWidthButton9)
        Me.CustomRxFilterGroup.Controls.Add(Me.CustomWidthButton6)
        Me.CustomRxFilterGroup.Controls.Add(Me.CustomWidthButton3)
        Me.CustomRxFilterGroup.Controls.Add(Me.CustomWidthButton8)
        Me.CustomRxFilterGroup.Controls.Add(Me.CustomWidthButton5)
        Me.CustomRxFilterGroup.Controls.Add(Me.CustomWidthButton2)
        Me.CustomRxFilterGroup.Controls.Add(Me.CustomWidthButton7)
        Me.CustomRxFilterGroup.Controls.Add(Me.CustomWidthButton4)
        Me.CustomRxFilterGroup.Controls.Add(Me.CustomWidthButton1)
        Me.CustomRxFilterGroup.Location = New System.Drawing.Point(6, 207)
        Me.CustomRxFilterGroup.Name = "CustomRxFilterGroup"
        Me.CustomRxFilterGroup.Size = New System.Drawing.Size(170, 168)
        Me.CustomRxFilterGroup.Text = "Custom width"
        '
        'CustomWidthButton9
        '
        Me.CustomWidthButton9.BackColor = System.Drawing.Color.White
        Me.CustomWidthButton9.Location = New System.Drawing.Point(6, 135)
        Me.CustomWidthButton9.Name = "CustomWidthButton9"
        Me.CustomWidthButton9.Size = New System.Drawing.Size(60, 23)
        Me.CustomWidthButton9.Text = "W 9"
        Me.CustomWidthButton9.UseVisualStyleBackColor = False
        '
        'CustomWidthButton6
        '
        Me.CustomWidthButton6.BackColor = System.Drawing.Color.White
        Me.CustomWidthButton6.Location = New System.Drawing.Point(74, 77)
        Me.CustomWidthButton6.Name = "CustomWidthButton6"
        Me.CustomWidthButton6.Size = New System.Drawing.Size(60, 23)
        Me.CustomWidthButton6.Text = "W 6"
        Me.CustomWidthButton6.UseVisualStyleBackColor = False
        '
        'NotImplementedLabel
        '
        Me.NotImplementedLabel.AutoSize = True
        Me.NotImplementedLabel.Location = New System.Drawing.Point(6, 213)
        Me.NotImplementedLabel.Name = "NotImplementedLabel"
        Me.NotImplementedLabel.Text = "Not available on this rig"
        Me.NotImplementedLabel.Visible = False
        '
        'CustomWidthButton3
        '
        Me.CustomWidthButton3.BackColor = System.Drawing.Color.White
        Me.CustomWidthButton3.Location = New System.Drawing.Point(6, 48)
        Me.CustomWidthButton3.Name = "CustomWidthButton3"
        Me.CustomWidthButton3.Size = New System.Drawing.Size(60, 23)
        Me.CustomWidthButton3.Text = "W 3"
        Me.CustomWidthButton3.UseVisualStyleBackColor = False
        '
        'CustomWidthButton8
        '
        Me.CustomWidthButton8.BackColor = System.Drawing.Color.White
        Me.CustomWidthButton8.Location = New System.Drawing.Point(74, 106)
        Me.CustomWidthButton8.Name = "CustomWidthButton8"
        Me.CustomWidthButton8.Size = New System.Drawing.Size(60, 23)
        Me.CustomWidthButton8.Text = "W 8"
        Me.CustomWidthButton8.UseVisualStyleBackColor = False
        '
        'CustomWidthButton5
        '
        Me.CustomWidthButton5.BackColor = System.Drawing.Color.White
        Me.CustomWidthButton5.Location = New System.Drawing.Point(6, 77)
        Me.CustomWidthButton5.Name = "CustomWidthButton5"
        Me.CustomWidthButton5.Size = New System.Drawing.Size(60, 23)
        Me.CustomWidthButton5.Text = "W 5"
        Me.CustomWidthButton5.UseVisualStyleBackColor = False
        '
        'CustomWidthButton2
        '
        Me.CustomWidthButton2.BackColor = System.Drawing.Color.White
        Me.CustomWidthButton2.Location = New System.Drawing.Point(74, 19)
        Me.CustomWidthButton2.Name = "CustomWidthButton2"
        Me.CustomWidthButton2.Size = New System.Drawing.Size(60, 23)
        Me.CustomWidthButton2.Text = "W 2"
        Me.CustomWidthButton2.UseVisualStyleBackColor = False
        '
        'CustomWidthButton7
        '
        Me.CustomWidthButton7.BackColor = System.Drawing.Color.White
        Me.CustomWidthButton7.Location = New System.Drawing.Point(6, 106)
        Me.CustomWidthButton7.Name = "CustomWidthButton7"
        Me.CustomWidthButton7.Size = New System.Drawing.Size(60, 23)
        Me.CustomWidthButton7.Text = "W 7"
        Me.CustomWidthButton7.UseVisualStyleBackColor = False
        '
        'CustomWidthButton4
        '
        Me.CustomWidthButton4.BackColor = System.Drawing.Color.White
        Me.CustomWidthButton4.Location = New System.Drawing.Point(74, 48)
        Me.CustomWidthButton4.Name = "CustomWidthButton4"
        Me.CustomWidthButton4.Size = New System.Drawing.Size(60, 23)
        Me.CustomWidthButton4.Text = "W 4"
        Me.CustomWidthButton4.UseVisualStyleBackColor = False
        '
        'CustomWidthButton1
        '
        Me.CustomWidthButton1.BackColor = System.Drawing.Color.White
        Me.CustomWidthButton1.Location = New System.Drawing.Point(6, 19)
        Me.CustomWidthButton1.Name = "CustomWidthButton1"
        Me.CustomWidthButton1.Size = New System.Drawing.Size(60, 23)
        Me.CustomWidthButton1.Text = "W 1"
        Me.CustomWidthButton1.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.AfTrackBar2)
        Me.GroupBox2.Location = New System.Drawing.Point(848, 245)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(172, 74)
        Me.GroupBox2.Text = "AF gain"
        '
        'AfTrackBar2
        '
        Me.AfTrackBar2.Maximum = 255
        Me.AfTrackBar2.TickStyle = System.Windows.Forms.TickStyle.None
        Me.AfTrackBar2.Location = New System.Drawing.Point(6, 19)
        Me.AfTrackBar2.Name = "AfTrackBar2"
        Me.AfTrackBar2.Size = New System.Drawing.Size(160, 45)
        '
        'ContourGroupBox
        '
        Me.ContourGroupBox.Controls.Add(Me.ContourResetButton)
        Me.ContourGroupBox.Controls.Add(Me.GroupBox5)
        Me.ContourGroupBox.Controls.Add(Me.ContourOnOffButton)
        Me.ContourGroupBox.Controls.Add(Me.DisplayContourFreq)
        Me.ContourGroupBox.Controls.Add(Me.LabelFreqContour)
        Me.ContourGroupBox.Controls.Add(Me.DisplayContourGain)
        Me.ContourGroupBox.Controls.Add(Me.LabelGainContour)
        Me.ContourGroupBox.Controls.Add(Me.DisplayContourQ)
        Me.ContourGroupBox.Controls.Add(Me.LabelQContour)
        Me.ContourGroupBox.Controls.Add(Me.TrackBarContourFreq)
        Me.ContourGroupBox.Controls.Add(Me.TrackBarContourGain)
        Me.ContourGroupBox.Controls.Add(Me.TrackBarContourQ)
        Me.ContourGroupBox.Location = New System.Drawing.Point(662, 325)
        Me.ContourGroupBox.Name = "ContourGroupBox"
        Me.ContourGroupBox.Size = New System.Drawing.Size(303, 350)
        Me.ContourGroupBox.Text = "Contour"
        '
        'ContourResetButton
        '
        Me.ContourResetButton.BackColor = System.Drawing.Color.White
        Me.ContourResetButton.Location = New System.Drawing.Point(6, 19)
        Me.ContourResetButton.Name = "ContourResetButton"
        Me.ContourResetButton.Size = New System.Drawing.Size(60, 23)
        Me.ContourResetButton.Text = "Reset"
        Me.ContourResetButton.UseVisualStyleBackColor = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.RxStoreAButton)
        Me.GroupBox5.Controls.Add(Me.RxLoadDButton)
        Me.GroupBox5.Controls.Add(Me.RxStoreBButton)
        Me.GroupBox5.Controls.Add(Me.RxLoadCButton)
        Me.GroupBox5.Controls.Add(Me.RxStoreCButton)
        Me.GroupBox5.Controls.Add(Me.RxLoadBButton)
        Me.GroupBox5.Controls.Add(Me.RxStoreDButton)
        Me.GroupBox5.Controls.Add(Me.RxLoadAButton)
        Me.GroupBox5.Location = New System.Drawing.Point(74, 19)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(170, 139)
        Me.GroupBox5.Text = "Contour presets"
        '
        'RxStoreAButton
        '
        Me.RxStoreAButton.BackColor = System.Drawing.Color.White
        Me.RxStoreAButton.Location = New System.Drawing.Point(6, 19)
        Me.RxStoreAButton.Name = "RxStoreAButton"
        Me.RxStoreAButton.Size = New System.Drawing.Size(65, 23)
        Me.RxStoreAButton.Text = "Store A"
        Me.RxStoreAButton.UseVisualStyleBackColor = False
        '
        'RxLoadDButton
        '
        Me.RxLoadDButton.BackColor = System.Drawing.Color.White
        Me.RxLoadDButton.Location = New System.Drawing.Point(78, 106)
        Me.RxLoadDButton.Name = "RxLoadDButton"
        Me.RxLoadDButton.Size = New System.Drawing.Size(60, 23)
        Me.RxLoadDButton.Text = "Load D"
        Me.RxLoadDButton.UseVisualStyleBackColor = False
        '
        'RxStoreBButton
        '
        Me.RxStoreBButton.BackColor = System.Drawing.Color.White
        Me.RxStoreBButton.Location = New System.Drawing.Point(6, 48)
        Me.RxStoreBButton.Name = "RxStoreBButton"
        Me.RxStoreBButton.Size = New System.Drawing.Size(65, 23)
        Me.RxStoreBButton.Text = "Store B"
        Me.RxStoreBButton.UseVisualStyleBackColor = False
        '
        'RxLoadCButton
        '
        Me.RxLoadCButton.BackColor = System.Drawing.Color.White
        Me.RxLoadCButton.Location = New System.Drawing.Point(78, 77)
        Me.RxLoadCButton.Name = "RxLoadCButton"
        Me.RxLoadCButton.Size = New System.Drawing.Size(60, 23)
        Me.RxLoadCButton.Text = "Load C"
        Me.RxLoadCButton.UseVisualStyleBackColor = False
        '
        'RxStoreCButton
        '
        Me.RxStoreCButton.BackColor = System.Drawing.Color.White
        Me.RxStoreCButton.Location = New System.Drawing.Point(6, 77)
        Me.RxStoreCButton.Name = "RxStoreCButton"
        Me.RxStoreCButton.Size = New System.Drawing.Size(65, 23)
        Me.RxStoreCButton.Text = "Store C"
        Me.RxStoreCButton.UseVisualStyleBackColor = False
        '
        'RxLoadBButton
        '
        Me.RxLoadBButton.BackColor = System.Drawing.Color.White
        Me.RxLoadBButton.Location = New System.Drawing.Point(78, 48)
        Me.RxLoadBButton.Name = "RxLoadBButton"
        Me.RxLoadBButton.Size = New System.Drawing.Size(60, 23)
        Me.RxLoadBButton.Text = "Load B"
        Me.RxLoadBButton.UseVisualStyleBackColor = False
        '
        'RxStoreDButton
        '
        Me.RxStoreDButton.BackColor = System.Drawing.Color.White
        Me.RxStoreDButton.Location = New System.Drawing.Point(6, 106)
        Me.RxStoreDButton.Name = "RxStoreDButton"
        Me.RxStoreDButton.Size = New System.Drawing.Size(65, 23)
        Me.RxStoreDButton.Text = "Store D"
        Me.RxStoreDButton.UseVisualStyleBackColor = False
        '
        'RxLoadAButton
        '
        Me.RxLoadAButton.BackColor = System.Drawing.Color.White
        Me.RxLoadAButton.Location = New System.Drawing.Point(78, 19)
        Me.RxLoadAButton.Name = "RxLoadAButton"
        Me.RxLoadAButton.Size = New System.Drawing.Size(60, 23)
        Me.RxLoadAButton.Text = "Load A"
        Me.RxLoadAButton.UseVisualStyleBackColor = False
        '
        'ContourOnOffButton
        '
        Me.ContourOnOffButton.Appearance = System.Windows.Forms.Appearance.Button
        Me.ContourOnOffButton.AutoCheck = False
        Me.ContourOnOffButton.BackColor = System.Drawing.Color.White
        Me.ContourOnOffButton.Location = New System.Drawing.Point(6, 164)
        Me.ContourOnOffButton.Name = "ContourOnOffButton"
        Me.ContourOnOffButton.Size = New System.Drawing.Size(65, 23)
        Me.ContourOnOffButton.Text = "CONTOUR"
        Me.ContourOnOffButton.UseVisualStyleBackColor = False
        '
        'DisplayContourFreq
        '
        Me.DisplayContourFreq.AutoSize = True
        Me.DisplayContourFreq.Location = New System.Drawing.Point(228, 199)
        Me.DisplayContourFreq.Name = "DisplayContourFreq"
        Me.DisplayContourFreq.Text = "0"
        '
        'LabelFreqContour
        '
        Me.LabelFreqContour.AutoSize = True
        Me.LabelFreqContour.Location = New System.Drawing.Point(6, 199)
        Me.LabelFreqContour.Name = "LabelFreqContour"
        Me.LabelFreqContour.Text = "Frequency"
        '
        'DisplayContourGain
        '
        Me.DisplayContourGain.AutoSize = True
        Me.DisplayContourGain.Location = New System.Drawing.Point(228, 250)
        Me.DisplayContourGain.Name = "DisplayContourGain"
        Me.DisplayContourGain.Text = "0"
        '
        'LabelGainContour
        '
        Me.LabelGainContour.AutoSize = True
        Me.LabelGainContour.Location = New System.Drawing.Point(6, 250)
        Me.LabelGainContour.Name = "LabelGainContour"
        Me.LabelGainContour.Text = "Gain"
        '
        'DisplayContourQ
        '
        Me.DisplayContourQ.AutoSize = True
        Me.DisplayContourQ.Location = New System.Drawing.Point(228, 301)
        Me.DisplayContourQ.Name = "DisplayContourQ"
        Me.DisplayContourQ.Text = "0"
        '
        'LabelQContour
        '
        Me.LabelQContour.AutoSize = True
        Me.LabelQContour.Location = New System.Drawing.Point(6, 301)
        Me.LabelQContour.Name = "LabelQContour"
        Me.LabelQContour.Text = "Width"
        '
        'TrackBarContourFreq
        '
        Me.TrackBarContourFreq.Maximum = 31
        Me.TrackBarContourFreq.Minimum = 1
        Me.TrackBarContourFreq.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBarContourFreq.Value = 1
        Me.TrackBarContourFreq.Location = New System.Drawing.Point(64, 193)
        Me.TrackBarContourFreq.Name = "TrackBarContourFreq"
        Me.TrackBarContourFreq.Size = New System.Drawing.Size(160, 45)
        '
        'TrackBarContourGain
        '
        Me.TrackBarContourGain.Maximum = 20
        Me.TrackBarContourGain.Minimum = -40
        Me.TrackBarContourGain.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBarContourGain.Location = New System.Drawing.Point(64, 244)
        Me.TrackBarContourGain.Name = "TrackBarContourGain"
        Me.TrackBarContourGain.Size = New System.Drawing.Size(160, 45)
        '
        'TrackBarContourQ
        '
        Me.TrackBarContourQ.Maximum = 11
        Me.TrackBarContourQ.Minimum = 1
        Me.TrackBarContourQ.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBarContourQ.Value = 1
        Me.TrackBarContourQ.Location = New System.Drawing.Point(64, 295)
        Me.TrackBarContourQ.Name = "TrackBarContourQ"
        Me.TrackBarContourQ.Size = New System.Drawing.Size(160, 45)
        '
        'TabPage3
        '
        Me.TabPage3.AutoScroll = True
        Me.TabPage3.Controls.Add(Me.BeepLvlGroupBox)
        Me.TabPage3.Controls.Add(Me.PowerDownGroupBox)
        Me.TabPage3.Controls.Add(Me.GroupBox4)
        Me.TabPage3.Controls.Add(Me.RoofGroupBox)
        Me.TabPage3.Controls.Add(Me.VfoDisplayGroup)
        Me.TabPage3.Controls.Add(Me.RFgroup)
        Me.TabPage3.Controls.Add(Me.SSBrxDsp)
        Me.TabPage3.Controls.Add(Me.DimGroupBox)
        Me.TabPage3.Controls.Add(Me.AntGroupBox)
        Me.TabPage3.Controls.Add(Me.TXGroup2)
        Me.TabPage3.Controls.Add(Me.DspGroup)
        Me.TabPage3.Controls.Add(Me.AgcGroupBox)
        Me.TabPage3.Controls.Add(Me.VoicePlaybackGroup)
        Me.TabPage3.Controls.Add(Me.AttGroupBox)
        Me.TabPage3.Controls.Add(Me.VrfGroupBox)
        Me.TabPage3.Controls.Add(Me.IFGroup)
        Me.TabPage3.Controls.Add(Me.DvRecGroupBox)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "Main panel"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'BeepLvlGroupBox
        '
        Me.BeepLvlGroupBox.Controls.Add(Me.BeepLevelTrackBar)
        Me.BeepLvlGroupBox.Location = New System.Drawing.Point(6, 19)
        Me.BeepLvlGroupBox.Name = "BeepLvlGroupBox"
        Me.BeepLvlGroupBox.Size = New System.Drawing.Size(172, 74)
        Me.BeepLvlGroupBox.Text = "Beep level"
        '
        'BeepLevelTrackBar
        '
        Me.BeepLevelTrackBar.Maximum = 255
        Me.BeepLevelTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.BeepLevelTrackBar.Location = New System.Drawing.Point(6, 19)
        Me.BeepLevelTrackBar.Name = "BeepLevelTrackBar"
        Me.BeepLevelTrackBar.Size = New System.Drawing.Size(160, 45)
        '
        'PowerDownGroupBox
        '
        Me.PowerDownGroupBox.Controls.Add(Me.OffButton)
        Me.PowerDownGroupBox.Location = New System.Drawing.Point(186, 19)
        Me.PowerDownGroupBox.Name = "PowerDownGroupBox"
        Me.PowerDownGroupBox.Size = New System.Drawing.Size(170, 52)
        Me.PowerDownGroupBox.Text = "Power"
        '
        'OffButton
        '
        Me.OffButton.BackColor = System.Drawing.Color.White
        Me.OffButton.Location = New System.Drawing.Point(6, 19)
        Me.OffButton.Name = "OffButton"
        Me.OffButton.Size = New System.Drawing.Size(128, 23)
        Me.OffButton.Text = "Rig OFF and quit"
        Me.OffButton.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.DvMem1Button)
        Me.GroupBox4.Controls.Add(Me.DvMem2Button)
        Me.GroupBox4.Controls.Add(Me.DvMem3Button)
        Me.GroupBox4.Controls.Add(Me.DvMem4Button)
        Me.GroupBox4.Controls.Add(Me.DvMem5Button)
        Me.GroupBox4.Location = New System.Drawing.Point(785, 633)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(348, 52)
        Me.GroupBox4.Text = "Voice memories"
        '
        'DvMem2Button
        '
        Me.DvMem2Button.BackColor = System.Drawing.Color.White
        Me.DvMem2Button.Location = New System.Drawing.Point(74, 19)
        Me.DvMem2Button.Name = "DvMem2Button"
        Me.DvMem2Button.Size = New System.Drawing.Size(60, 23)
        Me.DvMem2Button.Text = "DVS 2"
        Me.DvMem2Button.UseVisualStyleBackColor = False
        '
        'DvMem3Button
        '
        Me.DvMem3Button.BackColor = System.Drawing.Color.White
        Me.DvMem3Button.Location = New System.Drawing.Point(142, 19)
        Me.DvMem3Button.Name = "DvMem3Button"
        Me.DvMem3Button.Size = New System.Drawing.Size(60, 23)
        Me.DvMem3Button.Text = "DVS 3"
        Me.DvMem3Button.UseVisualStyleBackColor = False
        '
        'DvMem4Button
        '
        Me.DvMem4Button.BackColor = System.Drawing.Color.White
        Me.DvMem4Button.Location = New System.Drawing.Point(210, 19)
        Me.DvMem4Button.Name = "DvMem4Button"
        Me.DvMem4Button.Size = New System.Drawing.Size(60, 23)
        Me.DvMem4Button.Text = "DVS 4"
        Me.DvMem4Button.UseVisualStyleBackColor = False
        '
        'DvMem5Button
        '
        Me.DvMem5Button.BackColor = System.Drawing.Color.White
        Me.DvMem5Button.Location = New System.Drawing.Point(278, 19)
        Me.DvMem5Button.Name = "DvMem5Button"
        Me.DvMem5Button.Size = New System.Drawing.Size(60, 23)
        Me.DvMem5Button.Text = "DVS 5"
        Me.DvMem5Button.UseVisualStyleBackColor = False
        '
        'RoofGroupBox
        '
        Me.RoofGroupBox.Controls.Add(Me.RoofButton)
        Me.RoofGroupBox.Location = New System.Drawing.Point(364, 19)
        Me.RoofGroupBox.Name = "RoofGroupBox"
        Me.RoofGroupBox.Size = New System.Drawing.Size(170, 52)
        Me.RoofGroupBox.Text = "Roofing"
        '
        'RoofButton
        '
        Me.RoofButton.BackColor = System.Drawing.Color.White
        Me.RoofButton.Location = New System.Drawing.Point(6, 19)
        Me.RoofButton.Name = "RoofButton"
        Me.RoofButton.Size = New System.Drawing.Size(79, 23)
        Me.RoofButton.Text = "ROOF AUTO"
        Me.RoofButton.UseVisualStyleBackColor = False
        '
        'VfoDisplayGroup
        '
        Me.VfoDisplayGroup.Controls.Add(Me.ModeGroupBox)
        Me.VfoDisplayGroup.Controls.Add(Me.FullUpdateButton)
        Me.VfoDisplayGroup.Controls.Add(Me.LockButton)
        Me.VfoDisplayGroup.Controls.Add(Me.SwrLabel)
        Me.VfoDisplayGroup.Controls.Add(Me.PoLabel)
        Me.VfoDisplayGroup.Controls.Add(Me.AlcLabel)
        Me.VfoDisplayGroup.Controls.Add(Me.CompLabel)
        Me.VfoDisplayGroup.Controls.Add(Me.SwrProgressBar2)
        Me.VfoDisplayGroup.Controls.Add(Me.PoProgressBar2)
        Me.VfoDisplayGroup.Controls.Add(Me.AlcProgressBar2)
        Me.VfoDisplayGroup.Controls.Add(Me.ComProgressBar2)
        Me.VfoDisplayGroup.Controls.Add(Me.FastButton)
        Me.VfoDisplayGroup.Controls.Add(Me.SmeterLabel)
        Me.VfoDisplayGroup.Controls.Add(Me.SmeterBar)
        Me.VfoDisplayGroup.Controls.Add(Me.FrequencyText)
        Me.VfoDisplayGroup.Controls.Add(Me.FreqDispRadioButton)
        Me.VfoDisplayGroup.Controls.Add(Me.BandGroupBox)
        Me.VfoDisplayGroup.Location = New System.Drawing.Point(542, 19)
        Me.VfoDisplayGroup.Name = "VfoDisplayGroup"
        Me.VfoDisplayGroup.Size = New System.Drawing.Size(440, 461)
        Me.VfoDisplayGroup.Text = "VFO display"
        '
        'ModeGroupBox
        '
        Me.ModeGroupBox.Enabled = False
        Me.ModeGroupBox.Controls.Add(Me.RttylButton)
        Me.ModeGroupBox.Controls.Add(Me.LsbButton)
        Me.ModeGroupBox.Controls.Add(Me.FmnButton)
        Me.ModeGroupBox.Controls.Add(Me.UsbButton)
        Me.ModeGroupBox.Controls.Add(Me.PktfButton)
        Me.ModeGroupBox.Controls.Add(Me.Cw1Button)
        Me.ModeGroupBox.Controls.Add(Me.PktlButton)
        Me.ModeGroupBox.Controls.Add(Me.Cw2Button)
        Me.ModeGroupBox.Controls.Add(Me.PktuButton)
        Me.ModeGroupBox.Controls.Add(Me.AmButton)
        Me.ModeGroupBox.Controls.Add(Me.RttyuButton)
        Me.ModeGroupBox.Controls.Add(Me.FmButton)
        Me.ModeGroupBox.Location = New System.Drawing.Point(6, 19)
        Me.ModeGroupBox.Name = "ModeGroupBox"
        Me.ModeGroupBox.Size = New System.Drawing.Size(172, 197)
        Me.ModeGroupBox.Text = "Mode"
        '
        'RttylButton
        '
        Me.RttylButton.BackColor = System.Drawing.Color.White
        Me.RttylButton.Location = New System.Drawing.Point(6, 19)
        Me.RttylButton.Name = "RttylButton"
        Me.RttylButton.Size = New System.Drawing.Size(60, 23)
        Me.RttylButton.Text = "RTTY-L"
        Me.RttylButton.UseVisualStyleBackColor = False
        '
        'LsbButton
        '
        Me.LsbButton.BackColor = System.Drawing.Color.White
        Me.LsbButton.Location = New System.Drawing.Point(74, 19)
        Me.LsbButton.Name = "LsbButton"
        Me.LsbButton.Size = New System.Drawing.Size(60, 23)
        Me.LsbButton.Text = "LSB"
        Me.LsbButton.UseVisualStyleBackColor = False
        '
        'FmnButton
        '
        Me.FmnButton.BackColor = System.Drawing.Color.White
        Me.FmnButton.Location = New System.Drawing.Point(6, 48)
        Me.FmnButton.Name = "FmnButton"
        Me.FmnButton.Size = New System.Drawing.Size(60, 23)
        Me.FmnButton.Text = "FM-N"
        Me.FmnButton.UseVisualStyleBackColor = False
        '
        'UsbButton
        '
        Me.UsbButton.BackColor = System.Drawing.Color.White
        Me.UsbButton.Location = New System.Drawing.Point(74, 48)
        Me.UsbButton.Name = "UsbButton"
        Me.UsbButton.Size = New System.Drawing.Size(60, 23)
        Me.UsbButton.Text = "USB"
        Me.UsbButton.UseVisualStyleBackColor = False
        '
        'PktfButton
        '
        Me.PktfButton.BackColor = System.Drawing.Color.White
        Me.PktfButton.Location = New System.Drawing.Point(6, 77)
        Me.PktfButton.Name = "PktfButton"
        Me.PktfButton.Size = New System.Drawing.Size(60, 23)
        Me.PktfButton.Text = "PKT-FM"
        Me.PktfButton.UseVisualStyleBackColor = False
        '
        'Cw1Button
        '
        Me.Cw1Button.BackColor = System.Drawing.Color.White
        Me.Cw1Button.Location = New System.Drawing.Point(74, 77)
        Me.Cw1Button.Name = "Cw1Button"
        Me.Cw1Button.Size = New System.Drawing.Size(60, 23)
        Me.Cw1Button.Text = "CW"
        Me.Cw1Button.UseVisualStyleBackColor = False
        '
        'PktlButton
        '
        Me.PktlButton.BackColor = System.Drawing.Color.White
        Me.PktlButton.Location = New System.Drawing.Point(6, 106)
        Me.PktlButton.Name = "PktlButton"
        Me.PktlButton.Size = New System.Drawing.Size(60, 23)
        Me.PktlButton.Text = "PKT-L"
        Me.PktlButton.UseVisualStyleBackColor = False
        '
        'Cw2Button
        '
        Me.Cw2Button.BackColor = System.Drawing.Color.White
        Me.Cw2Button.Location = New System.Drawing.Point(74, 106)
        Me.Cw2Button.Name = "Cw2Button"
        Me.Cw2Button.Size = New System.Drawing.Size(60, 23)
        Me.Cw2Button.Text = "CW-R"
        Me.Cw2Button.UseVisualStyleBackColor = False
        '
        'PktuButton
        '
        Me.PktuButton.BackColor = System.Drawing.Color.White
        Me.PktuButton.Location = New System.Drawing.Point(6, 135)
        Me.PktuButton.Name = "PktuButton"
        Me.PktuButton.Size = New System.Drawing.Size(60, 23)
        Me.PktuButton.Text = "PKT-U"
        Me.PktuButton.UseVisualStyleBackColor = False
        '
        'AmButton
        '
        Me.AmButton.BackColor = System.Drawing.Color.White
        Me.AmButton.Location = New System.Drawing.Point(74, 135)
        Me.AmButton.Name = "AmButton"
        Me.AmButton.Size = New System.Drawing.Size(60, 23)
        Me.AmButton.Text = "AM"
        Me.AmButton.UseVisualStyleBackColor = False
        '
        'RttyuButton
        '
        Me.RttyuButton.BackColor = System.Drawing.Color.White
        Me.RttyuButton.Location = New System.Drawing.Point(6, 164)
        Me.RttyuButton.Name = "RttyuButton"
        Me.RttyuButton.Size = New System.Drawing.Size(60, 23)
        Me.RttyuButton.Text = "RTTY-U"
        Me.RttyuButton.UseVisualStyleBackColor = False
        '
        'FmButton
        '
        Me.FmButton.BackColor = System.Drawing.Color.White
        Me.FmButton.Location = New System.Drawing.Point(74, 164)
        Me.FmButton.Name = "FmButton"
        Me.FmButton.Size = New System.Drawing.Size(60, 23)
        Me.FmButton.Text = "FM"
        Me.FmButton.UseVisualStyleBackColor = False
        '
        'FullUpdateButton
        '
        Me.FullUpdateButton.BackColor = System.Drawing.Color.White
        Me.FullUpdateButton.Enabled = False
        Me.FullUpdateButton.Location = New System.Drawing.Point(186, 19)
        Me.FullUpdateButton.Name = "FullUpdateButton"
        Me.FullUpdateButton.Size = New System.Drawing.Size(93, 23)
        Me.FullUpdateButton.Text = "Full update"
        Me.FullUpdateButton.UseVisualStyleBackColor = False
        '
        'LockButton
        '
        Me.LockButton.BackColor = System.Drawing.Color.White
        Me.LockButton.Location = New System.Drawing.Point(286, 19)
        Me.LockButton.Name = "LockButton"
        Me.LockButton.Size = New System.Drawing.Size(60, 23)
        Me.LockButton.Text = "Lock"
        Me.LockButton.UseVisualStyleBackColor = False
        '
        'SwrLabel
        '
        Me.SwrLabel.AutoSize = True
        Me.SwrLabel.Location = New System.Drawing.Point(350, 48)
        Me.SwrLabel.Name = "SwrLabel"
        Me.SwrLabel.Text = "SWR"
        '
        'PoLabel
        '
        Me.PoLabel.AutoSize = True
        Me.PoLabel.Location = New System.Drawing.Point(350, 70)
        Me.PoLabel.Name = "PoLabel"
        Me.PoLabel.Text = "PO"
        '
        'AlcLabel
        '
        Me.AlcLabel.AutoSize = True
        Me.AlcLabel.Location = New System.Drawing.Point(350, 92)
        Me.AlcLabel.Name = "AlcLabel"
        Me.AlcLabel.Text = "ALC"
        '
        'CompLabel
        '
        Me.CompLabel.AutoSize = True
        Me.CompLabel.Location = New System.Drawing.Point(350, 114)
        Me.CompLabel.Name = "CompLabel"
        Me.CompLabel.Text = "COMP"
        '
        'SwrProgressBar2
        '
        Me.SwrProgressBar2.Maximum = 255
        Me.SwrProgressBar2.Location = New System.Drawing.Point(186, 48)
        Me.SwrProgressBar2.Name = "SwrProgressBar2"
        Me.SwrProgressBar2.Size = New System.Drawing.Size(160, 16)
        '
        'PoProgressBar2
        '
        Me.PoProgressBar2.Maximum = 255
        Me.PoProgressBar2.Location = New System.Drawing.Point(186, 70)
        Me.PoProgressBar2.Name = "PoProgressBar2"
        Me.PoProgressBar2.Size = New System.Drawing.Size(160, 16)
        '
        'AlcProgressBar2
        '
        Me.AlcProgressBar2.Maximum = 255
        Me.AlcProgressBar2.Location = New System.Drawing.Point(186, 92)
        Me.AlcProgressBar2.Name = "AlcProgressBar2"
        Me.AlcProgressBar2.Size = New System.Drawing.Size(160, 16)
        '
        'ComProgressBar2
        '
        Me.ComProgressBar2.Maximum = 255
        Me.ComProgressBar2.Location = New System.Drawing.Point(186, 114)
        Me.ComProgressBar2.Name = "ComProgressBar2"
        Me.ComProgressBar2.Size = New System.Drawing.Size(160, 16)
        '
        'FastButton
        '
        Me.FastButton.BackColor = System.Drawing.Color.White
        Me.FastButton.Location = New System.Drawing.Point(354, 19)
        Me.FastButton.Name = "FastButton"
        Me.FastButton.Size = New System.Drawing.Size(60, 23)
        Me.FastButton.Text = "Fast"
        Me.FastButton.UseVisualStyleBackColor = False
        '
        'SmeterLabel
        '
        Me.SmeterLabel.AutoSize = True
        Me.SmeterLabel.Location = New System.Drawing.Point(350, 136)
        Me.SmeterLabel.Name = "SmeterLabel"
        Me.SmeterLabel.Text = "S"
        '
        'SmeterBar
        '
        Me.SmeterBar.Maximum = 255
        Me.SmeterBar.Location = New System.Drawing.Point(186, 136)
        Me.SmeterBar.Name = "SmeterBar"
        Me.SmeterBar.Size = New System.Drawing.Size(160, 16)
        '
        'FrequencyText
        '
        Me.FrequencyText.Enabled = False
        Me.FrequencyText.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!)
        Me.FrequencyText.ReadOnly = True
        Me.FrequencyText.Location = New System.Drawing.Point(6, 222)
        Me.FrequencyText.Name = "FrequencyText"
        Me.FrequencyText.Size = New System.Drawing.Size(260, 40)
        '
        'FreqDispRadioButton
        '
        Me.FreqDispRadioButton.Appearance = System.Windows.Forms.Appearance.Button
        Me.FreqDispRadioButton.AutoCheck = False
        Me.FreqDispRadioButton.BackColor = System.Drawing.Color.White
        Me.FreqDispRadioButton.Location = New System.Drawing.Point(274, 158)
        Me.FreqDispRadioButton.Name = "FreqDispRadioButton"
        Me.FreqDispRadioButton.Size = New System.Drawing.Size(93, 23)
        Me.FreqDispRadioButton.Text = "VFO display"
        Me.FreqDispRadioButton.UseVisualStyleBackColor = False
        '
        'BandGroupBox
        '
        Me.BandGroupBox.Enabled = False
        Me.BandGroupBox.Controls.Add(Me.FineTuneTrackBar)
        Me.BandGroupBox.Controls.Add(Me.BandUpButton)
        Me.BandGroupBox.Controls.Add(Me.TuneTrackBar)
        Me.BandGroupBox.Controls.Add(Me.BandDownButton)
        Me.BandGroupBox.Location = New System.Drawing.Point(6, 268)
        Me.BandGroupBox.Name = "BandGroupBox"
        Me.BandGroupBox.Size = New System.Drawing.Size(272, 183)
        Me.BandGroupBox.Text = "Band"
        '
        'FineTuneTrackBar
        '
        Me.FineTuneTrackBar.Maximum = 99
        Me.FineTuneTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.FineTuneTrackBar.Location = New System.Drawing.Point(6, 19)
        Me.FineTuneTrackBar.Name = "FineTuneTrackBar"
        Me.FineTuneTrackBar.Size = New System.Drawing.Size(260, 45)
        '
        'BandUpButton
        '
        Me.BandUpButton.BackColor = System.Drawing.Color.White
        Me.BandUpButton.Location = New System.Drawing.Point(6, 70)
        Me.BandUpButton.Name = "BandUpButton"
        Me.BandUpButton.Size = New System.Drawing.Size(60, 23)
        Me.BandUpButton.Text = "Band +"
        Me.BandUpButton.UseVisualStyleBackColor = False
        '
        'TuneTrackBar
        '
        Me.TuneTrackBar.Maximum = 100000
        Me.TuneTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TuneTrackBar.Location = New System.Drawing.Point(6, 99)
        Me.TuneTrackBar.Name = "TuneTrackBar"
        Me.TuneTrackBar.Size = New System.Drawing.Size(260, 45)
        '
        'BandDownButton
        '
        Me.BandDownButton.BackColor = System.Drawing.Color.White
        Me.BandDownButton.Location = New System.Drawing.Point(6, 150)
        Me.BandDownButton.Name = "BandDownButton"
        Me.BandDownButton.Size = New System.Drawing.Size(60, 23)
        Me.BandDownButton.Text = "Band -"
        Me.BandDownButton.UseVisualStyleBackColor = False
        '
        'RFgroup
        '
        Me.RFgroup.Controls.Add(Me.Label1)
        Me.RFgroup.Controls.Add(Me.RfLabel)
        Me.RFgroup.Controls.Add(Me.RfTrackBar)
        Me.RFgroup.Controls.Add(Me.ProcLevelCursor)
        Me.RFgroup.Controls.Add(Me.ProcessorLevelRadioButton)
        Me.RFgroup.Controls.Add(Me.MicGainRadioButton)
        Me.RFgroup.Controls.Add(Me.MicGainCursor)
        Me.RFgroup.Controls.Add(Me.MicGainLabel)
        Me.RFgroup.Controls.Add(Me.ProcLvlLabel)
        Me.RFgroup.Controls.Add(Me.RfGainTrackBar)
        Me.RFgroup.Location = New System.Drawing.Point(6, 99)
        Me.RFgroup.Name = "RFgroup"
        Me.RFgroup.Size = New System.Drawing.Size(250, 290)
        Me.RFgroup.Text = "RF / Mic"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "RF power"
        '
        'RfLabel
        '
        Me.RfLabel.AutoSize = True
        Me.RfLabel.Location = New System.Drawing.Point(170, 42)
        Me.RfLabel.Name = "RfLabel"
        Me.RfLabel.Text = "0"
        '
        'RfTrackBar
        '
        Me.RfTrackBar.Maximum = 200
        Me.RfTrackBar.Minimum = 5
        Me.RfTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.RfTrackBar.Value = 5
        Me.RfTrackBar.Location = New System.Drawing.Point(6, 36)
        Me.RfTrackBar.Name = "RfTrackBar"
        Me.RfTrackBar.Size = New System.Drawing.Size(160, 45)
        '
        'ProcLevelCursor
        '
        Me.ProcLevelCursor.Maximum = 100
        Me.ProcLevelCursor.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ProcLevelCursor.Location = New System.Drawing.Point(6, 106)
        Me.ProcLevelCursor.Name = "ProcLevelCursor"
        Me.ProcLevelCursor.Size = New System.Drawing.Size(160, 45)
        '
        'ProcessorLevelRadioButton
        '
        Me.ProcessorLevelRadioButton.Appearance = System.Windows.Forms.Appearance.Button
        Me.ProcessorLevelRadioButton.AutoCheck = False
        Me.ProcessorLevelRadioButton.BackColor = System.Drawing.Color.White
        Me.ProcessorLevelRadioButton.Location = New System.Drawing.Point(174, 108)
        Me.ProcessorLevelRadioButton.Name = "ProcessorLevelRadioButton"
        Me.ProcessorLevelRadioButton.Size = New System.Drawing.Size(60, 23)
        Me.ProcessorLevelRadioButton.Text = "PROC"
        Me.ProcessorLevelRadioButton.UseVisualStyleBackColor = False
        '
        'MicGainRadioButton
        '
        Me.MicGainRadioButton.Appearance = System.Windows.Forms.Appearance.Button
        Me.MicGainRadioButton.AutoCheck = False
        Me.MicGainRadioButton.BackColor = System.Drawing.Color.White
        Me.MicGainRadioButton.Location = New System.Drawing.Point(174, 178)
        Me.MicGainRadioButton.Name = "MicGainRadioButton"
        Me.MicGainRadioButton.Size = New System.Drawing.Size(60, 23)
        Me.MicGainRadioButton.Text = "MIC"
        Me.MicGainRadioButton.UseVisualStyleBackColor = False
        '
        'MicGainCursor
        '
        Me.MicGainCursor.Maximum = 255
        Me.MicGainCursor.TickStyle = System.Windows.Forms.TickStyle.None
        Me.MicGainCursor.Location = New System.Drawing.Point(6, 176)
        Me.MicGainCursor.Name = "MicGainCursor"
        Me.MicGainCursor.Size = New System.Drawing.Size(160, 45)
        '
        'MicGainLabel
        '
        Me.MicGainLabel.AutoSize = True
        Me.MicGainLabel.Location = New System.Drawing.Point(6, 159)
        Me.MicGainLabel.Name = "MicGainLabel"
        Me.MicGainLabel.Text = "Mic gain"
        '
        'ProcLvlLabel
        '
        Me.ProcLvlLabel.AutoSize = True
        Me.ProcLvlLabel.Location = New System.Drawing.Point(6, 89)
        Me.ProcLvlLabel.Name = "ProcLvlLabel"
        Me.ProcLvlLabel.Text = "Proc level"
        '
        'SSBrxDsp
        '
        Me.SSBrxDsp.Controls.Add(Me.Label4)
        Me.SSBrxDsp.Controls.Add(Me.Label3)
        Me.SSBrxDsp.Controls.Add(Me.SharpButton)
        Me.SSBrxDsp.Controls.Add(Me.SoftButton)
        Me.SSBrxDsp.Controls.Add(Me.GentleButton)
        Me.SSBrxDsp.Controls.Add(Me.MediumButton)
        Me.SSBrxDsp.Controls.Add(Me.SteepButton)
        Me.SSBrxDsp.Location = New System.Drawing.Point(264, 77)
        Me.SSBrxDsp.Name = "SSBrxDsp"
        Me.SSBrxDsp.Size = New System.Drawing.Size(200, 115)
        Me.SSBrxDsp.Text = "SSB RX DSP"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Shape"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Slope"
        '
        'SharpButton
        '
        Me.SharpButton.BackColor = System.Drawing.Color.White
        Me.SharpButton.Location = New System.Drawing.Point(74, 36)
        Me.SharpButton.Name = "SharpButton"
        Me.SharpButton.Size = New System.Drawing.Size(60, 23)
        Me.SharpButton.Text = "Sharp"
        Me.SharpButton.UseVisualStyleBackColor = False
        '
        'SoftButton
        '
        Me.SoftButton.BackColor = System.Drawing.Color.White
        Me.SoftButton.Location = New System.Drawing.Point(6, 36)
        Me.SoftButton.Name = "SoftButton"
        Me.SoftButton.Size = New System.Drawing.Size(60, 23)
        Me.SoftButton.Text = "Soft"
        Me.SoftButton.UseVisualStyleBackColor = False
        '
        'GentleButton
        '
        Me.GentleButton.BackColor = System.Drawing.Color.White
        Me.GentleButton.Location = New System.Drawing.Point(6, 81)
        Me.GentleButton.Name = "GentleButton"
        Me.GentleButton.Size = New System.Drawing.Size(60, 23)
        Me.GentleButton.Text = "Gentle"
        Me.GentleButton.UseVisualStyleBackColor = False
        '
        'RfGainTrackBar
        '
        Me.RfGainTrackBar.Maximum = 255
        Me.RfGainTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.RfGainTrackBar.Location = New System.Drawing.Point(6, 236)
        Me.RfGainTrackBar.Name = "RfGainTrackBar"
        Me.RfGainTrackBar.Size = New System.Drawing.Size(160, 45)
        '
        'DimGroupBox
        '
        Me.DimGroupBox.Controls.Add(Me.DimLabel2)
        Me.DimGroupBox.Controls.Add(Me.DimLabel1)
        Me.DimGroupBox.Controls.Add(Me.DimDispTrackBar)
        Me.DimGroupBox.Controls.Add(Me.DimMeterTrackBar)
        Me.DimGroupBox.Controls.Add(Me.DimButton)
        Me.DimGroupBox.Location = New System.Drawing.Point(264, 198)
        Me.DimGroupBox.Name = "DimGroupBox"
        Me.DimGroupBox.Size = New System.Drawing.Size(175, 185)
        Me.DimGroupBox.Text = "Dimmer"
        '
        'DimLabel2
        '
        Me.DimLabel2.AutoSize = True
        Me.DimLabel2.Location = New System.Drawing.Point(6, 89)
        Me.DimLabel2.Name = "DimLabel2"
        Me.DimLabel2.Text = "Meter"
        '
        'DimLabel1
        '
        Me.DimLabel1.AutoSize = True
        Me.DimLabel1.Location = New System.Drawing.Point(6, 19)
        Me.DimLabel1.Name = "DimLabel1"
        Me.DimLabel1.Text = "Display"
        '
        'DimDispTrackBar
        '
        Me.DimDispTrackBar.Maximum = 15
        Me.DimDispTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.DimDispTrackBar.Location = New System.Drawing.Point(6, 36)
        Me.DimDispTrackBar.Name = "DimDispTrackBar"
        Me.DimDispTrackBar.Size = New System.Drawing.Size(160, 45)
        '
        'DimMeterTrackBar
        '
        Me.DimMeterTrackBar.Maximum = 15
        Me.DimMeterTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.DimMeterTrackBar.Location = New System.Drawing.Point(6, 106)
        Me.DimMeterTrackBar.Name = "DimMeterTrackBar"
        Me.DimMeterTrackBar.Size = New System.Drawing.Size(160, 45)
        '
        'DimButton
        '
        Me.DimButton.BackColor = System.Drawing.Color.White
        Me.DimButton.Location = New System.Drawing.Point(6, 156)
        Me.DimButton.Name = "DimButton"
        Me.DimButton.Size = New System.Drawing.Size(60, 23)
        Me.DimButton.Text = "DIM"
        Me.DimButton.UseVisualStyleBackColor = False
        '
        'AntGroupBox
        '
        Me.AntGroupBox.Controls.Add(Me.AtuOnOffButton)
        Me.AntGroupBox.Controls.Add(Me.AtuButton)
        Me.AntGroupBox.Controls.Add(Me.Antenna2Button)
        Me.AntGroupBox.Controls.Add(Me.Antenna1Button)
        Me.AntGroupBox.Location = New System.Drawing.Point(6, 395)
        Me.AntGroupBox.Name = "AntGroupBox"
        Me.AntGroupBox.Size = New System.Drawing.Size(170, 81)
        Me.AntGroupBox.Text = "Antenna"
        '
        'AtuOnOffButton
        '
        Me.AtuOnOffButton.BackColor = System.Drawing.Color.White
        Me.AtuOnOffButton.Location = New System.Drawing.Point(6, 19)
        Me.AtuOnOffButton.Name = "AtuOnOffButton"
        Me.AtuOnOffButton.Size = New System.Drawing.Size(60, 23)
        Me.AtuOnOffButton.Text = "ATU"
        Me.AtuOnOffButton.UseVisualStyleBackColor = False
        '
        'AtuButton
        '
        Me.AtuButton.BackColor = System.Drawing.Color.White
        Me.AtuButton.Location = New System.Drawing.Point(74, 19)
        Me.AtuButton.Name = "AtuButton"
        Me.AtuButton.Size = New System.Drawing.Size(60, 23)
        Me.AtuButton.Text = "Tune"
        Me.AtuButton.UseVisualStyleBackColor = False
        '
        'Antenna2Button
        '
        Me.Antenna2Button.BackColor = System.Drawing.Color.White
        Me.Antenna2Button.Location = New System.Drawing.Point(6, 48)
        Me.Antenna2Button.Name = "Antenna2Button"
        Me.Antenna2Button.Size = New System.Drawing.Size(60, 23)
        Me.Antenna2Button.Text = "ANT 2"
        Me.Antenna2Button.UseVisualStyleBackColor = False
        '
        'Antenna1Button
        '
        Me.Antenna1Button.BackColor = System.Drawing.Color.White
        Me.Antenna1Button.Location = New System.Drawing.Point(74, 48)
        Me.Antenna1Button.Name = "Antenna1Button"
        Me.Antenna1Button.Size = New System.Drawing.Size(60, 23)
        Me.Antenna1Button.Text = "ANT 1"
        Me.Antenna1Button.UseVisualStyleBackColor = False
        '
        'TXGroup2
        '
        Me.TXGroup2.Controls.Add(Me.MonitorTrackBar)
        Me.TXGroup2.Controls.Add(Me.VoxButton)
        Me.TXGroup2.Controls.Add(Me.MoxRadioButton2)
        Me.TXGroup2.Controls.Add(Me.MonitorRadioButton2)
        Me.TXGroup2.Location = New System.Drawing.Point(184, 395)
        Me.TXGroup2.Name = "TXGroup2"
        Me.TXGroup2.Size = New System.Drawing.Size(240, 100)
        Me.TXGroup2.Text = "TX"
        '
        'MonitorTrackBar
        '
        Me.MonitorTrackBar.Enabled = False
        Me.MonitorTrackBar.Maximum = 100
        Me.MonitorTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.MonitorTrackBar.Location = New System.Drawing.Point(6, 19)
        Me.MonitorTrackBar.Name = "MonitorTrackBar"
        Me.MonitorTrackBar.Size = New System.Drawing.Size(160, 45)
        '
        'VoxButton
        '
        Me.VoxButton.BackColor = System.Drawing.Color.White
        Me.VoxButton.Location = New System.Drawing.Point(6, 70)
        Me.VoxButton.Name = "VoxButton"
        Me.VoxButton.Size = New System.Drawing.Size(60, 23)
        Me.VoxButton.Text = "VOX"
        Me.VoxButton.UseVisualStyleBackColor = False
        '
        'MoxRadioButton2
        '
        Me.MoxRadioButton2.Appearance = System.Windows.Forms.Appearance.Button
        Me.MoxRadioButton2.AutoCheck = False
        Me.MoxRadioButton2.BackColor = System.Drawing.Color.White
        Me.MoxRadioButton2.Location = New System.Drawing.Point(74, 70)
        Me.MoxRadioButton2.Name = "MoxRadioButton2"
        Me.MoxRadioButton2.Size = New System.Drawing.Size(60, 23)
        Me.MoxRadioButton2.Text = "MOX"
        Me.MoxRadioButton2.UseVisualStyleBackColor = False
        '
        'MonitorRadioButton2
        '
        Me.MonitorRadioButton2.Appearance = System.Windows.Forms.Appearance.Button
        Me.MonitorRadioButton2.AutoCheck = False
        Me.MonitorRadioButton2.BackColor = System.Drawing.Color.White
        Me.MonitorRadioButton2.Location = New System.Drawing.Point(172, 21)
        Me.MonitorRadioButton2.Name = "MonitorRadioButton2"
        Me.MonitorRadioButton2.Size = New System.Drawing.Size(60, 23)
        Me.MonitorRadioButton2.Text = "MONI"
        Me.MonitorRadioButton2.UseVisualStyleBackColor = False
        '
        'DspGroup
        '
        Me.DspGroup.Controls.Add(Me.AfRadioButton)
        Me.DspGroup.Controls.Add(Me.NbWidthRadioButton)
        Me.DspGroup.Controls.Add(Me.NbRadioButton)
        Me.DspGroup.Controls.Add(Me.NbTrackBar)
        Me.DspGroup.Controls.Add(Me.NotchWidthRadioButton)
        Me.DspGroup.Controls.Add(Me.AfTrackBar)
        Me.DspGroup.Controls.Add(Me.NotchTrackBar)
        Me.DspGroup.Controls.Add(Me.NotchRadioButton)
        Me.DspGroup.Controls.Add(Me.DnrRadioButton)
        Me.DspGroup.Controls.Add(Me.DnrTrackBar)
        Me.DspGroup.Controls.Add(Me.DnfRadioButton)
        Me.DspGroup.Location = New System.Drawing.Point(6, 503)
        Me.DspGroup.Name = "DspGroup"
        Me.DspGroup.Size = New System.Drawing.Size(306, 222)
        Me.DspGroup.Text = "DSP"
        '
        'AfRadioButton
        '
        Me.AfRadioButton.Appearance = System.Windows.Forms.Appearance.Button
        Me.AfRadioButton.AutoCheck = False
        Me.AfRadioButton.BackColor = System.Drawing.Color.White
        Me.AfRadioButton.Location = New System.Drawing.Point(172, 21)
        Me.AfRadioButton.Name = "AfRadioButton"
        Me.AfRadioButton.Size = New System.Drawing.Size(60, 23)
        Me.AfRadioButton.Text = "AF"
        Me.AfRadioButton.UseVisualStyleBackColor = False
        '
        'NbWidthRadioButton
        '
        Me.NbWidthRadioButton.Appearance = System.Windows.Forms.Appearance.Button
        Me.NbWidthRadioButton.AutoCheck = False
        Me.NbWidthRadioButton.BackColor = System.Drawing.Color.White
        Me.NbWidthRadioButton.Location = New System.Drawing.Point(238, 71)
        Me.NbWidthRadioButton.Name = "NbWidthRadioButton"
        Me.NbWidthRadioButton.Size = New System.Drawing.Size(60, 23)
        Me.NbWidthRadioButton.Text = "WIDE"
        Me.NbWidthRadioButton.UseVisualStyleBackColor = False
        '
        'NbRadioButton
        '
        Me.NbRadioButton.Appearance = System.Windows.Forms.Appearance.Button
        Me.NbRadioButton.AutoCheck = False
        Me.NbRadioButton.BackColor = System.Drawing.Color.White
        Me.NbRadioButton.Location = New System.Drawing.Point(172, 71)
        Me.NbRadioButton.Name = "NbRadioButton"
        Me.NbRadioButton.Size = New System.Drawing.Size(60, 23)
        Me.NbRadioButton.Text = "NB"
        Me.NbRadioButton.UseVisualStyleBackColor = False
        '
        'NbTrackBar
        '
        Me.NbTrackBar.Maximum = 100
        Me.NbTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.NbTrackBar.Location = New System.Drawing.Point(6, 69)
        Me.NbTrackBar.Name = "NbTrackBar"
        Me.NbTrackBar.Size = New System.Drawing.Size(160, 45)
        '
        'NotchWidthRadioButton
        '
        Me.NotchWidthRadioButton.Appearance = System.Windows.Forms.Appearance.Button
        Me.NotchWidthRadioButton.AutoCheck = False
        Me.NotchWidthRadioButton.BackColor = System.Drawing.Color.White
        Me.NotchWidthRadioButton.Location = New System.Drawing.Point(238, 121)
        Me.NotchWidthRadioButton.Name = "NotchWidthRadioButton"
        Me.NotchWidthRadioButton.Size = New System.Drawing.Size(60, 23)
        Me.NotchWidthRadioButton.Text = "WIDE"
        Me.NotchWidthRadioButton.UseVisualStyleBackColor = False
        '
        'AfTrackBar
        '
        Me.AfTrackBar.Maximum = 255
        Me.AfTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.AfTrackBar.Location = New System.Drawing.Point(6, 19)
        Me.AfTrackBar.Name = "AfTrackBar"
        Me.AfTrackBar.Size = New System.Drawing.Size(160, 45)
        '
        'NotchTrackBar
        '
        Me.NotchTrackBar.Enabled = False
        Me.NotchTrackBar.Maximum = 400
        Me.NotchTrackBar.Minimum = 1
        Me.NotchTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.NotchTrackBar.Value = 1
        Me.NotchTrackBar.Location = New System.Drawing.Point(6, 119)
        Me.NotchTrackBar.Name = "NotchTrackBar"
        Me.NotchTrackBar.Size = New System.Drawing.Size(160, 45)
        '
        'NotchRadioButton
        '
        Me.NotchRadioButton.Appearance = System.Windows.Forms.Appearance.Button
        Me.NotchRadioButton.AutoCheck = False
        Me.NotchRadioButton.BackColor = System.Drawing.Color.White
        Me.NotchRadioButton.Location = New System.Drawing.Point(172, 121)
        Me.NotchRadioButton.Name = "NotchRadioButton"
        Me.NotchRadioButton.Size = New System.Drawing.Size(60, 23)
        Me.NotchRadioButton.Text = "NOTCH"
        Me.NotchRadioButton.UseVisualStyleBackColor = False
        '
        'DnrRadioButton
        '
        Me.DnrRadioButton.Appearance = System.Windows.Forms.Appearance.Button
        Me.DnrRadioButton.AutoCheck = False
        Me.DnrRadioButton.BackColor = System.Drawing.Color.White
        Me.DnrRadioButton.Location = New System.Drawing.Point(172, 171)
        Me.DnrRadioButton.Name = "DnrRadioButton"
        Me.DnrRadioButton.Size = New System.Drawing.Size(60, 23)
        Me.DnrRadioButton.Text = "DNR"
        Me.DnrRadioButton.UseVisualStyleBackColor = False
        '
        'DnrTrackBar
        '
        Me.DnrTrackBar.Enabled = False
        Me.DnrTrackBar.Maximum = 16
        Me.DnrTrackBar.Minimum = 1
        Me.DnrTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.DnrTrackBar.Value = 1
        Me.DnrTrackBar.Location = New System.Drawing.Point(6, 169)
        Me.DnrTrackBar.Name = "DnrTrackBar"
        Me.DnrTrackBar.Size = New System.Drawing.Size(160, 45)
        '
        'DnfRadioButton
        '
        Me.DnfRadioButton.Appearance = System.Windows.Forms.Appearance.Button
        Me.DnfRadioButton.AutoCheck = False
        Me.DnfRadioButton.BackColor = System.Drawing.Color.White
        Me.DnfRadioButton.Location = New System.Drawing.Point(238, 171)
        Me.DnfRadioButton.Name = "DnfRadioButton"
        Me.DnfRadioButton.Size = New System.Drawing.Size(60, 23)
        Me.DnfRadioButton.Text = "DNF"
        Me.DnfRadioButton.UseVisualStyleBackColor = False
        '
        'AgcGroupBox
        '
        Me.AgcGroupBox.Controls.Add(Me.OffAgcButton)
        Me.AgcGroupBox.Controls.Add(Me.AgcCurveRadioButton)
        Me.AgcGroupBox.Controls.Add(Me.FastAgcButton)
        Me.AgcGroupBox.Controls.Add(Me.MidAgcButton)
        Me.AgcGroupBox.Controls.Add(Me.SlowAgcButton)
        Me.AgcGroupBox.Controls.Add(Me.AgcPeakLabel)
        Me.AgcGroupBox.Controls.Add(Me.AgcLabel2)
        Me.AgcGroupBox.Controls.Add(Me.AgcDelayLabel)
        Me.AgcGroupBox.Controls.Add(Me.AgcLabel1)
        Me.AgcGroupBox.Controls.Add(Me.AgcDelayTrackBar)
        Me.AgcGroupBox.Controls.Add(Me.AgcPeakTrackBar)
        Me.AgcGroupBox.Location = New System.Drawing.Point(318, 503)
        Me.AgcGroupBox.Name = "AgcGroupBox"
        Me.AgcGroupBox.Size = New System.Drawing.Size(203, 240)
        Me.AgcGroupBox.Text = "AGC"
        '
        'OffAgcButton
        '
        Me.OffAgcButton.BackColor = System.Drawing.Color.White
        Me.OffAgcButton.Location = New System.Drawing.Point(6, 19)
        Me.OffAgcButton.Name = "OffAgcButton"
        Me.OffAgcButton.Size = New System.Drawing.Size(60, 23)
        Me.OffAgcButton.Text = "Off"
        Me.OffAgcButton.UseVisualStyleBackColor = False
        '
        'AgcCurveRadioButton
        '
        Me.AgcCurveRadioButton.Appearance = System.Windows.Forms.Appearance.Button
        Me.AgcCurveRadioButton.AutoCheck = False
        Me.AgcCurveRadioButton.BackColor = System.Drawing.Color.White
        Me.AgcCurveRadioButton.Location = New System.Drawing.Point(74, 19)
        Me.AgcCurveRadioButton.Name = "AgcCurveRadioButton"
        Me.AgcCurveRadioButton.Size = New System.Drawing.Size(60, 23)
        Me.AgcCurveRadioButton.Text = "Curve"
        Me.AgcCurveRadioButton.UseVisualStyleBackColor = False
        '
        'FastAgcButton
        '
        Me.FastAgcButton.BackColor = System.Drawing.Color.White
        Me.FastAgcButton.Location = New System.Drawing.Point(6, 48)
        Me.FastAgcButton.Name = "FastAgcButton"
        Me.FastAgcButton.Size = New System.Drawing.Size(60, 23)
        Me.FastAgcButton.Text = "Fast"
        Me.FastAgcButton.UseVisualStyleBackColor = False
        '
        'MidAgcButton
        '
        Me.MidAgcButton.BackColor = System.Drawing.Color.White
        Me.MidAgcButton.Location = New System.Drawing.Point(74, 48)
        Me.MidAgcButton.Name = "MidAgcButton"
        Me.MidAgcButton.Size = New System.Drawing.Size(60, 23)
        Me.MidAgcButton.Text = "Mid"
        Me.MidAgcButton.UseVisualStyleBackColor = False
        '
        'SlowAgcButton
        '
        Me.SlowAgcButton.BackColor = System.Drawing.Color.White
        Me.SlowAgcButton.Location = New System.Drawing.Point(6, 77)
        Me.SlowAgcButton.Name = "SlowAgcButton"
        Me.SlowAgcButton.Size = New System.Drawing.Size(60, 23)
        Me.SlowAgcButton.Text = "Slow"
        Me.SlowAgcButton.UseVisualStyleBackColor = False
        '
        'AgcPeakLabel
        '
        Me.AgcPeakLabel.AutoSize = True
        Me.AgcPeakLabel.Location = New System.Drawing.Point(170, 131)
        Me.AgcPeakLabel.Name = "AgcPeakLabel"
        Me.AgcPeakLabel.Text = "0"
        '
        'AgcLabel2
        '
        Me.AgcLabel2.AutoSize = True
        Me.AgcLabel2.Location = New System.Drawing.Point(6, 108)
        Me.AgcLabel2.Name = "AgcLabel2"
        Me.AgcLabel2.Text = "Hold"
        '
        'AgcDelayLabel
        '
        Me.AgcDelayLabel.AutoSize = True
        Me.AgcDelayLabel.Location = New System.Drawing.Point(170, 196)
        Me.AgcDelayLabel.Name = "AgcDelayLabel"
        Me.AgcDelayLabel.Text = "0"
        '
        'AgcLabel1
        '
        Me.AgcLabel1.AutoSize = True
        Me.AgcLabel1.Location = New System.Drawing.Point(6, 173)
        Me.AgcLabel1.Name = "AgcLabel1"
        Me.AgcLabel1.Text = "Delay"
        '
        'AgcDelayTrackBar
        '
        Me.AgcDelayTrackBar.LargeChange = 100
        Me.AgcDelayTrackBar.Maximum = 4000
        Me.AgcDelayTrackBar.Minimum = 20
        Me.AgcDelayTrackBar.SmallChange = 20
        Me.AgcDelayTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.AgcDelayTrackBar.Value = 20
        Me.AgcDelayTrackBar.Location = New System.Drawing.Point(6, 190)
        Me.AgcDelayTrackBar.Name = "AgcDelayTrackBar"
        Me.AgcDelayTrackBar.Size = New System.Drawing.Size(160, 45)
        '
        'AgcPeakTrackBar
        '
        Me.AgcPeakTrackBar.LargeChange = 100
        Me.AgcPeakTrackBar.Maximum = 2000
        Me.AgcPeakTrackBar.SmallChange = 20
        Me.AgcPeakTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.AgcPeakTrackBar.Location = New System.Drawing.Point(6, 125)
        Me.AgcPeakTrackBar.Name = "AgcPeakTrackBar"
        Me.AgcPeakTrackBar.Size = New System.Drawing.Size(160, 45)
        '
        'VoicePlaybackGroup
        '
        Me.VoicePlaybackGroup.Controls.Add(Me.VoiceDelay)
        Me.VoicePlaybackGroup.Controls.Add(Me.AbortRepeatButton)
        Me.VoicePlaybackGroup.Controls.Add(Me.TxPlyRadioButton)
        Me.VoicePlaybackGroup.Controls.Add(Me.Label2)
        Me.VoicePlaybackGroup.Controls.Add(Me.VoiceProgressBar)
        Me.VoicePlaybackGroup.Controls.Add(Me.VoiceSelector)
        Me.VoicePlaybackGroup.Controls.Add(Me.RptRadioButton)
        Me.VoicePlaybackGroup.Controls.Add(Me.BKINRadioButton)
        Me.VoicePlaybackGroup.Controls.Add(Me.TrackBar15)
        Me.VoicePlaybackGroup.Location = New System.Drawing.Point(529, 503)
        Me.VoicePlaybackGroup.Name = "VoicePlaybackGroup"
        Me.VoicePlaybackGroup.Size = New System.Drawing.Size(250, 180)
        Me.VoicePlaybackGroup.Text = "Voice playback"
        '
        'VoiceDelay
        '
        Me.VoiceDelay.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.VoiceDelay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.VoiceDelay.Location = New System.Drawing.Point(100, 48)
        Me.VoiceDelay.Name = "VoiceDelay"
        Me.VoiceDelay.Size = New System.Drawing.Size(70, 20)
        '
        'AbortRepeatButton
        '
        Me.AbortRepeatButton.BackColor = System.Drawing.Color.White
        Me.AbortRepeatButton.Location = New System.Drawing.Point(150, 19)
        Me.AbortRepeatButton.Name = "AbortRepeatButton"
        Me.AbortRepeatButton.Size = New System.Drawing.Size(93, 23)
        Me.AbortRepeatButton.Text = "Stop repeat"
        Me.AbortRepeatButton.UseVisualStyleBackColor = False
        Me.AbortRepeatButton.Visible = False
        '
        'TxPlyRadioButton
        '
        Me.TxPlyRadioButton.Appearance = System.Windows.Forms.Appearance.Button
        Me.TxPlyRadioButton.AutoCheck = False
        Me.TxPlyRadioButton.BackColor = System.Drawing.Color.White
        Me.TxPlyRadioButton.Location = New System.Drawing.Point(6, 98)
        Me.TxPlyRadioButton.Name = "TxPlyRadioButton"
        Me.TxPlyRadioButton.Size = New System.Drawing.Size(65, 23)
        Me.TxPlyRadioButton.Text = "TX play"
        Me.TxPlyRadioButton.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Repeat every (s)"
        '
        'VoiceProgressBar
        '
        Me.VoiceProgressBar.Maximum = 255
        Me.VoiceProgressBar.Location = New System.Drawing.Point(6, 74)
        Me.VoiceProgressBar.Name = "VoiceProgressBar"
        Me.VoiceProgressBar.Size = New System.Drawing.Size(160, 16)
        '
        'VoiceSelector
        '
        Me.VoiceSelector.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.VoiceSelector.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.VoiceSelector.Location = New System.Drawing.Point(6, 19)
        Me.VoiceSelector.Name = "VoiceSelector"
        Me.VoiceSelector.Size = New System.Drawing.Size(70, 20)
        '
        'RptRadioButton
        '
        Me.RptRadioButton.Appearance = System.Windows.Forms.Appearance.Button
        Me.RptRadioButton.AutoCheck = False
        Me.RptRadioButton.BackColor = System.Drawing.Color.White
        Me.RptRadioButton.Location = New System.Drawing.Point(84, 19)
        Me.RptRadioButton.Name = "RptRadioButton"
        Me.RptRadioButton.Size = New System.Drawing.Size(60, 23)
        Me.RptRadioButton.Text = "Repeat"
        Me.RptRadioButton.UseVisualStyleBackColor = False
        '
        'BKINRadioButton
        '
        Me.BKINRadioButton.Appearance = System.Windows.Forms.Appearance.Button
        Me.BKINRadioButton.AutoCheck = False
        Me.BKINRadioButton.BackColor = System.Drawing.Color.White
        Me.BKINRadioButton.Location = New System.Drawing.Point(6, 149)
        Me.BKINRadioButton.Name = "BKINRadioButton"
        Me.BKINRadioButton.Size = New System.Drawing.Size(60, 23)
        Me.BKINRadioButton.Text = "BK-IN"
        Me.BKINRadioButton.UseVisualStyleBackColor = False
        '
        'TrackBar15
        '
        Me.TrackBar15.Maximum = 100
        Me.TrackBar15.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar15.Location = New System.Drawing.Point(76, 96)
        Me.TrackBar15.Name = "TrackBar15"
        Me.TrackBar15.Size = New System.Drawing.Size(160, 45)
        '
        'DvMem1Button
        '
        Me.DvMem1Button.BackColor = System.Drawing.Color.White
        Me.DvMem1Button.Location = New System.Drawing.Point(6, 19)
        Me.DvMem1Button.Name = "DvMem1Button"
        Me.DvMem1Button.Size = New System.Drawing.Size(60, 23)
        Me.DvMem1Button.Text = "DVS 1"
        Me.DvMem1Button.UseVisualStyleBackColor = False
        '
        'MediumButton
        '
        Me.MediumButton.BackColor = System.Drawing.Color.White
        Me.MediumButton.Location = New System.Drawing.Point(70, 81)
        Me.MediumButton.Name = "MediumButton"
        Me.MediumButton.Size = New System.Drawing.Size(60, 23)
        Me.MediumButton.Text = "Medium"
        Me.MediumButton.UseVisualStyleBackColor = False
        '
        'SteepButton
        '
        Me.SteepButton.BackColor = System.Drawing.Color.White
        Me.SteepButton.Location = New System.Drawing.Point(134, 81)
        Me.SteepButton.Name = "SteepButton"
        Me.SteepButton.Size = New System.Drawing.Size(60, 23)
        Me.SteepButton.Text = "Steep"
        Me.SteepButton.UseVisualStyleBackColor = False
        '
        'AttGroupBox
        '
        Me.AttGroupBox.Controls.Add(Me.AttButton)
        Me.AttGroupBox.Controls.Add(Me.Amp1Button)
        Me.AttGroupBox.Controls.Add(Me.Amp2Button)
        Me.AttGroupBox.Controls.Add(Me.IpoButton)
        Me.AttGroupBox.Location = New System.Drawing.Point(990, 19)
        Me.AttGroupBox.Name = "AttGroupBox"
        Me.AttGroupBox.Size = New System.Drawing.Size(170, 81)
        Me.AttGroupBox.Text = "Front end"
        '
        'AttButton
        '
        Me.AttButton.BackColor = System.Drawing.Color.White
        Me.AttButton.Location = New System.Drawing.Point(6, 19)
        Me.AttButton.Name = "AttButton"
        Me.AttButton.Size = New System.Drawing.Size(65, 23)
        Me.AttButton.Text = "ATT OFF"
        Me.AttButton.UseVisualStyleBackColor = False
        '
        'Amp1Button
        '
        Me.Amp1Button.BackColor = System.Drawing.Color.White
        Me.Amp1Button.Location = New System.Drawing.Point(78, 19)
        Me.Amp1Button.Name = "Amp1Button"
        Me.Amp1Button.Size = New System.Drawing.Size(60, 23)
        Me.Amp1Button.Text = "AMP 1"
        Me.Amp1Button.UseVisualStyleBackColor = False
        '
        'Amp2Button
        '
        Me.Amp2Button.BackColor = System.Drawing.Color.White
        Me.Amp2Button.Location = New System.Drawing.Point(6, 48)
        Me.Amp2Button.Name = "Amp2Button"
        Me.Amp2Button.Size = New System.Drawing.Size(60, 23)
        Me.Amp2Button.Text = "AMP 2"
        Me.Amp2Button.UseVisualStyleBackColor = False
        '
        'IpoButton
        '
        Me.IpoButton.BackColor = System.Drawing.Color.White
        Me.IpoButton.Location = New System.Drawing.Point(74, 48)
        Me.IpoButton.Name = "IpoButton"
        Me.IpoButton.Size = New System.Drawing.Size(60, 23)
        Me.IpoButton.Text = "IPO"
        Me.IpoButton.UseVisualStyleBackColor = False
        '
        'VrfGroupBox
        '
        Me.VrfGroupBox.Controls.Add(Me.VrfProgressBar)
        Me.VrfGroupBox.Controls.Add(Me.VrfSubButton)
        Me.VrfGroupBox.Controls.Add(Me.VrfAddButton)
        Me.VrfGroupBox.Controls.Add(Me.VrfRadioButton)
        Me.VrfGroupBox.Location = New System.Drawing.Point(990, 106)
        Me.VrfGroupBox.Name = "VrfGroupBox"
        Me.VrfGroupBox.Size = New System.Drawing.Size(172, 103)
        Me.VrfGroupBox.Text = "VRF"
        '
        'VrfProgressBar
        '
        Me.VrfProgressBar.Maximum = 255
        Me.VrfProgressBar.Location = New System.Drawing.Point(6, 19)
        Me.VrfProgressBar.Name = "VrfProgressBar"
        Me.VrfProgressBar.Size = New System.Drawing.Size(160, 16)
        Me.VrfProgressBar.Visible = False
        '
        'VrfSubButton
        '
        Me.VrfSubButton.BackColor = System.Drawing.Color.White
        Me.VrfSubButton.Enabled = False
        Me.VrfSubButton.Location = New System.Drawing.Point(6, 41)
        Me.VrfSubButton.Name = "VrfSubButton"
        Me.VrfSubButton.Size = New System.Drawing.Size(60, 23)
        Me.VrfSubButton.Text = "-"
        Me.VrfSubButton.UseVisualStyleBackColor = False
        '
        'VrfAddButton
        '
        Me.VrfAddButton.BackColor = System.Drawing.Color.White
        Me.VrfAddButton.Enabled = False
        Me.VrfAddButton.Location = New System.Drawing.Point(74, 41)
        Me.VrfAddButton.Name = "VrfAddButton"
        Me.VrfAddButton.Size = New System.Drawing.Size(60, 23)
        Me.VrfAddButton.Text = "+"
        Me.VrfAddButton.UseVisualStyleBackColor = False
        '
        'VrfRadioButton
        '
        Me.VrfRadioButton.Appearance = System.Windows.Forms.Appearance.Button
        Me.VrfRadioButton.AutoCheck = False
        Me.VrfRadioButton.BackColor = System.Drawing.Color.White
        Me.VrfRadioButton.Location = New System.Drawing.Point(6, 70)
        Me.VrfRadioButton.Name = "VrfRadioButton"
        Me.VrfRadioButton.Size = New System.Drawing.Size(60, 23)
        Me.VrfRadioButton.Text = "VRF"
        Me.VrfRadioButton.UseVisualStyleBackColor = False
        '
        'IFGroup
        '
        Me.IFGroup.Controls.Add(Me.IfModeButton)
        Me.IFGroup.Controls.Add(Me.Label6)
        Me.IFGroup.Controls.Add(Me.Label5)
        Me.IFGroup.Controls.Add(Me.WidthLabel)
        Me.IFGroup.Controls.Add(Me.ShiftLabel)
        Me.IFGroup.Controls.Add(Me.ShiftTrackBar)
        Me.IFGroup.Controls.Add(Me.WidthTrackBar)
        Me.IFGroup.Location = New System.Drawing.Point(990, 215)
        Me.IFGroup.Name = "IFGroup"
        Me.IFGroup.Size = New System.Drawing.Size(240, 185)
        Me.IFGroup.Text = "IF"
        '
        'IfModeButton
        '
        Me.IfModeButton.Appearance = System.Windows.Forms.Appearance.Button
        Me.IfModeButton.AutoCheck = False
        Me.IfModeButton.BackColor = System.Drawing.Color.White
        Me.IfModeButton.Location = New System.Drawing.Point(6, 19)
        Me.IfModeButton.Name = "IfModeButton"
        Me.IfModeButton.Size = New System.Drawing.Size(60, 23)
        Me.IfModeButton.Text = "NORM"
        Me.IfModeButton.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Width"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 113)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Shift"
        '
        'WidthLabel
        '
        Me.WidthLabel.AutoSize = True
        Me.WidthLabel.Location = New System.Drawing.Point(170, 71)
        Me.WidthLabel.Name = "WidthLabel"
        Me.WidthLabel.Text = "0"
        '
        'ShiftLabel
        '
        Me.ShiftLabel.AutoSize = True
        Me.ShiftLabel.Location = New System.Drawing.Point(170, 136)
        Me.ShiftLabel.Name = "ShiftLabel"
        Me.ShiftLabel.Text = "0"
        '
        'ShiftTrackBar
        '
        Me.ShiftTrackBar.Maximum = 1000
        Me.ShiftTrackBar.Minimum = -1000
        Me.ShiftTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ShiftTrackBar.Location = New System.Drawing.Point(6, 130)
        Me.ShiftTrackBar.Name = "ShiftTrackBar"
        Me.ShiftTrackBar.Size = New System.Drawing.Size(160, 45)
        '
        'WidthTrackBar
        '
        Me.WidthTrackBar.Maximum = 31
        Me.WidthTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.WidthTrackBar.Location = New System.Drawing.Point(6, 65)
        Me.WidthTrackBar.Name = "WidthTrackBar"
        Me.WidthTrackBar.Size = New System.Drawing.Size(160, 45)
        '
        'TabPage4
        '
        Me.TabPage4.AutoScroll = True
        Me.TabPage4.Controls.Add(Me.BeaconGroupBox)
        Me.TabPage4.Controls.Add(Me.CwBfoGroupBox)
        Me.TabPage4.Controls.Add(Me.CwRxDspGroupBox)
        Me.TabPage4.Controls.Add(Me.GroupBox29)
        Me.TabPage4.Controls.Add(Me.RearJackGroupBox)
        Me.TabPage4.Controls.Add(Me.FrontJackGroupBox)
        Me.TabPage4.Controls.Add(Me.CwReadoutGroupBox)
        Me.TabPage4.Controls.Add(Me.GroupBox16)
        Me.TabPage4.Controls.Add(Me.SendCwMemGroupBox4)
        Me.TabPage4.Controls.Add(Me.BankGroupBox)
        Me.TabPage4.Controls.Add(Me.CwModeGroupBox)
        Me.TabPage4.Controls.Add(Me.TimingGroupBox)
        Me.TabPage4.Controls.Add(Me.KeyerGroupBox)
        Me.TabPage4.Controls.Add(Me.ContestGroupBox)
        Me.TabPage4.Controls.Add(Me.KeyerMemoriesGroupBox)
        Me.TabPage4.Controls.Add(Me.KeyerSettinGroupBox)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Text = "CW"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'BeaconGroupBox
        '
        Me.BeaconGroupBox.Controls.Add(Me.CwBeaconSec)
        Me.BeaconGroupBox.Location = New System.Drawing.Point(6, 19)
        Me.BeaconGroupBox.Name = "BeaconGroupBox"
        Me.BeaconGroupBox.Size = New System.Drawing.Size(170, 49)
        Me.BeaconGroupBox.Text = "Beacon interval (s)"
        '
        'CwBeaconSec
        '
        Me.CwBeaconSec.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.CwBeaconSec.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CwBeaconSec.Location = New System.Drawing.Point(6, 19)
        Me.CwBeaconSec.Name = "CwBeaconSec"
        Me.CwBeaconSec.Size = New System.Drawing.Size(70, 20)
        '
        'CwBfoGroupBox
        '
        Me.CwBfoGroupBox.Controls.Add(Me.CwAutoBfoButton)
        Me.CwBfoGroupBox.Controls.Add(Me.CwLsbBfoButton)
        Me.CwBfoGroupBox.Controls.Add(Me.CwUsbBfoButton)
        Me.CwBfoGroupBox.Location = New System.Drawing.Point(184, 19)
        Me.CwBfoGroupBox.Name = "CwBfoGroupBox"
        Me.CwBfoGroupBox.Size = New System.Drawing.Size(170, 81)
        Me.CwBfoGroupBox.Text = "CW BFO"
        '
        'CwAutoBfoButton
        '
        Me.CwAutoBfoButton.BackColor = System.Drawing.Color.White
        Me.CwAutoBfoButton.Location = New System.Drawing.Point(6, 19)
        Me.CwAutoBfoButton.Name = "CwAutoBfoButton"
        Me.CwAutoBfoButton.Size = New System.Drawing.Size(60, 23)
        Me.CwAutoBfoButton.Text = "Auto"
        Me.CwAutoBfoButton.UseVisualStyleBackColor = False
        '
        'CwLsbBfoButton
        '
        Me.CwLsbBfoButton.BackColor = System.Drawing.Color.White
        Me.CwLsbBfoButton.Location = New System.Drawing.Point(74, 19)
        Me.CwLsbBfoButton.Name = "CwLsbBfoButton"
        Me.CwLsbBfoButton.Size = New System.Drawing.Size(60, 23)
        Me.CwLsbBfoButton.Text = "LSB"
        Me.CwLsbBfoButton.UseVisualStyleBackColor = False
        '
        'CwUsbBfoButton
        '
        Me.CwUsbBfoButton.BackColor = System.Drawing.Color.White
        Me.CwUsbBfoButton.Location = New System.Drawing.Point(6, 48)
        Me.CwUsbBfoButton.Name = "CwUsbBfoButton"
        Me.CwUsbBfoButton.Size = New System.Drawing.Size(60, 23)
        Me.CwUsbBfoButton.Text = "USB"
        Me.CwUsbBfoButton.UseVisualStyleBackColor = False
        '
        'CwRxDspGroupBox
        '
        Me.CwRxDspGroupBox.Controls.Add(Me.CwSlopeLabel)
        Me.CwRxDspGroupBox.Controls.Add(Me.CwShapeLabel)
        Me.CwRxDspGroupBox.Controls.Add(Me.CwSharpButton)
        Me.CwRxDspGroupBox.Controls.Add(Me.CwSoftButton)
        Me.CwRxDspGroupBox.Controls.Add(Me.CwGentleButton)
        Me.CwRxDspGroupBox.Controls.Add(Me.CwMediumButton)
        Me.CwRxDspGroupBox.Controls.Add(Me.CwSteepButton)
        Me.CwRxDspGroupBox.Location = New System.Drawing.Point(362, 19)
        Me.CwRxDspGroupBox.Name = "CwRxDspGroupBox"
        Me.CwRxDspGroupBox.Size = New System.Drawing.Size(208, 108)
        Me.CwRxDspGroupBox.Text = "CW RX DSP"
        '
        'CwSlopeLabel
        '
        Me.CwSlopeLabel.AutoSize = True
        Me.CwSlopeLabel.Location = New System.Drawing.Point(6, 61)
        Me.CwSlopeLabel.Name = "CwSlopeLabel"
        Me.CwSlopeLabel.Text = "Slope"
        '
        'CwShapeLabel
        '
        Me.CwShapeLabel.AutoSize = True
        Me.CwShapeLabel.Location = New System.Drawing.Point(6, 19)
        Me.CwShapeLabel.Name = "CwShapeLabel"
        Me.CwShapeLabel.Text = "Shape"
        '
        'CwSharpButton
        '
        Me.CwSharpButton.BackColor = System.Drawing.Color.White
        Me.CwSharpButton.Location = New System.Drawing.Point(74, 35)
        Me.CwSharpButton.Name = "CwSharpButton"
        Me.CwSharpButton.Size = New System.Drawing.Size(60, 23)
        Me.CwSharpButton.Text = "Sharp"
        Me.CwSharpButton.UseVisualStyleBackColor = False
        '
        'CwSoftButton
        '
        Me.CwSoftButton.BackColor = System.Drawing.Color.White
        Me.CwSoftButton.Location = New System.Drawing.Point(6, 35)
        Me.CwSoftButton.Name = "CwSoftButton"
        Me.CwSoftButton.Size = New System.Drawing.Size(60, 23)
        Me.CwSoftButton.Text = "Soft"
        Me.CwSoftButton.UseVisualStyleBackColor = False
        '
        'CwGentleButton
        '
        Me.CwGentleButton.BackColor = System.Drawing.Color.White
        Me.CwGentleButton.Location = New System.Drawing.Point(6, 77)
        Me.CwGentleButton.Name = "CwGentleButton"
        Me.CwGentleButton.Size = New System.Drawing.Size(60, 23)
        Me.CwGentleButton.Text = "Gentle"
        Me.CwGentleButton.UseVisualStyleBackColor = False
        '
        'CwMediumButton
        '
        Me.CwMediumButton.BackColor = System.Drawing.Color.White
        Me.CwMediumButton.Location = New System.Drawing.Point(74, 77)
        Me.CwMediumButton.Name = "CwMediumButton"
        Me.CwMediumButton.Size = New System.Drawing.Size(60, 23)
        Me.CwMediumButton.Text = "Medium"
        Me.CwMediumButton.UseVisualStyleBackColor = False
        '
        'CwSteepButton
        '
        Me.CwSteepButton.BackColor = System.Drawing.Color.White
        Me.CwSteepButton.Location = New System.Drawing.Point(142, 77)
        Me.CwSteepButton.Name = "CwSteepButton"
        Me.CwSteepButton.Size = New System.Drawing.Size(60, 23)
        Me.CwSteepButton.Text = "Steep"
        Me.CwSteepButton.UseVisualStyleBackColor = False
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.MonitorRadioButton3)
        Me.GroupBox29.Location = New System.Drawing.Point(580, 19)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(170, 52)
        Me.GroupBox29.Text = "Monitor"
        '
        'MonitorRadioButton3
        '
        Me.MonitorRadioButton3.Appearance = System.Windows.Forms.Appearance.Button
        Me.MonitorRadioButton3.AutoCheck = False
        Me.MonitorRadioButton3.BackColor = System.Drawing.Color.White
        Me.MonitorRadioButton3.Location = New System.Drawing.Point(6, 19)
        Me.MonitorRadioButton3.Name = "MonitorRadioButton3"
        Me.MonitorRadioButton3.Size = New System.Drawing.Size(60, 23)
        Me.MonitorRadioButton3.Text = "MONI"
        Me.MonitorRadioButton3.UseVisualStyleBackColor = False
        '
        'RearJackGroupBox
        '
        Me.RearJackGroupBox.Controls.Add(Me.RearJackButton0)
        Me.RearJackGroupBox.Controls.Add(Me.RearJackButton5)
        Me.RearJackGroupBox.Controls.Add(Me.RearJackButton2)
        Me.RearJackGroupBox.Controls.Add(Me.RearJackButton4)
        Me.RearJackGroupBox.Controls.Add(Me.RearJackButton3)
        Me.RearJackGroupBox.Controls.Add(Me.RearJackButton1)
        Me.RearJackGroupBox.Location = New System.Drawing.Point(758, 19)
        Me.RearJackGroupBox.Name = "RearJackGroupBox"
        Me.RearJackGroupBox.Size = New System.Drawing.Size(170, 110)
        Me.RearJackGroupBox.Text = "Rear jack"
        '
        'RearJackButton0
        '
        Me.RearJackButton0.BackColor = System.Drawing.Color.White
        Me.RearJackButton0.Location = New System.Drawing.Point(6, 19)
        Me.RearJackButton0.Name = "RearJackButton0"
        Me.RearJackButton0.Size = New System.Drawing.Size(60, 23)
        Me.RearJackButton0.Text = "Jack 0"
        Me.RearJackButton0.UseVisualStyleBackColor = False
        '
        'RearJackButton5
        '
        Me.RearJackButton5.BackColor = System.Drawing.Color.White
        Me.RearJackButton5.Location = New System.Drawing.Point(74, 77)
        Me.RearJackButton5.Name = "RearJackButton5"
        Me.RearJackButton5.Size = New System.Drawing.Size(60, 23)
        Me.RearJackButton5.Text = "Jack 5"
        Me.RearJackButton5.UseVisualStyleBackColor = False
        '
        'RearJackButton2
        '
        Me.RearJackButton2.BackColor = System.Drawing.Color.White
        Me.RearJackButton2.Location = New System.Drawing.Point(6, 48)
        Me.RearJackButton2.Name = "RearJackButton2"
        Me.RearJackButton2.Size = New System.Drawing.Size(60, 23)
        Me.RearJackButton2.Text = "Jack 2"
        Me.RearJackButton2.UseVisualStyleBackColor = False
        '
        'RearJackButton4
        '
        Me.RearJackButton4.BackColor = System.Drawing.Color.White
        Me.RearJackButton4.Location = New System.Drawing.Point(6, 77)
        Me.RearJackButton4.Name = "RearJackButton4"
        Me.RearJackButton4.Size = New System.Drawing.Size(60, 23)
        Me.RearJackButton4.Text = "Jack 4"
        Me.RearJackButton4.UseVisualStyleBackColor = False
        '
        'RearJackButton3
        '
        Me.RearJackButton3.BackColor = System.Drawing.Color.White
        Me.RearJackButton3.Location = New System.Drawing.Point(74, 48)
        Me.RearJackButton3.Name = "RearJackButton3"
        Me.RearJackButton3.Size = New System.Drawing.Size(60, 23)
        Me.RearJackButton3.Text = "Jack 3"
        Me.RearJackButton3.UseVisualStyleBackColor = False
        '
        'RearJackButton1
        '
        Me.RearJackButton1.BackColor = System.Drawing.Color.White
        Me.RearJackButton1.Location = New System.Drawing.Point(74, 19)
        Me.RearJackButton1.Name = "RearJackButton1"
        Me.RearJackButton1.Size = New System.Drawing.Size(60, 23)
        Me.RearJackButton1.Text = "Jack 1"
        Me.RearJackButton1.UseVisualStyleBackColor = False
        '
        'FrontJackGroupBox
        '
        Me.FrontJackGroupBox.Controls.Add(Me.FrontJackButton0)
        Me.FrontJackGroupBox.Controls.Add(Me.FrontJackButton5)
        Me.FrontJackGroupBox.Controls.Add(Me.FrontJackButton2)
        Me.FrontJackGroupBox.Controls.Add(Me.FrontJackButton4)
        Me.FrontJackGroupBox.Controls.Add(Me.FrontJackButton3)
        Me.FrontJackGroupBox.Controls.Add(Me.FrontJackButton1)
        Me.FrontJackGroupBox.Location = New System.Drawing.Point(936, 19)
        Me.FrontJackGroupBox.Name = "FrontJackGroupBox"
        Me.FrontJackGroupBox.Size = New System.Drawing.Size(170, 110)
        Me.FrontJackGroupBox.Text = "Front jack"
        '
        'FrontJackButton0
        '
        Me.FrontJackButton0.BackColor = System.Drawing.Color.White
        Me.FrontJackButton0.Location = New System.Drawing.Point(6, 19)
        Me.FrontJackButton0.Name = "FrontJackButton0"
        Me.FrontJackButton0.Size = New System.Drawing.Size(60, 23)
        Me.FrontJackButton0.Text = "Jack 0"
        Me.FrontJackButton0.UseVisualStyleBackColor = False
        '
        'FrontJackButton5
        '
        Me.FrontJackButton5.BackColor = System.Drawing.Color.White
        Me.FrontJackButton5.Location = New System.Drawing.Point(74, 77)
        Me.FrontJackButton5.Name = "FrontJackButton5"
        Me.FrontJackButton5.Size = New System.Drawing.Size(60, 23)
        Me.FrontJackButton5.Text = "Jack 5"
        Me.FrontJackButton5.UseVisualStyleBackColor = False
        '
        'FrontJackButton2
        '
        Me.FrontJackButton2.BackColor = System.Drawing.Color.White
        Me.FrontJackButton2.Location = New System.Drawing.Point(6, 48)
        Me.FrontJackButton2.Name = "FrontJackButton2"
        Me.FrontJackButton2.Size = New System.Drawing.Size(60, 23)
        Me.FrontJackButton2.Text = "Jack 2"
        Me.FrontJackButton2.UseVisualStyleBackColor = False
        '
        'FrontJackButton4
        '
        Me.FrontJackButton4.BackColor = System.Drawing.Color.White
        Me.FrontJackButton4.Location = New System.Drawing.Point(6, 77)
        Me.FrontJackButton4.Name = "FrontJackButton4"
        Me.FrontJackButton4.Size = New System.Drawing.Size(60, 23)
        Me.FrontJackButton4.Text = "Jack 4"
        Me.FrontJackButton4.UseVisualStyleBackColor = False
        '
        'FrontJackButton3
        '
        Me.FrontJackButton3.BackColor = System.Drawing.Color.White
        Me.FrontJackButton3.Location = New System.Drawing.Point(74, 48)
        Me.FrontJackButton3.Name = "FrontJackButton3"
        Me.FrontJackButton3.Size = New System.Drawing.Size(60, 23)
        Me.FrontJackButton3.Text = "Jack 3"
        Me.FrontJackButton3.UseVisualStyleBackColor = False
        '
        'FrontJackButton1
        '
        Me.FrontJackButton1.BackColor = System.Drawing.Color.White
        Me.FrontJackButton1.Location = New System.Drawing.Point(74, 19)
        Me.FrontJackButton1.Name = "FrontJackButton1"
        Me.FrontJackButton1.Size = New System.Drawing.Size(60, 23)
        Me.FrontJackButton1.Text = "Jack 1"
        Me.FrontJackButton1.UseVisualStyleBackColor = False
        '
        'CwReadoutGroupBox
        '
        Me.CwReadoutGroupBox.Controls.Add(Me.CwPitchDispButton)
        Me.CwReadoutGroupBox.Controls.Add(Me.CwFreqDispButton)
        Me.CwReadoutGroupBox.Location = New System.Drawing.Point(6, 74)
        Me.CwReadoutGroupBox.Name = "CwReadoutGroupBox"
        Me.CwReadoutGroupBox.Size = New System.Drawing.Size(170, 52)
        Me.CwReadoutGroupBox.Text = "CW readout"
        '
        'CwPitchDispButton
        '
        Me.CwPitchDispButton.BackColor = System.Drawing.Color.White
        Me.CwPitchDispButton.Location = New System.Drawing.Point(6, 19)
        Me.CwPitchDispButton.Name = "CwPitchDispButton"
        Me.CwPitchDispButton.Size = New System.Drawing.Size(60, 23)
        Me.CwPitchDispButton.Text = "Pitch"
        Me.CwPitchDispButton.UseVisualStyleBackColor = False
        '
        'CwFreqDispButton
        '
        Me.CwFreqDispButton.BackColor = System.Drawing.Color.White
        Me.CwFreqDispButton.Location = New System.Drawing.Point(74, 19)
        Me.CwFreqDispButton.Name = "CwFreqDispButton"
        Me.CwFreqDispButton.Size = New System.Drawing.Size(79, 23)
        Me.CwFreqDispButton.Text = "Frequency"
        Me.CwFreqDispButton.UseVisualStyleBackColor = False
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.ProsignButton)
        Me.GroupBox16.Controls.Add(Me.CwCodeButton)
        Me.GroupBox16.Location = New System.Drawing.Point(580, 77)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(170, 81)
        Me.GroupBox16.Text = "CW code"
        '
        'ProsignButton
        '
        Me.ProsignButton.BackColor = System.Drawing.Color.White
        Me.ProsignButton.Location = New System.Drawing.Point(6, 19)
        Me.ProsignButton.Name = "ProsignButton"
        Me.ProsignButton.Size = New System.Drawing.Size(72, 23)
        Me.ProsignButton.Text = "Prosigns"
        Me.ProsignButton.UseVisualStyleBackColor = False
        '
        'CwCodeButton
        '
        Me.CwCodeButton.BackColor = System.Drawing.Color.White
        Me.CwCodeButton.Location = New System.Drawing.Point(6, 48)
        Me.CwCodeButton.Name = "CwCodeButton"
        Me.CwCodeButton.Size = New System.Drawing.Size(107, 23)
        Me.CwCodeButton.Text = "CW code table"
        Me.CwCodeButton.UseVisualStyleBackColor = False
        '
        'SendCwMemGroupBox4
        '
        Me.SendCwMemGroupBox4.Controls.Add(Me.CwStoreAllButton)
        Me.SendCwMemGroupBox4.Location = New System.Drawing.Point(184, 106)
        Me.SendCwMemGroupBox4.Name = "SendCwMemGroupBox4"
        Me.SendCwMemGroupBox4.Size = New System.Drawing.Size(170, 52)
        Me.SendCwMemGroupBox4.Text = "Send to rig"
        '
        'CwStoreAllButton
        '
        Me.CwStoreAllButton.BackColor = System.Drawing.Color.White
        Me.CwStoreAllButton.Location = New System.Drawing.Point(6, 19)
        Me.CwStoreAllButton.Name = "CwStoreAllButton"
        Me.CwStoreAllButton.Size = New System.Drawing.Size(128, 23)
        Me.CwStoreAllButton.Text = "Store all in rig"
        Me.CwStoreAllButton.UseVisualStyleBackColor = False
        '
        'BankGroupBox
        '
        Me.BankGroupBox.Controls.Add(Me.CwRtxBankButton)
        Me.BankGroupBox.Controls.Add(Me.BankAButton)
        Me.BankGroupBox.Controls.Add(Me.StoreEButton)
        Me.BankGroupBox.Controls.Add(Me.BankBButton)
        Me.BankGroupBox.Controls.Add(Me.StoreDButton)
        Me.BankGroupBox.Controls.Add(Me.BankCButton)
        Me.BankGroupBox.Controls.Add(Me.StoreCButton)
        Me.BankGroupBox.Controls.Add(Me.BankDButton)
        Me.BankGroupBox.Controls.Add(Me.StoreBButton)
        Me.BankGroupBox.Controls.Add(Me.BankEButton)
        Me.BankGroupBox.Controls.Add(Me.StoreAButton)
        Me.BankGroupBox.Location = New System.Drawing.Point(6, 132)
        Me.BankGroupBox.Name = "BankGroupBox"
        Me.BankGroupBox.Size = New System.Drawing.Size(170, 197)
        Me.BankGroupBox.Text = "Message banks"
        '
        'CwRtxBankButton
        '
        Me.CwRtxBankButton.BackColor = System.Drawing.Color.White
        Me.CwRtxBankButton.Location = New System.Drawing.Point(6, 19)
        Me.CwRtxBankButton.Name = "CwRtxBankButton"
        Me.CwRtxBankButton.Size = New System.Drawing.Size(72, 23)
        Me.CwRtxBankButton.Text = "Rig bank"
        Me.CwRtxBankButton.UseVisualStyleBackColor = False
        '
        'BankAButton
        '
        Me.BankAButton.BackColor = System.Drawing.Color.White
        Me.BankAButton.Location = New System.Drawing.Point(6, 48)
        Me.BankAButton.Name = "BankAButton"
        Me.BankAButton.Size = New System.Drawing.Size(60, 23)
        Me.BankAButton.Text = "Bank A"
        Me.BankAButton.UseVisualStyleBackColor = False
        '
        'StoreEButton
        '
        Me.StoreEButton.BackColor = System.Drawing.Color.White
        Me.StoreEButton.Location = New System.Drawing.Point(74, 164)
        Me.StoreEButton.Name = "StoreEButton"
        Me.StoreEButton.Size = New System.Drawing.Size(65, 23)
        Me.StoreEButton.Text = "Store E"
        Me.StoreEButton.UseVisualStyleBackColor = False
        '
        'BankBButton
        '
        Me.BankBButton.BackColor = System.Drawing.Color.White
        Me.BankBButton.Location = New System.Drawing.Point(6, 77)
        Me.BankBButton.Name = "BankBButton"
        Me.BankBButton.Size = New System.Drawing.Size(60, 23)
        Me.BankBButton.Text = "Bank B"
        Me.BankBButton.UseVisualStyleBackColor = False
        '
        'StoreDButton
        '
        Me.StoreDButton.BackColor = System.Drawing.Color.White
        Me.StoreDButton.Location = New System.Drawing.Point(74, 135)
        Me.StoreDButton.Name = "StoreDButton"
        Me.StoreDButton.Size = New System.Drawing.Size(65, 23)
        Me.StoreDButton.Text = "Store D"
        Me.StoreDButton.UseVisualStyleBackColor = False
        '
        'BankCButton
        '
        Me.BankCButton.BackColor = System.Drawing.Color.White
        Me.BankCButton.Location = New System.Drawing.Point(6, 106)
        Me.BankCButton.Name = "BankCButton"
        Me.BankCButton.Size = New System.Drawing.Size(60, 23)
        Me.BankCButton.Text = "Bank C"
        Me.BankCButton.UseVisualStyleBackColor = False
        '
        'StoreCButton
        '
        Me.StoreCButton.BackColor = System.Drawing.Color.White
        Me.StoreCButton.Location = New System.Drawing.Point(74, 106)
        Me.StoreCButton.Name = "StoreCButton"
        Me.StoreCButton.Size = New System.Drawing.Size(65, 23)
        Me.StoreCButton.Text = "Store C"
        Me.StoreCButton.UseVisualStyleBackColor = False
        '
        'BankDButton
        '
        Me.BankDButton.BackColor = System.Drawing.Color.White
        Me.BankDButton.Location = New System.Drawing.Point(6, 135)
        Me.BankDButton.Name = "BankDButton"
        Me.BankDButton.Size = New System.Drawing.Size(60, 23)
        Me.BankDButton.Text = "Bank D"
        Me.BankDButton.UseVisualStyleBackColor = False
        '
        'StoreBButton
        '
        Me.StoreBButton.BackColor = System.Drawing.Color.White
        Me.StoreBButton.Location = New System.Drawing.Point(74, 77)
        Me.StoreBButton.Name = "StoreBButton"
        Me.StoreBButton.Size = New System.Drawing.Size(65, 23)
        Me.StoreBButton.Text = "Store B"
        Me.StoreBButton.UseVisualStyleBackColor = False
        '
        'BankEButton
        '
        Me.BankEButton.BackColor = System.Drawing.Color.White
        Me.BankEButton.Location = New System.Drawing.Point(6, 164)
        Me.BankEButton.Name = "BankEButton"
        Me.BankEButton.Size = New System.Drawing.Size(60, 23)
        Me.BankEButton.Text = "Bank E"
        Me.BankEButton.UseVisualStyleBackColor = False
        '
        'StoreAButton
        '
        Me.StoreAButton.BackColor = System.Drawing.Color.White
        Me.StoreAButton.Location = New System.Drawing.Point(74, 48)
        Me.StoreAButton.Name = "StoreAButton"
        Me.StoreAButton.Size = New System.Drawing.Size(65, 23)
        Me.StoreAButton.Text = "Store A"
        Me.StoreAButton.UseVisualStyleBackColor = False
        '
        'CwModeGroupBox
        '
        Me.CwModeGroupBox.Controls.Add(Me.CwNButton)
        Me.CwModeGroupBox.Controls.Add(Me.CwRButton)
        Me.CwModeGroupBox.Controls.Add(Me.CwSpotCheckBox)
        Me.CwModeGroupBox.Location = New System.Drawing.Point(362, 135)
        Me.CwModeGroupBox.Name = "CwModeGroupBox"
        Me.CwModeGroupBox.Size = New System.Drawing.Size(170, 78)
        Me.CwModeGroupBox.Text = "CW mode"
        '
        'CwNButton
        '
        Me.CwNButton.BackColor = System.Drawing.Color.White
        Me.CwNButton.Location = New System.Drawing.Point(6, 19)
        Me.CwNButton.Name = "CwNButton"
        Me.CwNButton.Size = New System.Drawing.Size(60, 23)
        Me.CwNButton.Text = "CW-N"
        Me.CwNButton.UseVisualStyleBackColor = False
        '
        'CwRButton
        '
        Me.CwRButton.BackColor = System.Drawing.Color.White
        Me.CwRButton.Location = New System.Drawing.Point(74, 19)
        Me.CwRButton.Name = "CwRButton"
        Me.CwRButton.Size = New System.Drawing.Size(60, 23)
        Me.CwRButton.Text = "CW-R"
        Me.CwRButton.UseVisualStyleBackColor = False
        '
        'CwSpotCheckBox
        '
        Me.CwSpotCheckBox.Location = New System.Drawing.Point(6, 48)
        Me.CwSpotCheckBox.Name = "CwSpotCheckBox"
        Me.CwSpotCheckBox.Size = New System.Drawing.Size(52, 20)
        Me.CwSpotCheckBox.Text = "Spot"
        '
        'TimingGroupBox
        '
        Me.TimingGroupBox.Controls.Add(Me.CarrierLabel)
        Me.TimingGroupBox.Controls.Add(Me.QskLabel)
        Me.TimingGroupBox.Controls.Add(Me.CarrierWaveShapeTrackBar)
        Me.TimingGroupBox.Controls.Add(Me.QskDelLabel)
        Me.TimingGroupBox.Controls.Add(Me.QskTrackBar)
        Me.TimingGroupBox.Controls.Add(Me.CarrierWaveLabel)
        Me.TimingGroupBox.Location = New System.Drawing.Point(758, 135)
        Me.TimingGroupBox.Name = "TimingGroupBox"
        Me.TimingGroupBox.Size = New System.Drawing.Size(200, 121)
        Me.TimingGroupBox.Text = "Timing"
        '
        'CarrierLabel
        '
        Me.CarrierLabel.AutoSize = True
        Me.CarrierLabel.Location = New System.Drawing.Point(6, 25)
        Me.CarrierLabel.Name = "CarrierLabel"
        Me.CarrierLabel.Text = "Carrier shape"
        '
        'QskLabel
        '
        Me.QskLabel.AutoSize = True
        Me.QskLabel.Location = New System.Drawing.Point(162, 76)
        Me.QskLabel.Name = "QskLabel"
        Me.QskLabel.Text = "0"
        '
        'CarrierWaveShapeTrackBar
        '
        Me.CarrierWaveShapeTrackBar.Maximum = 3
        Me.CarrierWaveShapeTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.CarrierWaveShapeTrackBar.Location = New System.Drawing.Point(78, 19)
        Me.CarrierWaveShapeTrackBar.Name = "CarrierWaveShapeTrackBar"
        Me.CarrierWaveShapeTrackBar.Size = New System.Drawing.Size(80, 45)
        '
        'QskDelLabel
        '
        Me.QskDelLabel.AutoSize = True
        Me.QskDelLabel.Location = New System.Drawing.Point(6, 76)
        Me.QskDelLabel.Name = "QskDelLabel"
        Me.QskDelLabel.Text = "QSK"
        '
        'QskTrackBar
        '
        Me.QskTrackBar.Maximum = 3
        Me.QskTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.QskTrackBar.Location = New System.Drawing.Point(78, 70)
        Me.QskTrackBar.Name = "QskTrackBar"
        Me.QskTrackBar.Size = New System.Drawing.Size(80, 45)
        '
        'CarrierWaveLabel
        '
        Me.CarrierWaveLabel.AutoSize = True
        Me.CarrierWaveLabel.Location = New System.Drawing.Point(162, 25)
        Me.CarrierWaveLabel.Name = "CarrierWaveLabel"
        Me.CarrierWaveLabel.Text = "0"
        '
        'KeyerGroupBox
        '
        Me.KeyerGroupBox.Controls.Add(Me.BkInTypeButton)
        Me.KeyerGroupBox.Controls.Add(Me.KeyerButton)
        Me.KeyerGroupBox.Controls.Add(Me.BreakInButton)
        Me.KeyerGroupBox.Location = New System.Drawing.Point(966, 135)
        Me.KeyerGroupBox.Name = "KeyerGroupBox"
        Me.KeyerGroupBox.Size = New System.Drawing.Size(170, 81)
        Me.KeyerGroupBox.Text = "Keyer"
        '
        'BkInTypeButton
        '
        Me.BkInTypeButton.BackColor = System.Drawing.Color.White
        Me.BkInTypeButton.Location = New System.Drawing.Point(6, 19)
        Me.BkInTypeButton.Name = "BkInTypeButton"
        Me.BkInTypeButton.Size = New System.Drawing.Size(107, 23)
        Me.BkInTypeButton.Text = "Semi Break in"
        Me.BkInTypeButton.UseVisualStyleBackColor = False
        '
        'KeyerButton
        '
        Me.KeyerButton.BackColor = System.Drawing.Color.White
        Me.KeyerButton.Location = New System.Drawing.Point(6, 48)
        Me.KeyerButton.Name = "KeyerButton"
        Me.KeyerButton.Size = New System.Drawing.Size(60, 23)
        Me.KeyerButton.Text = "Keyer"
        Me.KeyerButton.UseVisualStyleBackColor = False
        '
        'BreakInButton
        '
        Me.BreakInButton.BackColor = System.Drawing.Color.White
        Me.BreakInButton.Location = New System.Drawing.Point(74, 48)
        Me.BreakInButton.Name = "BreakInButton"
        Me.BreakInButton.Size = New System.Drawing.Size(72, 23)
        Me.BreakInButton.Text = "Break in"
        Me.BreakInButton.UseVisualStyleBackColor = False
        '
        'ContestGroupBox
        '
        Me.ContestGroupBox.Controls.Add(Me.CwNumUpDown)
        Me.ContestGroupBox.Controls.Add(Me.CwAutoRefreshButton)
        Me.ContestGroupBox.Location = New System.Drawing.Point(184, 164)
        Me.ContestGroupBox.Name = "ContestGroupBox"
        Me.ContestGroupBox.Size = New System.Drawing.Size(170, 78)
        Me.ContestGroupBox.Text = "Contest number"
        '
        'CwNumUpDown
        '
        Me.CwNumUpDown.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.CwNumUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.CwNumUpDown.Location = New System.Drawing.Point(6, 19)
        Me.CwNumUpDown.Name = "CwNumUpDown"
        Me.CwNumUpDown.Size = New System.Drawing.Size(70, 20)
        '
        'CwAutoRefreshButton
        '
        Me.CwAutoRefreshButton.BackColor = System.Drawing.Color.White
        Me.CwAutoRefreshButton.Location = New System.Drawing.Point(6, 45)
        Me.CwAutoRefreshButton.Name = "CwAutoRefreshButton"
        Me.CwAutoRefreshButton.Size = New System.Drawing.Size(100, 23)
        Me.CwAutoRefreshButton.Text = "Auto refresh"
        Me.CwAutoRefreshButton.UseVisualStyleBackColor = False
        '
        'KeyerMemoriesGroupBox
        '
        Me.KeyerMemoriesGroupBox.Controls.Add(Me.CwMessage1)
        Me.KeyerMemoriesGroupBox.Controls.Add(Me.CwStoreButton1)
        Me.KeyerMemoriesGroupBox.Controls.Add(Me.CwPlayButton5)
        Me.KeyerMemoriesGroupBox.Controls.Add(Me.CwPlayButton1)
        Me.KeyerMemoriesGroupBox.Controls.Add(Me.CwPlayButton4)
        Me.KeyerMemoriesGroupBox.Controls.Add(Me.CwMessage2)
        Me.KeyerMemoriesGroupBox.Controls.Add(Me.CwPlayButton3)
        Me.KeyerMemoriesGroupBox.Controls.Add(Me.CwMessage3)
        Me.KeyerMemoriesGroupBox.Controls.Add(Me.CwPlayButton2)
        Me.KeyerMemoriesGroupBox.Controls.Add(Me.CwMessage4)
        Me.KeyerMemoriesGroupBox.Controls.Add(Me.CwStoreButton5)
        Me.KeyerMemoriesGroupBox.Controls.Add(Me.CwMessage5)
        Me.KeyerMemoriesGroupBox.Controls.Add(Me.CwStoreButton4)
        Me.KeyerMemoriesGroupBox.Controls.Add(Me.CwStoreButton2)
        Me.KeyerMemoriesGroupBox.Controls.Add(Me.CwStoreButton3)
        Me.KeyerMemoriesGroupBox.Location = New System.Drawing.Point(184, 248)
        Me.KeyerMemoriesGroupBox.Name = "KeyerMemoriesGroupBox"
        Me.KeyerMemoriesGroupBox.Size = New System.Drawing.Size(530, 170)
        Me.KeyerMemoriesGroupBox.Text = "Messages"
        '
        'CwMessage1
        '
        Me.CwMessage1.MaxLength = 50
        Me.CwMessage1.Location = New System.Drawing.Point(6, 21)
        Me.CwMessage1.Name = "CwMessage1"
        Me.CwMessage1.Size = New System.Drawing.Size(380, 20)
        '
        'CwStoreButton1
        '
        Me.CwStoreButton1.BackColor = System.Drawing.Color.White
        Me.CwStoreButton1.Location = New System.Drawing.Point(392, 19)
        Me.CwStoreButton1.Name = "CwStoreButton1"
        Me.CwStoreButton1.Size = New System.Drawing.Size(65, 23)
        Me.CwStoreButton1.Text = "Store 1"
        Me.CwStoreButton1.UseVisualStyleBackColor = False
        '
        'CwPlayButton5
        '
        Me.CwPlayButton5.BackColor = System.Drawing.Color.White
        Me.CwPlayButton5.Location = New System.Drawing.Point(463, 135)
        Me.CwPlayButton5.Name = "CwPlayButton5"
        Me.CwPlayButton5.Size = New System.Drawing.Size(60, 23)
        Me.CwPlayButton5.Text = "Play 5"
        Me.CwPlayButton5.UseVisualStyleBackColor = False
        '
        'CwPlayButton1
        '
        Me.CwPlayButton1.BackColor = System.Drawing.Color.White
        Me.CwPlayButton1.Location = New System.Drawing.Point(463, 19)
        Me.CwPlayButton1.Name = "CwPlayButton1"
        Me.CwPlayButton1.Size = New System.Drawing.Size(60, 23)
        Me.CwPlayButton1.Text = "Play 1"
        Me.CwPlayButton1.UseVisualStyleBackColor = False
        '
        'CwPlayButton4
        '
        Me.CwPlayButton4.BackColor = System.Drawing.Color.White
        Me.CwPlayButton4.Location = New System.Drawing.Point(463, 106)
        Me.CwPlayButton4.Name = "CwPlayButton4"
        Me.CwPlayButton4.Size = New System.Drawing.Size(60, 23)
        Me.CwPlayButton4.Text = "Play 4"
        Me.CwPlayButton4.UseVisualStyleBackColor = False
        '
        'CwMessage2
        '
        Me.CwMessage2.MaxLength = 50
        Me.CwMessage2.Location = New System.Drawing.Point(6, 50)
        Me.CwMessage2.Name = "CwMessage2"
        Me.CwMessage2.Size = New System.Drawing.Size(380, 20)
        '
        'CwPlayButton3
        '
        Me.CwPlayButton3.BackColor = System.Drawing.Color.White
        Me.CwPlayButton3.Location = New System.Drawing.Point(463, 77)
        Me.CwPlayButton3.Name = "CwPlayButton3"
        Me.CwPlayButton3.Size = New System.Drawing.Size(60, 23)
        Me.CwPlayButton3.Text = "Play 3"
        Me.CwPlayButton3.UseVisualStyleBackColor = False
        '
        'CwMessage3
        '
        Me.CwMessage3.MaxLength = 50
        Me.CwMessage3.Location = New System.Drawing.Point(6, 79)
        Me.CwMessage3.Name = "CwMessage3"
        Me.CwMessage3.Size = New System.Drawing.Size(380, 20)
        '
        'CwPlayButton2
        '
        Me.CwPlayButton2.BackColor = System.Drawing.Color.White
        Me.CwPlayButton2.Location = New System.Drawing.Point(463, 48)
        Me.CwPlayButton2.Name = "CwPlayButton2"
        Me.CwPlayButton2.Size = New System.Drawing.Size(60, 23)
        Me.CwPlayButton2.Text = "Play 2"
        Me.CwPlayButton2.UseVisualStyleBackColor = False
        '
        'CwMessage4
        '
        Me.CwMessage4.MaxLength = 50
        Me.CwMessage4.Location = New System.Drawing.Point(6, 108)
        Me.CwMessage4.Name = "CwMessage4"
        Me.CwMessage4.Size = New System.Drawing.Size(380, 20)
        '
        'CwStoreButton5
        '
        Me.CwStoreButton5.BackColor = System.Drawing.Color.White
        Me.CwStoreButton5.Location = New System.Drawing.Point(392, 135)
        Me.CwStoreButton5.Name = "CwStoreButton5"
        Me.CwStoreButton5.Size = New System.Drawing.Size(65, 23)
        Me.CwStoreButton5.Text = "Store 5"
        Me.CwStoreButton5.UseVisualStyleBackColor = False
        '
        'CwMessage5
        '
        Me.CwMessage5.MaxLength = 50
        Me.CwMessage5.Location = New System.Drawing.Point(6, 137)
        Me.CwMessage5.Name = "CwMessage5"
        Me.CwMessage5.Size = New System.Drawing.Size(380, 20)
        '
        'CwStoreButton4
        '
        Me.CwStoreButton4.BackColor = System.Drawing.Color.White
        Me.CwStoreButton4.Location = New System.Drawing.Point(392, 106)
        Me.CwStoreButton4.Name = "CwStoreButton4"
        Me.CwStoreButton4.Size = New System.Drawing.Size(65, 23)
        Me.CwStoreButton4.Text = "Store 4"
        Me.CwStoreButton4.UseVisualStyleBackColor = False
        '
        'CwStoreButton2
        '
        Me.CwStoreButton2.BackColor = System.Drawing.Color.White
        Me.CwStoreButton2.Location = New System.Drawing.Point(392, 48)
        Me.CwStoreButton2.Name = "CwStoreButton2"
        Me.CwStoreButton2.Size = New System.Drawing.Size(65, 23)
        Me.CwStoreButton2.Text = "Store 2"
        Me.CwStoreButton2.UseVisualStyleBackColor = False
        '
        'CwStoreButton3
        '
        Me.CwStoreButton3.BackColor = System.Drawing.Color.White
        Me.CwStoreButton3.Location = New System.Drawing.Point(392, 77)
        Me.CwStoreButton3.Name = "CwStoreButton3"
        Me.CwStoreButton3.Size = New System.Drawing.Size(65, 23)
        Me.CwStoreButton3.Text = "Store 3"
        Me.CwStoreButton3.UseVisualStyleBackColor = False
        '
        'KeyerSettinGroupBox
        '
        Me.KeyerSettinGroupBox.Controls.Add(Me.CwLabel3)
        Me.KeyerSettinGroupBox.Controls.Add(Me.WeightLbl)
        Me.KeyerSettinGroupBox.Controls.Add(Me.CwLabel2)
        Me.KeyerSettinGroupBox.Controls.Add(Me.WeightLabel)
        Me.KeyerSettinGroupBox.Controls.Add(Me.CwLabel1)
        Me.KeyerSettinGroupBox.Controls.Add(Me.WeighthTrackBar)
        Me.KeyerSettinGroupBox.Controls.Add(Me.CwSpeedTrackBar)
        Me.KeyerSettinGroupBox.Controls.Add(Me.CwSpeedLabel)
        Me.KeyerSettinGroupBox.Controls.Add(Me.CwPitchTrackBar)
        Me.KeyerSettinGroupBox.Controls.Add(Me.CwPitchLabel)
        Me.KeyerSettinGroupBox.Controls.Add(Me.CwBreakinTimeTrackBar)
        Me.KeyerSettinGroupBox.Controls.Add(Me.BreakinTimeLabel)
        Me.KeyerSettinGroupBox.Location = New System.Drawing.Point(722, 262)
        Me.KeyerSettinGroupBox.Name = "KeyerSettinGroupBox"
        Me.KeyerSettinGroupBox.Size = New System.Drawing.Size(300, 225)
        Me.KeyerSettinGroupBox.Text = "Keyer settings"
        '
        'CwLabel3
        '
        Me.CwLabel3.AutoSize = True
        Me.CwLabel3.Location = New System.Drawing.Point(6, 178)
        Me.CwLabel3.Name = "CwLabel3"
        Me.CwLabel3.Text = "Break-in delay"
        '
        'WeightLbl
        '
        Me.WeightLbl.AutoSize = True
        Me.WeightLbl.Location = New System.Drawing.Point(6, 127)
        Me.WeightLbl.Name = "WeightLbl"
        Me.WeightLbl.Text = "Weight"
        '
        'CwLabel2
        '
        Me.CwLabel2.AutoSize = True
        Me.CwLabel2.Location = New System.Drawing.Point(6, 76)
        Me.CwLabel2.Name = "CwLabel2"
        Me.CwLabel2.Text = "Pitch"
        '
        'WeightLabel
        '
        Me.WeightLabel.AutoSize = True
        Me.WeightLabel.Location = New System.Drawing.Point(246, 127)
        Me.WeightLabel.Name = "WeightLabel"
        Me.WeightLabel.Text = "0"
        '
        'CwLabel1
        '
        Me.CwLabel1.AutoSize = True
        Me.CwLabel1.Location = New System.Drawing.Point(6, 25)
        Me.CwLabel1.Name = "CwLabel1"
        Me.CwLabel1.Text = "Speed"
        '
        'WeighthTrackBar
        '
        Me.WeighthTrackBar.Maximum = 45
        Me.WeighthTrackBar.Minimum = 25
        Me.WeighthTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.WeighthTrackBar.Value = 25
        Me.WeighthTrackBar.Location = New System.Drawing.Point(82, 121)
        Me.WeighthTrackBar.Name = "WeighthTrackBar"
        Me.WeighthTrackBar.Size = New System.Drawing.Size(160, 45)
        '
        'CwSpeedTrackBar
        '
        Me.CwSpeedTrackBar.Maximum = 60
        Me.CwSpeedTrackBar.Minimum = 4
        Me.CwSpeedTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.CwSpeedTrackBar.Value = 4
        Me.CwSpeedTrackBar.Location = New System.Drawing.Point(82, 19)
        Me.CwSpeedTrackBar.Name = "CwSpeedTrackBar"
        Me.CwSpeedTrackBar.Size = New System.Drawing.Size(160, 45)
        '
        'CwSpeedLabel
        '
        Me.CwSpeedLabel.AutoSize = True
        Me.CwSpeedLabel.Location = New System.Drawing.Point(246, 25)
        Me.CwSpeedLabel.Name = "CwSpeedLabel"
        Me.CwSpeedLabel.Text = "0"
        '
        'CwPitchTrackBar
        '
        Me.CwPitchTrackBar.Maximum = 15
        Me.CwPitchTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.CwPitchTrackBar.Location = New System.Drawing.Point(82, 70)
        Me.CwPitchTrackBar.Name = "CwPitchTrackBar"
        Me.CwPitchTrackBar.Size = New System.Drawing.Size(160, 45)
        '
        'CwPitchLabel
        '
        Me.CwPitchLabel.AutoSize = True
        Me.CwPitchLabel.Location = New System.Drawing.Point(246, 76)
        Me.CwPitchLabel.Name = "CwPitchLabel"
        Me.CwPitchLabel.Text = "0"
        '
        'CwBreakinTimeTrackBar
        '
        Me.CwBreakinTimeTrackBar.Maximum = 3000
        Me.CwBreakinTimeTrackBar.Minimum = 1
        Me.CwBreakinTimeTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.CwBreakinTimeTrackBar.Value = 1
        Me.CwBreakinTimeTrackBar.Location = New System.Drawing.Point(82, 172)
        Me.CwBreakinTimeTrackBar.Name = "CwBreakinTimeTrackBar"
        Me.CwBreakinTimeTrackBar.Size = New System.Drawing.Size(160, 45)
        '
        'BreakinTimeLabel
        '
        Me.BreakinTimeLabel.AutoSize = True
        Me.BreakinTimeLabel.Location = New System.Drawing.Point(246, 178)
        Me.BreakinTimeLabel.Name = "BreakinTimeLabel"
        Me.BreakinTimeLabel.Text = "0"
        '
        'TabPage5
        '
        Me.TabPage5.AutoScroll = True
        Me.TabPage5.Controls.Add(Me.PdfButton)
        Me.TabPage5.Controls.Add(Me.GroupBox24)
        Me.TabPage5.Controls.Add(Me.SnapGroupBox)
        Me.TabPage5.Controls.Add(Me.SpeechGroupBox)
        Me.TabPage5.Controls.Add(Me.GroupBox19)
        Me.TabPage5.Controls.Add(Me.GroupBox17)
        Me.TabPage5.Controls.Add(Me.GroupBox13)
        Me.TabPage5.Controls.Add(Me.SettingGroupBox)
        Me.TabPage5.Controls.Add(Me.MemUpDownGroupBox)
        Me.TabPage5.Controls.Add(Me.DiskGroup)
        Me.TabPage5.Controls.Add(Me.GroupBox1)
        Me.TabPage5.Controls.Add(Me.LostGroupBox)
        Me.TabPage5.Controls.Add(Me.AnalogClock1)
        Me.TabPage5.Controls.Add(Me.GmtLabel)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Text = "Utility"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'PdfButton
        '
        Me.PdfButton.BackColor = System.Drawing.Color.White
        Me.PdfButton.Location = New System.Drawing.Point(6, 19)
        Me.PdfButton.Name = "PdfButton"
        Me.PdfButton.Size = New System.Drawing.Size(128, 23)
        Me.PdfButton.Text = "User guide (PDF)"
        Me.PdfButton.UseVisualStyleBackColor = False
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.AboutButton2)
        Me.GroupBox24.Controls.Add(Me.ExitButton2)
        Me.GroupBox24.Controls.Add(Me.OffButton2)
        Me.GroupBox24.Location = New System.Drawing.Point(142, 19)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(170, 81)
        Me.GroupBox24.Text = "Program"
        '
        'AboutButton2
        '
        Me.AboutButton2.BackColor = System.Drawing.Color.White
        Me.AboutButton2.Location = New System.Drawing.Point(6, 19)
        Me.AboutButton2.Name = "AboutButton2"
        Me.AboutButton2.Size = New System.Drawing.Size(60, 23)
        Me.AboutButton2.Text = "About"
        Me.AboutButton2.UseVisualStyleBackColor = False
        '
        'ExitButton2
        '
        Me.ExitButton2.BackColor = System.Drawing.Color.White
        Me.ExitButton2.Location = New System.Drawing.Point(74, 19)
        Me.ExitButton2.Name = "ExitButton2"
        Me.ExitButton2.Size = New System.Drawing.Size(60, 23)
        Me.ExitButton2.Text = "Exit"
        Me.ExitButton2.UseVisualStyleBackColor = False
        '
        'OffButton2
        '
        Me.OffButton2.BackColor = System.Drawing.Color.White
        Me.OffButton2.Location = New System.Drawing.Point(6, 48)
        Me.OffButton2.Name = "OffButton2"
        Me.OffButton2.Size = New System.Drawing.Size(128, 23)
        Me.OffButton2.Text = "Rig OFF and quit"
        Me.OffButton2.UseVisualStyleBackColor = False
        '
        'SnapGroupBox
        '
        Me.SnapGroupBox.Controls.Add(Me.LoadSnapButton)
        Me.SnapGroupBox.Controls.Add(Me.SaveSnapButton)
        Me.SnapGroupBox.Controls.Add(Me.SnapshotProgressBar)
        Me.SnapGroupBox.Location = New System.Drawing.Point(320, 19)
        Me.SnapGroupBox.Name = "SnapGroupBox"
        Me.SnapGroupBox.Size = New System.Drawing.Size(172, 103)
        Me.SnapGroupBox.Text = "Snapshot"
        '
        'LoadSnapButton
        '
        Me.LoadSnapButton.BackColor = System.Drawing.Color.White
        Me.LoadSnapButton.Location = New System.Drawing.Point(6, 19)
        Me.LoadSnapButton.Name = "LoadSnapButton"
        Me.LoadSnapButton.Size = New System.Drawing.Size(107, 23)
        Me.LoadSnapButton.Text = "Load snapshot"
        Me.LoadSnapButton.UseVisualStyleBackColor = False
        '
        'SaveSnapButton
        '
        Me.SaveSnapButton.BackColor = System.Drawing.Color.White
        Me.SaveSnapButton.Location = New System.Drawing.Point(6, 48)
        Me.SaveSnapButton.Name = "SaveSnapButton"
        Me.SaveSnapButton.Size = New System.Drawing.Size(107, 23)
        Me.SaveSnapButton.Text = "Save snapshot"
        Me.SaveSnapButton.UseVisualStyleBackColor = False
        '
        'SpeechGroupBox
        '
        Me.SpeechGroupBox.Controls.Add(Me.LanguageButton)
        Me.SpeechGroupBox.Controls.Add(Me.SayLabel1)
        Me.SpeechGroupBox.Controls.Add(Me.SayModeButton)
        Me.SpeechGroupBox.Controls.Add(Me.SaySignalButton)
        Me.SpeechGroupBox.Controls.Add(Me.SayFreqButton)
        Me.SpeechGroupBox.Controls.Add(Me.VoxOptions)
        Me.SpeechGroupBox.Controls.Add(Me.tbarRateOfSpeech)
        Me.SpeechGroupBox.Controls.Add(Me.SayTestButton)
        Me.SpeechGroupBox.Location = New System.Drawing.Point(500, 19)
        Me.SpeechGroupBox.Name = "SpeechGroupBox"
        Me.SpeechGroupBox.Size = New System.Drawing.Size(191, 248)
        Me.SpeechGroupBox.Text = "Speech"
        '
        'LanguageButton
        '
        Me.LanguageButton.BackColor = System.Drawing.Color.White
        Me.LanguageButton.Location = New System.Drawing.Point(6, 19)
        Me.LanguageButton.Name = "LanguageButton"
        Me.LanguageButton.Size = New System.Drawing.Size(65, 23)
        Me.LanguageButton.Text = "English"
        Me.LanguageButton.UseVisualStyleBackColor = False
        '
        'SayLabel1
        '
        Me.SayLabel1.AutoSize = True
        Me.SayLabel1.Location = New System.Drawing.Point(6, 152)
        Me.SayLabel1.Name = "SayLabel1"
        Me.SayLabel1.Text = "Rate"
        '
        'SayModeButton
        '
        Me.SayModeButton.BackColor = System.Drawing.Color.White
        Me.SayModeButton.Location = New System.Drawing.Point(78, 40)
        Me.SayModeButton.Name = "SayModeButton"
        Me.SayModeButton.Size = New System.Drawing.Size(72, 23)
        Me.SayModeButton.Text = "Say mode"
        Me.SayModeButton.UseVisualStyleBackColor = False
        '
        'SaySignalButton
        '
        Me.SaySignalButton.BackColor = System.Drawing.Color.White
        Me.SaySignalButton.Location = New System.Drawing.Point(6, 69)
        Me.SaySignalButton.Name = "SaySignalButton"
        Me.SaySignalButton.Size = New System.Drawing.Size(86, 23)
        Me.SaySignalButton.Text = "Say signal"
        Me.SaySignalButton.UseVisualStyleBackColor = False
        '
        'SayFreqButton
        '
        Me.SayFreqButton.BackColor = System.Drawing.Color.White
        Me.SayFreqButton.Location = New System.Drawing.Point(6, 98)
        Me.SayFreqButton.Name = "SayFreqButton"
        Me.SayFreqButton.Size = New System.Drawing.Size(107, 23)
        Me.SayFreqButton.Text = "Say frequency"
        Me.SayFreqButton.UseVisualStyleBackColor = False
        '
        'VoxOptions
        '
        Me.VoxOptions.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.VoxOptions.Location = New System.Drawing.Point(6, 127)
        Me.VoxOptions.Name = "VoxOptions"
        Me.VoxOptions.Size = New System.Drawing.Size(160, 21)
        '
        'tbarRateOfSpeech
        '
        Me.tbarRateOfSpeech.Maximum = 10
        Me.tbarRateOfSpeech.Minimum = -10
        Me.tbarRateOfSpeech.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbarRateOfSpeech.Location = New System.Drawing.Point(6, 169)
        Me.tbarRateOfSpeech.Name = "tbarRateOfSpeech"
        Me.tbarRateOfSpeech.Size = New System.Drawing.Size(160, 45)
        '
        'SayTestButton
        '
        Me.SayTestButton.BackColor = System.Drawing.Color.White
        Me.SayTestButton.Location = New System.Drawing.Point(6, 216)
        Me.SayTestButton.Name = "SayTestButton"
        Me.SayTestButton.Size = New System.Drawing.Size(72, 23)
        Me.SayTestButton.Text = "Greeting"
        Me.SayTestButton.UseVisualStyleBackColor = False
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.EmailButton)
        Me.GroupBox19.Location = New System.Drawing.Point(698, 19)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(170, 52)
        Me.GroupBox19.Text = "E-mail"
        '
        'EmailButton
        '
        Me.EmailButton.BackColor = System.Drawing.Color.White
        Me.EmailButton.Location = New System.Drawing.Point(6, 19)
        Me.EmailButton.Name = "EmailButton"
        Me.EmailButton.Size = New System.Drawing.Size(114, 23)
        Me.EmailButton.Text = "E-mail presets"
        Me.EmailButton.UseVisualStyleBackColor = False
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.ContourToHrdButton)
        Me.GroupBox17.Location = New System.Drawing.Point(876, 19)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(170, 52)
        Me.GroupBox17.Text = "Contour export"
        '
        'ContourToHrdButton
        '
        Me.ContourToHrdButton.BackColor = System.Drawing.Color.White
        Me.ContourToHrdButton.Location = New System.Drawing.Point(6, 19)
        Me.ContourToHrdButton.Name = "ContourToHrdButton"
        Me.ContourToHrdButton.Size = New System.Drawing.Size(149, 23)
        Me.ContourToHrdButton.Text = "Contour to CAT file"
        Me.ContourToHrdButton.UseVisualStyleBackColor = False
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label7)
        Me.GroupBox13.Location = New System.Drawing.Point(698, 77)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(275, 44)
        Me.GroupBox13.Text = "Note"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Files are written beside the program."
        '
        'SettingGroupBox
        '
        Me.SettingGroupBox.Controls.Add(Me.MenuProgressBar)
        Me.SettingGroupBox.Controls.Add(Me.UploadButton)
        Me.SettingGroupBox.Controls.Add(Me.DownloadButton)
        Me.SettingGroupBox.Location = New System.Drawing.Point(6, 106)
        Me.SettingGroupBox.Name = "SettingGroupBox"
        Me.SettingGroupBox.Size = New System.Drawing.Size(172, 103)
        Me.SettingGroupBox.Text = "Rig menu settings"
        '
        'MenuProgressBar
        '
        Me.MenuProgressBar.Maximum = 147
        Me.MenuProgressBar.Location = New System.Drawing.Point(6, 19)
        Me.MenuProgressBar.Name = "MenuProgressBar"
        Me.MenuProgressBar.Size = New System.Drawing.Size(160, 16)
        '
        'UploadButton
        '
        Me.UploadButton.BackColor = System.Drawing.Color.White
        Me.UploadButton.Location = New System.Drawing.Point(6, 41)
        Me.UploadButton.Name = "UploadButton"
        Me.UploadButton.Size = New System.Drawing.Size(135, 23)
        Me.UploadButton.Text = "Restore from file"
        Me.UploadButton.UseVisualStyleBackColor = False
        '
        'DownloadButton
        '
        Me.DownloadButton.BackColor = System.Drawing.Color.White
        Me.DownloadButton.Location = New System.Drawing.Point(6, 70)
        Me.DownloadButton.Name = "DownloadButton"
        Me.DownloadButton.Size = New System.Drawing.Size(121, 23)
        Me.DownloadButton.Text = "Back up to file"
        Me.DownloadButton.UseVisualStyleBackColor = False
        '
        'MemUpDownGroupBox
        '
        Me.MemUpDownGroupBox.Controls.Add(Me.MemReadButton)
        Me.MemUpDownGroupBox.Controls.Add(Me.MemProgressBar)
        Me.MemUpDownGroupBox.Controls.Add(Me.MemWriteButton)
        Me.MemUpDownGroupBox.Location = New System.Drawing.Point(698, 127)
        Me.MemUpDownGroupBox.Name = "MemUpDownGroupBox"
        Me.MemUpDownGroupBox.Size = New System.Drawing.Size(172, 103)
        Me.MemUpDownGroupBox.Text = "Memory channels"
        '
        'MemReadButton
        '
        Me.MemReadButton.BackColor = System.Drawing.Color.White
        Me.MemReadButton.Location = New System.Drawing.Point(6, 19)
        Me.MemReadButton.Name = "MemReadButton"
        Me.MemReadButton.Size = New System.Drawing.Size(121, 23)
        Me.MemReadButton.Text = "Back up to file"
        Me.MemReadButton.UseVisualStyleBackColor = False
        '
        'MemProgressBar
        '
        Me.MemProgressBar.Maximum = 99
        Me.MemProgressBar.Location = New System.Drawing.Point(6, 48)
        Me.MemProgressBar.Name = "MemProgressBar"
        Me.MemProgressBar.Size = New System.Drawing.Size(160, 16)
        '
        'MemWriteButton
        '
        Me.MemWriteButton.BackColor = System.Drawing.Color.White
        Me.MemWriteButton.Location = New System.Drawing.Point(6, 70)
        Me.MemWriteButton.Name = "MemWriteButton"
        Me.MemWriteButton.Size = New System.Drawing.Size(135, 23)
        Me.MemWriteButton.Text = "Restore from file"
        Me.MemWriteButton.UseVisualStyleBackColor = False
        '
        'DiskGroup
        '
        Me.DiskGroup.Controls.Add(Me.ExportButton)
        Me.DiskGroup.Controls.Add(Me.ImportButton)
        Me.DiskGroup.Location = New System.Drawing.Point(878, 127)
        Me.DiskGroup.Name = "DiskGroup"
        Me.DiskGroup.Size = New System.Drawing.Size(170, 52)
        Me.DiskGroup.Text = "Presets file"
        '
        'ExportButton
        '
        Me.ExportButton.BackColor = System.Drawing.Color.White
        Me.ExportButton.Location = New System.Drawing.Point(6, 19)
        Me.ExportButton.Name = "ExportButton"
        Me.ExportButton.Size = New System.Drawing.Size(60, 23)
        Me.ExportButton.Text = "Export"
        Me.ExportButton.UseVisualStyleBackColor = False
        '
        'ImportButton
        '
        Me.ImportButton.BackColor = System.Drawing.Color.White
        Me.ImportButton.Location = New System.Drawing.Point(74, 19)
        Me.ImportButton.Name = "ImportButton"
        Me.ImportButton.Size = New System.Drawing.Size(60, 23)
        Me.ImportButton.Text = "Import"
        Me.ImportButton.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.HrdButton)
        Me.GroupBox1.Location = New System.Drawing.Point(186, 128)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(170, 52)
        Me.GroupBox1.Text = "EQ export"
        '
        'HrdButton
        '
        Me.HrdButton.BackColor = System.Drawing.Color.White
        Me.HrdButton.Location = New System.Drawing.Point(6, 19)
        Me.HrdButton.Name = "HrdButton"
        Me.HrdButton.Size = New System.Drawing.Size(114, 23)
        Me.HrdButton.Text = "EQ to CAT file"
        Me.HrdButton.UseVisualStyleBackColor = False
        '
        'TabPage6
        '
        Me.TabPage6.AutoScroll = True
        Me.TabPage6.Controls.Add(Me.TuneIndicatorGroupBox)
        Me.TabPage6.Controls.Add(Me.RtxDigSmetrGroupBox)
        Me.TabPage6.Controls.Add(Me.TimeOutGroupBox)
        Me.TabPage6.Controls.Add(Me.AntennaLogicGroupBox)
        Me.TabPage6.Controls.Add(Me.TunerMaxPwrGroupBox)
        Me.TabPage6.Controls.Add(Me.MaxOutPwrGroupBox)
        Me.TabPage6.Controls.Add(Me.TuningStepGroupBox)
        Me.TabPage6.Controls.Add(Me.HeadPhonesGroupBox)
        Me.TabPage6.Controls.Add(Me.VoxGroupBox)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Text = "Settings"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TuneIndicatorGroupBox
        '
        Me.TuneIndicatorGroupBox.Controls.Add(Me.VrfPeakButton)
        Me.TuneIndicatorGroupBox.Controls.Add(Me.CwTuningButton)
        Me.TuneIndicatorGroupBox.Controls.Add(Me.ClarOffsetButton)
        Me.TuneIndicatorGroupBox.Location = New System.Drawing.Point(6, 19)
        Me.TuneIndicatorGroupBox.Name = "TuneIndicatorGroupBox"
        Me.TuneIndicatorGroupBox.Size = New System.Drawing.Size(170, 110)
        Me.TuneIndicatorGroupBox.Text = "Tuning indicator"
        '
        'VrfPeakButton
        '
        Me.VrfPeakButton.BackColor = System.Drawing.Color.White
        Me.VrfPeakButton.Location = New System.Drawing.Point(6, 19)
        Me.VrfPeakButton.Name = "VrfPeakButton"
        Me.VrfPeakButton.Size = New System.Drawing.Size(72, 23)
        Me.VrfPeakButton.Text = "VRF peak"
        Me.VrfPeakButton.UseVisualStyleBackColor = False
        '
        'CwTuningButton
        '
        Me.CwTuningButton.BackColor = System.Drawing.Color.White
        Me.CwTuningButton.Location = New System.Drawing.Point(6, 48)
        Me.CwTuningButton.Name = "CwTuningButton"
        Me.CwTuningButton.Size = New System.Drawing.Size(79, 23)
        Me.CwTuningButton.Text = "CW tuning"
        Me.CwTuningButton.UseVisualStyleBackColor = False
        '
        'ClarOffsetButton
        '
        Me.ClarOffsetButton.BackColor = System.Drawing.Color.White
        Me.ClarOffsetButton.Location = New System.Drawing.Point(6, 77)
        Me.ClarOffsetButton.Name = "ClarOffsetButton"
        Me.ClarOffsetButton.Size = New System.Drawing.Size(93, 23)
        Me.ClarOffsetButton.Text = "Clar offset"
        Me.ClarOffsetButton.UseVisualStyleBackColor = False
        '
        'RtxDigSmetrGroupBox
        '
        Me.RtxDigSmetrGroupBox.Controls.Add(Me.RtxSmeterHoldButton4)
        Me.RtxDigSmetrGroupBox.Controls.Add(Me.RtxSmeterHoldButton3)
        Me.RtxDigSmetrGroupBox.Controls.Add(Me.RtxSmeterHoldButton2)
        Me.RtxDigSmetrGroupBox.Controls.Add(Me.RtxSmeterHoldButton1)
        Me.RtxDigSmetrGroupBox.Location = New System.Drawing.Point(184, 19)
        Me.RtxDigSmetrGroupBox.Name = "RtxDigSmetrGroupBox"
        Me.RtxDigSmetrGroupBox.Size = New System.Drawing.Size(170, 81)
        Me.RtxDigSmetrGroupBox.Text = "S-meter peak hold"
        '
        'RtxSmeterHoldButton4
        '
        Me.RtxSmeterHoldButton4.BackColor = System.Drawing.Color.White
        Me.RtxSmeterHoldButton4.Location = New System.Drawing.Point(6, 19)
        Me.RtxSmeterHoldButton4.Name = "RtxSmeterHoldButton4"
        Me.RtxSmeterHoldButton4.Size = New System.Drawing.Size(60, 23)
        Me.RtxSmeterHoldButton4.Text = "2 s"
        Me.RtxSmeterHoldButton4.UseVisualStyleBackColor = False
        '
        'RtxSmeterHoldButton3
        '
        Me.RtxSmeterHoldButton3.BackColor = System.Drawing.Color.White
        Me.RtxSmeterHoldButton3.Location = New System.Drawing.Point(74, 19)
        Me.RtxSmeterHoldButton3.Name = "RtxSmeterHoldButton3"
        Me.RtxSmeterHoldButton3.Size = New System.Drawing.Size(60, 23)
        Me.RtxSmeterHoldButton3.Text = "1 s"
        Me.RtxSmeterHoldButton3.UseVisualStyleBackColor = False
        '
        'RtxSmeterHoldButton2
        '
        Me.RtxSmeterHoldButton2.BackColor = System.Drawing.Color.White
        Me.RtxSmeterHoldButton2.Location = New System.Drawing.Point(6, 48)
        Me.RtxSmeterHoldButton2.Name = "RtxSmeterHoldButton2"
        Me.RtxSmeterHoldButton2.Size = New System.Drawing.Size(60, 23)
        Me.RtxSmeterHoldButton2.Text = "0.5 s"
        Me.RtxSmeterHoldButton2.UseVisualStyleBackColor = False
        '
        'RtxSmeterHoldButton1
        '
        Me.RtxSmeterHoldButton1.BackColor = System.Drawing.Color.White
        Me.RtxSmeterHoldButton1.Location = New System.Drawing.Point(74, 48)
        Me.RtxSmeterHoldButton1.Name = "RtxSmeterHoldButton1"
        Me.RtxSmeterHoldButton1.Size = New System.Drawing.Size(60, 23)
        Me.RtxSmeterHoldButton1.Text = "Off"
        Me.RtxSmeterHoldButton1.UseVisualStyleBackColor = False
        '
        'TimeOutGroupBox
        '
        Me.TimeOutGroupBox.Controls.Add(Me.TimeoutButton0)
        Me.TimeOutGroupBox.Controls.Add(Me.TimeoutButton6)
        Me.TimeOutGroupBox.Controls.Add(Me.TimeoutButton5)
        Me.TimeOutGroupBox.Controls.Add(Me.TimeoutButton4)
        Me.TimeOutGroupBox.Controls.Add(Me.TimeoutButton3)
        Me.TimeOutGroupBox.Controls.Add(Me.TimeoutButton2)
        Me.TimeOutGroupBox.Controls.Add(Me.TimeoutButton1)
        Me.TimeOutGroupBox.Location = New System.Drawing.Point(362, 19)
        Me.TimeOutGroupBox.Name = "TimeOutGroupBox"
        Me.TimeOutGroupBox.Size = New System.Drawing.Size(170, 139)
        Me.TimeOutGroupBox.Text = "TX time-out"
        '
        'TimeoutButton0
        '
        Me.TimeoutButton0.BackColor = System.Drawing.Color.White
        Me.TimeoutButton0.Location = New System.Drawing.Point(6, 19)
        Me.TimeoutButton0.Name = "TimeoutButton0"
        Me.TimeoutButton0.Size = New System.Drawing.Size(60, 23)
        Me.TimeoutButton0.Text = "Off"
        Me.TimeoutButton0.UseVisualStyleBackColor = False
        '
        'TimeoutButton6
        '
        Me.TimeoutButton6.BackColor = System.Drawing.Color.White
        Me.TimeoutButton6.Location = New System.Drawing.Point(74, 19)
        Me.TimeoutButton6.Name = "TimeoutButton6"
        Me.TimeoutButton6.Size = New System.Drawing.Size(60, 23)
        Me.TimeoutButton6.Text = "18 min"
        Me.TimeoutButton6.UseVisualStyleBackColor = False
        '
        'TimeoutButton5
        '
        Me.TimeoutButton5.BackColor = System.Drawing.Color.White
        Me.TimeoutButton5.Location = New System.Drawing.Point(6, 48)
        Me.TimeoutButton5.Name = "TimeoutButton5"
        Me.TimeoutButton5.Size = New System.Drawing.Size(60, 23)
        Me.TimeoutButton5.Text = "15 min"
        Me.TimeoutButton5.UseVisualStyleBackColor = False
        '
        'TimeoutButton4
        '
        Me.TimeoutButton4.BackColor = System.Drawing.Color.White
        Me.TimeoutButton4.Location = New System.Drawing.Point(74, 48)
        Me.TimeoutButton4.Name = "TimeoutButton4"
        Me.TimeoutButton4.Size = New System.Drawing.Size(60, 23)
        Me.TimeoutButton4.Text = "12 min"
        Me.TimeoutButton4.UseVisualStyleBackColor = False
        '
        'TimeoutButton3
        '
        Me.TimeoutButton3.BackColor = System.Drawing.Color.White
        Me.TimeoutButton3.Location = New System.Drawing.Point(6, 77)
        Me.TimeoutButton3.Name = "TimeoutButton3"
        Me.TimeoutButton3.Size = New System.Drawing.Size(60, 23)
        Me.TimeoutButton3.Text = "9 min"
        Me.TimeoutButton3.UseVisualStyleBackColor = False
        '
        'TimeoutButton2
        '
        Me.TimeoutButton2.BackColor = System.Drawing.Color.White
        Me.TimeoutButton2.Location = New System.Drawing.Point(74, 77)
        Me.TimeoutButton2.Name = "TimeoutButton2"
        Me.TimeoutButton2.Size = New System.Drawing.Size(60, 23)
        Me.TimeoutButton2.Text = "6 min"
        Me.TimeoutButton2.UseVisualStyleBackColor = False
        '
        'TimeoutButton1
        '
        Me.TimeoutButton1.BackColor = System.Drawing.Color.White
        Me.TimeoutButton1.Location = New System.Drawing.Point(6, 106)
        Me.TimeoutButton1.Name = "TimeoutButton1"
        Me.TimeoutButton1.Size = New System.Drawing.Size(60, 23)
        Me.TimeoutButton1.Text = "3 min"
        Me.TimeoutButton1.UseVisualStyleBackColor = False
        '
        'AntennaLogicGroupBox
        '
        Me.AntennaLogicGroupBox.Controls.Add(Me.AntStackButton)
        Me.AntennaLogicGroupBox.Controls.Add(Me.AntBandButton)
        Me.AntennaLogicGroupBox.Location = New System.Drawing.Point(540, 19)
        Me.AntennaLogicGroupBox.Name = "AntennaLogicGroupBox"
        Me.AntennaLogicGroupBox.Size = New System.Drawing.Size(170, 52)
        Me.AntennaLogicGroupBox.Text = "Antenna logic"
        '
        'AntStackButton
        '
        Me.AntStackButton.BackColor = System.Drawing.Color.White
        Me.AntStackButton.Location = New System.Drawing.Point(6, 19)
        Me.AntStackButton.Name = "AntStackButton"
        Me.AntStackButton.Size = New System.Drawing.Size(60, 23)
        Me.AntStackButton.Text = "Stack"
        Me.AntStackButton.UseVisualStyleBackColor = False
        '
        'AntBandButton
        '
        Me.AntBandButton.BackColor = System.Drawing.Color.White
        Me.AntBandButton.Location = New System.Drawing.Point(74, 19)
        Me.AntBandButton.Name = "AntBandButton"
        Me.AntBandButton.Size = New System.Drawing.Size(60, 23)
        Me.AntBandButton.Text = "Band"
        Me.AntBandButton.UseVisualStyleBackColor = False
        '
        'TunerMaxPwrGroupBox
        '
        Me.TunerMaxPwrGroupBox.Controls.Add(Me.TunerButton4)
        Me.TunerMaxPwrGroupBox.Controls.Add(Me.TunerButton3)
        Me.TunerMaxPwrGroupBox.Controls.Add(Me.TunerButton2)
        Me.TunerMaxPwrGroupBox.Controls.Add(Me.TunerButton1)
        Me.TunerMaxPwrGroupBox.Location = New System.Drawing.Point(718, 19)
        Me.TunerMaxPwrGroupBox.Name = "TunerMaxPwrGroupBox"
        Me.TunerMaxPwrGroupBox.Size = New System.Drawing.Size(170, 81)
        Me.TunerMaxPwrGroupBox.Text = "Tuner power"
        '
        'TunerButton4
        '
        Me.TunerButton4.BackColor = System.Drawing.Color.White
        Me.TunerButton4.Location = New System.Drawing.Point(6, 19)
        Me.TunerButton4.Name = "TunerButton4"
        Me.TunerButton4.Size = New System.Drawing.Size(60, 23)
        Me.TunerButton4.Text = "100 W"
        Me.TunerButton4.UseVisualStyleBackColor = False
        '
        'TunerButton3
        '
        Me.TunerButton3.BackColor = System.Drawing.Color.White
        Me.TunerButton3.Location = New System.Drawing.Point(74, 19)
        Me.TunerButton3.Name = "TunerButton3"
        Me.TunerButton3.Size = New System.Drawing.Size(60, 23)
        Me.TunerButton3.Text = "50 W"
        Me.TunerButton3.UseVisualStyleBackColor = False
        '
        'TunerButton2
        '
        Me.TunerButton2.BackColor = System.Drawing.Color.White
        Me.TunerButton2.Location = New System.Drawing.Point(6, 48)
        Me.TunerButton2.Name = "TunerButton2"
        Me.TunerButton2.Size = New System.Drawing.Size(60, 23)
        Me.TunerButton2.Text = "20 W"
        Me.TunerButton2.UseVisualStyleBackColor = False
        '
        'TunerButton1
        '
        Me.TunerButton1.BackColor = System.Drawing.Color.White
        Me.TunerButton1.Location = New System.Drawing.Point(74, 48)
        Me.TunerButton1.Name = "TunerButton1"
        Me.TunerButton1.Size = New System.Drawing.Size(60, 23)
        Me.TunerButton1.Text = "10 W"
        Me.TunerButton1.UseVisualStyleBackColor = False
        '
        'MaxOutPwrGroupBox
        '
        Me.MaxOutPwrGroupBox.Controls.Add(Me.PowerButton4)
        Me.MaxOutPwrGroupBox.Controls.Add(Me.PowerButton3)
        Me.MaxOutPwrGroupBox.Controls.Add(Me.PowerButton2)
        Me.MaxOutPwrGroupBox.Controls.Add(Me.PowerButton1)
        Me.MaxOutPwrGroupBox.Location = New System.Drawing.Point(896, 19)
        Me.MaxOutPwrGroupBox.Name = "MaxOutPwrGroupBox"
        Me.MaxOutPwrGroupBox.Size = New System.Drawing.Size(170, 81)
        Me.MaxOutPwrGroupBox.Text = "Maximum power"
        '
        'PowerButton4
        '
        Me.PowerButton4.BackColor = System.Drawing.Color.White
        Me.PowerButton4.Location = New System.Drawing.Point(6, 19)
        Me.PowerButton4.Name = "PowerButton4"
        Me.PowerButton4.Size = New System.Drawing.Size(60, 23)
        Me.PowerButton4.Text = "100 W"
        Me.PowerButton4.UseVisualStyleBackColor = False
        '
        'PowerButton3
        '
        Me.PowerButton3.BackColor = System.Drawing.Color.White
        Me.PowerButton3.Location = New System.Drawing.Point(74, 19)
        Me.PowerButton3.Name = "PowerButton3"
        Me.PowerButton3.Size = New System.Drawing.Size(60, 23)
        Me.PowerButton3.Text = "50 W"
        Me.PowerButton3.UseVisualStyleBackColor = False
        '
        'PowerButton2
        '
        Me.PowerButton2.BackColor = System.Drawing.Color.White
        Me.PowerButton2.Location = New System.Drawing.Point(6, 48)
        Me.PowerButton2.Name = "PowerButton2"
        Me.PowerButton2.Size = New System.Drawing.Size(60, 23)
        Me.PowerButton2.Text = "10 W"
        Me.PowerButton2.UseVisualStyleBackColor = False
        '
        'PowerButton1
        '
        Me.PowerButton1.BackColor = System.Drawing.Color.White
        Me.PowerButton1.Location = New System.Drawing.Point(74, 48)
        Me.PowerButton1.Name = "PowerButton1"
        Me.PowerButton1.Size = New System.Drawing.Size(60, 23)
        Me.PowerButton1.Text = "5 W"
        Me.PowerButton1.UseVisualStyleBackColor = False
        '
        'TuningStepGroupBox
        '
        Me.TuningStepGroupBox.Controls.Add(Me.DialStepButton3)
        Me.TuningStepGroupBox.Controls.Add(Me.DialStepButton2)
        Me.TuningStepGroupBox.Controls.Add(Me.DialStepButton1)
        Me.TuningStepGroupBox.Location = New System.Drawing.Point(540, 77)
        Me.TuningStepGroupBox.Name = "TuningStepGroupBox"
        Me.TuningStepGroupBox.Size = New System.Drawing.Size(170, 81)
        Me.TuningStepGroupBox.Text = "Dial step"
        '
        'DialStepButton3
        '
        Me.DialStepButton3.BackColor = System.Drawing.Color.White
        Me.DialStepButton3.Location = New System.Drawing.Point(6, 19)
        Me.DialStepButton3.Name = "DialStepButton3"
        Me.DialStepButton3.Size = New System.Drawing.Size(60, 23)
        Me.DialStepButton3.Text = "20 Hz"
        Me.DialStepButton3.UseVisualStyleBackColor = False
        '
        'DialStepButton2
        '
        Me.DialStepButton2.BackColor = System.Drawing.Color.White
        Me.DialStepButton2.Location = New System.Drawing.Point(74, 19)
        Me.DialStepButton2.Name = "DialStepButton2"
        Me.DialStepButton2.Size = New System.Drawing.Size(60, 23)
        Me.DialStepButton2.Text = "10 Hz"
        Me.DialStepButton2.UseVisualStyleBackColor = False
        '
        'DialStepButton1
        '
        Me.DialStepButton1.BackColor = System.Drawing.Color.White
        Me.DialStepButton1.Location = New System.Drawing.Point(6, 48)
        Me.DialStepButton1.Name = "DialStepButton1"
        Me.DialStepButton1.Size = New System.Drawing.Size(60, 23)
        Me.DialStepButton1.Text = "1 Hz"
        Me.DialStepButton1.UseVisualStyleBackColor = False
        '
        'HeadPhonesGroupBox
        '
        Me.HeadPhonesGroupBox.Controls.Add(Me.HeadphoneButton2)
        Me.HeadPhonesGroupBox.Controls.Add(Me.HeadphoneButton1)
        Me.HeadPhonesGroupBox.Controls.Add(Me.HeadphoneButton0)
        Me.HeadPhonesGroupBox.Location = New System.Drawing.Point(184, 106)
        Me.HeadPhonesGroupBox.Name = "HeadPhonesGroupBox"
        Me.HeadPhonesGroupBox.Size = New System.Drawing.Size(170, 110)
        Me.HeadPhonesGroupBox.Text = "Headphones"
        '
        'HeadphoneButton2
        '
        Me.HeadphoneButton2.BackColor = System.Drawing.Color.White
        Me.HeadphoneButton2.Location = New System.Drawing.Point(6, 19)
        Me.HeadphoneButton2.Name = "HeadphoneButton2"
        Me.HeadphoneButton2.Size = New System.Drawing.Size(79, 23)
        Me.HeadphoneButton2.Text = "Combine 2"
        Me.HeadphoneButton2.UseVisualStyleBackColor = False
        '
        'HeadphoneButton1
        '
        Me.HeadphoneButton1.BackColor = System.Drawing.Color.White
        Me.HeadphoneButton1.Location = New System.Drawing.Point(6, 48)
        Me.HeadphoneButton1.Name = "HeadphoneButton1"
        Me.HeadphoneButton1.Size = New System.Drawing.Size(79, 23)
        Me.HeadphoneButton1.Text = "Combine 1"
        Me.HeadphoneButton1.UseVisualStyleBackColor = False
        '
        'HeadphoneButton0
        '
        Me.HeadphoneButton0.BackColor = System.Drawing.Color.White
        Me.HeadphoneButton0.Location = New System.Drawing.Point(6, 77)
        Me.HeadphoneButton0.Name = "HeadphoneButton0"
        Me.HeadphoneButton0.Size = New System.Drawing.Size(72, 23)
        Me.HeadphoneButton0.Text = "Separate"
        Me.HeadphoneButton0.UseVisualStyleBackColor = False
        '
        'VoxGroupBox
        '
        Me.VoxGroupBox.Controls.Add(Me.VoxOffButton)
        Me.VoxGroupBox.Controls.Add(Me.VoxDelayLabel)
        Me.VoxGroupBox.Controls.Add(Me.VoxAntiLabel)
        Me.VoxGroupBox.Controls.Add(Me.VoxGainLabel)
        Me.VoxGroupBox.Controls.Add(Me.Label35)
        Me.VoxGroupBox.Controls.Add(Me.Label34)
        Me.VoxGroupBox.Controls.Add(Me.Label33)
        Me.VoxGroupBox.Controls.Add(Me.VoxDataButton2)
        Me.VoxGroupBox.Controls.Add(Me.VoxMicButton2)
        Me.VoxGroupBox.Controls.Add(Me.VoxDelayTrackBar)
        Me.VoxGroupBox.Controls.Add(Me.VoxAntiTrackBar)
        Me.VoxGroupBox.Controls.Add(Me.VoxGainTrackBar)
        Me.VoxGroupBox.Controls.Add(Me.VoxOnButton)
        Me.VoxGroupBox.Location = New System.Drawing.Point(718, 106)
        Me.VoxGroupBox.Name = "VoxGroupBox"
        Me.VoxGroupBox.Size = New System.Drawing.Size(233, 278)
        Me.VoxGroupBox.Text = "VOX"
        '
        'VoxOffButton
        '
        Me.VoxOffButton.BackColor = System.Drawing.Color.White
        Me.VoxOffButton.Location = New System.Drawing.Point(74, 19)
        Me.VoxOffButton.Name = "VoxOffButton"
        Me.VoxOffButton.Size = New System.Drawing.Size(65, 23)
        Me.VoxOffButton.Text = "VOX OFF"
        Me.VoxOffButton.UseVisualStyleBackColor = False
        '
        'VoxDelayLabel
        '
        Me.VoxDelayLabel.AutoSize = True
        Me.VoxDelayLabel.Location = New System.Drawing.Point(170, 73)
        Me.VoxDelayLabel.Name = "VoxDelayLabel"
        Me.VoxDelayLabel.Text = "0"
        '
        'VoxAntiLabel
        '
        Me.VoxAntiLabel.AutoSize = True
        Me.VoxAntiLabel.Location = New System.Drawing.Point(170, 138)
        Me.VoxAntiLabel.Name = "VoxAntiLabel"
        Me.VoxAntiLabel.Text = "0"
        '
        'VoxGainLabel
        '
        Me.VoxGainLabel.AutoSize = True
        Me.VoxGainLabel.Location = New System.Drawing.Point(170, 203)
        Me.VoxGainLabel.Name = "VoxGainLabel"
        Me.VoxGainLabel.Text = "0"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(6, 50)
        Me.Label35.Name = "Label35"
        Me.Label35.Text = "Delay"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(6, 115)
        Me.Label34.Name = "Label34"
        Me.Label34.Text = "Anti trip"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(6, 180)
        Me.Label33.Name = "Label33"
        Me.Label33.Text = "Gain"
        '
        'VoxDataButton2
        '
        Me.VoxDataButton2.BackColor = System.Drawing.Color.White
        Me.VoxDataButton2.Location = New System.Drawing.Point(6, 245)
        Me.VoxDataButton2.Name = "VoxDataButton2"
        Me.VoxDataButton2.Size = New System.Drawing.Size(60, 23)
        Me.VoxDataButton2.Text = "Data"
        Me.VoxDataButton2.UseVisualStyleBackColor = False
        '
        'VoxMicButton2
        '
        Me.VoxMicButton2.BackColor = System.Drawing.Color.White
        Me.VoxMicButton2.Location = New System.Drawing.Point(74, 245)
        Me.VoxMicButton2.Name = "VoxMicButton2"
        Me.VoxMicButton2.Size = New System.Drawing.Size(60, 23)
        Me.VoxMicButton2.Text = "Mic"
        Me.VoxMicButton2.UseVisualStyleBackColor = False
        '
        'VoxDelayTrackBar
        '
        Me.VoxDelayTrackBar.Maximum = 300
        Me.VoxDelayTrackBar.Minimum = 1
        Me.VoxDelayTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.VoxDelayTrackBar.Value = 1
        Me.VoxDelayTrackBar.Location = New System.Drawing.Point(6, 67)
        Me.VoxDelayTrackBar.Name = "VoxDelayTrackBar"
        Me.VoxDelayTrackBar.Size = New System.Drawing.Size(160, 45)
        '
        'VoxAntiTrackBar
        '
        Me.VoxAntiTrackBar.Maximum = 100
        Me.VoxAntiTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.VoxAntiTrackBar.Location = New System.Drawing.Point(6, 132)
        Me.VoxAntiTrackBar.Name = "VoxAntiTrackBar"
        Me.VoxAntiTrackBar.Size = New System.Drawing.Size(160, 45)
        '
        'VoxGainTrackBar
        '
        Me.VoxGainTrackBar.Maximum = 255
        Me.VoxGainTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.VoxGainTrackBar.Location = New System.Drawing.Point(6, 197)
        Me.VoxGainTrackBar.Name = "VoxGainTrackBar"
        Me.VoxGainTrackBar.Size = New System.Drawing.Size(160, 45)
        '
        'VoxOnButton
        '
        Me.VoxOnButton.BackColor = System.Drawing.Color.White
        Me.VoxOnButton.Location = New System.Drawing.Point(6, 19)
        Me.VoxOnButton.Name = "VoxOnButton"
        Me.VoxOnButton.Size = New System.Drawing.Size(60, 23)
        Me.VoxOnButton.Text = "VOX ON"
        Me.VoxOnButton.UseVisualStyleBackColor = False
        '
        'TabPage7
        '
        Me.TabPage7.AutoScroll = True
        Me.TabPage7.Controls.Add(Me.OffsetCarrierGroupBox)
        Me.TabPage7.Controls.Add(Me.GroupBox32)
        Me.TabPage7.Controls.Add(Me.RttyOutGroupBox)
        Me.TabPage7.Controls.Add(Me.BfOutGroupBox)
        Me.TabPage7.Controls.Add(Me.RttyRxDspGroupBox)
        Me.TabPage7.Controls.Add(Me.AfskRxDspGroupBox)
        Me.TabPage7.Controls.Add(Me.GroupBox15)
        Me.TabPage7.Controls.Add(Me.DataVoxGroupBox)
        Me.TabPage7.Controls.Add(Me.AfskGroupBox)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Text = "Data / RTTY"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'OffsetCarrierGroupBox
        '
        Me.OffsetCarrierGroupBox.Controls.Add(Me.Label30)
        Me.OffsetCarrierGroupBox.Controls.Add(Me.Label28)
        Me.OffsetCarrierGroupBox.Controls.Add(Me.DataCarrierLabel)
        Me.OffsetCarrierGroupBox.Controls.Add(Me.DataOffsetLabel)
        Me.OffsetCarrierGroupBox.Controls.Add(Me.DataCarrierPointFrequencyTrackBar)
        Me.OffsetCarrierGroupBox.Controls.Add(Me.DataDisplayOffsetTrackBar)
        Me.OffsetCarrierGroupBox.Location = New System.Drawing.Point(6, 19)
        Me.OffsetCarrierGroupBox.Name = "OffsetCarrierGroupBox"
        Me.OffsetCarrierGroupBox.Size = New System.Drawing.Size(240, 124)
        Me.OffsetCarrierGroupBox.Text = "PKT offset / carrier"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(6, 76)
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "Carrier"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(6, 25)
        Me.Label28.Name = "Label28"
        Me.Label28.Text = "Offset"
        '
        'DataCarrierLabel
        '
        Me.DataCarrierLabel.AutoSize = True
        Me.DataCarrierLabel.Location = New System.Drawing.Point(184, 76)
        Me.DataCarrierLabel.Name = "DataCarrierLabel"
        Me.DataCarrierLabel.Text = "0"
        '
        'DataOffsetLabel
        '
        Me.DataOffsetLabel.AutoSize = True
        Me.DataOffsetLabel.Location = New System.Drawing.Point(184, 25)
        Me.DataOffsetLabel.Name = "DataOffsetLabel"
        Me.DataOffsetLabel.Text = "0"
        '
        'DataCarrierPointFrequencyTrackBar
        '
        Me.DataCarrierPointFrequencyTrackBar.Maximum = 300
        Me.DataCarrierPointFrequencyTrackBar.Minimum = -300
        Me.DataCarrierPointFrequencyTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.DataCarrierPointFrequencyTrackBar.Location = New System.Drawing.Point(50, 70)
        Me.DataCarrierPointFrequencyTrackBar.Name = "DataCarrierPointFrequencyTrackBar"
        Me.DataCarrierPointFrequencyTrackBar.Size = New System.Drawing.Size(130, 45)
        '
        'DataDisplayOffsetTrackBar
        '
        Me.DataDisplayOffsetTrackBar.Maximum = 300
        Me.DataDisplayOffsetTrackBar.Minimum = -300
        Me.DataDisplayOffsetTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.DataDisplayOffsetTrackBar.Location = New System.Drawing.Point(50, 19)
        Me.DataDisplayOffsetTrackBar.Name = "DataDisplayOffsetTrackBar"
        Me.DataDisplayOffsetTrackBar.Size = New System.Drawing.Size(130, 45)
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.VoxDataButton)
        Me.GroupBox32.Controls.Add(Me.VoxMicButton)
        Me.GroupBox32.Location = New System.Drawing.Point(254, 19)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(170, 52)
        Me.GroupBox32.Text = "VOX source"
        '
        'VoxDataButton
        '
        Me.VoxDataButton.BackColor = System.Drawing.Color.White
        Me.VoxDataButton.Location = New System.Drawing.Point(6, 19)
        Me.VoxDataButton.Name = "VoxDataButton"
        Me.VoxDataButton.Size = New System.Drawing.Size(60, 23)
        Me.VoxDataButton.Text = "Data"
        Me.VoxDataButton.UseVisualStyleBackColor = False
        '
        'VoxMicButton
        '
        Me.VoxMicButton.BackColor = System.Drawing.Color.White
        Me.VoxMicButton.Location = New System.Drawing.Point(74, 19)
        Me.VoxMicButton.Name = "VoxMicButton"
        Me.VoxMicButton.Size = New System.Drawing.Size(60, 23)
        Me.VoxMicButton.Text = "Mic"
        Me.VoxMicButton.UseVisualStyleBackColor = False
        '
        'RttyOutGroupBox
        '
        Me.RttyOutGroupBox.Controls.Add(Me.VfoArttyOutButton)
        Me.RttyOutGroupBox.Controls.Add(Me.VfoBrttyOutButton)
        Me.RttyOutGroupBox.Controls.Add(Me.Label27)
        Me.RttyOutGroupBox.Location = New System.Drawing.Point(432, 19)
        Me.RttyOutGroupBox.Name = "RttyOutGroupBox"
        Me.RttyOutGroupBox.Size = New System.Drawing.Size(170, 73)
        Me.RttyOutGroupBox.Text = "RTTY out"
        Me.RttyOutGroupBox.Visible = False
        '
        'VfoArttyOutButton
        '
        Me.VfoArttyOutButton.BackColor = System.Drawing.Color.White
        Me.VfoArttyOutButton.Location = New System.Drawing.Point(6, 38)
        Me.VfoArttyOutButton.Name = "VfoArttyOutButton"
        Me.VfoArttyOutButton.Size = New System.Drawing.Size(60, 23)
        Me.VfoArttyOutButton.Text = "VFO A"
        Me.VfoArttyOutButton.UseVisualStyleBackColor = False
        '
        'VfoBrttyOutButton
        '
        Me.VfoBrttyOutButton.BackColor = System.Drawing.Color.White
        Me.VfoBrttyOutButton.Location = New System.Drawing.Point(74, 38)
        Me.VfoBrttyOutButton.Name = "VfoBrttyOutButton"
        Me.VfoBrttyOutButton.Size = New System.Drawing.Size(60, 23)
        Me.VfoBrttyOutButton.Text = "VFO B"
        Me.VfoBrttyOutButton.UseVisualStyleBackColor = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(6, 19)
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "RTTY out VFO"
        '
        'BfOutGroupBox
        '
        Me.BfOutGroupBox.Controls.Add(Me.VfoAbfOutButton)
        Me.BfOutGroupBox.Controls.Add(Me.VfoBbfOutButton)
        Me.BfOutGroupBox.Controls.Add(Me.Label17)
        Me.BfOutGroupBox.Location = New System.Drawing.Point(610, 19)
        Me.BfOutGroupBox.Name = "BfOutGroupBox"
        Me.BfOutGroupBox.Size = New System.Drawing.Size(170, 73)
        Me.BfOutGroupBox.Text = "BF out"
        Me.BfOutGroupBox.Visible = False
        '
        'VfoAbfOutButton
        '
        Me.VfoAbfOutButton.BackColor = System.Drawing.Color.White
        Me.VfoAbfOutButton.Location = New System.Drawing.Point(6, 38)
        Me.VfoAbfOutButton.Name = "VfoAbfOutButton"
        Me.VfoAbfOutButton.Size = New System.Drawing.Size(60, 23)
        Me.VfoAbfOutButton.Text = "VFO A"
        Me.VfoAbfOutButton.UseVisualStyleBackColor = False
        '
        'VfoBbfOutButton
        '
        Me.VfoBbfOutButton.BackColor = System.Drawing.Color.White
        Me.VfoBbfOutButton.Location = New System.Drawing.Point(74, 38)
        Me.VfoBbfOutButton.Name = "VfoBbfOutButton"
        Me.VfoBbfOutButton.Size = New System.Drawing.Size(60, 23)
        Me.VfoBbfOutButton.Text = "VFO B"
        Me.VfoBbfOutButton.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 19)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "BF out VFO"
        '
        'RttyRxDspGroupBox
        '
        Me.RttyRxDspGroupBox.Controls.Add(Me.Label24)
        Me.RttyRxDspGroupBox.Controls.Add(Me.Label25)
        Me.RttyRxDspGroupBox.Controls.Add(Me.RttySharpButton)
        Me.RttyRxDspGroupBox.Controls.Add(Me.RttySoftButton)
        Me.RttyRxDspGroupBox.Controls.Add(Me.RttyGentleButton)
        Me.RttyRxDspGroupBox.Controls.Add(Me.RttyMediumButton)
        Me.RttyRxDspGroupBox.Controls.Add(Me.RttySteepButton)
        Me.RttyRxDspGroupBox.Location = New System.Drawing.Point(788, 19)
        Me.RttyRxDspGroupBox.Name = "RttyRxDspGroupBox"
        Me.RttyRxDspGroupBox.Size = New System.Drawing.Size(208, 108)
        Me.RttyRxDspGroupBox.Text = "RTTY RX DSP"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(6, 19)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "Shape"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(6, 61)
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "Slope"
        '
        'RttySharpButton
        '
        Me.RttySharpButton.BackColor = System.Drawing.Color.White
        Me.RttySharpButton.Location = New System.Drawing.Point(74, 35)
        Me.RttySharpButton.Name = "RttySharpButton"
        Me.RttySharpButton.Size = New System.Drawing.Size(60, 23)
        Me.RttySharpButton.Text = "Sharp"
        Me.RttySharpButton.UseVisualStyleBackColor = False
        '
        'RttySoftButton
        '
        Me.RttySoftButton.BackColor = System.Drawing.Color.White
        Me.RttySoftButton.Location = New System.Drawing.Point(6, 35)
        Me.RttySoftButton.Name = "RttySoftButton"
        Me.RttySoftButton.Size = New System.Drawing.Size(60, 23)
        Me.RttySoftButton.Text = "Soft"
        Me.RttySoftButton.UseVisualStyleBackColor = False
        '
        'RttyGentleButton
        '
        Me.RttyGentleButton.BackColor = System.Drawing.Color.White
        Me.RttyGentleButton.Location = New System.Drawing.Point(6, 77)
        Me.RttyGentleButton.Name = "RttyGentleButton"
        Me.RttyGentleButton.Size = New System.Drawing.Size(60, 23)
        Me.RttyGentleButton.Text = "Gentle"
        Me.RttyGentleButton.UseVisualStyleBackColor = False
        '
        'RttyMediumButton
        '
        Me.RttyMediumButton.BackColor = System.Drawing.Color.White
        Me.RttyMediumButton.Location = New System.Drawing.Point(74, 77)
        Me.RttyMediumButton.Name = "RttyMediumButton"
        Me.RttyMediumButton.Size = New System.Drawing.Size(60, 23)
        Me.RttyMediumButton.Text = "Medium"
        Me.RttyMediumButton.UseVisualStyleBackColor = False
        '
        'RttySteepButton
        '
        Me.RttySteepButton.BackColor = System.Drawing.Color.White
        Me.RttySteepButton.Location = New System.Drawing.Point(142, 77)
        Me.RttySteepButton.Name = "RttySteepButton"
        Me.RttySteepButton.Size = New System.Drawing.Size(60, 23)
        Me.RttySteepButton.Text = "Steep"
        Me.RttySteepButton.UseVisualStyleBackColor = False
        '
        'AfskRxDspGroupBox
        '
        Me.AfskRxDspGroupBox.Controls.Add(Me.Label22)
        Me.AfskRxDspGroupBox.Controls.Add(Me.Label23)
        Me.AfskRxDspGroupBox.Controls.Add(Me.AfskSharpButton)
        Me.AfskRxDspGroupBox.Controls.Add(Me.AfskSoftButton)
        Me.AfskRxDspGroupBox.Controls.Add(Me.AfskGentleButton)
        Me.AfskRxDspGroupBox.Controls.Add(Me.AfskMediumButton)
        Me.AfskRxDspGroupBox.Controls.Add(Me.AfskSteepButton)
        Me.AfskRxDspGroupBox.Location = New System.Drawing.Point(1004, 19)
        Me.AfskRxDspGroupBox.Name = "AfskRxDspGroupBox"
        Me.AfskRxDspGroupBox.Size = New System.Drawing.Size(208, 108)
        Me.AfskRxDspGroupBox.Text = "AFSK RX DSP"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(6, 19)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "Shape"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(6, 61)
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "Slope"
        '
        'AfskSharpButton
        '
        Me.AfskSharpButton.BackColor = System.Drawing.Color.White
        Me.AfskSharpButton.Location = New System.Drawing.Point(74, 35)
        Me.AfskSharpButton.Name = "AfskSharpButton"
        Me.AfskSharpButton.Size = New System.Drawing.Size(60, 23)
        Me.AfskSharpButton.Text = "Sharp"
        Me.AfskSharpButton.UseVisualStyleBackColor = False
        '
        'AfskSoftButton
        '
        Me.AfskSoftButton.BackColor = System.Drawing.Color.White
        Me.AfskSoftButton.Location = New System.Drawing.Point(6, 35)
        Me.AfskSoftButton.Name = "AfskSoftButton"
        Me.AfskSoftButton.Size = New System.Drawing.Size(60, 23)
        Me.AfskSoftButton.Text = "Soft"
        Me.AfskSoftButton.UseVisualStyleBackColor = False
        '
        'AfskGentleButton
        '
        Me.AfskGentleButton.BackColor = System.Drawing.Color.White
        Me.AfskGentleButton.Location = New System.Drawing.Point(6, 77)
        Me.AfskGentleButton.Name = "AfskGentleButton"
        Me.AfskGentleButton.Size = New System.Drawing.Size(60, 23)
        Me.AfskGentleButton.Text = "Gentle"
        Me.AfskGentleButton.UseVisualStyleBackColor = False
        '
        'AfskMediumButton
        '
        Me.AfskMediumButton.BackColor = System.Drawing.Color.White
        Me.AfskMediumButton.Location = New System.Drawing.Point(74, 77)
        Me.AfskMediumButton.Name = "AfskMediumButton"
        Me.AfskMediumButton.Size = New System.Drawing.Size(60, 23)
        Me.AfskMediumButton.Text = "Medium"
        Me.AfskMediumButton.UseVisualStyleBackColor = False
        '
        'AfskSteepButton
        '
        Me.AfskSteepButton.BackColor = System.Drawing.Color.White
        Me.AfskSteepButton.Location = New System.Drawing.Point(142, 77)
        Me.AfskSteepButton.Name = "AfskSteepButton"
        Me.AfskSteepButton.Size = New System.Drawing.Size(60, 23)
        Me.AfskSteepButton.Text = "Steep"
        Me.AfskSteepButton.UseVisualStyleBackColor = False
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.GroupBox28)
        Me.GroupBox15.Controls.Add(Me.GroupBox23)
        Me.GroupBox15.Controls.Add(Me.GroupBox22)
        Me.GroupBox15.Controls.Add(Me.GroupBox21)
        Me.GroupBox15.Controls.Add(Me.RttyOutLabel)
        Me.GroupBox15.Controls.Add(Me.Label26)
        Me.GroupBox15.Controls.Add(Me.RttyLevelOutTrackBar)
        Me.GroupBox15.Location = New System.Drawing.Point(254, 98)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(216, 316)
        Me.GroupBox15.Text = "RTTY"
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.RttyShiftRadioButton4)
        Me.GroupBox28.Controls.Add(Me.RttyShiftRadioButton3)
        Me.GroupBox28.Controls.Add(Me.RttyShiftRadioButton2)
        Me.GroupBox28.Controls.Add(Me.RttyShiftRadioButton1)
        Me.GroupBox28.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(170, 75)
        Me.GroupBox28.Text = "Shift"
        '
        'RttyShiftRadioButton4
        '
        Me.RttyShiftRadioButton4.Location = New System.Drawing.Point(6, 19)
        Me.RttyShiftRadioButton4.Name = "RttyShiftRadioButton4"
        Me.RttyShiftRadioButton4.Size = New System.Drawing.Size(66, 20)
        Me.RttyShiftRadioButton4.Text = "850 Hz"
        '
        'RttyShiftRadioButton3
        '
        Me.RttyShiftRadioButton3.Location = New System.Drawing.Point(80, 19)
        Me.RttyShiftRadioButton3.Name = "RttyShiftRadioButton3"
        Me.RttyShiftRadioButton3.Size = New System.Drawing.Size(66, 20)
        Me.RttyShiftRadioButton3.Text = "425 Hz"
        '
        'RttyShiftRadioButton2
        '
        Me.RttyShiftRadioButton2.Location = New System.Drawing.Point(6, 45)
        Me.RttyShiftRadioButton2.Name = "RttyShiftRadioButton2"
        Me.RttyShiftRadioButton2.Size = New System.Drawing.Size(66, 20)
        Me.RttyShiftRadioButton2.Text = "200 Hz"
        '
        'RttyShiftRadioButton1
        '
        Me.RttyShiftRadioButton1.Location = New System.Drawing.Point(80, 45)
        Me.RttyShiftRadioButton1.Name = "RttyShiftRadioButton1"
        Me.RttyShiftRadioButton1.Size = New System.Drawing.Size(66, 20)
        Me.RttyShiftRadioButton1.Text = "170 Hz"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.RttyLowTonesRadioButton)
        Me.GroupBox23.Controls.Add(Me.RttyHighTonesRadioButton)
        Me.GroupBox23.Location = New System.Drawing.Point(6, 100)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(170, 49)
        Me.GroupBox23.Text = "Tones"
        '
        'RttyLowTonesRadioButton
        '
        Me.RttyLowTonesRadioButton.Location = New System.Drawing.Point(6, 19)
        Me.RttyLowTonesRadioButton.Name = "RttyLowTonesRadioButton"
        Me.RttyLowTonesRadioButton.Size = New System.Drawing.Size(45, 20)
        Me.RttyLowTonesRadioButton.Text = "Low"
        '
        'RttyHighTonesRadioButton
        '
        Me.RttyHighTonesRadioButton.Location = New System.Drawing.Point(58, 19)
        Me.RttyHighTonesRadioButton.Name = "RttyHighTonesRadioButton"
        Me.RttyHighTonesRadioButton.Size = New System.Drawing.Size(52, 20)
        Me.RttyHighTonesRadioButton.Text = "High"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.RttyRxRevRadioButton)
        Me.GroupBox22.Controls.Add(Me.RttyRxNorRadioButton)
        Me.GroupBox22.Location = New System.Drawing.Point(6, 155)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(170, 49)
        Me.GroupBox22.Text = "RX polarity"
        '
        'RttyRxRevRadioButton
        '
        Me.RttyRxRevRadioButton.Location = New System.Drawing.Point(6, 19)
        Me.RttyRxRevRadioButton.Name = "RttyRxRevRadioButton"
        Me.RttyRxRevRadioButton.Size = New System.Drawing.Size(73, 20)
        Me.RttyRxRevRadioButton.Text = "Reverse"
        '
        'RttyRxNorRadioButton
        '
        Me.RttyRxNorRadioButton.Location = New System.Drawing.Point(86, 19)
        Me.RttyRxNorRadioButton.Name = "RttyRxNorRadioButton"
        Me.RttyRxNorRadioButton.Size = New System.Drawing.Size(66, 20)
        Me.RttyRxNorRadioButton.Text = "Normal"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.RttyTxRevRadioButton)
        Me.GroupBox21.Controls.Add(Me.RttyTxNorRadioButton)
        Me.GroupBox21.Location = New System.Drawing.Point(6, 210)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(170, 49)
        Me.GroupBox21.Text = "TX polarity"
        '
        'RttyTxRevRadioButton
        '
        Me.RttyTxRevRadioButton.Location = New System.Drawing.Point(6, 19)
        Me.RttyTxRevRadioButton.Name = "RttyTxRevRadioButton"
        Me.RttyTxRevRadioButton.Size = New System.Drawing.Size(73, 20)
        Me.RttyTxRevRadioButton.Text = "Reverse"
        '
        'RttyTxNorRadioButton
        '
        Me.RttyTxNorRadioButton.Location = New System.Drawing.Point(86, 19)
        Me.RttyTxNorRadioButton.Name = "RttyTxNorRadioButton"
        Me.RttyTxNorRadioButton.Size = New System.Drawing.Size(66, 20)
        Me.RttyTxNorRadioButton.Text = "Normal"
        '
        'RttyOutLabel
        '
        Me.RttyOutLabel.AutoSize = True
        Me.RttyOutLabel.Location = New System.Drawing.Point(184, 271)
        Me.RttyOutLabel.Name = "RttyOutLabel"
        Me.RttyOutLabel.Text = "0"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(6, 271)
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "Out level"
        '
        'RttyLevelOutTrackBar
        '
        Me.RttyLevelOutTrackBar.Maximum = 100
        Me.RttyLevelOutTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.RttyLevelOutTrackBar.Location = New System.Drawing.Point(60, 265)
        Me.RttyLevelOutTrackBar.Name = "RttyLevelOutTrackBar"
        Me.RttyLevelOutTrackBar.Size = New System.Drawing.Size(120, 45)
        '
        'DataVoxGroupBox
        '
        Me.DataVoxGroupBox.Controls.Add(Me.DataVoxGainLabel)
        Me.DataVoxGroupBox.Controls.Add(Me.DataVoxDelayLabel)
        Me.DataVoxGroupBox.Controls.Add(Me.Label21)
        Me.DataVoxGroupBox.Controls.Add(Me.Label20)
        Me.DataVoxGroupBox.Controls.Add(Me.DataVoxGainTrackBar)
        Me.DataVoxGroupBox.Controls.Add(Me.DataVoxDelayTrackBar)
        Me.DataVoxGroupBox.Location = New System.Drawing.Point(478, 98)
        Me.DataVoxGroupBox.Name = "DataVoxGroupBox"
        Me.DataVoxGroupBox.Size = New System.Drawing.Size(225, 124)
        Me.DataVoxGroupBox.Text = "Data VOX"
        '
        'DataVoxGainLabel
        '
        Me.DataVoxGainLabel.AutoSize = True
        Me.DataVoxGainLabel.Location = New System.Drawing.Point(168, 25)
        Me.DataVoxGainLabel.Name = "DataVoxGainLabel"
        Me.DataVoxGainLabel.Text = "0"
        '
        'DataVoxDelayLabel
        '
        Me.DataVoxDelayLabel.AutoSize = True
        Me.DataVoxDelayLabel.Location = New System.Drawing.Point(168, 76)
        Me.DataVoxDelayLabel.Name = "DataVoxDelayLabel"
        Me.DataVoxDelayLabel.Text = "0"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(6, 25)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "Gain"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 76)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "Delay"
        '
        'DataVoxGainTrackBar
        '
        Me.DataVoxGainTrackBar.Maximum = 100
        Me.DataVoxGainTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.DataVoxGainTrackBar.Location = New System.Drawing.Point(44, 19)
        Me.DataVoxGainTrackBar.Name = "DataVoxGainTrackBar"
        Me.DataVoxGainTrackBar.Size = New System.Drawing.Size(120, 45)
        '
        'DataVoxDelayTrackBar
        '
        Me.DataVoxDelayTrackBar.Maximum = 300
        Me.DataVoxDelayTrackBar.Minimum = 3
        Me.DataVoxDelayTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.DataVoxDelayTrackBar.Value = 3
        Me.DataVoxDelayTrackBar.Location = New System.Drawing.Point(44, 70)
        Me.DataVoxDelayTrackBar.Name = "DataVoxDelayTrackBar"
        Me.DataVoxDelayTrackBar.Size = New System.Drawing.Size(120, 45)
        '
        'AfskGroupBox
        '
        Me.AfskGroupBox.Controls.Add(Me.Label19)
        Me.AfskGroupBox.Controls.Add(Me.Label18)
        Me.AfskGroupBox.Controls.Add(Me.DataOutLabel)
        Me.AfskGroupBox.Controls.Add(Me.DataInLabel)
        Me.AfskGroupBox.Controls.Add(Me.DataLevelOutTrackBar)
        Me.AfskGroupBox.Controls.Add(Me.DataLevelInTrackBar)
        Me.AfskGroupBox.Location = New System.Drawing.Point(711, 135)
        Me.AfskGroupBox.Name = "AfskGroupBox"
        Me.AfskGroupBox.Size = New System.Drawing.Size(185, 124)
        Me.AfskGroupBox.Text = "Data levels"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 25)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "Out"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 76)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "In"
        '
        'DataOutLabel
        '
        Me.DataOutLabel.AutoSize = True
        Me.DataOutLabel.Location = New System.Drawing.Point(158, 25)
        Me.DataOutLabel.Name = "DataOutLabel"
        Me.DataOutLabel.Text = "0"
        '
        'DataInLabel
        '
        Me.DataInLabel.AutoSize = True
        Me.DataInLabel.Location = New System.Drawing.Point(158, 76)
        Me.DataInLabel.Name = "DataInLabel"
        Me.DataInLabel.Text = "0"
        '
        'DataLevelOutTrackBar
        '
        Me.DataLevelOutTrackBar.Maximum = 100
        Me.DataLevelOutTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.DataLevelOutTrackBar.Location = New System.Drawing.Point(34, 19)
        Me.DataLevelOutTrackBar.Name = "DataLevelOutTrackBar"
        Me.DataLevelOutTrackBar.Size = New System.Drawing.Size(120, 45)
        '
        'DataLevelInTrackBar
        '
        Me.DataLevelInTrackBar.Maximum = 100
        Me.DataLevelInTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.DataLevelInTrackBar.Location = New System.Drawing.Point(34, 70)
        Me.DataLevelInTrackBar.Name = "DataLevelInTrackBar"
        Me.DataLevelInTrackBar.Size = New System.Drawing.Size(120, 45)
        '
        'TabPage8
        '
        Me.TabPage8.AutoScroll = True
        Me.TabPage8.Controls.Add(Me.EditGroupBox)
        Me.TabPage8.Controls.Add(Me.GroupBox12)
        Me.TabPage8.Controls.Add(Me.GroupBox11)
        Me.TabPage8.Controls.Add(Me.GroupBox10)
        Me.TabPage8.Controls.Add(Me.GroupBox9)
        Me.TabPage8.Controls.Add(Me.GroupBox8)
        Me.TabPage8.Controls.Add(Me.GroupBox7)
        Me.TabPage8.Controls.Add(Me.GroupBox6)
        Me.TabPage8.Controls.Add(Me.Label8)
        Me.TabPage8.Controls.Add(Me.DmuColorGroupBox)
        Me.TabPage8.Controls.Add(Me.DMU2GroupBox)
        Me.TabPage8.Controls.Add(Me.DMUGroupBox)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Text = "Menu"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'EditGroupBox
        '
        Me.EditGroupBox.Controls.Add(Me.Label9)
        Me.EditGroupBox.Controls.Add(Me.EditSetButton)
        Me.EditGroupBox.Location = New System.Drawing.Point(6, 19)
        Me.EditGroupBox.Name = "EditGroupBox"
        Me.EditGroupBox.Size = New System.Drawing.Size(170, 52)
        Me.EditGroupBox.Text = "Edit"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 19)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Read only"
        '
        'EditSetButton
        '
        Me.EditSetButton.BackColor = System.Drawing.Color.White
        Me.EditSetButton.Location = New System.Drawing.Point(80, 19)
        Me.EditSetButton.Name = "EditSetButton"
        Me.EditSetButton.Size = New System.Drawing.Size(60, 23)
        Me.EditSetButton.Text = "Set"
        Me.EditSetButton.UseVisualStyleBackColor = False
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.MenuSelect)
        Me.GroupBox12.Location = New System.Drawing.Point(184, 19)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(170, 49)
        Me.GroupBox12.Text = "Menu number"
        '
        'MenuSelect
        '
        Me.MenuSelect.Maximum = New Decimal(New Integer() {147, 0, 0, 0})
        Me.MenuSelect.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.MenuSelect.Location = New System.Drawing.Point(6, 19)
        Me.MenuSelect.Name = "MenuSelect"
        Me.MenuSelect.Size = New System.Drawing.Size(70, 20)
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.RichTextBox2)
        Me.GroupBox11.Location = New System.Drawing.Point(362, 19)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(432, 89)
        Me.GroupBox11.Text = "Item"
        '
        'RichTextBox2
        '
        Me.RichTextBox2.ReadOnly = True
        Me.RichTextBox2.Location = New System.Drawing.Point(6, 19)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(420, 60)
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.RichTextBox1)
        Me.GroupBox10.Location = New System.Drawing.Point(6, 304)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(432, 89)
        Me.GroupBox10.Text = "Menu group"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Location = New System.Drawing.Point(6, 19)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(420, 60)
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.RichTextBox6)
        Me.GroupBox9.Location = New System.Drawing.Point(446, 209)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(432, 89)
        Me.GroupBox9.Text = "Current value"
        '
        'RichTextBox6
        '
        Me.RichTextBox6.ReadOnly = True
        Me.RichTextBox6.Location = New System.Drawing.Point(6, 19)
        Me.RichTextBox6.Name = "RichTextBox6"
        Me.RichTextBox6.Size = New System.Drawing.Size(420, 60)
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.RichTextBox5)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 209)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(432, 89)
        Me.GroupBox8.Text = "Factory preset"
        '
        'RichTextBox5
        '
        Me.RichTextBox5.ReadOnly = True
        Me.RichTextBox5.Location = New System.Drawing.Point(6, 19)
        Me.RichTextBox5.Name = "RichTextBox5"
        Me.RichTextBox5.Size = New System.Drawing.Size(420, 60)
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.RichTextBox4)
        Me.GroupBox7.Location = New System.Drawing.Point(446, 114)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(432, 89)
        Me.GroupBox7.Text = "Available values"
        '
        'RichTextBox4
        '
        Me.RichTextBox4.ReadOnly = True
        Me.RichTextBox4.Location = New System.Drawing.Point(6, 19)
        Me.RichTextBox4.Name = "RichTextBox4"
        Me.RichTextBox4.Size = New System.Drawing.Size(420, 60)
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RichTextBox3)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 114)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(432, 89)
        Me.GroupBox6.Text = "Description"
        '
        'RichTextBox3
        '
        Me.RichTextBox3.ReadOnly = True
        Me.RichTextBox3.Location = New System.Drawing.Point(6, 19)
        Me.RichTextBox3.Name = "RichTextBox3"
        Me.RichTextBox3.Size = New System.Drawing.Size(420, 60)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 2)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Rig menu browser"
        '
        'TabPage9
        '
        Me.TabPage9.AutoScroll = True
        Me.TabPage9.Controls.Add(Me.VdValLabel)
        Me.TabPage9.Controls.Add(Me.VdLbl)
        Me.TabPage9.Controls.Add(Me.VdProgressBar)
        Me.TabPage9.Controls.Add(Me.SubLbl)
        Me.TabPage9.Controls.Add(Me.MainLbl)
        Me.TabPage9.Controls.Add(Me.SwrLbl)
        Me.TabPage9.Controls.Add(Me.IdLbl)
        Me.TabPage9.Controls.Add(Me.PwrLbl)
        Me.TabPage9.Controls.Add(Me.AlcLbl)
        Me.TabPage9.Controls.Add(Me.CmpLbl)
        Me.TabPage9.Controls.Add(Me.SsubValLabel)
        Me.TabPage9.Controls.Add(Me.SsubProgressBar)
        Me.TabPage9.Controls.Add(Me.IdValLabel)
        Me.TabPage9.Controls.Add(Me.SunitsValLabel)
        Me.TabPage9.Controls.Add(Me.SwrValLabel)
        Me.TabPage9.Controls.Add(Me.CompValLabel)
        Me.TabPage9.Controls.Add(Me.AlcValLabel)
        Me.TabPage9.Controls.Add(Me.PwrValLabel)
        Me.TabPage9.Controls.Add(Me.IdProgressBar)
        Me.TabPage9.Controls.Add(Me.SwrProgressBar)
        Me.TabPage9.Controls.Add(Me.SunitsProgressBar)
        Me.TabPage9.Controls.Add(Me.PwrProgressBar)
        Me.TabPage9.Controls.Add(Me.AlcProgressBar)
        Me.TabPage9.Controls.Add(Me.CompProgressBar)
        Me.TabPage9.Controls.Add(Me.MainSignalGroupBox)
        Me.TabPage9.Controls.Add(Me.GroupBox25)
        Me.TabPage9.Controls.Add(Me.ApparenceGroupBox)
        Me.TabPage9.Controls.Add(Me.ZoomGroupBox)
        Me.TabPage9.Controls.Add(Me.TimeBaseGroupBox)
        Me.TabPage9.Controls.Add(Me.GroupBox26)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Text = "Meters"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'VdValLabel
        '
        Me.VdValLabel.AutoSize = True
        Me.VdValLabel.Location = New System.Drawing.Point(956, 41)
        Me.VdValLabel.Name = "VdValLabel"
        Me.VdValLabel.Text = "0"
        '
        'VdLbl
        '
        Me.VdLbl.AutoSize = True
        Me.VdLbl.Location = New System.Drawing.Point(756, 41)
        Me.VdLbl.Name = "VdLbl"
        Me.VdLbl.Text = "VDD"
        '
        'VdProgressBar
        '
        Me.VdProgressBar.Maximum = 255
        Me.VdProgressBar.Location = New System.Drawing.Point(792, 41)
        Me.VdProgressBar.Name = "VdProgressBar"
        Me.VdProgressBar.Size = New System.Drawing.Size(160, 16)
        '
        'SubLbl
        '
        Me.SubLbl.AutoSize = True
        Me.SubLbl.Location = New System.Drawing.Point(256, 19)
        Me.SubLbl.Name = "SubLbl"
        Me.SubLbl.Text = "Sub"
        '
        'MainLbl
        '
        Me.MainLbl.AutoSize = True
        Me.MainLbl.Location = New System.Drawing.Point(6, 19)
        Me.MainLbl.Name = "MainLbl"
        Me.MainLbl.Text = "Main"
        '
        'SwrLbl
        '
        Me.SwrLbl.AutoSize = True
        Me.SwrLbl.Location = New System.Drawing.Point(6, 41)
        Me.SwrLbl.Name = "SwrLbl"
        Me.SwrLbl.Text = "SWR"
        '
        'IdLbl
        '
        Me.IdLbl.AutoSize = True
        Me.IdLbl.Location = New System.Drawing.Point(506, 41)
        Me.IdLbl.Name = "IdLbl"
        Me.IdLbl.Text = "ID"
        '
        'PwrLbl
        '
        Me.PwrLbl.AutoSize = True
        Me.PwrLbl.Location = New System.Drawing.Point(506, 19)
        Me.PwrLbl.Name = "PwrLbl"
        Me.PwrLbl.Text = "PO"
        '
        'AlcLbl
        '
        Me.AlcLbl.AutoSize = True
        Me.AlcLbl.Location = New System.Drawing.Point(756, 19)
        Me.AlcLbl.Name = "AlcLbl"
        Me.AlcLbl.Text = "ALC"
        '
        'CmpLbl
        '
        Me.CmpLbl.AutoSize = True
        Me.CmpLbl.Location = New System.Drawing.Point(256, 41)
        Me.CmpLbl.Name = "CmpLbl"
        Me.CmpLbl.Text = "COMP"
        '
        'SsubValLabel
        '
        Me.SsubValLabel.AutoSize = True
        Me.SsubValLabel.Location = New System.Drawing.Point(456, 19)
        Me.SsubValLabel.Name = "SsubValLabel"
        Me.SsubValLabel.Text = "0"
        '
        'SsubProgressBar
        '
        Me.SsubProgressBar.Maximum = 255
        Me.SsubProgressBar.Location = New System.Drawing.Point(292, 19)
        Me.SsubProgressBar.Name = "SsubProgressBar"
        Me.SsubProgressBar.Size = New System.Drawing.Size(160, 16)
        '
        'IdValLabel
        '
        Me.IdValLabel.AutoSize = True
        Me.IdValLabel.Location = New System.Drawing.Point(706, 41)
        Me.IdValLabel.Name = "IdValLabel"
        Me.IdValLabel.Text = "0"
        '
        'SunitsValLabel
        '
        Me.SunitsValLabel.AutoSize = True
        Me.SunitsValLabel.Location = New System.Drawing.Point(206, 19)
        Me.SunitsValLabel.Name = "SunitsValLabel"
        Me.SunitsValLabel.Text = "S0"
        '
        'SwrValLabel
        '
        Me.SwrValLabel.AutoSize = True
        Me.SwrValLabel.Location = New System.Drawing.Point(206, 41)
        Me.SwrValLabel.Name = "SwrValLabel"
        Me.SwrValLabel.Text = "0"
        '
        'CompValLabel
        '
        Me.CompValLabel.AutoSize = True
        Me.CompValLabel.Location = New System.Drawing.Point(456, 41)
        Me.CompValLabel.Name = "CompValLabel"
        Me.CompValLabel.Text = "0"
        '
        'AlcValLabel
        '
        Me.AlcValLabel.AutoSize = True
        Me.AlcValLabel.Location = New System.Drawing.Point(956, 19)
        Me.AlcValLabel.Name = "AlcValLabel"
        Me.AlcValLabel.Text = "0"
        '
        'PwrValLabel
        '
        Me.PwrValLabel.AutoSize = True
        Me.PwrValLabel.Location = New System.Drawing.Point(706, 19)
        Me.PwrValLabel.Name = "PwrValLabel"
        Me.PwrValLabel.Text = "0"
        '
        'IdProgressBar
        '
        Me.IdProgressBar.Maximum = 255
        Me.IdProgressBar.Location = New System.Drawing.Point(542, 41)
        Me.IdProgressBar.Name = "IdProgressBar"
        Me.IdProgressBar.Size = New System.Drawing.Size(160, 16)
        '
        'SwrProgressBar
        '
        Me.SwrProgressBar.Maximum = 255
        Me.SwrProgressBar.Location = New System.Drawing.Point(42, 41)
        Me.SwrProgressBar.Name = "SwrProgressBar"
        Me.SwrProgressBar.Size = New System.Drawing.Size(160, 16)
        '
        'SunitsProgressBar
        '
        Me.SunitsProgressBar.Maximum = 255
        Me.SunitsProgressBar.Location = New System.Drawing.Point(42, 19)
        Me.SunitsProgressBar.Name = "SunitsProgressBar"
        Me.SunitsProgressBar.Size = New System.Drawing.Size(160, 16)
        '
        'PwrProgressBar
        '
        Me.PwrProgressBar.Maximum = 255
        Me.PwrProgressBar.Location = New System.Drawing.Point(542, 19)
        Me.PwrProgressBar.Name = "PwrProgressBar"
        Me.PwrProgressBar.Size = New System.Drawing.Size(160, 16)
        '
        'AlcProgressBar
        '
        Me.AlcProgressBar.Maximum = 255
        Me.AlcProgressBar.Location = New System.Drawing.Point(792, 19)
        Me.AlcProgressBar.Name = "AlcProgressBar"
        Me.AlcProgressBar.Size = New System.Drawing.Size(160, 16)
        '
        'CompProgressBar
        '
        Me.CompProgressBar.Maximum = 255
        Me.CompProgressBar.Location = New System.Drawing.Point(292, 41)
        Me.CompProgressBar.Name = "CompProgressBar"
        Me.CompProgressBar.Size = New System.Drawing.Size(160, 16)
        '
        'MainSignalGroupBox
        '
        Me.MainSignalGroupBox.Controls.Add(Me.RxTxLbl)
        Me.MainSignalGroupBox.Controls.Add(Me.MainSubSignalButton)
        Me.MainSignalGroupBox.Controls.Add(Me.StartSmeterGraphRadioButton)
        Me.MainSignalGroupBox.Controls.Add(Me.HoldRadioButton)
        Me.MainSignalGroupBox.Location = New System.Drawing.Point(802, 63)
        Me.MainSignalGroupBox.Name = "MainSignalGroupBox"
        Me.MainSignalGroupBox.Size = New System.Drawing.Size(170, 81)
        Me.MainSignalGroupBox.Text = "Signal"
        '
        'RxTxLbl
        '
        Me.RxTxLbl.AutoSize = True
        Me.RxTxLbl.Location = New System.Drawing.Point(6, 19)
        Me.RxTxLbl.Name = "RxTxLbl"
        Me.RxTxLbl.Text = "RX"
        '
        'MainSubSignalButton
        '
        Me.MainSubSignalButton.BackColor = System.Drawing.Color.LightBlue
        Me.MainSubSignalButton.Location = New System.Drawing.Point(38, 19)
        Me.MainSubSignalButton.Name = "MainSubSignalButton"
        Me.MainSubSignalButton.Size = New System.Drawing.Size(65, 23)
        Me.MainSubSignalButton.Text = "Main RX"
        Me.MainSubSignalButton.UseVisualStyleBackColor = False
        '
        'StartSmeterGraphRadioButton
        '
        Me.StartSmeterGraphRadioButton.Appearance = System.Windows.Forms.Appearance.Button
        Me.StartSmeterGraphRadioButton.AutoCheck = False
        Me.StartSmeterGraphRadioButton.BackColor = System.Drawing.Color.White
        Me.StartSmeterGraphRadioButton.Location = New System.Drawing.Point(6, 48)
        Me.StartSmeterGraphRadioButton.Name = "StartSmeterGraphRadioButton"
        Me.StartSmeterGraphRadioButton.Size = New System.Drawing.Size(60, 23)
        Me.StartSmeterGraphRadioButton.Text = "Graph"
        Me.StartSmeterGraphRadioButton.UseVisualStyleBackColor = False
        '
        'HoldRadioButton
        '
        Me.HoldRadioButton.Appearance = System.Windows.Forms.Appearance.Button
        Me.HoldRadioButton.AutoCheck = False
        Me.HoldRadioButton.BackColor = System.Drawing.Color.White
        Me.HoldRadioButton.Location = New System.Drawing.Point(74, 48)
        Me.HoldRadioButton.Name = "HoldRadioButton"
        Me.HoldRadioButton.Size = New System.Drawing.Size(60, 23)
        Me.HoldRadioButton.Text = "Hold"
        Me.HoldRadioButton.UseVisualStyleBackColor = False
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.PoGroupBox)
        Me.GroupBox25.Controls.Add(Me.GroupBox18)
        Me.GroupBox25.Controls.Add(Me.PushGraph1)
        Me.GroupBox25.Location = New System.Drawing.Point(6, 63)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(432, 280)
        Me.GroupBox25.Text = "S-meter graph"
        '
        'PoGroupBox
        '
        Me.PoGroupBox.Controls.Add(Me.PLabel100)
        Me.PoGroupBox.Controls.Add(Me.PLabel70)
        Me.PoGroupBox.Controls.Add(Me.Plabel50)
        Me.PoGroupBox.Controls.Add(Me.PLabel0)
        Me.PoGroupBox.Controls.Add(Me.PLabel30)
        Me.PoGroupBox.Controls.Add(Me.PLabel10)
        Me.PoGroupBox.Location = New System.Drawing.Point(6, 19)
        Me.PoGroupBox.Name = "PoGroupBox"
        Me.PoGroupBox.Size = New System.Drawing.Size(170, 65)
        Me.PoGroupBox.Text = "PO"
        '
        'PLabel100
        '
        Me.PLabel100.AutoSize = True
        Me.PLabel100.Location = New System.Drawing.Point(6, 19)
        Me.PLabel100.Name = "PLabel100"
        Me.PLabel100.Text = "100"
        '
        'PLabel70
        '
        Me.PLabel70.AutoSize = True
        Me.PLabel70.Location = New System.Drawing.Point(38, 19)
        Me.PLabel70.Name = "PLabel70"
        Me.PLabel70.Text = "70"
        '
        'Plabel50
        '
        Me.Plabel50.AutoSize = True
        Me.Plabel50.Location = New System.Drawing.Point(70, 19)
        Me.Plabel50.Name = "Plabel50"
        Me.Plabel50.Text = "50"
        '
        'PLabel0
        '
        Me.PLabel0.AutoSize = True
        Me.PLabel0.Location = New System.Drawing.Point(38, 40)
        Me.PLabel0.Name = "PLabel0"
        Me.PLabel0.Text = "0"
        '
        'PLabel30
        '
        Me.PLabel30.AutoSize = True
        Me.PLabel30.Location = New System.Drawing.Point(102, 19)
        Me.PLabel30.Name = "PLabel30"
        Me.PLabel30.Text = "30"
        '
        'PLabel10
        '
        Me.PLabel10.AutoSize = True
        Me.PLabel10.Location = New System.Drawing.Point(6, 40)
        Me.PLabel10.Name = "PLabel10"
        Me.PLabel10.Text = "10"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.SLabel60)
        Me.GroupBox18.Controls.Add(Me.SLabel40)
        Me.GroupBox18.Controls.Add(Me.SLabel20)
        Me.GroupBox18.Controls.Add(Me.SLabel9)
        Me.GroupBox18.Controls.Add(Me.SLabel1)
        Me.GroupBox18.Controls.Add(Me.SLabel7)
        Me.GroupBox18.Controls.Add(Me.SLabel3)
        Me.GroupBox18.Controls.Add(Me.SLabel5)
        Me.GroupBox18.Location = New System.Drawing.Point(184, 19)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(170, 65)
        Me.GroupBox18.Text = "S"
        '
        'SLabel60
        '
        Me.SLabel60.AutoSize = True
        Me.SLabel60.Location = New System.Drawing.Point(6, 19)
        Me.SLabel60.Name = "SLabel60"
        Me.SLabel60.Text = "+60"
        '
        'SLabel40
        '
        Me.SLabel40.AutoSize = True
        Me.SLabel40.Location = New System.Drawing.Point(38, 19)
        Me.SLabel40.Name = "SLabel40"
        Me.SLabel40.Text = "+40"
        '
        'SLabel20
        '
        Me.SLabel20.AutoSize = True
        Me.SLabel20.Location = New System.Drawing.Point(70, 19)
        Me.SLabel20.Name = "SLabel20"
        Me.SLabel20.Text = "+20"
        '
        'SLabel9
        '
        Me.SLabel9.AutoSize = True
        Me.SLabel9.Location = New System.Drawing.Point(102, 19)
        Me.SLabel9.Name = "SLabel9"
        Me.SLabel9.Text = "S9"
        '
        'SLabel1
        '
        Me.SLabel1.AutoSize = True
        Me.SLabel1.Location = New System.Drawing.Point(102, 40)
        Me.SLabel1.Name = "SLabel1"
        Me.SLabel1.Text = "S1"
        '
        'SLabel7
        '
        Me.SLabel7.AutoSize = True
        Me.SLabel7.Location = New System.Drawing.Point(6, 40)
        Me.SLabel7.Name = "SLabel7"
        Me.SLabel7.Text = "S7"
        '
        'SLabel3
        '
        Me.SLabel3.AutoSize = True
        Me.SLabel3.Location = New System.Drawing.Point(70, 40)
        Me.SLabel3.Name = "SLabel3"
        Me.SLabel3.Text = "S3"
        '
        'SLabel5
        '
        Me.SLabel5.AutoSize = True
        Me.SLabel5.Location = New System.Drawing.Point(38, 40)
        Me.SLabel5.Name = "SLabel5"
        Me.SLabel5.Text = "S5"
        '
        'PushGraph1
        '
        Me.PushGraph1.Location = New System.Drawing.Point(6, 90)
        Me.PushGraph1.Name = "PushGraph1"
        Me.PushGraph1.Size = New System.Drawing.Size(420, 180)
        '
        'ApparenceGroupBox
        '
        Me.ApparenceGroupBox.Enabled = False
        Me.ApparenceGroupBox.Controls.Add(Me.FillRadioButton)
        Me.ApparenceGroupBox.Controls.Add(Me.GridSizeRadioButton)
        Me.ApparenceGroupBox.Controls.Add(Me.GridRadioButton)
        Me.ApparenceGroupBox.Location = New System.Drawing.Point(446, 63)
        Me.ApparenceGroupBox.Name = "ApparenceGroupBox"
        Me.ApparenceGroupBox.Size = New System.Drawing.Size(170, 81)
        Me.ApparenceGroupBox.Text = "Appearance"
        '
        'FillRadioButton
        '
        Me.FillRadioButton.Appearance = System.Windows.Forms.Appearance.Button
        Me.FillRadioButton.AutoCheck = False
        Me.FillRadioButton.BackColor = System.Drawing.Color.White
        Me.FillRadioButton.Location = New System.Drawing.Point(6, 19)
        Me.FillRadioButton.Name = "FillRadioButton"
        Me.FillRadioButton.Size = New System.Drawing.Size(60, 23)
        Me.FillRadioButton.Text = "Fill"
        Me.FillRadioButton.UseVisualStyleBackColor = False
        '
        'GridSizeRadioButton
        '
        Me.GridSizeRadioButton.Appearance = System.Windows.Forms.Appearance.Button
        Me.GridSizeRadioButton.AutoCheck = False
        Me.GridSizeRadioButton.BackColor = System.Drawing.Color.White
        Me.GridSizeRadioButton.Location = New System.Drawing.Point(74, 19)
        Me.GridSizeRadioButton.Name = "GridSizeRadioButton"
        Me.GridSizeRadioButton.Size = New System.Drawing.Size(79, 23)
        Me.GridSizeRadioButton.Text = "Grid size"
        Me.GridSizeRadioButton.UseVisualStyleBackColor = False
        '
        'GridRadioButton
        '
        Me.GridRadioButton.Appearance = System.Windows.Forms.Appearance.Button
        Me.GridRadioButton.AutoCheck = False
        Me.GridRadioButton.BackColor = System.Drawing.Color.White
        Me.GridRadioButton.Location = New System.Drawing.Point(6, 48)
        Me.GridRadioButton.Name = "GridRadioButton"
        Me.GridRadioButton.Size = New System.Drawing.Size(60, 23)
        Me.GridRadioButton.Text = "Grid"
        Me.GridRadioButton.UseVisualStyleBackColor = False
        '
        'ZoomGroupBox
        '
        Me.ZoomGroupBox.Enabled = False
        Me.ZoomGroupBox.Controls.Add(Me.ZoomButton1)
        Me.ZoomGroupBox.Controls.Add(Me.ZoomButton2)
        Me.ZoomGroupBox.Controls.Add(Me.ZoomButton3)
        Me.ZoomGroupBox.Location = New System.Drawing.Point(624, 63)
        Me.ZoomGroupBox.Name = "ZoomGroupBox"
        Me.ZoomGroupBox.Size = New System.Drawing.Size(170, 81)
        Me.ZoomGroupBox.Text = "Zoom"
        '
        'ZoomButton1
        '
        Me.ZoomButton1.BackColor = System.Drawing.Color.LightBlue
        Me.ZoomButton1.Location = New System.Drawing.Point(6, 19)
        Me.ZoomButton1.Name = "ZoomButton1"
        Me.ZoomButton1.Size = New System.Drawing.Size(60, 23)
        Me.ZoomButton1.Text = "x1"
        Me.ZoomButton1.UseVisualStyleBackColor = False
        '
        'ZoomButton2
        '
        Me.ZoomButton2.BackColor = System.Drawing.Color.White
        Me.ZoomButton2.Location = New System.Drawing.Point(74, 19)
        Me.ZoomButton2.Name = "ZoomButton2"
        Me.ZoomButton2.Size = New System.Drawing.Size(60, 23)
        Me.ZoomButton2.Text = "x2"
        Me.ZoomButton2.UseVisualStyleBackColor = False
        '
        'ZoomButton3
        '
        Me.ZoomButton3.BackColor = System.Drawing.Color.White
        Me.ZoomButton3.Location = New System.Drawing.Point(6, 48)
        Me.ZoomButton3.Name = "ZoomButton3"
        Me.ZoomButton3.Size = New System.Drawing.Size(60, 23)
        Me.ZoomButton3.Text = "x3"
        Me.ZoomButton3.UseVisualStyleBackColor = False
        '
        'TimeBaseGroupBox
        '
        Me.TimeBaseGroupBox.Enabled = False
        Me.TimeBaseGroupBox.Controls.Add(Me.TimeBaseFastButton)
        Me.TimeBaseGroupBox.Controls.Add(Me.TimebaseMidButton)
        Me.TimeBaseGroupBox.Controls.Add(Me.TimeBaseSlowButton)
        Me.TimeBaseGroupBox.Location = New System.Drawing.Point(802, 150)
        Me.TimeBaseGroupBox.Name = "TimeBaseGroupBox"
        Me.TimeBaseGroupBox.Size = New System.Drawing.Size(170, 81)
        Me.TimeBaseGroupBox.Text = "Time base"
        '
        'TimeBaseFastButton
        '
        Me.TimeBaseFastButton.BackColor = System.Drawing.Color.White
        Me.TimeBaseFastButton.Location = New System.Drawing.Point(6, 19)
        Me.TimeBaseFastButton.Name = "TimeBaseFastButton"
        Me.TimeBaseFastButton.Size = New System.Drawing.Size(60, 23)
        Me.TimeBaseFastButton.Text = "Fast"
        Me.TimeBaseFastButton.UseVisualStyleBackColor = False
        '
        'TimebaseMidButton
        '
        Me.TimebaseMidButton.BackColor = System.Drawing.Color.White
        Me.TimebaseMidButton.Location = New System.Drawing.Point(74, 19)
        Me.TimebaseMidButton.Name = "TimebaseMidButton"
        Me.TimebaseMidButton.Size = New System.Drawing.Size(60, 23)
        Me.TimebaseMidButton.Text = "Mid"
        Me.TimebaseMidButton.UseVisualStyleBackColor = False
        '
        'TimeBaseSlowButton
        '
        Me.TimeBaseSlowButton.BackColor = System.Drawing.Color.LightBlue
        Me.TimeBaseSlowButton.Location = New System.Drawing.Point(6, 48)
        Me.TimeBaseSlowButton.Name = "TimeBaseSlowButton"
        Me.TimeBaseSlowButton.Size = New System.Drawing.Size(60, 23)
        Me.TimeBaseSlowButton.Text = "Slow"
        Me.TimeBaseSlowButton.UseVisualStyleBackColor = False
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.Sgauge)
        Me.GroupBox26.Location = New System.Drawing.Point(446, 150)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(268, 229)
        Me.GroupBox26.Text = "S-meter"
        '
        'Sgauge
        '
        Me.Sgauge.Location = New System.Drawing.Point(6, 19)
        Me.Sgauge.Name = "Sgauge"
        Me.Sgauge.Size = New System.Drawing.Size(200, 200)
        '
        'TabPage10
        '
        Me.TabPage10.AutoScroll = True
        Me.TabPage10.Controls.Add(Me.GroupBox30)
        Me.TabPage10.Controls.Add(Me.BandGraphControl)
        Me.TabPage10.Controls.Add(Me.RxScanGroupBox)
        Me.TabPage10.Controls.Add(Me.SelectedFreqGroupBox)
        Me.TabPage10.Controls.Add(Me.BandRangeGroupBox)
        Me.TabPage10.Controls.Add(Me.GroupBox27)
        Me.TabPage10.Controls.Add(Me.ScanApparenceGroupBox)
        Me.TabPage10.Controls.Add(Me.BandSpeedGroupBox)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Text = "Band scope"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.LoadVfoLabel)
        Me.GroupBox30.Controls.Add(Me.OnFlyLoadButton0)
        Me.GroupBox30.Controls.Add(Me.OnFlyLoadButton4)
        Me.GroupBox30.Controls.Add(Me.OnFlyLoadButton3)
        Me.GroupBox30.Controls.Add(Me.OnFlyLoadButton2)
        Me.GroupBox30.Controls.Add(Me.OnFlyLoadButton1)
        Me.GroupBox30.Controls.Add(Me.OnFlyStoreButton4)
        Me.GroupBox30.Controls.Add(Me.OnFlyStoreButton3)
        Me.GroupBox30.Controls.Add(Me.OnFlyStoreButton2)
        Me.GroupBox30.Controls.Add(Me.OnFlyStoreButton1)
        Me.GroupBox30.Controls.Add(Me.Label12)
        Me.GroupBox30.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(170, 189)
        Me.GroupBox30.Text = "On the fly memories"
        '
        'LoadVfoLabel
        '
        Me.LoadVfoLabel.AutoSize = True
        Me.LoadVfoLabel.Location = New System.Drawing.Point(6, 19)
        Me.LoadVfoLabel.Name = "LoadVfoLabel"
        Me.LoadVfoLabel.Text = "Load"
        '
        'OnFlyLoadButton0
        '
        Me.OnFlyLoadButton0.BackColor = System.Drawing.Color.White
        Me.OnFlyLoadButton0.Location = New System.Drawing.Point(46, 19)
        Me.OnFlyLoadButton0.Name = "OnFlyLoadButton0"
        Me.OnFlyLoadButton0.Size = New System.Drawing.Size(60, 23)
        Me.OnFlyLoadButton0.Text = "Back"
        Me.OnFlyLoadButton0.UseVisualStyleBackColor = False
        '
        'OnFlyLoadButton4
        '
        Me.OnFlyLoadButton4.BackColor = System.Drawing.Color.White
        Me.OnFlyLoadButton4.Location = New System.Drawing.Point(74, 77)
        Me.OnFlyLoadButton4.Name = "OnFlyLoadButton4"
        Me.OnFlyLoadButton4.Size = New System.Drawing.Size(60, 23)
        Me.OnFlyLoadButton4.Text = "M 4"
        Me.OnFlyLoadButton4.UseVisualStyleBackColor = False
        '
        'OnFlyLoadButton3
        '
        Me.OnFlyLoadButton3.BackColor = System.Drawing.Color.White
        Me.OnFlyLoadButton3.Location = New System.Drawing.Point(6, 77)
        Me.OnFlyLoadButton3.Name = "OnFlyLoadButton3"
        Me.OnFlyLoadButton3.Size = New System.Drawing.Size(60, 23)
        Me.OnFlyLoadButton3.Text = "M 3"
        Me.OnFlyLoadButton3.UseVisualStyleBackColor = False
        '
        'OnFlyLoadButton2
        '
        Me.OnFlyLoadButton2.BackColor = System.Drawing.Color.White
        Me.OnFlyLoadButton2.Location = New System.Drawing.Point(74, 48)
        Me.OnFlyLoadButton2.Name = "OnFlyLoadButton2"
        Me.OnFlyLoadButton2.Size = New System.Drawing.Size(60, 23)
        Me.OnFlyLoadButton2.Text = "M 2"
        Me.OnFlyLoadButton2.UseVisualStyleBackColor = False
        '
        'OnFlyLoadButton1
        '
        Me.OnFlyLoadButton1.BackColor = System.Drawing.Color.White
        Me.OnFlyLoadButton1.Location = New System.Drawing.Point(6, 48)
        Me.OnFlyLoadButton1.Name = "OnFlyLoadButton1"
        Me.OnFlyLoadButton1.Size = New System.Drawing.Size(60, 23)
        Me.OnFlyLoadButton1.Text = "M 1"
        Me.OnFlyLoadButton1.UseVisualStyleBackColor = False
        '
        'OnFlyStoreButton4
        '
        Me.OnFlyStoreButton4.BackColor = System.Drawing.Color.White
        Me.OnFlyStoreButton4.Location = New System.Drawing.Point(74, 156)
        Me.OnFlyStoreButton4.Name = "OnFlyStoreButton4"
        Me.OnFlyStoreButton4.Size = New System.Drawing.Size(60, 23)
        Me.OnFlyStoreButton4.Text = "M 4"
        Me.OnFlyStoreButton4.UseVisualStyleBackColor = False
        '
        'OnFlyStoreButton3
        '
        Me.OnFlyStoreButton3.BackColor = System.Drawing.Color.White
        Me.OnFlyStoreButton3.Location = New System.Drawing.Point(6, 156)
        Me.OnFlyStoreButton3.Name = "OnFlyStoreButton3"
        Me.OnFlyStoreButton3.Size = New System.Drawing.Size(60, 23)
        Me.OnFlyStoreButton3.Text = "M 3"
        Me.OnFlyStoreButton3.UseVisualStyleBackColor = False
        '
        'OnFlyStoreButton2
        '
        Me.OnFlyStoreButton2.BackColor = System.Drawing.Color.White
        Me.OnFlyStoreButton2.Location = New System.Drawing.Point(74, 127)
        Me.OnFlyStoreButton2.Name = "OnFlyStoreButton2"
        Me.OnFlyStoreButton2.Size = New System.Drawing.Size(60, 23)
        Me.OnFlyStoreButton2.Text = "M 2"
        Me.OnFlyStoreButton2.UseVisualStyleBackColor = False
        '
        'OnFlyStoreButton1
        '
        Me.OnFlyStoreButton1.BackColor = System.Drawing.Color.White
        Me.OnFlyStoreButton1.Location = New System.Drawing.Point(6, 127)
        Me.OnFlyStoreButton1.Name = "OnFlyStoreButton1"
        Me.OnFlyStoreButton1.Size = New System.Drawing.Size(60, 23)
        Me.OnFlyStoreButton1.Text = "M 1"
        Me.OnFlyStoreButton1.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 108)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Store"
        '
        'BandGraphControl
        '
        Me.BandGraphControl.Location = New System.Drawing.Point(184, 19)
        Me.BandGraphControl.Name = "BandGraphControl"
        Me.BandGraphControl.Size = New System.Drawing.Size(700, 330)
        '
        'RxScanGroupBox
        '
        Me.RxScanGroupBox.Controls.Add(Me.Button2)
        Me.RxScanGroupBox.Controls.Add(Me.Button1)
        Me.RxScanGroupBox.Controls.Add(Me.AisoBbutton)
        Me.RxScanGroupBox.Controls.Add(Me.Band2SelLabel)
        Me.RxScanGroupBox.Controls.Add(Me.LoopButton)
        Me.RxScanGroupBox.Controls.Add(Me.AfollowBbutton)
        Me.RxScanGroupBox.Controls.Add(Me.CopyBtoAButton)
        Me.RxScanGroupBox.Controls.Add(Me.CopyAtoBbutton)
        Me.RxScanGroupBox.Controls.Add(Me.ScanVofBButton)
        Me.RxScanGroupBox.Controls.Add(Me.BandSelLabel)
        Me.RxScanGroupBox.Controls.Add(Me.ScanVfoAButton)
        Me.RxScanGroupBox.Controls.Add(Me.Label11)
        Me.RxScanGroupBox.Location = New System.Drawing.Point(892, 19)
        Me.RxScanGroupBox.Name = "RxScanGroupBox"
        Me.RxScanGroupBox.Size = New System.Drawing.Size(170, 210)
        Me.RxScanGroupBox.Text = "Scan"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(6, 19)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(60, 23)
        Me.Button2.Text = "VFO B"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(74, 19)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(60, 23)
        Me.Button1.Text = "VFO A"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'AisoBbutton
        '
        Me.AisoBbutton.BackColor = System.Drawing.Color.LightBlue
        Me.AisoBbutton.Location = New System.Drawing.Point(6, 48)
        Me.AisoBbutton.Name = "AisoBbutton"
        Me.AisoBbutton.Size = New System.Drawing.Size(60, 23)
        Me.AisoBbutton.Text = "A is B"
        Me.AisoBbutton.UseVisualStyleBackColor = False
        '
        'Band2SelLabel
        '
        Me.Band2SelLabel.AutoSize = True
        Me.Band2SelLabel.Location = New System.Drawing.Point(74, 140)
        Me.Band2SelLabel.Name = "Band2SelLabel"
        Me.Band2SelLabel.Text = ""
        '
        'LoopButton
        '
        Me.LoopButton.BackColor = System.Drawing.Color.White
        Me.LoopButton.Location = New System.Drawing.Point(74, 48)
        Me.LoopButton.Name = "LoopButton"
        Me.LoopButton.Size = New System.Drawing.Size(60, 23)
        Me.LoopButton.Text = "Loop"
        Me.LoopButton.UseVisualStyleBackColor = False
        '
        'AfollowBbutton
        '
        Me.AfollowBbutton.BackColor = System.Drawing.Color.White
        Me.AfollowBbutton.Location = New System.Drawing.Point(6, 77)
        Me.AfollowBbutton.Name = "AfollowBbutton"
        Me.AfollowBbutton.Size = New System.Drawing.Size(93, 23)
        Me.AfollowBbutton.Text = "A follows B"
        Me.AfollowBbutton.UseVisualStyleBackColor = False
        '
        'CopyBtoAButton
        '
        Me.CopyBtoAButton.BackColor = System.Drawing.Color.White
        Me.CopyBtoAButton.Location = New System.Drawing.Point(6, 106)
        Me.CopyBtoAButton.Name = "CopyBtoAButton"
        Me.CopyBtoAButton.Size = New System.Drawing.Size(60, 23)
        Me.CopyBtoAButton.Text = "B > A"
        Me.CopyBtoAButton.UseVisualStyleBackColor = False
        '
        'CopyAtoBbutton
        '
        Me.CopyAtoBbutton.BackColor = System.Drawing.Color.White
        Me.CopyAtoBbutton.Location = New System.Drawing.Point(74, 106)
        Me.CopyAtoBbutton.Name = "CopyAtoBbutton"
        Me.CopyAtoBbutton.Size = New System.Drawing.Size(60, 23)
        Me.CopyAtoBbutton.Text = "A > B"
        Me.CopyAtoBbutton.UseVisualStyleBackColor = False
        '
        'ScanVofBButton
        '
        Me.ScanVofBButton.BackColor = System.Drawing.Color.White
        Me.ScanVofBButton.Location = New System.Drawing.Point(6, 135)
        Me.ScanVofBButton.Name = "ScanVofBButton"
        Me.ScanVofBButton.Size = New System.Drawing.Size(60, 23)
        Me.ScanVofBButton.Text = "Scan B"
        Me.ScanVofBButton.UseVisualStyleBackColor = False
        '
        'BandSelLabel
        '
        Me.BandSelLabel.AutoSize = True
        Me.BandSelLabel.Location = New System.Drawing.Point(74, 169)
        Me.BandSelLabel.Name = "BandSelLabel"
        Me.BandSelLabel.Text = "14"
        '
        'ScanVfoAButton
        '
        Me.ScanVfoAButton.BackColor = System.Drawing.Color.LightBlue
        Me.ScanVfoAButton.Location = New System.Drawing.Point(6, 164)
        Me.ScanVfoAButton.Name = "ScanVfoAButton"
        Me.ScanVfoAButton.Size = New System.Drawing.Size(60, 23)
        Me.ScanVfoAButton.Text = "Scan A"
        Me.ScanVfoAButton.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(104, 154)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "MHz"
        '
        'SelectedFreqGroupBox
        '
        Me.SelectedFreqGroupBox.Controls.Add(Me.Label13)
        Me.SelectedFreqGroupBox.Controls.Add(Me.KhzSelLabel)
        Me.SelectedFreqGroupBox.Location = New System.Drawing.Point(6, 214)
        Me.SelectedFreqGroupBox.Name = "SelectedFreqGroupBox"
        Me.SelectedFreqGroupBox.Size = New System.Drawing.Size(170, 44)
        Me.SelectedFreqGroupBox.Text = "Selected"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 19)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "kHz"
        '
        'KhzSelLabel
        '
        Me.KhzSelLabel.AutoSize = True
        Me.KhzSelLabel.Location = New System.Drawing.Point(38, 19)
        Me.KhzSelLabel.Name = "KhzSelLabel"
        Me.KhzSelLabel.Text = "14.000.00"
        '
        'BandRangeGroupBox
        '
        Me.BandRangeGroupBox.Controls.Add(Me.BandButton12)
        Me.BandRangeGroupBox.Controls.Add(Me.BandButton11)
        Me.BandRangeGroupBox.Controls.Add(Me.BandButton10)
        Me.BandRangeGroupBox.Controls.Add(Me.BandButton9)
        Me.BandRangeGroupBox.Controls.Add(Me.BandButton8)
        Me.BandRangeGroupBox.Controls.Add(Me.BandButton7)
        Me.BandRangeGroupBox.Controls.Add(Me.BandButton6)
        Me.BandRangeGroupBox.Controls.Add(Me.BandButton5)
        Me.BandRangeGroupBox.Controls.Add(Me.BandButton4)
        Me.BandRangeGroupBox.Controls.Add(Me.BandButton3)
        Me.BandRangeGroupBox.Controls.Add(Me.BandButton2)
        Me.BandRangeGroupBox.Controls.Add(Me.BandButton1)
        Me.BandRangeGroupBox.Location = New System.Drawing.Point(892, 235)
        Me.BandRangeGroupBox.Name = "BandRangeGroupBox"
        Me.BandRangeGroupBox.Size = New System.Drawing.Size(172, 197)
        Me.BandRangeGroupBox.Text = "Band"
        '
        'BandButton12
        '
        Me.BandButton12.BackColor = System.Drawing.Color.White
        Me.BandButton12.Location = New System.Drawing.Point(6, 19)
        Me.BandButton12.Name = "BandButton12"
        Me.BandButton12.Size = New System.Drawing.Size(60, 23)
        Me.BandButton12.Text = "50"
        Me.BandButton12.UseVisualStyleBackColor = False
        '
        'BandButton11
        '
        Me.BandButton11.BackColor = System.Drawing.Color.White
        Me.BandButton11.Location = New System.Drawing.Point(74, 19)
        Me.BandButton11.Name = "BandButton11"
        Me.BandButton11.Size = New System.Drawing.Size(60, 23)
        Me.BandButton11.Text = "29.5"
        Me.BandButton11.UseVisualStyleBackColor = False
        '
        'BandButton10
        '
        Me.BandButton10.BackColor = System.Drawing.Color.White
        Me.BandButton10.Location = New System.Drawing.Point(6, 48)
        Me.BandButton10.Name = "BandButton10"
        Me.BandButton10.Size = New System.Drawing.Size(60, 23)
        Me.BandButton10.Text = "29"
        Me.BandButton10.UseVisualStyleBackColor = False
        '
        'BandButton9
        '
        Me.BandButton9.BackColor = System.Drawing.Color.White
        Me.BandButton9.Location = New System.Drawing.Point(74, 48)
        Me.BandButton9.Name = "BandButton9"
        Me.BandButton9.Size = New System.Drawing.Size(60, 23)
        Me.BandButton9.Text = "28"
        Me.BandButton9.UseVisualStyleBackColor = False
        '
        'BandButton8
        '
        Me.BandButton8.BackColor = System.Drawing.Color.White
        Me.BandButton8.Location = New System.Drawing.Point(6, 77)
        Me.BandButton8.Name = "BandButton8"
        Me.BandButton8.Size = New System.Drawing.Size(60, 23)
        Me.BandButton8.Text = "24"
        Me.BandButton8.UseVisualStyleBackColor = False
        '
        'BandButton7
        '
        Me.BandButton7.BackColor = System.Drawing.Color.White
        Me.BandButton7.Location = New System.Drawing.Point(74, 77)
        Me.BandButton7.Name = "BandButton7"
        Me.BandButton7.Size = New System.Drawing.Size(60, 23)
        Me.BandButton7.Text = "21"
        Me.BandButton7.UseVisualStyleBackColor = False
        '
        'BandButton6
        '
        Me.BandButton6.BackColor = System.Drawing.Color.White
        Me.BandButton6.Location = New System.Drawing.Point(6, 106)
        Me.BandButton6.Name = "BandButton6"
        Me.BandButton6.Size = New System.Drawing.Size(60, 23)
        Me.BandButton6.Text = "18"
        Me.BandButton6.UseVisualStyleBackColor = False
        '
        'BandButton5
        '
        Me.BandButton5.BackColor = System.Drawing.Color.White
        Me.BandButton5.Location = New System.Drawing.Point(74, 106)
        Me.BandButton5.Name = "BandButton5"
        Me.BandButton5.Size = New System.Drawing.Size(60, 23)
        Me.BandButton5.Text = "14"
        Me.BandButton5.UseVisualStyleBackColor = False
        '
        'BandButton4
        '
        Me.BandButton4.BackColor = System.Drawing.Color.White
        Me.BandButton4.Location = New System.Drawing.Point(6, 135)
        Me.BandButton4.Name = "BandButton4"
        Me.BandButton4.Size = New System.Drawing.Size(60, 23)
        Me.BandButton4.Text = "10"
        Me.BandButton4.UseVisualStyleBackColor = False
        '
        'BandButton3
        '
        Me.BandButton3.BackColor = System.Drawing.Color.White
        Me.BandButton3.Location = New System.Drawing.Point(74, 135)
        Me.BandButton3.Name = "BandButton3"
        Me.BandButton3.Size = New System.Drawing.Size(60, 23)
        Me.BandButton3.Text = "7"
        Me.BandButton3.UseVisualStyleBackColor = False
        '
        'BandButton2
        '
        Me.BandButton2.BackColor = System.Drawing.Color.White
        Me.BandButton2.Location = New System.Drawing.Point(6, 164)
        Me.BandButton2.Name = "BandButton2"
        Me.BandButton2.Size = New System.Drawing.Size(60, 23)
        Me.BandButton2.Text = "3.5"
        Me.BandButton2.UseVisualStyleBackColor = False
        '
        'BandButton1
        '
        Me.BandButton1.BackColor = System.Drawing.Color.White
        Me.BandButton1.Location = New System.Drawing.Point(74, 164)
        Me.BandButton1.Name = "BandButton1"
        Me.BandButton1.Size = New System.Drawing.Size(60, 23)
        Me.BandButton1.Text = "1.8"
        Me.BandButton1.UseVisualStyleBackColor = False
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.BandScopeStartButton)
        Me.GroupBox27.Controls.Add(Me.BandScopeStopButton)
        Me.GroupBox27.Location = New System.Drawing.Point(6, 264)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(170, 52)
        Me.GroupBox27.Text = "Sweep"
        '
        'BandScopeStartButton
        '
        Me.BandScopeStartButton.BackColor = System.Drawing.Color.White
        Me.BandScopeStartButton.Location = New System.Drawing.Point(6, 19)
        Me.BandScopeStartButton.Name = "BandScopeStartButton"
        Me.BandScopeStartButton.Size = New System.Drawing.Size(60, 23)
        Me.BandScopeStartButton.Text = "Start"
        Me.BandScopeStartButton.UseVisualStyleBackColor = False
        '
        'BandScopeStopButton
        '
        Me.BandScopeStopButton.BackColor = System.Drawing.Color.White
        Me.BandScopeStopButton.Location = New System.Drawing.Point(74, 19)
        Me.BandScopeStopButton.Name = "BandScopeStopButton"
        Me.BandScopeStopButton.Size = New System.Drawing.Size(60, 23)
        Me.BandScopeStopButton.Text = "Stop"
        Me.BandScopeStopButton.UseVisualStyleBackColor = False
        '
        'ScanApparenceGroupBox
        '
        Me.ScanApparenceGroupBox.Controls.Add(Me.TrackSubRadioButton)
        Me.ScanApparenceGroupBox.Controls.Add(Me.TrackMainRadioButton)
        Me.ScanApparenceGroupBox.Controls.Add(Me.TrackEnableRadioButton)
        Me.ScanApparenceGroupBox.Location = New System.Drawing.Point(6, 322)
        Me.ScanApparenceGroupBox.Name = "ScanApparenceGroupBox"
        Me.ScanApparenceGroupBox.Size = New System.Drawing.Size(170, 78)
        Me.ScanApparenceGroupBox.Text = "Tracking"
        '
        'TrackSubRadioButton
        '
        Me.TrackSubRadioButton.Location = New System.Drawing.Point(6, 19)
        Me.TrackSubRadioButton.Name = "TrackSubRadioButton"
        Me.TrackSubRadioButton.Size = New System.Drawing.Size(45, 20)
        Me.TrackSubRadioButton.Text = "Sub"
        '
        'TrackMainRadioButton
        '
        Me.TrackMainRadioButton.Checked = True
        Me.TrackMainRadioButton.Location = New System.Drawing.Point(58, 19)
        Me.TrackMainRadioButton.Name = "TrackMainRadioButton"
        Me.TrackMainRadioButton.Size = New System.Drawing.Size(52, 20)
        Me.TrackMainRadioButton.Text = "Main"
        '
        'TrackEnableRadioButton
        '
        Me.TrackEnableRadioButton.Appearance = System.Windows.Forms.Appearance.Button
        Me.TrackEnableRadioButton.AutoCheck = False
        Me.TrackEnableRadioButton.BackColor = System.Drawing.Color.White
        Me.TrackEnableRadioButton.Location = New System.Drawing.Point(6, 45)
        Me.TrackEnableRadioButton.Name = "TrackEnableRadioButton"
        Me.TrackEnableRadioButton.Size = New System.Drawing.Size(60, 23)
        Me.TrackEnableRadioButton.Text = "Track"
        Me.TrackEnableRadioButton.UseVisualStyleBackColor = False
        '
        'BandSpeedGroupBox
        '
        Me.BandSpeedGroupBox.Controls.Add(Me.BandSpeedButton4)
        Me.BandSpeedGroupBox.Controls.Add(Me.BandSpeedButton1)
        Me.BandSpeedGroupBox.Controls.Add(Me.BandSpeedButton2)
        Me.BandSpeedGroupBox.Controls.Add(Me.BandSpeedButton3)
        Me.BandSpeedGroupBox.Location = New System.Drawing.Point(184, 355)
        Me.BandSpeedGroupBox.Name = "BandSpeedGroupBox"
        Me.BandSpeedGroupBox.Size = New System.Drawing.Size(170, 81)
        Me.BandSpeedGroupBox.Text = "Speed"
        '
        'BandSpeedButton4
        '
        Me.BandSpeedButton4.BackColor = System.Drawing.Color.White
        Me.BandSpeedButton4.Location = New System.Drawing.Point(78, 48)
        Me.BandSpeedButton4.Name = "BandSpeedButton4"
        Me.BandSpeedButton4.Size = New System.Drawing.Size(65, 23)
        Me.BandSpeedButton4.Text = "Speed 4"
        Me.BandSpeedButton4.UseVisualStyleBackColor = False
        '
        'BandSpeedButton1
        '
        Me.BandSpeedButton1.BackColor = System.Drawing.Color.White
        Me.BandSpeedButton1.Location = New System.Drawing.Point(6, 19)
        Me.BandSpeedButton1.Name = "BandSpeedButton1"
        Me.BandSpeedButton1.Size = New System.Drawing.Size(65, 23)
        Me.BandSpeedButton1.Text = "Speed 1"
        Me.BandSpeedButton1.UseVisualStyleBackColor = False
        '
        'BandSpeedButton2
        '
        Me.BandSpeedButton2.BackColor = System.Drawing.Color.LightBlue
        Me.BandSpeedButton2.Location = New System.Drawing.Point(78, 19)
        Me.BandSpeedButton2.Name = "BandSpeedButton2"
        Me.BandSpeedButton2.Size = New System.Drawing.Size(65, 23)
        Me.BandSpeedButton2.Text = "Speed 2"
        Me.BandSpeedButton2.UseVisualStyleBackColor = False
        '
        'BandSpeedButton3
        '
        Me.BandSpeedButton3.BackColor = System.Drawing.Color.White
        Me.BandSpeedButton3.Location = New System.Drawing.Point(6, 48)
        Me.BandSpeedButton3.Name = "BandSpeedButton3"
        Me.BandSpeedButton3.Size = New System.Drawing.Size(65, 23)
        Me.BandSpeedButton3.Text = "Speed 3"
        Me.BandSpeedButton3.UseVisualStyleBackColor = False
        '
        'TabPage11
        '
        Me.TabPage11.AutoScroll = True
        Me.TabPage11.Controls.Add(Me.FmChGroupBox)
        Me.TabPage11.Controls.Add(Me.FmModeGroupBox)
        Me.TabPage11.Controls.Add(Me.FmScanGroupBox)
        Me.TabPage11.Controls.Add(Me.RptReverGroupBox)
        Me.TabPage11.Controls.Add(Me.FmCallingGroupBox)
        Me.TabPage11.Controls.Add(Me.RptGroupBox2)
        Me.TabPage11.Controls.Add(Me.FmStatusGroupBox)
        Me.TabPage11.Controls.Add(Me.FmDevGroupBox)
        Me.TabPage11.Controls.Add(Me.CtcssGroupBox)
        Me.TabPage11.Controls.Add(Me.SquelchGroupBox)
        Me.TabPage11.Controls.Add(Me.ShiftGroupBox)
        Me.TabPage11.Controls.Add(Me.RptGroupBox)
        Me.TabPage11.Controls.Add(Me.SimplexGroupBox)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Text = "10 m FM"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'FmChGroupBox
        '
        Me.FmChGroupBox.Controls.Add(Me.FmKnob)
        Me.FmChGroupBox.Location = New System.Drawing.Point(6, 19)
        Me.FmChGroupBox.Name = "FmChGroupBox"
        Me.FmChGroupBox.Size = New System.Drawing.Size(170, 119)
        Me.FmChGroupBox.Text = "Channel"
        '
        'FmKnob
        '
        Me.FmKnob.Location = New System.Drawing.Point(6, 19)
        Me.FmKnob.Maximum = 9
        Me.FmKnob.Name = "FmKnob"
        Me.FmKnob.Size = New System.Drawing.Size(90, 90)
        '
        'FmModeGroupBox
        '
        Me.FmModeGroupBox.Controls.Add(Me.FmNarButton)
        Me.FmModeGroupBox.Controls.Add(Me.FmNorButton)
        Me.FmModeGroupBox.Location = New System.Drawing.Point(184, 19)
        Me.FmModeGroupBox.Name = "FmModeGroupBox"
        Me.FmModeGroupBox.Size = New System.Drawing.Size(170, 52)
        Me.FmModeGroupBox.Text = "FM mode"
        '
        'FmNarButton
        '
        Me.FmNarButton.BackColor = System.Drawing.Color.White
        Me.FmNarButton.Location = New System.Drawing.Point(6, 19)
        Me.FmNarButton.Name = "FmNarButton"
        Me.FmNarButton.Size = New System.Drawing.Size(60, 23)
        Me.FmNarButton.Text = "Narrow"
        Me.FmNarButton.UseVisualStyleBackColor = False
        '
        'FmNorButton
        '
        Me.FmNorButton.BackColor = System.Drawing.Color.White
        Me.FmNorButton.Location = New System.Drawing.Point(74, 19)
        Me.FmNorButton.Name = "FmNorButton"
        Me.FmNorButton.Size = New System.Drawing.Size(60, 23)
        Me.FmNorButton.Text = "Normal"
        Me.FmNorButton.UseVisualStyleBackColor = False
        '
        'FmScanGroupBox
        '
        Me.FmScanGroupBox.Controls.Add(Me.GroupBox20)
        Me.FmScanGroupBox.Controls.Add(Me.ScanRateGroupBox)
        Me.FmScanGroupBox.Controls.Add(Me.StopScanFmButton)
        Me.FmScanGroupBox.Controls.Add(Me.ScanProgressBar)
        Me.FmScanGroupBox.Controls.Add(Me.StartScanFmButton)
        Me.FmScanGroupBox.Location = New System.Drawing.Point(362, 19)
        Me.FmScanGroupBox.Name = "FmScanGroupBox"
        Me.FmScanGroupBox.Size = New System.Drawing.Size(222, 216)
        Me.FmScanGroupBox.Text = "Scan"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.FmDelayButton4)
        Me.GroupBox20.Controls.Add(Me.FmDelayButton3)
        Me.GroupBox20.Controls.Add(Me.FmDelayButton2)
        Me.GroupBox20.Controls.Add(Me.FmDelayButton1)
        Me.GroupBox20.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(170, 81)
        Me.GroupBox20.Text = "Hold"
        '
        'FmDelayButton4
        '
        Me.FmDelayButton4.BackColor = System.Drawing.Color.White
        Me.FmDelayButton4.Location = New System.Drawing.Point(6, 19)
        Me.FmDelayButton4.Name = "FmDelayButton4"
        Me.FmDelayButton4.Size = New System.Drawing.Size(60, 23)
        Me.FmDelayButton4.Text = "60 s"
        Me.FmDelayButton4.UseVisualStyleBackColor = False
        '
        'FmDelayButton3
        '
        Me.FmDelayButton3.BackColor = System.Drawing.Color.White
        Me.FmDelayButton3.Location = New System.Drawing.Point(74, 19)
        Me.FmDelayButton3.Name = "FmDelayButton3"
        Me.FmDelayButton3.Size = New System.Drawing.Size(60, 23)
        Me.FmDelayButton3.Text = "30 s"
        Me.FmDelayButton3.UseVisualStyleBackColor = False
        '
        'FmDelayButton2
        '
        Me.FmDelayButton2.BackColor = System.Drawing.Color.LightBlue
        Me.FmDelayButton2.Location = New System.Drawing.Point(6, 48)
        Me.FmDelayButton2.Name = "FmDelayButton2"
        Me.FmDelayButton2.Size = New System.Drawing.Size(60, 23)
        Me.FmDelayButton2.Text = "15 s"
        Me.FmDelayButton2.UseVisualStyleBackColor = False
        '
        'FmDelayButton1
        '
        Me.FmDelayButton1.BackColor = System.Drawing.Color.White
        Me.FmDelayButton1.Location = New System.Drawing.Point(74, 48)
        Me.FmDelayButton1.Name = "FmDelayButton1"
        Me.FmDelayButton1.Size = New System.Drawing.Size(60, 23)
        Me.FmDelayButton1.Text = "5 s"
        Me.FmDelayButton1.UseVisualStyleBackColor = False
        '
        'ScanRateGroupBox
        '
        Me.ScanRateGroupBox.Controls.Add(Me.FmFastScan)
        Me.ScanRateGroupBox.Controls.Add(Me.FmSlowScan)
        Me.ScanRateGroupBox.Location = New System.Drawing.Point(6, 106)
        Me.ScanRateGroupBox.Name = "ScanRateGroupBox"
        Me.ScanRateGroupBox.Size = New System.Drawing.Size(170, 49)
        Me.ScanRateGroupBox.Text = "Rate"
        '
        'FmFastScan
        '
        Me.FmFastScan.Location = New System.Drawing.Point(6, 19)
        Me.FmFastScan.Name = "FmFastScan"
        Me.FmFastScan.Size = New System.Drawing.Size(52, 20)
        Me.FmFastScan.Text = "Fast"
        '
        'FmSlowScan
        '
        Me.FmSlowScan.Checked = True
        Me.FmSlowScan.Location = New System.Drawing.Point(66, 19)
        Me.FmSlowScan.Name = "FmSlowScan"
        Me.FmSlowScan.Size = New System.Drawing.Size(52, 20)
        Me.FmSlowScan.Text = "Slow"
        '
        'StopScanFmButton
        '
        Me.StopScanFmButton.BackColor = System.Drawing.Color.White
        Me.StopScanFmButton.Enabled = False
        Me.StopScanFmButton.Location = New System.Drawing.Point(74, 161)
        Me.StopScanFmButton.Name = "StopScanFmButton"
        Me.StopScanFmButton.Size = New System.Drawing.Size(60, 23)
        Me.StopScanFmButton.Text = "Stop"
        Me.StopScanFmButton.UseVisualStyleBackColor = False
        '
        'ScanProgressBar
        '
        Me.ScanProgressBar.Maximum = 255
        Me.ScanProgressBar.Location = New System.Drawing.Point(6, 190)
        Me.ScanProgressBar.Name = "ScanProgressBar"
        Me.ScanProgressBar.Size = New System.Drawing.Size(160, 16)
        '
        'StartScanFmButton
        '
        Me.StartScanFmButton.BackColor = System.Drawing.Color.White
        Me.StartScanFmButton.Location = New System.Drawing.Point(6, 161)
        Me.StartScanFmButton.Name = "StartScanFmButton"
        Me.StartScanFmButton.Size = New System.Drawing.Size(60, 23)
        Me.StartScanFmButton.Text = "Start"
        Me.StartScanFmButton.UseVisualStyleBackColor = False
        '
        'RptReverGroupBox
        '
        Me.RptReverGroupBox.Controls.Add(Me.RptRevButton)
        Me.RptReverGroupBox.Location = New System.Drawing.Point(592, 19)
        Me.RptReverGroupBox.Name = "RptReverGroupBox"
        Me.RptReverGroupBox.Size = New System.Drawing.Size(170, 52)
        Me.RptReverGroupBox.Text = "Reverse"
        '
        'RptRevButton
        '
        Me.RptRevButton.BackColor = System.Drawing.Color.White
        Me.RptRevButton.Location = New System.Drawing.Point(6, 19)
        Me.RptRevButton.Name = "RptRevButton"
        Me.RptRevButton.Size = New System.Drawing.Size(65, 23)
        Me.RptRevButton.Text = "Reverse"
        Me.RptRevButton.UseVisualStyleBackColor = False
        '
        'FmCallingGroupBox
        '
        Me.FmCallingGroupBox.Controls.Add(Me.FmButton0)
        Me.FmCallingGroupBox.Location = New System.Drawing.Point(770, 19)
        Me.FmCallingGroupBox.Name = "FmCallingGroupBox"
        Me.FmCallingGroupBox.Size = New System.Drawing.Size(170, 52)
        Me.FmCallingGroupBox.Text = "Calling"
        '
        'FmButton0
        '
        Me.FmButton0.BackColor = System.Drawing.Color.White
        Me.FmButton0.Location = New System.Drawing.Point(6, 19)
        Me.FmButton0.Name = "FmButton0"
        Me.FmButton0.Size = New System.Drawing.Size(60, 23)
        Me.FmButton0.Text = "29.600"
        Me.FmButton0.UseVisualStyleBackColor = False
        '
        'RptGroupBox2
        '
        Me.RptGroupBox2.Controls.Add(Me.FmRptButton14a)
        Me.RptGroupBox2.Controls.Add(Me.FmRptButton13a)
        Me.RptGroupBox2.Controls.Add(Me.FmRptButton12a)
        Me.RptGroupBox2.Controls.Add(Me.FmRptButton11a)
        Me.RptGroupBox2.Controls.Add(Me.FmRptButton14)
        Me.RptGroupBox2.Controls.Add(Me.FmRptButton13)
        Me.RptGroupBox2.Controls.Add(Me.FmRptButton12)
        Me.RptGroupBox2.Controls.Add(Me.FmRptButton11)
        Me.RptGroupBox2.Location = New System.Drawing.Point(948, 19)
        Me.RptGroupBox2.Name = "RptGroupBox2"
        Me.RptGroupBox2.Size = New System.Drawing.Size(170, 139)
        Me.RptGroupBox2.Text = "Repeaters"
        '
        'FmRptButton14a
        '
        Me.FmRptButton14a.BackColor = System.Drawing.Color.White
        Me.FmRptButton14a.Location = New System.Drawing.Point(6, 19)
        Me.FmRptButton14a.Name = "FmRptButton14a"
        Me.FmRptButton14a.Size = New System.Drawing.Size(60, 23)
        Me.FmRptButton14a.Text = "R 14a"
        Me.FmRptButton14a.UseVisualStyleBackColor = False
        '
        'FmRptButton13a
        '
        Me.FmRptButton13a.BackColor = System.Drawing.Color.White
        Me.FmRptButton13a.Location = New System.Drawing.Point(74, 19)
        Me.FmRptButton13a.Name = "FmRptButton13a"
        Me.FmRptButton13a.Size = New System.Drawing.Size(60, 23)
        Me.FmRptButton13a.Text = "R 13a"
        Me.FmRptButton13a.UseVisualStyleBackColor = False
        '
        'FmRptButton12a
        '
        Me.FmRptButton12a.BackColor = System.Drawing.Color.White
        Me.FmRptButton12a.Location = New System.Drawing.Point(6, 48)
        Me.FmRptButton12a.Name = "FmRptButton12a"
        Me.FmRptButton12a.Size = New System.Drawing.Size(60, 23)
        Me.FmRptButton12a.Text = "R 12a"
        Me.FmRptButton12a.UseVisualStyleBackColor = False
        '
        'FmRptButton11a
        '
        Me.FmRptButton11a.BackColor = System.Drawing.Color.White
        Me.FmRptButton11a.Location = New System.Drawing.Point(74, 48)
        Me.FmRptButton11a.Name = "FmRptButton11a"
        Me.FmRptButton11a.Size = New System.Drawing.Size(60, 23)
        Me.FmRptButton11a.Text = "R 11a"
        Me.FmRptButton11a.UseVisualStyleBackColor = False
        '
        'FmRptButton14
        '
        Me.FmRptButton14.BackColor = System.Drawing.Color.White
        Me.FmRptButton14.Location = New System.Drawing.Point(6, 77)
        Me.FmRptButton14.Name = "FmRptButton14"
        Me.FmRptButton14.Size = New System.Drawing.Size(60, 23)
        Me.FmRptButton14.Text = "R 14"
        Me.FmRptButton14.UseVisualStyleBackColor = False
        '
        'FmRptButton13
        '
        Me.FmRptButton13.BackColor = System.Drawing.Color.White
        Me.FmRptButton13.Location = New System.Drawing.Point(74, 77)
        Me.FmRptButton13.Name = "FmRptButton13"
        Me.FmRptButton13.Size = New System.Drawing.Size(60, 23)
        Me.FmRptButton13.Text = "R 13"
        Me.FmRptButton13.UseVisualStyleBackColor = False
        '
        'FmRptButton12
        '
        Me.FmRptButton12.BackColor = System.Drawing.Color.White
        Me.FmRptButton12.Location = New System.Drawing.Point(6, 106)
        Me.FmRptButton12.Name = "FmRptButton12"
        Me.FmRptButton12.Size = New System.Drawing.Size(60, 23)
        Me.FmRptButton12.Text = "R 12"
        Me.FmRptButton12.UseVisualStyleBackColor = False
        '
        'FmRptButton11
        '
        Me.FmRptButton11.BackColor = System.Drawing.Color.White
        Me.FmRptButton11.Location = New System.Drawing.Point(74, 106)
        Me.FmRptButton11.Name = "FmRptButton11"
        Me.FmRptButton11.Size = New System.Drawing.Size(60, 23)
        Me.FmRptButton11.Text = "R 11"
        Me.FmRptButton11.UseVisualStyleBackColor = False
        '
        'FmStatusGroupBox
        '
        Me.FmStatusGroupBox.Controls.Add(Me.FmLabel6)
        Me.FmStatusGroupBox.Controls.Add(Me.FmLabel8)
        Me.FmStatusGroupBox.Controls.Add(Me.FmLabel7)
        Me.FmStatusGroupBox.Controls.Add(Me.FmLabel5)
        Me.FmStatusGroupBox.Controls.Add(Me.FmLabel4)
        Me.FmStatusGroupBox.Controls.Add(Me.FmLabel3)
        Me.FmStatusGroupBox.Controls.Add(Me.FmLabel2)
        Me.FmStatusGroupBox.Controls.Add(Me.FmLabel1)
        Me.FmStatusGroupBox.Controls.Add(Me.Panel1)
        Me.FmStatusGroupBox.Location = New System.Drawing.Point(592, 77)
        Me.FmStatusGroupBox.Name = "FmStatusGroupBox"
        Me.FmStatusGroupBox.Size = New System.Drawing.Size(191, 195)
        Me.FmStatusGroupBox.Text = "Status"
        '
        'FmLabel6
        '
        Me.FmLabel6.AutoSize = True
        Me.FmLabel6.BackColor = System.Drawing.Color.Black
        Me.FmLabel6.ForeColor = System.Drawing.Color.Lavender
        Me.FmLabel6.Location = New System.Drawing.Point(10, 123)
        Me.FmLabel6.Name = "FmLabel6"
        Me.FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
        '
        'FmLabel8
        '
        Me.FmLabel8.AutoSize = True
        Me.FmLabel8.BackColor = System.Drawing.Color.Black
        Me.FmLabel8.ForeColor = System.Drawing.Color.Lavender
        Me.FmLabel8.Location = New System.Drawing.Point(10, 163)
        Me.FmLabel8.Name = "FmLabel8"
        Me.FmLabel8.Text = "SQL : "
        '
        'FmLabel7
        '
        Me.FmLabel7.AutoSize = True
        Me.FmLabel7.BackColor = System.Drawing.Color.Black
        Me.FmLabel7.ForeColor = System.Drawing.Color.Lavender
        Me.FmLabel7.Location = New System.Drawing.Point(10, 143)
        Me.FmLabel7.Name = "FmLabel7"
        Me.FmLabel7.Text = "DEV : "
        '
        'FmLabel5
        '
        Me.FmLabel5.AutoSize = True
        Me.FmLabel5.BackColor = System.Drawing.Color.Black
        Me.FmLabel5.ForeColor = System.Drawing.Color.Lavender
        Me.FmLabel5.Location = New System.Drawing.Point(10, 103)
        Me.FmLabel5.Name = "FmLabel5"
        Me.FmLabel5.Text = "TONE : "
        '
        'FmLabel4
        '
        Me.FmLabel4.AutoSize = True
        Me.FmLabel4.BackColor = System.Drawing.Color.Black
        Me.FmLabel4.ForeColor = System.Drawing.Color.Lavender
        Me.FmLabel4.Location = New System.Drawing.Point(10, 83)
        Me.FmLabel4.Name = "FmLabel4"
        Me.FmLabel4.Text = "SHIFT : Simplex"
        '
        'FmLabel3
        '
        Me.FmLabel3.AutoSize = True
        Me.FmLabel3.BackColor = System.Drawing.Color.Black
        Me.FmLabel3.ForeColor = System.Drawing.Color.Lavender
        Me.FmLabel3.Location = New System.Drawing.Point(10, 63)
        Me.FmLabel3.Name = "FmLabel3"
        Me.FmLabel3.Text = "OFFSET : 0"
        '
        'FmLabel2
        '
        Me.FmLabel2.AutoSize = True
        Me.FmLabel2.BackColor = System.Drawing.Color.Black
        Me.FmLabel2.ForeColor = System.Drawing.Color.Lavender
        Me.FmLabel2.Location = New System.Drawing.Point(10, 43)
        Me.FmLabel2.Name = "FmLabel2"
        Me.FmLabel2.Text = "TX : 29.600 Mhz"
        '
        'FmLabel1
        '
        Me.FmLabel1.AutoSize = True
        Me.FmLabel1.BackColor = System.Drawing.Color.Black
        Me.FmLabel1.ForeColor = System.Drawing.Color.Lavender
        Me.FmLabel1.Location = New System.Drawing.Point(10, 23)
        Me.FmLabel1.Name = "FmLabel1"
        Me.FmLabel1.Text = "RX : 29.600 Mhz"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(6, 19)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(179, 168)
        '
        'FmDevGroupBox
        '
        Me.FmDevGroupBox.Controls.Add(Me.FmDevTrackBar)
        Me.FmDevGroupBox.Location = New System.Drawing.Point(6, 144)
        Me.FmDevGroupBox.Name = "FmDevGroupBox"
        Me.FmDevGroupBox.Size = New System.Drawing.Size(172, 74)
        Me.FmDevGroupBox.Text = "Deviation"
        '
        'FmDevTrackBar
        '
        Me.FmDevTrackBar.Maximum = 100
        Me.FmDevTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.FmDevTrackBar.Location = New System.Drawing.Point(6, 19)
        Me.FmDevTrackBar.Name = "FmDevTrackBar"
        Me.FmDevTrackBar.Size = New System.Drawing.Size(160, 45)
        '
        'CtcssGroupBox
        '
        Me.CtcssGroupBox.Controls.Add(Me.ToneEncRadioButton)
        Me.CtcssGroupBox.Controls.Add(Me.ToneEncDecRadioButton)
        Me.CtcssGroupBox.Controls.Add(Me.ToneOffRadioButton)
        Me.CtcssGroupBox.Controls.Add(Me.ToneListBox)
        Me.CtcssGroupBox.Controls.Add(Me.ToneButton1)
        Me.CtcssGroupBox.Location = New System.Drawing.Point(790, 164)
        Me.CtcssGroupBox.Name = "CtcssGroupBox"
        Me.CtcssGroupBox.Size = New System.Drawing.Size(170, 179)
        Me.CtcssGroupBox.Text = "CTCSS"
        '
        'ToneEncRadioButton
        '
        Me.ToneEncRadioButton.Location = New System.Drawing.Point(6, 19)
        Me.ToneEncRadioButton.Name = "ToneEncRadioButton"
        Me.ToneEncRadioButton.Size = New System.Drawing.Size(45, 20)
        Me.ToneEncRadioButton.Text = "Enc"
        '
        'ToneEncDecRadioButton
        '
        Me.ToneEncDecRadioButton.Location = New System.Drawing.Point(58, 19)
        Me.ToneEncDecRadioButton.Name = "ToneEncDecRadioButton"
        Me.ToneEncDecRadioButton.Size = New System.Drawing.Size(73, 20)
        Me.ToneEncDecRadioButton.Text = "Enc/Dec"
        '
        'ToneOffRadioButton
        '
        Me.ToneOffRadioButton.Location = New System.Drawing.Point(6, 45)
        Me.ToneOffRadioButton.Name = "ToneOffRadioButton"
        Me.ToneOffRadioButton.Size = New System.Drawing.Size(45, 20)
        Me.ToneOffRadioButton.Text = "Off"
        '
        'ToneListBox
        '
        Me.ToneListBox.FormattingEnabled = True
        Me.ToneListBox.Items.AddRange(New Object() {"67.0", "69.3", "71.9", "74.4", "77.0", "79.7", "82.5", "85.4", "88.5", "91.5", "94.8", "97.4", "100.0", "103.5", "107.2", "110.9", "114.8", "118.8", "123.0", "127.3", "131.8", "136.5", "141.3", "146.2", "151.4", "156.7", "159.8", "162.2", "165.5", "167.9", "171.3", "173.8", "177.3", "179.9", "183.5", "186.2", "189.9", "192.8", "196.6", "199.5", "203.5", "206.5", "210.7", "218.1", "225.7", "229.1", "233.6", "241.8", "250.3", "254.1"})
        Me.ToneListBox.Location = New System.Drawing.Point(58, 45)
        Me.ToneListBox.Name = "ToneListBox"
        Me.ToneListBox.Size = New System.Drawing.Size(80, 95)
        '
        'SquelchGroupBox
        '
        Me.SquelchGroupBox.Controls.Add(Me.SquelchTrackBar)
        Me.SquelchGroupBox.Location = New System.Drawing.Point(968, 164)
        Me.SquelchGroupBox.Name = "SquelchGroupBox"
        Me.SquelchGroupBox.Size = New System.Drawing.Size(172, 74)
        Me.SquelchGroupBox.Text = "Squelch"
        '
        'SquelchTrackBar
        '
        Me.SquelchTrackBar.Maximum = 255
        Me.SquelchTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.SquelchTrackBar.Location = New System.Drawing.Point(6, 19)
        Me.SquelchTrackBar.Name = "SquelchTrackBar"
        Me.SquelchTrackBar.Size = New System.Drawing.Size(160, 45)
        '
        'ShiftGroupBox
        '
        Me.ShiftGroupBox.Controls.Add(Me.ShiftHzLabel)
        Me.ShiftGroupBox.Controls.Add(Me.ShiftHzTrackBar)
        Me.ShiftGroupBox.Controls.Add(Me.RevShfCheckBox)
        Me.ShiftGroupBox.Controls.Add(Me.SimShfCheckBox)
        Me.ShiftGroupBox.Controls.Add(Me.NorShfCheckBox)
        Me.ShiftGroupBox.Location = New System.Drawing.Point(6, 224)
        Me.ShiftGroupBox.Name = "ShiftGroupBox"
        Me.ShiftGroupBox.Size = New System.Drawing.Size(200, 100)
        Me.ShiftGroupBox.Text = "Shift"
        '
        'ShiftHzLabel
        '
        Me.ShiftHzLabel.AutoSize = True
        Me.ShiftHzLabel.Location = New System.Drawing.Point(130, 25)
        Me.ShiftHzLabel.Name = "ShiftHzLabel"
        Me.ShiftHzLabel.Text = "0"
        '
        'ShiftHzTrackBar
        '
        Me.ShiftHzTrackBar.Maximum = 100
        Me.ShiftHzTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ShiftHzTrackBar.Location = New System.Drawing.Point(6, 19)
        Me.ShiftHzTrackBar.Name = "ShiftHzTrackBar"
        Me.ShiftHzTrackBar.Size = New System.Drawing.Size(120, 45)
        '
        'RevShfCheckBox
        '
        Me.RevShfCheckBox.Location = New System.Drawing.Point(6, 70)
        Me.RevShfCheckBox.Name = "RevShfCheckBox"
        Me.RevShfCheckBox.Size = New System.Drawing.Size(31, 20)
        Me.RevShfCheckBox.Text = "+"
        '
        'SimShfCheckBox
        '
        Me.SimShfCheckBox.Location = New System.Drawing.Point(44, 70)
        Me.SimShfCheckBox.Name = "SimShfCheckBox"
        Me.SimShfCheckBox.Size = New System.Drawing.Size(73, 20)
        Me.SimShfCheckBox.Text = "Simplex"
        '
        'NorShfCheckBox
        '
        Me.NorShfCheckBox.Location = New System.Drawing.Point(124, 70)
        Me.NorShfCheckBox.Name = "NorShfCheckBox"
        Me.NorShfCheckBox.Size = New System.Drawing.Size(31, 20)
        Me.NorShfCheckBox.Text = "-"
        '
        'RptGroupBox
        '
        Me.RptGroupBox.Controls.Add(Me.FmPrpButton4)
        Me.RptGroupBox.Controls.Add(Me.FmPrpButton3)
        Me.RptGroupBox.Controls.Add(Me.FmPrpButton2)
        Me.RptGroupBox.Controls.Add(Me.FmPrpButton1)
        Me.RptGroupBox.Location = New System.Drawing.Point(968, 244)
        Me.RptGroupBox.Name = "RptGroupBox"
        Me.RptGroupBox.Size = New System.Drawing.Size(170, 81)
        Me.RptGroupBox.Text = "Repeater offset"
        '
        'FmPrpButton4
        '
        Me.FmPrpButton4.BackColor = System.Drawing.Color.White
        Me.FmPrpButton4.Location = New System.Drawing.Point(6, 19)
        Me.FmPrpButton4.Name = "FmPrpButton4"
        Me.FmPrpButton4.Size = New System.Drawing.Size(60, 23)
        Me.FmPrpButton4.Text = "RPT 4"
        Me.FmPrpButton4.UseVisualStyleBackColor = False
        '
        'FmPrpButton3
        '
        Me.FmPrpButton3.BackColor = System.Drawing.Color.White
        Me.FmPrpButton3.Location = New System.Drawing.Point(74, 19)
        Me.FmPrpButton3.Name = "FmPrpButton3"
        Me.FmPrpButton3.Size = New System.Drawing.Size(60, 23)
        Me.FmPrpButton3.Text = "RPT 3"
        Me.FmPrpButton3.UseVisualStyleBackColor = False
        '
        'FmPrpButton2
        '
        Me.FmPrpButton2.BackColor = System.Drawing.Color.White
        Me.FmPrpButton2.Location = New System.Drawing.Point(6, 48)
        Me.FmPrpButton2.Name = "FmPrpButton2"
        Me.FmPrpButton2.Size = New System.Drawing.Size(60, 23)
        Me.FmPrpButton2.Text = "RPT 2"
        Me.FmPrpButton2.UseVisualStyleBackColor = False
        '
        'FmPrpButton1
        '
        Me.FmPrpButton1.BackColor = System.Drawing.Color.White
        Me.FmPrpButton1.Location = New System.Drawing.Point(74, 48)
        Me.FmPrpButton1.Name = "FmPrpButton1"
        Me.FmPrpButton1.Size = New System.Drawing.Size(60, 23)
        Me.FmPrpButton1.Text = "RPT 1"
        Me.FmPrpButton1.UseVisualStyleBackColor = False
        '
        'SimplexGroupBox
        '
        Me.SimplexGroupBox.Controls.Add(Me.FmButton1)
        Me.SimplexGroupBox.Controls.Add(Me.FmButton9)
        Me.SimplexGroupBox.Controls.Add(Me.FmButton2)
        Me.SimplexGroupBox.Controls.Add(Me.FmButton8)
        Me.SimplexGroupBox.Controls.Add(Me.FmButton3)
        Me.SimplexGroupBox.Controls.Add(Me.FmButton7)
        Me.SimplexGroupBox.Controls.Add(Me.FmButton4)
        Me.SimplexGroupBox.Controls.Add(Me.FmButton6)
        Me.SimplexGroupBox.Controls.Add(Me.FmButton5)
        Me.SimplexGroupBox.Location = New System.Drawing.Point(214, 270)
        Me.SimplexGroupBox.Name = "SimplexGroupBox"
        Me.SimplexGroupBox.Size = New System.Drawing.Size(170, 168)
        Me.SimplexGroupBox.Text = "Simplex"
        '
        'FmButton1
        '
        Me.FmButton1.BackColor = System.Drawing.Color.White
        Me.FmButton1.Location = New System.Drawing.Point(6, 19)
        Me.FmButton1.Name = "FmButton1"
        Me.FmButton1.Size = New System.Drawing.Size(60, 23)
        Me.FmButton1.Text = "29.520"
        Me.FmButton1.UseVisualStyleBackColor = False
        '
        'FmButton9
        '
        Me.FmButton9.BackColor = System.Drawing.Color.White
        Me.FmButton9.Location = New System.Drawing.Point(6, 135)
        Me.FmButton9.Name = "FmButton9"
        Me.FmButton9.Size = New System.Drawing.Size(60, 23)
        Me.FmButton9.Text = "29.650"
        Me.FmButton9.UseVisualStyleBackColor = False
        '
        'FmButton2
        '
        Me.FmButton2.BackColor = System.Drawing.Color.White
        Me.FmButton2.Location = New System.Drawing.Point(74, 19)
        Me.FmButton2.Name = "FmButton2"
        Me.FmButton2.Size = New System.Drawing.Size(60, 23)
        Me.FmButton2.Text = "29.530"
        Me.FmButton2.UseVisualStyleBackColor = False
        '
        'FmButton8
        '
        Me.FmButton8.BackColor = System.Drawing.Color.White
        Me.FmButton8.Location = New System.Drawing.Point(74, 106)
        Me.FmButton8.Name = "FmButton8"
        Me.FmButton8.Size = New System.Drawing.Size(60, 23)
        Me.FmButton8.Text = "29.640"
        Me.FmButton8.UseVisualStyleBackColor = False
        '
        'FmButton3
        '
        Me.FmButton3.BackColor = System.Drawing.Color.White
        Me.FmButton3.Location = New System.Drawing.Point(6, 48)
        Me.FmButton3.Name = "FmButton3"
        Me.FmButton3.Size = New System.Drawing.Size(60, 23)
        Me.FmButton3.Text = "29.540"
        Me.FmButton3.UseVisualStyleBackColor = False
        '
        'FmButton7
        '
        Me.FmButton7.BackColor = System.Drawing.Color.White
        Me.FmButton7.Location = New System.Drawing.Point(6, 106)
        Me.FmButton7.Name = "FmButton7"
        Me.FmButton7.Size = New System.Drawing.Size(60, 23)
        Me.FmButton7.Text = "29.630"
        Me.FmButton7.UseVisualStyleBackColor = False
        '
        'FmButton4
        '
        Me.FmButton4.BackColor = System.Drawing.Color.White
        Me.FmButton4.Location = New System.Drawing.Point(74, 48)
        Me.FmButton4.Name = "FmButton4"
        Me.FmButton4.Size = New System.Drawing.Size(60, 23)
        Me.FmButton4.Text = "29.550"
        Me.FmButton4.UseVisualStyleBackColor = False
        '
        'FmButton6
        '
        Me.FmButton6.BackColor = System.Drawing.Color.White
        Me.FmButton6.Location = New System.Drawing.Point(74, 77)
        Me.FmButton6.Name = "FmButton6"
        Me.FmButton6.Size = New System.Drawing.Size(60, 23)
        Me.FmButton6.Text = "29.620"
        Me.FmButton6.UseVisualStyleBackColor = False
        '
        'FmButton5
        '
        Me.FmButton5.BackColor = System.Drawing.Color.White
        Me.FmButton5.Location = New System.Drawing.Point(6, 77)
        Me.FmButton5.Name = "FmButton5"
        Me.FmButton5.Size = New System.Drawing.Size(60, 23)
        Me.FmButton5.Text = "29.610"
        Me.FmButton5.UseVisualStyleBackColor = False
        '
        'TabPage12
        '
        Me.TabPage12.AutoScroll = True
        Me.TabPage12.Controls.Add(Me.SwrGotoGroupBox)
        Me.TabPage12.Controls.Add(Me.SwrFreqGroupBox)
        Me.TabPage12.Controls.Add(Me.SwrSpeedGroupBox)
        Me.TabPage12.Controls.Add(Me.SwrAtuGroupBox)
        Me.TabPage12.Controls.Add(Me.TraceAGroupBox)
        Me.TabPage12.Controls.Add(Me.SwrTxModeGroupBox)
        Me.TabPage12.Controls.Add(Me.StartSwrGroupBox)
        Me.TabPage12.Controls.Add(Me.SwrBandsGroupBox)
        Me.TabPage12.Controls.Add(Me.SwrPowerGroupBox)
        Me.TabPage12.Controls.Add(Me.TraceBGroupBox)
        Me.TabPage12.Controls.Add(Me.SwrGraphControl)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Text = "SWR sweep"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'SwrGotoGroupBox
        '
        Me.SwrGotoGroupBox.Controls.Add(Me.GotoEndButton)
        Me.SwrGotoGroupBox.Controls.Add(Me.GotoStartButton)
        Me.SwrGotoGroupBox.Location = New System.Drawing.Point(6, 19)
        Me.SwrGotoGroupBox.Name = "SwrGotoGroupBox"
        Me.SwrGotoGroupBox.Size = New System.Drawing.Size(170, 52)
        Me.SwrGotoGroupBox.Text = "Go to"
        '
        'GotoEndButton
        '
        Me.GotoEndButton.BackColor = System.Drawing.Color.White
        Me.GotoEndButton.Location = New System.Drawing.Point(6, 19)
        Me.GotoEndButton.Name = "GotoEndButton"
        Me.GotoEndButton.Size = New System.Drawing.Size(60, 23)
        Me.GotoEndButton.Text = "End"
        Me.GotoEndButton.UseVisualStyleBackColor = False
        '
        'GotoStartButton
        '
        Me.GotoStartButton.BackColor = System.Drawing.Color.White
        Me.GotoStartButton.Location = New System.Drawing.Point(74, 19)
        Me.GotoStartButton.Name = "GotoStartButton"
        Me.GotoStartButton.Size = New System.Drawing.Size(60, 23)
        Me.GotoStartButton.Text = "Start"
        Me.GotoStartButton.UseVisualStyleBackColor = False
        '
        'SwrFreqGroupBox
        '
        Me.SwrFreqGroupBox.Controls.Add(Me.SwrBandLabel)
        Me.SwrFreqGroupBox.Location = New System.Drawing.Point(184, 19)
        Me.SwrFreqGroupBox.Name = "SwrFreqGroupBox"
        Me.SwrFreqGroupBox.Size = New System.Drawing.Size(170, 44)
        Me.SwrFreqGroupBox.Text = "Band"
        '
        'SwrBandLabel
        '
        Me.SwrBandLabel.AutoSize = True
        Me.SwrBandLabel.Location = New System.Drawing.Point(6, 19)
        Me.SwrBandLabel.Name = "SwrBandLabel"
        Me.SwrBandLabel.Text = "14 MHz"
        '
        'SwrSpeedGroupBox
        '
        Me.SwrSpeedGroupBox.Controls.Add(Me.SwrSlowButton)
        Me.SwrSpeedGroupBox.Controls.Add(Me.SwrMidButton)
        Me.SwrSpeedGroupBox.Controls.Add(Me.SwrFastButton)
        Me.SwrSpeedGroupBox.Location = New System.Drawing.Point(362, 19)
        Me.SwrSpeedGroupBox.Name = "SwrSpeedGroupBox"
        Me.SwrSpeedGroupBox.Size = New System.Drawing.Size(170, 81)
        Me.SwrSpeedGroupBox.Text = "Speed"
        '
        'SwrSlowButton
        '
        Me.SwrSlowButton.BackColor = System.Drawing.Color.White
        Me.SwrSlowButton.Location = New System.Drawing.Point(6, 19)
        Me.SwrSlowButton.Name = "SwrSlowButton"
        Me.SwrSlowButton.Size = New System.Drawing.Size(60, 23)
        Me.SwrSlowButton.Text = "Slow"
        Me.SwrSlowButton.UseVisualStyleBackColor = False
        '
        'SwrMidButton
        '
        Me.SwrMidButton.BackColor = System.Drawing.Color.LightBlue
        Me.SwrMidButton.Location = New System.Drawing.Point(74, 19)
        Me.SwrMidButton.Name = "SwrMidButton"
        Me.SwrMidButton.Size = New System.Drawing.Size(60, 23)
        Me.SwrMidButton.Text = "Mid"
        Me.SwrMidButton.UseVisualStyleBackColor = False
        '
        'SwrFastButton
        '
        Me.SwrFastButton.BackColor = System.Drawing.Color.White
        Me.SwrFastButton.Location = New System.Drawing.Point(6, 48)
        Me.SwrFastButton.Name = "SwrFastButton"
        Me.SwrFastButton.Size = New System.Drawing.Size(60, 23)
        Me.SwrFastButton.Text = "Fast"
        Me.SwrFastButton.UseVisualStyleBackColor = False
        '
        'SwrAtuGroupBox
        '
        Me.SwrAtuGroupBox.Controls.Add(Me.SwrTuneButton)
        Me.SwrAtuGroupBox.Controls.Add(Me.SwrAtuButton)
        Me.SwrAtuGroupBox.Location = New System.Drawing.Point(540, 19)
        Me.SwrAtuGroupBox.Name = "SwrAtuGroupBox"
        Me.SwrAtuGroupBox.Size = New System.Drawing.Size(170, 52)
        Me.SwrAtuGroupBox.Text = "ATU"
        '
        'SwrTuneButton
        '
        Me.SwrTuneButton.BackColor = System.Drawing.Color.White
        Me.SwrTuneButton.Location = New System.Drawing.Point(6, 19)
        Me.SwrTuneButton.Name = "SwrTuneButton"
        Me.SwrTuneButton.Size = New System.Drawing.Size(60, 23)
        Me.SwrTuneButton.Text = "Tune"
        Me.SwrTuneButton.UseVisualStyleBackColor = False
        '
        'SwrAtuButton
        '
        Me.SwrAtuButton.BackColor = System.Drawing.Color.White
        Me.SwrAtuButton.Location = New System.Drawing.Point(74, 19)
        Me.SwrAtuButton.Name = "SwrAtuButton"
        Me.SwrAtuButton.Size = New System.Drawing.Size(60, 23)
        Me.SwrAtuButton.Text = "ATU"
        Me.SwrAtuButton.UseVisualStyleBackColor = False
        '
        'TraceAGroupBox
        '
        Me.TraceAGroupBox.Controls.Add(Me.SwrPlotButtonA)
        Me.TraceAGroupBox.Controls.Add(Me.PoPlotButtonA)
        Me.TraceAGroupBox.Controls.Add(Me.VdPlotButtonA)
        Me.TraceAGroupBox.Controls.Add(Me.IdPlotButtonA)
        Me.TraceAGroupBox.Location = New System.Drawing.Point(718, 19)
        Me.TraceAGroupBox.Name = "TraceAGroupBox"
        Me.TraceAGroupBox.Size = New System.Drawing.Size(170, 81)
        Me.TraceAGroupBox.Text = "Trace A"
        '
        'SwrPlotButtonA
        '
        Me.SwrPlotButtonA.BackColor = System.Drawing.Color.OrangeRed
        Me.SwrPlotButtonA.Location = New System.Drawing.Point(6, 19)
        Me.SwrPlotButtonA.Name = "SwrPlotButtonA"
        Me.SwrPlotButtonA.Size = New System.Drawing.Size(60, 23)
        Me.SwrPlotButtonA.Text = "SWR"
        Me.SwrPlotButtonA.UseVisualStyleBackColor = False
        '
        'PoPlotButtonA
        '
        Me.PoPlotButtonA.BackColor = System.Drawing.Color.White
        Me.PoPlotButtonA.Location = New System.Drawing.Point(74, 19)
        Me.PoPlotButtonA.Name = "PoPlotButtonA"
        Me.PoPlotButtonA.Size = New System.Drawing.Size(60, 23)
        Me.PoPlotButtonA.Text = "PO"
        Me.PoPlotButtonA.UseVisualStyleBackColor = False
        '
        'VdPlotButtonA
        '
        Me.VdPlotButtonA.BackColor = System.Drawing.Color.White
        Me.VdPlotButtonA.Location = New System.Drawing.Point(6, 48)
        Me.VdPlotButtonA.Name = "VdPlotButtonA"
        Me.VdPlotButtonA.Size = New System.Drawing.Size(60, 23)
        Me.VdPlotButtonA.Text = "VDD"
        Me.VdPlotButtonA.UseVisualStyleBackColor = False
        '
        'IdPlotButtonA
        '
        Me.IdPlotButtonA.BackColor = System.Drawing.Color.White
        Me.IdPlotButtonA.Location = New System.Drawing.Point(74, 48)
        Me.IdPlotButtonA.Name = "IdPlotButtonA"
        Me.IdPlotButtonA.Size = New System.Drawing.Size(60, 23)
        Me.IdPlotButtonA.Text = "ID"
        Me.IdPlotButtonA.UseVisualStyleBackColor = False
        '
        'SwrTxModeGroupBox
        '
        Me.SwrTxModeGroupBox.Controls.Add(Me.CarrierCwButton)
        Me.SwrTxModeGroupBox.Controls.Add(Me.CarrierFmButton)
        Me.SwrTxModeGroupBox.Controls.Add(Me.CarrierRttyButton)
        Me.SwrTxModeGroupBox.Controls.Add(Me.Label14)
        Me.SwrTxModeGroupBox.Location = New System.Drawing.Point(896, 19)
        Me.SwrTxModeGroupBox.Name = "SwrTxModeGroupBox"
        Me.SwrTxModeGroupBox.Size = New System.Drawing.Size(170, 81)
        Me.SwrTxModeGroupBox.Text = "TX mode"
        '
        'CarrierCwButton
        '
        Me.CarrierCwButton.BackColor = System.Drawing.Color.LightBlue
        Me.CarrierCwButton.Location = New System.Drawing.Point(6, 19)
        Me.CarrierCwButton.Name = "CarrierCwButton"
        Me.CarrierCwButton.Size = New System.Drawing.Size(60, 23)
        Me.CarrierCwButton.Text = "CW"
        Me.CarrierCwButton.UseVisualStyleBackColor = False
        '
        'CarrierFmButton
        '
        Me.CarrierFmButton.BackColor = System.Drawing.Color.White
        Me.CarrierFmButton.Location = New System.Drawing.Point(74, 19)
        Me.CarrierFmButton.Name = "CarrierFmButton"
        Me.CarrierFmButton.Size = New System.Drawing.Size(60, 23)
        Me.CarrierFmButton.Text = "FM"
        Me.CarrierFmButton.UseVisualStyleBackColor = False
        '
        'CarrierRttyButton
        '
        Me.CarrierRttyButton.BackColor = System.Drawing.Color.White
        Me.CarrierRttyButton.Location = New System.Drawing.Point(6, 48)
        Me.CarrierRttyButton.Name = "CarrierRttyButton"
        Me.CarrierRttyButton.Size = New System.Drawing.Size(60, 23)
        Me.CarrierRttyButton.Text = "RTTY"
        Me.CarrierRttyButton.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(74, 48)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Carrier"
        '
        'StartSwrGroupBox
        '
        Me.StartSwrGroupBox.Controls.Add(Me.SwrButton)
        Me.StartSwrGroupBox.Controls.Add(Me.StopSwrButton)
        Me.StartSwrGroupBox.Location = New System.Drawing.Point(184, 69)
        Me.StartSwrGroupBox.Name = "StartSwrGroupBox"
        Me.StartSwrGroupBox.Size = New System.Drawing.Size(170, 52)
        Me.StartSwrGroupBox.Text = "Sweep"
        '
        'SwrButton
        '
        Me.SwrButton.BackColor = System.Drawing.Color.White
        Me.SwrButton.Location = New System.Drawing.Point(6, 19)
        Me.SwrButton.Name = "SwrButton"
        Me.SwrButton.Size = New System.Drawing.Size(60, 23)
        Me.SwrButton.Text = "Start"
        Me.SwrButton.UseVisualStyleBackColor = False
        '
        'StopSwrButton
        '
        Me.StopSwrButton.BackColor = System.Drawing.Color.White
        Me.StopSwrButton.Location = New System.Drawing.Point(74, 19)
        Me.StopSwrButton.Name = "StopSwrButton"
        Me.StopSwrButton.Size = New System.Drawing.Size(60, 23)
        Me.StopSwrButton.Text = "Stop"
        Me.StopSwrButton.UseVisualStyleBackColor = False
        '
        'SwrBandsGroupBox
        '
        Me.SwrBandsGroupBox.Controls.Add(Me.SwrBandButton12)
        Me.SwrBandsGroupBox.Controls.Add(Me.SwrBandButton11)
        Me.SwrBandsGroupBox.Controls.Add(Me.SwrBandButton10)
        Me.SwrBandsGroupBox.Controls.Add(Me.SwrBandButton9)
        Me.SwrBandsGroupBox.Controls.Add(Me.SwrBandButton8)
        Me.SwrBandsGroupBox.Controls.Add(Me.SwrBandButton7)
        Me.SwrBandsGroupBox.Controls.Add(Me.SwrBandButton6)
        Me.SwrBandsGroupBox.Controls.Add(Me.SwrBandButton5)
        Me.SwrBandsGroupBox.Controls.Add(Me.SwrBandButton4)
        Me.SwrBandsGroupBox.Controls.Add(Me.SwrBandButton3)
        Me.SwrBandsGroupBox.Controls.Add(Me.SwrBandButton2)
        Me.SwrBandsGroupBox.Controls.Add(Me.SwrBandButton1)
        Me.SwrBandsGroupBox.Location = New System.Drawing.Point(362, 106)
        Me.SwrBandsGroupBox.Name = "SwrBandsGroupBox"
        Me.SwrBandsGroupBox.Size = New System.Drawing.Size(172, 197)
        Me.SwrBandsGroupBox.Text = "Bands"
        '
        'SwrBandButton12
        '
        Me.SwrBandButton12.BackColor = System.Drawing.Color.White
        Me.SwrBandButton12.Location = New System.Drawing.Point(6, 19)
        Me.SwrBandButton12.Name = "SwrBandButton12"
        Me.SwrBandButton12.Size = New System.Drawing.Size(60, 23)
        Me.SwrBandButton12.Text = "50"
        Me.SwrBandButton12.UseVisualStyleBackColor = False
        '
        'SwrBandButton11
        '
        Me.SwrBandButton11.BackColor = System.Drawing.Color.White
        Me.SwrBandButton11.Location = New System.Drawing.Point(74, 19)
        Me.SwrBandButton11.Name = "SwrBandButton11"
        Me.SwrBandButton11.Size = New System.Drawing.Size(60, 23)
        Me.SwrBandButton11.Text = "29.5"
        Me.SwrBandButton11.UseVisualStyleBackColor = False
        '
        'SwrBandButton10
        '
        Me.SwrBandButton10.BackColor = System.Drawing.Color.White
        Me.SwrBandButton10.Location = New System.Drawing.Point(6, 48)
        Me.SwrBandButton10.Name = "SwrBandButton10"
        Me.SwrBandButton10.Size = New System.Drawing.Size(60, 23)
        Me.SwrBandButton10.Text = "29"
        Me.SwrBandButton10.UseVisualStyleBackColor = False
        '
        'SwrBandButton9
        '
        Me.SwrBandButton9.BackColor = System.Drawing.Color.White
        Me.SwrBandButton9.Location = New System.Drawing.Point(74, 48)
        Me.SwrBandButton9.Name = "SwrBandButton9"
        Me.SwrBandButton9.Size = New System.Drawing.Size(60, 23)
        Me.SwrBandButton9.Text = "28"
        Me.SwrBandButton9.UseVisualStyleBackColor = False
        '
        'SwrBandButton8
        '
        Me.SwrBandButton8.BackColor = System.Drawing.Color.White
        Me.SwrBandButton8.Location = New System.Drawing.Point(6, 77)
        Me.SwrBandButton8.Name = "SwrBandButton8"
        Me.SwrBandButton8.Size = New System.Drawing.Size(60, 23)
        Me.SwrBandButton8.Text = "24"
        Me.SwrBandButton8.UseVisualStyleBackColor = False
        '
        'SwrBandButton7
        '
        Me.SwrBandButton7.BackColor = System.Drawing.Color.White
        Me.SwrBandButton7.Location = New System.Drawing.Point(74, 77)
        Me.SwrBandButton7.Name = "SwrBandButton7"
        Me.SwrBandButton7.Size = New System.Drawing.Size(60, 23)
        Me.SwrBandButton7.Text = "21"
        Me.SwrBandButton7.UseVisualStyleBackColor = False
        '
        'SwrBandButton6
        '
        Me.SwrBandButton6.BackColor = System.Drawing.Color.White
        Me.SwrBandButton6.Location = New System.Drawing.Point(6, 106)
        Me.SwrBandButton6.Name = "SwrBandButton6"
        Me.SwrBandButton6.Size = New System.Drawing.Size(60, 23)
        Me.SwrBandButton6.Text = "18"
        Me.SwrBandButton6.UseVisualStyleBackColor = False
        '
        'SwrBandButton5
        '
        Me.SwrBandButton5.BackColor = System.Drawing.Color.White
        Me.SwrBandButton5.Location = New System.Drawing.Point(74, 106)
        Me.SwrBandButton5.Name = "SwrBandButton5"
        Me.SwrBandButton5.Size = New System.Drawing.Size(60, 23)
        Me.SwrBandButton5.Text = "14"
        Me.SwrBandButton5.UseVisualStyleBackColor = False
        '
        'SwrBandButton4
        '
        Me.SwrBandButton4.BackColor = System.Drawing.Color.White
        Me.SwrBandButton4.Location = New System.Drawing.Point(6, 135)
        Me.SwrBandButton4.Name = "SwrBandButton4"
        Me.SwrBandButton4.Size = New System.Drawing.Size(60, 23)
        Me.SwrBandButton4.Text = "10"
        Me.SwrBandButton4.UseVisualStyleBackColor = False
        '
        'SwrBandButton3
        '
        Me.SwrBandButton3.BackColor = System.Drawing.Color.White
        Me.SwrBandButton3.Location = New System.Drawing.Point(74, 135)
        Me.SwrBandButton3.Name = "SwrBandButton3"
        Me.SwrBandButton3.Size = New System.Drawing.Size(60, 23)
        Me.SwrBandButton3.Text = "7"
        Me.SwrBandButton3.UseVisualStyleBackColor = False
        '
        'SwrBandButton2
        '
        Me.SwrBandButton2.BackColor = System.Drawing.Color.White
        Me.SwrBandButton2.Location = New System.Drawing.Point(6, 164)
        Me.SwrBandButton2.Name = "SwrBandButton2"
        Me.SwrBandButton2.Size = New System.Drawing.Size(60, 23)
        Me.SwrBandButton2.Text = "3.5"
        Me.SwrBandButton2.UseVisualStyleBackColor = False
        '
        'SwrBandButton1
        '
        Me.SwrBandButton1.BackColor = System.Drawing.Color.White
        Me.SwrBandButton1.Location = New System.Drawing.Point(74, 164)
        Me.SwrBandButton1.Name = "SwrBandButton1"
        Me.SwrBandButton1.Size = New System.Drawing.Size(60, 23)
        Me.SwrBandButton1.Text = "1.8"
        Me.SwrBandButton1.UseVisualStyleBackColor = False
        '
        'SwrPowerGroupBox
        '
        Me.SwrPowerGroupBox.Controls.Add(Me.MinPwrButton)
        Me.SwrPowerGroupBox.Controls.Add(Me.FullPwrButton)
        Me.SwrPowerGroupBox.Controls.Add(Me.HalfPwrButton)
        Me.SwrPowerGroupBox.Location = New System.Drawing.Point(6, 77)
        Me.SwrPowerGroupBox.Name = "SwrPowerGroupBox"
        Me.SwrPowerGroupBox.Size = New System.Drawing.Size(170, 81)
        Me.SwrPowerGroupBox.Text = "Power"
        '
        'MinPwrButton
        '
        Me.MinPwrButton.BackColor = System.Drawing.Color.White
        Me.MinPwrButton.Location = New System.Drawing.Point(6, 19)
        Me.MinPwrButton.Name = "MinPwrButton"
        Me.MinPwrButton.Size = New System.Drawing.Size(60, 23)
        Me.MinPwrButton.Text = "Min"
        Me.MinPwrButton.UseVisualStyleBackColor = False
        '
        'FullPwrButton
        '
        Me.FullPwrButton.BackColor = System.Drawing.Color.White
        Me.FullPwrButton.Location = New System.Drawing.Point(74, 19)
        Me.FullPwrButton.Name = "FullPwrButton"
        Me.FullPwrButton.Size = New System.Drawing.Size(60, 23)
        Me.FullPwrButton.Text = "Full"
        Me.FullPwrButton.UseVisualStyleBackColor = False
        '
        'HalfPwrButton
        '
        Me.HalfPwrButton.BackColor = System.Drawing.Color.LimeGreen
        Me.HalfPwrButton.Location = New System.Drawing.Point(6, 48)
        Me.HalfPwrButton.Name = "HalfPwrButton"
        Me.HalfPwrButton.Size = New System.Drawing.Size(60, 23)
        Me.HalfPwrButton.Text = "Half"
        Me.HalfPwrButton.UseVisualStyleBackColor = False
        '
        'TraceBGroupBox
        '
        Me.TraceBGroupBox.Controls.Add(Me.SwrPlotButtonB)
        Me.TraceBGroupBox.Controls.Add(Me.PoPlotButtonB)
        Me.TraceBGroupBox.Controls.Add(Me.VdPlotButtonB)
        Me.TraceBGroupBox.Controls.Add(Me.IdPlotButtonB)
        Me.TraceBGroupBox.Location = New System.Drawing.Point(542, 106)
        Me.TraceBGroupBox.Name = "TraceBGroupBox"
        Me.TraceBGroupBox.Size = New System.Drawing.Size(170, 81)
        Me.TraceBGroupBox.Text = "Trace B"
        '
        'SwrPlotButtonB
        '
        Me.SwrPlotButtonB.BackColor = System.Drawing.Color.White
        Me.SwrPlotButtonB.Location = New System.Drawing.Point(6, 19)
        Me.SwrPlotButtonB.Name = "SwrPlotButtonB"
        Me.SwrPlotButtonB.Size = New System.Drawing.Size(60, 23)
        Me.SwrPlotButtonB.Text = "SWR"
        Me.SwrPlotButtonB.UseVisualStyleBackColor = False
        '
        'PoPlotButtonB
        '
        Me.PoPlotButtonB.BackColor = System.Drawing.Color.LimeGreen
        Me.PoPlotButtonB.Location = New System.Drawing.Point(74, 19)
        Me.PoPlotButtonB.Name = "PoPlotButtonB"
        Me.PoPlotButtonB.Size = New System.Drawing.Size(60, 23)
        Me.PoPlotButtonB.Text = "PO"
        Me.PoPlotButtonB.UseVisualStyleBackColor = False
        '
        'VdPlotButtonB
        '
        Me.VdPlotButtonB.BackColor = System.Drawing.Color.White
        Me.VdPlotButtonB.Location = New System.Drawing.Point(6, 48)
        Me.VdPlotButtonB.Name = "VdPlotButtonB"
        Me.VdPlotButtonB.Size = New System.Drawing.Size(60, 23)
        Me.VdPlotButtonB.Text = "VDD"
        Me.VdPlotButtonB.UseVisualStyleBackColor = False
        '
        'IdPlotButtonB
        '
        Me.IdPlotButtonB.BackColor = System.Drawing.Color.White
        Me.IdPlotButtonB.Location = New System.Drawing.Point(74, 48)
        Me.IdPlotButtonB.Name = "IdPlotButtonB"
        Me.IdPlotButtonB.Size = New System.Drawing.Size(60, 23)
        Me.IdPlotButtonB.Text = "ID"
        Me.IdPlotButtonB.UseVisualStyleBackColor = False
        '
        'SwrGraphControl
        '
        Me.SwrGraphControl.Location = New System.Drawing.Point(6, 309)
        Me.SwrGraphControl.Name = "SwrGraphControl"
        Me.SwrGraphControl.Size = New System.Drawing.Size(700, 330)
        '
        'TabPage13
        '
        Me.TabPage13.AutoScroll = True
        Me.TabPage13.Controls.Add(Me.QuickSplitGroupBox)
        Me.TabPage13.Controls.Add(Me.DialedGroupBox)
        Me.TabPage13.Controls.Add(Me.SwapVfoGroupBox)
        Me.TabPage13.Controls.Add(Me.RxVfoSelGroupBox)
        Me.TabPage13.Controls.Add(Me.TxVfoSelGroupBox)
        Me.TabPage13.Controls.Add(Me.GroupBox34)
        Me.TabPage13.Controls.Add(Me.SixtyMeterGroupBox)
        Me.TabPage13.Controls.Add(Me.HamBandsGroupBox)
        Me.TabPage13.Controls.Add(Me.DialKeypadGroupBox)
        Me.TabPage13.Controls.Add(Me.GroupBox36)
        Me.TabPage13.Controls.Add(Me.GroupBox35)
        Me.TabPage13.Controls.Add(Me.GroupBox37)
        Me.TabPage13.Controls.Add(Me.MainSubVfoGroupBox)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Text = "VFO / memory"
        Me.TabPage13.UseVisualStyleBackColor = True
        '
        'QuickSplitGroupBox
        '
        Me.QuickSplitGroupBox.Controls.Add(Me.SplitLabel)
        Me.QuickSplitGroupBox.Controls.Add(Me.QuickSplitTrackBar)
        Me.QuickSplitGroupBox.Controls.Add(Me.QuickSplitButton)
        Me.QuickSplitGroupBox.Location = New System.Drawing.Point(6, 19)
        Me.QuickSplitGroupBox.Name = "QuickSplitGroupBox"
        Me.QuickSplitGroupBox.Size = New System.Drawing.Size(172, 102)
        Me.QuickSplitGroupBox.Text = "Quick split"
        '
        'SplitLabel
        '
        Me.SplitLabel.AutoSize = True
        Me.SplitLabel.Location = New System.Drawing.Point(120, 25)
        Me.SplitLabel.Name = "SplitLabel"
        Me.SplitLabel.Text = "0"
        '
        'QuickSplitTrackBar
        '
        Me.QuickSplitTrackBar.Maximum = 20
        Me.QuickSplitTrackBar.Minimum = -20
        Me.QuickSplitTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.QuickSplitTrackBar.Location = New System.Drawing.Point(6, 19)
        Me.QuickSplitTrackBar.Name = "QuickSplitTrackBar"
        Me.QuickSplitTrackBar.Size = New System.Drawing.Size(110, 45)
        '
        'QuickSplitButton
        '
        Me.QuickSplitButton.BackColor = System.Drawing.Color.White
        Me.QuickSplitButton.Location = New System.Drawing.Point(6, 70)
        Me.QuickSplitButton.Name = "QuickSplitButton"
        Me.QuickSplitButton.Size = New System.Drawing.Size(60, 23)
        Me.QuickSplitButton.Text = "Split"
        Me.QuickSplitButton.UseVisualStyleBackColor = False
        '
        'DialedGroupBox
        '
        Me.DialedGroupBox.Controls.Add(Me.DialFreqMaskedTextBox)
        Me.DialedGroupBox.Location = New System.Drawing.Point(186, 19)
        Me.DialedGroupBox.Name = "DialedGroupBox"
        Me.DialedGroupBox.Size = New System.Drawing.Size(170, 49)
        Me.DialedGroupBox.Text = "Keypad entry"
        '
        'DialFreqMaskedTextBox
        '
        Me.DialFreqMaskedTextBox.MaxLength = 8
        Me.DialFreqMaskedTextBox.Location = New System.Drawing.Point(6, 19)
        Me.DialFreqMaskedTextBox.Name = "DialFreqMaskedTextBox"
        Me.DialFreqMaskedTextBox.Size = New System.Drawing.Size(140, 20)
        '
        'SwapVfoGroupBox
        '
        Me.SwapVfoGroupBox.Controls.Add(Me.TxWatchButton)
        Me.SwapVfoGroupBox.Location = New System.Drawing.Point(364, 19)
        Me.SwapVfoGroupBox.Name = "SwapVfoGroupBox"
        Me.SwapVfoGroupBox.Size = New System.Drawing.Size(170, 52)
        Me.SwapVfoGroupBox.Text = "TX watch"
        '
        'TxWatchButton
        '
        Me.TxWatchButton.BackColor = System.Drawing.Color.White
        Me.TxWatchButton.Location = New System.Drawing.Point(6, 19)
        Me.TxWatchButton.Name = "TxWatchButton"
        Me.TxWatchButton.Size = New System.Drawing.Size(72, 23)
        Me.TxWatchButton.Text = "TX watch"
        Me.TxWatchButton.UseVisualStyleBackColor = False
        '
        'RxVfoSelGroupBox
        '
        Me.RxVfoSelGroupBox.Controls.Add(Me.VfoARxButton)
        Me.RxVfoSelGroupBox.Controls.Add(Me.VfoBRxButton)
        Me.RxVfoSelGroupBox.Location = New System.Drawing.Point(542, 19)
        Me.RxVfoSelGroupBox.Name = "RxVfoSelGroupBox"
        Me.RxVfoSelGroupBox.Size = New System.Drawing.Size(170, 52)
        Me.RxVfoSelGroupBox.Text = "RX VFO"
        '
        'VfoARxButton
        '
        Me.VfoARxButton.BackColor = System.Drawing.Color.White
        Me.VfoARxButton.Location = New System.Drawing.Point(6, 19)
        Me.VfoARxButton.Name = "VfoARxButton"
        Me.VfoARxButton.Size = New System.Drawing.Size(60, 23)
        Me.VfoARxButton.Text = "A"
        Me.VfoARxButton.UseVisualStyleBackColor = False
        '
        'VfoBRxButton
        '
        Me.VfoBRxButton.BackColor = System.Drawing.Color.White
        Me.VfoBRxButton.Location = New System.Drawing.Point(74, 19)
        Me.VfoBRxButton.Name = "VfoBRxButton"
        Me.VfoBRxButton.Size = New System.Drawing.Size(60, 23)
        Me.VfoBRxButton.Text = "B"
        Me.VfoBRxButton.UseVisualStyleBackColor = False
        '
        'TxVfoSelGroupBox
        '
        Me.TxVfoSelGroupBox.Controls.Add(Me.VfoBTxButton)
        Me.TxVfoSelGroupBox.Controls.Add(Me.VfoATxButton)
        Me.TxVfoSelGroupBox.Location = New System.Drawing.Point(720, 19)
        Me.TxVfoSelGroupBox.Name = "TxVfoSelGroupBox"
        Me.TxVfoSelGroupBox.Size = New System.Drawing.Size(170, 52)
        Me.TxVfoSelGroupBox.Text = "TX VFO"
        '
        'VfoBTxButton
        '
        Me.VfoBTxButton.BackColor = System.Drawing.Color.White
        Me.VfoBTxButton.Location = New System.Drawing.Point(74, 19)
        Me.VfoBTxButton.Name = "VfoBTxButton"
        Me.VfoBTxButton.Size = New System.Drawing.Size(60, 23)
        Me.VfoBTxButton.Text = "B"
        Me.VfoBTxButton.UseVisualStyleBackColor = False
        '
        'VfoATxButton
        '
        Me.VfoATxButton.BackColor = System.Drawing.Color.White
        Me.VfoATxButton.Location = New System.Drawing.Point(6, 19)
        Me.VfoATxButton.Name = "VfoATxButton"
        Me.VfoATxButton.Size = New System.Drawing.Size(60, 23)
        Me.VfoATxButton.Text = "A"
        Me.VfoATxButton.UseVisualStyleBackColor = False
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.AmSwlOnOffCheckBox)
        Me.GroupBox34.Controls.Add(Me.AmSwlComboBox)
        Me.GroupBox34.Controls.Add(Me.BandGenButton)
        Me.GroupBox34.Location = New System.Drawing.Point(898, 19)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(172, 105)
        Me.GroupBox34.Text = "AM broadcast"
        '
        'AmSwlOnOffCheckBox
        '
        Me.AmSwlOnOffCheckBox.Location = New System.Drawing.Point(6, 19)
        Me.AmSwlOnOffCheckBox.Name = "AmSwlOnOffCheckBox"
        Me.AmSwlOnOffCheckBox.Size = New System.Drawing.Size(38, 20)
        Me.AmSwlOnOffCheckBox.Text = "On"
        '
        'AmSwlComboBox
        '
        Me.AmSwlComboBox.Enabled = False
        Me.AmSwlComboBox.FormattingEnabled = True
        Me.AmSwlComboBox.Items.AddRange(New Object() {"150 kHz LW", "530 kHz MW", "2300 kHz 120 m", "3300 kHz 90 m", "3900 kHz 75 m", "4750 kHz 60 m", "5730 kHz 49 m", "7100 kHz 41 m", "9400 kHz 31 m", "11600 kHz 25 m", "13570 kHz 22 m", "15030 kHz 19 m", "17480 kHz 16 m", "18900 kHz 15 m", "21450 kHz 13 m", "25670 kHz 11 m"})
        Me.AmSwlComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AmSwlComboBox.Location = New System.Drawing.Point(6, 45)
        Me.AmSwlComboBox.Name = "AmSwlComboBox"
        Me.AmSwlComboBox.Size = New System.Drawing.Size(160, 21)
        '
        'BandGenButton
        '
        Me.BandGenButton.BackColor = System.Drawing.Color.White
        Me.BandGenButton.Location = New System.Drawing.Point(6, 72)
        Me.BandGenButton.Name = "BandGenButton"
        Me.BandGenButton.Size = New System.Drawing.Size(60, 23)
        Me.BandGenButton.Text = "GEN"
        Me.BandGenButton.UseVisualStyleBackColor = False
        '
        'SixtyMeterGroupBox
        '
        Me.SixtyMeterGroupBox.Controls.Add(Me.SixtyOnOffCheckBox)
        Me.SixtyMeterGroupBox.Controls.Add(Me.SixtyDescriptionTextBox)
        Me.SixtyMeterGroupBox.Controls.Add(Me.SixtyFreqTextBox)
        Me.SixtyMeterGroupBox.Controls.Add(Me.SixtyNumericUpDown)
        Me.SixtyMeterGroupBox.Location = New System.Drawing.Point(6, 264)
        Me.SixtyMeterGroupBox.Name = "SixtyMeterGroupBox"
        Me.SixtyMeterGroupBox.Size = New System.Drawing.Size(342, 127)
        Me.SixtyMeterGroupBox.Text = "60 m channels"
        '
        'SixtyOnOffCheckBox
        '
        Me.SixtyOnOffCheckBox.Location = New System.Drawing.Point(6, 19)
        Me.SixtyOnOffCheckBox.Name = "SixtyOnOffCheckBox"
        Me.SixtyOnOffCheckBox.Size = New System.Drawing.Size(38, 20)
        Me.SixtyOnOffCheckBox.Text = "On"
        '
        'SixtyDescriptionTextBox
        '
        Me.SixtyDescriptionTextBox.Enabled = False
        Me.SixtyDescriptionTextBox.Location = New System.Drawing.Point(6, 45)
        Me.SixtyDescriptionTextBox.Name = "SixtyDescriptionTextBox"
        Me.SixtyDescriptionTextBox.Size = New System.Drawing.Size(330, 20)
        '
        'SixtyFreqTextBox
        '
        Me.SixtyFreqTextBox.Enabled = False
        Me.SixtyFreqTextBox.Location = New System.Drawing.Point(6, 71)
        Me.SixtyFreqTextBox.Name = "SixtyFreqTextBox"
        Me.SixtyFreqTextBox.Size = New System.Drawing.Size(140, 20)
        '
        'SixtyNumericUpDown
        '
        Me.SixtyNumericUpDown.Maximum = New Decimal(New Integer() {17, 0, 0, 0})
        Me.SixtyNumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SixtyNumericUpDown.Location = New System.Drawing.Point(6, 97)
        Me.SixtyNumericUpDown.Name = "SixtyNumericUpDown"
        Me.SixtyNumericUpDown.Size = New System.Drawing.Size(70, 20)
        '
        'HamBandsGroupBox
        '
        Me.HamBandsGroupBox.Controls.Add(Me.BandSelButton10)
        Me.HamBandsGroupBox.Controls.Add(Me.BandSelButton1)
        Me.HamBandsGroupBox.Controls.Add(Me.BandSelButton9)
        Me.HamBandsGroupBox.Controls.Add(Me.BandSelButton2)
        Me.HamBandsGroupBox.Controls.Add(Me.BandSelButton8)
        Me.HamBandsGroupBox.Controls.Add(Me.BandSelButton3)
        Me.HamBandsGroupBox.Controls.Add(Me.BandSelButton7)
        Me.HamBandsGroupBox.Controls.Add(Me.BandSelButton4)
        Me.HamBandsGroupBox.Controls.Add(Me.BandSelButton6)
        Me.HamBandsGroupBox.Controls.Add(Me.BandSelButton5)
        Me.HamBandsGroupBox.Location = New System.Drawing.Point(364, 77)
        Me.HamBandsGroupBox.Name = "HamBandsGroupBox"
        Me.HamBandsGroupBox.Size = New System.Drawing.Size(170, 168)
        Me.HamBandsGroupBox.Text = "Bands"
        '
        'BandSelButton10
        '
        Me.BandSelButton10.BackColor = System.Drawing.Color.White
        Me.BandSelButton10.Location = New System.Drawing.Point(74, 135)
        Me.BandSelButton10.Name = "BandSelButton10"
        Me.BandSelButton10.Size = New System.Drawing.Size(60, 23)
        Me.BandSelButton10.Text = "50"
        Me.BandSelButton10.UseVisualStyleBackColor = False
        '
        'BandSelButton1
        '
        Me.BandSelButton1.BackColor = System.Drawing.Color.White
        Me.BandSelButton1.Location = New System.Drawing.Point(6, 19)
        Me.BandSelButton1.Name = "BandSelButton1"
        Me.BandSelButton1.Size = New System.Drawing.Size(60, 23)
        Me.BandSelButton1.Text = "1.8"
        Me.BandSelButton1.UseVisualStyleBackColor = False
        '
        'BandSelButton9
        '
        Me.BandSelButton9.BackColor = System.Drawing.Color.White
        Me.BandSelButton9.Location = New System.Drawing.Point(6, 135)
        Me.BandSelButton9.Name = "BandSelButton9"
        Me.BandSelButton9.Size = New System.Drawing.Size(60, 23)
        Me.BandSelButton9.Text = "28"
        Me.BandSelButton9.UseVisualStyleBackColor = False
        '
        'BandSelButton2
        '
        Me.BandSelButton2.BackColor = System.Drawing.Color.White
        Me.BandSelButton2.Location = New System.Drawing.Point(74, 19)
        Me.BandSelButton2.Name = "BandSelButton2"
        Me.BandSelButton2.Size = New System.Drawing.Size(60, 23)
        Me.BandSelButton2.Text = "3.5"
        Me.BandSelButton2.UseVisualStyleBackColor = False
        '
        'BandSelButton8
        '
        Me.BandSelButton8.BackColor = System.Drawing.Color.White
        Me.BandSelButton8.Location = New System.Drawing.Point(74, 106)
        Me.BandSelButton8.Name = "BandSelButton8"
        Me.BandSelButton8.Size = New System.Drawing.Size(60, 23)
        Me.BandSelButton8.Text = "24"
        Me.BandSelButton8.UseVisualStyleBackColor = False
        '
        'BandSelButton3
        '
        Me.BandSelButton3.BackColor = System.Drawing.Color.White
        Me.BandSelButton3.Location = New System.Drawing.Point(6, 48)
        Me.BandSelButton3.Name = "BandSelButton3"
        Me.BandSelButton3.Size = New System.Drawing.Size(60, 23)
        Me.BandSelButton3.Text = "7"
        Me.BandSelButton3.UseVisualStyleBackColor = False
        '
        'BandSelButton7
        '
        Me.BandSelButton7.BackColor = System.Drawing.Color.White
        Me.BandSelButton7.Location = New System.Drawing.Point(6, 106)
        Me.BandSelButton7.Name = "BandSelButton7"
        Me.BandSelButton7.Size = New System.Drawing.Size(60, 23)
        Me.BandSelButton7.Text = "21"
        Me.BandSelButton7.UseVisualStyleBackColor = False
        '
        'BandSelButton4
        '
        Me.BandSelButton4.BackColor = System.Drawing.Color.White
        Me.BandSelButton4.Location = New System.Drawing.Point(74, 48)
        Me.BandSelButton4.Name = "BandSelButton4"
        Me.BandSelButton4.Size = New System.Drawing.Size(60, 23)
        Me.BandSelButton4.Text = "10"
        Me.BandSelButton4.UseVisualStyleBackColor = False
        '
        'BandSelButton6
        '
        Me.BandSelButton6.BackColor = System.Drawing.Color.White
        Me.BandSelButton6.Location = New System.Drawing.Point(74, 77)
        Me.BandSelButton6.Name = "BandSelButton6"
        Me.BandSelButton6.Size = New System.Drawing.Size(60, 23)
        Me.BandSelButton6.Text = "18"
        Me.BandSelButton6.UseVisualStyleBackColor = False
        '
        'BandSelButton5
        '
        Me.BandSelButton5.BackColor = System.Drawing.Color.White
        Me.BandSelButton5.Location = New System.Drawing.Point(6, 77)
        Me.BandSelButton5.Name = "BandSelButton5"
        Me.BandSelButton5.Size = New System.Drawing.Size(60, 23)
        Me.BandSelButton5.Text = "14"
        Me.BandSelButton5.UseVisualStyleBackColor = False
        '
        'DialKeypadGroupBox
        '
        Me.DialKeypadGroupBox.Controls.Add(Me.DialButtonB)
        Me.DialKeypadGroupBox.Controls.Add(Me.DialButtonA)
        Me.DialKeypadGroupBox.Controls.Add(Me.DialButtonBkspc)
        Me.DialKeypadGroupBox.Controls.Add(Me.DialButton0)
        Me.DialKeypadGroupBox.Controls.Add(Me.DialButtonEnt)
        Me.DialKeypadGroupBox.Controls.Add(Me.DialButtonClr)
        Me.DialKeypadGroupBox.Controls.Add(Me.DialButton8)
        Me.DialKeypadGroupBox.Controls.Add(Me.DialButton9)
        Me.DialKeypadGroupBox.Controls.Add(Me.DialButton7)
        Me.DialKeypadGroupBox.Controls.Add(Me.DialButton5)
        Me.DialKeypadGroupBox.Controls.Add(Me.DialButton6)
        Me.DialKeypadGroupBox.Controls.Add(Me.DialButton4)
        Me.DialKeypadGroupBox.Controls.Add(Me.DialButton2)
        Me.DialKeypadGroupBox.Controls.Add(Me.DialButton3)
        Me.DialKeypadGroupBox.Controls.Add(Me.DialButton1)
        Me.DialKeypadGroupBox.Location = New System.Drawing.Point(542, 77)
        Me.DialKeypadGroupBox.Name = "DialKeypadGroupBox"
        Me.DialKeypadGroupBox.Size = New System.Drawing.Size(282, 138)
        Me.DialKeypadGroupBox.Text = "Keypad"
        '
        'DialButtonB
        '
        Me.DialButtonB.BackColor = System.Drawing.Color.White
        Me.DialButtonB.Location = New System.Drawing.Point(214, 48)
        Me.DialButtonB.Name = "DialButtonB"
        Me.DialButtonB.Size = New System.Drawing.Size(60, 23)
        Me.DialButtonB.Text = "B"
        Me.DialButtonB.UseVisualStyleBackColor = False
        '
        'DialButtonA
        '
        Me.DialButtonA.BackColor = System.Drawing.Color.LightBlue
        Me.DialButtonA.Location = New System.Drawing.Point(214, 19)
        Me.DialButtonA.Name = "DialButtonA"
        Me.DialButtonA.Size = New System.Drawing.Size(60, 23)
        Me.DialButtonA.Text = "A"
        Me.DialButtonA.UseVisualStyleBackColor = False
        '
        'DialButtonBkspc
        '
        Me.DialButtonBkspc.BackColor = System.Drawing.Color.White
        Me.DialButtonBkspc.Location = New System.Drawing.Point(214, 77)
        Me.DialButtonBkspc.Name = "DialButtonBkspc"
        Me.DialButtonBkspc.Size = New System.Drawing.Size(60, 23)
        Me.DialButtonBkspc.Text = "Bksp"
        Me.DialButtonBkspc.UseVisualStyleBackColor = False
        '
        'DialButton0
        '
        Me.DialButton0.BackColor = System.Drawing.Color.White
        Me.DialButton0.Location = New System.Drawing.Point(74, 106)
        Me.DialButton0.Name = "DialButton0"
        Me.DialButton0.Size = New System.Drawing.Size(60, 23)
        Me.DialButton0.Text = "0"
        Me.DialButton0.UseVisualStyleBackColor = False
        '
        'DialButtonEnt
        '
        Me.DialButtonEnt.BackColor = System.Drawing.Color.White
        Me.DialButtonEnt.Location = New System.Drawing.Point(142, 106)
        Me.DialButtonEnt.Name = "DialButtonEnt"
        Me.DialButtonEnt.Size = New System.Drawing.Size(60, 23)
        Me.DialButtonEnt.Text = "Ent"
        Me.DialButtonEnt.UseVisualStyleBackColor = False
        '
        'DialButtonClr
        '
        Me.DialButtonClr.BackColor = System.Drawing.Color.White
        Me.DialButtonClr.Location = New System.Drawing.Point(6, 106)
        Me.DialButtonClr.Name = "DialButtonClr"
        Me.DialButtonClr.Size = New System.Drawing.Size(60, 23)
        Me.DialButtonClr.Text = "Clr"
        Me.DialButtonClr.UseVisualStyleBackColor = False
        '
        'DialButton8
        '
        Me.DialButton8.BackColor = System.Drawing.Color.White
        Me.DialButton8.Location = New System.Drawing.Point(74, 19)
        Me.DialButton8.Name = "DialButton8"
        Me.DialButton8.Size = New System.Drawing.Size(60, 23)
        Me.DialButton8.Text = "8"
        Me.DialButton8.UseVisualStyleBackColor = False
        '
        'DialButton9
        '
        Me.DialButton9.BackColor = System.Drawing.Color.White
        Me.DialButton9.Location = New System.Drawing.Point(142, 19)
        Me.DialButton9.Name = "DialButton9"
        Me.DialButton9.Size = New System.Drawing.Size(60, 23)
        Me.DialButton9.Text = "9"
        Me.DialButton9.UseVisualStyleBackColor = False
        '
        'DialButton7
        '
        Me.DialButton7.BackColor = System.Drawing.Color.White
        Me.DialButton7.Location = New System.Drawing.Point(6, 19)
        Me.DialButton7.Name = "DialButton7"
        Me.DialButton7.Size = New System.Drawing.Size(60, 23)
        Me.DialButton7.Text = "7"
        Me.DialButton7.UseVisualStyleBackColor = False
        '
        'DialButton5
        '
        Me.DialButton5.BackColor = System.Drawing.Color.White
        Me.DialButton5.Location = New System.Drawing.Point(74, 48)
        Me.DialButton5.Name = "DialButton5"
        Me.DialButton5.Size = New System.Drawing.Size(60, 23)
        Me.DialButton5.Text = "5"
        Me.DialButton5.UseVisualStyleBackColor = False
        '
        'DialButton6
        '
        Me.DialButton6.BackColor = System.Drawing.Color.White
        Me.DialButton6.Location = New System.Drawing.Point(142, 48)
        Me.DialButton6.Name = "DialButton6"
        Me.DialButton6.Size = New System.Drawing.Size(60, 23)
        Me.DialButton6.Text = "6"
        Me.DialButton6.UseVisualStyleBackColor = False
        '
        'DialButton4
        '
        Me.DialButton4.BackColor = System.Drawing.Color.White
        Me.DialButton4.Location = New System.Drawing.Point(6, 48)
        Me.DialButton4.Name = "DialButton4"
        Me.DialButton4.Size = New System.Drawing.Size(60, 23)
        Me.DialButton4.Text = "4"
        Me.DialButton4.UseVisualStyleBackColor = False
        '
        'DialButton2
        '
        Me.DialButton2.BackColor = System.Drawing.Color.White
        Me.DialButton2.Location = New System.Drawing.Point(74, 77)
        Me.DialButton2.Name = "DialButton2"
        Me.DialButton2.Size = New System.Drawing.Size(60, 23)
        Me.DialButton2.Text = "2"
        Me.DialButton2.UseVisualStyleBackColor = False
        '
        'DialButton3
        '
        Me.DialButton3.BackColor = System.Drawing.Color.White
        Me.DialButton3.Location = New System.Drawing.Point(142, 77)
        Me.DialButton3.Name = "DialButton3"
        Me.DialButton3.Size = New System.Drawing.Size(60, 23)
        Me.DialButton3.Text = "3"
        Me.DialButton3.UseVisualStyleBackColor = False
        '
        'DialButton1
        '
        Me.DialButton1.BackColor = System.Drawing.Color.White
        Me.DialButton1.Location = New System.Drawing.Point(6, 77)
        Me.DialButton1.Name = "DialButton1"
        Me.DialButton1.Size = New System.Drawing.Size(60, 23)
        Me.DialButton1.Text = "1"
        Me.DialButton1.UseVisualStyleBackColor = False
        '
        'VfoAtoVfoBbutton
        '
        Me.VfoAtoVfoBbutton.BackColor = System.Drawing.Color.White
        Me.VfoAtoVfoBbutton.Location = New System.Drawing.Point(6, 19)
        Me.VfoAtoVfoBbutton.Name = "VfoAtoVfoBbutton"
        Me.VfoAtoVfoBbutton.Size = New System.Drawing.Size(60, 23)
        Me.VfoAtoVfoBbutton.Text = "A > B"
        Me.VfoAtoVfoBbutton.UseVisualStyleBackColor = False
        '
        'SwapVfoButton
        '
        Me.SwapVfoButton.BackColor = System.Drawing.Color.White
        Me.SwapVfoButton.Location = New System.Drawing.Point(74, 19)
        Me.SwapVfoButton.Name = "SwapVfoButton"
        Me.SwapVfoButton.Size = New System.Drawing.Size(60, 23)
        Me.SwapVfoButton.Text = "A <> B"
        Me.SwapVfoButton.UseVisualStyleBackColor = False
        '
        'VfoBtoVfoAbutton
        '
        Me.VfoBtoVfoAbutton.BackColor = System.Drawing.Color.White
        Me.VfoBtoVfoAbutton.Location = New System.Drawing.Point(6, 48)
        Me.VfoBtoVfoAbutton.Name = "VfoBtoVfoAbutton"
        Me.VfoBtoVfoAbutton.Size = New System.Drawing.Size(60, 23)
        Me.VfoBtoVfoAbutton.Text = "B > A"
        Me.VfoBtoVfoAbutton.UseVisualStyleBackColor = False
        '
        'VfoAtoMemoryButton
        '
        Me.VfoAtoMemoryButton.BackColor = System.Drawing.Color.White
        Me.VfoAtoMemoryButton.Location = New System.Drawing.Point(6, 106)
        Me.VfoAtoMemoryButton.Name = "VfoAtoMemoryButton"
        Me.VfoAtoMemoryButton.Size = New System.Drawing.Size(60, 23)
        Me.VfoAtoMemoryButton.Text = "A > M"
        Me.VfoAtoMemoryButton.UseVisualStyleBackColor = False
        '
        'MemoryToVfoAButton
        '
        Me.MemoryToVfoAButton.BackColor = System.Drawing.Color.White
        Me.MemoryToVfoAButton.Location = New System.Drawing.Point(74, 106)
        Me.MemoryToVfoAButton.Name = "MemoryToVfoAButton"
        Me.MemoryToVfoAButton.Size = New System.Drawing.Size(60, 23)
        Me.MemoryToVfoAButton.Text = "M > A"
        Me.MemoryToVfoAButton.UseVisualStyleBackColor = False
        '
        'MemoryDownButton
        '
        Me.MemoryDownButton.BackColor = System.Drawing.Color.White
        Me.MemoryDownButton.Location = New System.Drawing.Point(6, 19)
        Me.MemoryDownButton.Name = "MemoryDownButton"
        Me.MemoryDownButton.Size = New System.Drawing.Size(60, 23)
        Me.MemoryDownButton.Text = "CH -"
        Me.MemoryDownButton.UseVisualStyleBackColor = False
        '
        'MemoryUpButton
        '
        Me.MemoryUpButton.BackColor = System.Drawing.Color.White
        Me.MemoryUpButton.Location = New System.Drawing.Point(74, 19)
        Me.MemoryUpButton.Name = "MemoryUpButton"
        Me.MemoryUpButton.Size = New System.Drawing.Size(60, 23)
        Me.MemoryUpButton.Text = "CH +"
        Me.MemoryUpButton.UseVisualStyleBackColor = False
        '
        'MemoryChannelKnob
        '
        Me.MemoryChannelKnob.Location = New System.Drawing.Point(150, 19)
        Me.MemoryChannelKnob.Maximum = 99
        Me.MemoryChannelKnob.Minimum = 1
        Me.MemoryChannelKnob.Name = "MemoryChannelKnob"
        Me.MemoryChannelKnob.Size = New System.Drawing.Size(80, 80)
        '
        'MemoryChannel
        '
        Me.MemoryChannel.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.MemoryChannel.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.MemoryChannel.Location = New System.Drawing.Point(6, 50)
        Me.MemoryChannel.Name = "MemoryChannel"
        Me.MemoryChannel.Size = New System.Drawing.Size(70, 20)
        '
        'MemoryWriteButton
        '
        Me.MemoryWriteButton.BackColor = System.Drawing.Color.White
        Me.MemoryWriteButton.Location = New System.Drawing.Point(74, 77)
        Me.MemoryWriteButton.Name = "MemoryWriteButton"
        Me.MemoryWriteButton.Size = New System.Drawing.Size(60, 23)
        Me.MemoryWriteButton.Text = "Write"
        Me.MemoryWriteButton.UseVisualStyleBackColor = False
        '
        'QRutton
        '
        Me.QRutton.BackColor = System.Drawing.Color.White
        Me.QRutton.Location = New System.Drawing.Point(6, 193)
        Me.QRutton.Name = "QRutton"
        Me.QRutton.Size = New System.Drawing.Size(60, 23)
        Me.QRutton.Text = "QMR"
        Me.QRutton.UseVisualStyleBackColor = False
        '
        'QIbutton
        '
        Me.QIbutton.BackColor = System.Drawing.Color.White
        Me.QIbutton.Location = New System.Drawing.Point(74, 193)
        Me.QIbutton.Name = "QIbutton"
        Me.QIbutton.Size = New System.Drawing.Size(60, 23)
        Me.QIbutton.Text = "QMB"
        Me.QIbutton.UseVisualStyleBackColor = False
        '
        'ClearClarButton
        '
        Me.ClearClarButton.BackColor = System.Drawing.Color.White
        Me.ClearClarButton.Location = New System.Drawing.Point(6, 19)
        Me.ClearClarButton.Name = "ClearClarButton"
        Me.ClearClarButton.Size = New System.Drawing.Size(60, 23)
        Me.ClearClarButton.Text = "Clear"
        Me.ClearClarButton.UseVisualStyleBackColor = False
        '
        'ClarTrackBar
        '
        Me.ClarTrackBar.Maximum = 9999
        Me.ClarTrackBar.Minimum = -9999
        Me.ClarTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ClarTrackBar.Location = New System.Drawing.Point(6, 48)
        Me.ClarTrackBar.Name = "ClarTrackBar"
        Me.ClarTrackBar.Size = New System.Drawing.Size(190, 45)
        '
        'ClarOffsetLabel
        '
        Me.ClarOffsetLabel.AutoSize = True
        Me.ClarOffsetLabel.Location = New System.Drawing.Point(200, 54)
        Me.ClarOffsetLabel.Name = "ClarOffsetLabel"
        Me.ClarOffsetLabel.Text = "0"
        '
        'RxClarButton
        '
        Me.RxClarButton.BackColor = System.Drawing.Color.White
        Me.RxClarButton.Location = New System.Drawing.Point(74, 19)
        Me.RxClarButton.Name = "RxClarButton"
        Me.RxClarButton.Size = New System.Drawing.Size(65, 23)
        Me.RxClarButton.Text = "RX clar"
        Me.RxClarButton.UseVisualStyleBackColor = False
        '
        'TxClarButton
        '
        Me.TxClarButton.BackColor = System.Drawing.Color.White
        Me.TxClarButton.Location = New System.Drawing.Point(145, 19)
        Me.TxClarButton.Name = "TxClarButton"
        Me.TxClarButton.Size = New System.Drawing.Size(65, 23)
        Me.TxClarButton.Text = "TX clar"
        Me.TxClarButton.UseVisualStyleBackColor = False
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.VfoAtoMemoryButton)
        Me.GroupBox36.Controls.Add(Me.MemoryToVfoAButton)
        Me.GroupBox36.Controls.Add(Me.MemoryDownButton)
        Me.GroupBox36.Controls.Add(Me.MemoryUpButton)
        Me.GroupBox36.Controls.Add(Me.MemoryChannelKnob)
        Me.GroupBox36.Controls.Add(Me.MemoryChannel)
        Me.GroupBox36.Controls.Add(Me.MemoryWriteButton)
        Me.GroupBox36.Controls.Add(Me.QRutton)
        Me.GroupBox36.Controls.Add(Me.QIbutton)
        Me.GroupBox36.Controls.Add(Me.MemFreqLabel)
        Me.GroupBox36.Controls.Add(Me.MemModeLabel)
        Me.GroupBox36.Controls.Add(Me.MemoryReadButton)
        Me.GroupBox36.Controls.Add(Me.VMbutton1)
        Me.GroupBox36.Controls.Add(Me.VMbutton2)
        Me.GroupBox36.Controls.Add(Me.MemCopyToBButton)
        Me.GroupBox36.Controls.Add(Me.MemCopyToAButton)
        Me.GroupBox36.Location = New System.Drawing.Point(832, 130)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(236, 226)
        Me.GroupBox36.Text = "Memory"
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.VfoAtoVfoBbutton)
        Me.GroupBox35.Controls.Add(Me.SwapVfoButton)
        Me.GroupBox35.Controls.Add(Me.VfoBtoVfoAbutton)
        Me.GroupBox35.Location = New System.Drawing.Point(1076, 130)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(170, 81)
        Me.GroupBox35.Text = "VFO copy"
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.ClearClarButton)
        Me.GroupBox37.Controls.Add(Me.ClarTrackBar)
        Me.GroupBox37.Controls.Add(Me.ClarOffsetLabel)
        Me.GroupBox37.Controls.Add(Me.RxClarButton)
        Me.GroupBox37.Controls.Add(Me.TxClarButton)
        Me.GroupBox37.Controls.Add(Me.ClarDecButton)
        Me.GroupBox37.Controls.Add(Me.ClarIncButton)
        Me.GroupBox37.Location = New System.Drawing.Point(6, 127)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(272, 131)
        Me.GroupBox37.Text = "Clarifier"
        '
        'ClarDecButton
        '
        Me.ClarDecButton.BackColor = System.Drawing.Color.White
        Me.ClarDecButton.Location = New System.Drawing.Point(6, 99)
        Me.ClarDecButton.Name = "ClarDecButton"
        Me.ClarDecButton.Size = New System.Drawing.Size(60, 23)
        Me.ClarDecButton.Text = "-"
        Me.ClarDecButton.UseVisualStyleBackColor = False
        '
        'ClarIncButton
        '
        Me.ClarIncButton.BackColor = System.Drawing.Color.White
        Me.ClarIncButton.Location = New System.Drawing.Point(74, 99)
        Me.ClarIncButton.Name = "ClarIncButton"
        Me.ClarIncButton.Size = New System.Drawing.Size(60, 23)
        Me.ClarIncButton.Text = "+"
        Me.ClarIncButton.UseVisualStyleBackColor = False
        '
        'MainVfoDisplay
        '
        Me.MainVfoDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!)
        Me.MainVfoDisplay.ReadOnly = True
        Me.MainVfoDisplay.Location = New System.Drawing.Point(6, 19)
        Me.MainVfoDisplay.Name = "MainVfoDisplay"
        Me.MainVfoDisplay.Size = New System.Drawing.Size(260, 40)
        '
        'MemFreqLabel
        '
        Me.MemFreqLabel.AutoSize = True
        Me.MemFreqLabel.Location = New System.Drawing.Point(150, 103)
        Me.MemFreqLabel.Name = "MemFreqLabel"
        Me.MemFreqLabel.Text = ""
        '
        'MemModeLabel
        '
        Me.MemModeLabel.AutoSize = True
        Me.MemModeLabel.Location = New System.Drawing.Point(200, 103)
        Me.MemModeLabel.Name = "MemModeLabel"
        Me.MemModeLabel.Text = ""
        '
        'MemoryReadButton
        '
        Me.MemoryReadButton.BackColor = System.Drawing.Color.White
        Me.MemoryReadButton.Location = New System.Drawing.Point(6, 77)
        Me.MemoryReadButton.Name = "MemoryReadButton"
        Me.MemoryReadButton.Size = New System.Drawing.Size(60, 23)
        Me.MemoryReadButton.Text = "Read"
        Me.MemoryReadButton.UseVisualStyleBackColor = False
        '
        'VMbutton1
        '
        Me.VMbutton1.BackColor = System.Drawing.Color.White
        Me.VMbutton1.Location = New System.Drawing.Point(6, 164)
        Me.VMbutton1.Name = "VMbutton1"
        Me.VMbutton1.Size = New System.Drawing.Size(60, 23)
        Me.VMbutton1.Text = "V/M"
        Me.VMbutton1.UseVisualStyleBackColor = False
        '
        'VMbutton2
        '
        Me.VMbutton2.BackColor = System.Drawing.Color.White
        Me.VMbutton2.Location = New System.Drawing.Point(74, 164)
        Me.VMbutton2.Name = "VMbutton2"
        Me.VMbutton2.Size = New System.Drawing.Size(60, 23)
        Me.VMbutton2.Text = "MEM"
        Me.VMbutton2.UseVisualStyleBackColor = False
        '
        'MemCopyToBButton
        '
        Me.MemCopyToBButton.BackColor = System.Drawing.Color.White
        Me.MemCopyToBButton.Location = New System.Drawing.Point(6, 135)
        Me.MemCopyToBButton.Name = "MemCopyToBButton"
        Me.MemCopyToBButton.Size = New System.Drawing.Size(60, 23)
        Me.MemCopyToBButton.Text = "M > B"
        Me.MemCopyToBButton.UseVisualStyleBackColor = False
        '
        'MemCopyToAButton
        '
        Me.MemCopyToAButton.BackColor = System.Drawing.Color.White
        Me.MemCopyToAButton.Location = New System.Drawing.Point(74, 135)
        Me.MemCopyToAButton.Name = "MemCopyToAButton"
        Me.MemCopyToAButton.Size = New System.Drawing.Size(100, 23)
        Me.MemCopyToAButton.Text = "M > A (read)"
        Me.MemCopyToAButton.UseVisualStyleBackColor = False
        '
        'MainSubVfoGroupBox
        '
        Me.MainSubVfoGroupBox.Controls.Add(Me.MainVfoDisplay)
        Me.MainSubVfoGroupBox.Controls.Add(Me.SubVfoDisplay)
        Me.MainSubVfoGroupBox.Location = New System.Drawing.Point(364, 251)
        Me.MainSubVfoGroupBox.Name = "MainSubVfoGroupBox"
        Me.MainSubVfoGroupBox.Size = New System.Drawing.Size(272, 115)
        Me.MainSubVfoGroupBox.Text = "Main / sub VFO"
        '
        'SubVfoDisplay
        '
        Me.SubVfoDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!)
        Me.SubVfoDisplay.ReadOnly = True
        Me.SubVfoDisplay.Location = New System.Drawing.Point(6, 65)
        Me.SubVfoDisplay.Name = "SubVfoDisplay"
        Me.SubVfoDisplay.Size = New System.Drawing.Size(260, 40)
        '
        'LostButton
        '
        Me.LostButton.BackColor = System.Drawing.Color.White
        Me.LostButton.Location = New System.Drawing.Point(6, 19)
        Me.LostButton.Name = "LostButton"
        Me.LostButton.Size = New System.Drawing.Size(107, 23)
        Me.LostButton.Text = "Factory panel"
        Me.LostButton.UseVisualStyleBackColor = False
        '
        'ToneButton1
        '
        Me.ToneButton1.BackColor = System.Drawing.Color.White
        Me.ToneButton1.Location = New System.Drawing.Point(6, 146)
        Me.ToneButton1.Name = "ToneButton1"
        Me.ToneButton1.Size = New System.Drawing.Size(60, 23)
        Me.ToneButton1.Text = "Tone"
        Me.ToneButton1.UseVisualStyleBackColor = False
        '
        'SnapshotProgressBar
        '
        Me.SnapshotProgressBar.Maximum = 255
        Me.SnapshotProgressBar.Location = New System.Drawing.Point(6, 77)
        Me.SnapshotProgressBar.Name = "SnapshotProgressBar"
        Me.SnapshotProgressBar.Size = New System.Drawing.Size(160, 16)
        '
        'LoadingLabel
        '
        Me.LoadingLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LoadingLabel.Location = New System.Drawing.Point(640, 345)
        Me.LoadingLabel.Name = "LoadingLabel"
        Me.LoadingLabel.Size = New System.Drawing.Size(300, 30)
        Me.LoadingLabel.Text = "Loading, please wait..."
        Me.LoadingLabel.Visible = False
        '
        'LostGroupBox
        '
        Me.LostGroupBox.Controls.Add(Me.LostButton)
        Me.LostGroupBox.Controls.Add(Me.LostProgressBar)
        Me.LostGroupBox.Location = New System.Drawing.Point(878, 185)
        Me.LostGroupBox.Name = "LostGroupBox"
        Me.LostGroupBox.Size = New System.Drawing.Size(172, 74)
        Me.LostGroupBox.Text = "Lost settings"
        '
        'LostProgressBar
        '
        Me.LostProgressBar.Maximum = 255
        Me.LostProgressBar.Location = New System.Drawing.Point(6, 48)
        Me.LostProgressBar.Name = "LostProgressBar"
        Me.LostProgressBar.Size = New System.Drawing.Size(160, 16)
        '
        'DvRecGroupBox
        '
        Me.DvRecGroupBox.Controls.Add(Me.LMButton1)
        Me.DvRecGroupBox.Controls.Add(Me.LMButton5)
        Me.DvRecGroupBox.Controls.Add(Me.LMButton4)
        Me.DvRecGroupBox.Controls.Add(Me.LMButton3)
        Me.DvRecGroupBox.Controls.Add(Me.LMButton2)
        Me.DvRecGroupBox.Location = New System.Drawing.Point(785, 691)
        Me.DvRecGroupBox.Name = "DvRecGroupBox"
        Me.DvRecGroupBox.Size = New System.Drawing.Size(348, 52)
        Me.DvRecGroupBox.Text = "Voice record"
        '
        'LMButton1
        '
        Me.LMButton1.BackColor = System.Drawing.Color.White
        Me.LMButton1.Location = New System.Drawing.Point(6, 19)
        Me.LMButton1.Name = "LMButton1"
        Me.LMButton1.Size = New System.Drawing.Size(60, 23)
        Me.LMButton1.Text = "REC 1"
        Me.LMButton1.UseVisualStyleBackColor = False
        '
        'LMButton5
        '
        Me.LMButton5.BackColor = System.Drawing.Color.White
        Me.LMButton5.Location = New System.Drawing.Point(278, 19)
        Me.LMButton5.Name = "LMButton5"
        Me.LMButton5.Size = New System.Drawing.Size(60, 23)
        Me.LMButton5.Text = "REC 5"
        Me.LMButton5.UseVisualStyleBackColor = False
        '
        'LMButton4
        '
        Me.LMButton4.BackColor = System.Drawing.Color.White
        Me.LMButton4.Location = New System.Drawing.Point(210, 19)
        Me.LMButton4.Name = "LMButton4"
        Me.LMButton4.Size = New System.Drawing.Size(60, 23)
        Me.LMButton4.Text = "REC 4"
        Me.LMButton4.UseVisualStyleBackColor = False
        '
        'LMButton3
        '
        Me.LMButton3.BackColor = System.Drawing.Color.White
        Me.LMButton3.Location = New System.Drawing.Point(142, 19)
        Me.LMButton3.Name = "LMButton3"
        Me.LMButton3.Size = New System.Drawing.Size(60, 23)
        Me.LMButton3.Text = "REC 3"
        Me.LMButton3.UseVisualStyleBackColor = False
        '
        'LMButton2
        '
        Me.LMButton2.BackColor = System.Drawing.Color.White
        Me.LMButton2.Location = New System.Drawing.Point(74, 19)
        Me.LMButton2.Name = "LMButton2"
        Me.LMButton2.Size = New System.Drawing.Size(60, 23)
        Me.LMButton2.Text = "REC 2"
        Me.LMButton2.UseVisualStyleBackColor = False
        '
        'AnalogClock1
        '
        Me.AnalogClock1.Location = New System.Drawing.Point(186, 186)
        Me.AnalogClock1.Name = "AnalogClock1"
        Me.AnalogClock1.Size = New System.Drawing.Size(130, 130)
        '
        'GmtLabel
        '
        Me.GmtLabel.AutoSize = True
        Me.GmtLabel.Location = New System.Drawing.Point(1058, 19)
        Me.GmtLabel.Name = "GmtLabel"
        Me.GmtLabel.Text = "GMT"
        '
        'DmuColorGroupBox
        '
        Me.DmuColorGroupBox.Controls.Add(Me.QmbMarkerButton)
        Me.DmuColorGroupBox.Controls.Add(Me.DmuColorButton4)
        Me.DmuColorGroupBox.Controls.Add(Me.DmuColorButton0)
        Me.DmuColorGroupBox.Controls.Add(Me.DmuColorButton1)
        Me.DmuColorGroupBox.Controls.Add(Me.DmuColorButton2)
        Me.DmuColorGroupBox.Controls.Add(Me.DmuColorButton3)
        Me.DmuColorGroupBox.Location = New System.Drawing.Point(886, 19)
        Me.DmuColorGroupBox.Name = "DmuColorGroupBox"
        Me.DmuColorGroupBox.Size = New System.Drawing.Size(170, 139)
        Me.DmuColorGroupBox.Text = "DMU colours"
        '
        'QmbMarkerButton
        '
        Me.QmbMarkerButton.BackColor = System.Drawing.Color.White
        Me.QmbMarkerButton.Location = New System.Drawing.Point(6, 19)
        Me.QmbMarkerButton.Name = "QmbMarkerButton"
        Me.QmbMarkerButton.Size = New System.Drawing.Size(86, 23)
        Me.QmbMarkerButton.Text = "QMB marker"
        Me.QmbMarkerButton.UseVisualStyleBackColor = False
        '
        'DmuColorButton4
        '
        Me.DmuColorButton4.BackColor = System.Drawing.Color.White
        Me.DmuColorButton4.Location = New System.Drawing.Point(6, 106)
        Me.DmuColorButton4.Name = "DmuColorButton4"
        Me.DmuColorButton4.Size = New System.Drawing.Size(72, 23)
        Me.DmuColorButton4.Text = "Colour 4"
        Me.DmuColorButton4.UseVisualStyleBackColor = False
        '
        'DmuColorButton0
        '
        Me.DmuColorButton0.BackColor = System.Drawing.Color.White
        Me.DmuColorButton0.Location = New System.Drawing.Point(6, 48)
        Me.DmuColorButton0.Name = "DmuColorButton0"
        Me.DmuColorButton0.Size = New System.Drawing.Size(72, 23)
        Me.DmuColorButton0.Text = "Colour 0"
        Me.DmuColorButton0.UseVisualStyleBackColor = False
        '
        'DmuColorButton1
        '
        Me.DmuColorButton1.BackColor = System.Drawing.Color.White
        Me.DmuColorButton1.Location = New System.Drawing.Point(86, 48)
        Me.DmuColorButton1.Name = "DmuColorButton1"
        Me.DmuColorButton1.Size = New System.Drawing.Size(72, 23)
        Me.DmuColorButton1.Text = "Colour 1"
        Me.DmuColorButton1.UseVisualStyleBackColor = False
        '
        'DmuColorButton2
        '
        Me.DmuColorButton2.BackColor = System.Drawing.Color.White
        Me.DmuColorButton2.Location = New System.Drawing.Point(6, 77)
        Me.DmuColorButton2.Name = "DmuColorButton2"
        Me.DmuColorButton2.Size = New System.Drawing.Size(72, 23)
        Me.DmuColorButton2.Text = "Colour 2"
        Me.DmuColorButton2.UseVisualStyleBackColor = False
        '
        'DmuColorButton3
        '
        Me.DmuColorButton3.BackColor = System.Drawing.Color.White
        Me.DmuColorButton3.Location = New System.Drawing.Point(86, 77)
        Me.DmuColorButton3.Name = "DmuColorButton3"
        Me.DmuColorButton3.Size = New System.Drawing.Size(72, 23)
        Me.DmuColorButton3.Text = "Colour 3"
        Me.DmuColorButton3.UseVisualStyleBackColor = False
        '
        'DMU2GroupBox
        '
        Me.DMU2GroupBox.Controls.Add(Me.F7Button)
        Me.DMU2GroupBox.Controls.Add(Me.F6Button)
        Me.DMU2GroupBox.Controls.Add(Me.F5Button)
        Me.DMU2GroupBox.Controls.Add(Me.F4Button)
        Me.DMU2GroupBox.Controls.Add(Me.F3Button)
        Me.DMU2GroupBox.Controls.Add(Me.F2Button)
        Me.DMU2GroupBox.Controls.Add(Me.F1Button)
        Me.DMU2GroupBox.Location = New System.Drawing.Point(886, 164)
        Me.DMU2GroupBox.Name = "DMU2GroupBox"
        Me.DMU2GroupBox.Size = New System.Drawing.Size(170, 139)
        Me.DMU2GroupBox.Text = "DMU keys"
        '
        'F7Button
        '
        Me.F7Button.BackColor = System.Drawing.Color.White
        Me.F7Button.Location = New System.Drawing.Point(6, 106)
        Me.F7Button.Name = "F7Button"
        Me.F7Button.Size = New System.Drawing.Size(60, 23)
        Me.F7Button.Text = "F7"
        Me.F7Button.UseVisualStyleBackColor = False
        '
        'F6Button
        '
        Me.F6Button.BackColor = System.Drawing.Color.White
        Me.F6Button.Location = New System.Drawing.Point(74, 77)
        Me.F6Button.Name = "F6Button"
        Me.F6Button.Size = New System.Drawing.Size(60, 23)
        Me.F6Button.Text = "F6"
        Me.F6Button.UseVisualStyleBackColor = False
        '
        'F5Button
        '
        Me.F5Button.BackColor = System.Drawing.Color.White
        Me.F5Button.Location = New System.Drawing.Point(6, 77)
        Me.F5Button.Name = "F5Button"
        Me.F5Button.Size = New System.Drawing.Size(60, 23)
        Me.F5Button.Text = "F5"
        Me.F5Button.UseVisualStyleBackColor = False
        '
        'F4Button
        '
        Me.F4Button.BackColor = System.Drawing.Color.White
        Me.F4Button.Location = New System.Drawing.Point(74, 48)
        Me.F4Button.Name = "F4Button"
        Me.F4Button.Size = New System.Drawing.Size(60, 23)
        Me.F4Button.Text = "F4"
        Me.F4Button.UseVisualStyleBackColor = False
        '
        'F3Button
        '
        Me.F3Button.BackColor = System.Drawing.Color.White
        Me.F3Button.Location = New System.Drawing.Point(6, 48)
        Me.F3Button.Name = "F3Button"
        Me.F3Button.Size = New System.Drawing.Size(60, 23)
        Me.F3Button.Text = "F3"
        Me.F3Button.UseVisualStyleBackColor = False
        '
        'F2Button
        '
        Me.F2Button.BackColor = System.Drawing.Color.White
        Me.F2Button.Location = New System.Drawing.Point(74, 19)
        Me.F2Button.Name = "F2Button"
        Me.F2Button.Size = New System.Drawing.Size(60, 23)
        Me.F2Button.Text = "F2"
        Me.F2Button.UseVisualStyleBackColor = False
        '
        'F1Button
        '
        Me.F1Button.BackColor = System.Drawing.Color.White
        Me.F1Button.Location = New System.Drawing.Point(6, 19)
        Me.F1Button.Name = "F1Button"
        Me.F1Button.Size = New System.Drawing.Size(60, 23)
        Me.F1Button.Text = "F1"
        Me.F1Button.UseVisualStyleBackColor = False
        '
        'DMUGroupBox
        '
        Me.DMUGroupBox.Controls.Add(Me.DmuMemButton)
        Me.DMUGroupBox.Controls.Add(Me.DmuRotButton)
        Me.DMUGroupBox.Controls.Add(Me.DmuTempButton)
        Me.DMUGroupBox.Controls.Add(Me.DmuLogButton)
        Me.DMUGroupBox.Controls.Add(Me.DmuSpectButton)
        Me.DMUGroupBox.Controls.Add(Me.DmuBandButton)
        Me.DMUGroupBox.Controls.Add(Me.DmuClockButton)
        Me.DMUGroupBox.Location = New System.Drawing.Point(446, 304)
        Me.DMUGroupBox.Name = "DMUGroupBox"
        Me.DMUGroupBox.Size = New System.Drawing.Size(170, 139)
        Me.DMUGroupBox.Text = "DMU pages"
        '
        'DmuMemButton
        '
        Me.DmuMemButton.BackColor = System.Drawing.Color.White
        Me.DmuMemButton.Location = New System.Drawing.Point(6, 19)
        Me.DmuMemButton.Name = "DmuMemButton"
        Me.DmuMemButton.Size = New System.Drawing.Size(60, 23)
        Me.DmuMemButton.Text = "Memory"
        Me.DmuMemButton.UseVisualStyleBackColor = False
        '
        'DmuRotButton
        '
        Me.DmuRotButton.BackColor = System.Drawing.Color.White
        Me.DmuRotButton.Location = New System.Drawing.Point(74, 19)
        Me.DmuRotButton.Name = "DmuRotButton"
        Me.DmuRotButton.Size = New System.Drawing.Size(65, 23)
        Me.DmuRotButton.Text = "Rotator"
        Me.DmuRotButton.UseVisualStyleBackColor = False
        '
        'DmuTempButton
        '
        Me.DmuTempButton.BackColor = System.Drawing.Color.White
        Me.DmuTempButton.Location = New System.Drawing.Point(6, 48)
        Me.DmuTempButton.Name = "DmuTempButton"
        Me.DmuTempButton.Size = New System.Drawing.Size(93, 23)
        Me.DmuTempButton.Text = "Temperature"
        Me.DmuTempButton.UseVisualStyleBackColor = False
        '
        'DmuLogButton
        '
        Me.DmuLogButton.BackColor = System.Drawing.Color.White
        Me.DmuLogButton.Location = New System.Drawing.Point(6, 77)
        Me.DmuLogButton.Name = "DmuLogButton"
        Me.DmuLogButton.Size = New System.Drawing.Size(60, 23)
        Me.DmuLogButton.Text = "Log"
        Me.DmuLogButton.UseVisualStyleBackColor = False
        '
        'DmuSpectButton
        '
        Me.DmuSpectButton.BackColor = System.Drawing.Color.White
        Me.DmuSpectButton.Location = New System.Drawing.Point(74, 77)
        Me.DmuSpectButton.Name = "DmuSpectButton"
        Me.DmuSpectButton.Size = New System.Drawing.Size(72, 23)
        Me.DmuSpectButton.Text = "Spectrum"
        Me.DmuSpectButton.UseVisualStyleBackColor = False
        '
        'DmuBandButton
        '
        Me.DmuBandButton.BackColor = System.Drawing.Color.White
        Me.DmuBandButton.Location = New System.Drawing.Point(6, 106)
        Me.DmuBandButton.Name = "DmuBandButton"
        Me.DmuBandButton.Size = New System.Drawing.Size(60, 23)
        Me.DmuBandButton.Text = "Band"
        Me.DmuBandButton.UseVisualStyleBackColor = False
        '
        'DmuClockButton
        '
        Me.DmuClockButton.BackColor = System.Drawing.Color.White
        Me.DmuClockButton.Location = New System.Drawing.Point(74, 106)
        Me.DmuClockButton.Name = "DmuClockButton"
        Me.DmuClockButton.Size = New System.Drawing.Size(60, 23)
        Me.DmuClockButton.Text = "Clock"
        Me.DmuClockButton.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'Timer3
        '
        Me.Timer3.Interval = 100
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'BackgroundWorker2
        '
        Me.BackgroundWorker2.WorkerSupportsCancellation = True
        '
        'BackgroundWorker3
        '
        Me.BackgroundWorker3.WorkerSupportsCancellation = True
        '
        'Timer4
        '
        Me.Timer4.Interval = 400
        '
        'ClockTimer
        '
        Me.ClockTimer.Enabled = True
        Me.ClockTimer.Interval = 1000
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1280, 960)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.PowerButton)
        Me.Controls.Add(Me.ChangeRtxButton)
        Me.Controls.Add(Me.FT950Picture)
        Me.Controls.Add(Me.AboutButton)
        Me.Controls.Add(Me.MicEqTitleLabel)
        Me.Controls.Add(Me.SerialProtocolGroup)
        Me.Controls.Add(Me.MicEqVersionLabel)
        Me.Controls.Add(Me.ButtonConnect)
        Me.Controls.Add(Me.PortSetupGroup)
        Me.Controls.Add(Me.FT2000Picture)
        Me.Controls.Add(Me.ExitButton3)
        Me.Controls.Add(Me.IntroLabel)
        Me.Controls.Add(Me.UserGuideButton)
        Me.Controls.Add(Me.FT2000DPicture)
        Me.Controls.Add(Me.LoadingLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AlsaRia"
        CType(Me.ClarTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoryChannel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SixtyNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuickSplitTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShiftHzTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SquelchTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FmDevTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MenuSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLevelInTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLevelOutTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataVoxDelayTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataVoxGainTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RttyLevelOutTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataDisplayOffsetTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataCarrierPointFrequencyTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VoxGainTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VoxAntiTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VoxDelayTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbarRateOfSpeech, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CwBreakinTimeTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CwPitchTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CwSpeedTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WeighthTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CwNumUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QskTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CarrierWaveShapeTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CwBeaconSec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WidthTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShiftTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VoiceSelector, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VoiceDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AgcPeakTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AgcDelayTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DnrTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotchTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AfTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NbTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MonitorTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DimMeterTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DimDispTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RfGainTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MicGainCursor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProcLevelCursor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RfTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TuneTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FineTuneTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BeepLevelTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarContourQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarContourGain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarContourFreq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AfTrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BwShiftTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BwWidthTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UsbRxCarrierTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LsbRxCarrierTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarFreqLow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarGainLow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarQlow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarFreqMid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarGainMid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarQmid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarFreqHigh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarGainHigh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarQhigh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MicGainCursor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProcLevelCursor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FT2000DPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FT2000Picture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FT950Picture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DMUGroupBox.ResumeLayout(False)
        Me.DMUGroupBox.PerformLayout()
        Me.DMU2GroupBox.ResumeLayout(False)
        Me.DMU2GroupBox.PerformLayout()
        Me.DmuColorGroupBox.ResumeLayout(False)
        Me.DmuColorGroupBox.PerformLayout()
        Me.DvRecGroupBox.ResumeLayout(False)
        Me.DvRecGroupBox.PerformLayout()
        Me.LostGroupBox.ResumeLayout(False)
        Me.LostGroupBox.PerformLayout()
        Me.MainSubVfoGroupBox.ResumeLayout(False)
        Me.MainSubVfoGroupBox.PerformLayout()
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox37.PerformLayout()
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox35.PerformLayout()
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox36.PerformLayout()
        Me.DialKeypadGroupBox.ResumeLayout(False)
        Me.DialKeypadGroupBox.PerformLayout()
        Me.HamBandsGroupBox.ResumeLayout(False)
        Me.HamBandsGroupBox.PerformLayout()
        Me.SixtyMeterGroupBox.ResumeLayout(False)
        Me.SixtyMeterGroupBox.PerformLayout()
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox34.PerformLayout()
        Me.TxVfoSelGroupBox.ResumeLayout(False)
        Me.TxVfoSelGroupBox.PerformLayout()
        Me.RxVfoSelGroupBox.ResumeLayout(False)
        Me.RxVfoSelGroupBox.PerformLayout()
        Me.SwapVfoGroupBox.ResumeLayout(False)
        Me.SwapVfoGroupBox.PerformLayout()
        Me.DialedGroupBox.ResumeLayout(False)
        Me.DialedGroupBox.PerformLayout()
        Me.QuickSplitGroupBox.ResumeLayout(False)
        Me.QuickSplitGroupBox.PerformLayout()
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        Me.TraceBGroupBox.ResumeLayout(False)
        Me.TraceBGroupBox.PerformLayout()
        Me.SwrPowerGroupBox.ResumeLayout(False)
        Me.SwrPowerGroupBox.PerformLayout()
        Me.SwrBandsGroupBox.ResumeLayout(False)
        Me.SwrBandsGroupBox.PerformLayout()
        Me.StartSwrGroupBox.ResumeLayout(False)
        Me.StartSwrGroupBox.PerformLayout()
        Me.SwrTxModeGroupBox.ResumeLayout(False)
        Me.SwrTxModeGroupBox.PerformLayout()
        Me.TraceAGroupBox.ResumeLayout(False)
        Me.TraceAGroupBox.PerformLayout()
        Me.SwrAtuGroupBox.ResumeLayout(False)
        Me.SwrAtuGroupBox.PerformLayout()
        Me.SwrSpeedGroupBox.ResumeLayout(False)
        Me.SwrSpeedGroupBox.PerformLayout()
        Me.SwrFreqGroupBox.ResumeLayout(False)
        Me.SwrFreqGroupBox.PerformLayout()
        Me.SwrGotoGroupBox.ResumeLayout(False)
        Me.SwrGotoGroupBox.PerformLayout()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        Me.SimplexGroupBox.ResumeLayout(False)
        Me.SimplexGroupBox.PerformLayout()
        Me.RptGroupBox.ResumeLayout(False)
        Me.RptGroupBox.PerformLayout()
        Me.ShiftGroupBox.ResumeLayout(False)
        Me.ShiftGroupBox.PerformLayout()
        Me.SquelchGroupBox.ResumeLayout(False)
        Me.SquelchGroupBox.PerformLayout()
        Me.CtcssGroupBox.ResumeLayout(False)
        Me.CtcssGroupBox.PerformLayout()
        Me.FmDevGroupBox.ResumeLayout(False)
        Me.FmDevGroupBox.PerformLayout()
        Me.FmStatusGroupBox.ResumeLayout(False)
        Me.FmStatusGroupBox.PerformLayout()
        Me.RptGroupBox2.ResumeLayout(False)
        Me.RptGroupBox2.PerformLayout()
        Me.FmCallingGroupBox.ResumeLayout(False)
        Me.FmCallingGroupBox.PerformLayout()
        Me.RptReverGroupBox.ResumeLayout(False)
        Me.RptReverGroupBox.PerformLayout()
        Me.ScanRateGroupBox.ResumeLayout(False)
        Me.ScanRateGroupBox.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.FmScanGroupBox.ResumeLayout(False)
        Me.FmScanGroupBox.PerformLayout()
        Me.FmModeGroupBox.ResumeLayout(False)
        Me.FmModeGroupBox.PerformLayout()
        Me.FmChGroupBox.ResumeLayout(False)
        Me.FmChGroupBox.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        Me.BandSpeedGroupBox.ResumeLayout(False)
        Me.BandSpeedGroupBox.PerformLayout()
        Me.ScanApparenceGroupBox.ResumeLayout(False)
        Me.ScanApparenceGroupBox.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.BandRangeGroupBox.ResumeLayout(False)
        Me.BandRangeGroupBox.PerformLayout()
        Me.SelectedFreqGroupBox.ResumeLayout(False)
        Me.SelectedFreqGroupBox.PerformLayout()
        Me.RxScanGroupBox.ResumeLayout(False)
        Me.RxScanGroupBox.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.TimeBaseGroupBox.ResumeLayout(False)
        Me.TimeBaseGroupBox.PerformLayout()
        Me.ZoomGroupBox.ResumeLayout(False)
        Me.ZoomGroupBox.PerformLayout()
        Me.ApparenceGroupBox.ResumeLayout(False)
        Me.ApparenceGroupBox.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.PoGroupBox.ResumeLayout(False)
        Me.PoGroupBox.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.MainSignalGroupBox.ResumeLayout(False)
        Me.MainSignalGroupBox.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.EditGroupBox.ResumeLayout(False)
        Me.EditGroupBox.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.AfskGroupBox.ResumeLayout(False)
        Me.AfskGroupBox.PerformLayout()
        Me.DataVoxGroupBox.ResumeLayout(False)
        Me.DataVoxGroupBox.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.AfskRxDspGroupBox.ResumeLayout(False)
        Me.AfskRxDspGroupBox.PerformLayout()
        Me.RttyRxDspGroupBox.ResumeLayout(False)
        Me.RttyRxDspGroupBox.PerformLayout()
        Me.BfOutGroupBox.ResumeLayout(False)
        Me.BfOutGroupBox.PerformLayout()
        Me.RttyOutGroupBox.ResumeLayout(False)
        Me.RttyOutGroupBox.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        Me.OffsetCarrierGroupBox.ResumeLayout(False)
        Me.OffsetCarrierGroupBox.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.VoxGroupBox.ResumeLayout(False)
        Me.VoxGroupBox.PerformLayout()
        Me.HeadPhonesGroupBox.ResumeLayout(False)
        Me.HeadPhonesGroupBox.PerformLayout()
        Me.TuningStepGroupBox.ResumeLayout(False)
        Me.TuningStepGroupBox.PerformLayout()
        Me.MaxOutPwrGroupBox.ResumeLayout(False)
        Me.MaxOutPwrGroupBox.PerformLayout()
        Me.TunerMaxPwrGroupBox.ResumeLayout(False)
        Me.TunerMaxPwrGroupBox.PerformLayout()
        Me.AntennaLogicGroupBox.ResumeLayout(False)
        Me.AntennaLogicGroupBox.PerformLayout()
        Me.TimeOutGroupBox.ResumeLayout(False)
        Me.TimeOutGroupBox.PerformLayout()
        Me.RtxDigSmetrGroupBox.ResumeLayout(False)
        Me.RtxDigSmetrGroupBox.PerformLayout()
        Me.TuneIndicatorGroupBox.ResumeLayout(False)
        Me.TuneIndicatorGroupBox.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.DiskGroup.ResumeLayout(False)
        Me.DiskGroup.PerformLayout()
        Me.MemUpDownGroupBox.ResumeLayout(False)
        Me.MemUpDownGroupBox.PerformLayout()
        Me.SettingGroupBox.ResumeLayout(False)
        Me.SettingGroupBox.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.SpeechGroupBox.ResumeLayout(False)
        Me.SpeechGroupBox.PerformLayout()
        Me.SnapGroupBox.ResumeLayout(False)
        Me.SnapGroupBox.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.KeyerSettinGroupBox.ResumeLayout(False)
        Me.KeyerSettinGroupBox.PerformLayout()
        Me.KeyerMemoriesGroupBox.ResumeLayout(False)
        Me.KeyerMemoriesGroupBox.PerformLayout()
        Me.ContestGroupBox.ResumeLayout(False)
        Me.ContestGroupBox.PerformLayout()
        Me.KeyerGroupBox.ResumeLayout(False)
        Me.KeyerGroupBox.PerformLayout()
        Me.TimingGroupBox.ResumeLayout(False)
        Me.TimingGroupBox.PerformLayout()
        Me.CwModeGroupBox.ResumeLayout(False)
        Me.CwModeGroupBox.PerformLayout()
        Me.BankGroupBox.ResumeLayout(False)
        Me.BankGroupBox.PerformLayout()
        Me.SendCwMemGroupBox4.ResumeLayout(False)
        Me.SendCwMemGroupBox4.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.CwReadoutGroupBox.ResumeLayout(False)
        Me.CwReadoutGroupBox.PerformLayout()
        Me.FrontJackGroupBox.ResumeLayout(False)
        Me.FrontJackGroupBox.PerformLayout()
        Me.RearJackGroupBox.ResumeLayout(False)
        Me.RearJackGroupBox.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.CwRxDspGroupBox.ResumeLayout(False)
        Me.CwRxDspGroupBox.PerformLayout()
        Me.CwBfoGroupBox.ResumeLayout(False)
        Me.CwBfoGroupBox.PerformLayout()
        Me.BeaconGroupBox.ResumeLayout(False)
        Me.BeaconGroupBox.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.IFGroup.ResumeLayout(False)
        Me.IFGroup.PerformLayout()
        Me.VrfGroupBox.ResumeLayout(False)
        Me.VrfGroupBox.PerformLayout()
        Me.AttGroupBox.ResumeLayout(False)
        Me.AttGroupBox.PerformLayout()
        Me.VoicePlaybackGroup.ResumeLayout(False)
        Me.VoicePlaybackGroup.PerformLayout()
        Me.AgcGroupBox.ResumeLayout(False)
        Me.AgcGroupBox.PerformLayout()
        Me.DspGroup.ResumeLayout(False)
        Me.DspGroup.PerformLayout()
        Me.TXGroup2.ResumeLayout(False)
        Me.TXGroup2.PerformLayout()
        Me.AntGroupBox.ResumeLayout(False)
        Me.AntGroupBox.PerformLayout()
        Me.DimGroupBox.ResumeLayout(False)
        Me.DimGroupBox.PerformLayout()
        Me.SSBrxDsp.ResumeLayout(False)
        Me.SSBrxDsp.PerformLayout()
        Me.RFgroup.ResumeLayout(False)
        Me.RFgroup.PerformLayout()
        Me.BandGroupBox.ResumeLayout(False)
        Me.BandGroupBox.PerformLayout()
        Me.ModeGroupBox.ResumeLayout(False)
        Me.ModeGroupBox.PerformLayout()
        Me.VfoDisplayGroup.ResumeLayout(False)
        Me.VfoDisplayGroup.PerformLayout()
        Me.RoofGroupBox.ResumeLayout(False)
        Me.RoofGroupBox.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.PowerDownGroupBox.ResumeLayout(False)
        Me.PowerDownGroupBox.PerformLayout()
        Me.BeepLvlGroupBox.ResumeLayout(False)
        Me.BeepLvlGroupBox.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ContourGroupBox.ResumeLayout(False)
        Me.ContourGroupBox.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.CustomRxFilterGroup.ResumeLayout(False)
        Me.CustomRxFilterGroup.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TxBandwidthGroup.ResumeLayout(False)
        Me.TxBandwidthGroup.PerformLayout()
        Me.TxGroup.ResumeLayout(False)
        Me.TxGroup.PerformLayout()
        Me.MainViewGroup.ResumeLayout(False)
        Me.MainViewGroup.PerformLayout()
        Me.SendGroup.ResumeLayout(False)
        Me.SendGroup.PerformLayout()
        Me.MemoriesGroup.ResumeLayout(False)
        Me.MemoriesGroup.PerformLayout()
        Me.EqOffGroupBox.ResumeLayout(False)
        Me.EqOffGroupBox.PerformLayout()
        Me.EqualizerGroup.ResumeLayout(False)
        Me.EqualizerGroup.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.MicSelGroupBox.ResumeLayout(False)
        Me.MicSelGroupBox.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.PortSetupGroup.ResumeLayout(False)
        Me.PortSetupGroup.PerformLayout()
        Me.RtsDtrPanel.ResumeLayout(False)
        Me.RtsDtrPanel.PerformLayout()
        Me.HandShakePanel.ResumeLayout(False)
        Me.HandShakePanel.PerformLayout()
        Me.SerialProtocolGroup.ResumeLayout(False)
        Me.SerialProtocolGroup.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PowerButton As System.Windows.Forms.Button
    Friend WithEvents ChangeRtxButton As System.Windows.Forms.Button
    Friend WithEvents FT950Picture As System.Windows.Forms.PictureBox
    Friend WithEvents AboutButton As System.Windows.Forms.Button
    Friend WithEvents MicEqTitleLabel As System.Windows.Forms.Label
    Friend WithEvents SerialProtocolGroup As System.Windows.Forms.GroupBox
    Friend WithEvents StopBitRadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents StopBitRadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents HandShakePanel As System.Windows.Forms.Panel
    Friend WithEvents HandshakeOffRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents HandshakeOnRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents RtsDtrPanel As System.Windows.Forms.Panel
    Friend WithEvents DtrAlwaysOnCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents RtsAlwaysOnCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents MicEqVersionLabel As System.Windows.Forms.Label
    Friend WithEvents ButtonConnect As System.Windows.Forms.Button
    Friend WithEvents PortSetupGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents BaudRateLabel As System.Windows.Forms.Label
    Friend WithEvents ComPortLabel As System.Windows.Forms.Label
    Friend WithEvents FT2000Picture As System.Windows.Forms.PictureBox
    Friend WithEvents ExitButton3 As System.Windows.Forms.Button
    Friend WithEvents IntroLabel As System.Windows.Forms.Label
    Friend WithEvents UserGuideButton As System.Windows.Forms.Button
    Friend WithEvents FT2000DPicture As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorker3 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents OnScreenEditHelpButton As System.Windows.Forms.Button
    Friend WithEvents EqGraph As ZedGraph.ZedGraphControl
    Friend WithEvents MicSelGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents MicNoneButton As System.Windows.Forms.Button
    Friend WithEvents MicSelLabel As System.Windows.Forms.Label
    Friend WithEvents MicBackButton As System.Windows.Forms.Button
    Friend WithEvents MicFrontButton As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ProcLevelCursor2 As System.Windows.Forms.TrackBar
    Friend WithEvents ProcessorLevelRadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents MicGainRadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents MicGainCursor2 As System.Windows.Forms.TrackBar
    Friend WithEvents MiGainLabel2 As System.Windows.Forms.Label
    Friend WithEvents ProcLevelLabel2 As System.Windows.Forms.Label
    Friend WithEvents EqualizerGroup As System.Windows.Forms.GroupBox
    Friend WithEvents LabelQhigh As System.Windows.Forms.Label
    Friend WithEvents LabelQmid As System.Windows.Forms.Label
    Friend WithEvents LabelQlow As System.Windows.Forms.Label
End Class
