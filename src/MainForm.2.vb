Imports System.IO.Ports
Imports ZedGraph
Imports System.Security.Permissions

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

End Class
