' The utility tab and the equalizer presets against the rig stand-in: files, presets kept in the
' settings, e-mail, CAT-definition export, speech, snapshot.
Public Class UtilityTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets a fresh folder, which Dispose
    ''' removes.
    ''' </summary>
    Private ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    ''' <summary>
    ''' This keeps the titles of the dialogs answered, in order. Tests check the last title or count
    ''' how many were seen.
    ''' </summary>
    Private ReadOnly Seen As New List(Of String)

    ''' <summary>
    ''' These are answers waiting for the next dialogs. Clicker is made once per instance and keeps
    ''' polling until Dispose.
    ''' </summary>
    Private ReadOnly Pending As New Queue(Of String)
    Private Clicker As Timer

    ''' <summary>Answers the modal dialogs in turn from the answers given: a file dialog gets the
    ''' path and its Save/Open button (Cancel with none left), a message box the button named (its
    ''' first with none); Seen keeps their titles.</summary>
    Private Sub Answer(ParamArray answers As String())
        ' Answers queue up across calls, and the timer is created only on the first call, so later
        ' calls just add answers.
        Array.ForEach(answers, AddressOf Pending.Enqueue)
        If Clicker IsNot Nothing Then Return
        ' A Windows Forms timer ticks on the window's thread, so it still fires while a button's
        ' click handler is blocked inside a modal dialog's loop.
        Clicker = New Timer With {.Interval = 50}
        AddHandler Clicker.Tick, Sub()
                                     ' The last visible modal form among the application's open
                                     ' forms is the dialog answered. With none open, the tick does
                                     ' nothing.
                                     Dim d = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
                                     If d Is Nothing Then Return
                                     ' With the queue spent, the answer is empty: Cancel on a file
                                     ' dialog, and the first button on a message box.
                                     Dim a = If(Pending.Count > 0, Pending.Dequeue(), "")
                                     Seen.Add(d.Text)
                                     ' A file dialog is recognised by its editable combo box for
                                     ' the file name. The path goes there, and the button sought
                                     ' becomes Save or Open, or Cancel when no path was given.
                                     Dim name = d.Controls.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                                     If name IsNot Nothing Then name.Text = a : a = If(a = "", "Cancel", "Save Open")
                                     Dim buttons = d.Controls.OfType(Of Button)()
                                     ' The button clicked is the first whose text is one of the
                                     ' space-separated words, or else the dialog's first button.
                                     Call If(buttons.FirstOrDefault(Function(b) a.Split(" "c).Contains(b.Text)), buttons.First()).PerformClick()
                                 End Sub
        Clicker.Start()
    End Sub

    Private Function Temp(name As String) As String
        Return Path.Combine(Folder, name)
    End Function

    <Fact>
    Public Sub SettingsBackupThenRestoreSendsTheSavedMenus()
        Using s As New RigSession("2000")
            s.Form.TabControl1.SelectedTab = s.Form.TabPage5
            ' Menu 015 holds 077 when the settings are saved to set.txt and 010 before the
            ' restore. After Yes on the upload prompt, MD0 makes sure every write is handled, and
            ' 077 must be back.
            s.Rig.Menus("015") = "077"
            Answer(Temp("set.txt"))
            s.Form.DownloadButton.PerformClick()
            s.Rig.Menus("015") = "010"
            Answer(Temp("set.txt"), "Yes")
            s.Form.UploadButton.PerformClick()
            s.Ask("MD0")
            Assert.Equal("077", s.Rig.Menus("015"))
            ' The last dialog answered is the upload prompt, and the progress bar must end at 0.
            Assert.Equal("UPLOAD to RTX", Seen.Last())
            Assert.Equal(0, s.Form.MenuProgressBar.Value)
        End Using
    End Sub

    <Fact>
    Public Sub MemoryBackupThenRestoreWritesTheChannelsAndSkipsEmptyOnes()
        Using s As New RigSession("2000")
            s.Form.TabControl1.SelectedTab = s.Form.TabPage5
            Dim log As New StringWriter()
            Answer(Temp("mem.txt"))
            s.Form.MemReadButton.PerformClick()
            Dim saved = s.Rig.Memories(2)
            ' Channel 2 is emptied on the rig and its old contents are put in channel 20.
            ' Restoring from the file must write channel 2 back, leave channel 20 as it is, and
            ' draw no ?; in the rig's log.
            s.Rig.Memories.Remove(2)
            s.Rig.Memories(20) = saved
            s.Rig.Log = TextWriter.Synchronized(log)
            Answer(Temp("mem.txt"), "Yes")
            s.Form.MemWriteButton.PerformClick()
            Assert.StartsWith("MD0", s.Ask("MD0"))
            Assert.Equal(saved, s.Rig.Memories(2))
            Assert.Equal(saved, s.Rig.Memories(20))
            Assert.DoesNotContain("> ?;", log.ToString())
            Assert.Equal("UPLOAD to RTX", Seen.Last())
        End Using
    End Sub

    <Fact>
    Public Sub PresetSavedInSlot25SurvivesASettingsReload()
        Using s As New RigSession("2000")
            s.Form.UpDown1.Value = 25
            s.Form.MemoryNameTextBox.Text = "Slot 25 kept"
            s.Form.SaveButton.PerformClick()
            ' Reload throws away values that were never saved, so finding the name in a new window
            ' shows that SaveButton stored slot 25 in the settings.
            AlsaRia.My.MySettings.Default.Reload()
            Using restarted As New AlsaRia.MainForm()
                restarted.Show()
                restarted.UpDown1.Value = 25
                Assert.Equal("Slot 25 kept", restarted.MemoryNameTextBox.Text)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub FreePresetLoadsItsLevelsInTheProcessorView()
        Using s As New RigSession("2000")
            s.Form.SwitchToProcEquButton.PerformClick()
            ' Preset 30, loaded in the processor view, must set both cursors to 63 and menu 083 to
            ' 0.
            s.Form.UpDown1.Value = 30
            s.Form.LoadButton.PerformClick()
            s.Ask("MD0")
            Assert.Equal(63, s.Form.MicGainCursor.Value)
            Assert.Equal(63, s.Form.ProcLevelCursor.Value)
            Assert.Equal("0", s.Rig.Menus("083"))
        End Using
    End Sub

    <Fact>
    Public Sub PresetKeepsThePassBandChosenWithItsButton()
        Using s As New RigSession("950")
            ' Button_0503000 is chosen before preset 5 is saved and Button_3002700 after. Loading
            ' preset 5 must send EX064 value 0 and light Button_0503000 again.
            s.Form.Button_0503000.PerformClick()
            s.Form.UpDown1.Value = 5
            s.Form.SaveButton.PerformClick()
            s.Form.Button_3002700.PerformClick()
            s.Form.UpDown1.Value = 5
            s.Form.LoadButton.PerformClick()
            Assert.Equal("EX0640", s.Ask("EX064"))
            Assert.Equal(Color.LightBlue, s.Form.Button_0503000.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub Ft950PresetWithTheWidestPassBandShowsThePassBandItSends()
        Using s As New RigSession("950")
            ' Preset 2 must send EX064 value 0 and light Button_0503000, not Button_0003000.
            s.Form.UpDown1.Value = 2
            s.Form.LoadButton.PerformClick()
            Assert.Equal("EX0640", s.Ask("EX064"))
            Assert.Equal(Color.LightBlue, s.Form.Button_0503000.BackColor)
            Assert.Equal(Color.White, s.Form.Button_0003000.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub ExportThenImportGivesTheSamePresetsAndKeepsANameWithCommas()
        Using s As New RigSession("2000")
            s.Form.TabControl1.SelectedTab = s.Form.TabPage5
            ' The name holding commas must come back whole. Names and levels of slots 7, 8 and 33
            ' are changed after the export, and the import must restore each one and leave UpDown1
            ' at 1.
            s.Form.MemoryName(7) = "Low, warm, DX"
            s.Form.Memory(8, 10) = 44
            s.Form.MemoryName(33) = "Exported 33"
            s.Form.Memory(33, 10) = 44
            Answer(Temp("eq.txt"))
            s.Form.ExportButton.PerformClick()
            s.Form.MemoryName(7) = "changed"
            s.Form.Memory(8, 10) = 0
            s.Form.MemoryName(33) = "changed"
            s.Form.Memory(33, 10) = 0
            Answer(Temp("eq.txt"))
            s.Form.ImportButton.PerformClick()
            Assert.Equal("Low, warm, DX", s.Form.MemoryName(7))
            Assert.Equal(44, s.Form.Memory(8, 10))
            Assert.Equal("Exported 33", s.Form.MemoryName(33))
            Assert.Equal(44, s.Form.Memory(33, 10))
            Assert.Equal(1D, s.Form.UpDown1.Value)
        End Using
    End Sub

    <Fact>
    Public Sub MailedPresetFileImports()
        Using s As New RigSession("2000")
            s.Form.TabControl1.SelectedTab = s.Form.TabPage5
            ' The mailed file is expected in the folder named by ALSARIA_OUTBOX, and Single
            ' requires exactly one AlsaRia memory file there.
            Environment.SetEnvironmentVariable("ALSARIA_OUTBOX", Temp("outbox"))
            s.Form.MemoryName(40) = "Mailed 40"
            s.Form.EmailButton.PerformClick()
            s.Form.MemoryName(40) = "changed"
            Answer(Directory.GetFiles(Temp("outbox"), "AlsaRia memory*").Single())
            s.Form.ImportButton.PerformClick()
            Assert.Equal("Mailed 40", s.Form.MemoryName(40))
            ' Only the import's file dialog may have been seen, so the e-mail step showed no
            ' dialog.
            Assert.Empty(Seen.Skip(1))
        End Using
    End Sub

    <Fact>
    Public Sub CatDefinitionExportWritesItsFileAndLeavesTheMicMenus()
        Using s As New RigSession("2000")
            s.Form.TabControl1.SelectedTab = s.Form.TabPage5
            Answer(Temp("cat.txt"))
            s.Form.HrdButton.PerformClick()
            ' The exported file must hold preset 20's name after 100.
            Assert.Contains("100 " & s.Form.MemoryName(20), File.ReadAllText(Temp("cat.txt")))
            s.Form.TabControl1.SelectedTab = s.Form.TabPage1
            s.Form.UpDown1.Value = 3
            ' Loading preset 3 after the export must still send -10 to menu 124 and +00 to menu
            ' 133, and show -10.
            s.Form.LoadButton.PerformClick()
            s.Ask("MD0")
            Assert.Equal("-10", s.Rig.Menus("124"))
            Assert.Equal("+00", s.Rig.Menus("133"))
            Assert.Equal("-10", s.Form.DisplayLowGain.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CatDefinitionExportWritesAll40PresetsWithThePassBandTheRigTakes()
        Using s As New RigSession("950")
            s.Form.TabControl1.SelectedTab = s.Form.TabPage5
            s.Form.MemoryName(40) = "Preset 40"
            ' Preset 40's value 5 at index 12 must come out as EX0640 on the FT 950, followed by
            ' entry 102 for preset 40.
            s.Form.Memory(40, 12) = 5
            Answer(Temp("cat.txt"))
            s.Form.HrdButton.PerformClick()
            Assert.Contains("#-- DSP TX --,EX0640" & vbCrLf & "102 Preset 40 from AlsaRia memory 40", File.ReadAllText(Temp("cat.txt")))
        End Using
    End Sub

    <Fact>
    Public Sub SpeakingTheFrequencyWritesAudio()
        Using s As New RigSession("2000")
            s.Form.TabControl1.SelectedTab = s.Form.TabPage5
            ' The file vox wrote last must lie in the folder named by ALSARIA_SPEECH and exceed
            ' 1000 bytes. The port must still answer MD0 afterwards.
            Environment.SetEnvironmentVariable("ALSARIA_SPEECH", Temp("speech"))
            Assert.NotEmpty(s.Form.VoxOptions.Items)
            s.Form.SayFreqButton.PerformClick()
            Assert.StartsWith(Temp("speech"), s.Form.vox.LastFile)
            Assert.True(New FileInfo(s.Form.vox.LastFile).Length > 1000)
            Assert.StartsWith("MD0", s.Ask("MD0"))
        End Using
    End Sub

    <Fact>
    Public Sub SnapshotSaveThenLoadReturnsTheRigToTheSavedState()
        Using s As New RigSession("2000")
            s.Form.TabControl1.SelectedTab = s.Form.TabPage5
            s.Form.SaveSnapButton.PerformClick()
            ' LostButton moves the rig to 7 MHz with MG 060.
            s.Form.LostButton.PerformClick()
            s.Ask("MD0")
            Assert.Equal(7000000, s.Rig.FreqA)
            Assert.Equal("060", s.Rig.Controls("MG"))
            ' Reload before loading shows the snapshot was kept in the saved settings. Loading
            ' must return 14.195 MHz and MG 050, with the progress bar at 0.
            AlsaRia.My.MySettings.Default.Reload()
            s.Form.LoadSnapButton.PerformClick()
            Assert.StartsWith("MD0", s.Ask("MD0"))
            Assert.Equal(14195000, s.Rig.FreqA)
            Assert.Equal("050", s.Rig.Controls("MG"))
            Assert.Equal(0, s.Form.SnapshotProgressBar.Value)
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Clicker IsNot Nothing Then Clicker.Dispose()
        ' Environment variables belong to the whole process, so both are cleared for the tests
        ' that follow.
        Environment.SetEnvironmentVariable("ALSARIA_OUTBOX", Nothing)
        Environment.SetEnvironmentVariable("ALSARIA_SPEECH", Nothing)
        Directory.Delete(Folder, True)
    End Sub

End Class
