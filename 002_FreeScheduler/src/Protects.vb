Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Namespace Protects

    ''' <summary>
    ''' DES 보호: 메모 본문과 비밀번호를 암호문(Base64)으로 바꾸고 되돌린다. DES 키와 IV는 만들 때
    ''' 받은 키와 ProtectSt/UnProtectSt에 주는 암호로 정해지므로, 둘 중 하나라도 다르면 되돌리지 못한다.
    ''' </summary>
    Public Class DesPr

        Private ReadOnly m_strKey As String

        Public Sub New(ByVal strKey As String)
            m_strKey = strKey
        End Sub

        ''' <summary>strText를 DES로 암호화한 Base64 문자열.</summary>
        Public Function ProtectSt(ByVal strText As String, ByVal strPassword As String) As String
            Dim bytText() As Byte = Encoding.UTF8.GetBytes(strText)
            Using des As DES = MakeDes(strPassword), ms As New MemoryStream
                Using cs As New CryptoStream(ms, des.CreateEncryptor(), CryptoStreamMode.Write)
                    cs.Write(bytText, 0, bytText.Length)
                    cs.FlushFinalBlock()
                End Using
                Return Convert.ToBase64String(ms.ToArray())
            End Using
        End Function

        ''' <summary>ProtectSt로 만든 문자열을 되돌린다. 키나 암호가 다르면 CryptographicException.</summary>
        Public Function UnProtectSt(ByVal strProtected As String, ByVal strPassword As String) As String
            Dim bytData() As Byte = Convert.FromBase64String(strProtected)
            Using des As DES = MakeDes(strPassword), ms As New MemoryStream
                Using cs As New CryptoStream(ms, des.CreateDecryptor(), CryptoStreamMode.Write)
                    cs.Write(bytData, 0, bytData.Length)
                    cs.FlushFinalBlock()
                End Using
                Return Encoding.UTF8.GetString(ms.ToArray())
            End Using
        End Function

        Private Function MakeDes(ByVal strPassword As String) As DES
            Dim bytHash() As Byte
            Using md5 As MD5 = MD5.Create()
                bytHash = md5.ComputeHash(Encoding.UTF8.GetBytes(m_strKey & ChrW(0) & strPassword))
            End Using
            Dim des As DES = DES.Create()
            des.Mode = CipherMode.CBC
            des.Padding = PaddingMode.PKCS7
            des.Key = bytHash.Take(8).ToArray()
            des.IV = bytHash.Skip(8).Take(8).ToArray()
            Return des
        End Function

    End Class

End Namespace
