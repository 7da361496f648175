Partial Public Class 銷售發票
    ''' <summary>Writes 總金額a_lb in words into 金額大寫a_lb, in the language 語言_cb shows.</summary>
    Private Sub 大寫轉換()
        金額大寫a_lb.Text = 金額大寫(CLng(總金額a_lb.Text), 語言_cb.Text <> "中文")
    End Sub
End Class

Partial Public Class 裝箱單
    ''' <summary>Writes 總金額a_lb in words into 金額大寫a_lb, in the language 語言_cb shows.</summary>
    Private Sub 大寫轉換()
        金額大寫a_lb.Text = 金額大寫(CLng(總金額a_lb.Text), 語言_cb.Text <> "中文")
    End Sub
End Class
