''' <summary>
''' Runs the program as a tray icon with no main window. The constructor builds the icon and its
''' two-item menu, then starts the update check by showing the default FormAwal instance, hiding it
''' and enabling its Timer1. "Update Log" opens a LogForm and "Exit" hands off to
''' OtherMethods.ExitApplication. HideTray is tied to Application.ApplicationExit.
''' </summary>
Public Class AppContext
    Inherits ApplicationContext
    Friend WithEvents Tray As NotifyIcon
    Friend WithEvents LogMenuItem As ToolStripMenuItem
    Friend WithEvents ExitMenuItem As ToolStripMenuItem

    Public Sub New()
        LogMenuItem = New ToolStripMenuItem("Update Log")
        ExitMenuItem = New ToolStripMenuItem("Exit")
        ' The ContextMenuStrip is created empty here so the next line can fill it.
        Tray = New NotifyIcon With {.Icon = My.Resources.TrayIcon, .Text = "AutoUpdateX2", .ContextMenuStrip = New ContextMenuStrip()}
        Tray.ContextMenuStrip.Items.AddRange({LogMenuItem, ExitMenuItem})
        Tray.Visible = True
        AddHandler Application.ApplicationExit, AddressOf HideTray

        'start the hidden update check
        FormAwal.Show()
        FormAwal.Visible = False
        FormAwal.Timer1.Enabled = True
    End Sub

    Private Sub LogMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LogMenuItem.Click
        ' Each click makes a new LogForm, so repeated clicks open several log windows.
        Dim LF As New LogForm
        LF.Show()
    End Sub

    Private Sub ExitMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitMenuItem.Click
        OtherMethods.ExitApplication()
    End Sub

    'take the icon out of the tray however the program exits
    Private Sub HideTray(ByVal sender As Object, ByVal e As EventArgs)
        Tray.Visible = False
    End Sub
End Class
