Imports System.Reflection
Imports Ionic.Zip

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Under dotnet test the program's folder, Application.StartupPath, is the test host's. Each test
''' starts there with an empty AutoUpdate.mdb made from src/AutoUpdate.sql and leaves the folder as
''' it found it.
''' </summary>
Public MustInherit Class ProgramFolder
    Implements IDisposable
    Protected ReadOnly Folder As String = Application.StartupPath
    Protected ReadOnly Here As String = AppDomain.CurrentDomain.BaseDirectory
    Private ReadOnly Made() As String = {"AutoUpdate.mdb", "ErrorLog.txt", "FileUpdate", "UpdateX2.exe", "UpdateX2.log"}
    Private Server As String

    Protected Sub New()
        CleanUp()
        Dim db As New ClsDB
        For Each statement In File.ReadAllText(Path.Combine(Here, "AutoUpdate.sql")).Split(";"c)
            If statement.Trim() <> "" Then db.execute(statement)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form In Application.OpenForms.Cast(Of Form)().ToList()
            form.Dispose()
        Next
        CleanUp()
        If Server IsNot Nothing Then Directory.Delete(Server, True)
    End Sub

    Private Sub CleanUp()
        For Each name In Made
            Dim item = Path.Combine(Folder, name)
            If Directory.Exists(item) Then Directory.Delete(item, True)
            If File.Exists(item) Then File.Delete(item)
        Next
    End Sub

    ''' <summary>Publishes the stand-in server's update (X2_1_1 for X2_1_0) in a folder and points the program at it.</summary>
    Protected Function Publish() As String
        Server = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Server)
        File.Copy(Path.Combine(Here, "UpdateX2.xml"), Path.Combine(Server, "UpdateX2.xml"))
        MakeZip(Path.Combine(Server, "X2_1_1.zip"))
        LaunchApp.strReadXML = New Uri(Path.Combine(Server, "UpdateX2.xml")).AbsoluteUri
        LaunchApp.strPathDown = New Uri(Server).AbsoluteUri
        Return File.ReadAllText(Path.Combine(Server, "UpdateX2.xml"))
    End Function

    ''' <summary>An update package: the UpdateX2 stand-in and one other file.</summary>
    Protected Sub MakeZip(ByVal file As String)
        Using zip As New ZipFile
            zip.AddFile(Path.Combine(Here, "UpdateX2.exe"), "")
            zip.AddEntry("ReadMe.txt", "X2_1_1")
            zip.Save(file)
        End Using
    End Sub

    Protected Shared Sub Tick(ByVal form As Form)
        form.GetType().GetMethod("Timer1_Tick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {form, EventArgs.Empty})
    End Sub

    Protected Shared Sub PumpUntil(ByVal done As Func(Of Boolean), ByVal seconds As Integer)
        Dim until = Now.AddSeconds(seconds)
        While Not done() AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub
End Class
