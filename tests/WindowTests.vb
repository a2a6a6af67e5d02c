''' <summary>
''' Clicks main-window buttons and checks what opens: Button4 shows the Wiki window with its browser
''' docked to fill it, and Button3 shows the about box modally.
''' </summary>
Public Class WindowTests
    <Fact>
    Public Sub EncyclopediaButtonShowsWikiWithFullBrowser()
        OnNewThread(
            Sub()
                Forms.Form1.Show()
                ' Opens the menu panel before Button4 is clicked.
                Forms.Form1.Button1.PerformClick()
                Forms.Form1.Button4.PerformClick()
                Assert.True(Forms.Wiki.Visible)
                Assert.Equal(DockStyle.Fill, Forms.Wiki.WebBrowser1.Dock)
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutButtonShowsTitleAndVersionModallyAndOkClosesIt()
        OnNewThread(
            Sub()
                Dim info = Global.ProjectForView.My.MyProject.Application.Info
                Dim about = Forms.AboutBox1
                Dim shown As String() = Nothing
                ' Because the box is modal, Button3's click stays blocked while it is open, so the
                ' values are read and OK is clicked from Shown, which lets the click return.
                AddHandler about.Shown,
                    Sub()
                        shown = {about.Text, about.LabelProductName.Text, about.LabelVersion.Text, CStr(about.Modal)}
                        about.OKButton.PerformClick()
                    End Sub
                Forms.Form1.Show()
                Forms.Form1.Button3.PerformClick()
                Assert.Equal({"О программе " & info.Title, info.Title, "Версия " & info.Version.ToString, "True"}, shown)
                Assert.False(about.Visible)
            End Sub)
    End Sub
End Class
