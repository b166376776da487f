' Stand-in for JRO (Microsoft Jet and Replication Objects): JetEngine.CompactDatabase writes a
' compacted copy of a Jet data file, here a SQLite file (see stubs/OleDb), with SQLite's VACUUM.
Option Strict On

Imports System.Data.OleDb
Imports System.IO

Namespace Global.JRO

    Public Class JetEngine

        ''' <summary>Writes the data file named by SourceConnection, compacted, to the file named by Destconnection (which must not exist).</summary>
        Public Sub CompactDatabase(ByVal SourceConnection As String, ByVal Destconnection As String)
            Dim strDest As String = New OleDbConnection(Destconnection).FileName
            If File.Exists(strDest) Then Throw New OleDbException("Database '" & strDest & "' already exists.", Nothing)
            Using conn As New OleDbConnection(SourceConnection)
                conn.Open()
                Using cmd As New OleDbCommand("VACUUM INTO '" & strDest.Replace("'", "''") & "'", conn)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub
    End Class

End Namespace
