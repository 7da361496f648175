<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 裝箱單
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    Friend WithEvents 清單2_dgv As DataGridView
    Friend WithEvents Panel6 As Panel
    Friend WithEvents 運送到_lb As Label
    Friend WithEvents 客戶名稱_cb As ComboBox
    Friend WithEvents 總數量b_lb As Label
    Friend WithEvents 貨櫃ID_tb As TextBox
    Friend WithEvents 金額大寫a_lb As Label
    Friend WithEvents 總金額a_lb As Label
    Friend WithEvents 總數量a_lb As Label
    Friend WithEvents 列印_bt As Button
    Friend WithEvents 刪除發票_bt As Button
    Friend WithEvents 刪除明細_bt As Button
    Friend WithEvents 語言_cb As ComboBox
    Friend WithEvents 存檔_bt As Button
    Friend WithEvents Label44 As Label
    Friend WithEvents 公司名稱_lb As Label
    Friend WithEvents 棧板數_tb As TextBox
    Friend WithEvents 新增_bt As Button
    Friend WithEvents 製造_tb As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents 總數量1_lb As Label
    Friend WithEvents 總金額1_lb As Label
    Friend WithEvents 貨櫃封條_tb As TextBox
    Friend WithEvents 出貨備註_tb As TextBox
    Friend WithEvents 出貨備註_lb As Label
    Friend WithEvents 運送方式_tb As TextBox
    Friend WithEvents 出貨地點_tb As TextBox
    Friend WithEvents 出貨地點_lb As Label
    Friend WithEvents 出貨方_tb As TextBox
    Friend WithEvents 運送方式_lb As Label
    Friend WithEvents 出貨方_lb As Label
    Friend WithEvents 貿易方式_lb As Label
    Friend WithEvents 送貨單號_tb As TextBox
    Friend WithEvents 客戶資訊_tb As TextBox
    Friend WithEvents 出貨日期_dtp As DateTimePicker
    Friend WithEvents 開單人員_tb As TextBox
    Friend WithEvents 經辦_lb As Label
    Friend WithEvents 出貨日期_lb As Label
    Friend WithEvents logo_pb As PictureBox
    Friend WithEvents Label4 As Label
    Friend WithEvents 送貨單號_lb As Label
    Friend WithEvents 客戶資料_lb As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents 統編_lb As Label
    Friend WithEvents 品牌_cb As ComboBox
    Friend WithEvents 品牌_lb As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents PLT_lb As Label
    Friend WithEvents 製造_lb As Label
    Friend WithEvents 總數量2_lb As Label
    Friend WithEvents 貨櫃封條_lb As Label
    Friend WithEvents 金額大寫_lb As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents 地址_lb As Label
    Friend WithEvents 貨櫃_cb As ComboBox
    Friend WithEvents 貨櫃_lb As Label
    Friend WithEvents 貨櫃ID_lb As Label
    Friend WithEvents 客戶資訊_cb As ComboBox
    Friend WithEvents 清單2_1_dgv As DataGridView
    Friend WithEvents 貿易方式_cb As ComboBox
    Friend WithEvents 運送到_cb As ComboBox
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents NumericUpDown3 As NumericUpDown
    Friend WithEvents Label10 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents NumericUpDown2 As NumericUpDown
    Friend WithEvents Label7 As Label
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents NumericUpDown1 As NumericUpDown
End Class
