' Appends one severity-tagged, timestamped line per call to a fixed log file, creating its folder
' and file first when they are absent. LogClient turns the integer level into a text prefix
' through the nested LogSeverityLevel enum. It then opens a new StreamWriter, writes, flushes and
' closes it on each call, so no writer is held between calls.
Imports System.IO

Public Class LogSystem

    Public Sub LogClient(ByRef InLogLevel As Integer, ByRef Message As String)

        Dim LogLevel1 As String
        Dim InternalLogSeverityLevel As LogSeverityLevel

        ' The integer is cast without a range check; a value outside 1 to 10 matches no case
        ' below, which leaves the prefix Nothing, and that joins as an empty string, so the line
        ' gets no tag.
        InternalLogSeverityLevel = CType(InLogLevel, LogSeverityLevel)

        Select Case InternalLogSeverityLevel

            Case LogSeverityLevel.Debug
                LogLevel1 = "<DEBUG> "

            Case LogSeverityLevel.Info
                LogLevel1 = "<INFO> "

            Case LogSeverityLevel.Notice
                LogLevel1 = "<NOTICE> "

            Case LogSeverityLevel.Warning
                LogLevel1 = "<WARNING> "

            Case LogSeverityLevel.Alert
                LogLevel1 = "<ALERT> "

            Case LogSeverityLevel.NonCrashError
                LogLevel1 = "<NON-CRASH> "

            Case LogSeverityLevel.CriticalError
                LogLevel1 = "<CRITICAL> "

            Case LogSeverityLevel.CrashError
                LogLevel1 = "<CRASH> "

            Case LogSeverityLevel.Emergency
                LogLevel1 = "<EMERGENCY> "

            Case LogSeverityLevel.IllegalCopy
                LogLevel1 = "<ILLEGAL-USE>"
        End Select

        ' Any exception from creating or writing the file is caught and discarded, so a failed
        ' write is silent and never reaches the caller.
        Try

            If Directory.Exists("C:\QualavoLogs") = False Then
                Directory.CreateDirectory("C:\QualavoLogs")
                File.Create("C:\QualavoLogs\Y6Log.log").Close()
                Dim SW1 As New StreamWriter("C:\QualavoLogs\Y6Log.log", True)
                ' Each line is the prefix, the message, " @ " and the current time in the
                ' culture's default format; for example, level 4 with "Disk low" gives "<WARNING>
                ' Disk low @ " followed by the time.
                SW1.WriteLine(LogLevel1 + Message + " @ " + CStr(DateTime.Now()))
                SW1.Flush()
                SW1.Close()
            Else
                If File.Exists("C:\QualavoLogs\Y6Log.log") = False Then
                    File.Create("C:\QualavoLogs\Y6Log.log").Close()
                    Dim SW2 As New StreamWriter("C:\QualavoLogs\Y6Log.log", True)
                    SW2.WriteLine(LogLevel1 + Message + " @ " + CStr(DateTime.Now()))
                    SW2.Flush()
                    SW2.Close()
                Else
                    ' Append mode keeps earlier lines; all three branches write the same way and
                    ' differ only in whether the folder or file had to be created first.
                    Dim SW As New StreamWriter("C:\QualavoLogs\Y6Log.log", True)
                    SW.WriteLine(LogLevel1 + Message + " @ " + CStr(DateTime.Now()))
                    SW.Flush()
                    SW.Close()
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Values run from 1 to 10 in rising severity, and callers pass them to LogClient as plain
    ''' integers.
    ''' </summary>
    Enum LogSeverityLevel

        Debug = 1
        Info = 2
        Notice = 3
        Warning = 4
        Alert = 5
        NonCrashError = 6
        CriticalError = 7
        CrashError = 8
        Emergency = 9
        IllegalCopy = 10

    End Enum

End Class
