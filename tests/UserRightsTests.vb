''' <summary>
''' Checks the 系統使用者管理 form, which lists people in 清單1 and add-on users with eleven right flags in
''' 清單2. A click on a row in either grid fills the department, name and account fields and the
''' eleven boxes, and the buttons add, modify or delete add-on users from those fields.
''' </summary>
Public Class UserRightsTests
    ''' <summary>
    ''' Reads the eleven boxes in the order of the flags passed to SQL_可用外掛人員新增, so the arrays
    ''' compare one to one.
    ''' </summary>
    Private Shared Function Boxes(form As 系統使用者管理) As Boolean()
        Return {form.CheckBox1, form.CheckBox2, form.CheckBox3, form.CheckBox4, form.CheckBox5, form.CheckBox6,
                form.CheckBox7, form.CheckBox8, form.CheckBox9, form.CheckBox10, form.CheckBox11}.Select(Function(b) b.Checked).ToArray()
    End Function

    <Fact>
    Sub ListsLoadAndClicksFillTheFieldsAndBoxes()
        ' Removes bob first so the insert below cannot meet a row left by an earlier run.
        SQL_可用外掛人員刪除("bob")
        SQL_可用外掛人員新增("業務部", "李大同", "bob", False, True, True, False, False, False, False, False, False, False, True)
        Using form As 系統使用者管理 = Opened(Of 系統使用者管理)(1)
            Assert.Equal({"1", "2", "3"}, form.清單1_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value.ToString))
            ' Sorted because the test checks the set of accounts, not their order in the grid.
            Assert.Equal({"amy", "bob", "carol"}, form.清單1_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("帳號").Value.ToString).OrderBy(Function(s) s))
            Dim bob As Integer = RowOf(form.清單2_dgv, "帳號", "bob")

            ClickCell(form.清單1_dgv, 1, RowOf(form.清單1_dgv, "帳號", "bob"))
            Assert.Equal({"業務部", "李大同", "bob"}, {form.部門_tb.Text, form.姓名_tb.Text, form.帳號_tb.Text})
            Assert.Equal({False, True, True, False, False, False, False, False, False, False, True}, Boxes(form))
            ClickCell(form.清單1_dgv, 1, RowOf(form.清單1_dgv, "帳號", "amy"))
            Assert.Equal({"業務部", "王小美", "amy"}, {form.部門_tb.Text, form.姓名_tb.Text, form.帳號_tb.Text})
            ' Picking amy must clear every box that bob's row had set.
            Assert.DoesNotContain(True, Boxes(form))

            ClickCell(form.清單2_dgv, 0, bob)
            Assert.Equal("bob", form.帳號_tb.Text)
            Assert.True(form.CheckBox11.Checked)
            ' Header clicks on either grid leave the fields as the last row set them.
            ClickCell(form.清單2_dgv, 0, -1)
            ClickCell(form.清單1_dgv, 0, -1)
            Assert.Equal("bob", form.帳號_tb.Text)
        End Using
        SQL_可用外掛人員刪除("bob")
    End Sub

    <Fact>
    Sub AddOnUserIsAddedModifiedAndDeletedThroughTheButtons()
        Using form As 系統使用者管理 = Opened(Of 系統使用者管理)(1)
            form.帳號_tb.Text = ""
            ' With an empty account, each button stops at its message instead of writing.
            Assert.Equal({"沒有資料，請先在ODOO的資料表裡面選擇要加入啟用外掛的人員!!"}, Messages(Sub() form.新增_bt.PerformClick()))
            Assert.Equal({"沒有資料，請先在外掛系統資料表中選擇人員!!"}, Messages(Sub() form.修改_bt.PerformClick()))
            Assert.Equal({"沒有資料，請先在外掛系統資料表中選擇人員!!"}, Messages(Sub() form.刪除_bt.PerformClick()))

            ClickCell(form.清單1_dgv, 1, RowOf(form.清單1_dgv, "帳號", "carol"))
            form.CheckBox3.Checked = True
            ' The fields filled from carol's 清單1 row, plus CheckBox3, become a new 清單2 row with
            ' CC03 True and CC04 False.
            form.新增_bt.PerformClick()
            Dim carol = Function() form.清單2_dgv.Rows(RowOf(form.清單2_dgv, "帳號", "carol"))
            Assert.Equal({"管理部", "陳雅文", "True", "False"}, {carol().Cells(0).Value.ToString, carol().Cells(1).Value.ToString, carol().Cells("CC03").Value.ToString, carol().Cells("CC04").Value.ToString})
            form.CheckBox4.Checked = True
            form.姓名_tb.Text = "陳雅"
            ' Modify writes the edited name and the newly checked box to carol's row.
            form.修改_bt.PerformClick()
            Assert.Equal({"陳雅", "True"}, {carol().Cells(1).Value.ToString, carol().Cells("CC04").Value.ToString})
            form.刪除_bt.PerformClick()
            Assert.Empty(form.清單2_dgv.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Cells("帳號").Value.ToString = "carol"))
        End Using
    End Sub
End Class
