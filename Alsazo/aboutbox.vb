''' <summary>
''' Names the product, its version, its maker and its copyright, as the assembly states them.
''' </summary>
Public Class aboutbox

    Private Sub aboutbox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LabelProductName.Text = My.Application.Info.ProductName
        LabelVersion.Text = "Version " + My.Application.Info.Version.ToString(3)
        LabelCompanyName.Text = My.Application.Info.CompanyName
        LabelCopyright.Text = My.Application.Info.Copyright
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
