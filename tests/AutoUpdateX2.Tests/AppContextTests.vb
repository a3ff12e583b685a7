''' <summary>
''' Runs the tray context on a real message loop. A timer fires once the loop is going, clicks
''' Update Log, notes whether a visible LogForm opened, then clicks Exit, which ends
''' Application.Run. The icon must then be hidden and no LogForm left open.
''' </summary>
Public Class AppContextTests
    Inherits ProgramFolder

    <Fact>
    Public Sub TrayMenuOpensTheUpdateLogAndExits()
        Dim context As New AppContext
        Dim logOpened As Boolean
        Dim clicker As New Timer With {.Interval = 100}
        AddHandler clicker.Tick, Sub()
                                     ' Stopping first keeps the handler from firing again.
                                     clicker.Stop()
                                     context.LogMenuItem.PerformClick()
                                     logOpened = Application.OpenForms.OfType(Of LogForm)().Any(Function(f) f.Visible)
                                     context.ExitMenuItem.PerformClick()
                                 End Sub
        Assert.True(context.Tray.Visible)
        clicker.Start()
        Application.Run(context)

        Assert.True(logOpened)
        Assert.False(context.Tray.Visible)
        Assert.Empty(Application.OpenForms.OfType(Of LogForm)())
    End Sub
End Class
