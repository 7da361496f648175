Imports System.Management
Imports System.Net

Public Class 登入
    ''' <summary>
    ''' Folder of the running executable; every file path below is built by appending a backslash
    ''' and a file name to it.
    ''' </summary>
    Dim Str As String = Application.StartupPath '執行檔路徑 
    Dim MACKK As String

    Private Sub 登入_Load(sender As Object, e As EventArgs) Handles Me.Load
        '執行檔升級檢查 START  
        '檔案判斷
        If IO.File.Exists(Str & "\SYS-UPDATE.exe") Then  '檢查路徑底下是否有舊檔
            ' Removes an updater left from an earlier run, since the Shown handler downloads a
            ' fresh copy to this same path before starting it.
            IO.File.Delete(Str & "\SYS-UPDATE.exe")
        End If

        ' Base address for downloads; the updater file name is appended directly, so this value
        ' must end with its own separator.
        Target = System.Configuration.ConfigurationManager.AppSettings("Target")

        SQL_登入與系統權限.SQL_版本號()
        ' Only the first row in dr1 is used; with no row, both labels keep their designer text and
        ' the lock flag stays False.
        If dr1.Read Then
            資料庫版本號_lb.Text = "資料庫版本號 : " & dr1("系統認證版本號").ToString
            執行檔版本號_lb.Text = "執行檔版本號 : " & 版本

            鎖定 = dr1("系統鎖定")

            ' A locked system closes the form before any login is possible.
            If 鎖定 = True Then
                MsgBox("非系統功能因素造成目前系統已鎖定，無法開啟，請聯繫系統開發商。")
                Close()
            End If
        End If

    End Sub

    Dim diskId As String
    Dim diskSerialNumber As String
    Dim diskModel As String
    Dim Target As String
    Dim 鎖定 As Boolean

    Public Property Credentials As ICredentials

    Private Sub 登入_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Only the last 10 characters of each label are compared, so longer version strings match
        ' on their tail alone.
        If Microsoft.VisualBasic.Right(資料庫版本號_lb.Text, 10) <> Microsoft.VisualBasic.Right(執行檔版本號_lb.Text, 10) Then   '檢查資料庫及執行版本號
            ' A NOTAUTO.txt file in the program folder skips the automatic update and lets the
            ' mismatched version run.
            If IO.File.Exists(Str & "\NOTAUTO.txt") Then
            Else

                My.Computer.Network.DownloadFile(Target & "SYS-UPDATE.exe", Str & "\SYS-UPDATE.exe")
                Shell(Str & "\SYS-UPDATE.exe", AppWinStyle.NormalFocus)
                Me.Close()
                Exit Sub
            End If
        End If   '比對版本結束

        ' MACKK ends as the address of the last IP-enabled adapter listed; it is not passed to the
        ' binding query below.
        Dim objWmiService As New System.Management.ManagementObjectSearcher("SELECT * FROM Win32_NetworkAdapterConfiguration")
        For Each mObject As System.Management.ManagementObject In objWmiService.Get
            If CBool(mObject("IPEnabled")) = True Then
                MACKK = CStr(mObject("MACAddress"))
            End If
        Next

        ' Exit For limits this to the first drive returned; its size, serial number and model
        ' identify the machine.
        Dim searcher As New ManagementObjectSearcher("SELECT * FROM Win32_DiskDrive")
        For Each wmi_HD As ManagementObject In searcher.Get
            diskId = CType(wmi_HD("size"), System.String)
            diskSerialNumber = CType(wmi_HD("serialnumber"), System.String)

            diskModel = CType(wmi_HD("Model"), System.String)
            Exit For
        Next


        SQL_登入與系統權限.SQL_電腦綁定(diskId, diskSerialNumber, diskModel)

        ' A returned row means this machine is already bound.
        If dr1.Read Then
            conn.Close()
        Else
            輸入密碼.ShowDialog()

            ' Only the fixed admin code entered in the password dialog allows binding; the query
            ' is then repeated so a failed binding still closes the form.
            If PA = "<ADMIN_CODE>" Then
                系統綁定電腦資訊.ShowDialog()

                SQL_登入與系統權限.SQL_電腦綁定(diskId, diskSerialNumber, diskModel)

                If dr1.Read Then
                Else
                    MsgBox("該電腦尚未進行認證，無法使用系統!!")
                    Me.Close()
                End If

            Else
                MsgBox("該電腦尚未進行認證，無法使用系統!!")
                Me.Close()
            End If

        End If


    End Sub

    Private Sub 登入_bt_Click(sender As Object, e As EventArgs) Handles 登入_bt.Click

        '確認帳號密碼
        If 帳號_tb.Text = "" Then
            MsgBox("請輸入使用者帳號!!")

        ElseIf 帳號_tb.Text = "<ADMIN_CODE>" Or 帳號_tb.Text = "<ADMIN_ACCOUNT>" Then
            gUserName = "系統管理員"
            登入人部門 = "NA"
            ' Admin accounts skip the database and get all 12 permission flags, CC(0) to CC(11).
            Dim temp As Integer
            For temp = 0 To 11
                CC(temp) = True
            Next
        Else
            SQL_登入與系統權限.SQL_登入驗證(帳號_tb.Text)

            If dr1.Read = True Then
                gUserName = dr1("姓名").ToString
                登入人部門 = dr1("部門").ToString

                ' CC(0) is set for every account found, so any returned row reaches the main form;
                ' columns CC01 to CC11 fill CC(1) to CC(11).
                CC(0) = True
                CC(1) = dr1("CC01")
                CC(2) = dr1("CC02")
                CC(3) = dr1("CC03")
                CC(4) = dr1("CC04")
                CC(5) = dr1("CC05")
                CC(6) = dr1("CC06")
                CC(7) = dr1("CC07")
                CC(8) = dr1("CC08")
                CC(9) = dr1("CC09")
                CC(10) = dr1("CC10")
                CC(11) = dr1("CC11")
            Else
                MsgBox("沒有登入權限，請聯繫系統管理員!!")
                Exit Sub
            End If
        End If

        '顯示主要操作門面
        If CC(0) = True Then
            ' Hiding instead of closing keeps this form alive while the main form runs.
            Me.Hide()
            HT_ERP_SELLINGPI.Show()
            帳號_tb.Text = ""
        End If


    End Sub

    Private Sub 帳號_tb_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 帳號_tb.KeyPress

        ' Chr(13) is Enter, so pressing Enter in the account box runs the same login as the
        ' button.
        If e.KeyChar = Chr(13) Then
            登入_bt.PerformClick()
        End If


    End Sub
End Class
