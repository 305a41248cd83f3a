Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox35 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox37 As System.Windows.Forms.GroupBox
    Friend WithEvents ClarDecButton As System.Windows.Forms.Button
    Friend WithEvents ClarIncButton As System.Windows.Forms.Button
    Friend WithEvents MainVfoDisplay As System.Windows.Forms.RichTextBox
    Friend WithEvents MemFreqLabel As System.Windows.Forms.Label
    Friend WithEvents MemModeLabel As System.Windows.Forms.Label
    Friend WithEvents MemoryReadButton As System.Windows.Forms.Button
    Friend WithEvents VMbutton1 As System.Windows.Forms.Button
    Friend WithEvents VMbutton2 As System.Windows.Forms.Button
    Friend WithEvents MemCopyToBButton As System.Windows.Forms.Button
    Friend WithEvents MemCopyToAButton As System.Windows.Forms.Button
    Friend WithEvents MainSubVfoGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents SubVfoDisplay As System.Windows.Forms.RichTextBox
    Friend WithEvents LostButton As System.Windows.Forms.Button
    Friend WithEvents ToneButton1 As System.Windows.Forms.Button
    Friend WithEvents SnapshotProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents LoadingLabel As System.Windows.Forms.Label
    Friend WithEvents LostGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents LostProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents DvRecGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents LMButton1 As System.Windows.Forms.Button
    Friend WithEvents LMButton5 As System.Windows.Forms.Button
    Friend WithEvents LMButton4 As System.Windows.Forms.Button
    Friend WithEvents LMButton3 As System.Windows.Forms.Button
    Friend WithEvents LMButton2 As System.Windows.Forms.Button
    Friend WithEvents ClockTimer As System.Windows.Forms.Timer
    Friend WithEvents AnalogClock1 As AnalogClock.AnalogClock
    Friend WithEvents GmtLabel As System.Windows.Forms.Label
    Friend WithEvents DmuColorGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents QmbMarkerButton As System.Windows.Forms.Button
    Friend WithEvents DmuColorButton4 As System.Windows.Forms.Button
    Friend WithEvents DmuColorButton0 As System.Windows.Forms.Button
    Friend WithEvents DmuColorButton1 As System.Windows.Forms.Button
    Friend WithEvents DmuColorButton2 As System.Windows.Forms.Button
    Friend WithEvents DmuColorButton3 As System.Windows.Forms.Button
    Friend WithEvents DMU2GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents F7Button As System.Windows.Forms.Button
    Friend WithEvents F6Button As System.Windows.Forms.Button
    Friend WithEvents F5Button As System.Windows.Forms.Button
    Friend WithEvents F4Button As System.Windows.Forms.Button
    Friend WithEvents F3Button As System.Windows.Forms.Button
    Friend WithEvents F2Button As System.Windows.Forms.Button
    Friend WithEvents F1Button As System.Windows.Forms.Button
    Friend WithEvents DMUGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents DmuMemButton As System.Windows.Forms.Button
    Friend WithEvents DmuRotButton As System.Windows.Forms.Button
    Friend WithEvents DmuTempButton As System.Windows.Forms.Button
    Friend WithEvents DmuLogButton As System.Windows.Forms.Button
    Friend WithEvents DmuSpectButton As System.Windows.Forms.Button
    Friend WithEvents DmuBandButton As System.Windows.Forms.Button
    Friend WithEvents DmuClockButton As System.Windows.Forms.Button

End Class
