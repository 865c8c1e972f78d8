Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

' Encrypts and decrypts the licence strings (activation codes, verify dates) with Rijndael.
' Built by both 001_dorlavan and 002_pdfupload from this one file.
Public Class RijndaelSimple
    Private Const passPhrase As String = "pathology-lab-suite"
    Private Const saltValue As String = "lab-suite-salt"
    Private Const initVector As String = "LabSuiteInitVect"

    Private Shared Function Cipher() As RijndaelManaged
        Dim key As New Rfc2898DeriveBytes(passPhrase, Encoding.ASCII.GetBytes(saltValue), 2)
        Return New RijndaelManaged With {.Mode = CipherMode.CBC, .Key = key.GetBytes(32), .IV = Encoding.ASCII.GetBytes(initVector)}
    End Function

    Public Shared Function Encrypt(plainText As String) As String
        Dim plain = Encoding.UTF8.GetBytes(plainText)
        Using c = Cipher(), m As New MemoryStream
            Using s As New CryptoStream(m, c.CreateEncryptor(), CryptoStreamMode.Write)
                s.Write(plain, 0, plain.Length)
            End Using
            Return Convert.ToBase64String(m.ToArray())
        End Using
    End Function

    ' A text that is no cipher of this class (an empty key, say) gives "".
    Public Shared Function Decrypt(cipherText As String) As String
        Try
            Dim data = Convert.FromBase64String(cipherText)
            Using c = Cipher(), m As New MemoryStream(data), s As New CryptoStream(m, c.CreateDecryptor(), CryptoStreamMode.Read), r As New StreamReader(s, Encoding.UTF8)
                Return r.ReadToEnd()
            End Using
        Catch ex As Exception
            Return ""
        End Try
    End Function
End Class
