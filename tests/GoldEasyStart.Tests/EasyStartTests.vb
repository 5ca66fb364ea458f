''' <summary>
''' What EasyStart does for its user, each test on a real form and a settings file that the test
''' writes. The game is a script that leaves the file "started" behind.
''' </summary>
Public Class EasyStartTests
    Implements IDisposable

    ''' <summary>
    ''' Every path the tests use is built from the folder that holds the EasyStart assembly. The
    ''' ges.ini file, the game script, the marker file and the skin folders all live there.
    ''' </summary>
    Private ReadOnly Folder As String = IO.Path.GetDirectoryName(GetType(EasyStart).Assembly.Location)
    Private ReadOnly Game As String = Folder & "/game.sh"
    Private ReadOnly Started As String = Folder & "/started"

    ' Writes ges.ini, where GAME stands for the game script, and shows EasyStart as the program does.
    Private Function Open(Optional ByVal ini As String = Nothing) As EasyStart
        ' Passing Nothing keeps the ges.ini left by the previous Open, so a test can reopen the
        ' form over settings it has just changed. An empty string writes an empty file. GAME
        ' becomes the script's full path.
        If ini IsNot Nothing Then IO.File.WriteAllText(Folder & "/ges.ini", ini.Replace("GAME", Game))
        ' The script only creates the Started file, so the file's existence shows that
        ' Process.Start really ran the stored target. chmod marks the script executable so it can
        ' be started as a program.
        IO.File.WriteAllText(Game, "#!/bin/sh" & vbLf & "touch '" & Started & "'" & vbLf)
        Process.Start("chmod", "+x " & Game).WaitForExit()
        ' Removing the marker first means WaitFor can only succeed on a start made during this
        ' test.
        IO.File.Delete(Started)
        ' Show raises Load, so the form's opening work has run before Open returns.
        Dim form As New EasyStart()
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' ReadString rereads the file on every call, so values read through this reflect the form's
    ''' latest writes.
    ''' </summary>
    Private Function Settings() As WorkIni.IniReader
        Return New WorkIni.IniReader(Folder & "/ges.ini")
    End Function

    ' Handles the window's messages until the condition holds, for at most 10 seconds.
    Private Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim deadline = Now.AddSeconds(10)
        Do Until condition() OrElse Now > deadline
            ' DoEvents pumps the window messages. Without it, Timer1 would never tick and the
            ' queued handlers would not run while this loop holds the thread.
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        ' The condition is checked once more, so success at the deadline still counts. A timeout
        ' returns False and the calling Assert.True fails.
        Return condition()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList copies the open forms first, because closing a form removes it from
        ' Application.OpenForms during the loop.
        For Each form In Application.OpenForms.Cast(Of Form)().ToList()
            form.Close()
        Next
    End Sub

    <Fact>
    Public Sub OpeningShowsSectionNamesTotalAndLastChoice()
        ' Sekce02 holds "-", which marks a disabled section. Sekce03 is missing, so it shows its
        ' default name. Buble=0 should leave the checkbox clear.
        Dim form = Open("[JmenoSekce]
Sekce01=Akce
Sekce02=-
[Global]
Celkem=7
Buble=0")
        Assert.Equal("Gold! EasyStart 5", form.Text)
        Assert.Equal("Akce", form.btnS01.Text)
        Assert.False(form.btnS02.Enabled)
        Assert.Equal("Sekce 3", form.btnS03.Text)
        Assert.True(form.btnS03.Enabled)
        Assert.Equal("7", form.lbSta.Text)
        Assert.Equal("nenalezeno", form.Label10.Text)
        Assert.False(form.Button6.Enabled)
        Assert.False(form.CheckBox1.Checked)
    End Sub

    <Fact>
    Public Sub SectionShowsItsItemsDisablesEmptySlotsAndResetsTheDetails()
        ' Only slots 1 and 3 of section 2 are filled, so slot 2 is expected to be disabled.
        Dim form = Open("[JmenoPolžekSekce2]
Položka1=Doom
Položka3=Quake
[Doom]
Tex=Střílečka")
        ' Choosing the section again after picking an item checks that the details reset to the
        ' title and an empty description.
        form.btnS02.PerformClick()
        form.btnP01.PerformClick()
        form.btnS02.PerformClick()
        Assert.Equal("Doom", form.btnP01.Text)
        Assert.True(form.btnP01.Enabled)
        Assert.False(form.btnP02.Enabled)
        Assert.Equal("Quake", form.btnP03.Text)
        Assert.Equal("Gold! EasyStart", form.lbNazev.Text)
        Assert.Equal("", form.tbText.Text)
    End Sub

    <Fact>
    Public Sub ItemShowsItsDetailsAndNoImageWhenThePictureIsMissing()
        ' Doom's picture exists beside the assembly. Quake's does not, and Quake has no Sta, so it
        ' should show noimage.jpg and a count of 0.
        Dim form = Open("[JmenoPolžekSekce1]
Položka1=Doom
Položka2=Quake
[Doom]
Pic=" & Folder & "/gesimg.jpg
Hod=9/10
Tex=Střílečka
Sta=4
[Quake]
Pic=/missing.jpg")
        form.btnS01.PerformClick()
        form.btnP01.PerformClick()
        Assert.Equal("Doom", form.lbNazev.Text)
        Assert.Equal(Folder & "/gesimg.jpg", form.PictBox.ImageLocation)
        Assert.Equal("Střílečka", form.tbText.Text)
        Assert.Equal("9/10", form.lbHod.Text)
        Assert.Equal("4", form.lbSta.Text)
        form.btnP02.PerformClick()
        Assert.Equal(Folder & "/noimage.jpg", form.PictBox.ImageLocation)
        Assert.Equal("0", form.lbSta.Text)
    End Sub

    <Fact>
    Public Sub StartButtonStartsTheChosenGameAndCountsIt()
        ' Doom has no Sta key, so StartGame counts from the default 0 up to 1. Celkem rises from 2
        ' to 3.
        Dim form = Open("[JmenoPolžekSekce1]
Položka1=Doom
[Doom]
Cil=GAME
[Global]
Celkem=2")
        form.btnS01.PerformClick()
        form.btnP01.PerformClick()
        form.btnstart.PerformClick()
        ' The game starts as a separate process, so the marker is awaited instead of checked at
        ' once.
        Assert.True(WaitFor(Function() IO.File.Exists(Started)))
        Assert.Equal("Doom", Settings().ReadString("Poslední", "Název", ""))
        Assert.Equal("1", Settings().ReadString("Doom", "Sta", ""))
        Assert.Equal("3", Settings().ReadString("Global", "Celkem", ""))
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub LastGameButtonStartsTheStoredChoice()
        ' There is no Global section, so Celkem counts from 0 to 1 and Write appends [Global] at
        ' the end of the file.
        Dim form = Open("[Poslední]
Název=Doom
[Doom]
Cil=GAME
Sta=5")
        Assert.Equal("Doom", form.Label10.Text)
        form.TabControl1.SelectedTab = form.TabPage2
        form.Button6.PerformClick()
        Assert.True(WaitFor(Function() IO.File.Exists(Started)))
        Assert.Equal("6", Settings().ReadString("Doom", "Sta", ""))
        Assert.Equal("1", Settings().ReadString("Global", "Celkem", ""))
    End Sub

    <Fact>
    Public Sub QuickStartRunsTheBarForAKnownNameAndStopsForAnUnknownOne()
        Dim form = Open("[Doom]
Cil=GAME")
        form.TabControl1.SelectedTab = form.TabPage2
        ' A matching name enables Timer1. WaitFor lets the ticks advance the bar past 5.
        form.tbQuickBox.Text = "Doom"
        Assert.True(WaitFor(Function() form.ProgressBar1.Value > 5))
        ' "Doo" has no entry. TextChanged runs synchronously, so the timer is already stopped and
        ' the bar reset when the asserts run.
        form.tbQuickBox.Text = "Doo"
        Assert.False(form.Timer1.Enabled)
        Assert.Equal(0, form.ProgressBar1.Value)
        Assert.Equal("Hledám...", form.Label8.Text)
        ' The bar restarts from 0. At 100 ticks Timer1_Tick stores the name, shows StartGame and
        ' closes the form.
        form.tbQuickBox.Text = "Doom"
        Assert.True(WaitFor(Function() IO.File.Exists(Started)))
        Assert.Equal("Doom", Settings().ReadString("Poslední", "Název", ""))
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub EditorSavesAGameAndLoadsItBackByName()
        Dim form = Open("")
        form.TabControl1.SelectedTab = form.TabPage3
        ' The name is set while the other fields are still empty. Otherwise the keep-or-clear
        ' message box would open and block the test.
        form.tbNaz.Text = "Nová hra"
        form.tbEcil.Text = Game
        form.tbEpic.Text = "/obr.jpg"
        form.tbEhod.Text = "8"
        form.tbEpop.Text = "Popis"
        ' Button5 checks only that the target file exists, and it does.
        form.Button5.PerformClick()
        Assert.Equal("...", form.tbNaz.Text)
        Assert.Equal("", form.tbEcil.Text)
        Assert.Equal("/obr.jpg", Settings().ReadString("Nová hra", "Pic", ""))
        ' The stored Cil now points at an existing file, so typing the name reloads every field.
        form.tbNaz.Text = "Nová hra"
        Assert.Equal(Game, form.tbEcil.Text)
        Assert.Equal("8", form.tbEhod.Text)
        Assert.Equal("Popis", form.tbEpop.Text)
    End Sub

    <Fact>
    Public Sub PlacementWritesTheNameIntoTheSlotAndStornoEmptiesIt()
        Dim form = Open("[Doom]
Cil=GAME
[JmenoPolžekSekce3]
Položka7=Quake")
        form.TabControl1.SelectedTab = form.TabPage6
        form.TextBox1.Text = "Doom"
        Assert.Equal("Nalezena", form.label11.Text)
        form.NumericUpDown1.Value = 3
        form.NumericUpDown2.Value = 7
        Assert.Equal("Quake", form.Label22.Text)
        ' After placing the item, Button2 resets both spinners to 1.
        form.Button2.PerformClick()
        Assert.Equal("Doom", Settings().ReadString("JmenoPolžekSekce3", "Položka7", ""))
        form.TextBox1.Text = "storno"
        ' The spinners are set back to section 3, slot 7, so Label22 shows the new occupant.
        form.NumericUpDown1.Value = 3
        form.NumericUpDown2.Value = 7
        Assert.Equal("Doom", form.Label22.Text)
        form.Button2.PerformClick()
        ' "storno" is written as "-", which leaves the slot empty.
        Assert.Equal("-", Settings().ReadString("JmenoPolžekSekce3", "Položka7", ""))
    End Sub

    <Fact>
    Public Sub RenamedSectionsAreStoredAndAnEmptyNameDisablesTheSection()
        Dim form = Open("[JmenoSekce]
Sekce01=Akce")
        form.TabControl1.SelectedTab = form.TabPage4
        ' Button7 fills the boxes. Sekce02 is missing, so its box shows the default "Sekce 2".
        form.Button7.PerformClick()
        Assert.Equal("Akce", form.eds01.Text)
        Assert.Equal("Sekce 2", form.eds02.Text)
        form.eds01.Text = "Strategie"
        form.eds02.Text = ""
        ' Button8 stores the empty box as "-" and then refreshes the section buttons.
        form.Button8.PerformClick()
        Assert.Equal("-", Settings().ReadString("JmenoSekce", "Sekce02", ""))
        Assert.Equal("Strategie", form.btnS01.Text)
        Assert.False(form.btnS02.Enabled)
    End Sub

    <Fact>
    Public Sub BalloonSettingIsStoredAndReadAtTheNextStart()
        Dim form = Open("")
        Assert.True(form.CheckBox1.Checked)
        form.TabControl1.SelectedTab = form.TabPage4
        ' CheckedChanged writes the setting at once, so it is already in the file.
        form.CheckBox1.Checked = False
        Assert.Equal("0", Settings().ReadString("Global", "Buble", ""))
        form.Close()
        Assert.False(Open().CheckBox1.Checked)
    End Sub

    <Fact>
    Public Sub ChosenSkinIsPreviewedStoredAndColoursTheLauncher()
        ' The new skin gets copies of the default pictures, because each tab's Enter handler loads
        ' its image with Image.FromFile.
        IO.Directory.CreateDirectory(Folder & "/skin/modrá")
        For Each picture In {"esbg.jpg", "hobg.jpg", "dnbg.jpg"}
            IO.File.Copy(Folder & "/skin/gold! gold/" & picture, Folder & "/skin/modrá/" & picture, True)
        Next
        Dim form = Open("[Skin]
1=gold! gold
3=modrá
3p=Red
3s=Blue
3r=Green
3g=Yellow
change=gold! gold")
        form.TabControl1.SelectedTab = form.TabPage4
        ' Only numbered keys are listed. The missing key 2 reads back as "0" and is skipped.
        Assert.Equal({"gold! gold", "modrá"}, form.ComboBox1.Items.Cast(Of String)())
        form.ComboBox1.SelectedIndex = 1
        Assert.NotNull(form.PictureBox3.Image)
        ' Button10 finds "modrá" at key 3, copies 3p, 3s, 3r and 3g into the colour keys, and
        ' closes the form.
        form.Button10.PerformClick()
        Assert.True(form.IsDisposed)
        Assert.Equal("modrá", Settings().ReadString("Skin", "change", ""))
        ' Open with no argument keeps the written file. The asserts expect TabPage1's Enter
        ' handler to apply the stored colour names.
        form = Open()
        Assert.NotNull(form.TabPage1.BackgroundImage)
        Assert.Equal("Red", form.btnP01.ForeColor.Name)
        Assert.Equal("Blue", form.btnS01.ForeColor.Name)
        Assert.Equal("Green", form.btnstart.ForeColor.Name)
        Assert.Equal("Yellow", form.lbNazev.ForeColor.Name)
    End Sub

    <Fact>
    Public Sub HelpTabGrowsTheWindow()
        Dim form = Open("")
        form.TabControl1.SelectedTab = form.TabPage5
        ' The help tab raises MaximumSize before setting Size, so the window can grow to 850x600.
        Assert.Equal(New Drawing.Size(850, 600), form.Size)
    End Sub

End Class
