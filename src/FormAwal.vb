Imports System.Xml
Imports System.Net
Public Class FormAwal
    'check the update server for an update of the installed version
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ' Failures in the download, the parse or the lookup are only logged, so the timer keeps
        ' ticking and the next tick tries again.
        Try
            Dim cProxy As New clsProxy
            Dim WC As New Net.WebClient
            If cProxy.enabledProxy Then
                Dim prox As New WebProxy(cProxy.strProxyAddress)
                WC.Proxy = prox
            End If
            Dim strXmlx As String = WC.DownloadString(LaunchApp.strReadXML)
            WC.Dispose()
            Dim XmlDoc As New XmlDocument
            XmlDoc.LoadXml(strXmlx)
            ' With nothing installed, getVer gives "" and the path becomes /Update//Header. That
            ' path matches any Header under Update, so the first one in the file is offered.
            Dim node As XmlNode = XmlDoc.SelectSingleNode("/Update/" & New ClsDB().getVer() & "/Header")
            If node IsNot Nothing Then
                LaunchApp.strXml = strXmlx
                ' The package name is the Header's Version text plus .zip, e.g. X2_1_1.zip.
                LaunchApp.strFile = node.SelectSingleNode("Version").InnerText & ".zip"
                OtherMethods.ShowDialog()
            End If
        Catch ex As Exception
            ClsDB.dumLog(ex.Message)
            ClsDB.dumLog("Check update " & LaunchApp.strReadXML)
        End Try
    End Sub
End Class
