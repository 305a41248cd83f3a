' Partial MainForm event handlers that turn button, trackbar, checkbox, combo box and timer events
' into text commands, written one line at a time to the RS232 serial port. Handlers that need the
' radio's state send a query such as IF, MR, FA or FB. They then block on RS232.ReadLine for the
' reply and cut fields out of it at fixed character positions. Several buttons keep their on/off
' state only in their BackColor, LightBlue or White, so toggles read that color before flipping it
' and sending the matching command. Timer4 polls both VFO frequencies into the displays, and
' ClockTimer refreshes the clock independently.
Imports System.Math
Imports System.Threading
Imports System.ComponentModel

Imports ZedGraph

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "60M Channel and General Sub"
    ''' <summary>
    ''' The spinner value is used directly as an index into SixtyChannel, so its Minimum and Maximum
    ''' have to stay within that collection's bounds. The frequency and description boxes are
    ''' refreshed on every change. The mode command MD02 and the FA frequency command go to the
    ''' radio only while the 60M checkbox is on.
    ''' </summary>
    Private Sub SixtyNumericUpDown_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SixtyNumericUpDown.ValueChanged 'Set Channel for 60M Operation


        SixtyFreqTextBox.Text = SixtyChannel(Convert.ToInt32(SixtyNumericUpDown.Value)).Frequency
        SixtyDescriptionTextBox.Text = SixtyChannel(Convert.ToInt32(SixtyNumericUpDown.Value)).Description

        ' MD02 is sent before FA so that the mode is set before the frequency, in the same order
        ' the checkbox handler uses.
        If SixtyOnOffCheckBox.Checked = True Then
            RS232.WriteLine("MD02")
            RS232.WriteLine("FA" + SixtyChannel(Convert.ToInt32(SixtyNumericUpDown.Value)).CatFreq)
        End If

    End Sub

    ''' <summary>
    ''' Turning the option off only greys out the text boxes and sends nothing to the radio. Turning
    ''' it on re-enables them and immediately tunes to the channel currently selected in the
    ''' spinner.
    ''' </summary>
    Private Sub SixtyOnOffCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SixtyOnOffCheckBox.CheckedChanged

        If SixtyOnOffCheckBox.Checked = False Then
            SixtyFreqTextBox.Enabled = False
            SixtyDescriptionTextBox.Enabled = False
        Else : SixtyFreqTextBox.Enabled = True
            SixtyDescriptionTextBox.Enabled = True
            RS232.WriteLine("MD02")
            RS232.WriteLine("FA" + SixtyChannel(Convert.ToInt32(SixtyNumericUpDown.Value)).CatFreq)
        End If

    End Sub

#End Region

#Region "AM Swlog Sub"
    ''' <summary>
    ''' The checkbox only gates the combo box; no command is sent from here.
    ''' </summary>
    Private Sub AmSwlOnOffCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AmSwlOnOffCheckBox.CheckedChanged
        If AmSwlOnOffCheckBox.Checked = True Then
            AmSwlComboBox.Enabled = True
        Else : AmSwlComboBox.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Each combo index from 0 to 15 sends MD05 and then a fixed ten-character FA command. An index
    ''' of -1 (no selection) or any index above 15 matches no Case, so nothing is written.
    ''' </summary>
    Private Sub AmSwlComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AmSwlComboBox.SelectedIndexChanged
        Select Case AmSwlComboBox.SelectedIndex
            Case 0
                RS232.WriteLine("MD05")
                RS232.WriteLine("FA00150000")
            Case 1
                RS232.WriteLine("MD05")
                RS232.WriteLine("FA00530000")
            Case 2
                RS232.WriteLine("MD05")
                RS232.WriteLine("FA02300000")
            Case 3
                RS232.WriteLine("MD05")
                RS232.WriteLine("FA03300000")
            Case 4
                RS232.WriteLine("MD05")
                RS232.WriteLine("FA03900000")
            Case 5
                RS232.WriteLine("MD05")
                RS232.WriteLine("FA04750000")
            Case 6
                RS232.WriteLine("MD05")
                RS232.WriteLine("FA05730000")
            Case 7
                RS232.WriteLine("MD05")
                RS232.WriteLine("FA07100000")
            Case 8
                RS232.WriteLine("MD05")
                RS232.WriteLine("FA09400000")
            Case 9
                RS232.WriteLine("MD05")
                RS232.WriteLine("FA11600000")
            Case 10
                RS232.WriteLine("MD05")
                RS232.WriteLine("FA13570000")
            Case 11
                RS232.WriteLine("MD05")
                RS232.WriteLine("FA15030000")
            Case 12
                RS232.WriteLine("MD05")
                RS232.WriteLine("FA17480000")
            Case 13
                RS232.WriteLine("MD05")
                RS232.WriteLine("FA18900000")
            Case 14
                RS232.WriteLine("MD05")
                RS232.WriteLine("FA21450000")
            Case 15
                RS232.WriteLine("MD05")
                RS232.WriteLine("FA25670000")
        End Select
    End Sub

#End Region

#Region "VfoMemory Sub"

    ''' <summary>
    ''' FT2 and FT3 select the transmit VFO. The two buttons behave as a pair, so the one clicked
    ''' turns LightBlue and the other turns White.
    ''' </summary>
    Private Sub VfoATxButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VfoATxButton.Click

        RS232.WriteLine("FT2")
        VfoATxButton.BackColor = Color.LightBlue
        VfoBTxButton.BackColor = Color.White

    End Sub

    Private Sub VfoBTxButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VfoBTxButton.Click

        RS232.WriteLine("FT3")
        VfoATxButton.BackColor = Color.White
        VfoBTxButton.BackColor = Color.LightBlue

    End Sub

    ''' <summary>
    ''' The two receive buttons' colors together encode a two-bit state, and each click sends the FR
    ''' code for the new combination. Traced through both handlers: A on with B off gives FR0, both
    ''' off gives FR1, both on gives FR2, and A off with B on gives FR3. VfoBRxButton_Click uses the
    ''' same table, so the two handlers must be changed together.
    ''' </summary>
    Private Sub VfoARxButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VfoARxButton.Click

        ' White means this VFO is not receiving, so a White button is switched on and a LightBlue
        ' one is switched off.
        If VfoARxButton.BackColor = Color.White Then
            VfoARxButton.BackColor = Color.LightBlue
            If VfoBRxButton.BackColor = Color.White Then
                RS232.WriteLine("FR0")
            Else
                RS232.WriteLine("FR2")
            End If
        Else
            VfoARxButton.BackColor = Color.White
            If VfoBRxButton.BackColor = Color.White Then
                RS232.WriteLine("FR1")
            Else
                RS232.WriteLine("FR3")
            End If
        End If

    End Sub

    ''' <summary>
    ''' This mirrors VfoARxButton_Click with the roles swapped. For example, if A is LightBlue and B
    ''' is White, clicking B turns it on and sends FR2.
    ''' </summary>
    Private Sub VfoBRxButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VfoBRxButton.Click

        If VfoBRxButton.BackColor = Color.White Then
            VfoBRxButton.BackColor = Color.LightBlue
            If VfoARxButton.BackColor = Color.White Then
                RS232.WriteLine("FR3")
            Else
                RS232.WriteLine("FR2")
            End If
        Else
            VfoBRxButton.BackColor = Color.White
            If VfoARxButton.BackColor = Color.White Then
                RS232.WriteLine("FR1")
            Else
                RS232.WriteLine("FR0")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Works as a momentary switch: TS1 is sent while the mouse button is held down, and TS0 on
    ''' release in the MouseUp handler.
    ''' </summary>
    Private Sub TxWatchButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TxWatchButton.MouseDown

        TxWatchButton.BackColor = Color.LightBlue

        RS232.WriteLine("TS1")

    End Sub

    Private Sub TxWatchButton_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TxWatchButton.MouseUp

        TxWatchButton.BackColor = Color.White

        RS232.WriteLine("TS0")

    End Sub

    ''' <summary>
    ''' ClarOffsetButton, CwTuningButton and VrfPeakButton act as one radio group. Each sends
    ''' CatTuningIndicator followed by its own digit (0, 1 or 2) and highlights only itself.
    ''' </summary>
    Private Sub ClarOffsetButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClarOffsetButton.Click

        RS232.WriteLine(CatTuningIndicator + "0")
        ClarOffsetButton.BackColor = Color.LightBlue
        CwTuningButton.BackColor = Color.White
        VrfPeakButton.BackColor = Color.White

    End Sub

    Private Sub CwTuningButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwTuningButton.Click

        RS232.WriteLine(CatTuningIndicator + "1")
        ClarOffsetButton.BackColor = Color.White
        CwTuningButton.BackColor = Color.LightBlue
        VrfPeakButton.BackColor = Color.White

    End Sub

    Private Sub VrfPeakButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VrfPeakButton.Click

        RS232.WriteLine(CatTuningIndicator + "2")
        ClarOffsetButton.BackColor = Color.White
        CwTuningButton.BackColor = Color.White
        VrfPeakButton.BackColor = Color.LightBlue

    End Sub

    ''' <summary>
    ''' Assigning the integer Value to a String and then comparing it with 0 relies on Visual
    ''' Basic's implicit conversion back to a number. The offset is always sent as a sign followed
    ''' by at least two digits. For example, 5 becomes "+05", 12 becomes "+12", -3 becomes "-03" and
    ''' -12 becomes "-12", each appended to CatQuickSplitOffset.
    ''' </summary>
    Private Sub QuickSplitTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles QuickSplitTrackBar.Scroll

        Dim splitstring As String = QuickSplitTrackBar.Value
        If splitstring >= 0 Then
            If (QuickSplitTrackBar.Value) < 10 Then splitstring = "0" + (splitstring)
            RS232.WriteLine(CatQuickSplitOffset + "+" + splitstring)
            SplitLabel.Text = "+" + CStr(QuickSplitTrackBar.Value) + " KHz"
        Else
            ' Val reads the digits back out of the string so that Math.Abs can strip the sign
            ' before the zero padding is added.
            If QuickSplitTrackBar.Value > -10 Then splitstring = "-0" + CStr(Math.Abs(Val(splitstring)))
            If QuickSplitTrackBar.Value <= -10 Then splitstring = "-" + CStr(Math.Abs(Val(splitstring)))
            RS232.WriteLine(CatQuickSplitOffset + splitstring)
            ' The label needs no explicit "+" here because a negative Value already carries its
            ' own minus sign.
            SplitLabel.Text = CStr(QuickSplitTrackBar.Value) + " KHz"
        End If

    End Sub

    'VSWR Graph Sub

#Region "GraphControl Context Menu Builder"
    ''' <summary>
    ''' Custom ZedGraphControl Context Menu Builder that removes
    ''' selected context menu items from the default menu.
    ''' </summary>
    ''' <param name="sender">The control receiving the event</param>
    ''' <param name="menuStrip">
    ''' The ContextMenuStrip that is preparing to be displayed
    ''' </param>
    ''' <param name="mousePt">
    ''' The MousePoint, in ControlCoordinates, where the mouse
    ''' was clicked to activate the context menu
    ''' </param>
    ''' <param name="objState">
    ''' The ContextMenuObjectState of the selected object.
    ''' </param>
    Private Sub SwrGraphControl_ContextMenuBuilder(ByVal sender As ZedGraphControl, ByVal menuStrip As ContextMenuStrip, ByVal mousePt As Point, ByVal objState As ZedGraphControl.ContextMenuObjectState) Handles SwrGraphControl.ContextMenuBuilder

        ' Create a menuitem to enable tracking by a dataSet
        Dim item As New ToolStripMenuItem
        ' The item is given a name, a tag and a Click handler that goes to EnableTracking, but it
        ' is not inserted into menuStrip in this method.
        item.Name = "swrplot"
        item.Tag = "swrplot"
        AddHandler item.Click, AddressOf EnableTracking

        ' Remove the default items that are not needed,
        ' first the one with tag="show_val".
        For Each owner_item As ToolStripMenuItem In menuStrip.Items
            If DirectCast(owner_item.Tag, String) = "show_val" Then
                menuStrip.Items.Remove(owner_item)
                Exit For
            End If
        Next

        ' Remove the page setup item.
        For Each owner_item As ToolStripMenuItem In menuStrip.Items
            If DirectCast(owner_item.Tag, String) = "page_setup" Then
                menuStrip.Items.Remove(owner_item)
                Exit For
            End If
        Next

        ' Remove the print item.
        For Each owner_item As ToolStripMenuItem In menuStrip.Items
            If DirectCast(owner_item.Tag, String) = "print" Then
                menuStrip.Items.Remove(owner_item)
                Exit For
            End If
        Next

        ' Remove the un-zoom item.
        For Each owner_item As ToolStripMenuItem In menuStrip.Items
            If DirectCast(owner_item.Tag, String) = "unzoom" Then
                menuStrip.Items.Remove(owner_item)
                Exit For
            End If
        Next

    End Sub

#End Region

#End Region

#Region "VfoMemory Sub"
    ''' <summary>
    ''' Each of these VFO and memory buttons sends a single fixed command with no reply expected.
    ''' The exception is VfoBtoVfoAbutton, which delegates to CopyRxBtoRxA.
    ''' </summary>
    Private Sub VfoAtoVfoBbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VfoAtoVfoBbutton.Click

        RS232.WriteLine("AB")

    End Sub

    Private Sub SwapVfoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SwapVfoButton.Click

        RS232.WriteLine("SV")

    End Sub

    Private Sub VfoBtoVfoAbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VfoBtoVfoAbutton.Click

        CopyRxBtoRxA()

    End Sub

    Private Sub VfoAtoMemoryButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VfoAtoMemoryButton.Click

        RS232.WriteLine("AM")

    End Sub

    Private Sub MemoryToVfoAButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MemoryToVfoAButton.Click

        RS232.WriteLine("MA")

    End Sub

    ''' <summary>
    ''' CH0 steps the memory channel up and CH1 steps it down, with no change to local controls.
    ''' </summary>
    Private Sub MemoryUpButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MemoryUpButton.Click

        RS232.WriteLine("CH0")

    End Sub

    Private Sub MemoryDownButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MemoryDownButton.Click

        RS232.WriteLine("CH1")

    End Sub

    ''' <summary>
    ''' Skipped unless TabControl1 is visible. The knob value is copied into the MemoryChannel
    ''' spinner so that both controls show the same channel. The channel is then zero-padded to
    ''' three digits (7 gives "007", 42 gives "042", 100 gives "100") and sent as MR. Any other
    ''' value leaves the channel string empty.
    ''' </summary>
    Private Sub MemoryChannelKnob_ValueChanged(ByVal sender As Object) Handles MemoryChannelKnob.ValueChanged
        If TabControl1.Visible Then
            MemoryChannel.Value = MemoryChannelKnob.Value
            Dim channel As String = ""
            If MemoryChannelKnob.Value < 10 Then channel = "00" + CStr(MemoryChannelKnob.Value)
            If MemoryChannelKnob.Value >= 10 And MemoryChannelKnob.Value < 100 Then channel = "0" + CStr(MemoryChannelKnob.Value)
            If MemoryChannelKnob.Value = 100 Then channel = "100"
            RS232.WriteLine("MR" + channel)

            ' ReadLine blocks the UI thread until the radio's reply line arrives.
            Dim tempstring As String = RS232.ReadLine

            ' Characters 6–7, 8–10 and 11–12 of the reply are joined with dots to form the
            ' displayed frequency. Character 21 is the mode code; a code not listed below leaves
            ' MemModeLabel showing its previous text.
            MemFreqLabel.Text = Mid(tempstring, 6, 2) + "." + Mid(tempstring, 8, 3) + "." + Mid(tempstring, 11, 2) 'display frequency
            Select Case (Mid(tempstring, 21, 1))
                Case "1"
                    MemModeLabel.Text = "Lsb"
                Case "2"
                    MemModeLabel.Text = "Usb"
                Case "3"
                    MemModeLabel.Text = "Cw"
                Case "4"
                    MemModeLabel.Text = "Fm"
                Case "5"
                    MemModeLabel.Text = "Am"
                Case "6"
                    MemModeLabel.Text = "Rtty-L"
                Case "7"
                    MemModeLabel.Text = "Cw-R"
                Case "8"
                    MemModeLabel.Text = "Pkt-L"
                Case "9"
                    MemModeLabel.Text = "Rtty-U"
                Case "A"
                    MemModeLabel.Text = "Pkt-Fm"
                Case "B"
                    MemModeLabel.Text = "Fm-N"
                Case "C"
                    MemModeLabel.Text = "Pkt-U"
            End Select
        End If
    End Sub

    ''' <summary>
    ''' This is the spinner-side twin of MemoryChannelKnob_ValueChanged. It pushes the spinner value
    ''' to the knob, then runs the same MR query and reply parsing, so any change to the parsing has
    ''' to be made in both handlers.
    ''' </summary>
    Private Sub MemoryChannel_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MemoryChannel.ValueChanged
        If TabControl1.Visible Then
            MemoryChannelKnob.Value = Convert.ToInt32(MemoryChannel.Value)
            Dim channel As String = ""
            If MemoryChannel.Value < 10 Then channel = "00" + CStr(MemoryChannel.Value)
            If MemoryChannel.Value >= 10 And MemoryChannel.Value < 100 Then channel = "0" + CStr(MemoryChannel.Value)
            If MemoryChannel.Value = 100 Then channel = "100"
            RS232.WriteLine("MR" + channel)

            Dim tempstring As String = RS232.ReadLine

            MemFreqLabel.Text = Mid(tempstring, 6, 2) + "." + Mid(tempstring, 8, 3) + "." + Mid(tempstring, 11, 2) 'display frequency
            Select Case (Mid(tempstring, 21, 1))
                Case "1"
                    MemModeLabel.Text = "Lsb"
                Case "2"
                    MemModeLabel.Text = "Usb"
                Case "3"
                    MemModeLabel.Text = "Cw"
                Case "4"
                    MemModeLabel.Text = "Fm"
                Case "5"
                    MemModeLabel.Text = "Am"
                Case "6"
                    MemModeLabel.Text = "Rtty-L"
                Case "7"
                    MemModeLabel.Text = "Cw-R"
                Case "8"
                    MemModeLabel.Text = "Pkt-L"
                Case "9"
                    MemModeLabel.Text = "Rtty-U"
                Case "A"
                    MemModeLabel.Text = "Pkt-Fm"
                Case "B"
                    MemModeLabel.Text = "Fm-N"
                Case "C"
                    MemModeLabel.Text = "Pkt-U"
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Captures the current VFO state with IF and writes it into the selected memory channel. The
    ''' 21 characters starting at position 6 of the IF reply are appended unchanged after "MW" and
    ''' the three-digit channel.
    ''' </summary>
    Private Sub MemoryWriteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MemoryWriteButton.Click

        Dim tempstring As String
        Dim channel As String = ""

        RS232.WriteLine("IF")
        tempstring = RS232.ReadLine

        tempstring = Mid(tempstring, 6, 21) 'keep the vfo info after the IF tag

        If MemoryChannel.Value < 10 Then channel = "00" + CStr(MemoryChannel.Value)
        If MemoryChannel.Value >= 10 And MemoryChannel.Value < 100 Then channel = "0" + CStr(MemoryChannel.Value)
        If MemoryChannel.Value = 100 Then channel = "100"


        RS232.WriteLine("MW" + channel + tempstring)

    End Sub

    Private Sub QIbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QIbutton.Click

        RS232.WriteLine("QI")

    End Sub

    Private Sub QRutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QRutton.Click

        RS232.WriteLine("QR")

    End Sub

#End Region

#Region "Clar Sub"

    Private Sub ClearClarButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearClarButton.Click

        RS232.WriteLine("RC")
        ClarTrackBar.Value = 0                                         'reset Clar to zero
        ClarOffsetLabel.Text = "0 Hz"

    End Sub

    ''' <summary>
    ''' Moves the clarifier by the difference between the radio's current offset and the trackbar
    ''' position, sending that difference as one RU or RD step, or two when it is over 9999 Hz.
    ''' </summary>
    Private Sub ClarTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClarTrackBar.Scroll
        ' The clarifier position is read back from the radio each time instead of being tracked
        ' locally. Characters 14–18 of the IF reply go through Val, and the trackbar value is
        ' subtracted. For example, a reply field of "+0150" with the trackbar at 100 gives 50,
        ' which sends RD0050. With the trackbar at 200 the result is -50, which sends RU0050.
        Dim temp As Integer
        Dim clarstring As String = "0000"
        RS232.WriteLine("IF")

        Dim ifstring As String = RS232.ReadLine
        Dim ClarTemp As String = Mid(ifstring, 14, 5)
        temp = (Val(ClarTemp)) - ClarTrackBar.Value
        ' A difference of zero takes the Else branch and sends RU0000.
        If temp > 0 Then
            ' A single RD or RU step carries at most four digits, so 9999 is sent first and the
            ' remainder follows. For example, a difference of 12000 sends RD9999 and then RD2001.
            If temp > 9999 Then RS232.WriteLine("RD9999") : temp -= 9999
            ' Zero-pads to exactly four digits: 7 gives "0007", 45 gives "0045", 320 gives "0320".
            If (temp) < 10 Then clarstring = "000" + CStr(temp)
            If temp >= 10 And temp < 100 Then clarstring = "00" + CStr(temp)
            If temp >= 100 And temp < 1000 Then clarstring = "0" + CStr(temp)
            If temp >= 1000 Then clarstring = CStr(temp)
            RS232.WriteLine("RD" + clarstring)
        Else
            ' A negative difference means the trackbar is above the radio's offset, so the
            ' magnitude is sent upward with RU.
            temp = Math.Abs(temp)
            If temp > 9999 Then RS232.WriteLine("RU9999") : temp -= 9999
            If (temp) < 10 Then clarstring = "000" + CStr(temp)
            If temp >= 10 And temp < 100 Then clarstring = "00" + CStr(temp)
            If temp >= 100 And temp < 1000 Then clarstring = "0" + CStr(temp)
            If temp >= 1000 Then clarstring = CStr(temp)
            RS232.WriteLine("RU" + clarstring)
        End If


        ClarOffsetLabel.Text = CStr(ClarTrackBar.Value) + " Hz"

    End Sub

    ''' <summary>
    ''' TxClarButton and RxClarButton toggle by color. LightBlue sends XT1 or RT1 and White sends
    ''' XT0 or RT0, so the button color is the only record of the current setting.
    ''' </summary>
    Private Sub TxClarButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxClarButton.Click

        If TxClarButton.BackColor = Color.White Then
            TxClarButton.BackColor = Color.LightBlue
            RS232.WriteLine("XT1")
        Else
            TxClarButton.BackColor = Color.White
            RS232.WriteLine("XT0")
        End If

    End Sub

    Private Sub RxClarButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxClarButton.Click

        If RxClarButton.BackColor = Color.White Then
            RxClarButton.BackColor = Color.LightBlue
            RS232.WriteLine("RT1")
        Else
            RxClarButton.BackColor = Color.White
            RS232.WriteLine("RT0")
        End If

    End Sub

    ''' <summary>
    ''' The radio is always stepped down by one, even when the trackbar is already at its Minimum.
    ''' Math.Max keeps Value in range so that the assignment does not throw. Setting Value in code
    ''' does not raise Scroll, so ClarTrackBar_Scroll does not send a second adjustment.
    ''' </summary>
    Private Sub ClarDecButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClarDecButton.Click

        RS232.WriteLine("RD0001")                                   'single increment down 
        ClarTrackBar.Value = Math.Max(ClarTrackBar.Value - 1, ClarTrackBar.Minimum) 'update trackbar
        ClarOffsetLabel.Text = CStr(ClarTrackBar.Value) + " Hz"

    End Sub

    ''' <summary>
    ''' Counterpart of ClarDecButton_Click, stepping up by one and clamping to the trackbar's
    ''' Maximum.
    ''' </summary>
    Private Sub ClarIncButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClarIncButton.Click

        RS232.WriteLine("RU0001")
        ClarTrackBar.Value = Math.Min(ClarTrackBar.Value + 1, ClarTrackBar.Maximum)
        ClarOffsetLabel.Text = CStr(ClarTrackBar.Value) + " Hz"
    End Sub

    ''' <summary>
    ''' Character 22 of the IF reply gives the current VFO or memory state, and VM is sent as many
    ''' times as needed to cycle to state "0". State 0 sends nothing, 1 sends one VM and 2 sends
    ''' two. States 3 and 4 send one VM, query IF again and send one more VM unless the radio now
    ''' reports "0". A reply outside "0" to "4" changes nothing, not even the button colors.
    ''' </summary>
    Private Sub VMbutton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMbutton1.Click

        RS232.WriteLine("IF")
        Dim tempstring As String = RS232.ReadLine
        Dim tempstring2 As String = Mid(tempstring, 22, 1)
        If tempstring2 = "0" Then 'Is off VfoA Active
            VMbutton1.BackColor = Color.LightBlue
            VMbutton2.BackColor = Color.White
        ElseIf tempstring2 = "1" Then 'Is VfoA Active
            RS232.WriteLine("VM")
            VMbutton1.BackColor = Color.LightBlue
            VMbutton2.BackColor = Color.White
        ElseIf tempstring2 = "2" Then 'Is Mem Active
            RS232.WriteLine("VM") 'tap vm btn for mem to b active
            RS232.WriteLine("VM") 'tap vm btn for vfoA active
            VMbutton1.BackColor = Color.LightBlue
            VMbutton2.BackColor = Color.White
        ElseIf tempstring2 = "3" Then 'Is MemTune Active
            RS232.WriteLine("VM")
            VMbutton1.BackColor = Color.LightBlue
            VMbutton2.BackColor = Color.White
            RS232.WriteLine("IF")
            tempstring = RS232.ReadLine
            tempstring2 = Mid(tempstring, 22, 1)
            If Not tempstring2 = "0" Then
                RS232.WriteLine("VM")
            End If
        ElseIf tempstring2 = "4" Then 'Is Clar Active
            RS232.WriteLine("VM")
            VMbutton1.BackColor = Color.LightBlue
            VMbutton2.BackColor = Color.White
            RS232.WriteLine("IF")
            tempstring = RS232.ReadLine
            tempstring2 = Mid(tempstring, 22, 1)
            If Not tempstring2 = "0" Then
                RS232.WriteLine("VM")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same cycling scheme as VMbutton1_Click but aiming for state "1". From 0 or 2 it sends one
    ''' VM; from 1 it only recolors the buttons. From 3 or 4 it sends VM, re-reads IF and sends
    ''' another VM unless the state is now "1".
    ''' </summary>
    Private Sub VMbutton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMbutton2.Click

        RS232.WriteLine("IF")
        Dim tempstring As String = RS232.ReadLine
        Dim tempstring2 As String = Mid(tempstring, 22, 1)
        If tempstring2 = "0" Then 'Is VfoA Active
            RS232.WriteLine("VM")
            VMbutton1.BackColor = Color.White
            VMbutton2.BackColor = Color.LightBlue
        ElseIf tempstring2 = "1" Then 'Is VfoA Active
            VMbutton1.BackColor = Color.White
            VMbutton2.BackColor = Color.LightBlue
        ElseIf tempstring2 = "2" Then 'Is Mem Active
            RS232.WriteLine("VM")
            VMbutton1.BackColor = Color.White
            VMbutton2.BackColor = Color.LightBlue
        ElseIf tempstring2 = "3" Then 'Is MemTune Active
            RS232.WriteLine("VM")
            VMbutton1.BackColor = Color.White
            VMbutton2.BackColor = Color.LightBlue
            RS232.WriteLine("IF")
            tempstring = RS232.ReadLine
            tempstring2 = Mid(tempstring, 22, 1)
            If Not tempstring2 = "1" Then
                RS232.WriteLine("VM")
            End If
        ElseIf tempstring2 = "4" Then 'Is Clar Active
            RS232.WriteLine("VM")
            VMbutton1.BackColor = Color.White
            VMbutton2.BackColor = Color.LightBlue
            RS232.WriteLine("IF")
            tempstring = RS232.ReadLine
            tempstring2 = Mid(tempstring, 22, 1)
            If Not tempstring2 = "1" Then
                RS232.WriteLine("VM")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sends MC with the three-digit channel. If the spinner is outside 0–100, the initial "000" is
    ''' what gets sent.
    ''' </summary>
    Private Sub MemoryReadButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MemoryReadButton.Click
        Dim channel As String = "000"
        If MemoryChannel.Value < 10 Then channel = "00" + CStr(MemoryChannel.Value)
        If MemoryChannel.Value >= 10 And MemoryChannel.Value < 100 Then channel = "0" + CStr(MemoryChannel.Value)
        If MemoryChannel.Value = 100 Then channel = "100"


        RS232.WriteLine("MC" + channel)

    End Sub

    ''' <summary>
    ''' Reads a memory channel with MR and loads it into VFO A. Characters 6–13 of the reply become
    ''' the FA frequency, and character 21, the same mode code parsed for MemModeLabel, is sent as
    ''' MD0 plus that code.
    ''' </summary>
    Private Sub MemCopyToAButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MemCopyToAButton.Click

        Dim tempstring As String
        Dim tempstring2 As String
        Dim channel As String = ""
        If MemoryChannel.Value < 10 Then channel = "00" + CStr(MemoryChannel.Value)
        If MemoryChannel.Value >= 10 And MemoryChannel.Value < 100 Then channel = "0" + CStr(MemoryChannel.Value)
        If MemoryChannel.Value = 100 Then channel = "100"

        RS232.WriteLine("MR" + channel)
        tempstring = RS232.ReadLine

        tempstring2 = Mid(tempstring, 6, 8)
        RS232.WriteLine("FA" + tempstring2)

        tempstring2 = Mid(tempstring, 21, 1)
        RS232.WriteLine("MD0" + tempstring2)

    End Sub

    ''' <summary>
    ''' Identical to MemCopyToAButton_Click except that the frequency goes out as FB and the mode as
    ''' MD1 plus the code.
    ''' </summary>
    Private Sub MemCopyToBButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MemCopyToBButton.Click

        Dim tempstring, tempstring2, channel As String
        channel = ""
        If MemoryChannel.Value < 10 Then channel = "00" + CStr(MemoryChannel.Value)
        If MemoryChannel.Value >= 10 And MemoryChannel.Value < 100 Then channel = "0" + CStr(MemoryChannel.Value)
        If MemoryChannel.Value = 100 Then channel = "100"

        RS232.WriteLine("MR" + channel)
        tempstring = RS232.ReadLine

        tempstring2 = Mid(tempstring, 6, 8)
        RS232.WriteLine("FB" + tempstring2)

        tempstring2 = Mid(tempstring, 21, 1)
        RS232.WriteLine("MD1" + tempstring2)

    End Sub

#End Region

#Region "Main Vfo display Timer"

    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick

        Dim tempstring As String

        ' The timer is stopped while polling because ReadLine blocks the UI thread. It is
        ' restarted at the end only if the form is enabled.
        Timer4.Enabled = False
        ' Clearing both serial buffers drops any unread reply left by another handler, so the next
        ' ReadLine is paired with this FA query.
        RS232.DiscardOutBuffer()
        RS232.DiscardInBuffer()

        RS232.WriteLine("FA") 'get freq A
        tempstring = RS232.ReadLine
        ' A reply is shown only if it is exactly ten characters and starts with the expected tag.
        ' Otherwise the display keeps its last value. Characters 3–4, 5–7 and 8–9 are joined with
        ' dots.
        If Len(tempstring) = 10 And Mid(tempstring, 1, 2) = "FA" Then
            MainVfoDisplay.Text = Mid(tempstring, 3, 2) + "." + Mid(tempstring, 5, 3) + "." + Mid(tempstring, 8, 2)
        End If

        RS232.WriteLine("FB") 'get freq B
        tempstring = RS232.ReadLine
        If Len(tempstring) = 10 And Mid(tempstring, 1, 2) = "FB" Then
            SubVfoDisplay.Text = Mid(tempstring, 3, 2) + "." + Mid(tempstring, 5, 3) + "." + Mid(tempstring, 8, 2)
        End If

        Timer4.Enabled = Me.Enabled
    End Sub

    ''' <summary>
    ''' The analog clock shows local time, while the label shows the same instant converted to UTC
    ''' in 24-hour format.
    ''' </summary>
    Private Sub ClockTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClockTimer.Tick
        AnalogClock1.Time = Now
        GmtLabel.Text = "GMT " & Now.ToUniversalTime.ToString("HH:mm:ss")
    End Sub

#End Region

End Class
