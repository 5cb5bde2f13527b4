''' <summary>
''' The machine code shown for licensing and the one-way encoding that turns it into the key
''' frmMain compares with the stored one.
''' </summary>
Public Class DoiDonVi

    ''' <summary>
    ''' The processor's vendor, family, model and stepping as one code. On Linux they come from
    ''' /proc/cpuinfo; on Windows from PROCESSOR_IDENTIFIER.
    ''' </summary>
    Public Shared Function GetCPUID() As String
        Dim thongtin As String
        If IO.File.Exists("/proc/cpuinfo") Then
            Dim gt As New Dictionary(Of String, String)
            For Each dong As String In IO.File.ReadAllLines("/proc/cpuinfo")
                If dong.Trim = "" Then Exit For
                Dim p As Integer = dong.IndexOf(":"c)
                If p > 0 Then gt(dong.Substring(0, p).Trim) = dong.Substring(p + 1).Trim
            Next
            thongtin = String.Join("|", {"vendor_id", "cpu family", "model", "stepping"}.Select(Function(k) If(gt.ContainsKey(k), gt(k), "")))
        Else
            thongtin = Environment.GetEnvironmentVariable("PROCESSOR_IDENTIFIER")
        End If
        Dim b() As Byte = New Security.Cryptography.SHA1Managed().ComputeHash(Text.Encoding.UTF8.GetBytes(If(thongtin, "")))
        Return BitConverter.ToString(b, 0, 8).Replace("-", "")
    End Function

    Public Shared Function Encodes(ByVal ma As String) As String
        Dim b() As Byte = New Security.Cryptography.SHA256Managed().ComputeHash(Text.Encoding.UTF8.GetBytes(If(ma, "")))
        Return BitConverter.ToString(b, 0, 10).Replace("-", "")
    End Function
End Class
