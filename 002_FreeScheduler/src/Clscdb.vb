Imports System.Data.OleDb

''' <summary>
''' 자료파일 하나의 연결. 만들 때 연결하고 Close까지 열어 둔다. 읽기는 OleDbDataReader로,
''' 쓰기는 바뀐 줄 수로 돌려준다. ExecuteReader2, ExecuteReader3은 다른 읽기가 열려 있는
''' 동안 함께 쓰는 읽기다.
''' </summary>
Public Class Clscdb

    Private m_Conn As OleDbConnection

    Public Sub New(ByVal strConnection As String)
        m_Conn = New OleDbConnection(strConnection)
        m_Conn.Open()
    End Sub

    ''' <summary>열려 있는 연결(매개변수가 있는 명령에 쓴다).</summary>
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
