Imports Microsoft.Office.Interop

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 銷售發票
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the non-visual components the designer creates, so they are disposed together with the
    ''' form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Caption for 總數量a_lb; both are anchored Bottom|Right, so the caption and its value move
    ''' together when the form is resized.
    ''' </summary>
    Friend WithEvents 總數量1_lb As Windows.Forms.Label
    Friend WithEvents 總金額1_lb As Windows.Forms.Label
    Friend WithEvents 製造_tb As Windows.Forms.TextBox
    Friend WithEvents 品牌_lb As Windows.Forms.Label
    Friend WithEvents 製造_lb As Windows.Forms.Label
    Friend WithEvents 運送到_cb As Windows.Forms.ComboBox
    Friend WithEvents 品牌_cb As Windows.Forms.ComboBox
    Friend WithEvents 貨櫃_cb As Windows.Forms.ComboBox
    Friend WithEvents 棧板數_tb As Windows.Forms.TextBox
    Friend WithEvents PLT_lb As Windows.Forms.Label
    Friend WithEvents Label40 As Windows.Forms.Label
    Friend WithEvents 地址_lb As Windows.Forms.Label
    Friend WithEvents Label44 As Windows.Forms.Label
    Friend WithEvents 公司名稱_lb As Windows.Forms.Label
    Friend WithEvents 刪除發票_bt As Windows.Forms.Button
    Friend WithEvents 刪除明細_bt As Windows.Forms.Button
    Friend WithEvents 存檔_bt As Windows.Forms.Button
    ''' <summary>
    ''' The DropDownList style limits the choice to the two items added in the layout, English and
    ''' 中文. No item is preselected, so SelectedIndex starts at -1.
    ''' </summary>
    Friend WithEvents 語言_cb As Windows.Forms.ComboBox
    Friend WithEvents 列印_bt As Windows.Forms.Button
    Friend WithEvents Label45 As Windows.Forms.Label
    Friend WithEvents 總金額_lb As Windows.Forms.Label
    ''' <summary>
    ''' 總數量_lb and 總金額_lb both start with the text "0". They sit in Panel1, which is anchored to the
    ''' bottom-right of the order side of the split view.
    ''' </summary>
    Friend WithEvents 總數量_lb As Windows.Forms.Label
    Friend WithEvents Label46 As Windows.Forms.Label
    Friend WithEvents Label47 As Windows.Forms.Label
    Friend WithEvents Panel1 As Windows.Forms.Panel
    Friend WithEvents 總金額a_lb As Windows.Forms.Label
    Friend WithEvents 總數量a_lb As Windows.Forms.Label
    ''' <summary>
    ''' Starts as a row of dots with AutoSize on, so its width follows whatever text is later set.
    ''' </summary>
    Friend WithEvents 金額大寫a_lb As Windows.Forms.Label
    Friend WithEvents 貨櫃ID_tb As Windows.Forms.TextBox
    Friend WithEvents 總數量b_lb As Windows.Forms.Label
    ''' <summary>
    ''' Unlike 語言_cb, both customer combo boxes keep the default editable style, so their Text can
    ''' hold a value that is not in Items.
    ''' </summary>
    Friend WithEvents 客戶名稱_cb As Windows.Forms.ComboBox
    Friend WithEvents 客戶資訊_cb As Windows.Forms.ComboBox
    Friend WithEvents 幣別_tb As Windows.Forms.TextBox
    Friend WithEvents Label2 As Windows.Forms.Label
    Friend WithEvents 匯率_tb As Windows.Forms.TextBox
    Friend WithEvents Label3 As Windows.Forms.Label
    ''' <summary>
    ''' Placed in the invoice panel with no Anchor set, so it keeps its position and size on resize,
    ''' unlike the anchored grids around it.
    ''' </summary>
    Friend WithEvents 清單3_dgv As Windows.Forms.DataGridView

    ''' <summary>
    ''' Form-level fields, so an Excel application and sheet set in one call stay reachable in later
    ''' calls.
    ''' </summary>
    Private xlApp As Excel.Application
    Private ReadOnly xlBook As Excel.Workbook
    Private xlSheet As Excel.Worksheet

End Class
