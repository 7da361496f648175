' Shows a list of sales orders and, for the one clicked, its header fields and line items, laid
' out as a packing list with Chinese or English labels. On Shown, Set_銷售單 fills the upper grid and
' 下拉清單刷新 fills the combo boxes. A cell click copies that order into the header controls and calls
' Set_銷售單明細, which loads the items for the delivery number just copied, numbers them and sums
' quantity and amount. Each load calls a SQL銷售系統管理 method first and then reads the shared da1 or
' dr1, so that call order must be kept. The 選擇 column is toggled on mouse-up and drives row
' colouring, and 首次進入 keeps the language handler idle during Load.
Partial Public Class 裝箱單
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebinds the order grid from a fresh DataSet each time; only column 0 stays visible.
    ''' </summary>
    Private Sub Set_銷售單()
        Dim ds As New DataSet

        '清除預設選項
        清單2_dgv.DataSource = Nothing
        ds.Clear()

        '設定列高
        清單2_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        清單2_dgv.ColumnHeadersHeight = 25

        '禁止在datadgridview中手動新增行
        清單2_dgv.AllowUserToAddRows = False

        ' Must run before da1.Fill, which reads whatever query this call leaves in da1; conn is
        ' closed only after the fill.
        SQL銷售系統管理.SQL_銷售單()
        da1.Fill(ds)
        清單2_dgv.DataSource = ds.Tables(0)
        conn.Close()

        '設定欄位寬度
        清單2_dgv.Columns(0).FillWeight = 100

        '設定欄位是否可修改
        清單2_dgv.Columns(0).ReadOnly = True

        ' Columns 1 to 16 stay bound but hidden so the click handler can still read them by name;
        ' the result must have at least 17 columns or this loop throws.
        For i = 1 To 16
            清單2_dgv.Columns(i).Visible = False
        Next

    End Sub

    ''' <summary>
    ''' Loads the line items for 送貨單號_tb, sizes and formats the columns, and leaves only column 2
    ''' editable. It then totals quantity and amount, using the labels themselves as running sums
    ''' through CDbl. The final CInt rounds those sums: quantities 2 and 3.5 give "5.5", which shows
    ''' as 6, and CInt rounds halves to even, so 4.5 would show as 4.
    ''' </summary>
    Private Sub Set_銷售單明細()
        Dim ds As New DataSet

        '清除預設選項
        清單2_1_dgv.DataSource = Nothing
        ds.Clear()

        '設定列高
        清單2_1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        清單2_1_dgv.ColumnHeadersHeight = 25

        '禁止在datadgridview中手動新增行
        清單2_1_dgv.AllowUserToAddRows = False

        ' The filter value comes from 送貨單號_tb, which the order-grid click sets just before calling
        ' this method.
        SQL銷售系統管理.SQL_銷售單明細(送貨單號_tb.Text)
        da1.Fill(ds)
        清單2_1_dgv.DataSource = ds.Tables(0)
        conn.Close()

        '設定欄位寬度
        清單2_1_dgv.Columns(0).FillWeight = 25
        清單2_1_dgv.Columns(3).FillWeight = 65
        清單2_1_dgv.Columns(5).FillWeight = 50
        清單2_1_dgv.Columns(1).FillWeight = 80
        清單2_1_dgv.Columns(6).FillWeight = 40
        清單2_1_dgv.Columns(7).FillWeight = 60

        清單2_1_dgv.Columns(8).Visible = False
        清單2_1_dgv.Columns(2).FillWeight = 110
        清單2_1_dgv.Columns(9).Visible = False
        清單2_1_dgv.Columns(10).Visible = False
        清單2_1_dgv.Columns(4).FillWeight = 65
        清單2_1_dgv.Columns("件號").Visible = False


        '格式
        清單2_1_dgv.Columns(7).DefaultCellStyle.Format = "#,##0"
        清單2_1_dgv.Columns(6).DefaultCellStyle.Format = "#,##0.00"
        清單2_1_dgv.Columns(5).DefaultCellStyle.Format = "#,##0"
        '數字靠右
        清單2_1_dgv.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        清單2_1_dgv.Columns(7).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_1_dgv.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        清單2_1_dgv.Columns(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_1_dgv.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        清單2_1_dgv.Columns(6).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter


        清單2_1_dgv.EditMode = DataGridViewEditMode.EditOnEnter

        總數量a_lb.Text = "0"
        總金額a_lb.Text = "0"

        '設定欄位是否可修改
        For i = 0 To 8
            清單2_1_dgv.Columns(i).ReadOnly = True
        Next

        清單2_1_dgv.Columns(2).ReadOnly = False

        ' Overwrites column 0 with a 1-based row number and resets every 選擇 flag to False, so a
        ' reload clears earlier selections.
        For i = 0 To 清單2_1_dgv.Rows.Count - 1
            '編號
            清單2_1_dgv.Rows(i).Cells(0).Value = i + 1
            '選擇
            清單2_1_dgv.Rows(i).Cells("選擇").Value = False
            '計算數量總數
            總數量a_lb.Text = CDbl(總數量a_lb.Text) + 清單2_1_dgv.Rows(i).Cells("Quantity").Value
            總金額a_lb.Text = CDbl(總金額a_lb.Text) + 清單2_1_dgv.Rows(i).Cells("Amount").Value

            ' DBNull.ToString returns an empty string, so a null Description counts as empty; for
            ' example, an empty Description with 件號 "A12" is shown as "[A12]".
            If 清單2_1_dgv.Rows(i).Cells("Description").Value.ToString = "" And 清單2_1_dgv.Rows(i).Cells("件號").Value.ToString <> "" Then
                清單2_1_dgv.Rows(i).Cells("Description").Value = "[" + 清單2_1_dgv.Rows(i).Cells("件號").Value.ToString + "]"
            End If

        Next

        總數量a_lb.Text = Format(CInt(總數量a_lb.Text), "#,##0")
        總金額a_lb.Text = Format(CInt(總金額a_lb.Text), "#,##0")

        大寫轉換()

        '總數
        總數量b_lb.Text = Format(CInt(總數量a_lb.Text), "#,##0")
    End Sub

    ''' <summary>
    ''' A header click has row index -1 and has no row to read.
    ''' </summary>
    Private Sub 清單2_dgv_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 清單2_dgv.CellClick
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

        ' Runs last so the detail query sees the delivery number copied above.
        Set_銷售單明細()


    End Sub

    ''' <summary>
    ''' Flips 選擇 on the row of the first selected cell; the RowPostPaint handler then colours the
    ''' row.
    ''' </summary>
    Private Sub 清單2_1_dgv_MouseUp(sender As Object, e As MouseEventArgs) Handles 清單2_1_dgv.MouseUp
        If 清單2_1_dgv.SelectedCells.Count = 0 Then Exit Sub

        Dim scol As Integer = 清單2_1_dgv.SelectedCells(0).ColumnIndex
        Dim srow As Integer = 清單2_1_dgv.SelectedCells(0).RowIndex

        ' Column 2 is the only editable column, so a click there is left for editing and doesn't
        ' toggle the row.
        If scol = 2 Then Exit Sub

        '設定行選擇
        If 清單2_1_dgv.Rows(srow).Cells("選擇").Value = False Then
            清單2_1_dgv.Rows(srow).Cells("選擇").Value = True
        Else
            清單2_1_dgv.Rows(srow).Cells("選擇").Value = False
        End If

    End Sub

    ''' <summary>
    ''' Repaints every row's colour from its 選擇 flag, LightGreen when True and White otherwise, each
    ''' time any row finishes painting.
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

    Private Sub 語言_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 語言_cb.SelectedIndexChanged
        ' Load sets SelectedIndex to 0 while this flag is True, so the labels keep their designer
        ' text until the user changes the language.
        If 首次進入 = True Then Exit Sub
        ' Only the exact text "中文" selects Chinese; any other choice gets the English labels.
        If 語言_cb.Text = "中文" Then
            出貨備註_lb.Text = "出貨備註 :"
            總數量1_lb.Text = "總數量 :"
            總金額1_lb.Text = "總金額 :"
            公司名稱_lb.Text = "範例公司"

            送貨單號_lb.Text = "送貨單號 :"
            出貨日期_lb.Text = "出貨日期 :"
            地址_lb.Text = "範例市範例路1號 " + vbCrLf + _
            "郵遞區號 : 000000 " + vbCrLf + _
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
            地址_lb.Text = "NO. 1, EXAMPLE RD., EXAMPLE DISTRICT, " + vbCrLf + _
            "EXAMPLE CITY " + vbCrLf + _
            "000000 " + vbCrLf + _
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
    ''' Both combo boxes are filled row by row from the same query in 下拉清單刷新, so equal indexes match
    ''' a customer name to its details.
    ''' </summary>
    Private Sub 客戶名稱_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 客戶名稱_cb.SelectedIndexChanged
        客戶資訊_cb.SelectedIndex = 客戶名稱_cb.SelectedIndex
        客戶資訊_tb.Text = 客戶資訊_cb.Text
    End Sub

    ''' <summary>
    ''' Each block issues one query through SQL銷售系統管理 and then drains dr1 into a cleared combo box.
    ''' The next query must not start until dr1 has been read to the end.
    ''' </summary>
    Private Sub 下拉清單刷新()
        SQL銷售系統管理.SQL_銷售_客戶名稱()
        客戶名稱_cb.Items.Clear()
        客戶資訊_cb.Items.Clear()
        ' Reads until Read returns False; both lists get one entry per row, which keeps their
        ' indexes aligned.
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
    ''' Sets defaults with 首次進入 True so that setting the language index doesn't trigger a relabel;
    ''' data loading is left to Shown.
    ''' </summary>
    Private Sub 裝箱單_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Opens the form inside the application's MDI parent window.
        Me.MdiParent = HT_ERP_SELLINGPI
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True
        首次進入 = True

        開單人員_tb.Text = gUserName

        語言_cb.SelectedIndex = 0
        送貨單號_tb.ReadOnly = True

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
    ''' The grids and lists are filled here, after Load has finished, with the order list loaded
    ''' before the combo boxes.
    ''' </summary>
    Private Sub 裝箱單_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Set_銷售單()
        下拉清單刷新()

    End Sub

End Class
