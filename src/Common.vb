Imports System.Configuration
Imports System.Data.SqlClient
Imports Npgsql

''' <summary>
''' The members that every form and SQL module shares: the two connections, the query text and its
''' results, the logged-in user and rights, and the grid search.
''' </summary>
Module 共用
    ''' <summary>Odoo's PostgreSQL database.</summary>
    Public conn As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("Odoo").ConnectionString)
    ''' <summary>The add-on's own SQL Server database.</summary>
    Public conn1 As New SqlConnection(ConfigurationManager.ConnectionStrings("外掛").ConnectionString)
    Public da As NpgsqlDataAdapter
    Public da1 As SqlDataAdapter
    Public dr1 As SqlDataReader
    Public SQL1 As String
    Public PA As String
    Public gUserName As String
    Public 登入人部門 As String
    Public CC(11) As Boolean
    Public 版本 As String = "2018110801"
    Public lastFoundRowIndex As Integer = -1
    Public lastFoundColIndex As Integer = -1
    Public 首次進入 As Boolean

    Public Sub ConnOpen()
        If conn.State <> ConnectionState.Open Then conn.Open()
    End Sub

    ''' <summary>
    ''' Closes the reader an earlier query left open, since the forms run one query after another.
    ''' </summary>
    Public Sub ConnOpen_SQL()
        If dr1 IsNot Nothing Then dr1.Close()
        If conn1.State <> ConnectionState.Open Then conn1.Open()
    End Sub

    Public Sub CmdSet_For_DGV()
        da = New NpgsqlDataAdapter(SQL1, conn)
    End Sub

    Public Sub CmdSet_For_DGV_SQL()
        da1 = New SqlDataAdapter(SQL1, conn1)
    End Sub

    Public Sub CmdSet_For_dr_SQL()
        dr1 = New SqlCommand(SQL1, conn1).ExecuteReader()
    End Sub

    ''' <summary>
    ''' Reads today's highest serial from dr1, as SQL_銷售發票明細表查詢 and SQL_受訂明細表查詢 leave it, and
    ''' returns the next: yyyyMMdd and a four-digit counter.
    ''' </summary>
    Public Function 下一個流水號() As String
        Dim 今日 As String = Format(Today, "yyyyMMdd")
        If dr1.Read() Then Return 今日 & Format(CInt(Right(dr1("流水號").ToString, 4)) + 1, "0000")
        Return 今日 & "0001"
    End Function

    ''' <summary>
    ''' Finds the box's text in the grid, starting after the last found cell, selects that cell and
    ''' records its row and column; both stay -1 when there is none.
    ''' </summary>
    Public Sub 查詢DGV中的關鍵字(grid As DataGridView, box As TextBox)
        Dim start As Integer = lastFoundRowIndex * grid.ColumnCount + lastFoundColIndex + 1
        If lastFoundRowIndex = -1 Then start = 0
        lastFoundRowIndex = -1
        lastFoundColIndex = -1
        For n As Integer = start To grid.RowCount * grid.ColumnCount - 1
            Dim cell As DataGridViewCell = grid.Rows(n \ grid.ColumnCount).Cells(n Mod grid.ColumnCount)
            If cell.Value IsNot Nothing AndAlso cell.Value.ToString = box.Text Then
                If cell.Visible Then grid.CurrentCell = cell
                cell.Selected = True
                lastFoundRowIndex = cell.RowIndex
                lastFoundColIndex = cell.ColumnIndex
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes an amount in words: English words ending ONLY, or Chinese financial numerals ending 元整.
    ''' </summary>
    Public Function 金額大寫(金額 As Long, 英文 As Boolean) As String
        If 英文 Then Return If(金額 = 0, "ZERO", 英文數字(金額)) & " ONLY"
        If 金額 = 0 Then Return "零元整"
        Dim 數字 As String = "零壹貳參肆伍陸柒捌玖", 位 As String() = {"", "拾", "佰", "仟"}, 節 As String() = {"", "萬", "億", "兆"}
        Dim 結果 As String = "", 補零 As Boolean = False
        For g As Integer = 3 To 0 Step -1
            Dim 段 As Integer = CInt((金額 \ CLng(10000 ^ g)) Mod 10000)
            If 段 = 0 Then
                補零 = 結果 <> ""
                Continue For
            End If
            If 結果 <> "" And (補零 Or 段 < 1000) Then 結果 &= "零"
            補零 = False
            Dim 零 As Boolean = False, 已有 As Boolean = False
            For p As Integer = 3 To 0 Step -1
                Dim d As Integer = (段 \ CInt(10 ^ p)) Mod 10
                If d = 0 Then
                    零 = 已有
                Else
                    If 零 Then 結果 &= "零"
                    結果 &= 數字(d) & 位(p)
                    零 = False
                    已有 = True
                End If
            Next
            結果 &= 節(g)
        Next
        Return 結果 & "元整"
    End Function

    Private Function 英文數字(n As Long) As String
        Dim ones As String() = {"", "ONE", "TWO", "THREE", "FOUR", "FIVE", "SIX", "SEVEN", "EIGHT", "NINE", "TEN", "ELEVEN", "TWELVE",
                                "THIRTEEN", "FOURTEEN", "FIFTEEN", "SIXTEEN", "SEVENTEEN", "EIGHTEEN", "NINETEEN"}
        Dim tens As String() = {"", "", "TWENTY", "THIRTY", "FORTY", "FIFTY", "SIXTY", "SEVENTY", "EIGHTY", "NINETY"}
        If n >= 1000000000 Then Return Trim(英文數字(n \ 1000000000) & " BILLION " & 英文數字(n Mod 1000000000))
        If n >= 1000000 Then Return Trim(英文數字(n \ 1000000) & " MILLION " & 英文數字(n Mod 1000000))
        If n >= 1000 Then Return Trim(英文數字(n \ 1000) & " THOUSAND " & 英文數字(n Mod 1000))
        If n >= 100 Then Return Trim(ones(CInt(n \ 100)) & " HUNDRED " & 英文數字(n Mod 100))
        If n >= 20 Then Return Trim(tens(CInt(n \ 10)) & " " & ones(CInt(n Mod 10)))
        Return ones(CInt(n))
    End Function
End Module
