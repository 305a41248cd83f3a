' Stand-in for the SpeechLib speech library: voices and speech come from espeak-ng, written as WAV files.
Namespace SpeechLib

    Public Enum SpeechVoiceSpeakFlags
        SVSFDefault = 0
        SVSFPurgeBeforeSpeak = 2
    End Enum

    Public Interface ISpeechObjectToken
        ReadOnly Property Id As String
        Function GetDescription(Optional locale As Integer = 0) As String
    End Interface

    ' One espeak-ng voice: Id is its voice file (what -v takes), the description its name and language.
    Friend Class VoiceToken
        Implements ISpeechObjectToken

        Private ReadOnly _id As String
        Private ReadOnly _description As String

        Public Sub New(id As String, description As String)
            _id = id
            _description = description
        End Sub

        Public ReadOnly Property Id As String Implements ISpeechObjectToken.Id
            Get
                Return _id
            End Get
        End Property

        Public Function GetDescription(Optional locale As Integer = 0) As String Implements ISpeechObjectToken.GetDescription
            Return _description
        End Function
    End Class

    ' Speak writes each text to a new numbered WAV file (speech-0001.wav, ...) in the folder named
    ' by ALSARIA_SPEECH, else in "speech" under the current directory. No sound device is used.
    Public Class SpVoice
        Private _count As Integer

        Public Property Voice As ISpeechObjectToken
        Public Property Rate As Integer
        Public ReadOnly Property LastFile As String

        ' Lists the voices of `espeak-ng --voices`; empty when espeak-ng cannot be run.
        Public Function GetVoices(Optional requiredAttributes As String = "", Optional optionalAttributes As String = "") As List(Of ISpeechObjectToken)
            Dim list As New List(Of ISpeechObjectToken)
            Dim output As String = Nothing
            If Not Run("--voices", Nothing, output) Then Return list
            Dim lines = output.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
            For i = 1 To lines.Length - 1 ' line 0 is the header
                Dim f = lines(i).Split({" "c, vbTab}, StringSplitOptions.RemoveEmptyEntries)
                If f.Length >= 5 Then list.Add(New VoiceToken(f(4), f(3).Replace("_", " ") & " (" & f(1) & ")"))
            Next
            Return list
        End Function

        ' Renders text with espeak-ng; Rate -10..10 maps to 88..350 words per minute (175 at 0).
        Public Sub Speak(text As String, Optional flags As SpeechVoiceSpeakFlags = SpeechVoiceSpeakFlags.SVSFDefault)
            If String.IsNullOrEmpty(text) Then Return
            Dim folder = Environment.GetEnvironmentVariable("ALSARIA_SPEECH")
            If String.IsNullOrEmpty(folder) Then folder = Path.Combine(Environment.CurrentDirectory, "speech")
            Directory.CreateDirectory(folder)
            Dim wav As String
            Do
                _count += 1
                wav = Path.Combine(folder, String.Format("speech-{0:0000}.wav", _count))
            Loop While File.Exists(wav)
            Dim wpm = CInt(175 * 2 ^ (Math.Max(-10, Math.Min(10, Rate)) / 10.0))
            Dim args = "-w """ & wav & """ -s " & wpm & If(Voice Is Nothing, "", " -v " & Voice.Id) & " --stdin"
            If Run(args, text, Nothing) AndAlso File.Exists(wav) Then _LastFile = wav
        End Sub

        ' Runs espeak-ng with the input on stdin; False when it cannot be started or fails.
        Private Shared Function Run(args As String, input As String, ByRef output As String) As Boolean
            Dim psi As New ProcessStartInfo("espeak-ng", args) With {
                .UseShellExecute = False, .RedirectStandardInput = True,
                .RedirectStandardOutput = True, .RedirectStandardError = True}
            Try
                Using p = Process.Start(psi)
                    Dim bytes = System.Text.Encoding.UTF8.GetBytes(If(input, ""))
                    p.StandardInput.BaseStream.Write(bytes, 0, bytes.Length)
                    p.StandardInput.Close()
                    p.StandardError.ReadToEndAsync()
                    output = p.StandardOutput.ReadToEnd()
                    p.WaitForExit()
                    Return p.ExitCode = 0
                End Using
            Catch ex As ComponentModel.Win32Exception ' not installed
                Return False
            Catch ex As IOException
                Return False
            End Try
        End Function
    End Class

    Public Class SpVoiceClass
        Inherits SpVoice
    End Class

End Namespace
