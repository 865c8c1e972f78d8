Imports System.IO
Imports System.Net

' Stand-in for WinSCP's .NET assembly, which cannot be had here: the members that pdfupload
' calls, doing the real FTP upload through FtpWebRequest. HostName may carry a port (host:port).
Namespace WinSCP
    Public Enum Protocol
        Sftp
        Scp
        Ftp
    End Enum

    Public Enum TransferMode
        Binary
        Ascii
        Automatic
    End Enum

    Public Class SessionOptions
        Public Property Protocol As Protocol
        Public Property HostName As String
        Public Property UserName As String
        Public Property Password As String
    End Class

    Public Class TransferOptions
        Public Property TransferMode As TransferMode
    End Class

    Public Class TransferOperationResult
        Public Property IsSuccess As Boolean
        Friend Property Failure As Exception

        ' Throws the failure of the transfer, if any.
        Public Sub Check()
            If Failure IsNot Nothing Then Throw Failure
        End Sub
    End Class

    Public Class Session
        Implements IDisposable
        Private options As SessionOptions

        Private Function Request(path As String, method As String) As FtpWebRequest
            Dim r = CType(WebRequest.Create("ftp://" & options.HostName & path), FtpWebRequest)
            r.Method = method
            r.Credentials = New NetworkCredential(options.UserName, options.Password)
            r.UseBinary = True
            r.KeepAlive = False
            Return r
        End Function

        ' Logs in; a refused login throws here.
        Public Sub Open(sessionOptions As SessionOptions)
            options = sessionOptions
            Request("/", WebRequestMethods.Ftp.PrintWorkingDirectory).GetResponse().Close()
        End Sub

        ' Uploads one local file into a remote folder (ending in /), creating the folder first.
        Public Function PutFiles(localPath As String, remotePath As String, remove As Boolean, transferOptions As TransferOptions) As TransferOperationResult
            Dim result As New TransferOperationResult
            Try
                Try
                    Request(remotePath, WebRequestMethods.Ftp.MakeDirectory).GetResponse().Close()
                Catch ex As WebException
                    ' the folder is there already
                End Try
                Dim r = Request(remotePath & Path.GetFileName(localPath), WebRequestMethods.Ftp.UploadFile)
                r.UseBinary = transferOptions.TransferMode <> TransferMode.Ascii
                Dim data = File.ReadAllBytes(localPath)
                Using s = r.GetRequestStream()
                    s.Write(data, 0, data.Length)
                End Using
                r.GetResponse().Close()
                If remove Then File.Delete(localPath)
                result.IsSuccess = True
            Catch ex As Exception
                result.Failure = ex
            End Try
            Return result
        End Function

        Public Sub Close()
            options = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class
End Namespace
