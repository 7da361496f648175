<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class HT_ERP_SELLINGPI
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.系統設定_mi = New System.Windows.Forms.ToolStripMenuItem("系統設定")
        Me.系統使用者管理_mi = New System.Windows.Forms.ToolStripMenuItem("系統使用者管理")
        Me.銷售管理系統_mi = New System.Windows.Forms.ToolStripMenuItem("銷售管理系統")
        Me.銷售發票_mi = New System.Windows.Forms.ToolStripMenuItem("銷售發票")
        Me.裝箱單_mi = New System.Windows.Forms.ToolStripMenuItem("裝箱單")
        Me.系統設定_mi.DropDownItems.Add(Me.系統使用者管理_mi)
        Me.銷售管理系統_mi.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.銷售發票_mi, Me.裝箱單_mi})
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.系統設定_mi, Me.銷售管理系統_mi})
        Me.ClientSize = New System.Drawing.Size(1280, 800)
        Me.Controls.Add(Me.MenuStrip1)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "HT_ERP_SELLINGPI"
        Me.Text = "HT-ERP-PLUGIN"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents 系統設定_mi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 系統使用者管理_mi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 銷售管理系統_mi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 銷售發票_mi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 裝箱單_mi As System.Windows.Forms.ToolStripMenuItem
End Class
