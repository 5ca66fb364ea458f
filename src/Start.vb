''' <summary>
''' Holds the tray icon whose balloons confirm the saves. It is never shown as a window.
''' </summary>
Public Class Start
    Inherits System.Windows.Forms.Form

    Friend WithEvents NotifyIcon1 As New NotifyIcon With {.Icon = SystemIcons.Application, .Text = "Gold! EasyStart", .Visible = True}

End Class
