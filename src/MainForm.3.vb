Option Explicit On

Imports System.Drawing.Drawing2D
Imports ZedGraph
Imports System.IO.Ports
Imports System.Timers
Imports System.EventArgs
Imports System.Convert

Partial Public Class MainForm
	Inherits System.Windows.Forms.Form


#Region " Button Declarations "

#End Region

End Class
