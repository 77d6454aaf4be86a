' Wraps a file log trace listener so that Add appends a line to the log and Length returns the
' log's current size.
#Region "Imports"
Imports System.IO
Imports log4net
#End Region
Public Class LogFile
    Private mLogLength As Integer
    Private sLog As Microsoft.VisualBasic.Logging.FileLogTraceListener
    Public Sub New()
        sLog = New Microsoft.VisualBasic.Logging.FileLogTraceListener()
    End Sub
    'add new function to LogFile class
    Public Sub Add(ByVal name As String)
        sLog.WriteLine(name)
    End Sub
    'defining another function to LogFile class
    Public Function Length() As Integer
        Dim sr As StreamReader
        sr = File.OpenText(sLog.FullLogFileName)
        ' Length counts the characters of the whole file read as text, not its bytes.
        mLogLength = sr.ReadToEnd.Length
        sr.Close()
        Return mLogLength
    End Function
End Class
