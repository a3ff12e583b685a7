''' <summary>
''' Checks ClsDB's version queries on the empty database each test starts with, then again after
''' three inserts. It also checks the error log's line format.
''' </summary>
Public Class ClsDBTests
    Inherits ProgramFolder

    <Fact>
    Public Sub VersionsOnAnEmptyAndAFilledDatabase()
        Dim db As New ClsDB
        Assert.Equal("", db.getVer())
        Assert.False(db.getExistVer("X2_1_0"))
        Assert.Equal("", db.GetLastUpdate())

        db.execute("insert into lastUpdate(version,tglUpdate,jamUpdate,status) values('X2_1_0','2026-11-01','08:00:00',1)")
        db.execute("insert into lastUpdate(version,tglUpdate,jamUpdate,status) values('X2_1_1','2026-12-01','09:30:00',1)")
        ' This row has status 0, so getVer skips it even though getExistVer finds it.
        db.execute("insert into lastUpdate(version,tglUpdate,jamUpdate,status) values('X2_1_2','2026-12-10','10:00:00',0)")
        Assert.Equal("X2_1_1", db.getVer())
        Assert.True(db.getExistVer("X2_1_2"))
        Assert.False(db.getExistVer("X2_9_9"))
        ' Three inserts into the empty table give IDs up to 3, returned as text.
        Assert.Equal("3", db.GetLastUpdate())
    End Sub

    <Fact>
    Public Sub DumLogAppendsATimeStampedLine()
        ClsDB.dumLog("first")
        ClsDB.dumLog("download failed")
        Dim lines = File.ReadAllLines(Path.Combine(Folder, "ErrorLog.txt"))
        ' Each call appends one line, so two calls give two lines, the second holding the later
        ' message.
        Assert.Equal(2, lines.Length)
        Assert.Matches("^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d  download failed$", lines(1))
    End Sub
End Class
