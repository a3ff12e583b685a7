Imports Microsoft.VisualBasic.Strings
Imports System.Xml
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Windows.Forms
''' <summary>
''' Shared globals read across forms; FormUpdating uses strFile, strPubVer and VerXML.
''' </summary>
Public Module LaunchApp

    Public strReadXML As String
    Public strXml As String
    Public getvsn As String
    Public getId As String
    Public getLast As String
    Public strVerX2 As String
    Public strPathDown As String
    Public strFile As String
    Public strFileM As String
    Public strFileDownload As String
    Public strPubVer As String
    Public descript As String
    Public VerXML As String
    Public strinfo As String


    Public Sub Main()
        Dim strAlamat = My.Settings.UpdateServer
        ' All addresses come from the UpdateServer setting over plain HTTP; strPathDown ends in a
        ' slash so a file name can be appended.
        strinfo = "http://" & strAlamat & "/APPUPDATE/Info.txt"
        strReadXML = "http://" & strAlamat & "/APPUPDATE/X2/UpdateX2.xml"
        strPathDown = "http://" & strAlamat & "/APPUPDATE/X2/"
        Application.EnableVisualStyles()
        ' AppContext keeps the message loop running without a main form.
        Application.Run(New AppContext)
    End Sub

End Module
