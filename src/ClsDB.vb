Imports System.Data.OleDb
Imports System.IO
Public Class ClsDB
    ''' <summary>
    ''' Points at AutoUpdate.mdb in the program folder. This one connection serves every query of
    ''' the instance and is opened and closed once per call.
    ''' </summary>
    Public con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\AutoUpdate.mdb;Persist Security Info=False")

    ''' <summary>
    ''' Runs the statement through query and discards the scalar, so it serves for INSERT and
    ''' UPDATE.
    ''' </summary>
    Public Sub execute(ByVal sql As String)
        query(sql)
    End Sub

    'version of the newest installed update, empty when none is installed
    Public Function getVer() As String
        ' Only rows with status=1 count as installed, and the newest is the highest ID among them,
        ' not the highest version text. For example, with X2_1_0 and X2_1_1 at status 1 and X2_1_2
        ' at status 0, the result is X2_1_1.
        Dim ver = query("SELECT version FROM lastUpdate WHERE ID_lastUpdate = (SELECT MAX(ID_lastUpdate) FROM lastUpdate WHERE status=1)")
        ' With nothing installed the subquery yields NULL and no row matches, so ExecuteScalar
        ' gives Nothing; both that and DBNull become "".
        Return If(IsNothing(ver) OrElse IsDBNull(ver), "", ver.ToString())
    End Function

    Public Function getExistVer(ByVal version As String) As Boolean
        ' Counts rows of any status, so a version that is recorded but not installed still returns
        ' True.
        Return CInt(query("SELECT COUNT(*) FROM lastUpdate WHERE version=?", version)) > 0
    End Function

    'ID_lastUpdate of the update inserted last
    Public Function GetLastUpdate() As String
        ' On an empty table MAX yields DBNull, whose ToString is "".
        Return query("SELECT MAX(ID_lastUpdate) FROM lastUpdate").ToString()
    End Function

    Private Function query(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        Dim cmd As New OleDbCommand(sql, con)
        For Each value In values
            cmd.Parameters.AddWithValue("?", value)
        Next
        ' The Finally block closes the connection even when the command throws, so the next call
        ' can Open again.
        con.Open()
        Try
            Return cmd.ExecuteScalar()
        Finally
            con.Close()
        End Try
    End Function

    Public Shared Sub dumLog(ByVal message As String)
        ' Creates ErrorLog.txt if it is absent, then appends one line per call: the time stamp,
        ' two spaces, then the message.
        File.AppendAllText(Application.StartupPath & "\ErrorLog.txt", Format(Now, "yyyy-MM-dd HH:mm:ss") & "  " & message & vbNewLine)
    End Sub
End Class
