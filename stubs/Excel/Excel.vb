' Stands in for Excel's automation object, which the statistics forms create with
' CreateObject("Excel.Application") to put a title and a period row above an exported grid.
' Excel can't be had here: this does the same work on the .xls file through NPOI, with just the
' members the export code calls. Nothing is shown, so Visible is only kept.
Namespace Excel

    <Runtime.InteropServices.ProgId("Excel.Application")>
    Public Class Application
        Public Property Visible As Boolean
        Public ReadOnly Property Workbooks As New Workbooks(Me)
    End Class

    Public Class Workbooks
        Private ReadOnly ungDung As Application

        Friend Sub New(ByVal app As Application)
            ungDung = app
        End Sub

        Public Function Open(ByVal duongDan As String) As Workbook
            Return New Workbook(ungDung, duongDan)
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly ungDung As Application
        Private ReadOnly duongDan As String
        Private ReadOnly so As HSSFWorkbook

        Friend Sub New(ByVal app As Application, ByVal tep As String)
            ungDung = app
            duongDan = tep
            Using f As New IO.FileStream(tep, IO.FileMode.Open, IO.FileAccess.Read)
                so = New HSSFWorkbook(f)
            End Using
        End Sub

        'Trang tính, đánh số từ 1 như Excel
        Public Function Worksheets(ByVal thuTu As Integer) As Worksheet
            Return New Worksheet(ungDung, so.GetSheetAt(thuTu - 1))
        End Function

        Public Sub Save()
            Using f As New IO.FileStream(duongDan, IO.FileMode.Create)
                so.Write(f)
            End Using
        End Sub
    End Class

    Public Class Worksheet
        Public ReadOnly Property Application As Application
        Friend ReadOnly Trang As NPOI.SS.UserModel.ISheet

        Friend Sub New(ByVal app As Application, ByVal sheet As NPOI.SS.UserModel.ISheet)
            Application = app
            Trang = sheet
        End Sub

        Public Function Rows(ByVal dong As Integer) As Range
            Return New Range(Me, dong - 1, 0, 1)
        End Function

        'Ô theo địa chỉ dạng "A1"
        Public Function Range(ByVal diaChi As String) As Range
            Dim cot As Integer = 0, i As Integer = 0
            While Char.IsLetter(diaChi(i))
                cot = cot * 26 + (AscW(Char.ToUpper(diaChi(i))) - AscW("A"c) + 1)
                i += 1
            End While
            Return New Range(Me, CInt(diaChi.Substring(i)) - 1, cot - 1, 1)
        End Function
    End Class

    Public Class Range
        Private ReadOnly trang As Worksheet
        Private ReadOnly dong, cot, soDong As Integer

        Friend Sub New(ByVal sheet As Worksheet, ByVal r As Integer, ByVal c As Integer, ByVal n As Integer)
            trang = sheet
            dong = r
            cot = c
            soDong = n
        End Sub

        Public Function Resize(ByVal n As Integer) As Range
            Return New Range(trang, dong, cot, n)
        End Function

        'Chèn dòng trống, đẩy các dòng từ đây xuống dưới
        Public Sub Insert()
            If dong <= trang.Trang.LastRowNum Then trang.Trang.ShiftRows(dong, trang.Trang.LastRowNum, soDong)
        End Sub

        Public WriteOnly Property Value As Object
            Set(ByVal gt As Object)
                Dim r = If(trang.Trang.GetRow(dong), trang.Trang.CreateRow(dong))
                Dim o = If(r.GetCell(cot), r.CreateCell(cot))
                If TypeOf gt Is Double OrElse TypeOf gt Is Integer OrElse TypeOf gt Is Decimal Then o.SetCellValue(CDbl(gt)) Else o.SetCellValue(CStr(gt))
            End Set
        End Property
    End Class
End Namespace
