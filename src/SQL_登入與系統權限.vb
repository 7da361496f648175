''' <summary>
''' Builds the SQL for version checks, login permissions, plug-in user upkeep and computer binding.
''' Each routine opens a connection, writes its statement into the shared SQL1 and hands off to a
''' CmdSet_ helper. Callers read results afterwards from shared state such as dr1. String values go
''' in as N'...' Unicode literals after passing through SqlText.
''' </summary>
Module SQL_登入與系統權限
    ''' <summary>
    ''' Doubles each single quote so the value stays inside its quoted literal, e.g. it's becomes
    ''' it''s.
    ''' </summary>
    Private Function SqlText(value As String) As String
        Return Replace(value, "'", "''")
    End Function

    Friend Sub SQL_版本號()
        ConnOpen_SQL()
        ' No WHERE clause, so every row of 版本號管理 is returned.
        SQL1 = "SELECT 系統認證版本號, 系統鎖定 FROM 版本號管理"
        CmdSet_For_dr_SQL()
    End Sub
    Friend Sub SQL_登入驗證(帳號 As String)
        ConnOpen_SQL()
        ' An unknown account returns no rows.
        SQL1 = "SELECT 姓名, 部門, CC01, CC02, CC03, CC04, CC05, CC06, CC07, CC08, CC09, CC10, CC11 
                FROM 使用者權限管理表 WHERE 帳號 = N'" & SqlText(帳號) & "'"
        CmdSet_For_dr_SQL()
    End Sub

    Friend Sub SQL_OD人員表()
        ' Uses ConnOpen rather than ConnOpen_SQL, so this query runs on a different connection
        ' from the rest of the module.
        ConnOpen()
        ' Only active employees linked to a user are listed. The LEFT JOIN keeps employees without
        ' a department, whose 部門 comes back null. Rows sort by department id, then write_date.
        SQL1 = "SELECT   public.hr_employee.id AS 項, public.hr_department.name AS 部門, public.hr_employee.name AS 姓名, public.res_users.login AS 帳號, 
                         public.res_users.create_date AS 建立日期, public.res_users.write_date AS 登入日期
                FROM     public.hr_employee LEFT OUTER JOIN
                         public.res_users ON public.hr_employee.user_id = public.res_users.id  LEFT OUTER JOIN 
                         public.hr_department ON public.hr_employee.department_id = public.hr_department.id
                WHERE    public.hr_employee.active = true AND public.hr_employee.user_id IS NOT NULL
                ORDER BY public.hr_department.id, public.res_users.write_date"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_外掛使用者()
        ConnOpen_SQL()
        SQL1 = "SELECT  部門, 姓名, 帳號, CC01, CC02, CC03, CC04, CC05, CC06, CC07, CC08, CC09, CC10, CC11
                FROM    使用者權限管理表 ORDER BY 部門"
        CmdSet_For_DGV_SQL()
    End Sub

    Friend Sub SQL_可用外掛人員新增(部門 As String, 姓名 As String, 帳號 As String,
                             CC01 As String, CC02 As String, CC03 As String, CC04 As String, CC05 As String,
                             CC06 As String, CC07 As String, CC08 As String, CC09 As String, CC10 As String, CC11 As String )
        ConnOpen_SQL()
        ' Does not check for an existing 帳號; the caller must do that if one row per account is
        ' needed.
        SQL1 = "INSERT INTO 使用者權限管理表  (部門, 姓名, 帳號, CC01, CC02, CC03, CC04, CC05, CC06, CC07, CC08, CC09, CC10, CC11)
                VALUES (N'" & SqlText(部門) & "', N'" & SqlText(姓名) & "', N'" & SqlText(帳號) & "', N'" & SqlText(CC01) & "', N'" & SqlText(CC02) & "', N'" & SqlText(CC03) & "', N'" & SqlText(CC04) & "', N'" & SqlText(CC05) & "', N'" & SqlText(CC06) & "', 
                        N'" & SqlText(CC07) & "', N'" & SqlText(CC08) & "', N'" & SqlText(CC09) & "', N'" & SqlText(CC10) & "', N'" & SqlText(CC11) & "')"
        CmdSet_For_dr_SQL()
    End Sub

    Friend Sub SQL_可用外掛人員修改(部門 As String, 姓名 As String, 帳號 As String,
                                    CC01 As String, CC02 As String, CC03 As String, CC04 As String, CC05 As String,
                                    CC06 As String, CC07 As String, CC08 As String, CC09 As String, CC10 As String, CC11 As String)
        ConnOpen_SQL()
        ' 帳號 is only the match key and is never changed; an unknown account updates nothing.
        SQL1 = "UPDATE 使用者權限管理表 SET 部門 = N'" & SqlText(部門) & "', 姓名 = N'" & SqlText(姓名) & "', CC01 = N'" & SqlText(CC01) & "', CC02 = N'" & SqlText(CC02) & "', CC03 = N'" & SqlText(CC03) & "', 
                                            CC04 = N'" & SqlText(CC04) & "', CC05 = N'" & SqlText(CC05) & "', CC06 = N'" & SqlText(CC06) & "', CC07 = N'" & SqlText(CC07) & "', CC08 = N'" & SqlText(CC08) & "', 
                                            CC09 = N'" & SqlText(CC09) & "', CC10 = N'" & SqlText(CC10) & "', CC11 = N'" & SqlText(CC11) & "'  WHERE 帳號 = N'" & SqlText(帳號) & "'"

        CmdSet_For_dr_SQL()
    End Sub

    Friend Sub SQL_可用外掛人員刪除(帳號 As String)
        ConnOpen_SQL()
        SQL1 = "DELETE 使用者權限管理表  WHERE 帳號 = N'" & SqlText(帳號) & "'"
        CmdSet_For_dr_SQL()
    End Sub

    Friend Sub SQL_電腦綁定(PA2 As String, PA3 As String, PA4 As String)
        ConnOpen_SQL()
        ' Matches on the three disk values only; MAC碼 is returned but plays no part in the match.
        SQL1 = "SELECT MAC碼 FROM 系統綁定電腦資訊 WHERE 硬碟ID = N'" & SqlText(PA2) & "' AND 硬碟序列 = N'" & SqlText(PA3) & "' AND 磁盘型態 = N'" & SqlText(PA4) & "'"
        CmdSet_For_dr_SQL()
    End Sub

    Friend Sub SQL_電腦綁定_寫入(MAC碼 As String, 硬碟ID As String, 硬碟序列 As String, 磁盘型態 As String)
        ConnOpen_SQL()
        ' Stores the MAC alongside the three disk values that SQL_電腦綁定 matches on.
        SQL1 = "INSERT INTO 系統綁定電腦資訊 (MAC碼, 硬碟ID, 硬碟序列, 磁盘型態) VALUES (N'" & SqlText(MAC碼) & "',N'" & SqlText(硬碟ID) & "',N'" & SqlText(硬碟序列) & "',N'" & SqlText(磁盘型態) & "')"
        CmdSet_For_dr_SQL()
    End Sub

End Module
