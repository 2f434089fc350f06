Public Class ver
    ''' <summary>
    ''' Shows the product name and version that the assembly carries (src/lockhotspot.vbproj).
    ''' </summary>
    Private Sub ver_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        product.Text = My.Application.Info.ProductName
        version.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
    End Sub

    Private Sub okbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbtn.Click
        Me.Close()
    End Sub
End Class
