''' <summary>
''' Starts the game stored as the last choice ([Poslední] Název), counts the start and closes.
''' </summary>
Public Class StartGame
    Inherits System.Windows.Forms.Form

    Private Sub StartGame_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ini As New WorkIni.IniReader(My.Application.Info.DirectoryPath & "/ges.ini")
        Dim nazev As String = ini.ReadString("Poslední", "Název", "")
        Process.Start(ini.ReadString(nazev, "Cil", ""))
        ' The item's count and the total count both rise by one.
        ini.Write(nazev, "Sta", ini.ReadString(nazev, "Sta", 0) + 1)
        ini.Write("Global", "Celkem", ini.ReadString("Global", "Celkem", 0) + 1)
        Me.Close()
    End Sub

End Class
