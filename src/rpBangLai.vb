''' <summary>
''' Subscribes to its own BeforePrint event with a handler that does nothing.
''' </summary>
Public Class rpBangLai

    Private Sub rpBangLai_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

    End Sub
End Class
