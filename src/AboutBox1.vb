''' <summary>
''' On load, titles the window after the product name and shows that name and the version on two
''' lines.
''' </summary>
Public Class AboutBox1
    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = String.Format("About {0}", My.Application.Info.ProductName)
        Label1.Text = String.Format("{0}{1}Version {2}", My.Application.Info.ProductName, Environment.NewLine, My.Application.Info.Version)
    End Sub
End Class
