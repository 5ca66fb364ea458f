''' <summary>
''' Tests WorkIni.IniReader against real INI files written next to the test assembly, checking that
''' lookups ignore case and stay within their section, and that writes edit the file in place.
''' </summary>
Public Class IniReaderTests

    ''' <summary>
    ''' The folder of the assembly that holds IniReader, so the fixture files sit beside the built
    ''' code.
    ''' </summary>
    Private ReadOnly Folder As String = IO.Path.GetDirectoryName(GetType(WorkIni.IniReader).Assembly.Location)

    <Fact>
    Public Sub ReadStringIgnoresCaseAndFallsBackToTheDefault()
        ' A file that does not exist yields the default instead of failing.
        Assert.Equal("x", New WorkIni.IniReader(Folder & "/missing.ini").ReadString("Global", "Celkem", "x"))
        IO.File.WriteAllText(Folder & "/read.ini", "[Skin]" & vbLf & "Cil = /hra" & vbLf & "[Jiná]" & vbLf & "Sta=3" & vbLf)
        Dim ini As New WorkIni.IniReader(Folder & "/read.ini")
        Assert.Equal("/hra", ini.ReadString("skin", "cil", "-"))
        Assert.Equal("-", ini.ReadString("Chybí", "Cil", "-"))
        ' Cil exists only under [Skin], so lookups are scoped to the named section.
        Assert.Equal("-", ini.ReadString("Jiná", "Cil", "-"))
        Assert.Equal("0", ini.ReadString("Skin", 1, 0))
    End Sub

    <Fact>
    Public Sub WriteReplacesInPlaceOrAddsKeyToItsSectionOrAddsTheSection()
        IO.File.WriteAllText(Folder & "/write.ini", "; games" & vbLf & "[Global]" & vbLf & "Celkem=1" & vbLf & "[Poslední]" & vbLf & "Název=Doom" & vbLf)
        Dim ini As New WorkIni.IniReader(Folder & "/write.ini")
        ' Matches case-insensitively but keeps the file's own spelling, "Celkem".
        ini.Write("global", "celkem", 2)
        ' A new key goes at the end of its section, before [Poslední].
        ini.Write("Global", "Buble", 0)
        ' A missing section is appended at the end of the file.
        ini.Write("JmenoPolžekSekce3", "Položka7", "Quake")
        Assert.Equal({"; games", "[Global]", "Celkem=2", "Buble=0", "[Poslední]", "Název=Doom", "[JmenoPolžekSekce3]", "Položka7=Quake"}, IO.File.ReadAllLines(Folder & "/write.ini"))
        Assert.Equal("Quake", New WorkIni.IniReader(Folder & "/write.ini").ReadString("JmenoPolžekSekce3", "Položka7", "-"))
    End Sub

End Class
