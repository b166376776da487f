Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Namespace Protects

    ''' <summary>
    ''' DES protection of memo bodies and passwords (Base64). Key and IV come from the key given to New
    ''' and the password given to ProtectSt/UnProtectSt; if either differs, nothing comes back.
    ''' </summary>
    Public Class DesPr

        Private ReadOnly m_strKey As String

        Public Sub New(ByVal strKey As String)
            m_strKey = strKey
        End Sub

        ''' <summary>strText encrypted with DES, as Base64.</summary>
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

        ''' <summary>Decrypts a ProtectSt string; CryptographicException on a wrong key or password.</summary>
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
