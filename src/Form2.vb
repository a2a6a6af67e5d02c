''' <summary>
''' Shows a chosen country's page from .mhtml files saved in the Strani folder under the program's
''' folder. Picking a name in ComboBox1 sets the shared URL and NameOfCountry and forces a repaint.
''' The Panel1 paint handler then fills the list on first use, loads the page into WebBrowser1 and
''' sets the heading, so the module-level URL, NameOfCountry and aPath carry the state between these
''' handlers. Separately, Button1 shows or hides Panel2 and starts Timer1, whose ticks move
''' Panel2.Height toward open or closed according to shrinking.
''' </summary>
Public Class Form2


    ''' <summary>
    ''' shrinking picks the animation direction: False grows Panel2, True shrinks it.
    ''' </summary>
    Dim shrinking As Boolean
    ''' <summary>
    ''' The page that WebBrowser1 was last sent to.
    ''' </summary>
    Dim shownURL As String
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form title is set in code on each load, and the timer stays off until Button1 starts
        ' an animation.
        Me.Text = "Cтраны"
        Timer1.Enabled = False
        ' The tick rate is limited by the Windows Forms timer resolution, so ticks come further
        ' apart than 1 ms and the animation speed depends on the system clock.
        Timer1.Interval = 1
    End Sub
    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        ' The list is filled on the first paint, not in Load; afterwards Count is 38, so the file
        ' is not opened again.
        If ComboBox1.Items.Count = 0 Then
            ' The list lies beside the pages under aPath; code page 1251 is needed to read the
            ' Cyrillic names correctly.
            Dim all As New System.IO.StreamReader(aPath + "\Strani\all.txt", System.Text.Encoding.GetEncoding(1251))
            ' Exactly 38 lines are read, so the file needs at least that many, and any further
            ' lines are not listed.
            For i As Integer = 1 To 38
                ComboBox1.Items.Add(all.ReadLine)
            Next
            ' Closing releases the file right after the 38 reads instead of holding it while the
            ' form is open.
            all.Close()
        End If
        ' Me.Refresh in the selection handler repaints Panel1, which lands here to load the page
        ' and set the heading. Resizing or uncovering the window repaints too, so the page is
        ' loaded only when URL has changed.
        If URL <> shownURL Then
            ' shownURL is updated before Navigate, so any repaint during loading sees the URLs as
            ' equal and does not start the same page again.
            shownURL = URL
            WebBrowser1.Navigate(URL)
        End If
        ' The heading is set on every paint, and before any selection NameOfCountry is Nothing, so
        ' Label1 shows empty text.
        Label1.Text = NameOfCountry
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' There are 38 names here, matching the 38 lines read in Panel1_Paint. A list entry that
        ' equals none of these strings leaves URL and the heading unchanged, and because the names
        ' differ, at most one block runs per selection.
        If ComboBox1.Text = "Австралия" Then
            ' Pages are grouped by the first letter of the name: the А entries use folder А, and
            ' the same holds for Б and В below.
            URL = aPath + "\Strani\А\Австралия.mhtml"
            NameOfCountry = ComboBox1.Text
            ' URL and NameOfCountry must be set before Refresh, because the paint it triggers
            ' reads both.
            Me.Refresh()
        End If
        If ComboBox1.Text = "Австрия" Then
            URL = aPath + "\Strani\А\Австрия.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        If ComboBox1.Text = "Азербайджан" Then
            URL = aPath + "\Strani\А\Азербайджан.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        If ComboBox1.Text = "Аландские острова" Then
            URL = aPath + "\Strani\А\Аландские острова.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        If ComboBox1.Text = "Албания" Then
            URL = aPath + "\Strani\А\Албания.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        If ComboBox1.Text = "Американское Самоа" Then
            URL = aPath + "\Strani\А\Американское Самоа.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        If ComboBox1.Text = "Ангилья" Then
            URL = aPath + "\Strani\А\Ангилья.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        If ComboBox1.Text = "Англия" Then
            URL = aPath + "\Strani\А\Англия.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        If ComboBox1.Text = "Ангола" Then
            URL = aPath + "\Strani\А\Ангола.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        If ComboBox1.Text = "Андорра" Then
            URL = aPath + "\Strani\А\Андорра.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        If ComboBox1.Text = "Антигуа и Барбуда" Then
            URL = aPath + "\Strani\А\Антигуа и Барбуда.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        If ComboBox1.Text = "Аргентина" Then
            URL = aPath + "\Strani\А\Аргентина.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        If ComboBox1.Text = "Армения" Then
            URL = aPath + "\Strani\А\Армения.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        If ComboBox1.Text = "Аруба" Then
            URL = aPath + "\Strani\А\Аруба.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        If ComboBox1.Text = "Афганистан" Then
            URL = aPath + "\Strani\А\Афганистан.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        ' From here the names start with Б, so the path uses the Б folder.
        If ComboBox1.Text = "Багамские Острова" Then
            URL = aPath + "\Strani\Б\Багамские Острова.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        If ComboBox1.Text = "Бангладеш" Then
            URL = aPath + "\Strani\Б\Бангладеш.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        If ComboBox1.Text = "Барбадос" Then
            URL = aPath + "\Strani\Б\Барбадос.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        If ComboBox1.Text = "Бахрейн" Then
            URL = aPath + "\Strani\Б\Бахрейн.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        If ComboBox1.Text = "Белиз" Then
            URL = aPath + "\Strani\Б\Белиз.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        If ComboBox1.Text = "Белоруссия" Then
            URL = aPath + "\Strani\Б\Белоруссия.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        If ComboBox1.Text = "Бельгия" Then
            URL = aPath + "\Strani\Б\Бельгия.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        If ComboBox1.Text = "Бермудские Острова" Then
            URL = aPath + "\Strani\Б\Бермудские Острова.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        If ComboBox1.Text = "Болгария" Then
            URL = aPath + "\Strani\Б\Болгария.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        If ComboBox1.Text = "Боливия" Then
            URL = aPath + "\Strani\Б\Боливия.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        If ComboBox1.Text = "Босния и Герцеговина" Then
            URL = aPath + "\Strani\Б\Босния и Герцеговина.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        If ComboBox1.Text = "Ботсвана" Then
            URL = aPath + "\Strani\Б\Ботсвана.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        If ComboBox1.Text = "Бразилия" Then
            URL = aPath + "\Strani\Б\Бразилия.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        If ComboBox1.Text = "Бруней" Then
            URL = aPath + "\Strani\Б\Бруней.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        If ComboBox1.Text = "Буркина Фасо" Then
            URL = aPath + "\Strani\Б\Буркина Фасо.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        If ComboBox1.Text = "Бурунди" Then
            URL = aPath + "\Strani\Б\Бурунди.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        If ComboBox1.Text = "Бутан" Then
            URL = aPath + "\Strani\Б\Бутан.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        ' The last six names start with В and use the В folder.
        If ComboBox1.Text = "Вануату" Then
            URL = aPath + "\Strani\В\Вануату.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        If ComboBox1.Text = "Ватикан" Then
            URL = aPath + "\Strani\В\Ватикан.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        If ComboBox1.Text = "Великобритания" Then
            URL = aPath + "\Strani\В\Великобритания.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        If ComboBox1.Text = "Венгрия" Then
            URL = aPath + "\Strani\В\Венгрия.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        If ComboBox1.Text = "Венесуэла" Then
            URL = aPath + "\Strani\В\Венесуэла.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If
        If ComboBox1.Text = "Вьетнам" Then
            URL = aPath + "\Strani\В\Вьетнам.mhtml"
            NameOfCountry = ComboBox1.Text
            Me.Refresh()
        End If

    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted

    End Sub



    ''' <summary>
    ''' The panel is shown or hidden at once and the timer then moves its height. When closing, the
    ''' panel is already hidden, so the shrink only brings panelHeight back down for the next
    ''' opening.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Panel2.Visible = False Then
            shrinking = False
            Panel2.Visible = True
            ' A click during an animation only flips shrinking, so the panel reverses from the
            ' current panelHeight. For example, closing at 40 steps down from 40 to 0.
            Timer1.Enabled = True
        Else
            shrinking = True
            Panel2.Visible = False
            Timer1.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' panelHeight keeps its value between animations, so each one starts where the last one
    ''' stopped.
    ''' </summary>
    Dim panelHeight As Integer


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If shrinking = False Then
            ' Height is set before the step, so the panel always lags panelHeight by one step.
            Panel2.Height = panelHeight
            ' panelHeight is an Integer, so panelHeight + 3.5 is rounded to even on assignment (3.5 to
            ' 4, 7.5 to 8) and the real step is 4. Opening sets heights 0 to 88 and stops with
            ' panelHeight = 92.
            panelHeight = panelHeight + 3.5
            ' The check uses 89 because heights come in steps of 4: 88 still passes, and the next
            ' value, 92, stops the timer.
            If panelHeight >= 89 Then
                Timer1.Enabled = False


            End If
        ElseIf shrinking = True Then
            Panel2.Height = panelHeight
            ' Subtracting 3.5 also rounds to even: 92 - 3.5 = 88.5 becomes 88, so the step is 4
            ' here too. From 92 the heights set are 92 down to 4, and panelHeight ends at 0 (4 -
            ' 3.5 = 0.5 rounds to 0), ready for the next opening.
            panelHeight = panelHeight - 3.5
            ' A height of 0 is never applied while shrinking, which does not matter because Panel2
            ' is already hidden by Button1_Click.
            If panelHeight <= 0 Then
                Timer1.Enabled = False

            End If
        End If
    End Sub
End Class
