''' <summary>
''' Checks ClsDuLieu helpers that need no database: colour from comma-separated ARGB text, and an
''' Encrypt/Decrypt round trip where empty decrypts to empty.
''' </summary>
Public Class ClsDuLieuTests

    <Fact>
    Public Sub GetColorReadsArgbText()
        Dim c As Color = New ClsDuLieu().GetColor("255,10,20,30")
        Assert.Equal(Color.FromArgb(255, 10, 20, 30).ToArgb, c.ToArgb)
    End Sub

    <Fact>
    Public Sub EncryptHidesTheTextAndDecryptGivesItBack()
        Dim dl As New ClsDuLieu
        Dim ma As String = dl.Encrypt("Mật khẩu 123")
        Assert.NotEqual("Mật khẩu 123", ma)
        Assert.Equal("Mật khẩu 123", dl.Decrypt(ma))
        Assert.Equal("", dl.Decrypt(""))
    End Sub
End Class
