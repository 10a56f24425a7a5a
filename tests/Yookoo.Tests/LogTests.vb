Imports PrilaVia

''' <summary>
''' The log writer of PrilaVia, in the tests' scratch folder: its path is a plain name here.
''' </summary>
Public Class LogTests
    Private Const LogFolder As String = "C:\QualavoLogs"
    Private Const LogFile As String = "C:\QualavoLogs\Y6Log.log"

    <Fact>
    Public Sub LinesAreAppendedWithTheirLevel()
        If Directory.Exists(LogFolder) Then Directory.Delete(LogFolder)
        File.Delete(LogFile)
        Dim level = 2
        Dim message = "Player started."
        Dim outside = 11
        Dim bare = "No level."

        Dim log As New LogSystem()
        log.LogClient(level, message)
        log.LogClient(outside, bare)

        Dim lines = File.ReadAllLines(LogFile)
        Assert.Equal(2, lines.Length)
        Assert.StartsWith("<INFO> Player started. @ ", lines(0))
        Assert.StartsWith("No level. @ ", lines(1))
    End Sub

End Class
