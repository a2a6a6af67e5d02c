''' <summary>
''' Runs the main window: the user picks a country from a list loaded from a text file, and the form
''' opens that country's saved page in Form2 and hides itself. Panel1's first paint fills ComboBox1.
''' A selection change maps the chosen text to a file path under aPath and stores it with the name
''' in URL and NameOfCountry before showing Form2. Button1 toggles Panel2 and starts Timer1, whose
''' ticks move the panel height 4 pixels at a time toward open or closed, using the shared fields
''' shrinking and panelHeight. Two other buttons open an about dialog and the Wiki form.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Read on every Timer1 tick: False grows Panel2 and True shrinks it. Form1_Load sets it to
    ''' True, and Button1_Click sets it before enabling the timer.
    ''' </summary>
    Dim shrinking As Boolean
    ''' <summary>
    ''' panelHeight is the height set on the next tick. Opening and closing share it, so reversing
    ''' mid-run continues from the current height.
    ''' </summary>
    Dim panelHeight As Integer
    ''' <summary>
    ''' Timer1 interval in milliseconds, applied once in Form1_Load; changing it alters how fast the
    ''' panel animates, not the 4-pixel step per tick.
    ''' </summary>
    Dim interval As Integer = 1

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' shrinking = False means grow and True means shrink. When closing, Panel2 is hidden at once,
        ' so the shrink steps run on a hidden panel.
        If Panel2.Visible = False Then
            shrinking = False
            Panel2.Visible = True
            ' Enabling a timer that is already running keeps it ticking, so a click during an
            ' animation only flips the direction.
            Timer1.Enabled = True
        Else
            shrinking = True
            Panel2.Visible = False
            Timer1.Enabled = True
        End If
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

        ' Paint fires on every redraw, so this guard makes the file load once; without it each
        ' repaint would append another 38 items.
        If ComboBox1.Items.Count > 0 Then
            Exit Sub
        End If

        ' The list is read from aPath, like the page paths below. Code page 1251 must match the
        ' file's encoding, or the names will not equal the literals in ComboBox1_SelectedIndexChanged.
        Dim sr As New System.IO.StreamReader(aPath & "\Strani\all.txt", System.Text.Encoding.GetEncoding(1251))

        ' The file must hold at least 38 lines. Any lines past the 38th are ignored.
        For i As Integer = 1 To 38
            ComboBox1.Items.Add(sr.ReadLine)
        Next
        sr.Close()

    End Sub

    ''' <summary>
    ''' Each block compares the selected text with one literal and, on a match, builds
    ''' aPath\Strani\&lt;first-letter folder&gt;\&lt;name&gt;.mhtml; for example "Бутан" gives aPath
    ''' &amp; "\Strani\Б\Бутан.mhtml". The blocks are separate If statements, so every comparison
    ''' runs, but the text equals at most one literal. Text that matches none leaves URL,
    ''' NameOfCountry and the window unchanged.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ComboBox1.Text = "Австралия" Then
            ' URL and NameOfCountry are assigned before Form2.Show(), so code in Form2 that runs
            ' as it is shown sees this selection rather than the previous one.
            URL = aPath & "\Strani\А\Австралия.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            ' Hide keeps this form and its loaded list in memory, so the list need not be read
            ' again when the form is shown later.
            Me.Hide()
        End If
        If ComboBox1.Text = "Австрия" Then
            URL = aPath & "\Strani\А\Австрия.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Азербайджан" Then
            URL = aPath & "\Strani\А\Азербайджан.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Аландские острова" Then
            URL = aPath & "\Strani\А\Аландские острова.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Албания" Then
            URL = aPath & "\Strani\А\Албания.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Американское Самоа" Then
            URL = aPath & "\Strani\А\Американское Самоа.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Ангилья" Then
            URL = aPath & "\Strani\А\Ангилья.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Англия" Then
            URL = aPath & "\Strani\А\Англия.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Ангола" Then
            URL = aPath & "\Strani\А\Ангола.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Андорра" Then
            URL = aPath & "\Strani\А\Андорра.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Антигуа и Барбуда" Then
            URL = aPath & "\Strani\А\Антигуа и Барбуда.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Аргентина" Then
            URL = aPath & "\Strani\А\Аргентина.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Армения" Then
            URL = aPath & "\Strani\А\Армения.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Аруба" Then
            URL = aPath & "\Strani\А\Аруба.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Афганистан" Then
            URL = aPath & "\Strani\А\Афганистан.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Багамские Острова" Then
            ' The folder letter follows the first letter of the name: А for the entries above, Б
            ' from here, and В from Вануату on.
            URL = aPath & "\Strani\Б\Багамские Острова.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Бангладеш" Then
            URL = aPath & "\Strani\Б\Бангладеш.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Барбадос" Then
            URL = aPath & "\Strani\Б\Барбадос.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Бахрейн" Then
            URL = aPath & "\Strani\Б\Бахрейн.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Белиз" Then
            URL = aPath & "\Strani\Б\Белиз.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Белоруссия" Then
            URL = aPath & "\Strani\Б\Белоруссия.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Бельгия" Then
            URL = aPath & "\Strani\Б\Бельгия.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Бермудские Острова" Then
            URL = aPath & "\Strani\Б\Бермудские Острова.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Болгария" Then
            URL = aPath & "\Strani\Б\Болгария.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Боливия" Then
            URL = aPath & "\Strani\Б\Боливия.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Босния и Герцеговина" Then
            URL = aPath & "\Strani\Б\Босния и Герцеговина.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Ботсвана" Then
            URL = aPath & "\Strani\Б\Ботсвана.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Бразилия" Then
            URL = aPath & "\Strani\Б\Бразилия.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Бруней" Then
            URL = aPath & "\Strani\Б\Бруней.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Буркина Фасо" Then
            URL = aPath & "\Strani\Б\Буркина Фасо.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Бурунди" Then
            URL = aPath & "\Strani\Б\Бурунди.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Бутан" Then
            URL = aPath & "\Strani\Б\Бутан.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Вануату" Then
            URL = aPath & "\Strani\В\Вануату.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Ватикан" Then
            URL = aPath & "\Strani\В\Ватикан.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Великобритания" Then
            URL = aPath & "\Strani\В\Великобритания.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Венгрия" Then
            URL = aPath & "\Strani\В\Венгрия.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Венесуэла" Then
            URL = aPath & "\Strani\В\Венесуэла.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
        If ComboBox1.Text = "Вьетнам" Then
            URL = aPath & "\Strani\В\Вьетнам.mhtml"
            NameOfCountry = ComboBox1.Text
            Form2.Show()
            Me.Hide()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' ShowDialog blocks this form until the about box closes, while Wiki.Show below opens the
        ' Wiki form alongside this one.
        AboutBox1.ShowDialog()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Wiki.Show()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'Выпадание менюшы
        If shrinking = False Then
            ' Height takes the value computed on the previous tick, so the first tick of an
            ' opening from zero sets Height to 0, and the panel grows only on later ticks.
            Panel2.Height = panelHeight
            ' panelHeight is an Integer, so panelHeight + 3.5 is rounded back with banker's rounding:
            ' 0 + 3.5 gives 4, 4 + 3.5 gives 8, and so on. Each tick therefore moves 4 pixels, and
            ' panelHeight stays a multiple of 4.
            panelHeight = panelHeight + 3.5
            ' The height is set before the step, so growth stops with Height at 88 and panelHeight
            ' at 92.
            ' The designer height of 93 is never reached.
            If panelHeight >= 89 Then
                ' Starting from 0, panelHeight reaches 92 after 23 ticks, one step of 4 per timer
                ' event.
                Timer1.Enabled = False
            End If
        ElseIf shrinking = True Then
            ' After a completed opening panelHeight is 92, so the first shrink tick sets Height to
            ' 92, four pixels above where growth stopped. The last tick sets Height to 4 and
            ' leaves panelHeight at 0.
            Panel2.Height = panelHeight
            ' From a multiple of 4, 4 - 3.5 rounds to 0, so closing ends with panelHeight exactly at 0
            ' and the next opening starts from zero.
            panelHeight = panelHeight - 3.5
            If panelHeight <= 0 Then
                Timer1.Enabled = False
            End If
        End If

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starting in the shrinking state, with panelHeight at its Integer default of 0, leaves
        ' nothing to animate until Button1 is clicked. Timer1 stays disabled at load, and only
        ' Button1_Click enables it.
        shrinking = True
        Timer1.Enabled = False
        Timer1.Interval = interval
    End Sub

    Private Sub ToolStripStatusLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Handles the status label click with an empty body, so clicking the label has no effect.
    ''' </summary>
    Private Sub ToolStripStatusLabel1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel1.Click

    End Sub


End Class
