Imports System.Windows
Imports System.Data.OleDb
Public Class LogForm
    ''' <summary>
    ''' Fills ListView1 with one row per lastUpdate record in version order, each with its
    ''' detailUpdate descriptions joined in the last column.
    ''' </summary>
    Sub expLog()
        ListView1.Items.Clear()
        Dim cmd As OleDbCommand
        Dim conn As OleDbConnection
        Dim reader As OleDbDataReader
        Dim sql As String = "SELECT * FROM lastUpdate ORDER by version"
        conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Forms.Application.StartupPath & "\AutoUpdate.mdb;Persist Security Info=False")
        cmd = New OleDbCommand(sql, conn)
        conn.Open()
        reader = cmd.ExecuteReader()
        ListView1.Columns.Add("Tanggal Update")
        ListView1.Columns.Add("Jam Update")
        ListView1.Columns.Add("Version")
        ListView1.Columns.Add("Description").Width = 500
        While reader.Read()
            Dim cmdDetail As OleDbCommand
            ' Dates are read as text, parsed with CDate and reformatted, so an empty or unparsable
            ' value throws and stops the listing.
            Dim item As New Forms.ListViewItem(Format(CDate(reader("tglUpdate").ToString()), "dd-MM-yyyy"))
            item.SubItems.Add(Format(CDate(reader("jamUpdate").ToString()), "HH:mm:ss"))
            item.SubItems.Add(reader("version").ToString())
            ' OleDb binds parameters by position, so the single ? takes the current record's
            ' ID_lastUpdate.
            cmdDetail = New OleDbCommand("SELECT description FROM detailUpdate WHERE ID_lastUpdate=?", conn)
            cmdDetail.Parameters.AddWithValue("?", reader("ID_lastUpdate"))
            Dim readerDetail As OleDbDataReader = cmdDetail.ExecuteReader()
            Dim desc As String = ""
            If readerDetail.HasRows Then
                While readerDetail.Read()
                    ' Each description gets a trailing separator, e.g. A and B give "A;  B;  "; a
                    ' record without details shows an empty cell.
                    desc = desc & readerDetail("description") & ";  "
                End While
            End If
            readerDetail.Close()
            item.SubItems.Add(desc)
            ListView1.Items.Add(item)
        End While
        conn.Close()
    End Sub

    Private Sub LogForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The list is built once, when the form opens.
        expLog()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
