''' <summary>
''' Drives the 銷售發票 form through its order list, invoice creation, line transfer, rights and
''' workbook import against the shared test database. AddOrder writes an order whose lines each have
''' quantity 2 at 30.5, and Opened's rights decide which buttons act. Each test raises the clicks a
''' user would make and uses Messages to see which message boxes an action showed, if any.
''' </summary>
Public Class SalesInvoiceTests
    Private Shared Sub AddOrder(order As String, ParamArray lines As String())
        SQL_受訂控制表新增(order, "2026/12/01", "2026/12/20", "C01", "客戶甲", "12345678", "02-1234", "台北", "02-5678", "王小美", "電匯", "備註", "USD", "30.5")
        For Each line As String In lines
            SQL_受訂明細表新增(line, order, "P-" & line, "產品" & line, "2", "PCS", "15.25", "30.5", "", "PO-1", "K-" & line)
        Next
    End Sub

    ''' <summary>
    ''' Reads the 選擇 mark of the order line with that serial; RowOf uses Single, so a missing or
    ''' repeated serial fails the test.
    ''' </summary>
    Private Shared Function Chosen(form As 銷售發票, line As String) As Boolean
        Return form.清單1_1_dgv.Rows(RowOf(form.清單1_1_dgv, "流水號", line)).Cells("選擇").Value
    End Function

    <Fact>
    Sub OrdersListShowsAnOrderWithItsLinesAndLinesCanBeChosen()
        AddOrder("T5-ORDER", "T5-1", "T5-2")
        Using form As 銷售發票 = Opened(Of 銷售發票)(3, 4)
            Dim row As Integer = RowOf(form.清單1_dgv, "受訂單號", "T5-ORDER")
            ClickCell(form.清單1_dgv, 0, -1)
            Assert.Equal("", form.訂單號_tb.Text)
            ClickCell(form.清單1_dgv, 0, row)
            Assert.Equal({"T5-ORDER", "客戶甲", "USD", "30.5"}, {form.訂單號_tb.Text, form.客戶名稱_tb.Text, form.幣別_tb.Text, form.匯率_tb.Text})
            Assert.Equal(New Date(2026, 12, 20), form.預交日期_dtp.Value.Date)
            Assert.Equal(2, form.清單1_1_dgv.Rows.Count)
            ' Two lines of quantity 2 and amount 30.5 give 4 and 61.
            Assert.Equal({"4", "61"}, {form.總數量_lb.Text, form.總金額_lb.Text})
            ' Clicking column 3 of a line toggles its 選擇 mark, so the second click clears it.
            ClickCell(form.清單1_1_dgv, 3, 1)
            Assert.True(Chosen(form, "T5-2"))
            ClickCell(form.清單1_1_dgv, 3, 1)
            Assert.False(Chosen(form, "T5-2"))
            ' A line written behind the form's back shows only after 重新讀取 reloads the list and the
            ' order is picked again.
            SQL_受訂明細表新增("T5-3", "T5-ORDER", "P", "產品", "1", "PCS", "1", "1", "", "", "")
            form.重新讀取_bt.PerformClick()
            ClickCell(form.清單1_dgv, 0, RowOf(form.清單1_dgv, "受訂單號", "T5-ORDER"))
            Assert.Equal(3, form.清單1_1_dgv.Rows.Count)
            ' With rights 3 and 4 the delete shows no message box, and both the lines and the
            ' order's list row disappear.
            Assert.Empty(Messages(Sub() form.刪除受訂單_bt.PerformClick()))
            Assert.Equal(0, form.清單1_1_dgv.Rows.Count)
            Assert.DoesNotContain("T5-ORDER", form.清單1_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("受訂單號").Value.ToString))
        End Using
    End Sub

    <Fact>
    Sub InvoiceIsCreatedFilledSavedAndDeleted()
        ' Empties the invoice line table so today's serials start at 0001, as asserted below.
        RunSql("DELETE 銷售發票明細表")
        AddOrder("T6-ORDER", "T6-1", "T6-2", "T6-3")
        Using form As 銷售發票 = Opened(Of 銷售發票)(3, 4, 5)
            form.送貨單號_tb.Text = ""
            ' With no delivery number and no invoice chosen or created, creating, adding lines and
            ' printing each stop at one message.
            Assert.Equal({"請輸入送貨單號!!"}, Messages(Sub() form.新增_bt.PerformClick()))
            Assert.Equal({"請先選擇或新增發票!!"}, Messages(Sub() form.增加明細_bt.PerformClick()))
            Assert.Equal({"請先選擇或新增發票!!"}, Messages(Sub() form.列印_bt.PerformClick()))
            form.送貨單號_tb.Text = "T6-INV"
            form.客戶名稱_cb.Text = "客戶甲"
            form.運送到_cb.Text = "Keelung"
            Assert.Empty(Messages(Sub() form.新增_bt.PerformClick()))
            Assert.Equal({"送貨單號已存在!!"}, Messages(Sub() form.新增_bt.PerformClick()))
            Assert.Contains("Keelung", form.運送到_cb.Items.Cast(Of Object).Select(Function(o) o.ToString))

            ClickCell(form.清單1_dgv, 0, RowOf(form.清單1_dgv, "受訂單號", "T6-ORDER"))
            ' Picking the order alone is not enough, because an unmoved line must be marked first.
            Assert.Equal({"請先選擇尚未轉發票的受訂明細!!"}, Messages(Sub() form.增加明細_bt.PerformClick()))
            ClickCell(form.清單1_1_dgv, 3, 0)
            ClickCell(form.清單1_1_dgv, 3, 1)
            Assert.Empty(Messages(Sub() form.增加明細_bt.PerformClick()))
            ' Invoice line serials are today's date as yyyyMMdd followed by a four-digit count,
            ' here 0001 and 0002.
            Dim 今日 As String = Format(Today, "yyyyMMdd")
            Assert.Equal({今日 & "0001", 今日 & "0002"}, form.清單2_1_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("流水號").Value.ToString))
            ' The first line keeps the product name, carries its order number as Line Ref. and
            ' shows the order line's last value, K-T6-1, in brackets as Description.
            Assert.Equal({"產品T6-1", "T6-ORDER", "[K-T6-1]"}, {form.清單2_1_dgv.Rows(0).Cells("品名").Value, form.清單2_1_dgv.Rows(0).Cells("Line Ref.").Value, form.清單2_1_dgv.Rows(0).Cells("Description").Value})
            Assert.Equal({"4", "61", "SIXTY ONE ONLY"}, {form.總數量a_lb.Text, form.總金額a_lb.Text, form.金額大寫a_lb.Text})
            ' Moved lines are flagged in 已轉, and the order's 還未完單 cell keeps a value while any
            ' line is still unmoved.
            Assert.Equal({True, True, False}, form.清單1_1_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CBool(r.Cells("已轉").Value)))
            Assert.NotEqual(DBNull.Value, form.清單1_dgv.Rows(RowOf(form.清單1_dgv, "受訂單號", "T6-ORDER")).Cells("還未完單").Value)
            ClickCell(form.清單1_1_dgv, 3, 0)
            Assert.Equal({"請先選擇尚未轉發票的受訂明細!!"}, Messages(Sub() form.增加明細_bt.PerformClick()))
            ClickCell(form.清單1_1_dgv, 3, 2)
            form.增加明細_bt.PerformClick()
            Assert.Equal(今日 & "0003", form.清單2_1_dgv.Rows(2).Cells("流水號").Value)
            ' Once all three lines are on the invoice, the order's 還未完單 cell turns DBNull.
            Assert.Equal(DBNull.Value, form.清單1_dgv.Rows(RowOf(form.清單1_dgv, "受訂單號", "T6-ORDER")).Cells("還未完單").Value)

            form.清單2_1_dgv.Rows(0).Cells("Description").Value = "Valve body"
            form.出貨方_tb.Text = "Sample Works"
            form.存檔_bt.PerformClick()
            ' Reads the saved lines back into the shared da1 adapter, so the grid edit is checked
            ' as 存檔 stored it.
            SQL_銷售單明細("T6-INV")
            Dim lines As New Data.DataTable
            da1.Fill(lines)
            Assert.Equal("Valve body", lines.Rows(0)("Description"))
            ClickCell(form.清單2_dgv, 0, RowOf(form.清單2_dgv, "送貨單號", "T6-INV"))
            Assert.Equal("Sample Works", form.出貨方_tb.Text)

            form.清單2_1_dgv.Rows(1).Cells("選擇").Value = True
            form.刪除明細_bt.PerformClick()
            Assert.Equal(2, form.清單2_1_dgv.Rows.Count)
            Assert.Equal({True, False, True}, form.清單1_1_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CBool(r.Cells("已轉").Value)))

            ' Deleting the whole invoice removes it from the list and frees every remaining order
            ' line.
            form.刪除發票_bt.PerformClick()
            Assert.Empty(form.清單2_dgv.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Cells("送貨單號").Value.ToString = "T6-INV"))
            ClickCell(form.清單1_dgv, 0, RowOf(form.清單1_dgv, "受訂單號", "T6-ORDER"))
            Assert.Equal({False, False, False}, form.清單1_1_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CBool(r.Cells("已轉").Value)))
        End Using
    End Sub

    <Fact>
    Sub InvoiceLinesAreMarkedAndThePanelSwitchesLanguage()
        PackingListTests.AddInvoice("SI-INV", "PL Customer")
        Using form As 銷售發票 = Opened(Of 銷售發票)(3)
            ClickCell(form.清單2_dgv, 0, RowOf(form.清單2_dgv, "送貨單號", "SI-INV"))
            PackingListTests.MarkSwitchAndPick(form.清單2_1_dgv, form.語言_cb, form.金額大寫a_lb, form.送貨單號_lb, form.客戶名稱_cb, form.客戶資訊_tb)
        End Using
    End Sub

    <Fact>
    Sub ChangesNeedTheirRights()
        ' With only right 3, each edit button and each delete button must stop at its rights
        ' message.
        Using form As 銷售發票 = Opened(Of 銷售發票)(3)
            form.送貨單號_tb.Text = "T7-INV"
            For Each button As Button In {form.新增_bt, form.增加明細_bt, form.存檔_bt, form.導入受訂單_bt}
                Assert.Equal({"沒有資料編輯權限!!"}, Messages(Sub() button.PerformClick()))
            Next
            For Each button As Button In {form.刪除明細_bt, form.刪除發票_bt, form.刪除受訂單_bt}
                Assert.Equal({"沒有資料刪除權限!!"}, Messages(Sub() button.PerformClick()))
            Next
            SQL_銷售發票控制表查詢("T7-INV")
            Assert.False(dr1.Read())
        End Using
    End Sub

    <Fact>
    Sub OrderWorkbookIsImportedOnce()
        Dim workbook As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "order.xlsx")
        Using form As 銷售發票 = Opened(Of 銷售發票)(3, 5)
            ' The first import is cancelled in the file dialog, so it shows no message and adds no
            ' order.
            Assert.Empty(Messages(Sub() form.導入受訂單_bt.PerformClick(), Sub(dialog) PickFile(form.開啟檔案, dialog, Nothing)))
            Assert.DoesNotContain("XL-ORDER-1", form.清單1_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("受訂單號").Value.ToString))
            Assert.Empty(Messages(Sub() form.導入受訂單_bt.PerformClick(), Sub(dialog) PickFile(form.開啟檔案, dialog, workbook)))
            ClickCell(form.清單1_dgv, 0, RowOf(form.清單1_dgv, "受訂單號", "XL-ORDER-1"))
            Assert.Equal({"Sample Customer Corp", "87654321", "urgent", "USD", "30.5"}, {form.客戶名稱_tb.Text, form.統一編號_tb.Text, form.備註_tb.Text, form.幣別_tb.Text, form.匯率_tb.Text})
            Assert.Equal(New Date(2026, 12, 1), form.受訂日期_dtp.Value.Date)
            Dim lines = form.清單1_1_dgv.Rows.Cast(Of DataGridViewRow)
            Assert.Equal({"Valve body", "Flange"}, lines.Select(Function(r) r.Cells("產品名稱").Value.ToString))
            Assert.Equal({"K-100", "K-200"}, lines.Select(Function(r) r.Cells("貨號").Value.ToString))
            Assert.Equal({"14", "205"}, {form.總數量_lb.Text, form.總金額_lb.Text})
            ' Imported line serials also start with today's yyyyMMdd, and each one follows the one
            ' before by one.
            Dim serial As Long = CLng(lines.First().Cells("流水號").Value)
            Assert.Equal(Format(Today, "yyyyMMdd"), serial.ToString.Substring(0, 8))
            Assert.Equal(serial + 1, CLng(lines.Last().Cells("流水號").Value))
            ' Importing the same workbook again is refused and adds no line to the order.
            Assert.Equal({"受訂單號已存在!!"}, Messages(Sub() form.導入受訂單_bt.PerformClick(), Sub(dialog) PickFile(form.開啟檔案, dialog, workbook)))
            Assert.Equal(2, form.清單1_1_dgv.Rows.Count)
        End Using
    End Sub
End Class
