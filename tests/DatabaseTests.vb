Imports System.Data

Public Class DatabaseTests
    Private Shared Function AddOnUsers() As DataTable
        SQL_外掛使用者()
        Dim table As New DataTable
        da1.Fill(table)
        Return table
    End Function

    <Fact>
    Sub VersionRowIsRead()
        SQL_登入與系統權限.SQL_版本號()
        Assert.True(dr1.Read())
        Assert.Equal(版本, dr1("系統認證版本號").ToString)
        Assert.False(CBool(dr1("系統鎖定")))
    End Sub

    <Fact>
    Sub AddOnUserIsAddedModifiedAndDeleted()
        SQL_可用外掛人員新增("業務部", "王小美", "db-user", True, False, True, False, False, False, False, False, False, False, True)
        Dim row As DataRow = AddOnUsers().Select("帳號 = 'db-user'").Single()
        Assert.Equal({True, False, True, True}, {row("CC01"), row("CC02"), row("CC03"), row("CC11")})
        SQL_可用外掛人員修改("管理部", "王美", "db-user", False, True, True, False, False, False, False, False, False, False, False)
        row = AddOnUsers().Select("帳號 = 'db-user'").Single()
        Assert.Equal({"管理部", "王美"}, {row("部門"), row("姓名")})
        Assert.Equal({False, True, False}, {row("CC01"), row("CC02"), row("CC11")})
        SQL_可用外掛人員刪除("db-user")
        Assert.Empty(AddOnUsers().Select("帳號 = 'db-user'"))
    End Sub

    <Fact>
    Sub OrderStaysOpenWhileALineIsNotTransferred()
        SQL_受訂控制表新增("DB-ORDER", "2026/12/01", "2026/12/20", "C01", "客戶", "", "", "", "", "", "", "", "USD", "30")
        SQL_受訂明細表新增("DB-1", "DB-ORDER", "P1", "品", "2", "PCS", "5", "10", "", "", "")
        SQL_受訂明細表新增("DB-2", "DB-ORDER", "P2", "品", "1", "PCS", "5", "5", "", "", "")
        Dim open = Function()
                       SQL_天心銷售單("已轉發票")
                       Dim table As New DataTable
                       da1.Fill(table)
                       Return Not IsDBNull(table.Select("受訂單號 = 'DB-ORDER'").Single()("還未完單"))
                   End Function
        Assert.True(open())
        SQL_受訂明細表轉移標註("DB-1", "True", "已轉發票")
        Assert.True(open())
        SQL_受訂明細表轉移標註("DB-2", "True", "已轉發票")
        Assert.False(open())
        SQL_受訂控制表刪除("DB-ORDER")
        SQL_受訂明細表刪除("DB-ORDER")
    End Sub

    <Fact>
    Sub OdooEmployeesAreTheActiveOnesWithAUser()
        SQL_OD人員表()
        Dim table As New DataTable
        da.Fill(table)
        conn.Close()
        Assert.Equal({"amy", "bob", "carol"}, table.Rows.Cast(Of DataRow).Select(Function(r) r("帳號").ToString).OrderBy(Function(s) s))
    End Sub

    <Fact>
    Sub RefusedStatementRaisesAnError()
        Assert.Throws(Of SqlClient.SqlException)(Sub() SQL_銷售發票控制表新增("DB-BAD", "", "", "not a date", "", "", "", "", "", "", "", "", "", "", "0", "", ""))
    End Sub
End Class
