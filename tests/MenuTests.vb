Public Class MenuTests
    ''' <summary>
    ''' Both windows' menus: a click shows Panel2 and the timer grows it until it stops itself at
    ''' 88 (the last height set before panelHeight passes 89); a second click hides it and the timer
    ''' brings the height back down to 4, the last height set before panelHeight reaches 0.
    ''' </summary>
    <Fact>
    Public Sub MenuButtonSlidesPanelOpenAndClosedInBothWindows()
        OnNewThread(
            Sub()
                Forms.Form1.Show()
                Forms.Form2.Show()
                For Each window In {New With {.Button = Forms.Form1.Button1, .Panel = Forms.Form1.Panel2, .Timer = Forms.Form1.Timer1},
                                    New With {.Button = Forms.Form2.Button1, .Panel = Forms.Form2.Panel2, .Timer = Forms.Form2.Timer1}}
                    Dim w = window
                    w.Button.PerformClick()
                    Assert.True(w.Panel.Visible)
                    Assert.True(PumpUntil(Function() Not w.Timer.Enabled))
                    Assert.Equal(88, w.Panel.Height)

                    w.Button.PerformClick()
                    Assert.False(w.Panel.Visible)
                    Assert.True(PumpUntil(Function() Not w.Timer.Enabled))
                    Assert.Equal(4, w.Panel.Height)
                Next
            End Sub)
    End Sub
End Class
