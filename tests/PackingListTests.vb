''' <summary>
''' Checks the 裝箱單 form against an invoice written straight to the database. AddInvoice stores one
''' header and two lines, and the test opens the form with only right 2, picks that invoice and
''' compares its fields, lines and totals. MarkSwitchAndPick holds the line marking, language and
''' customer checks, and SalesInvoiceTests also runs it on the 銷售發票 form, so both forms must give
''' those grids and labels the same columns and texts.
''' </summary>
Public Class PackingListTests
    Friend Shared Sub AddInvoice(invoice As String, customer As String)
        ' The customer info field is the name, a line break and an address, and MarkSwitchAndPick
        ' expects exactly that text once the customer is picked.
        SQL_銷售發票控制表新增(invoice, customer & vbCrLf & "100 Example Road", customer, "2026/12/10", "王小美", "Taiwan", "Keelung", "SEA", "Sample Works", "FOB", "", "LCL", "C-1", "S-1", "3", "Made in Taiwan", "BRAND")
        ' Quantities 10 and 4 with amounts 124.5 and 80.5 give the totals 14 and 205 that both
        ' invoice forms check.
        SQL_銷售發票明細表新增(invoice & "-1", invoice, "Valve body", "", "O-1", "10", "12.45", "124.5", "False", "", "K-1")
        SQL_銷售發票明細表新增(invoice & "-2", invoice, "Flange", "Flange 2in", "O-1", "4", "20.125", "80.5", "False", "", "")
    End Sub

    ''' <summary>Line marking, the language switch and the customer picker, the same in both invoice forms.</summary>
    Friend Shared Sub MarkSwitchAndPick(lines As DataGridView, language As ComboBox, amountInWords As Label, invoiceLabel As Label, customer As ComboBox, customerInfo As TextBox)
        ' A click in column 3 toggles a line's 選擇 mark and its green background, while the column
        ' 2 click on row 0 below must leave that line unmarked.
        ClickLine(lines, 3, 1)
        Assert.Equal({False, True}, lines.Rows.Cast(Of DataGridViewRow).Select(Function(r) CBool(r.Cells("選擇").Value)))
        Assert.Equal(Color.LightGreen, lines.Rows(1).DefaultCellStyle.BackColor)
        ClickLine(lines, 2, 0)
        Assert.False(CBool(lines.Rows(0).Cells("選擇").Value))
        ClickLine(lines, 3, 1)
        Assert.False(CBool(lines.Rows(1).Cells("選擇").Value))
        Assert.Equal(Color.White, lines.Rows(1).DefaultCellStyle.BackColor)

        language.SelectedIndex = 1
        Assert.Equal({"送貨單號 :", "貳佰零伍元整"}, {invoiceLabel.Text, amountInWords.Text})
        language.SelectedIndex = 0
        Assert.Equal({"Delivery #", "TWO HUNDRED FIVE ONLY"}, {invoiceLabel.Text, amountInWords.Text})

        customer.SelectedIndex = customer.Items.IndexOf("PL Customer")
        Assert.Equal("PL Customer" & vbCrLf & "100 Example Road", customerInfo.Text)
    End Sub

    <Fact>
    Sub InvoiceShowsItsLinesTotalsAndAmountInWords()
        AddInvoice("PL-INV", "PL Customer")
        Using form As 裝箱單 = Opened(Of 裝箱單)(2)
            ClickCell(form.清單2_dgv, 0, -1)
            Assert.Equal("", form.送貨單號_tb.Text)
            ClickCell(form.清單2_dgv, 0, RowOf(form.清單2_dgv, "送貨單號", "PL-INV"))
            Assert.Equal({"PL-INV", "Keelung", "FOB", "3", "BRAND"}, {form.送貨單號_tb.Text, form.運送到_cb.Text, form.貿易方式_cb.Text, form.棧板數_tb.Text, form.品牌_cb.Text})
            Assert.Equal({"1", "2"}, form.清單2_1_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value.ToString))
            Assert.Equal({"[K-1]", "Flange 2in"}, form.清單2_1_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Description").Value.ToString))
            Assert.Equal({"14", "205", "14", "TWO HUNDRED FIVE ONLY"}, {form.總數量a_lb.Text, form.總金額a_lb.Text, form.總數量b_lb.Text, form.金額大寫a_lb.Text})
            MarkSwitchAndPick(form.清單2_1_dgv, form.語言_cb, form.金額大寫a_lb, form.送貨單號_lb, form.客戶名稱_cb, form.客戶資訊_tb)
        End Using
    End Sub
End Class
