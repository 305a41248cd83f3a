' Stand-in for the SendFileTo MAPI mail helper: instead of a mail client, writes the message into an outbox folder.
Namespace SendFileTo

    ' The outbox is the folder named by ALSARIA_OUTBOX, else "outbox" under the current directory.
    ' Each message is a text file mail-<timestamp>-<n>.txt, with a copy of each attachment beside it.
    Public Class MAPI
        Private Shared _count As Integer
        Private ReadOnly _attachments As New List(Of String)

        Public Sub AddAttachment(path As String)
            _attachments.Add(path)
        End Sub

        ' Writes the message and copies the attachments; returns the path of the message file.
        Public Function SendMailPopup(subject As String, body As String) As String
            Dim folder = Environment.GetEnvironmentVariable("ALSARIA_OUTBOX")
            If String.IsNullOrEmpty(folder) Then folder = Path.Combine(Environment.CurrentDirectory, "outbox")
            Directory.CreateDirectory(folder)
            Dim stamp = DateTime.Now.ToString("yyyyMMdd-HHmmss")
            Dim msg As String
            Do
                _count += 1
                msg = Path.Combine(folder, "mail-" & stamp & "-" & _count & ".txt")
            Loop While File.Exists(msg)
            Dim sb As New System.Text.StringBuilder
            sb.AppendLine("Subject: " & subject)
            For Each a In _attachments
                ' The callers build paths with "\", which is an ordinary character on Linux.
                Dim name = a.Substring(a.LastIndexOfAny({"/"c, "\"c}) + 1)
                File.Copy(a, Path.Combine(folder, name), True)
                sb.AppendLine("Attachment: " & name)
            Next
            sb.AppendLine()
            sb.AppendLine(body)
            File.WriteAllText(msg, sb.ToString())
            Return msg
        End Function
    End Class

End Namespace
