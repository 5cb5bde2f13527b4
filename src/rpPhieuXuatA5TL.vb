''' <summary>
''' Before printing, loads the logo picture from the file at ts_pathlogo into plogo, unless that
''' path is empty.
''' </summary>
Public Class rpPhieuXuatA5TL
    Private Sub rpPhieuXuatA5TL_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        If ts_pathlogo <> "" Then
            plogo.Image = Image.FromFile(ts_pathlogo)
        End If
    End Sub

End Class
