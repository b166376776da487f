Imports System.Data.OleDb

''' <summary>
''' One connection to a data file, open from New until Close. Reads return an OleDbDataReader,
''' writes the rows changed. ExecuteReader2 and ExecuteReader3 read while another reader is open.
''' </summary>
Public Class Clscdb

    Private m_Conn As OleDbConnection

    Public Sub New(ByVal strConnection As String)
        m_Conn = New OleDbConnection(strConnection)
        m_Conn.Open()
    End Sub

    ''' <summary>The open connection (for commands with parameters).</summary>
    Public ReadOnly Property Conn() As OleDbConnection
        Get
            Return m_Conn
        End Get
    End Property

    Public Function ExecuteReader(ByVal strSql As String) As OleDbDataReader
        Dim cmd As New OleDbCommand(strSql, m_Conn)
        Return cmd.ExecuteReader()
    End Function

    Public Function ExecuteReader2(ByVal strSql As String) As OleDbDataReader
        Return ExecuteReader(strSql)
    End Function

    Public Function ExecuteReader3(ByVal strSql As String) As OleDbDataReader
        Return ExecuteReader(strSql)
    End Function

    Public Function ExecuteNonQuery(ByVal strSql As String) As Integer
        Dim cmd As New OleDbCommand(strSql, m_Conn)
        Return cmd.ExecuteNonQuery()
    End Function

    Public Function ExecuteScalar(ByVal strSql As String) As Object
        Dim cmd As New OleDbCommand(strSql, m_Conn)
        Return cmd.ExecuteScalar()
    End Function

    Public Sub Close()
        If Not m_Conn Is Nothing Then m_Conn.Close()
    End Sub

End Class
