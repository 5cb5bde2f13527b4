' Stand-in for the licence web service of the program's vendor (the web reference wsvnhanai,
' class WebService, that frmMain.Docthongtin and frmKichHoat call). The real service answers from
' the vendor's licence database, which cannot be had here, so this one ALWAYS REFUSES: it has no
' licence rows at all. GetDateNow gives this machine's date and time; DocTableBanquyen answers a
' table with the columns the query asks for and never a row.
Namespace wsvnhanai

    Public Class WebService

        'Ngày giờ của máy chủ bản quyền (ở đây: của máy này)
        Public Function GetDateNow() As DateTime
            Return DateTime.Now
        End Function

        ''' <summary>
        ''' Runs a select on the licence database. That database has no rows, so the answer is an
        ''' empty table whose columns are the select list of the query (aliases where given).
        ''' </summary>
        Public Function DocTableBanquyen(ByVal sql As String) As DataTable
            Dim dt As New DataTable("tbl_banquyen")
            Dim m = Text.RegularExpressions.Regex.Match(sql, "^\s*select\s+(top\s+\d+\s+)?(.*?)\s+from\s", Text.RegularExpressions.RegexOptions.IgnoreCase Or Text.RegularExpressions.RegexOptions.Singleline)
            If Not m.Success Then Throw New ArgumentException("Câu lệnh không phải select: " & sql)
            For Each cot As String In m.Groups(2).Value.Split(","c)
                Dim ten As String = cot.Trim
                Dim a = Text.RegularExpressions.Regex.Match(ten, "\s+as\s+(.+)$", Text.RegularExpressions.RegexOptions.IgnoreCase)
                If a.Success Then ten = a.Groups(1).Value.Trim
                If ten.Contains(".") Then ten = ten.Substring(ten.LastIndexOf("."c) + 1)
                ten = ten.Trim("["c, "]"c)
                Select Case ten.ToLower
                    Case "id", "loaibq"
                        dt.Columns.Add(ten, GetType(Integer))
                    Case "ngaybd", "ngaykt"
                        dt.Columns.Add(ten, GetType(DateTime))
                    Case Else
                        dt.Columns.Add(ten, GetType(String))
                End Select
            Next
            Return dt
        End Function
    End Class
End Namespace
