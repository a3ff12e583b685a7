Imports System.Xml
Imports System.Net
Imports System.Net.Security
Imports System.Threading
Imports System.Security.Cryptography.X509Certificates
Imports System.IO
Imports System.Data.OleDb

Public Class PopupForm
    ''' <summary>
    ''' Countdown start value. Timer1_Tick lowers it by one per tick, and lblsecond shows what is
    ''' left.
    ''' </summary>
    Private detikAwal As Integer = 30
    Private tmrr As Integer
    ''' <summary>
    ''' The Jet database path is built from the startup folder, so AutoUpdate.mdb must sit beside
    ''' the executable.
    ''' </summary>
    Public conn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\AutoUpdate.mdb;Persist Security Info=False")

    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ' Set the system tray icon

        Me.Icon = My.Resources.TrayIcon
    End Sub

    ''' <summary>
    ''' With the start value of 30, the 30th tick brings detikAwal to 0. Timer1 is stopped before
    ''' FormUpdating is shown, so the handoff happens only once.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        tmrr = tmrr + 1
        detikAwal = detikAwal - 1
        lblsecond.Text = detikAwal
        If detikAwal = 0 Then
            Timer1.Stop()
            Me.Hide()
            FormUpdating.Show()
        End If
    End Sub

    ''' <summary>
    ''' Reads the XML held in LaunchApp.strXml and fills the header text boxes from the section
    ''' named by clsDBx.getVer(). Files are downloaded and rows are written only when getExistVer
    ''' reports that the published version is not yet stored.
    ''' </summary>
    Public Sub readXml()
        Dim WebClient As New WebClient
        Dim XmlDoc As New XmlDocument
        Dim clsDBx As New ClsDB
        LaunchApp.VerXML = clsDBx.getVer()
        XmlDoc.LoadXml(LaunchApp.strXml)
        ' If getVer returns "V1", this selects /Update/V1/Header. The other reads use the first
        ' match only.
        Dim XmlNodes As XmlNodeList = XmlDoc.DocumentElement.SelectNodes("/Update/" & LaunchApp.VerXML & "/Header")
        Dim node As XmlNode = XmlNodes.Item(0)
        If XmlNodes.Count > 0 Then
            txtver.Text = node.SelectSingleNode("Version").InnerText
            LaunchApp.strPubVer = txtver.Text 'store the version from web server to a global variable
            txtlast.Text = node.SelectSingleNode("TanggalUpdate").InnerText
            txtjam.Text = node.SelectSingleNode("JamUpdate").InnerText

            XmlNodes = Nothing
            ' The node list is reused for the detail entries under the same version section. Each
            ' Details element becomes one detailUpdate row and one paragraph of the description.
            XmlNodes = XmlDoc.DocumentElement.SelectNodes("/Update/" & LaunchApp.VerXML & "/Detail/Details") 'first node
            Dim detailUpdate As String
            Dim strjnsAplikasi As String
            Dim strjnsUpdate As String
            Dim sqlx As String
            Dim IDLast As String

            ' Both downloads run before any insert. download and downloadXml rethrow, so a failed
            ' download leaves readXml before a row is written, and PopupForm_Load then logs the
            ' message and closes the form.
            If Not clsDBx.getExistVer(txtver.Text) Then
                download(LaunchApp.strFile)
                downloadXml()
                ' Single quotes are doubled so that text such as O'Neil stays inside the SQL
                ' literal as O''Neil. The new row gets status 0.
                sqlx = "insert into lastUpdate(version,tglUpdate,jamUpdate,status) values('" & txtver.Text.Replace("'", "''") & "','" & txtlast.Text.Replace("'", "''") & "','" & txtjam.Text.Replace("'", "''") & "',0)"
                clsDBx.execute(sqlx)
                ' This is read right after the insert. Its value becomes ID_lastUpdate for every
                ' detail row below.
                IDLast = clsDBx.GetLastUpdate()
                ' The description is rebuilt only for a new version. Otherwise txtDesc shows
                ' whatever LaunchApp.descript already holds.
                LaunchApp.descript = ""
                For Each node1 As XmlNode In XmlNodes
                    strjnsAplikasi = node1.SelectSingleNode("JenisAplikasi").InnerText
                    strjnsUpdate = node1.SelectSingleNode("JenisUpdate").InnerText
                    detailUpdate = node1.SelectSingleNode("Description").InnerText

                    'concat detil update
                    LaunchApp.descript = LaunchApp.descript & "Application : " & strjnsAplikasi & "; Update Type : " & strjnsUpdate & "; Description : " & detailUpdate & vbNewLine & vbNewLine
                    ' IDLast is concatenated without quotes, so it must be numeric text.
                    sqlx = "insert into detailUpdate(ID_lastUpdate,jenisAplikasi,jenisUpdate,description) values(" & IDLast & ",'" & strjnsAplikasi.Replace("'", "''") & "','" & strjnsUpdate.Replace("'", "''") & "','" & detailUpdate.Replace("'", "''") & "')"
                    clsDBx.execute(sqlx)
                Next
            End If
            txtDesc.Text = LaunchApp.descript
        End If
    End Sub

    ''' <summary>
    ''' Any exception from the insert is caught and dropped, so callers get no failure signal. The
    ''' Finally block closes the connection of a separate ClsDB instance.
    ''' </summary>
    Public Sub SaveLog()
        Try
            Dim sqlx As String
            sqlx = "insert into lastUpdate(version,tglUpdate,jamUpdate) values('" & txtver.Text.Replace("'", "''") & "','" & txtlast.Text.Replace("'", "''") & "','" & txtjam.Text.Replace("'", "''") & "')"
            Dim qj As New ClsDB()
            qj.execute(sqlx)
        Catch ex As Exception
        Finally
            Dim qx As New ClsDB()
            qx.con.Close()
        End Try
    End Sub

    Private Sub PopupForm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.TopMost = True
    End Sub

    Private Sub PopupForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Anchors the form to the bottom-right of the working area. For example, a 1920x1040
        ' working area and a 300x200 form give the position (1620, 840).
        Me.Location = New Point(Screen.PrimaryScreen.WorkingArea.Width - Me.Width, Screen.PrimaryScreen.WorkingArea.Height - Me.Height)
        Try
            readXml()
        Catch ex As Exception
            ClsDB.dumLog(ex.Message)
            Timer1.Stop()
            Me.Close()
            Return
        End Try
        ' The countdown starts and FormAwal is hidden only after readXml succeeds.
        Timer1.Start()
        FormAwal.Timer1.Enabled = False
        FormAwal.Visible = False
    End Sub

    Function CertificateValidationCallBack(ByVal sender As Object, _
        ByVal certificate As X509Certificate, ByVal chain As X509Chain, _
        ByVal sslPolicyErrors As SslPolicyErrors) As Boolean
        ' Accepts a certificate only when there are no SSL policy errors.
        Return sslPolicyErrors = SslPolicyErrors.None
    End Function

    Public Sub downloadXml()
        Try
            Dim cProxy As New clsProxy
            Dim WC As New Net.WebClient
            If cProxy.enabledProxy Then
                Dim prox As New WebProxy(cProxy.strProxyAddress)
                WC.Proxy = prox
            End If
            ' Saves to the FileUpdate folder, which download creates. readXml calls download
            ' first.
            WC.DownloadFile(LaunchApp.strPathDown & "/" & "UpdateX2.xml", Application.StartupPath & "\FileUpdate\" & "UpdateX2.xml")
            WC.Dispose()
            ' Pauses briefly, then processes pending window messages after the blocking download.
            Thread.Sleep(100)
            Application.DoEvents()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub download(ByVal strFileDownload)
        Try
            ' Ends every running process named UpdateX2 before the download starts.
            For Each proses As Process In System.Diagnostics.Process.GetProcesses
                If (proses.ProcessName = "UpdateX2") Then proses.Kill()
            Next

            Dim cProxy As New clsProxy
            Dim WC As New Net.WebClient
            If cProxy.enabledProxy Then
                Dim prox As New WebProxy(cProxy.strProxyAddress)
                WC.Proxy = prox
            End If
            Dim strpath As String

            strpath = Application.StartupPath & "\FileUpdate\"

            If Not System.IO.Directory.Exists(strpath) Then
                System.IO.Directory.CreateDirectory(strpath)
            End If

            ' The remote URL is joined with "/" and the file name is reused unchanged for the
            ' local copy.
            WC.DownloadFile(LaunchApp.strPathDown & "/" & strFileDownload, strpath & strFileDownload)
            WC.Dispose()
            Thread.Sleep(100)
            Application.DoEvents()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub UpdtNwButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdtNwButton.Click
        'cancel the timer and open the form updating
        Timer1.Stop()
        FormUpdating.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Sets the Abort result, closes the form, and restarts the FormAwal timer that PopupForm_Load
    ''' disabled.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.DialogResult = Windows.Forms.DialogResult.Abort
        Me.Close()
        FormAwal.Timer1.Start()
    End Sub
End Class
