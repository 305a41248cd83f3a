' Handlers on the main form that drive the transceiver over the RS232 serial port. A menu browser
' sends an EX query for the selected number and shows the reply next to the locally held FT2KMenu
' entry. The exit and power-off buttons save settings and close the port before ending the
' process. Two mirrored IF-mode buttons toggle between normal and narrow filtering. The menu
' handler reads its reply synchronously, so the port must be open first.
#Region "Imports"

Option Explicit On

Imports System
Imports System.Threading
Imports System.Timers

#End Region

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Common Declarations"

#End Region

#Region "Menu & Settings"

    Private Sub MenuSelect_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSelect.ValueChanged
        Dim t1, r As String

        ' Pads the menu number to three digits, so 7 becomes "007", 42 becomes "042" and 150 stays
        ' "150".
        t1 = CStr(MenuSelect.Value)
        If Val(MenuSelect.Value) < 10 Then t1 = "00" & CStr(MenuSelect.Value)
        If Val(MenuSelect.Value) >= 10 And Val(MenuSelect.Value) < 100 Then t1 = "0" & CStr(MenuSelect.Value)

        RS232.WriteLine("EX" & t1)                               'get Menu Number
        ' Blocks until the radio returns a full line, so a silent port stalls the UI thread here.
        r = RS232.ReadLine()
        ' The FT2KMenu table is indexed directly by the selected menu number.
        RichTextBox1.Text = CStr(MenuSelect.Value) & " : " & FT2KMenu(CInt(MenuSelect.Value)).Type    'Menu or Set
        RichTextBox2.Text = FT2KMenu(CInt(MenuSelect.Value)).MenuItem      'Menu Name
        RichTextBox3.Text = FT2KMenu(CInt(MenuSelect.Value)).Description  'Description
        RichTextBox4.Text = FT2KMenu(CInt(MenuSelect.Value)).AvailableValue
        RichTextBox5.Text = FT2KMenu(CInt(MenuSelect.Value)).FactoryPreset
        ' Skips the first five characters, the length of "EX" plus the three-digit number, leaving
        ' the value part of the reply.
        RichTextBox6.Text = Mid(r, 6)

    End Sub

    Private Sub AboutButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutButton2.Click
        AboutBox1.Show()
    End Sub

    Private Sub ExitButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton2.Click
        ' Settings are saved before End, because End stops the process at once and later shutdown
        ' code does not run.
        My.Settings.Save()
        RS232.Close()
        End                 '<== Want something exciting? Replace this with a slight pause, "gotta.....go....aaaarrrhhh!"
    End Sub

    ''' <summary>
    ''' Turns Off the transceiver COMPlete
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>Saves settings etc.</remarks>
    Private Sub OffButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OffButton2.Click
        ' Stopping the timer first keeps its ticks from firing while the port is being shut down.
        Timer1.Enabled = False   'switch off dontwantathis.GIF
        My.Settings.Save()       'save settings

        'Disable Auto-information
        RS232.DiscardInBuffer()
        RS232.DiscardOutBuffer()
        ' Auto-information is switched off before power-off; the pause gives the radio time to act
        ' on it.
        RS232.WriteLine("AI0")
        System.Threading.Thread.Sleep(1400)

        ' PS0 follows the pause, with a shorter wait before the buffers are cleared and the port
        ' closed.
        RS232.WriteLine("PS0")
        System.Threading.Thread.Sleep(500)

        RS232.DiscardInBuffer()
        RS232.DiscardOutBuffer()

        RS232.Close()

        End                 '<== Want something exciting? Replace this with a slight pause, "gotta.....go....aaaarrrhhh!"

    End Sub
    ''' <summary>
    ''' Same shutdown as the other exit button: save settings, close the port, then end.
    ''' </summary>
    Private Sub ExitButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton3.Click
        My.Settings.Save()
        RS232.Close()
        End                 '<== Want something exciting? Replace this with a slight pause, "gotta.....go....aaaarrrhhh!"
    End Sub

#End Region

#Region "Audio Tab Function Procedures"

    Private Sub IfModeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IfModeButton.Click
        ' The Checked state is read before toggling, and both buttons are set together so they
        ' always agree. Narrow mode sends NA01 and disables the width controls, because they are
        ' not used while narrow is active.
        If IfModeButton.Checked = True Then
            IfModeButton.Checked = False
            IfModeButton2.Checked = False
            IfModeButton.Text = "NORM"
            IfModeButton2.Text = "NORM"
            WidthTrackBar.Enabled = True
            BwWidthTrackBar.Enabled = True
            CustomRxFilterGroup.Enabled = True
            RS232.WriteLine("NA00")
        Else
            IfModeButton.Checked = True
            IfModeButton2.Checked = True
            IfModeButton.Text = "NARROW"
            IfModeButton2.Text = "NARROW"
            WidthTrackBar.Enabled = False
            BwWidthTrackBar.Enabled = False
            CustomRxFilterGroup.Enabled = False
            RS232.WriteLine("NA01")
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the other button's logic. Since both stay in sync, either button flips both.
    ''' </summary>
    Private Sub IfModeButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IfModeButton2.Click
        If IfModeButton2.Checked = True Then
            IfModeButton.Checked = False
            IfModeButton2.Checked = False
            IfModeButton.Text = "NORM"
            IfModeButton2.Text = "NORM"
            WidthTrackBar.Enabled = True
            BwWidthTrackBar.Enabled = True
            CustomRxFilterGroup.Enabled = True
            RS232.WriteLine("NA00")
        Else
            IfModeButton.Checked = True
            IfModeButton2.Checked = True
            IfModeButton.Text = "NARROW"
            IfModeButton2.Text = "NARROW"
            WidthTrackBar.Enabled = False
            BwWidthTrackBar.Enabled = False
            CustomRxFilterGroup.Enabled = False
            RS232.WriteLine("NA01")
        End If
    End Sub

#End Region

End Class
