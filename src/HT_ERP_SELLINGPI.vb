''' <summary>
''' The main window: an MDI container whose menu opens the forms that the user's rights allow.
''' </summary>
Public Class HT_ERP_SELLINGPI
    ' Each form is made an MDI child before it is shown: under Mono a child that only becomes one in
    ' its own Load takes the main window down with it when it closes.
    Private Sub HT_ERP_SELLINGPI_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        系統設定_mi.Enabled = CC(1)
        銷售管理系統_mi.Enabled = CC(2)
        銷售發票_mi.Enabled = CC(3)
    End Sub

    Private Sub 系統使用者管理_mi_Click(sender As Object, e As EventArgs) Handles 系統使用者管理_mi.Click
        系統使用者管理.MdiParent = Me
        系統使用者管理.Show()
    End Sub

    Private Sub 銷售發票_mi_Click(sender As Object, e As EventArgs) Handles 銷售發票_mi.Click
        銷售發票.MdiParent = Me
        銷售發票.Show()
    End Sub

    Private Sub 裝箱單_mi_Click(sender As Object, e As EventArgs) Handles 裝箱單_mi.Click
        裝箱單.MdiParent = Me
        裝箱單.Show()
    End Sub

    Private Sub HT_ERP_SELLINGPI_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Application.Exit()
    End Sub
End Class
