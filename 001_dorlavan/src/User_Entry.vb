Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' The user master. pswd_en gives the form of a password that tbluser.pass holds.
''' </summary>
Public Class User_Entry
    Inherits System.Windows.Forms.Form

    Public Function pswd_en(password As String) As String
        Using sha As SHA256 = SHA256.Create()
            Return String.Concat(sha.ComputeHash(Encoding.UTF8.GetBytes(password)).Select(Function(b) b.ToString("x2")))
        End Using
    End Function
End Class
