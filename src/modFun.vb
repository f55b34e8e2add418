''' <summary>
''' The program's start: a tray icon whose menu opens each screen, and the desktop forms it puts up.
''' </summary>
Public Module modFun

    Private Tray As NotifyIcon

    Public Sub Main()
        Application.EnableVisualStyles()
        Tray = New NotifyIcon With {.Icon = SystemIcons.Application, .Text = "Wallpaper Changer", .ContextMenuStrip = New ContextMenuStrip}
        With Tray.ContextMenuStrip.Items
            .Add("Quote Bar", Nothing, Sub() frmQuote.Show())
            .Add("Moon State", Nothing, Sub() frmMoon.Show())
            .Add("Today's Note", Nothing, Sub() frmReminder.Show())
            .Add("New Reminder", Nothing, Sub() frmNewReminder.Show())
            .Add("Reminders List", Nothing, Sub() frmRemindersList.Show())
            .Add("Win Booster", Nothing, Sub() frmWinBoost.Show())
            .Add("Exit", Nothing, Sub()
                                      Tray.Dispose()
                                      Application.Exit()
                                  End Sub)
        End With
        Tray.Visible = True
        LoadForms()
        Application.Run()
    End Sub

    ''' <summary>
    ''' Puts up the quote bar, the moon widget and today's note.
    ''' </summary>
    Public Sub LoadForms()
        frmQuote.Show()
        frmMoon.Show()
        frmReminder.Show()
    End Sub
End Module
