''' <summary>
''' Records an installed update with two detail rows and a not-installed one without details. It
''' then checks that LogForm lists one row per update, in insert order, whatever the status.
''' </summary>
Public Class LogFormTests
    Inherits ProgramFolder

    <Fact>
    Public Sub ListsEachRecordedUpdateWithItsDescriptions()
        Dim db As New ClsDB
        db.execute("insert into lastUpdate(version,tglUpdate,jamUpdate,status) values('X2_1_0','2026-11-01','08:05:09',1)")
        ' ID 1 is the first insert's ID, which ties both details to X2_1_0.
        db.execute("insert into detailUpdate(ID_lastUpdate,jenisAplikasi,jenisUpdate,description) values(1,'X2 Claim','Fix','Claim list loads faster')")
        db.execute("insert into detailUpdate(ID_lastUpdate,jenisAplikasi,jenisUpdate,description) values(1,'X2 Asset','Feature','Asset export')")
        db.execute("insert into lastUpdate(version,tglUpdate,jamUpdate,status) values('X2_1_1','2026-12-01','09:30:00',0)")

        Dim log As New LogForm
        log.Show()
        Dim rows = log.ListView1.Items.Cast(Of ListViewItem)().Select(Function(r) String.Join("|", r.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))).ToArray()
        ' The date is shown day-month-year, followed by the time and version. Each description is
        ' followed by a semicolon and two spaces, and an update without details gets an empty last
        ' column.
        Assert.Equal({"01-11-2026|08:05:09|X2_1_0|Claim list loads faster;  Asset export;  ", "01-12-2026|09:30:00|X2_1_1|"}, rows)
    End Sub
End Class
