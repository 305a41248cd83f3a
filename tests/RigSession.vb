' Test helper: a virtual cable (socat) whose program end is listed among the serial ports, the
' rig stand-in serving its other end in this process, and the program's window connected to it
' with its own Connect button.
Public Class RigSession
    Implements IDisposable

    Public Shared ReadOnly Port As String = If(Environment.GetEnvironmentVariable("ALSARIA_TEST_PORT"), "/dev/ttyUSB7")
    Public ReadOnly Rig As RigStandIn.Rig
    Public ReadOnly Form As AlsaRia.MainForm
    Private ReadOnly Cable As Process
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New(model As String, Optional connect As Boolean = True)
        Directory.CreateDirectory(Folder)
        Dim rigEnd = Path.Combine(Folder, "rig")
        If File.Exists(Port) OrElse Directory.Exists(Port) Then File.Delete(Port)
        Cable = Process.Start(New ProcessStartInfo("socat", "pty,link=" & Port & ",raw,echo=0 pty,link=" & rigEnd & ",raw,echo=0") With {.UseShellExecute = False})
        For i = 1 To 100
            If File.Exists(Port) AndAlso File.Exists(rigEnd) Then Exit For
            Threading.Thread.Sleep(50)
        Next
        Rig = New RigStandIn.Rig(model)
        Dim serve As New Threading.Thread(Sub() Rig.Serve(rigEnd)) With {.IsBackground = True}
        serve.Start()
        AlsaRia.My.MySettings.Default.Reset()
        AlsaRia.My.MySettings.Default.Rtx_preset = If(model = "950", "FT 950", "FT 2000")
        Form = New AlsaRia.MainForm()
        Form.Show()
        Form.ListBox1.SelectedItem = Port
        If connect Then Form.ButtonConnect.PerformClick()
    End Sub

    ''' <summary>A read through the program's own port: when it answers, the rig has handled
    ''' everything sent before it.</summary>
    Public Function Ask(command As String) As String
        Form.RS232.WriteLine(command)
        Return Form.RS232.ReadLine()
    End Function

    ''' <summary>Moves a slider as a user does: its value, then its Scroll event.</summary>
    Public Shared Sub UserScroll(bar As TrackBar, value As Integer)
        bar.Value = value
        GetType(TrackBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(bar, {EventArgs.Empty})
    End Sub

    ''' <summary>Lets the window run its timers, its workers' Invoke calls and their completion
    ''' until done.</summary>
    Public Shared Sub WaitFor(done As Func(Of Boolean))
        Dim limit = DateTime.Now.AddSeconds(30)
        While Not done() AndAlso DateTime.Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Assert.True(done())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Timer1.Stop()
        Form.Timer2.Stop()
        Form.Timer3.Stop()
        Form.Timer4.Stop()
        If Form.RS232.IsOpen Then Form.RS232.Close()
        Form.Dispose()
        If Not Cable.HasExited Then Cable.Kill()
        Cable.WaitForExit()
        Directory.Delete(Folder, True)
        ' The window's fonts are finalized now, while this thread waits: libgdiplus frees fonts
        ' from the finalizer thread unsafely against a thread that is making fonts.
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

End Class
