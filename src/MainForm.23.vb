' Drives the FM section of a transceiver panel: each control writes text commands to the radio
' over the RS232 serial port and keeps eight status labels (FmLabel1 to FmLabel8) in step with
' what was last sent. Channel buttons send a frequency, then call SimplexFm or RptMinFm to set
' mode and shift. They then rebuild every label from the current tone, CTCSS, deviation and
' squelch controls. Trackbars, checkboxes and the tone list send single settings as the user
' changes them, and FmKnob reaches the channels by clicking their buttons. The speech handlers use
' the shared SAPI voice vox, the RateOfSpeech value and the LanguageButton caption to speak a
' greeting, a frequency read back from the radio, or an S-meter reading.
Imports System.Drawing.Text
Imports System.IO.Ports
Imports System.Text
Imports System.Xml.Serialization
Imports SpeechLib

Partial Public Class MainForm
	Inherits System.Windows.Forms.Form
	
	#Region "RadioButtons"
	
	#Region "FM Channels"
	''' <summary>
	''' Each simplex channel handler sends the frequency first, as FA plus the frequency in hertz
	''' (29,520,000 here), then lets SimplexFm set mode and shift. The labels are rebuilt from the
	''' live controls, so they show the tone, CTCSS, deviation and squelch settings already sent by
	''' their own handlers.
	''' </summary>
	Private Sub FmButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmButton1.Click 'FM 29.520
		RS232.WriteLine("FA29520000")
		SimplexFm()
		FmLabel1.Text = "RX : 29.520 Mhz"
		FmLabel2.Text = "TX : 29.520 Mhz"
		FmLabel3.Text = "OFFSET : 0"
		FmLabel4.Text = "SHIFT : Simplex"
		' If no tone is selected, SelectedItem is Nothing and the label ends at "TONE : ".
		FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
		' The three checks are independent; when none of the radio buttons is checked, FmLabel6
		' keeps whatever text it had before.
		If ToneEncDecRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc On  - Dec On"
		End If
		If ToneEncRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
		End If
		If ToneOffRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
		End If
		' Deviation and squelch are shown here as raw trackbar numbers, while
		' SquelchTrackBar_Scroll shows its zero-padded form, so a squelch of 5 reads "SQL : 5"
		' here and "SQL : 005" after a scroll.
		FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
		FmLabel8.Text = "SQL : " & SquelchTrackBar.Value
		
	End Sub
	''' <summary>
	''' Same sequence as the 29.520 handler; only the FA digits and the two frequency labels differ,
	''' and those three must change together when a channel is edited.
	''' </summary>
	Private Sub FmButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmButton2.Click 'FM 29.530
		RS232.WriteLine("FA29530000")
		SimplexFm()
		FmLabel1.Text = "RX : 29.530 Mhz"
		FmLabel2.Text = "TX : 29.530 Mhz"
		FmLabel3.Text = "OFFSET : 0"
		FmLabel4.Text = "SHIFT : Simplex"
		FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
		If ToneEncDecRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc On  - Dec On"
		End If
		If ToneEncRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
		End If
		If ToneOffRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
		End If
		FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
		FmLabel8.Text = "SQL : " & SquelchTrackBar.Value
	End Sub
	Private Sub FmButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmButton3.Click 'FM 29.540
		RS232.WriteLine("FA29540000")
		SimplexFm()
		FmLabel1.Text = "RX : 29.540 Mhz"
		FmLabel2.Text = "TX : 29.540 Mhz"
		FmLabel3.Text = "OFFSET : 0"
		FmLabel4.Text = "SHIFT : Simplex"
		FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
		If ToneEncDecRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc On  - Dec On"
		End If
		If ToneEncRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
		End If
		If ToneOffRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
		End If
		FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
		FmLabel8.Text = "SQL : " & SquelchTrackBar.Value
	End Sub
	Private Sub FmButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmButton4.Click 'FM 29.550
		RS232.WriteLine("FA29550000")
		SimplexFm()
		FmLabel1.Text = "RX : 29.550 Mhz"
		FmLabel2.Text = "TX : 29.550 Mhz"
		FmLabel3.Text = "OFFSET : 0"
		FmLabel4.Text = "SHIFT : Simplex"
		FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
		If ToneEncDecRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc On  - Dec On"
		End If
		If ToneEncRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
		End If
		If ToneOffRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
		End If
		FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
		FmLabel8.Text = "SQL : " & SquelchTrackBar.Value
	End Sub
	Private Sub FmButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmButton5.Click 'FM 29.610
		RS232.WriteLine("FA29610000")
		SimplexFm()
		FmLabel1.Text = "RX : 29.610 Mhz"
		FmLabel2.Text = "TX : 29.610 Mhz"
		FmLabel3.Text = "OFFSET : 0"
		FmLabel4.Text = "SHIFT : Simplex"
		FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
		If ToneEncDecRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc On  - Dec On"
		End If
		If ToneEncRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
		End If
		If ToneOffRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
		End If
		FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
		FmLabel8.Text = "SQL : " & SquelchTrackBar.Value
	End Sub
	Private Sub FmButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmButton6.Click 'FM 29.620
		RS232.WriteLine("FA29620000")
		SimplexFm()
		FmLabel1.Text = "RX : 29.620 Mhz"
		FmLabel2.Text = "TX : 29.620 Mhz"
		FmLabel3.Text = "OFFSET : 0"
		FmLabel4.Text = "SHIFT : Simplex"
		FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
		If ToneEncDecRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc On  - Dec On"
		End If
		If ToneEncRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
		End If
		If ToneOffRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
		End If
		FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
		FmLabel8.Text = "SQL : " & SquelchTrackBar.Value
	End Sub
	Private Sub FmButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmButton7.Click 'FM 29.630
		RS232.WriteLine("FA29630000")
		SimplexFm()
		FmLabel1.Text = "RX : 29.630 Mhz"
		FmLabel2.Text = "TX : 29.630 Mhz"
		FmLabel3.Text = "OFFSET : 0"
		FmLabel4.Text = "SHIFT : Simplex"
		FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
		If ToneEncDecRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc On  - Dec On"
		End If
		If ToneEncRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
		End If
		If ToneOffRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
		End If
		FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
		FmLabel8.Text = "SQL : " & SquelchTrackBar.Value
	End Sub
	Private Sub FmButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmButton8.Click 'FM 29.640
		RS232.WriteLine("FA29640000")
		SimplexFm()
		FmLabel1.Text = "RX : 29.640 Mhz"
		FmLabel2.Text = "TX : 29.640 Mhz"
		FmLabel3.Text = "OFFSET : 0"
		FmLabel4.Text = "SHIFT : Simplex"
		FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
		If ToneEncDecRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc On  - Dec On"
		End If
		If ToneEncRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
		End If
		If ToneOffRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
		End If
		FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
		FmLabel8.Text = "SQL : " & SquelchTrackBar.Value
	End Sub
	Private Sub FmButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmButton9.Click 'FM 29.650
		RS232.WriteLine("FA29650000")
		SimplexFm()
		FmLabel1.Text = "RX : 29.650 Mhz"
		FmLabel2.Text = "TX : 29.650 Mhz"
		FmLabel3.Text = "OFFSET : 0"
		FmLabel4.Text = "SHIFT : Simplex"
		FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
		If ToneEncDecRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc On  - Dec On"
		End If
		If ToneEncRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
		End If
		If ToneOffRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
		End If
		FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
		FmLabel8.Text = "SQL : " & SquelchTrackBar.Value
	End Sub
	''' <summary>
	''' 29.600 lies between 29.550 and 29.610, which is why FmKnob's button array places FmButton0
	''' fifth rather than first.
	''' </summary>
	Private Sub FmButton0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmButton0.Click 'FM 29.600
		RS232.WriteLine("FA29600000")
		SimplexFm()
		FmLabel1.Text = "RX : 29.600 Mhz"
		FmLabel2.Text = "TX : 29.600 Mhz"
		FmLabel3.Text = "OFFSET : 0"
		FmLabel4.Text = "SHIFT : Simplex"
		FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
		If ToneEncDecRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc On  - Dec On"
		End If
		If ToneEncRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
		End If
		If ToneOffRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
		End If
		FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
		FmLabel8.Text = "SQL : " & SquelchTrackBar.Value
	End Sub
	
	''' <summary>
	''' The knob (0 to 9) presses the channel buttons above in frequency order, 29.520 to 29.650.
	''' </summary>
	Private Sub FmKnob_ValueChanged(ByVal sender As Object) Handles FmKnob.ValueChanged
		' Index equals knob value, e.g. value 4 gives FmButton0 (29.600) and value 9 gives
		' FmButton9 (29.650); a value outside 0 to 9 would raise IndexOutOfRangeException.
		Dim Channel() As Button = {FmButton1, FmButton2, FmButton3, FmButton4, FmButton0, FmButton5, FmButton6, FmButton7, FmButton8, FmButton9}
		' PerformClick runs the button's Click handler, so the knob sends exactly the same serial
		' commands and label text as a mouse click.
		Channel(FmKnob.Value).PerformClick()
	End Sub
	
	''' <summary>
	''' Sends MD04 and OS00, ticks only the simplex box and disables the offset trackbar and label,
	''' because simplex has no offset to send; it leaves FmLabel1 to FmLabel8 for the caller to
	''' fill.
	''' </summary>
	Public Sub SimplexFm()
		RS232.WriteLine("MD04")
		RS232.WriteLine("OS00")
		SimShfCheckBox.Checked = True
		NorShfCheckBox.Checked = False
		RevShfCheckBox.Checked = False
		ShiftHzTrackBar.Enabled = False
		ShiftHzLabel.Enabled = False
	End Sub
	
	''' <summary>
	''' Uses OS02 and the Normal box, the same pair NorShfCheckBox_Click uses, then resets the
	''' offset to trackbar value 10. "EX07401" &amp; "00" is "EX0740100", the string
	''' ShiftHzTrackBar_Scroll would build for value 10 (100 kHz). Setting Value in code does not
	''' raise Scroll, so the label is written by hand here.
	''' </summary>
	Public Sub RptMinFm()
		RS232.WriteLine("MD04")
		RS232.WriteLine("OS02")
		SimShfCheckBox.Checked = False
		NorShfCheckBox.Checked = True
		RevShfCheckBox.Checked = False
		ShiftHzTrackBar.Enabled = True
		ShiftHzLabel.Enabled = True
		RS232.WriteLine("EX07401" & "00")
		ShiftHzLabel.Text = "- 0100 KHz"
		ShiftHzTrackBar.Value = 10
	End Sub
	
	''' <summary>
	''' Mirror of RptMinFm with OS01 and the Reverse box, matching RevShfCheckBox_Click, and the
	''' same 100 kHz offset sent as EX0740100.
	''' </summary>
	Public Sub RptPlusFm()
		RS232.WriteLine("MD04")
		RS232.WriteLine("OS01")
		SimShfCheckBox.Checked = False
		NorShfCheckBox.Checked = False
		RevShfCheckBox.Checked = True
		ShiftHzTrackBar.Enabled = True
		ShiftHzLabel.Enabled = True
		RS232.WriteLine("EX07401" & "00")
		ShiftHzLabel.Text = "+ 0100 KHz"
		ShiftHzTrackBar.Value = 10
		
	End Sub
	
	#End Region
	
	#Region "FM Repeaters under 30.000"
	
	''' <summary>
	''' Repeater handlers receive on the listed frequency and show transmit 100 kHz lower, e.g.
	''' 29.660 gives TX 29.560, matching the offset RptMinFm sends; these label strings are literals
	''' and must change if that offset changes.
	''' </summary>
	Private Sub FmPrpButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmPrpButton1.Click 'FM 29.660
		RS232.WriteLine("FA29660000")
		RptMinFm()
		FmLabel1.Text = "RX : 29.660 Mhz"
		FmLabel2.Text = "TX : 29.560 Mhz"
		FmLabel3.Text = "OFFSET : 100 Khz"
		FmLabel4.Text = "SHIFT : Normal (-)"
		FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
		If ToneEncDecRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc On  - Dec On"
		End If
		If ToneEncRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
		End If
		If ToneOffRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
		End If
		FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
		FmLabel8.Text = "SQL : " & SquelchTrackBar.Value
		
	End Sub
	Private Sub FmPrpButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmPrpButton2.Click 'FM 29.670
		RS232.WriteLine("FA29670000")
		RptMinFm()
		FmLabel1.Text = "RX : 29.670 Mhz"
		FmLabel2.Text = "TX : 29.570 Mhz"
		FmLabel3.Text = "OFFSET : 100 Khz"
		FmLabel4.Text = "SHIFT : Normal (-)"
		FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
		If ToneEncDecRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc On  - Dec On"
		End If
		If ToneEncRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
		End If
		If ToneOffRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
		End If
		FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
		FmLabel8.Text = "SQL : " & SquelchTrackBar.Value
	End Sub
	Private Sub FmPrpButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmPrpButton3.Click 'FM 29.680
		RS232.WriteLine("FA29680000")
		RptMinFm()
		FmLabel1.Text = "RX : 29.680 Mhz"
		FmLabel2.Text = "TX : 29.580 Mhz"
		FmLabel3.Text = "OFFSET : 100 Khz"
		FmLabel4.Text = "SHIFT : Normal (-)"
		FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
		If ToneEncDecRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc On  - Dec On"
		End If
		If ToneEncRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
		End If
		If ToneOffRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
		End If
		FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
		FmLabel8.Text = "SQL : " & SquelchTrackBar.Value
	End Sub
	Private Sub FmPrpButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmPrpButton4.Click 'FM 29.690
		RS232.WriteLine("FA29690000")
		RptMinFm()
		FmLabel1.Text = "RX : 29.690 Mhz"
		FmLabel2.Text = "TX : 29.590 Mhz"
		FmLabel3.Text = "OFFSET : 100 Khz"
		FmLabel4.Text = "SHIFT : Normal (-)"
		FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
		If ToneEncDecRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc On  - Dec On"
		End If
		If ToneEncRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
		End If
		If ToneOffRadioButton.Checked = True Then
			FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
		End If
		FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
		FmLabel8.Text = "SQL : " & SquelchTrackBar.Value
	End Sub
	
	#End Region
	
	#Region "Offset and Dev, Squelch, CTCSS, Vox"
	
	''' <summary>
	''' Each trackbar step is 10 kHz: the value is padded to three digits and a trailing 0 is
	''' appended. Value 5 gives "005", the command "EX0740050" and the label "0050 KHz". Value 10
	''' gives "EX0740100", and value 100 gives "EX0741000".
	''' </summary>
	Private Sub ShiftHzTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShiftHzTrackBar.Scroll
		Dim OffSetValue As String = ""
		If ShiftHzTrackBar.Value < 10 Then
			OffSetValue = "00" & ShiftHzTrackBar.Value
		End If
		If ShiftHzTrackBar.Value >= 10 And ShiftHzTrackBar.Value < 100 Then
			OffSetValue = "0" & ShiftHzTrackBar.Value
		End If
		If ShiftHzTrackBar.Value = 100 Then
			OffSetValue = ShiftHzTrackBar.Value
		End If
		' The sign depends only on NorShfCheckBox, so any other state, reverse or simplex, shows
		' "+".
		If NorShfCheckBox.Checked = True Then
			ShiftHzLabel.Text = "- " & OffSetValue & "0 KHz"
			Else
			ShiftHzLabel.Text = "+ " & OffSetValue & "0 KHz"
		End If
		RS232.WriteLine("EX074" & OffSetValue & "0")
		' The summary label uses the plain product instead of the padded field, e.g. value 5 shows
		' "OFFSET : 50 KHz".
		FmLabel3.Text = "OFFSET : " & ShiftHzTrackBar.Value * 10 & " KHz"
	End Sub
	
	''' <summary>
	''' The three shift boxes behave as one choice: each Click handler forces its own box on and
	''' clears the other two, so clicking the checked box again leaves it checked. The offset label
	''' is recomputed from the trackbar because a previous simplex choice set it to 0.
	''' </summary>
	Private Sub NorShfCheckBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NorShfCheckBox.Click
		NorShfCheckBox.Checked = True
		RevShfCheckBox.Checked = False
		SimShfCheckBox.Checked = False
		RS232.WriteLine("OS02")
		FmLabel3.Text = "OFFSET : " & ShiftHzTrackBar.Value * 10 & " KHz"
		FmLabel4.Text = "SHIFT : Normal (-)"
		ShiftHzTrackBar.Enabled = True
		ShiftHzLabel.Enabled = True
	End Sub
	
	''' <summary>
	''' Same as the Normal handler but with OS01 and a "+" shift label.
	''' </summary>
	Private Sub RevShfCheckBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RevShfCheckBox.Click
		RevShfCheckBox.Checked = True
		NorShfCheckBox.Checked = False
		SimShfCheckBox.Checked = False
		RS232.WriteLine("OS01")
		FmLabel3.Text = "OFFSET : " & ShiftHzTrackBar.Value * 10 & " KHz"
		FmLabel4.Text = "SHIFT : Reverse (+)"
		ShiftHzTrackBar.Enabled = True
		ShiftHzLabel.Enabled = True
	End Sub
	
	''' <summary>
	''' Disabling the trackbar here stops offset commands from being sent while no shift is active;
	''' Normal or Reverse enables it again.
	''' </summary>
	Private Sub SimShfCheckBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimShfCheckBox.Click
		SimShfCheckBox.Checked = True
		NorShfCheckBox.Checked = False
		RevShfCheckBox.Checked = False
		RS232.WriteLine("OS00")
		FmLabel3.Text = "OFFSET : 0"
		FmLabel4.Text = "SHIFT : Simplex"
		ShiftHzTrackBar.Enabled = False
		ShiftHzLabel.Enabled = False
		
	End Sub
	
	''' <summary>
	''' Values below 100 are padded to three digits and larger ones pass unchanged: 7 sends
	''' "SQ0007", 45 sends "SQ0045", 150 sends "SQ0150". The label shows the padded form.
	''' </summary>
	Private Sub SquelchTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SquelchTrackBar.Scroll
		Dim SquelchValue As String = SquelchTrackBar.Value
		If SquelchTrackBar.Value < 10 Then
			SquelchValue = "00" & SquelchTrackBar.Value
		End If
		If SquelchTrackBar.Value >= 10 And SquelchTrackBar.Value < 100 Then
			SquelchValue = "0" & SquelchTrackBar.Value
		End If
		RS232.WriteLine("SQ0" & SquelchValue)
		FmLabel8.Text = "SQL : " & SquelchValue
	End Sub
	
	''' <summary>
	''' The list position, not the displayed tone, is what goes to the radio, so the list order must
	''' match the radio's tone numbering. Index 5 sends "CN005" and index 12 sends "CN012".
	''' </summary>
	Private Sub ToneListBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToneListBox.SelectedIndexChanged
		If ToneListBox.SelectedIndex < 10 Then
			RS232.WriteLine("CN" & "00" & ToneListBox.SelectedIndex)
			Else
			RS232.WriteLine("CN" & "0" & ToneListBox.SelectedIndex)
		End If
		FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
	End Sub
	
	''' <summary>
	''' Off sends CT00, encoder only sends CT02, encoder and decoder send CT01. The label here uses
	''' the long wording, while channel handlers write the short "Enc/Dec" form.
	''' </summary>
	Private Sub ToneOffRadioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToneOffRadioButton.Click
		RS232.WriteLine("CT00")
		FmLabel6.Text = "CTCSS : Encoder Off - Decoder Off"
	End Sub
	
	Private Sub ToneEncRadioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToneEncRadioButton.Click
		RS232.WriteLine("CT02")
		FmLabel6.Text = "CTCSS : Encoder On  - Decoder Off"
	End Sub
	
	Private Sub ToneEncDecRadioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToneEncDecRadioButton.Click
		RS232.WriteLine("CT01")
		FmLabel6.Text = "CTCSS : Encoder On  - Decoder On "
	End Sub
	
	''' <summary>
	''' Tone turns the CTCSS encoder on, or CTCSS off when it is on, as the Enc and Off buttons do.
	''' </summary>
	Private Sub ToneButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToneButton1.Click
		' Setting Checked in code does not raise the radio button's Click event, so the matching
		' handler is called directly to send the CT command. From Enc+Dec as well as from Enc,
		' this goes to Off.
		If ToneOffRadioButton.Checked = True Then
			ToneEncRadioButton.Checked = True
			ToneEncRadioButton_Click(sender, e)
		Else
			ToneOffRadioButton.Checked = True
			ToneOffRadioButton_Click(sender, e)
		End If
	End Sub
	
	''' <summary>
	''' Deviation is padded to four digits: 7 sends "EX0720007", 45 sends "EX0720045", 250 sends
	''' "EX0720250".
	''' </summary>
	Private Sub FmDevTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmDevTrackBar.Scroll
		Dim DevValue As String = ""
		If FmDevTrackBar.Value < 10 Then
			DevValue = "000" & FmDevTrackBar.Value
		End If
		If FmDevTrackBar.Value >= 10 And FmDevTrackBar.Value < 100 Then
			DevValue = "00" & FmDevTrackBar.Value
		End If
		If FmDevTrackBar.Value >= 100 Then
			DevValue = "0" & FmDevTrackBar.Value
		End If
		RS232.WriteLine("EX072" & DevValue)
		FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
	End Sub
	
	#End Region
	
	#Region "Voice Recognition"
	
	''' <summary>
	''' Chooses the voice and rate, clears any queued speech, then speaks three sentences, a
	''' greeting, the date and the time, in English or Italian. Each Speak call without the async
	''' flag returns only when its sentence has been spoken.
	''' </summary>
	Public Sub SayGreeting(ByVal strUser As String)
		
		' The voice is picked by list position, so VoxOptions must list voices in the order
		' GetVoices returns them.
		vox.Voice = vox.GetVoices("", "").Item(VoxOptions.SelectedIndex)
		Dim theTime As Date
		theTime = Now
		vox.Rate = RateOfSpeech
		' An empty string spoken with the purge flag discards any speech still queued before the
		' greeting starts.
		vox.Speak("", SpeechVoiceSpeakFlags.SVSFPurgeBeforeSpeak)
		
		' Only the exact caption "English" selects English; any other caption falls through to the
		' Italian sentences.
		If LanguageButton.Text = "English" Then
			Try
				vox.Speak("Greetings " & strUser & " from, F, T,  A, W, H", SpeechVoiceSpeakFlags.SVSFPurgeBeforeSpeak)
				' ToShortDateString and ToShortTimeString follow the current culture, so the
				' spoken date and time format follows system settings.
				vox.Speak("Today's Date is " & theTime.ToShortDateString, SpeechVoiceSpeakFlags.SVSFPurgeBeforeSpeak)
				vox.Speak("The time is " & theTime.ToShortTimeString, SpeechVoiceSpeakFlags.SVSFPurgeBeforeSpeak)
			Catch ex As Exception
				' Speech failures are reported in a message box instead of propagating to the
				' click handler.
				MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "I'm Speechless")
			End Try
		Else
			Try
				vox.Speak("Benvenuto " & strUser & " dal programma, F, T,   A, W, H", SpeechVoiceSpeakFlags.SVSFPurgeBeforeSpeak)
				vox.Speak("La data odierna è " & theTime.ToShortDateString, SpeechVoiceSpeakFlags.SVSFPurgeBeforeSpeak)
				vox.Speak("Sono le ore  " & theTime.ToShortTimeString, SpeechVoiceSpeakFlags.SVSFPurgeBeforeSpeak)
			Catch ex As Exception
				MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Senza gestione vocale")
			End Try
		End If
	End Sub
	
	Private Sub SayTest_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SayTestButton.Click
		vox.Rate = RateOfSpeech
		SayGreeting(Environment.UserName)
	End Sub
	
	''' <summary>
	''' The new rate only takes effect when a speak handler next copies RateOfSpeech into vox.Rate.
	''' </summary>
	Private Sub tbarRateOfSpeech_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbarRateOfSpeech.Scroll
		RateOfSpeech = tbarRateOfSpeech.Value
	End Sub
	
	''' <summary>
	''' Changing the voice here also affects SayFreqButton and SaySignalButton, which do not
	''' reselect it.
	''' </summary>
	Private Sub VoxOptions_SelectedIndexChanged(sender As Object, e As EventArgs) Handles VoxOptions.SelectedIndexChanged
		vox.Voice = vox.GetVoices("", "").Item(VoxOptions.SelectedIndex)
	End Sub
	
	Private Sub SayFreqButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SayFreqButton.Click
		vox.Rate = RateOfSpeech
		' "FA" with no digits asks for the frequency. ReadLine then blocks the UI thread until a
		' reply line arrives, or until the port's ReadTimeout throws.
		RS232.WriteLine("FA")
		Dim ReadBack As String = RS232.ReadLine
		If LanguageButton.Text = "English" Then
			' Mid is 1-based: it takes seven characters from position 3, so a reply shaped like
			' the set command, "FA29520000", would be spoken as "2952000".
			vox.Speak("Frequency, " & Mid(ReadBack, 3, 7), SpeechVoiceSpeakFlags.SVSFDefault)
		Else
			vox.Speak("Frequenza, " & Mid(ReadBack, 3, 7), SpeechVoiceSpeakFlags.SVSFDefault)
		End If
	End Sub
	
	
	Private Sub SaySignalButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaySignalButton.Click 'Voice Signal Air Handler
		vox.Rate = RateOfSpeech
		Dim SignalReport As String
		' "RM1" asks for a meter reading, and characters 4 to 6 of the reply are parsed with Val,
		' which yields 0 for non-numeric text.
		RS232.WriteLine("RM1")
		Dim Signal2 As String = RS232.ReadLine
		' Readings above 255 are forced to 0, so they are reported in the lowest band.
		If Val(Mid(Signal2, 4, 3)) > 255 Then
			SmeterBar.Value = 0
			Else
			SmeterBar.Value = CInt(Val(Mid(Signal2, 4, 3)))
		End If
		' The 0 to 255 reading is split into S-unit bands: 120 falls in 113 to 130 and is spoken
		' "S 9", while 140 falls in 131 to 153 and is spoken "S 9+10".
		Select Case SmeterBar.Value
			Case 0 To 9 'S 1
				SignalReport = "S 1"
			Case 10 To 21 'S 2
				SignalReport = "S 2"
			Case 22 To 38 'S 3
				SignalReport = "S 3"
			Case 39 To 53 'S 4
				SignalReport = "S 4"
			Case 54 To 62 'S 5
				SignalReport = "S 5"
			Case 63 To 81 'S 6
				SignalReport = "S 6"
			Case 82 To 95 'S 7
				SignalReport = "S 7"
			Case 96 To 112 'S 8
				SignalReport = "S 8"
			Case 113 To 130 'S 9
				SignalReport = "S 9"
			Case 131 To 153 'S 9+10
				SignalReport = "S 9+10"
			Case 154 To 173 'S 9+20
				SignalReport = "S 9+20"
			Case 174 To 188 'S 9+30
				SignalReport = "S 9+30"
			Case 189 To 203 'S 9+40
				SignalReport = "S 9+40"
			Case 204 To 226 'S 9+50
				SignalReport = "S 9+50"
			Case 227 To 255 'S 9+60
				SignalReport = "S 9+60"
			' Reached only for a meter value outside 0 to 255.
			Case Else
				SignalReport = "S 0"
		End Select
		If LanguageButton.Text = "English" Then
			vox.Speak("Signal, " & SignalReport, SpeechVoiceSpeakFlags.SVSFDefault)
		Else
			vox.Speak("Segnale, " & SignalReport, SpeechVoiceSpeakFlags.SVSFDefault)
		End If
		
	End Sub
	
	#End Region
	
	#End Region
	
End Class
