''' <summary>
''' Runs the program's real Main and polls every 50 ms for a visible window captioned "GeoGraf",
''' then closes it so that Main returns.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub MainOpensGeoGrafAndRunsUntilItIsClosed()
        Dim seen As Form = Nothing
        OnNewThread(
            Sub()
                Dim watch As New Timer With {.Interval = 50}
                AddHandler watch.Tick,
                    Sub()
                        seen = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso f.Text = "GeoGraf")
                        If seen IsNot Nothing Then
                            watch.Stop()
                            seen.Close()
                        End If
                    End Sub
                watch.Start()
                ' Blocks until the found form is closed, so the timer starts first.
                Global.ProjectForView.My.MyApplication.Main(New String() {})
            End Sub)
        Assert.IsType(Of Global.ProjectForView.Form1)(seen)
        Assert.True(seen.IsDisposed)
    End Sub
End Class
