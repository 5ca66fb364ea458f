' Provides the tabbed main window: an item editor, a placement tab, a quick-launch box, section
' renaming, skin selection and a help page. All settings are read from and written to one
' IniReader over ges.ini in the application folder. An item is an INI section named after it with
' Cil, Pic, Hod and Tex keys, and the code treats a name as a known item only when the file stored
' under its cil key exists on disk. Placement writes item names into numbered slots of numbered
' sections, and the quick-launch box records the chosen name before handing over to the StartGame
' form. Every tab's Enter handler first frees the tab backgrounds through clrbg, then fixes the
' window size, and all tabs except the help tab reload their skin image.
Partial Public Class EasyStart
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Folder of the running application; the INI file, the skin folders and the help pages are all
    ''' located relative to it.
    ''' </summary>
    Dim AppPath As String = My.Application.Info.DirectoryPath
    ''' <summary>
    ''' Single settings store shared by every handler; each read and write in this class goes
    ''' through this instance.
    ''' </summary>
    Dim ini As New WorkIni.IniReader(AppPath & "/ges.ini")
    ''' <summary>
    ''' Scratch string reused for dialog results, colour names and skin names, so its value is only
    ''' meaningful inside the handler that just set it.
    ''' </summary>
    Dim prom As String
    ''' <summary>
    ''' Loop counter shared by the skin-list loop and the skin-apply loop; each loop resets it to 0
    ''' before use.
    ''' </summary>
    Dim poc As Integer
    Dim ZvolSek As Integer
    Dim NazevPoložky As String

    Friend WithEvents btnS01 As Button
    Friend WithEvents btnS02 As Button
    Friend WithEvents btnS03 As Button
    Friend WithEvents btnS04 As Button
    Friend WithEvents btnS05 As Button
    Friend WithEvents btnS06 As Button
    Friend WithEvents btnS07 As Button
    Friend WithEvents btnS08 As Button
    Friend WithEvents btnS09 As Button
    Friend WithEvents btnS10 As Button
    Friend WithEvents btnP01 As Button
    Friend WithEvents btnP02 As Button
    Friend WithEvents btnP03 As Button
    Friend WithEvents btnP04 As Button
    Friend WithEvents btnP06 As Button
    Friend WithEvents btnP07 As Button
    Friend WithEvents btnP08 As Button
    Friend WithEvents btnP09 As Button
    Friend WithEvents btnP10 As Button
    Friend WithEvents lbNazev As Label
    Friend WithEvents btnstart As Button
    Friend WithEvents lbSta As Label
    Friend WithEvents lbHod As Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents tbNaz As System.Windows.Forms.TextBox
    Friend WithEvents tbEpop As System.Windows.Forms.TextBox
    Friend WithEvents tbEhod As System.Windows.Forms.TextBox
    Friend WithEvents tbEpic As System.Windows.Forms.TextBox
    Friend WithEvents tbEcil As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents tbQuickBox As System.Windows.Forms.TextBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbEstav As System.Windows.Forms.Label
    Friend WithEvents label11 As System.Windows.Forms.Label

    ''' <summary>
    ''' Fires on every edit of the name box, including edits this handler and Button5 make
    ''' themselves. Assigning tbNaz.Text inside it re-enters the handler, so the order of
    ''' assignments decides what the nested call sees.
    ''' </summary>
    Private Sub tbNaz_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbNaz.TextChanged
        ' "..." is the reset marker that Button5 writes after a save; it empties the detail fields
        ' so the nested lookup finds nothing to keep and does not prompt.
        If tbNaz.Text = "..." Then
            tbEcil.Text = "" : tbEpic.Text = "" : tbEhod.Text = "" : tbEpop.Text = "" : lbEstav.Text = "..."
        End If
        ' A name counts as an existing item only if its stored target file exists; the "-" default
        ' makes a missing section fail the check.
        If My.Computer.FileSystem.FileExists(ini.ReadString(tbNaz.Text, "cil", "-")) = True Then
            lbEstav.Text = "Položka nalezena" & vbNewLine & "Informace budou aktualizovány"
            tbEcil.Text = ini.ReadString(tbNaz.Text, "Cil", "")
            tbEpic.Text = ini.ReadString(tbNaz.Text, "Pic", "")
            tbEhod.Text = ini.ReadString(tbNaz.Text, "Hod", "")
            tbEpop.Text = ini.ReadString(tbNaz.Text, "Tex", "")
            lbEstav.ForeColor = Color.Green
        Else
            ' The prompt appears only when details are already filled in. Typing a new name after
            ' editing details is therefore treated as a rename question, not as a fresh entry.
            If tbEcil.Text <> "" Or tbEhod.Text <> "" Or tbEpic.Text <> "" Or tbEpop.Text <> "" Then
                prom = MsgBox("Název byl změněn. Chcete zachovat níže uvedené informace?" & vbNewLine & "  Ano: Zachová informace, zadáte nový název" & vbNewLine & "  Ne: Vyčistí textová pole pro nové zadání" & vbNewLine & "  Storno: Dokončení po změně, pokračovat", MsgBoxStyle.YesNoCancel)
                If prom = MsgBoxResult.Yes Then
                    ' Assigning the typed name re-runs this handler, which looks up the new name
                    ' and, if it is unknown, may prompt again.
                    tbNaz.Text = InputBox("Zadejte nový název")
                ElseIf prom = MsgBoxResult.No Then
                    ' The detail fields are cleared before tbNaz is emptied, so the re-entrant
                    ' call for the empty name sees empty fields and skips the prompt. The status
                    ' text is set only after that nested call returns.
                    tbEcil.Text = "" : tbEpic.Text = "" : tbEhod.Text = "" : tbEpop.Text = "" : tbNaz.Text = "" : lbEstav.Text = "Položka nenalezena" & vbNewLine & "Proběhne její vytvoření" & vbNewLine & "Překontrolujte si název, ten nelze později změnit" & vbNewLine & "Názvy delší než je políčko lze zadat, ale nebudou zobrazeny správně!"
                    lbEstav.ForeColor = Color.Red
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Picks the item's target file, starting from the path already entered.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        OpenFileDialog1.FileName = tbEcil.Text
BárBudeSe:
        OpenFileDialog1.ShowDialog()
        ' Reopens the dialog as long as no file name is set. Cancelling keeps the preset name, so
        ' with a path already present a cancel simply keeps it.
        If OpenFileDialog1.FileName <= "" Then GoTo BárBudeSe
        tbEcil.Text = OpenFileDialog1.FileName
    End Sub
    ''' <summary>
    ''' Picks the picture file. Unlike the target picker, this accepts whatever name the dialog
    ''' leaves, including the unchanged preset after a cancel.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        OpenFileDialog1.FileName = tbEpic.Text
        OpenFileDialog1.ShowDialog()
        tbEpic.Text = OpenFileDialog1.FileName
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Saves the four detail fields under a section named after the item, but only when the target
    ''' file exists, which matches the existence test used everywhere else to recognise items.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If My.Computer.FileSystem.FileExists(tbEcil.Text) = True Then
            ini.Write(tbNaz.Text, "Cil", tbEcil.Text)
            ini.Write(tbNaz.Text, "Pic", tbEpic.Text)
            ini.Write(tbNaz.Text, "Hod", tbEhod.Text)
            ini.Write(tbNaz.Text, "Tex", tbEpop.Text)
            ' Setting the marker triggers tbNaz_TextChanged, which clears the detail fields for
            ' the next entry.
            tbNaz.Text = "..."
            lbEstav.ForeColor = Color.Black
            Start.NotifyIcon1.ShowBalloonTip(100, "Gold! EasyStart", "Položka vytvořena", ToolTipIcon.Info)
        Else
            MsgBox("Cíl nebyl nalezen." & vbNewLine & "Zkontrolujte správnost cesty")
        End If
    End Sub
    ''' <summary>
    ''' Live status for the placement box: "storno" is a reserved word that marks the chosen slot to
    ''' be emptied, and any other text must name an item whose target file exists.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If My.Computer.FileSystem.FileExists(ini.ReadString(TextBox1.Text, "cil", "-")) = True Then
            label11.Text = "Nalezena" : label11.ForeColor = Color.Green
        ElseIf TextBox1.Text = "storno" Then
            label11.Text = "Storno polžky" : label11.ForeColor = Color.DodgerBlue
        Else
            label11.Text = "Nenalezeno" : label11.ForeColor = Color.Red
        End If
    End Sub
    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Accepts either a known item or the reserved word; anything else is refused with a
        ' message.
        If My.Computer.FileSystem.FileExists(ini.ReadString(TextBox1.Text, "cil", "-")) = True Or TextBox1.Text = "storno" Then
            ' "-" is stored for a cleared slot because polchanger shows "-" for absent slots, so a
            ' cleared slot looks the same as one never set.
            If TextBox1.Text = "storno" Then TextBox1.Text = "-"
            ' The slot address comes from the two spinners. For example, section 3 and slot 7
            ' write key "Položka7" in section "JmenoPolžekSekce3".
            ini.Write("JmenoPolžekSekce" & NumericUpDown1.Value, "Položka" & NumericUpDown2.Value, TextBox1.Text)
            label11.Text = "..."
            label11.ForeColor = Color.Black
            TextBox1.Text = ""
            ' After both spinners are reset, the label shows what occupies slot 1 of section 1.
            NumericUpDown1.Value = 1
            NumericUpDown2.Value = 1
            ' Resetting the spinners raises ValueChanged only if a value actually changes, so this
            ' explicit call refreshes the label even when both were already 1.
            polchanger()
            Start.NotifyIcon1.ShowBalloonTip(100, "Gold! EasyStart", "Umístění položky provedeno", ToolTipIcon.Info)
        Else
            MsgBox("Nelze umístit hru, která není v databázi" & vbNewLine & "Nejprve ji vytvořte v editoru")
        End If
    End Sub
    ''' <summary>
    ''' A name that resolves to an existing target starts the countdown. Any other text stops it and
    ''' resets the bar, so the launch happens only if the name is left unchanged long enough.
    ''' </summary>
    Private Sub tbQuickBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbQuickBox.TextChanged
        If My.Computer.FileSystem.FileExists(ini.ReadString(tbQuickBox.Text, "cil", "-")) = True Then
            Label8.Text = "Spouštím..."
            Timer1.Enabled = True
        Else
            ProgressBar1.Value = 0
            Label8.Text = "Hledám..."
            Timer1.Enabled = False
            ProgressBar1.Value = 0
        End If
    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ini.Write("Poslední", "Název", tbQuickBox.Text)
        StartGame.Show()
        Me.Close()
    End Sub
    Private Sub Form_KeyDown(ByVal enter As Integer, ByVal Shift As Integer)
        MsgBox("pok")
    End Sub
    ''' <summary>
    ''' Each tick advances the bar by one. Starting from 0, the launch fires on the 100th tick, so
    ''' the delay is 100 timer intervals.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ProgressBar1.Value = ProgressBar1.Value + 1
        If ProgressBar1.Value = 100 Then
            ProgressBar1.Value = 0
            ' The chosen name is stored under Poslední/Název before StartGame is shown, and the
            ' box is emptied before closing.
            ini.Write("Poslední", "Název", tbQuickBox.Text)
            StartGame.Show()
            tbQuickBox.Text = ""
            Timer1.Enabled = False
            Label8.Text = ""
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Switches to StartGame without recording a quick-launch name.
    ''' </summary>
    Private Sub Button6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        StartGame.Show()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Loads the ten section names into the edit boxes; missing entries show as "Sekce 1" to "Sekce
    ''' 10".
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        eds01.Text = ini.ReadString("JmenoSekce", "Sekce01", "Sekce 1")
        eds02.Text = ini.ReadString("JmenoSekce", "Sekce02", "Sekce 2")
        eds03.Text = ini.ReadString("JmenoSekce", "Sekce03", "Sekce 3")
        eds04.Text = ini.ReadString("JmenoSekce", "Sekce04", "Sekce 4")
        eds05.Text = ini.ReadString("JmenoSekce", "Sekce05", "Sekce 5")
        eds06.Text = ini.ReadString("JmenoSekce", "Sekce06", "Sekce 6")
        eds07.Text = ini.ReadString("JmenoSekce", "Sekce07", "Sekce 7")
        eds08.Text = ini.ReadString("JmenoSekce", "Sekce08", "Sekce 8")
        eds09.Text = ini.ReadString("JmenoSekce", "Sekce09", "Sekce 9")
        eds10.Text = ini.ReadString("JmenoSekce", "Sekce10", "Sekce 10")
    End Sub
    ''' <summary>
    ''' An empty box is stored as "-" rather than blank, so every section key always holds some text
    ''' after a save.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If eds01.Text = "" Then eds01.Text = "-"
        If eds02.Text = "" Then eds02.Text = "-"
        If eds03.Text = "" Then eds03.Text = "-"
        If eds04.Text = "" Then eds04.Text = "-"
        If eds05.Text = "" Then eds05.Text = "-"
        If eds06.Text = "" Then eds06.Text = "-"
        If eds07.Text = "" Then eds07.Text = "-"
        If eds08.Text = "" Then eds08.Text = "-"
        If eds09.Text = "" Then eds09.Text = "-"
        If eds10.Text = "" Then eds10.Text = "-"
        ini.Write("JmenoSekce", "Sekce01", eds01.Text)
        ini.Write("JmenoSekce", "Sekce02", eds02.Text)
        ini.Write("JmenoSekce", "Sekce03", eds03.Text)
        ini.Write("JmenoSekce", "Sekce04", eds04.Text)
        ini.Write("JmenoSekce", "Sekce05", eds05.Text)
        ini.Write("JmenoSekce", "Sekce06", eds06.Text)
        ini.Write("JmenoSekce", "Sekce07", eds07.Text)
        ini.Write("JmenoSekce", "Sekce08", eds08.Text)
        ini.Write("JmenoSekce", "Sekce09", eds09.Text)
        ini.Write("JmenoSekce", "Sekce10", eds10.Text)
        Start.NotifyIcon1.ShowBalloonTip(1000, "Gold! EasyStart", "Změny byly použity", ToolTipIcon.Info)
        ' Runs after all ten writes, so it reads the saved names.
        LoadNazvySekci()
    End Sub
    ''' <summary>
    ''' Asks for confirmation before loading a remote image, because PictureBox.Load fetches
    ''' synchronously and blocks the window while it waits.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        prom = MsgBox("Jesliže nejste připojení k internetu, tak tato akce může ohrozit stabilitu programu." & vbNewLine & "Chcete pokračovat?", MsgBoxStyle.YesNo, "Aktualizace")
        If prom = MsgBoxResult.Yes Then
            ' The image name is built from the version label's text, so a label showing 2.1
            ' requests ges2.1.png.
            PictureBox1.Load("http://updates.example/aktual/ges" & lbVerze.Text & ".png")
        Else
            MsgBox("Pokus o zjištění aktualizací přerušen uživatelem")
        End If
    End Sub
    ''' <summary>
    ''' Stores the checkbox state as 1 or 0 under Global/Buble.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            ini.Write("Global", "Buble", 1)
        Else
            ini.Write("Global", "Buble", 0)
        End If
    End Sub
    ''' <summary>
    ''' The help tab needs a larger window. MaximumSize is raised before Size, because the earlier
    ''' 748x499 limit would otherwise cap the new size.
    ''' </summary>
    Private Sub TabPage5_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage5.Enter
        clrbg()
        Me.MaximumSize = New Size(850, 600)
        Me.Size = New Size(850, 600)
        WebBrowser1.Url = New System.Uri(AppPath & "/help/ges/help/index.html")
    End Sub
    ''' <summary>
    ''' Applies the current skin: its background image plus four button and label colour groups. The
    ''' colour names come from the chapolclr, chasekclr, chastrclr and chagesclr keys that Button10
    ''' fills in.
    ''' </summary>
    Private Sub TabPage1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.Enter
        clrbg()
        Me.MaximumSize = New Size(748, 499)
        Me.Size = New Size(748, 499)
        ' The skin folder is named by Skin/change, with "gold! gold" as the default.
        ' Image.FromFile throws if esbg.jpg is missing from that folder.
        TabPage1.BackgroundImage = Image.FromFile(AppPath & "/skin/" & ini.ReadString("skin", "change", "gold! gold") & "/esbg.jpg")
        TabPage1.BackgroundImageLayout = ImageLayout.Stretch
        ' Colours are looked up by name through Color.FromName, so the INI values must be known
        ' colour names such as White or Black.
        prom = ini.ReadString("skin", "chapolclr", "White")
        btnP01.ForeColor = Color.FromName(prom) : btnP02.ForeColor = Color.FromName(prom) : btnP03.ForeColor = Color.FromName(prom) : btnP04.ForeColor = Color.FromName(prom) : btnP05.ForeColor = Color.FromName(prom) : btnP06.ForeColor = Color.FromName(prom) : btnP07.ForeColor = Color.FromName(prom) : btnP08.ForeColor = Color.FromName(prom) : btnP09.ForeColor = Color.FromName(prom) : btnP10.ForeColor = Color.FromName(prom)
        prom = ini.ReadString("skin", "chasekclr", "White")
        btnS01.ForeColor = Color.FromName(prom) : btnS02.ForeColor = Color.FromName(prom) : btnS03.ForeColor = Color.FromName(prom) : btnS04.ForeColor = Color.FromName(prom) : btnS05.ForeColor = Color.FromName(prom) : btnS06.ForeColor = Color.FromName(prom) : btnS07.ForeColor = Color.FromName(prom) : btnS08.ForeColor = Color.FromName(prom) : btnS09.ForeColor = Color.FromName(prom) : btnS10.ForeColor = Color.FromName(prom)
        prom = ini.ReadString("skin", "chastrclr", "Black")
        btnstart.ForeColor = Color.FromName(prom) : lbSta.ForeColor = Color.FromName(prom)
        prom = ini.ReadString("skin", "chagesclr", "Black")
        lbNazev.ForeColor = Color.FromName(prom) : lbHod.ForeColor = Color.FromName(prom)
    End Sub
    Private Sub TabPage2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage2.Enter
        clrbg()
        Me.MaximumSize = New Size(748, 499)
        Me.Size = New Size(748, 499)
        TabPage2.BackgroundImage = Image.FromFile(AppPath & "/skin/" & ini.ReadString("skin", "change", "gold! gold") & "/hobg.jpg")
        TabPage2.BackgroundImageLayout = ImageLayout.Stretch
    End Sub
    Private Sub TabPage3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage3.Enter
        clrbg()
        Me.MaximumSize = New Size(748, 499)
        Me.Size = New Size(748, 499)
        TabPage3.BackgroundImage = Image.FromFile(AppPath & "/skin/" & ini.ReadString("skin", "change", "gold! gold") & "/dnbg.jpg")
        TabPage3.BackgroundImageLayout = ImageLayout.Stretch
    End Sub
    ''' <summary>
    ''' Besides the background, this tab rebuilds the skin list from numbered keys in the Skin
    ''' section.
    ''' </summary>
    Private Sub TabPage4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage4.Enter
        clrbg()
        Me.MaximumSize = New Size(748, 499)
        Me.Size = New Size(748, 499)
        TabPage4.BackgroundImage = Image.FromFile(AppPath & "/skin/" & ini.ReadString("skin", "change", "gold! gold") & "/dnbg.jpg")
        TabPage4.BackgroundImageLayout = ImageLayout.Stretch
        ComboBox1.Items.Clear()
        poc = 0
novakooo:
        ' The counter is incremented before the read, so keys 1 through 100 are each read once,
        ' and the loop exits right after key 100.
        poc = poc + 1
        prom = ini.ReadString("Skin", poc, "0")
        ' "0" is the default for a missing key, so an entry whose value is literally "0" is also
        ' skipped.
        If prom <> "0" Then ComboBox1.Items.Add(ini.ReadString("Skin", poc, ""))
        If poc = 100 Then GoTo novako
        GoTo novakooo
novako:
        GroupBox8.Text = "Barevný motiv: " & ini.ReadString("Skin", "change", "gold! gold")
    End Sub
    Private Sub TabPage6_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage6.Enter
        clrbg()
        Me.MaximumSize = New Size(748, 499)
        Me.Size = New Size(748, 499)
        TabPage6.BackgroundImage = Image.FromFile(AppPath & "/skin/" & ini.ReadString("skin", "change", "gold! gold") & "/dnbg.jpg")
        TabPage6.BackgroundImageLayout = ImageLayout.Stretch
    End Sub
    ''' <summary>
    ''' Both spinners share polchanger, so changing either one re-reads the slot they address
    ''' together.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        polchanger()
    End Sub
    ''' <summary>
    ''' Shows what the spinners' section and slot currently hold, or "-" when the key is absent.
    ''' </summary>
    Private Sub polchanger()
        Label22.Text = ini.ReadString("JmenoPolžekSekce" & NumericUpDown1.Value, "Položka" & NumericUpDown2.Value, "-")
    End Sub
    Private Sub NumericUpDown2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown2.ValueChanged
        polchanger()
    End Sub
    ''' <summary>
    ''' Disposes each tab's background before dropping it, so only the image that the entering tab
    ''' loads next stays in memory.
    ''' </summary>
    Private Sub clrbg()
        TabPage1.BackgroundImage?.Dispose()
        TabPage1.BackgroundImage = Nothing
        TabPage2.BackgroundImage?.Dispose()
        TabPage2.BackgroundImage = Nothing
        TabPage3.BackgroundImage?.Dispose()
        TabPage3.BackgroundImage = Nothing
        TabPage4.BackgroundImage?.Dispose()
        TabPage4.BackgroundImage = Nothing
        TabPage5.BackgroundImage = Nothing
        TabPage6.BackgroundImage?.Dispose()
        TabPage6.BackgroundImage = Nothing
    End Sub
    ''' <summary>
    ''' Previews the chosen skin's esbg.jpg. The old preview is disposed first, which releases its
    ''' file, and the existence check keeps Image.FromFile from throwing.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If My.Computer.FileSystem.FileExists(AppPath & "/skin/" & ComboBox1.Text & "/esbg.jpg") = True Then
            PictureBox3.Image?.Dispose()
            PictureBox3.Image = Image.FromFile(AppPath & "/skin/" & ComboBox1.Text & "/esbg.jpg")
        Else
            MsgBox("Snímek nebyl nalezen")
        End If
    End Sub
    ''' <summary>
    ''' Makes the selected skin current and copies its colours into the active colour keys. With no
    ''' selection, nothing is written and the form stays open.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If ComboBox1.Text <> "" Then
            ini.Write("Skin", "change", ComboBox1.Text)
            poc = 0
novakooo:
            ' Searches keys 1 to 100 for the entry whose value equals the selected name; that
            ' key's number prefixes its colour keys.
            poc = poc + 1
            prom = ini.ReadString("Skin", poc, "0")
            If prom = ComboBox1.Text Then
                ' For a skin stored under key 3, this reads 3p, 3s, 3r and 3g, and any of them
                ' that is missing becomes "black".
                ini.Write("Skin", "chapolclr", ini.ReadString("Skin", poc & "p", "black"))
                ini.Write("Skin", "chasekclr", ini.ReadString("Skin", poc & "s", "black"))
                ini.Write("Skin", "chastrclr", ini.ReadString("Skin", poc & "r", "black"))
                ini.Write("Skin", "chagesclr", ini.ReadString("Skin", poc & "g", "black"))
                GoTo novako2
            End If
            ' If no key up to 100 matches, only Skin/change is updated and the previous colour
            ' keys remain.
            If poc = 100 Then GoTo novako2
            GoTo novakooo
novako2:
            Start.NotifyIcon1.ShowBalloonTip(1000, "Gold! EasyStart", "Změny byly použity", ToolTipIcon.Info)
            Me.Close()
        End If
    End Sub

End Class
