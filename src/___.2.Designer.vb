Partial Class 裝箱單
    Inherits System.Windows.Forms.Form

End Class
