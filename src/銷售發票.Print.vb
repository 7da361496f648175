Partial Public Class 銷售發票
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints the open invoice as Panel6 shows it, on one page of the default printer. The panel is
    ''' captured from the screen, since DrawToBitmap draws no child controls under Mono.
    ''' </summary>
    Private Sub 列印_bt_Click(sender As Object, e As EventArgs) Handles 列印_bt.Click
        If Not 發票已開啟() Then Exit Sub
        Panel6.Refresh()
        ' Only the part of the panel that is on the screen can be captured.
        Dim 區域 As Rectangle = Rectangle.Intersect(Panel6.RectangleToScreen(Panel6.ClientRectangle), Screen.FromControl(Panel6).Bounds)
        Dim 畫面 As New Bitmap(區域.Width, 區域.Height)
        Using 畫筆 As Graphics = Graphics.FromImage(畫面)
            畫筆.CopyFromScreen(區域.Location, Point.Empty, 區域.Size)
        End Using
        Dim 文件 As New Printing.PrintDocument
        AddHandler 文件.PrintPage,
            Sub(s As Object, 頁 As Printing.PrintPageEventArgs)
                頁.Graphics.PageUnit = GraphicsUnit.Point
                ' MarginBounds is in hundredths of an inch; a point is 1/72 inch.
                Dim 範圍 As New RectangleF(頁.MarginBounds.X * 0.72F, 頁.MarginBounds.Y * 0.72F, 頁.MarginBounds.Width * 0.72F, 頁.MarginBounds.Height * 0.72F)
                Dim 比例 As Single = Math.Min(範圍.Width / 畫面.Width, 範圍.Height / 畫面.Height)
                頁.Graphics.DrawImage(畫面, 範圍.X, 範圍.Y, 畫面.Width * 比例, 畫面.Height * 比例)
            End Sub
        文件.Print()
        畫面.Dispose()
    End Sub
End Class
