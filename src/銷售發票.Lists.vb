' Loads four grids on the sales-invoice form from SQL queries and sets up their columns. Each Set_
' routine unbinds its grid, calls a SQL_ routine, fills da1 into a new DataSet, binds the first
' table, and then closes the shared conn. The summary grids 清單1 and 清單2 show only column 0. The
' detail grids 清單1_1 and 清單2_1 take their key from the 訂單號_tb and 送貨單號_tb text boxes and keep
' running totals in labels. Set_銷售單明細 loads 清單3 first, so that blank Description cells can be
' filled by matching 件號 against 對方貨號.
Partial Public Class 銷售發票
    Inherits System.Windows.Forms.Form

    Private Sub Set_天心銷售單()
        Dim ds As DataSet = New DataSet()

        ' Unbinding first lets the grid build its columns again from whatever table the new query
        ' returns.
        Me.清單1_dgv.DataSource = Nothing
        ds.Clear()

        Me.清單1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.清單1_dgv.ColumnHeadersHeight = 25
        Me.清單1_dgv.AllowUserToAddRows = False


        ' The SQL_ call runs before da1.Fill, so Fill uses the command that this call left on da1.
        SQL_天心銷售單("已轉發票")
        da1.Fill(ds)
        Me.清單1_dgv.DataSource = ds.Tables(0)
        conn.Close()

        ' The loop below hides columns 1 to 14 by index, so the query has to return at least 15
        ' columns or Columns(I) throws.
        Me.清單1_dgv.Columns(0).FillWeight = 100
        Me.清單1_dgv.Columns(0).ReadOnly = True

        For I As Integer = 1 To 14
            Me.清單1_dgv.Columns(I).Visible = False
        Next

    End Sub
    ''' <summary>
    ''' This runs for every painted row, yet it scans all rows each time. A 還未完單 cell holding DBNull
    ''' also gives "" from ToString, so those rows turn green too.
    ''' </summary>
    Private Sub 清單1_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 清單1_dgv.RowPostPaint

        For I As Integer = 0 To 清單1_dgv.Rows.Count - 1
            If 清單1_dgv.Rows(I).Cells("還未完單").Value.ToString = "" Then
                清單1_dgv.Rows(I).DefaultCellStyle.BackColor = Color.LightGreen
            End If
        Next

    End Sub
    Private Sub Set_天心受訂明細()
        Dim ds As DataSet = New DataSet()

        Me.清單1_1_dgv.DataSource = Nothing
        ds.Clear()

        Me.清單1_1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.清單1_1_dgv.ColumnHeadersHeight = 40
        Me.清單1_1_dgv.AllowUserToAddRows = False


        ' Fetches the detail lines for the order number typed in 訂單號_tb, with the same "已轉發票"
        ' argument as the summary list.
        SQL_天心銷售單明細(Me.訂單號_tb.Text, "已轉發票")
        da1.Fill(ds)
        Me.清單1_1_dgv.DataSource = ds.Tables(0)
        conn.Close()

        ' Columns 0, 2 and 10 are hidden. Column 1 stays visible because the loop below overwrites
        ' it with a 1-based row number.
        Me.清單1_1_dgv.Columns(0).Visible = False


        Me.清單1_1_dgv.Columns(1).FillWeight = 30
        Me.清單1_1_dgv.Columns(3).FillWeight = 80
        Me.清單1_1_dgv.Columns(5).FillWeight = 40
        Me.清單1_1_dgv.Columns(2).Visible = False
        Me.清單1_1_dgv.Columns(6).FillWeight = 40
        Me.清單1_1_dgv.Columns(7).FillWeight = 40
        Me.清單1_1_dgv.Columns(8).FillWeight = 60
        Me.清單1_1_dgv.Columns(10).Visible = False
        Me.清單1_1_dgv.Columns(11).FillWeight = 40
        Me.清單1_1_dgv.Columns(12).FillWeight = 60
        Me.清單1_1_dgv.Columns(13).FillWeight = 60
        Me.清單1_1_dgv.Columns(9).FillWeight = 60

        Me.清單1_1_dgv.Columns(5).DefaultCellStyle.Format = "#,##0"
        Me.清單1_1_dgv.Columns(7).DefaultCellStyle.Format = "#,##0.00"
        Me.清單1_1_dgv.Columns(8).DefaultCellStyle.Format = "#,##0.00"

        Me.清單1_1_dgv.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.清單1_1_dgv.Columns(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_1_dgv.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_1_dgv.Columns(6).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_1_dgv.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.清單1_1_dgv.Columns(7).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_1_dgv.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.清單1_1_dgv.Columns(8).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

        總數量_lb.Text = "0"
        總金額_lb.Text = "0"

        ' Only columns 0 to 13 are locked, so any column past index 13 stays editable.
        For I As Integer = 0 To 13
            Me.清單1_1_dgv.Columns(I).ReadOnly = True
        Next

        ' The label text carries the running total. Each pass converts it with CDbl, adds the cell
        ' value and writes it back. After the loop, CInt rounds to a whole number using banker's
        ' rounding, so 3.75 becomes 4 and 2.5 becomes 2.
        For I As Integer = 0 To 清單1_1_dgv.Rows.Count - 1

            清單1_1_dgv.Rows(I).Cells(1).Value = I + 1
            清單1_1_dgv.Rows(I).Cells("選擇").Value = False


            ' A DBNull in 已轉 becomes False, so the cell always holds a real Boolean.
            If IsDBNull(清單1_1_dgv.Rows(I).Cells("已轉").Value) Then
                清單1_1_dgv.Rows(I).Cells("已轉").Value = False
            End If

            總數量_lb.Text = CDbl(總數量_lb.Text) + 清單1_1_dgv.Rows(I).Cells("數量").Value
            總金額_lb.Text = CDbl(總金額_lb.Text) + 清單1_1_dgv.Rows(I).Cells("金額").Value

        Next

        總數量_lb.Text = Format(CInt(總數量_lb.Text), "#,##0")
        總金額_lb.Text = Format(CInt(總金額_lb.Text), "#,##0")
    End Sub
    Private Sub Set_銷售單()
        Dim ds As DataSet = New DataSet()

        Me.清單2_dgv.DataSource = Nothing
        ds.Clear()

        Me.清單2_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.清單2_dgv.ColumnHeadersHeight = 25
        Me.清單2_dgv.AllowUserToAddRows = False


        SQL_銷售單()
        da1.Fill(ds)
        Me.清單2_dgv.DataSource = ds.Tables(0)
        conn.Close()

        Me.清單2_dgv.Columns(0).FillWeight = 100
        Me.清單2_dgv.Columns(0).ReadOnly = True

        ' Columns 1 to 16 are hidden by index, so this query needs at least 17 columns.
        For I As Integer = 1 To 16
            Me.清單2_dgv.Columns(I).Visible = False
        Next

    End Sub
    Private Sub Set_銷售單明細()
        ' 清單3 has to be loaded before the loop below, because that loop looks up missing
        ' descriptions in it.
        Call Set_銷售單_描述()


        Dim ds As DataSet = New DataSet()


        Me.清單2_1_dgv.DataSource = Nothing
        ds.Clear()

        Me.清單2_1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.清單2_1_dgv.ColumnHeadersHeight = 25
        Me.清單2_1_dgv.AllowUserToAddRows = False


        ' The detail lines are filtered by the delivery number in 送貨單號_tb.
        SQL_銷售單明細(Me.送貨單號_tb.Text)
        da1.Fill(ds)
        Me.清單2_1_dgv.DataSource = ds.Tables(0)
        conn.Close()

        Me.清單2_1_dgv.Columns(0).FillWeight = 25
        Me.清單2_1_dgv.Columns(3).FillWeight = 65

        Me.清單2_1_dgv.Columns(5).FillWeight = 50
        Me.清單2_1_dgv.Columns(1).FillWeight = 80
        Me.清單2_1_dgv.Columns(6).FillWeight = 40

        Me.清單2_1_dgv.Columns(7).FillWeight = 60
        Me.清單2_1_dgv.Columns(8).Visible = False
        Me.清單2_1_dgv.Columns(2).FillWeight = 110
        Me.清單2_1_dgv.Columns(9).Visible = False
        Me.清單2_1_dgv.Columns(10).Visible = False
        Me.清單2_1_dgv.Columns(4).FillWeight = 65
        Me.清單2_1_dgv.Columns("件號").Visible = False

        Me.清單2_1_dgv.Columns(7).DefaultCellStyle.Format = "#,##0"
        Me.清單2_1_dgv.Columns(6).DefaultCellStyle.Format = "#,##0.00"
        Me.清單2_1_dgv.Columns(5).DefaultCellStyle.Format = "#,##0"

        Me.清單2_1_dgv.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.清單2_1_dgv.Columns(7).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單2_1_dgv.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.清單2_1_dgv.Columns(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單2_1_dgv.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.清單2_1_dgv.Columns(6).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' With EditOnEnter, clicking a cell in an unlocked column starts editing at once. Those
        ' columns are column 2 and any column past index 8.
        Me.清單2_1_dgv.EditMode = DataGridViewEditMode.EditOnEnter

        Me.總數量a_lb.Text = "0"
        Me.總金額a_lb.Text = "0"

        ' Columns 0 to 8 are locked first, and then column 2 alone is reopened for editing.
        For I As Integer = 0 To 8
            Me.清單2_1_dgv.Columns(I).ReadOnly = True
        Next
        Me.清單2_1_dgv.Columns(2).ReadOnly = False

        For I As Integer = 0 To 清單2_1_dgv.Rows.Count - 1

            ' Column 0 is overwritten with a 1-based line number, whatever the query put there.
            Me.清單2_1_dgv.Rows(I).Cells(0).Value = I + 1
            Me.清單2_1_dgv.Rows(I).Cells("選擇").Value = False
            ' This uses the same text-held running total as 總數量_lb above; the total is rounded to a
            ' whole number only once, after the loop.
            Me.總數量a_lb.Text = CDbl(Me.總數量a_lb.Text) + Me.清單2_1_dgv.Rows(I).Cells("Quantity").Value
            Me.總金額a_lb.Text = CDbl(Me.總金額a_lb.Text) + Me.清單2_1_dgv.Rows(I).Cells("Amount").Value

            ' A row whose Description is blank but whose 件號 is set gets a linear scan of 清單3. The
            ' first row whose 對方貨號 equals 件號 supplies 描述. Because And is used rather than AndAlso,
            ' both ToString calls always run.
            If Me.清單2_1_dgv.Rows(I).Cells("Description").Value.ToString = "" And Me.清單2_1_dgv.Rows(I).Cells("件號").Value.ToString <> "" Then
                Dim 找到描述 As Boolean = False
                For J As Integer = 0 To Me.清單3_dgv.Rows.Count - 1
                    If Me.清單2_1_dgv.Rows(I).Cells("件號").Value.ToString = Me.清單3_dgv.Rows(J).Cells("對方貨號").Value.ToString Then
                        Me.清單2_1_dgv.Rows(I).Cells("Description").Value = Me.清單3_dgv.Rows(J).Cells("描述").Value.ToString
                        找到描述 = True
                        Exit For
                    End If
                Next
                ' When no row matches, the part number is shown in brackets instead, so 件號 "A12"
                ' becomes "[A12]".
                If 找到描述 = False Then
                    Me.清單2_1_dgv.Rows(I).Cells("Description").Value = "[" & Me.清單2_1_dgv.Rows(I).Cells("件號").Value.ToString & "]"
                End If


            End If

        Next
        ' This is the only rounding step; the running sums above keep their fractions.
        Me.總數量a_lb.Text = Format(CInt(Me.總數量a_lb.Text), "#,##0")
        Me.總金額a_lb.Text = Format(CInt(Me.總金額a_lb.Text), "#,##0")

        Call 大寫轉換()

        ' 總數量b_lb repeats the quantity total, parsed back from the already formatted text in
        ' 總數量a_lb.
        Me.總數量b_lb.Text = Format(CInt(Me.總數量a_lb.Text), "#,##0")
    End Sub
    ''' <summary>
    ''' Loads 清單3 with no filter argument and leaves its columns as they are. Its rows serve as the
    ''' description lookup table for Set_銷售單明細.
    ''' </summary>
    Private Sub Set_銷售單_描述()

        Dim ds As DataSet = New DataSet()
        Me.清單3_dgv.DataSource = Nothing
        ds.Clear()
        Me.清單3_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.清單3_dgv.ColumnHeadersHeight = 25
        Me.清單3_dgv.AllowUserToAddRows = False

        SQL_銷售單明細_描述()
        da1.Fill(ds)
        Me.清單3_dgv.DataSource = ds.Tables(0)
        conn.Close()

    End Sub
End Class
