''' <summary>
''' A few lines on where the player's commands are.
''' </summary>
Public Class HelperWindow

End Class
