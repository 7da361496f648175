Imports Microsoft.Office.Interop

Partial Public Class 銷售發票
    ''' <summary>
    ''' Sets 首次進入 to True for the whole reset, so setting 語言_cb.SelectedIndex to 0 fires
    ''' 語言_cb_SelectedIndexChanged, which returns at once. The labels therefore keep their designer
    ''' text until the user picks a language. The flag is cleared only at the end.
    ''' </summary>
    Private Sub 銷售發票_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form opens as an MDI child of HT_ERP_SELLINGPI, maximized and scrollable.
        Me.MdiParent = HT_ERP_SELLINGPI
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True
        首次進入 = True

        開單人員_tb.Text = gUserName

        語言_cb.SelectedIndex = 0

        客戶資訊_cb.SendToBack()

        貨櫃_cb.Text = ""
        貿易方式_cb.Text = ""
        出貨備註_tb.Text = ""
        送貨單號_tb.Text = ""
        出貨日期_dtp.Value = Today()
        運送到_cb.Text = ""
        運送方式_tb.Text = ""
        棧板數_tb.Text = "0"

        品牌_cb.Text = ""
        客戶資訊_tb.Text = ""
        客戶名稱_cb.Text = ""
        貨櫃ID_tb.Text = ""
        貨櫃封條_tb.Text = ""

        首次進入 = False
    End Sub

    ''' <summary>
    ''' Loads the order list, then the invoice list, then the drop-down choices once the form is on
    ''' screen. The two detail grids stay empty until a row in 清單1_dgv or 清單2_dgv is clicked.
    ''' </summary>
    Private Sub 銷售發票_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Set_天心銷售單()
        Set_銷售單()
        下拉清單刷新()
    End Sub

    ''' <summary>
    ''' Runs five lookup queries in turn. Each loop reads dr1 right after its query call, so every
    ''' call must leave its result reader in dr1. Each combo is cleared first, so repeated refreshes
    ''' do not duplicate items.
    ''' </summary>
    Private Sub 下拉清單刷新()
        SQL銷售系統管理.SQL_銷售_客戶名稱()
        客戶名稱_cb.Items.Clear()
        客戶資訊_cb.Items.Clear()
        ' Both customer combos are filled from the same row in the same pass, so index N of
        ' 客戶名稱_cb and index N of 客戶資訊_cb describe the same customer. 客戶名稱_cb_SelectedIndexChanged
        ' depends on this.
        Do While dr1.Read()
            客戶名稱_cb.Items.Add(dr1("客戶名稱"))
            客戶資訊_cb.Items.Add(dr1("客戶基本資料"))
        Loop

        SQL銷售系統管理.SQL_銷售_運送到()
        運送到_cb.Items.Clear()
        Do While dr1.Read()
            運送到_cb.Items.Add(dr1("運送到"))
        Loop

        SQL銷售系統管理.SQL_銷售_貿易方式()
        貿易方式_cb.Items.Clear()
        Do While dr1.Read()
            貿易方式_cb.Items.Add(dr1("貿易通則"))
        Loop

        SQL銷售系統管理.SQL_銷售_貨櫃()
        貨櫃_cb.Items.Clear()
        Do While dr1.Read()
            貨櫃_cb.Items.Add(dr1("貨櫃"))
        Loop

        SQL銷售系統管理.SQL_銷售_品牌()
        品牌_cb.Items.Clear()
        Do While dr1.Read()
            品牌_cb.Items.Add(dr1("品牌"))
        Loop
    End Sub

    ''' <summary>
    ''' Copies the clicked order's header fields into the text boxes, then loads that order's lines.
    ''' </summary>
    Private Sub 清單1_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 清單1_dgv.CellClick
        ' RowIndex is -1 when a column header is clicked, and there is no data row to read.
        If e.RowIndex = -1 Then Exit Sub

        Dim row As DataGridViewRow = 清單1_dgv.Rows(e.RowIndex)
        訂單號_tb.Text = row.Cells("受訂單號").Value.ToString
        受訂日期_dtp.Value = row.Cells("受訂日期").Value
        預交日期_dtp.Value = row.Cells("預交日期").Value
        客戶編號_tb.Text = row.Cells("客戶編號").Value.ToString
        客戶名稱_tb.Text = row.Cells("客戶名稱").Value.ToString
        統一編號_tb.Text = row.Cells("統一編號").Value.ToString
        連絡電話_tb.Text = row.Cells("連絡電話").Value.ToString
        送貨地址_tb.Text = row.Cells("送貨地址").Value.ToString
        傳真_tb.Text = row.Cells("傳真").Value.ToString
        經辦業務_tb.Text = row.Cells("經辦業務").Value.ToString
        交易方式_tb.Text = row.Cells("交易方式").Value.ToString
        備註_tb.Text = row.Cells("備註").Value.ToString
        幣別_tb.Text = row.Cells("幣別").Value.ToString
        匯率_tb.Text = row.Cells("匯率").Value.ToString

        ' Must come after 訂單號_tb is set, because Set_天心受訂明細 queries by that text box.
        Set_天心受訂明細()
    End Sub

    ''' <summary>
    ''' A click anywhere in a row toggles its 選擇 flag, even on lines already transferred.
    ''' 增加明細_bt_Click filters those out later by 已轉.
    ''' </summary>
    Private Sub 清單1_1_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 清單1_1_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        清單1_1_dgv.Rows(e.RowIndex).Cells("選擇").Value = Not 清單1_1_dgv.Rows(e.RowIndex).Cells("選擇").Value
    End Sub

    ''' <summary>
    ''' 已轉 is tested first, so a transferred line stays grey even if it is also chosen.
    ''' </summary>
    Private Sub 清單1_1_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 清單1_1_dgv.RowPostPaint
        ' Lines already on an invoice are grey, chosen lines light green, the others white.
        For i = 0 To 清單1_1_dgv.Rows.Count - 1
            ' 已轉 never holds DBNull here, because Set_天心受訂明細 replaces a null with False before
            ' painting.
            If 清單1_1_dgv.Item("已轉", i).Value = True Then
                清單1_1_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGray
            ElseIf 清單1_1_dgv.Item("選擇", i).Value = True Then
                清單1_1_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGreen
            Else
                清單1_1_dgv.Rows(i).DefaultCellStyle.BackColor = Color.White
            End If
        Next
    End Sub

    ''' <summary>
    ''' Copies the clicked invoice's header into the editable controls, so 存檔_bt_Click can write
    ''' them back.
    ''' </summary>
    Private Sub 清單2_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 清單2_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If

        送貨單號_tb.Text = 清單2_dgv.Rows(e.RowIndex).Cells("送貨單號").Value.ToString
        客戶資訊_tb.Text = 清單2_dgv.Rows(e.RowIndex).Cells("客戶基本資料").Value.ToString
        客戶名稱_cb.Text = 清單2_dgv.Rows(e.RowIndex).Cells("客戶名稱").Value.ToString
        出貨日期_dtp.Value = 清單2_dgv.Rows(e.RowIndex).Cells("出貨日期").Value.ToString
        開單人員_tb.Text = 清單2_dgv.Rows(e.RowIndex).Cells("經辦人員").Value.ToString
        出貨地點_tb.Text = 清單2_dgv.Rows(e.RowIndex).Cells("出貨地點").Value.ToString
        運送到_cb.Text = 清單2_dgv.Rows(e.RowIndex).Cells("運送到").Value.ToString
        運送方式_tb.Text = 清單2_dgv.Rows(e.RowIndex).Cells("運送方式").Value.ToString
        出貨方_tb.Text = 清單2_dgv.Rows(e.RowIndex).Cells("出貨方").Value.ToString
        貿易方式_cb.Text = 清單2_dgv.Rows(e.RowIndex).Cells("貿易通則").Value.ToString
        出貨備註_tb.Text = 清單2_dgv.Rows(e.RowIndex).Cells("出貨備註").Value.ToString
        貨櫃_cb.Text = 清單2_dgv.Rows(e.RowIndex).Cells("貨櫃").Value.ToString
        貨櫃ID_tb.Text = 清單2_dgv.Rows(e.RowIndex).Cells("貨櫃ID").Value.ToString
        貨櫃封條_tb.Text = 清單2_dgv.Rows(e.RowIndex).Cells("貨櫃封條").Value.ToString
        棧板數_tb.Text = 清單2_dgv.Rows(e.RowIndex).Cells("棧板數量").Value.ToString
        製造_tb.Text = 清單2_dgv.Rows(e.RowIndex).Cells("製造").Value.ToString
        品牌_cb.Text = 清單2_dgv.Rows(e.RowIndex).Cells("品牌").Value.ToString

        ' Must follow the 送貨單號_tb assignment above, because Set_銷售單明細 loads the lines for that
        ' number.
        Set_銷售單明細()
    End Sub

    ''' <summary>
    ''' Toggles 選擇 on the row of the first selected cell after a mouse click.
    ''' </summary>
    Private Sub 清單2_1_dgv_MouseUp(sender As Object, e As MouseEventArgs) Handles 清單2_1_dgv.MouseUp
        If 清單2_1_dgv.SelectedCells.Count = 0 Then Exit Sub

        ' With several cells selected, only SelectedCells(0) decides the row.
        Dim scol As Integer = 清單2_1_dgv.SelectedCells(0).ColumnIndex
        Dim srow As Integer = 清單2_1_dgv.SelectedCells(0).RowIndex

        ' Column 2 is the one Set_銷售單明細 leaves editable. Clicking it edits the text instead of
        ' toggling the row.
        If scol = 2 Then Exit Sub

        '設定行選擇
        If 清單2_1_dgv.Rows(srow).Cells("選擇").Value = False Then
            清單2_1_dgv.Rows(srow).Cells("選擇").Value = True
        Else
            清單2_1_dgv.Rows(srow).Cells("選擇").Value = False
        End If
    End Sub

    ''' <summary>
    ''' Chosen lines are light green and all others white.
    ''' </summary>
    Private Sub 清單2_1_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 清單2_1_dgv.RowPostPaint
        '行著色
        For i = 0 To 清單2_1_dgv.Rows.Count - 1
            If 清單2_1_dgv.Item("選擇", i).Value = True Then
                清單2_1_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGreen
            Else
                清單2_1_dgv.Rows(i).DefaultCellStyle.BackColor = Color.White
            End If
        Next
    End Sub

    ''' <summary>
    ''' Switches the invoice labels between Chinese and English, then reruns 大寫轉換.
    ''' </summary>
    Private Sub 語言_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 語言_cb.SelectedIndexChanged
        ' Skipped while 銷售發票_Load sets the initial index.
        If 首次進入 = True Then Exit Sub
        ' Any text other than "中文" gives the English labels.
        If 語言_cb.Text = "中文" Then
            出貨備註_lb.Text = "出貨備註 :"
            總數量1_lb.Text = "總數量 :"
            總金額1_lb.Text = "總金額 :"
            公司名稱_lb.Text = "範例公司"

            送貨單號_lb.Text = "送貨單號 :"
            出貨日期_lb.Text = "出貨日期 :"
            地址_lb.Text = "範例市範例路1號 " + vbCrLf +
            "郵遞區號 : 000000 " + vbCrLf +
            "台灣"

            客戶資料_lb.Text = "客戶基本資料 :"

            經辦_lb.Text = "經辦人員 :"
            出貨地點_lb.Text = "出貨地點 :"
            運送到_lb.Text = "運送到 :"
            運送方式_lb.Text = "運送方式 :"
            出貨方_lb.Text = "出貨方 :"
            貿易方式_lb.Text = "貿易通則 :"
            金額大寫_lb.Text = "總金額 :"
            貨櫃_lb.Text = "貨櫃 :"
            貨櫃ID_lb.Text = "貨櫃ID :"
            貨櫃封條_lb.Text = "貨櫃封條 :"
            總數量2_lb.Text = "總數 :"
            製造_lb.Text = "製造 :"
            品牌_lb.Text = "品牌 :"
            統編_lb.Text = "統編 :"

        Else
            出貨備註_lb.Text = "Ship on/about:"

            總數量1_lb.Text = "Quantity Total :"
            總金額1_lb.Text = "Amount Total :"
            公司名稱_lb.Text = "EXAMPLE COMPANY"

            送貨單號_lb.Text = "Delivery #"
            出貨日期_lb.Text = "Shipping Date:"
            地址_lb.Text = "NO. 1, EXAMPLE RD., EXAMPLE DISTRICT, " + vbCrLf +
            "EXAMPLE CITY " + vbCrLf +
            "000000 " + vbCrLf +
            "Taiwan"

            客戶資料_lb.Text = "For account and risk of Messrs.:"
            經辦_lb.Text = "Salesperson:"
            出貨地點_lb.Text = "Ship From:"
            運送到_lb.Text = "Ship To:"
            運送方式_lb.Text = "Ship By:"
            出貨方_lb.Text = "Ship Per:"
            貿易方式_lb.Text = "Incoterm:"
            金額大寫_lb.Text = "Say Total :"
            貨櫃_lb.Text = "Container :"
            貨櫃ID_lb.Text = "Container ID :"
            貨櫃封條_lb.Text = "Container Seal :"
            總數量2_lb.Text = "Total :"
            製造_lb.Text = "Mark :"
            品牌_lb.Text = "BRAND :"
            統編_lb.Text = "VAT : "

        End If

        大寫轉換()
    End Sub

    ''' <summary>
    ''' Keeps 客戶資訊_cb on the same index as the chosen name and copies its text into 客戶資訊_tb. This
    ''' works because 下拉清單刷新 fills both combos in step.
    ''' </summary>
    Private Sub 客戶名稱_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 客戶名稱_cb.SelectedIndexChanged
        客戶資訊_cb.SelectedIndex = 客戶名稱_cb.SelectedIndex
        客戶資訊_tb.Text = 客戶資訊_cb.Text
    End Sub

    ''' <summary>
    ''' Reloads the same lists as 銷售發票_Shown. The detail grids are not reloaded.
    ''' </summary>
    Private Sub 重新讀取_bt_Click(sender As Object, e As EventArgs) Handles 重新讀取_bt.Click
        Set_天心銷售單()
        Set_銷售單()
        下拉清單刷新()
    End Sub

    ''' <summary>CC04 (資料刪除功能) allows the delete buttons, CC05 (資料編輯功能) the others that change data.</summary>
    Private Function 有權限(權限 As Integer) As Boolean
        ' Shows the delete message only for code 4, and the edit message for any other code.
        If CC(權限) = False Then
            MsgBox(If(權限 = 4, "沒有資料刪除權限!!", "沒有資料編輯權限!!"))
        End If
        Return CC(權限)
    End Function

    ''' <summary>True when 送貨單號_tb names an invoice that exists; otherwise says so.</summary>
    Private Function 發票已開啟() As Boolean
        ' An empty 送貨單號_tb skips the query and goes straight to the message.
        If 送貨單號_tb.Text <> "" Then
            SQL銷售系統管理.SQL_銷售發票控制表查詢(送貨單號_tb.Text)
            ' The invoice counts as existing if the lookup returns at least one row.
            If dr1.Read() Then Return True
        End If
        MsgBox("請先選擇或新增發票!!")
        Return False
    End Function

    ''' <summary>
    ''' Creates an invoice header from the form fields after checking permission and uniqueness.
    ''' </summary>
    Private Sub 新增_bt_Click(sender As Object, e As EventArgs) Handles 新增_bt.Click
        If Not 有權限(5) Then Exit Sub
        If 送貨單號_tb.Text = "" Then
            MsgBox("請輸入送貨單號!!")
            Exit Sub
        End If
        ' A 送貨單號 that already has a header row is rejected, so header numbers stay unique.
        SQL銷售系統管理.SQL_銷售發票控制表查詢(送貨單號_tb.Text)
        If dr1.Read() Then
            MsgBox("送貨單號已存在!!")
            Exit Sub
        End If
        ' The date is sent as yyyy/MM/dd text, the same format 存檔_bt_Click uses.
        SQL銷售系統管理.SQL_銷售發票控制表新增(送貨單號_tb.Text, 客戶資訊_tb.Text, 客戶名稱_cb.Text, Format(出貨日期_dtp.Value, "yyyy/MM/dd"), 開單人員_tb.Text,
                                        出貨地點_tb.Text, 運送到_cb.Text, 運送方式_tb.Text, 出貨方_tb.Text, 貿易方式_cb.Text, 出貨備註_tb.Text,
                                        貨櫃_cb.Text, 貨櫃ID_tb.Text, 貨櫃封條_tb.Text, 棧板數_tb.Text, 製造_tb.Text, 品牌_cb.Text)
        Set_銷售單()
        Set_銷售單明細()
        下拉清單刷新()
    End Sub

    Private Sub 增加明細_bt_Click(sender As Object, e As EventArgs) Handles 增加明細_bt.Click
        ' OrElse stops at a missing permission, so 發票已開啟 neither queries nor shows its message in
        ' that case.
        If Not 有權限(5) OrElse Not 發票已開啟() Then Exit Sub
        ' Takes only lines that are chosen and not yet transferred. A chosen grey line is silently
        ' skipped.
        Dim 明細 = 清單1_1_dgv.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Cells("選擇").Value = True And r.Cells("已轉").Value = False).ToList()
        If 明細.Count = 0 Then
            MsgBox("請先選擇尚未轉發票的受訂明細!!")
            Exit Sub
        End If
        For Each row As DataGridViewRow In 明細
            ' The detail table is queried again in every pass, before 下一個流水號() is evaluated as the
            ' insert's first argument.
            SQL銷售系統管理.SQL_銷售發票明細表查詢()
            ' The description is stored empty. Set_銷售單明細 then shows it from 清單3_dgv, or as the
            ' bracketed part number.
            SQL銷售系統管理.SQL_銷售發票明細表新增(下一個流水號(), 送貨單號_tb.Text, row.Cells("產品名稱").Value.ToString, "", row.Cells("受訂單號").Value.ToString,
                                            row.Cells("數量").Value.ToString, row.Cells("單價").Value.ToString, row.Cells("金額").Value.ToString, "False",
                                            row.Cells("流水號").Value.ToString, row.Cells("貨號").Value.ToString)
            ' Flags the source order line as transferred, so it turns grey and cannot be added
            ' twice.
            SQL銷售系統管理.SQL_受訂明細表轉移標註(row.Cells("流水號").Value.ToString, "True", "已轉發票")
        Next
        ' Reloads the order list, the order lines and the invoice lines, so colours and totals
        ' match the database.
        Set_天心銷售單()
        Set_天心受訂明細()
        Set_銷售單明細()
    End Sub

    ''' <summary>
    ''' Saves the header fields, then each invoice line's Description.
    ''' </summary>
    Private Sub 存檔_bt_Click(sender As Object, e As EventArgs) Handles 存檔_bt.Click
        If Not 有權限(5) OrElse Not 發票已開啟() Then Exit Sub
        SQL銷售系統管理.SQL_銷售發票控制表修改(送貨單號_tb.Text, 客戶資訊_tb.Text, 客戶名稱_cb.Text, Format(出貨日期_dtp.Value, "yyyy/MM/dd"), 開單人員_tb.Text,
                                        出貨地點_tb.Text, 運送到_cb.Text, 運送方式_tb.Text, 出貨方_tb.Text, 貿易方式_cb.Text, 出貨備註_tb.Text,
                                        貨櫃_cb.Text, 貨櫃ID_tb.Text, 貨櫃封條_tb.Text, 棧板數_tb.Text, 製造_tb.Text, 品牌_cb.Text)
        清單2_1_dgv.EndEdit()
        ' EndEdit has just committed the cell being typed in; with EditOnEnter it would otherwise
        ' still be in edit mode. Every row is written, including descriptions that were only
        ' filled in for display, such as "[A123]".
        For Each row As DataGridViewRow In 清單2_1_dgv.Rows
            SQL銷售系統管理.SQL_銷售發票明細表修改(row.Cells("流水號").Value.ToString, row.Cells("Description").Value.ToString)
        Next
        Set_銷售單()
        Set_銷售單明細()
        下拉清單刷新()
    End Sub

    ''' <summary>Deletes an invoice line and marks its order line not transferred again.</summary>
    Private Sub 刪除發票明細(row As DataGridViewRow)
        ' Deletes the invoice line by its 流水號.
        SQL銷售系統管理.SQL_銷售發票明細表刪除(row.Cells("流水號").Value.ToString)
        ' Clears the transferred flag on the order line named by 受定流水號, so that line can be added
        ' again.
        SQL銷售系統管理.SQL_受訂明細表轉移標註(row.Cells("受定流水號").Value.ToString, "False", "已轉發票")
    End Sub

    ''' <summary>
    ''' Unlike 刪除發票_bt_Click, this does not check that an invoice is open. It acts only on rows
    ''' whose 選擇 is True.
    ''' </summary>
    Private Sub 刪除明細_bt_Click(sender As Object, e As EventArgs) Handles 刪除明細_bt.Click
        If Not 有權限(4) Then Exit Sub
        For Each row As DataGridViewRow In 清單2_1_dgv.Rows
            If row.Cells("選擇").Value = True Then 刪除發票明細(row)
        Next
        ' The grids are rebound only after the loop, so the rows being looped over are not
        ' disturbed mid-loop.
        Set_天心銷售單()
        Set_天心受訂明細()
        Set_銷售單明細()
    End Sub

    ''' <summary>
    ''' Frees every line of the open invoice, then deletes its header.
    ''' </summary>
    Private Sub 刪除發票_bt_Click(sender As Object, e As EventArgs) Handles 刪除發票_bt.Click
        If Not 有權限(4) OrElse Not 發票已開啟() Then Exit Sub
        For Each row As DataGridViewRow In 清單2_1_dgv.Rows
            刪除發票明細(row)
        Next
        SQL銷售系統管理.SQL_銷售發票控制表刪除(送貨單號_tb.Text)
        送貨單號_tb.Text = ""
        ' 送貨單號_tb has just been cleared, so the later Set_銷售單明細 call loads with an empty number.
        Set_天心銷售單()
        Set_天心受訂明細()
        Set_銷售單()
        Set_銷售單明細()
        下拉清單刷新()
    End Sub

    ''' <summary>
    ''' Deletes the selected order's header and then its lines, both by 訂單號_tb.
    ''' </summary>
    Private Sub 刪除受訂單_bt_Click(sender As Object, e As EventArgs) Handles 刪除受訂單_bt.Click
        If Not 有權限(4) Then Exit Sub
        If 訂單號_tb.Text = "" Then
            MsgBox("請先選擇受訂單!!")
            Exit Sub
        End If
        ' Deletes the order header.
        SQL銷售系統管理.SQL_受訂控制表刪除(訂單號_tb.Text)
        ' Deletes the order's lines by the same order number.
        SQL銷售系統管理.SQL_受訂明細表刪除(訂單號_tb.Text)
        訂單號_tb.Text = ""
        ' 訂單號_tb has just been cleared, so Set_天心受訂明細 then queries with an empty number.
        Set_天心銷售單()
        Set_天心受訂明細()
    End Sub

    ''' <summary>The text of a cell: dates as yyyy/MM/dd, an empty cell as "".</summary>
    Private Function 儲存格(列 As Integer, 欄 As Integer) As String
        ' Reads from xlSheet, so it can only be called while 導入受訂單_bt_Click has a sheet open.
        Dim 值 As Object = xlSheet.Cells(列, 欄).Value
        ' A date cell is turned into the same yyyy/MM/dd text the invoice forms send.
        If TypeOf 值 Is Date Then Return Format(值, "yyyy/MM/dd")
        ' An empty cell has the value Nothing and becomes "".
        Return If(值 Is Nothing OrElse IsDBNull(值), "", 值.ToString)
    End Function

    ''' <summary>
    ''' Imports one customer order from the first sheet of a workbook: row 1 holds the titles, each
    ''' later row one order line, the header fields read from row 2.
    ''' </summary>
    Private Sub 導入受訂單_bt_Click(sender As Object, e As EventArgs) Handles 導入受訂單_bt.Click
        ' Requires edit permission, then asks for an .xls or .xlsx file and quits if the dialog is
        ' cancelled.
        If Not 有權限(5) Then Exit Sub
        開啟檔案.Filter = "Excel|*.xls;*.xlsx"
        開啟檔案.FileName = ""
        If 開啟檔案.ShowDialog() <> DialogResult.OK Then Exit Sub

        ' Starts a new Excel instance for each import and quits it at the end.
        xlApp = New Excel.Application
        Dim 活頁簿 As Excel.Workbook = xlApp.Workbooks.Open(開啟檔案.FileName)
        xlSheet = 活頁簿.Worksheets(1)

        ' The order number in cell (2,1) is checked first. An existing order imports nothing at
        ' all.
        SQL銷售系統管理.SQL_受訂控制表查詢(儲存格(2, 1))
        If dr1.Read() Then
            MsgBox("受訂單號已存在!!")
        Else
            ' The header takes columns 1 to 14 of row 2.
            SQL銷售系統管理.SQL_受訂控制表新增(儲存格(2, 1), 儲存格(2, 2), 儲存格(2, 3), 儲存格(2, 4), 儲存格(2, 5), 儲存格(2, 6), 儲存格(2, 7),
                                         儲存格(2, 8), 儲存格(2, 9), 儲存格(2, 10), 儲存格(2, 11), 儲存格(2, 12), 儲存格(2, 13), 儲存格(2, 14))
            ' Lines start at row 2 as well, so the header row is also the first line. Reading
            ' stops at the first empty column 1. For example, rows 2 to 4 filled and row 5 blank
            ' give three lines. Each line takes its order number from column 1 and its fields from
            ' columns 15 to 23.
            Dim 列 As Integer = 2
            Do While 儲存格(列, 1) <> ""
                ' As with the invoice lines, the detail table is queried before each 下一個流水號()
                ' call.
                SQL銷售系統管理.SQL_受訂明細表查詢()
                SQL銷售系統管理.SQL_受訂明細表新增(下一個流水號(), 儲存格(列, 1), 儲存格(列, 15), 儲存格(列, 16), 儲存格(列, 17), 儲存格(列, 18),
                                             儲存格(列, 19), 儲存格(列, 20), 儲存格(列, 21), 儲存格(列, 22), 儲存格(列, 23))
                列 += 1
            Loop
        End If

        活頁簿.Close()
        ' Quits Excel and drops the references to the sheet and the application.
        xlApp.Quit()
        xlSheet = Nothing
        xlApp = Nothing
        ' Only the order list is reloaded, so the imported order appears there to be clicked.
        Set_天心銷售單()
    End Sub
End Class
