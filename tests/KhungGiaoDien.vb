<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test bodies on one long-lived UI thread, so the program's default form instances
''' (frmMain, frmFlash, ...) are the same from test to test, as in the running program.
''' </summary>
Public Module GiaoDien
    Private ReadOnly viec As New Collections.Concurrent.BlockingCollection(Of Action)
    Private luong As Threading.Thread

    Public Sub Chay(ByVal thanViec As Action)
        If luong Is Nothing Then
            luong = New Threading.Thread(Sub()
                                   For Each a As Action In viec.GetConsumingEnumerable()
                                       a()
                                   Next
                               End Sub)
            luong.IsBackground = True
            luong.SetApartmentState(Threading.ApartmentState.STA)
            luong.Start()
        End If
        Dim loi As Exception = Nothing
        Using xong As New Threading.ManualResetEventSlim
            viec.Add(Sub()
                         Try
                             thanViec()
                         Catch ex As Exception
                             loi = ex
                         Finally
                             xong.Set()
                         End Try
                     End Sub)
            xong.Wait()
        End Using
        If loi IsNot Nothing Then Throw New Exception(loi.Message, loi)
    End Sub
End Module

''' <summary>
''' Raises a control's own event as the user's key or focus change would (OnKeyDown, OnLostFocus).
''' </summary>
Public Module SuKien
    Public Sub Phim(ByVal c As Control, ByVal k As Keys)
        GoiSuKien(c, "OnKeyDown", New KeyEventArgs(k))
    End Sub

    Public Sub GoiSuKien(ByVal c As Control, ByVal ten As String, ByVal e As EventArgs)
        c.GetType.GetMethod(ten, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType}, Nothing).Invoke(c, {e})
    End Sub

    ''' <summary>Types a file name into Mono's open/save dialog (a "DialogForm" while shown) and presses its button.</summary>
    Public Sub ChonTep(ByVal hop As FileDialog, ByVal tep As String)
        Dim truong = Function(ten As String) CType(GetType(FileDialog).GetField(ten, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(hop), Control)
        truong("fileNameComboBox").Text = tep
        CType(truong("openSaveButton"), Button).PerformClick()
    End Sub
End Module

''' <summary>
''' The report shown in the newest open preview (frmIn or a print preview window).
''' </summary>
Public Module XemIn
    Public Function BaoCaoDangXem() As DevExpress.XtraReports.UI.XtraReport
        For Each f As Form In Application.OpenForms.Cast(Of Form).Reverse
            For Each c In TatCa(f).OfType(Of DevExpress.XtraPrinting.Preview.DocumentViewer)
                Return c.DocumentSource
            Next
        Next
        Return Nothing
    End Function

    Public Function ChuTrenTrang(ByVal rp As DevExpress.XtraReports.UI.XtraReport) As String
        Return String.Join("|", rp.Pages.SelectMany(Function(p) p.Texts))
    End Function

    Private Function TatCa(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(TatCa(x)))
    End Function
End Module

''' <summary>
''' Answers the program's message boxes while a test runs: each box that opens is recorded and
''' closed with the next answer given (OK when none is left).
''' </summary>
Public Class HopThoai
    Implements IDisposable

    Public ReadOnly DaHien As New List(Of String)
    Private ReadOnly traLoi As New Queue(Of DialogResult)
    Private ReadOnly viecForm As New Dictionary(Of String, Action(Of Form))
    Private WithEvents dongHo As New System.Windows.Forms.Timer With {.Interval = 50}

    Public Sub New(ParamArray cauTraLoi() As DialogResult)
        For Each d In cauTraLoi
            traLoi.Enqueue(d)
        Next
        dongHo.Start()
    End Sub

    ''' <summary>Runs viec once on the form of that name when it shows (a dialog of the program).</summary>
    Public Sub KhiHien(ByVal tenForm As String, ByVal viec As Action(Of Form))
        viecForm(tenForm) = viec
    End Sub

    Private Sub dongHo_Tick(sender As Object, e As EventArgs) Handles dongHo.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            If f.GetType.Name = "MessageBoxForm" AndAlso f.Visible Then
                DaHien.Add(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                f.DialogResult = If(traLoi.Count > 0, traLoi.Dequeue, DialogResult.OK)
            ElseIf f.Visible AndAlso viecForm.ContainsKey(If(f.Name <> "", f.Name, f.GetType.Name)) Then
                Dim ten As String = If(f.Name <> "", f.Name, f.GetType.Name)
                Dim viec = viecForm(ten)
                viecForm.Remove(ten)
                DaHien.Add(ten)
                viec(f)
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        dongHo.Stop()
        dongHo.Dispose()
    End Sub
End Class
