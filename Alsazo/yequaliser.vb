''' <summary>
''' The sound adjustment the player offers beside volume and speed: the balance between the left
''' (-100) and the right (100) speaker.
''' </summary>
Public Class yequaliser

    Private Sub yequaliser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        balanceBar.Value = mainform.tit.settings.balance
    End Sub

    Private Sub balanceBar_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles balanceBar.ValueChanged
        mainform.tit.settings.balance = balanceBar.Value
    End Sub

End Class
