''' <summary>
''' Manages which people may use the add-on system and which of its eleven options each one has. It
''' fills two grids, a source list of people (清單1) and the add-on user list (清單2), on load and on
''' reload. Clicking a row copies department, name and account into the text boxes and sets
''' CheckBox1 to CheckBox11. A click in 清單1 finds the account in 清單2 through 查詢DGV中的關鍵字 and
''' lastFoundRowIndex. The add, modify and delete buttons pass those fields to SQL routines and then
''' reload both grids.
''' </summary>
Public Class 系統使用者管理
    ''' <summary>
    ''' 設定DGV人員表
    ''' </summary>
    Private Sub Set_OD人員表()
        ' A new DataSet is made on each call, and DataSource is cleared before binding, so a
        ' reload shows only the newly fetched rows and never adds them to the old ones.
        Dim ds As New DataSet
        清單1_dgv.DataSource = Nothing
        ds.Clear()
        清單1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        清單1_dgv.ColumnHeadersHeight = 40
        清單1_dgv.AllowUserToAddRows = False
        Call SQL_OD人員表()
        da.Fill(ds)
        清單1_dgv.DataSource = ds.Tables(0)
        conn.Close()
        清單1_dgv.Columns(0).FillWeight = 30
        清單1_dgv.Columns(1).FillWeight = 60
        清單1_dgv.Columns(2).FillWeight = 60
        清單1_dgv.Columns(3).FillWeight = 60
        ' Column 0 is overwritten with a 1-based row number, so whatever the query put there is
        ' replaced, and the third row shows 3.
        Dim i As Integer
        For i = 0 To 清單1_dgv.Rows.Count - 1 '自動輸入流水號
            清單1_dgv.Rows(i).Cells(0).Value = i + 1
        Next
    End Sub
    ''' <summary>
    ''' 設定外掛人員表
    ''' </summary>
    Private Sub Set_外掛人員表()
        Dim ds As New DataSet
        清單2_dgv.DataSource = Nothing
        ds.Clear()
        清單2_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        清單2_dgv.ColumnHeadersHeight = 40
        清單2_dgv.AllowUserToAddRows = False
        Call SQL_外掛使用者()
        da1.Fill(ds)
        清單2_dgv.DataSource = ds.Tables(0)
        conn1.Close()
        清單2_dgv.Columns(1).FillWeight = 60
        清單2_dgv.Columns(2).FillWeight = 60
        清單2_dgv.Columns(0).FillWeight = 60
        Dim i As Integer
        ' Columns 3 to 13 hold the eleven flags read by index into CheckBox1 to CheckBox11, so
        ' only columns 0 to 2 stay visible. The table must keep at least 14 columns in this order.
        For i = 3 To 13
            清單2_dgv.Columns(i).Visible = False
        Next
    End Sub
    ''' <summary>
    ''' 開啟表單設定
    ''' </summary>
    Private Sub 系統使用者管理_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = HT_ERP_SELLINGPI
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True

        ' Both grids load here because a click in 清單1 searches 清單2.
        Call Set_OD人員表()
        Call Set_外掛人員表()

    End Sub
    ''' <summary>
    ''' 第2欄的值與下一筆不同時，在兩筆之間畫藍色分隔線
    ''' </summary>
    Private Sub 清單1_dgv_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles 清單1_dgv.RowPostPaint
        ' The last row has no next row to compare with, so no line is drawn under it, and this
        ' also keeps the index below from going past the end.
        If e.RowIndex = 清單1_dgv.Rows.Count - 1 Then Exit Sub
        ' Column 1 is the department column, copied into 部門_tb on click. With departments A, A, B,
        ' the line falls under the second row, so each department forms a group.
        If 清單1_dgv.Item(1, e.RowIndex).Value.ToString <> 清單1_dgv.Item(1, e.RowIndex + 1).Value.ToString Then
            Dim x1, x2, y As Integer
            ' The line starts after the row header, if it is shown, and its length is the total
            ' visible column width less the scroll offset. Example: a header 40 wide, 300 of
            ' columns and a scroll of 50 draw from 40 to 290 on the row's bottom pixel.
            x1 = IIf(清單1_dgv.RowHeadersVisible, 清單1_dgv.RowHeadersWidth, 0)
            y = e.RowBounds.Top + e.RowBounds.Height - 1
            x2 = x1 + 清單1_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 清單1_dgv.HorizontalScrollingOffset
            Using pen As New Pen(Color.Blue, 2)
                e.Graphics.DrawLine(pen, x1, y, x2, y)
            End Using
        Else

        End If
    End Sub
    ''' <summary>
    ''' Same drawing as for 清單1, but grouped on column 0, which is the department in this grid.
    ''' </summary>
    Private Sub 清單2_dgv_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles 清單2_dgv.RowPostPaint
        If e.RowIndex = 清單2_dgv.Rows.Count - 1 Then Exit Sub
        If 清單2_dgv.Item(0, e.RowIndex).Value.ToString <> 清單2_dgv.Item(0, e.RowIndex + 1).Value.ToString Then
            Dim x1, x2, y As Integer
            x1 = IIf(清單2_dgv.RowHeadersVisible, 清單2_dgv.RowHeadersWidth, 0)
            y = e.RowBounds.Top + e.RowBounds.Height - 1
            x2 = x1 + 清單2_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 清單2_dgv.HorizontalScrollingOffset
            Using pen As New Pen(Color.Blue, 2)
                e.Graphics.DrawLine(pen, x1, y, x2, y)
            End Using
        Else

        End If
    End Sub
    ''' <summary>
    ''' 點選清單1時，將資料傳至部門、姓名、帳號，並在清單2中查詢該帳號，依查到的資料設定CheckBox
    ''' </summary>
    Private Sub 清單1_dgv_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 清單1_dgv.CellClick
        ' A header click has RowIndex -1 and has no data row to read.
        If e.RowIndex = -1 Then Exit Sub
        部門_tb.Text = 清單1_dgv.Rows(e.RowIndex).Cells(1).Value.ToString
        姓名_tb.Text = 清單1_dgv.Rows(e.RowIndex).Cells(2).Value.ToString
        帳號_tb.Text = 清單1_dgv.Rows(e.RowIndex).Cells(3).Value.ToString
        ' When 清單2 is empty, the checkboxes keep whatever they showed before.
        If 清單2_dgv.Rows.Count > 0 Then
            ' Both are reset so a match from an earlier click is not reused. After the search, a
            ' value other than -1 is taken as the matching row in 清單2.
            lastFoundRowIndex = -1
            lastFoundColIndex = -1
            查詢DGV中的關鍵字(清單2_dgv, 帳號_tb)
            If lastFoundRowIndex <> -1 Then
                ' Cells 3 to 13 map one to one, in order, onto CheckBox1 to CheckBox11.
                CheckBox1.Checked = 清單2_dgv.Rows(lastFoundRowIndex).Cells(3).Value
                CheckBox2.Checked = 清單2_dgv.Rows(lastFoundRowIndex).Cells(4).Value
                CheckBox3.Checked = 清單2_dgv.Rows(lastFoundRowIndex).Cells(5).Value
                CheckBox4.Checked = 清單2_dgv.Rows(lastFoundRowIndex).Cells(6).Value
                CheckBox5.Checked = 清單2_dgv.Rows(lastFoundRowIndex).Cells(7).Value
                CheckBox6.Checked = 清單2_dgv.Rows(lastFoundRowIndex).Cells(8).Value
                CheckBox7.Checked = 清單2_dgv.Rows(lastFoundRowIndex).Cells(9).Value
                CheckBox8.Checked = 清單2_dgv.Rows(lastFoundRowIndex).Cells(10).Value
                CheckBox9.Checked = 清單2_dgv.Rows(lastFoundRowIndex).Cells(11).Value
                CheckBox10.Checked = 清單2_dgv.Rows(lastFoundRowIndex).Cells(12).Value
                CheckBox11.Checked = 清單2_dgv.Rows(lastFoundRowIndex).Cells(13).Value
            Else
                ' A person not yet in 清單2 starts with every option unchecked, ready for the add
                ' button.
                CheckBox1.Checked = False
                CheckBox2.Checked = False
                CheckBox3.Checked = False
                CheckBox4.Checked = False
                CheckBox5.Checked = False
                CheckBox6.Checked = False
                CheckBox7.Checked = False
                CheckBox8.Checked = False
                CheckBox9.Checked = False
                CheckBox10.Checked = False
                CheckBox11.Checked = False
            End If
        End If

    End Sub
    ''' <summary>
    ''' 點選清單2時，將資料分別傳至部門、姓名、帳號，並將CheckBox壓起來
    ''' </summary>
    Private Sub 清單2_dgv_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 清單2_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        部門_tb.Text = 清單2_dgv.Rows(e.RowIndex).Cells(0).Value.ToString
        姓名_tb.Text = 清單2_dgv.Rows(e.RowIndex).Cells(1).Value.ToString
        帳號_tb.Text = 清單2_dgv.Rows(e.RowIndex).Cells(2).Value.ToString
        ' The clicked row already holds the flags, so no search is needed here.
        CheckBox1.Checked = 清單2_dgv.Rows(e.RowIndex).Cells(3).Value
        CheckBox2.Checked = 清單2_dgv.Rows(e.RowIndex).Cells(4).Value
        CheckBox3.Checked = 清單2_dgv.Rows(e.RowIndex).Cells(5).Value
        CheckBox4.Checked = 清單2_dgv.Rows(e.RowIndex).Cells(6).Value
        CheckBox5.Checked = 清單2_dgv.Rows(e.RowIndex).Cells(7).Value
        CheckBox6.Checked = 清單2_dgv.Rows(e.RowIndex).Cells(8).Value
        CheckBox7.Checked = 清單2_dgv.Rows(e.RowIndex).Cells(9).Value
        CheckBox8.Checked = 清單2_dgv.Rows(e.RowIndex).Cells(10).Value
        CheckBox9.Checked = 清單2_dgv.Rows(e.RowIndex).Cells(11).Value
        CheckBox10.Checked = 清單2_dgv.Rows(e.RowIndex).Cells(12).Value
        CheckBox11.Checked = 清單2_dgv.Rows(e.RowIndex).Cells(13).Value
    End Sub
    ''' <summary>
    ''' 重新讀取，重新設定DGV
    ''' </summary>
    Private Sub 重新讀取_bt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 重新讀取_bt.Click
        Call Set_OD人員表()
        Call Set_外掛人員表()
    End Sub
    ''' <summary>
    ''' 新增按鈕，執行使用者新增副程式
    ''' </summary>
    Private Sub 新增_bt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 新增_bt.Click
        ' The account is the required field. It is empty until a row is clicked or text is typed.
        If 帳號_tb.Text = "" Then
            MsgBox("沒有資料，請先在ODOO的資料表裡面選擇要加入啟用外掛的人員!!")
        Else
            ' The eleven states go in checkbox order, matching cells 3 to 13. The reload
            ' afterwards shows the new user in 清單2.
            Call SQL_可用外掛人員新增(部門_tb.Text, 姓名_tb.Text, 帳號_tb.Text, CheckBox1.Checked, CheckBox2.Checked, CheckBox3.Checked, CheckBox4.Checked, CheckBox5.Checked, CheckBox6.Checked, CheckBox7.Checked, CheckBox8.Checked, CheckBox9.Checked, CheckBox10.Checked, CheckBox11.Checked)
            重新讀取_bt.PerformClick()
        End If
    End Sub
    ''' <summary>
    ''' 修改按鈕，執行修改副程式
    ''' </summary>
    Private Sub 修改_bt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改_bt.Click
        If 帳號_tb.Text = "" Then
            MsgBox("沒有資料，請先在外掛系統資料表中選擇人員!!")
        Else
            ' Same arguments and order as adding, taken from the row last loaded into the fields.
            Call SQL_可用外掛人員修改(部門_tb.Text, 姓名_tb.Text, 帳號_tb.Text, CheckBox1.Checked, CheckBox2.Checked, CheckBox3.Checked, CheckBox4.Checked, CheckBox5.Checked, CheckBox6.Checked, CheckBox7.Checked, CheckBox8.Checked, CheckBox9.Checked, CheckBox10.Checked, CheckBox11.Checked)
            重新讀取_bt.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' 刪除按鈕，執行刪除副程式
    ''' </summary>
    Private Sub 刪除_bt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刪除_bt.Click
        If 帳號_tb.Text = "" Then
            MsgBox("沒有資料，請先在外掛系統資料表中選擇人員!!")
        Else
            ' Only the account is passed; the department, name and checkbox values play no part in
            ' the delete.
            Call SQL_可用外掛人員刪除(帳號_tb.Text)
            重新讀取_bt.PerformClick()
        End If
    End Sub

End Class
