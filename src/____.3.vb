Imports Npgsql

Partial Public Class 銷售發票
    Inherits System.Windows.Forms.Form

    Private Sub 列印_bt_Click(sender As Object, e As EventArgs) Handles 列印_bt.Click

    End Sub
End Class
