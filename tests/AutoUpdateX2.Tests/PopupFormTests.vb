''' <summary>
''' Hands PopupForm the published XML and calls readXml twice. The popup must be filled from the
''' X2_1_1 header, the package must land in FileUpdate, and the version must be recorded just once
''' as not installed. Then Cancel must close the popup within five seconds.
''' </summary>
Public Class PopupFormTests
    Inherits ProgramFolder

    <Fact>
    Public Sub ReadXmlRecordsTheUpdateOnceFillsThePopupAndCancelClosesIt()
        LaunchApp.strXml = Publish()
        LaunchApp.strFile = "X2_1_1.zip"
        Dim popup As New PopupForm
        popup.readXml()
        ' The second call must not add a record; the log's single row below shows this.
        popup.readXml()

        Assert.Equal("X2_1_1", popup.txtver.Text)
        Assert.Equal("2026-12-01", popup.txtlast.Text)
        Assert.Equal("09:30:00", popup.txtjam.Text)
        Assert.Contains("Application : X2 Claim; Update Type : Fix; Description : Claim list loads faster", popup.txtDesc.Text)
        Assert.True(File.Exists(Path.Combine(Folder, "FileUpdate", "X2_1_1.zip")))
        Dim db As New ClsDB
        Assert.True(db.getExistVer("X2_1_1"))
        ' The row exists but is not at status 1, so getVer still gives "".
        Assert.Equal("", db.getVer())
        Dim log As New LogForm
        log.Show()
        Assert.Equal(1, log.ListView1.Items.Count)
        Assert.Equal("Claim list loads faster;  Asset register exports to Excel;  ", log.ListView1.Items(0).SubItems(3).Text)

        'Cancel closes the popup at once
        popup.Show()
        Dim clock = Stopwatch.StartNew()
        popup.Button1.PerformClick()
        Assert.True(clock.ElapsedMilliseconds < 5000)
        Assert.True(popup.IsDisposed)
        Global.AutoUpdateX2.My.MyProject.Forms.FormAwal.Dispose()
    End Sub
End Class
