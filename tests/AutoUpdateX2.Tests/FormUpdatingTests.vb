''' <summary>
''' Prepares an X2_1_1 row with status 0 and a package in FileUpdate, and sets LaunchApp's file, new
''' version and old version. Showing FormUpdating must extract the package, mark X2_1_1 installed
''' and run UpdateX2 with the old version, then close itself.
''' </summary>
Public Class FormUpdatingTests
    Inherits ProgramFolder

    <Fact>
    Public Sub InstallExtractsMarksInstalledAndRunsUpdateX2WithTheOldVersion()
        Dim db As New ClsDB
        db.execute("insert into lastUpdate(version,tglUpdate,jamUpdate,status) values('X2_1_1','2026-12-01','09:30:00',0)")
        Directory.CreateDirectory(Path.Combine(Folder, "FileUpdate"))
        MakeZip(Path.Combine(Folder, "FileUpdate", "X2_1_1.zip"))
        LaunchApp.strFile = "X2_1_1.zip"
        LaunchApp.strPubVer = "X2_1_1"
        LaunchApp.VerXML = "X2_1_0"

        Dim updating As New FormUpdating
        updating.Show()
        ' Pumps messages so the form's work proceeds. It returns once the form is disposed or
        ' after 60 seconds, and the next assert fails on timeout.
        PumpUntil(Function() updating.IsDisposed, 60)

        Assert.True(updating.IsDisposed)
        Assert.Equal("X2_1_1", File.ReadAllText(Path.Combine(Folder, "FileUpdate", "ReadMe.txt")))
        Assert.Equal("X2_1_1", db.getVer())
        Assert.Equal("X2_1_0", File.ReadAllLines(Path.Combine(Folder, "UpdateX2.log")).Last())
    End Sub
End Class
