Public Class CommonTests
    <Fact>
    Sub AmountInWordsFollowsTheLanguage()
        Dim form As New 裝箱單
        form.總金額a_lb.Text = "100,010"
        form.語言_cb.SelectedIndex = 1
        Assert.Equal("壹拾萬零壹拾元整", form.金額大寫a_lb.Text)
        form.總金額a_lb.Text = "1,005"
        form.語言_cb.SelectedIndex = 0
        Assert.Equal("ONE THOUSAND FIVE ONLY", form.金額大寫a_lb.Text)
        form.語言_cb.SelectedIndex = 1
        Assert.Equal("壹仟零伍元整", form.金額大寫a_lb.Text)
    End Sub

    <Fact>
    Sub GridSearchFindsTheNextMatchAndNothingElse()
        Dim grid As New DataGridView With {.ColumnCount = 2, .AllowUserToAddRows = False}
        Dim host As New Form
        host.Controls.Add(grid)
        grid.Rows.Add("amy", "x")
        grid.Rows.Add("bob", "amy")
        Dim box As New TextBox With {.Text = "amy"}
        lastFoundRowIndex = -1
        lastFoundColIndex = -1
        查詢DGV中的關鍵字(grid, box)
        Assert.Equal({0, 0}, {lastFoundRowIndex, lastFoundColIndex})
        查詢DGV中的關鍵字(grid, box)
        Assert.Equal({1, 1}, {lastFoundRowIndex, lastFoundColIndex})
        box.Text = "carol"
        查詢DGV中的關鍵字(grid, box)
        Assert.Equal({-1, -1}, {lastFoundRowIndex, lastFoundColIndex})
    End Sub
End Class
