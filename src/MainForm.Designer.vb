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
