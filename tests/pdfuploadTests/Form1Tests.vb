Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection
Imports System.Management
Imports pdfupload

' Runs Save (Button1) with the fields given, in a process of its own, since Save ends the program;
' "show" prints the saved settings as the next start of that program reads them.
Public Module SaveInChild
    ''' <summary>
    ''' args(0) is either "show" or the text for txtfooter; when saving, args(1) is the export
    ''' folder and args(2) the server, in the order SaveStoresKeyFolderAndServerThenEnds passes
    ''' them, so at least one argument is always required.
    ''' </summary>
    Public Sub Main(args As String())
        If args(0) = "show" Then
            ' Key, folder and server are joined with "|" in that order on one line, which the
            ' parent test compares after trimming.
            Console.WriteLine(pdfupload.My.MySettings.Default.ackey & "|" & pdfupload.My.MySettings.Default.instance & "|" & pdfupload.My.MySettings.Default.server)
            Return
        End If
        ' The fields are set only after Show, so any value the form puts in them while loading is
        ' replaced before Save runs.
        Dim f As New Form1
        Ui.Run(Sub() f.Show())
        ' txtfooter carries the key: the parent passes SAVED-KEY here and expects it back as
        ' ackey.
        f.txtfooter.Text = args(0)
        f.txtexportpath.Text = args(1)
        f.cmbftpserver.Text = args(2)
        Ui.Run(Sub() f.Button1.PerformClick())
    End Sub
End Module

Public Class Form1Tests
    ''' <summary>
    ''' qrconfig.txt is written next to the pdfupload assembly, so every test that touches it shares
    ''' that one file.
    ''' </summary>
    Private ReadOnly appPath As String = Path.GetDirectoryName(GetType(Form1).Assembly.Location)
    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own folder, named with a
    ''' 32-hex-digit GUID and no dashes.
    ''' </summary>
    Private ReadOnly work As String = Path.Combine(Path.GetTempPath(), "pdfuploadtests-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(work)
    End Sub

    ''' <summary>
    ''' said is ByRef so the caller gets both the shown form and the strings captured while showing
    ''' it.
    ''' </summary>
    Private Function Started(ByRef said As List(Of String)) As Form1
        Dim f As New Form1
        said = Ui.Run(Sub() f.Show())
        Return f
    End Function

    ' A local FTP server (Debian's python3-pyftpdlib) with one user who may write.
    Private Function FtpServer(root As String, port As Integer) As Process
        Directory.CreateDirectory(root)
        ' -w gives the single user write access and -d makes root the FTP root; Upload types this
        ' same user name into txtftpid.
        Dim p = Process.Start(New ProcessStartInfo("/usr/bin/python3", "-m pyftpdlib -i 127.0.0.1 -p " & port & " -u lab -P secret -w -d " & root) With {.UseShellExecute = False, .RedirectStandardError = True})
        StandIn.WaitFor(port)
        Return p
    End Function

    <Fact>
    Public Sub StartReadsQrconfigShowsSystemIdAndTheLicenceCheckHoldsWithoutAKey()
        ' qrconfig.txt holds key|folder on one line, which the asserts below expect in ackey and
        ' instance.
        File.WriteAllText(Path.Combine(appPath, "qrconfig.txt"), "not-a-key|" & work & vbCrLf)
        Dim said As List(Of String) = Nothing
        Dim f As Form1
        Try
            f = Started(said)
        Finally
            File.WriteAllText(Path.Combine(appPath, "qrconfig.txt"), "")
        End Try
        Assert.Equal("not-a-key", pdfupload.My.MySettings.Default.ackey)
        Assert.Equal(work, pdfupload.My.MySettings.Default.instance)
        ' The title is the id that UploadSendsEveryPdfUnderTheSystemIdAndDeletesIt uses as the
        ' folder name on the FTP server.
        Assert.Equal(VolumeSerial(), f.Text)
        Assert.Single(said)
        Assert.StartsWith("Important updates are pending in software.", said(0))
        ' With a key that is not valid, the form is expected to keep Panel1 shown, Timer1 stopped
        ' and GroupBox1 disabled.
        Assert.True(f.Panel1.Visible)
        Assert.False(f.Timer1.Enabled)
        Assert.False(f.GroupBox1.Enabled)
        f.Close()
    End Sub

    <Fact>
    Public Sub SaveStoresKeyFolderAndServerThenEnds()
        ' Save ends its process, so it runs in a child mono process that starts at this assembly's
        ' Main; the 60-second wait bounds a hang, and a second child then reads the settings as a
        ' fresh start sees them.
        Dim child = Process.Start(New ProcessStartInfo("mono", """" & GetType(Form1Tests).Assembly.Location & """ SAVED-KEY """ & work & """ 127.0.0.1:2121") With {.UseShellExecute = False})
        Assert.True(child.WaitForExit(60000))
        Dim show = Process.Start(New ProcessStartInfo("mono", """" & GetType(Form1Tests).Assembly.Location & """ show") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Trim drops the newline that WriteLine adds.
        Assert.Equal("SAVED-KEY|" & work & "|127.0.0.1:2121", show.StandardOutput.ReadToEnd().Trim())
    End Sub

    <Fact>
    Public Sub BrowseFolderAndTheKeyPanelLinks()
        Dim said As List(Of String) = Nothing
        Dim f = Started(said)
        ' The path and the OK answer are set before Button5 opens the dialog, so the dialog
        ' returns this folder.
        f.FolderBrowserDialog1.SelectedPath = work
        Ui.Press("OK")
        Ui.Run(Sub() f.Button5.PerformClick())
        Assert.Equal(work, f.txtexportpath.Text)
        ' OnLinkClicked is protected, so reflection raises LinkClicked for each label's first link
        ' as a click would: LinkLabel3 is expected to hide Panel1 and LinkLabel2 to show it again.
        Dim click = GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance)
        click.Invoke(f.LinkLabel3, {New LinkLabelLinkClickedEventArgs(f.LinkLabel3.Links(0))})
        Assert.False(f.Panel1.Visible)
        click.Invoke(f.LinkLabel2, {New LinkLabelLinkClickedEventArgs(f.LinkLabel2.Links(0))})
        Assert.True(f.Panel1.Visible)
        f.Close()
    End Sub

    ''' <summary>
    ''' root is ByRef so the caller can look under the FTP root; password decides whether the FTP
    ''' login succeeds.
    ''' </summary>
    Private Function Upload(password As String, ByRef root As String) As Form1
        Dim said As List(Of String) = Nothing
        Dim f = Started(said)
        ' A fresh free port on each call keeps the two upload tests off a fixed port.
        Dim port = StandIn.FreePort()
        root = Path.Combine(work, "ftproot")
        Dim server = FtpServer(root, port)
        Try
            Dim folder = Path.Combine(work, "export")
            Directory.CreateDirectory(folder)
            ' a.pdf holds a zero byte and a 255 byte, so the round trip shows the bytes arrive
            ' unchanged; note.txt shows whether files other than PDFs are left alone.
            File.WriteAllBytes(Path.Combine(folder, "a.pdf"), {1, 2, 3, 0, 255})
            File.WriteAllText(Path.Combine(folder, "b.pdf"), "%PDF-1.4 report")
            File.WriteAllText(Path.Combine(folder, "note.txt"), "not a pdf")
            ' The export folder and server address go into the same settings that Save writes.
            pdfupload.My.MySettings.Default.instance = folder
            pdfupload.My.MySettings.Default.server = "127.0.0.1:" & port
            f.txtftpid.Text = "lab"
            f.txtftppassword.Text = password
            f.UploadFiles()
        Finally
            ' Kill sits in Finally so the server stops even when UploadFiles throws.
            server.Kill()
        End Try
        Return f
    End Function

    <Fact>
    Public Sub UploadSendsEveryPdfUnderTheSystemIdAndDeletesIt()
        Dim root As String = Nothing
        Dim f = Upload("secret", root)
        Dim folder = Path.Combine(work, "export")
        ' Each uploaded file is expected under a folder of the FTP root named after the form
        ' title.
        Assert.Equal({CByte(1), CByte(2), CByte(3), CByte(0), CByte(255)}, File.ReadAllBytes(Path.Combine(root, f.Text, "a.pdf")))
        Assert.Equal("%PDF-1.4 report", File.ReadAllText(Path.Combine(root, f.Text, "b.pdf")))
        Assert.False(File.Exists(Path.Combine(folder, "a.pdf")))
        Assert.False(File.Exists(Path.Combine(folder, "b.pdf")))
        Assert.True(File.Exists(Path.Combine(folder, "note.txt")))
        ' The log joins folder and file with a literal backslash, so the expected text is built
        ' the same way rather than with Path.Combine.
        Assert.Contains(" - Uploaded : " & folder & "\a.pdf", f.txtnos.Text)
        Assert.Contains(" - Uploaded : " & folder & "\b.pdf", f.txtnos.Text)
        ' Unlike start-up without a key, a successful upload is expected to leave Timer1 running.
        Assert.True(f.Timer1.Enabled)
        f.Close()
    End Sub

    <Fact>
    Public Sub RefusedFtpLoginLogsErrorAndKeepsTheFiles()
        Dim root As String = Nothing
        ' A password the server does not accept makes the login fail; the log must start with
        ' "Error.." and both PDFs must stay in the export folder.
        Dim f = Upload("wrong", root)
        Assert.StartsWith("Error..", f.txtnos.Text)
        Assert.True(File.Exists(Path.Combine(work, "export", "a.pdf")))
        Assert.True(File.Exists(Path.Combine(work, "export", "b.pdf")))
        f.Close()
    End Sub

    <Fact>
    Public Sub ActivateAsksTheLicenceServerWhichRefuses()
        Dim dataDir As String = Nothing
        Dim server = StandIn.Start(dataDir)
        ' The licence server address is set through the settings indexer by name before the form
        ' starts.
        pdfupload.My.MySettings.Default("licenceserver") = server
        Dim said As List(Of String) = Nothing
        Dim f = Started(said)
        ' An empty key is expected to produce no strings at all; a non-empty key is expected to
        ' produce one error carrying the server's login refusal.
        f.txtoldkey.Text = ""
        Assert.Empty(Ui.Run(Sub() f.Button2.PerformClick()))
        f.txtoldkey.Text = "ABC-123"
        said = Ui.Run(Sub() f.Button2.PerformClick())
        Assert.Single(said)
        Assert.StartsWith("Error..Login failed for user '<db-user>'.", said(0))
        f.Close()
    End Sub
End Class
