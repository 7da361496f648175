' Reads the MAC address and the first disk drive's details through WMI into text boxes. It then
' registers them in the binding table unless those disk values are already bound. Loading the form
' clicks the read button, so the fields start filled.
Imports System.Management
Public Class 系統綁定電腦資訊
    Private Sub 系統綁定電腦資訊_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        取得本地電腦訊息_bt.PerformClick()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles 取得本地電腦訊息_bt.Click
        '查询MAC码
        Dim hdid As String
        Dim moth As String
        Dim disk As String
        Dim hdidget As ManagementObjectSearcher

        'Network Mac
        For Each mo As ManagementObject In New ManagementObjectSearcher("SELECT * FROM Win32_NetworkAdapterConfiguration").Get()
            ' Each IP-enabled adapter overwrites the box, so the last one enumerated wins.
            If CBool(mo("IPEnabled")) Then
                MAC碼_tb.Text = CStr(mo("MACAddress"))
            End If
        Next

        hdidget = New ManagementObjectSearcher("SELECT * FROM Win32_DiskDrive")
        For Each mo As ManagementObject In hdidget.Get()
            hdid = mo("size")
            moth = mo("serialnumber")
            disk = mo("Model")
            硬碟ID_tb.Text = hdid
            硬碟序列_tb.Text = moth
            磁盘型態_tb.Text = disk
            ' Only the first drive enumerated is used; 硬碟ID gets its size property.
            Exit For
        Next
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles 電腦註冊_tb.Click
        SQL_登入與系統權限.SQL_電腦綁定(硬碟ID_tb.Text, 硬碟序列_tb.Text, 磁盘型態_tb.Text)
        ' dr1 holds the lookup's rows; any row means this disk is already bound.
        If dr1.Read Then
            MsgBox("該電腦以綁定過")
        Else
            SQL_登入與系統權限.SQL_電腦綁定_寫入(MAC碼_tb.Text, 硬碟ID_tb.Text, 硬碟序列_tb.Text, 磁盘型態_tb.Text)
            MsgBox("新增完成")
            Me.Close()
        End If
    End Sub
End Class
