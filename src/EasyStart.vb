' Builds a two-level launcher menu from an INI store read through ini.ReadString: ten section
' buttons take their captions from one INI section, and picking a section fills ten item buttons
' from a per-section INI section. Clicking an item shows its picture, text and stats from an INI
' section named after that item. The start button records the shown item as the last one launched,
' opens StartGame and closes this form. The shared values ZvolSek (chosen section number) and
' NazevPoložky (chosen item name) link the click handlers to the loaders. Each loader must run
' after its value is set.
Partial Public Class EasyStart
    Inherits System.Windows.Forms.Form

#Region "Recourses"

    ''' <summary>
    ''' WithEvents lets event handlers bind to these controls through Handles clauses, as
    ''' btnP05_Click does for btnP05.
    ''' </summary>
    Friend WithEvents eds10 As System.Windows.Forms.TextBox
    Friend WithEvents eds09 As System.Windows.Forms.TextBox
    Friend WithEvents eds08 As System.Windows.Forms.TextBox
    Friend WithEvents eds07 As System.Windows.Forms.TextBox
    Friend WithEvents eds06 As System.Windows.Forms.TextBox
    Friend WithEvents eds05 As System.Windows.Forms.TextBox
    Friend WithEvents eds04 As System.Windows.Forms.TextBox
    Friend WithEvents eds03 As System.Windows.Forms.TextBox
    Friend WithEvents eds02 As System.Windows.Forms.TextBox
    Friend WithEvents eds01 As System.Windows.Forms.TextBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbVerze As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents btnP05 As System.Windows.Forms.Button
#End Region

    ''' <summary>
    ''' Sets the captions of the ten section buttons from keys Sekce01 to Sekce10 under JmenoSekce.
    ''' A missing key falls back to "Sekce N", so the button stays enabled. Only an explicit "-" in
    ''' the INI turns a section off.
    ''' </summary>
    Private Sub LoadNazvySekci()

        btnS01.Text = ini.ReadString("JmenoSekce", "Sekce01", "Sekce 1")
        btnS02.Text = ini.ReadString("JmenoSekce", "Sekce02", "Sekce 2")
        btnS03.Text = ini.ReadString("JmenoSekce", "Sekce03", "Sekce 3")
        btnS04.Text = ini.ReadString("JmenoSekce", "Sekce04", "Sekce 4")
        btnS05.Text = ini.ReadString("JmenoSekce", "Sekce05", "Sekce 5")
        btnS06.Text = ini.ReadString("JmenoSekce", "Sekce06", "Sekce 6")
        btnS07.Text = ini.ReadString("JmenoSekce", "Sekce07", "Sekce 7")
        btnS08.Text = ini.ReadString("JmenoSekce", "Sekce08", "Sekce 8")
        btnS09.Text = ini.ReadString("JmenoSekce", "Sekce09", "Sekce 9")
        btnS10.Text = ini.ReadString("JmenoSekce", "Sekce10", "Sekce 10")

        'Tímto se zakáží sekce s názvem '-'
        If btnS01.Text = "-" Then
            btnS01.Enabled = False
        Else
            btnS01.Enabled = True
        End If

        If btnS02.Text = "-" Then
            btnS02.Enabled = False
        Else
            btnS02.Enabled = True
        End If

        If btnS03.Text = "-" Then
            btnS03.Enabled = False
        Else
            btnS03.Enabled = True
        End If

        If btnS04.Text = "-" Then
            btnS04.Enabled = False
        Else
            btnS04.Enabled = True
        End If

        If btnS05.Text = "-" Then
            btnS05.Enabled = False
        Else
            btnS05.Enabled = True
        End If

        If btnS06.Text = "-" Then
            btnS06.Enabled = False
        Else
            btnS06.Enabled = True
        End If

        If btnS07.Text = "-" Then
            btnS07.Enabled = False
        Else
            btnS07.Enabled = True
        End If

        If btnS08.Text = "-" Then
            btnS08.Enabled = False
        Else
            btnS08.Enabled = True
        End If

        If btnS09.Text = "-" Then
            btnS09.Enabled = False
        Else
            btnS09.Enabled = True
        End If

        If btnS10.Text = "-" Then
            btnS10.Enabled = False
        Else
            btnS10.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Fills the item buttons for the section number in ZvolSek, then resets the detail panel so
    ''' details of an item from the previous section do not stay on screen. It runs at form load and
    ''' after every section click.
    ''' </summary>
    Private Sub LoadNazvyPoložek()

        ' The section name is built from ZvolSek, and item keys carry no leading zero. For
        ' example, ZvolSek = 3 reads keys Položka1 to Položka10 under [JmenoPolžekSekce3]. The
        ' section spelling here must match the INI exactly.
        btnP01.Text = ini.ReadString("JmenoPolžekSekce" & ZvolSek, "Položka1", "-")
        btnP02.Text = ini.ReadString("JmenoPolžekSekce" & ZvolSek, "Položka2", "-")
        btnP03.Text = ini.ReadString("JmenoPolžekSekce" & ZvolSek, "Položka3", "-")
        btnP04.Text = ini.ReadString("JmenoPolžekSekce" & ZvolSek, "Položka4", "-")
        btnP05.Text = ini.ReadString("JmenoPolžekSekce" & ZvolSek, "Položka5", "-")
        btnP06.Text = ini.ReadString("JmenoPolžekSekce" & ZvolSek, "Položka6", "-")
        btnP07.Text = ini.ReadString("JmenoPolžekSekce" & ZvolSek, "Položka7", "-")
        btnP08.Text = ini.ReadString("JmenoPolžekSekce" & ZvolSek, "Položka8", "-")
        btnP09.Text = ini.ReadString("JmenoPolžekSekce" & ZvolSek, "Položka9", "-")
        btnP10.Text = ini.ReadString("JmenoPolžekSekce" & ZvolSek, "Položka10", "-")

        ' My.Computer.Audio.Play defaults to background playback, so the sound does not block the
        ' rest of the loading.
        My.Computer.Audio.Play(AppPath & "/Sound/sp.wav")

        ' "-" is both the default for a missing key and the disable marker, so any unconfigured
        ' item slot ends up greyed out.
        If btnP01.Text = "-" Then
            btnP01.Enabled = False
        Else
            btnP01.Enabled = True
        End If

        If btnP02.Text = "-" Then
            btnP02.Enabled = False
        Else
            btnP02.Enabled = True
        End If

        If btnP03.Text = "-" Then
            btnP03.Enabled = False
        Else
            btnP03.Enabled = True
        End If

        If btnP04.Text = "-" Then
            btnP04.Enabled = False
        Else
            btnP04.Enabled = True
        End If

        If btnP05.Text = "-" Then
            btnP05.Enabled = False
        Else
            btnP05.Enabled = True
        End If

        If btnP06.Text = "-" Then
            btnP06.Enabled = False
        Else
            btnP06.Enabled = True
        End If

        If btnP07.Text = "-" Then
            btnP07.Enabled = False
        Else
            btnP07.Enabled = True
        End If

        If btnP08.Text = "-" Then
            btnP08.Enabled = False
        Else
            btnP08.Enabled = True
        End If

        If btnP09.Text = "-" Then
            btnP09.Enabled = False
        Else
            btnP09.Enabled = True
        End If

        If btnP10.Text = "-" Then
            btnP10.Enabled = False
        Else
            btnP10.Enabled = True
        End If

        ' These are the placeholder title and hint that btnstart_Click treats as "no item
        ' selected".
        lbNazev.Text = "Gold! EasyStart"
        lbHod.Text = "...spouštějte jednoduše"
        tbText.Text = ""
        PictBox.Load(AppPath & "/gesimg.jpg")
        ' With no item chosen, the stats label shows the global Celkem value instead of an item's
        ' Sta value.
        lbSta.Text = ini.ReadString("Global", "Celkem", 0)

        End Sub

    ''' <summary>
    ''' Shows the details of the item named in NazevPoložky, read from the INI section of the same
    ''' name. The Pic, Tex, Hod and Sta keys give the image path, text, hint label and stats.
    ''' </summary>
    Private Sub PoložkaLoad()

        PictBox.Image = Nothing

        ' The item name placed in lbNazev is what btnstart_Click later saves as the last launched
        ' item.
        lbNazev.Text = NazevPoložky

        ' A missing Pic key returns "-", which normally fails the existence check. The item then
        ' shows noimage.jpg instead of throwing on a bad path.
        If My.Computer.FileSystem.FileExists(ini.ReadString(NazevPoložky, "Pic", "-")) Then
            PictBox.Load(ini.ReadString(NazevPoložky, "Pic", "-"))
        Else
            PictBox.Load(AppPath & "/noimage.jpg")
        End If

        tbText.Text = ini.ReadString(NazevPoložky, "Tex", "-")
        lbHod.Text = ini.ReadString(NazevPoložky, "Hod", "-")
        lbSta.Text = ini.ReadString(NazevPoložky, "Sta", "0")

        My.Computer.Audio.Play(AppPath & "/Sound/ps.wav")

    End Sub

    ''' <summary>
    ''' Order matters here. LoadNazvyPoložek sets lbNazev to its placeholder, and the line after it
    ''' replaces that with the form caption. The start button checks for both titles.
    ''' </summary>
    Private Sub EasyStart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LoadNazvySekci()
        LoadNazvyPoložek()

        lbNazev.Text = Me.Text
        lbSta.Text = ini.ReadString("Global", "Celkem", "0")

        ' Reads the name stored by btnstart_Click on an earlier launch. When none is stored, the
        ' default "nenalezeno" disables Button6. Nothing here enables Button6 again.
        Label10.Text = ini.ReadString("Poslední", "Název", "nenalezeno")

        If Label10.Text = "nenalezeno" Then
            Button6.Enabled = False
        End If

        ' The default of 1 means CheckBox1 starts checked when the Buble key is absent.
        If ini.ReadString("Global", "Buble", 1) = 1 Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' The number stored becomes the suffix of the INI section that LoadNazvyPoložek reads, so
    ''' button N maps to [JmenoPolžekSekceN].
    ''' </summary>
    Private Sub btnS01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnS01.Click
        ZvolSek = 1
        LoadNazvyPoložek()
    End Sub

    Private Sub btnS06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnS06.Click
        ZvolSek = 6
        LoadNazvyPoložek()
    End Sub

    Private Sub btnS02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnS02.Click
        ZvolSek = 2
        LoadNazvyPoložek()
    End Sub

    Private Sub btnS07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnS07.Click
        ZvolSek = 7
        LoadNazvyPoložek()
    End Sub

    Private Sub btnS03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnS03.Click
        ZvolSek = 3
        LoadNazvyPoložek()
    End Sub

    Private Sub btnS08_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnS08.Click
        ZvolSek = 8
        LoadNazvyPoložek()
    End Sub

    Private Sub btnS04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnS04.Click
        ZvolSek = 4
        LoadNazvyPoložek()
    End Sub

    Private Sub btnS09_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnS09.Click
        ZvolSek = 9
        LoadNazvyPoložek()
    End Sub

    Private Sub btnS05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnS05.Click
        ZvolSek = 5
        LoadNazvyPoložek()
    End Sub

    Private Sub btnS10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnS10.Click
        ZvolSek = 10
        LoadNazvyPoložek()
    End Sub

    Private Sub btnP01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnP01.Click
        ' The button caption doubles as the INI section name for the item's details. The caption
        ' written in the section list must therefore equal that section's header.
        NazevPoložky = btnP01.Text
        PoložkaLoad()
    End Sub

    Private Sub btnP02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnP02.Click
        NazevPoložky = btnP02.Text
        PoložkaLoad()
    End Sub

    Private Sub btnP03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnP03.Click
        NazevPoložky = btnP03.Text
        PoložkaLoad()
    End Sub

    Private Sub btnP04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnP04.Click
        NazevPoložky = btnP04.Text
        PoložkaLoad()
    End Sub

    Private Sub btnP05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnP05.Click
        NazevPoložky = btnP05.Text
        PoložkaLoad()
    End Sub

    Private Sub btnP06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnP06.Click
        NazevPoložky = btnP06.Text
        PoložkaLoad()
    End Sub

    Private Sub btnP07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnP07.Click
        NazevPoložky = btnP07.Text
        PoložkaLoad()
    End Sub

    Private Sub btnP08_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnP08.Click
        NazevPoložky = btnP08.Text
        PoložkaLoad()
    End Sub

    Private Sub btnP09_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnP09.Click
        NazevPoložky = btnP09.Text
        PoložkaLoad()
    End Sub

    Private Sub btnP10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnP10.Click
        NazevPoložky = btnP10.Text
        PoložkaLoad()
    End Sub

    ''' <summary>
    ''' lbNazev holds one of the two titles until an item is picked: LoadNazvyPoložek sets the
    ''' first, and EasyStart_Load copies the form caption, which the second string is checked
    ''' against. Any other text counts as a chosen item.
    ''' </summary>
    Private Sub btnstart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnstart.Click
        If lbNazev.Text = "Gold! EasyStart" Or lbNazev.Text = "Gold! EasyStart 5" Then
            MsgBox("Nejprve vyberte položku.")
        Else
            PictBox.Load(AppPath & "/n.jpg")
            PictBox.Image = Nothing
            ' Saving under Poslední/Název lets the next EasyStart_Load show this item in Label10
            ' and keep Button6 enabled.
            ini.Write("Poslední", "Název", lbNazev.Text)
            My.Computer.Audio.Play(AppPath & "/Sound/pl.wav")
            ' StartGame is shown before this form closes, so the launcher hands over to it rather
            ' than ending with no form open.
            StartGame.Show()
            Me.Close()
        End If
    End Sub
End Class
