' Stand-in for Excel's COM interop (Microsoft.Office.Interop.Excel): there is no COM here.
Namespace Microsoft.Office.Interop.Excel
    Public Class Application
    End Class

    Public Class Workbook
    End Class

    Public Class Worksheet
    End Class
End Namespace
