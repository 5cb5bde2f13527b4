''' <summary>
''' Handles its own BeforePrint event with a handler that runs no code, so printing proceeds
''' unchanged.
''' </summary>
Public Class rpKhuyenMai

    Private Sub rpKhuyenMai_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

    End Sub
End Class
