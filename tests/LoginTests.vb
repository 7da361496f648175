Public Class LoginTests
    Private Shared Function ShownLogin() As 登入
        RegisterComputer()
        Dim form As New 登入
        Messages(Sub() form.Show())
        Return form
    End Function

    <Fact>
    Sub StartShowsBothVersions()
        Using form As 登入 = ShownLogin()
            Assert.True(form.Visible)
            Assert.Equal("資料庫版本號 : 2018110801", form.資料庫版本號_lb.Text)
            Assert.Equal("執行檔版本號 : 2018110801", form.執行檔版本號_lb.Text)
        End Using
    End Sub

    <Fact>
    Sub LockedSystemSaysSoAndCloses()
        RegisterComputer()
        RunSql("UPDATE 版本號管理 SET 系統鎖定 = 1")
        Try
            Dim form As New 登入
            Dim shown As List(Of String) = Messages(Sub() form.Show())
            Assert.Contains("非系統功能因素造成目前系統已鎖定，無法開啟，請聯繫系統開發商。", shown)
            Assert.False(form.Visible)
        Finally
            RunSql("UPDATE 版本號管理 SET 系統鎖定 = 0")
        End Try
    End Sub

    <Fact>
    Sub VersionMismatchRunsTheUpdaterUnlessNotAutoIsThere()
        RegisterComputer()
        Dim folder As String = Application.StartupPath
        Dim ran As String = IO.Path.Combine(folder, "SYS-UPDATE.log")
        IO.File.Delete(ran)
        RunSql("UPDATE 版本號管理 SET 系統認證版本號 = N'2099010101'")
        Try
            IO.File.WriteAllText(IO.Path.Combine(folder, "NOTAUTO.txt"), "")
            Using form As New 登入
                Messages(Sub() form.Show())
                Assert.True(form.Visible)
                Assert.False(IO.File.Exists(IO.Path.Combine(folder, "SYS-UPDATE.exe")))
            End Using
            IO.File.Delete(IO.Path.Combine(folder, "NOTAUTO.txt"))
            Using form As New 登入
                Messages(Sub() form.Show())
                Assert.False(form.Visible)
            End Using
            Assert.True(IO.File.Exists(IO.Path.Combine(folder, "SYS-UPDATE.exe")))
            Dim waited As Integer = 0
            While Not IO.File.Exists(ran) And waited < 100
                Threading.Thread.Sleep(100)
                waited += 1
            End While
            Assert.True(IO.File.Exists(ran))
        Finally
            IO.File.Delete(ran)
            IO.File.Delete(IO.Path.Combine(folder, "SYS-UPDATE.exe"))
            RunSql("UPDATE 版本號管理 SET 系統認證版本號 = N'2018110801'")
        End Try
    End Sub

    <Fact>
    Sub UnregisteredComputerAsksForThePasswordAndCancelCloses()
        RunSql("DELETE 系統綁定電腦資訊")
        Dim asked As Boolean = False
        Dim form As New 登入
        Dim shown As List(Of String) = Messages(Sub() form.Show(),
                                                Sub(dialog)
                                                    asked = TypeOf dialog Is 輸入密碼
                                                    CType(dialog, 輸入密碼).取消_bt.PerformClick()
                                                End Sub)
        Assert.True(asked)
        Assert.Equal("", PA)
        Assert.Equal({"該電腦尚未進行認證，無法使用系統!!"}, shown)
        Assert.False(form.Visible)
    End Sub

    <Fact>
    Sub PasswordPromptHandsOnTheTypedText()
        Using form As New 輸入密碼
            form.Show()
            form.密碼_tb.Text = "abc"
            form.確認_bt.PerformClick()
            Assert.Equal("abc", PA)
        End Using
        Using form As New 輸入密碼
            form.Show()
            form.密碼_tb.Text = "def"
            Press(form.密碼_tb, ChrW(13))
            Assert.Equal("def", PA)
            Assert.False(form.Visible)
        End Using
        Using form As New 輸入密碼
            form.Show()
            form.密碼_tb.Text = "ghi"
            form.取消_bt.PerformClick()
            Assert.Equal("", PA)
        End Using
    End Sub

    <Fact>
    Sub RegistrationReadsThisComputerAndRegistersItOnce()
        RunSql("DELETE 系統綁定電腦資訊")
        Using form As New 系統綁定電腦資訊
            Dim shown As List(Of String) = Messages(Sub()
                                                        form.Show()
                                                        form.電腦註冊_tb.PerformClick()
                                                    End Sub)
            Assert.Contains(form.MAC碼_tb.Text, IO.Directory.GetDirectories("/sys/class/net").Select(Function(d) IO.File.ReadAllText(d & "/address").Trim().ToUpperInvariant()))
            Assert.NotEqual("", form.硬碟ID_tb.Text)
            Assert.Equal({"新增完成"}, shown)
            SQL_登入與系統權限.SQL_電腦綁定(form.硬碟ID_tb.Text, form.硬碟序列_tb.Text, form.磁盘型態_tb.Text)
            Assert.True(dr1.Read())
        End Using
        Using form As New 系統綁定電腦資訊
            Assert.Equal({"該電腦以綁定過"}, Messages(Sub()
                                                     form.Show()
                                                     form.電腦註冊_tb.PerformClick()
                                                 End Sub))
        End Using
    End Sub

    <Fact>
    Sub AccountLoginSetsTheRightsAndOpensTheMainWindow()
        SQL_可用外掛人員刪除("amy")
        Global.RENVETOR.My.MyProject.Forms.HT_ERP_SELLINGPI = Nothing
        SQL_可用外掛人員新增("業務部", "王小美", "amy", False, True, True, False, False, False, False, False, False, False, False)
        Using form As 登入 = ShownLogin()
            form.帳號_tb.Text = ""
            Assert.Equal({"請輸入使用者帳號!!"}, Messages(Sub() form.登入_bt.PerformClick()))
            form.帳號_tb.Text = "nobody"
            Assert.Equal({"沒有登入權限，請聯繫系統管理員!!"}, Messages(Sub() form.登入_bt.PerformClick()))
            Assert.True(form.Visible)
            form.帳號_tb.Text = "amy"
            Messages(Sub() Press(form.帳號_tb, ChrW(13)))
            Assert.Equal({"王小美", "業務部"}, {gUserName, 登入人部門})
            Assert.Equal({True, False, True, True, False}, CC.Take(5))
            Assert.False(form.Visible)
            Dim main As HT_ERP_SELLINGPI = Application.OpenForms.OfType(Of HT_ERP_SELLINGPI)().Single()
            Assert.Equal({False, True, True}, {main.系統設定_mi.Enabled, main.銷售管理系統_mi.Enabled, main.銷售發票_mi.Enabled})
            Messages(Sub() main.銷售發票_mi.PerformClick())
            Dim invoice As 銷售發票 = Application.OpenForms.OfType(Of 銷售發票)().Single()
            Assert.Same(main, invoice.MdiParent)
            invoice.Close()
            Assert.False(main.IsDisposed)
            main.Hide()
        End Using
        SQL_可用外掛人員刪除("amy")
    End Sub
End Class
