''' <summary>
''' Checks the country lists in the main window and the country window: the main list's count and
''' order, that picking a country hides the main window and opens the country window on that
''' country's saved page, and that the country window switches only to listed names. The shared URL
''' and NameOfCountry values carry the chosen page between the windows.
''' </summary>
Public Class CountryTests
    ''' <summary>
    ''' Builds the expected page path under aPath, filed by first letter: for "Вьетнам" it gives
    ''' aPath\Strani\В\Вьетнам.mhtml.
    ''' </summary>
    Private Shared Function PagePath(ByVal name As String) As String
        Return aPath & "\Strani\" & name.Substring(0, 1) & "\" & name & ".mhtml"
    End Function

    <Fact>
    Public Sub MainListHoldsTheThirtyEightNamesDecodedOnce()
        OnNewThread(
            Sub()
                Dim list = Forms.Form1.ComboBox1
                Forms.Form1.Show()
                Assert.True(PumpUntil(Function() list.Items.Count > 0))
                Forms.Form1.Refresh()
                Application.DoEvents()
                Assert.Equal(38, list.Items.Count)
                Assert.Equal("Австралия", list.Items(0))
                Assert.Equal("Аландские острова", list.Items(3))
                Assert.Equal("Вьетнам", list.Items(37))
            End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingInMainListOpensThatCountryAndHidesMainWindow()
        OnNewThread(
            Sub()
                For Each name In {"Австрия", "Босния и Герцеговина"}
                    Dim form1 = Forms.Form1
                    form1.Show()
                    Assert.True(PumpUntil(Function() form1.ComboBox1.Items.Count > 0))
                    ' The next two asserts run without pumping, so the selection handler must show
                    ' Form2 and hide Form1 at once; only the label waits.
                    form1.ComboBox1.SelectedItem = name

                    Dim form2 = Forms.Form2
                    Assert.True(form2.Visible)
                    Assert.False(form1.Visible)
                    Assert.True(PumpUntil(Function() form2.Label1.Text = name))
                    Assert.Equal(PagePath(name), URL)
                    Assert.True(IO.File.Exists(URL), URL)
                    form2.Close()
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub CountryWindowSwitchesToAnyListedCountryAndIgnoresOtherText()
        OnNewThread(
            Sub()
                ' Seeds both shared values before showing the window, as a main-list choice would.
                URL = PagePath("Австралия")
                NameOfCountry = "Австралия"
                Dim form2 = Forms.Form2
                form2.Show()
                Assert.True(PumpUntil(Function() form2.ComboBox1.Items.Count > 0))
                Assert.Equal(38, form2.ComboBox1.Items.Count)

                form2.ComboBox1.SelectedItem = "Вьетнам"
                Assert.True(PumpUntil(Function() form2.Label1.Text = "Вьетнам"))
                Assert.Equal(PagePath("Вьетнам"), URL)

                ' Mark the page loaded, as a browser engine would; a repaint must not load it again.
                GetType(WebBrowserBase).GetField("documentReady", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(form2.WebBrowser1, True)
                ' A name outside the list must leave the label and URL unchanged.
                form2.ComboBox1.Text = "Атлантида"
                form2.Refresh()
                Application.DoEvents()
                Assert.Equal("Вьетнам", form2.Label1.Text)
                Assert.Equal(PagePath("Вьетнам"), URL)
                Assert.False(form2.WebBrowser1.IsBusy)
            End Sub)
    End Sub
End Class
