Public Class FormAbout

    Private Sub FormAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '製品名、バージョン、著作権をアセンブリ情報から表示
        LabelProductName.Text = My.Application.Info.ProductName
        LabelVersion.Text = "バージョン " & My.Application.Info.Version.ToString
        LabelCopyright.Text = My.Application.Info.Copyright
    End Sub

End Class
