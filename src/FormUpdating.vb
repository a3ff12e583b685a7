Imports System.Windows.Forms
Imports Ionic.Zip
''' <summary>
''' Small always-on-top notice in the screen's bottom-right corner; its timer adds progress stars
''' and on the fifth tick installs the downloaded update.
''' </summary>
Public Class FormUpdating
    ''' <summary>
    ''' Number of Timer1 ticks so far; the install begins when it reaches 5.
    ''' </summary>
    Dim tmrX As Integer
    Sub Unzip(ByVal strVer As String, ByVal args() As String)
        Try

            Using zip As ZipFile = ZipFile.Read(args(0)) ' here, args[0] is the .zip file name 
                For Each e As ZipEntry In zip
                    Label2.Text = "Extracting  " + e.FileName
                    e.Extract(args(1), ExtractExistingFileAction.OverwriteSilently) ' here, we assume args[1] is a directory 
                    ' DoEvents lets the label repaint because extraction runs on the UI thread;
                    ' with the half-second pause, ten entries take at least five seconds.
                    Application.DoEvents()
                    Threading.Thread.Sleep(500)
                Next
                Label2.Text = String.Format("Finished unzipping {0} entries", zip.Entries.Count)
            End Using
            Application.DoEvents()
            Threading.Thread.Sleep(2000)
            Dim DB As New ClsDB
            ' Runs only after every entry is extracted and marks the published version's
            ' lastUpdate row with status 1; quotes are doubled to keep the value inside the SQL
            ' literal.
            DB.execute("UPDATE lastUpdate set status=1 WHERE version='" & Replace(strPubVer, "'", "''") & "'")
        Catch ex As Exception
            Label2.Text = "Exception: " + ex.ToString()
            ' Rethrowing hands the error to Timer1_Tick's handler, so the UpdateX2.exe copy and
            ' launch are skipped.
            Throw

        End Try
    End Sub
    Private Sub FormUpdating_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = New Point(Screen.PrimaryScreen.WorkingArea.Width - Me.Width, Screen.PrimaryScreen.WorkingArea.Height - Me.Height)
        Me.TopMost = True
    End Sub
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        Try
            Dim strGlobFile = Application.StartupPath & "\FileUpdate\" & strFile
            Dim strFolder = Application.StartupPath & "\FileUpdate"
            tmrX = tmrX + 1
            Label1.Text = Label1.Text & " * "

            ' Disabling the timer first stops more ticks from re-entering while the blocking
            ' install runs.
            If (tmrX = 5) Then
                Timer1.Enabled = False
                Unzip(strPubVer, {strGlobFile, strFolder})
                Application.DoEvents()
                My.Computer.FileSystem.CopyFile(Application.StartupPath & "\FileUpdate\" & "UpdateX2.exe", Application.StartupPath & "\UpdateX2.exe", True)
                Dim p As New Process()
                p.StartInfo.FileName = Application.StartupPath & "\UpdateX2.exe"
                p.StartInfo.Arguments = VerXML
                p.Start()
                ' Blocks the UI thread until UpdateX2.exe, started with VerXML as its arguments,
                ' exits.
                p.WaitForExit()
                p.Dispose()

                FormAwal.Close()
                PopupForm.Close()

                FormAwal.Show()

                FormAwal.Visible = False
                ' FormAwal is reopened hidden with its timer restarted, so it carries on in the
                ' background.
                FormAwal.Timer1.Enabled = True
                Threading.Thread.Sleep(5000)
                Me.Close()
                Threading.Thread.Sleep(5000)

            End If


        Catch ex As Exception
            ClsDB.dumLog(ex.Message)
            ClsDB.dumLog(ex.ToString)
            ClsDB.dumLog("Unzip And replace UpdateX2")
        End Try

    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs)

    End Sub
End Class
