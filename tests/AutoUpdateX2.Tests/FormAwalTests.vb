''' <summary>
''' Calls FormAwal's Timer1_Tick directly and checks when the update popup appears. It also checks
''' that failures are logged while the timer stays enabled. The closer timer picks up each PopupForm
''' the tick opens, records its version, stops the popup's own timer and closes it.
''' </summary>
Public Class FormAwalTests
    Inherits ProgramFolder

    <Fact>
    Public Sub TickShowsThePopupOnlyForAPublishedUpdate()
        Publish()
        Dim shown As New List(Of String)
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each popup In Application.OpenForms.OfType(Of PopupForm)().ToList()
                                        shown.Add(popup.txtver.Text)
                                        popup.Timer1.Stop()
                                        popup.Close()
                                    Next
                                End Sub
        closer.Start()
        Dim check As New FormAwal

        ' Nothing is installed yet, so the lookup takes the first Header and the popup shows
        ' X2_1_1.
        Tick(check)
        Assert.Equal({"X2_1_1"}, shown)
        Assert.Equal("X2_1_1.zip", LaunchApp.strFile)

        ' Marking every row installed makes getVer return X2_1_1. The second tick finds no Header
        ' under that version and opens no popup.
        Call New ClsDB().execute("UPDATE lastUpdate set status=1")
        Tick(check)
        closer.Stop()
        Assert.Equal({"X2_1_1"}, shown)
        Assert.True(check.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub AFailedDownloadIsLoggedAndTheCheckGoesOn()
        ' A file in a random, nonexistent folder, so the download throws and its address is
        ' logged.
        LaunchApp.strReadXML = New Uri(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName(), "UpdateX2.xml")).AbsoluteUri
        Dim check As New FormAwal
        Tick(check)
        Assert.Contains(LaunchApp.strReadXML, File.ReadAllText(Path.Combine(Folder, "ErrorLog.txt")))
        Assert.True(check.Timer1.Enabled)

        'the update file is missing: the popup closes, nothing is recorded and the next tick tries again
        Publish()
        ' Removes the package Publish placed, leaving only the XML.
        File.Delete(Path.Combine(New Uri(LaunchApp.strPathDown).LocalPath, "X2_1_1.zip"))
        Tick(check)
        Assert.Contains("X2_1_1.zip", File.ReadAllText(Path.Combine(Folder, "ErrorLog.txt")))
        Assert.False(New ClsDB().getExistVer("X2_1_1"))
        Assert.True(check.Timer1.Enabled)
    End Sub
End Class
