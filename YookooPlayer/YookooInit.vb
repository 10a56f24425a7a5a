''' <summary>
''' The launch check that mainform runs before it shows itself. It answers with a text code:
''' 3 for a copy that is not legal, 1 for the first launch, 2 for every launch after it.
''' </summary>
Public Class YookooInit

    ''' <summary>
    ''' checkCopy is taken as the caller passes it; the copy check applies whatever its value.
    ''' </summary>
    Public Function FirstLaunch(ByVal firstTime As Boolean, ByVal isLegal As Boolean, ByVal checkCopy As Boolean) As String
        If isLegal = False Then
            Return "PROCESS_continueWithCode:3"
        ElseIf firstTime = True Then
            Return "PROCESS_continueWithCode:1"
        Else
            Return "PROCESS_continueWithCode:2"
        End If
    End Function

End Class
