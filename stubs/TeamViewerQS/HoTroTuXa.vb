' Stands in for TeamViewerQS.exe, the remote-support program that Hỗ trợ từ xa starts beside
' Beer agent. Remote support can't be had here: this window only says what it stands in for.
Module HoTroTuXa
    Sub Main()
        Dim f As New Form With {.Text = "TeamViewerQS", .Width = 420, .Height = 140, .StartPosition = FormStartPosition.CenterScreen}
        f.Controls.Add(New Label With {.Dock = DockStyle.Fill, .TextAlign = Drawing.ContentAlignment.MiddleCenter,
                                       .Text = "Chương trình thay thế cho TeamViewerQS (hỗ trợ từ xa)." & vbCrLf & "Hỗ trợ từ xa không có trên máy này."})
        Application.Run(f)
    End Sub
End Module
