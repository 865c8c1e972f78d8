Imports System.Drawing.Imaging
Imports System.IO

Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports System.Management
Imports System.Security.Cryptography.X509Certificates
Imports System.Net.WebRequestMethods
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Button
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.CloseButton
Imports System.Security.Cryptography
Imports System.Data.OleDb
Imports System.Data.Common
Imports WinSCP
''' <summary>
''' Runs a licence-gated background uploader: on load it reads settings from qrconfig.txt, decrypts
''' the stored activation key, and checks its expiry date and machine id against this PC's C: volume
''' serial number. If both checks pass, it unlocks the settings group and starts Timer1. Each timer
''' tick uploads every PDF in the watched folder over FTP into a remote folder named after that
''' serial number, and deletes each local file once it is sent. The button handlers save settings,
''' fetch an activation key from a licence database, or overwrite the key to deactivate. Form
''' controls carry the decrypted FTP login and path between these handlers.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' C: volume serial number, read once at load; it is the machine id and also names the remote
    ''' upload folder.
    ''' </summary>
    Dim volsno As String
    Dim appPath As String = My.Application.Info.DirectoryPath
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each line is expected as key|folder; every line overwrites the same two settings, so the
        ' last line wins, and a line with no "|" throws.
        For Each s In IO.File.ReadLines(appPath & "\qrconfig.txt")
            Dim line As String = s
            Dim parts As String() = line.Split(New String() {"|"}, StringSplitOptions.None)
            My.Settings.ackey = parts(0)
            My.Settings.instance = parts(1)
            My.Settings.Save()
        Next
        ' Asks WMI for the C: logical disk to read its volume serial number.
        Dim disk = New ManagementObject(String.Format("win32_logicaldisk.deviceid=""{0}:""", "C"))
        disk.Get()
        volsno = disk("VolumeSerialNumber").ToString()
        Me.Text = volsno
        Dim d1 As Date = Date.Now
        Try
            ' The decrypted key is read as "/"-separated fields: index 0 is ignored, 1 is the
            ' validity date, 2 the machine id, 3 the FTP user and 4 the FTP password. If
            ' decryption fails or there are fewer than five fields, the catch sets validity to the
            ' current time.
            Dim ac1 As String = RijndaelSimple.Decrypt(My.Settings.ackey)
            Dim parts1 As String() = ac1.Split(New String() {"/"}, StringSplitOptions.None)
            lblvalidity.Text = parts1(1)
            lblmacid.Text = parts1(2)
            txtftpid.Text = parts1(3)
            txtftppassword.Text = parts1(4)
            cmbftpserver.Text = My.Settings.server
        Catch ex As Exception
            lblvalidity.Text = Date.Now
        End Try

        Dim dane As String = d1.ToString("yyyy-MM-dd")
        ' This is a string comparison; both sides use yyyy-MM-dd, so text order follows date order
        ' and a past validity date blocks the app.
        If dane > lblvalidity.Text Then
            MsgBox("Important updates are pending in software. Please contact admin and update immediately." & Environment.NewLine & "(सॉफ्टवेयर में महत्वपूर्ण अपडेट लंबित हैं। कृपया व्यवस्थापक से संपर्क करें और तुरंत अपडेट करें।)", , "Update")
            Panel1.Visible = True
            Exit Sub
        End If
        Dim d2 As Date = CDate(lblvalidity.Text)
        ' DateDiff by day counts midnight boundaries, so the time of day is ignored. Validity
        ' today gives 0 + 1 = 1, and six days ahead gives 7, which still warns; seven days ahead
        ' gives 8, which does not.
        Dim days As Integer = DateDiff(DateInterval.Day, d1, d2) + 1
        If days < 8 Then
            MsgBox("Important updates are available in software. Please contact admin and update your software within " & days & " days. " & Environment.NewLine & "(सॉफ्टवेयर में महत्वपूर्ण अपडेट उपलब्ध हैं। कृपया व्यवस्थापक से संपर्क करें और " & days & " दिनों के भीतर अपने सॉफ़्टवेयर को अपडेट करें।)", , "Update")
        End If
        ' Me.Text holds volsno, so a key issued for another PC's serial number leaves the settings
        ' locked.
        If Not lblmacid.Text = Me.Text Then
            MsgBox("Invalid Activation Code, Please Contact Admin.")
            Panel1.Visible = True
        Else
            txtfooter.Text = My.Settings.ackey
            txtexportpath.Text = My.Settings.instance
            cmbftpserver.Text = My.Settings.server
            GroupBox1.Enabled = True
            Panel1.Visible = False
            Timer1.Enabled = True
        End If
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Settings are only applied in Form1_Load, so the app ends here and must be restarted to
        ' use them.
        My.Settings.ackey = txtfooter.Text
        My.Settings.instance = txtexportpath.Text
        My.Settings.server = cmbftpserver.Text
        My.Settings.Save()
        MsgBox("Please Restart Software..")
        End
    End Sub

    ''' <summary>
    ''' Any ping exception, such as no network or failed name resolution, is reported as False.
    ''' </summary>
    Public Function HaveInternetConnection() As Boolean
        Try
            Return My.Computer.Network.Ping("www.google.com")
        Catch
            Return False
        End Try
    End Function

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Skips the FTP connection when there are no PDFs. If the folder is missing, GetFiles
        ' throws here, outside UploadFiles's handler.
        If System.IO.Directory.GetFiles(My.Settings.instance & "\", "*.pdf").Count = 0 Then
            Exit Sub
        End If
        UploadFiles()
    End Sub
    Sub UploadFiles()
        Try
            ' Stopping the timer keeps a slow upload from being re-entered by later ticks; both
            ' the success path and the catch turn it back on.
            Timer1.Enabled = False
            Dim sessionOptions As New SessionOptions
            With sessionOptions
                .Protocol = Protocol.Ftp
                .HostName = My.Settings.server
                .UserName = txtftpid.Text
                .Password = txtftppassword.Text
            End With

            Using session As New Session
                ' Connect
                session.Open(sessionOptions)

                ' Upload files
                Dim transferOptions As New TransferOptions
                transferOptions.TransferMode = TransferMode.Binary
                Dim dirInfo As New System.IO.DirectoryInfo(My.Settings.instance)
                Dim FileList As System.IO.FileInfo() = dirInfo.GetFiles("*.pdf")

                Dim fle As System.IO.FileInfo
                For Each fle In FileList
                    Dim uploadResult As WinSCP.TransferOperationResult
                    ' The trailing slash makes the remote path a directory, so the file keeps its
                    ' name; remove=False leaves the local copy, which is deleted below.
                    uploadResult = session.PutFiles(My.Settings.instance & "\" & fle.Name, "/" & volsno & "/", False, transferOptions)
                    ' Check throws if the transfer failed, which jumps to the catch, so the
                    ' remaining files wait for the next tick.
                    uploadResult.Check()
                    If uploadResult.IsSuccess = True Then
                        txtnos.AppendText(Environment.NewLine & DateTime.Now & " - Uploaded : " & My.Settings.instance & "\" & fle.Name)
                        ' The local file is deleted only after a successful upload, so a file is
                        ' never uploaded twice from this folder.
                        System.IO.File.Delete(My.Settings.instance & "\" & fle.Name)
                    Else
                        txtnos.AppendText(Environment.NewLine & DateTime.Now & " - Failed : " & My.Settings.instance & "\" & fle.Name)
                    End If
                Next

                session.Close()
                Timer1.Enabled = True
            End Using

        Catch ex As Exception
            Timer1.Enabled = True
            txtnos.AppendText("Error.." & Err.Description)
        End Try
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Panel1.Visible = True
    End Sub


    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Panel1.Visible = False
    End Sub


    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If (FolderBrowserDialog1.ShowDialog() = DialogResult.OK) Then
            ' Only fills the text box; the folder is saved when Button1 or Button2 stores
            ' txtexportpath.
            txtexportpath.Text = FolderBrowserDialog1.SelectedPath
        End If

    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' An empty key id is ignored and no database call is made.
        If txtoldkey.Text = "" Then
            Exit Sub
        End If
        Dim con As New SqlConnection
        Dim dad As New SqlDataAdapter
        Dim dts As New DataTable

        Dim d As Date = Date.Now
        Dim dane As String = d.Month.ToString & "/" & d.Day.ToString & "/" & d.Year.ToString
        Dim disk = New ManagementObject(String.Format("win32_logicaldisk.deviceid=""{0}:""", "C"))
        disk.Get()
        Dim shno As String = disk("VolumeSerialNumber").ToString()

        Dim qry As String
        Try
            With con
                .ConnectionString = "Server=" & My.Settings.licenceserver & ";Database=labdata;uid=<db-user>;pwd=<db-password>"

                .Open()
                ' Matches the entered key id and this PC's serial number, skips rows whose status
                ' is '0', and sorts by kid descending so that row 0 is the newest key.
                qry = "select actcode,uniqe_id,next_verify FROM tblkey where uniqe_id=@uid and macid=@macid and [current_status]!= '0' order by kid desc"
                dad.SelectCommand = New SqlCommand(qry, con)
                dad.SelectCommand.Parameters.AddWithValue("@uid", txtoldkey.Text)
                dad.SelectCommand.Parameters.AddWithValue("@macid", shno)
                dad.Fill(dts)
                If dts.Rows.Count <> 0 Then

                    txtfooter.Text = dts.Rows(0).Item("actcode").ToString
                    ' Becomes the key that Form1_Load decrypts on the next start.
                    My.Settings.ackey = dts.Rows(0).Item("actcode").ToString
                    Dim vadate As Date = CDate(dts.Rows(0).Item("next_verify").ToString)
                    Dim ad As String = vadate.ToString("yyyy-MM-dd")
                    Dim ac As String = RijndaelSimple.Encrypt(shno & "/" & ad)
                    My.Settings.keyid = dts.Rows(0).Item("uniqe_id").ToString
                    My.Settings.instance = txtexportpath.Text
                    My.Settings.Save()
                    MsgBox("Please Restart Software..")
                Else
                    txtfooter.Text = ""
                    Dim d1 As Date = Date.Now
                    Dim dane1 As String = d1.ToString("yyyy-MM-dd")
                    Dim ad As String = RijndaelSimple.Encrypt(dane1)
                    My.Settings.Save()
                End If
                .Close()
                MsgBox("Activation successful.", MsgBoxStyle.Information)
            End With
        Catch ex As Exception
            ' Closes the connection only if Open succeeded, so a failed connect does not throw a
            ' second time inside the handler.
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            MsgBox("Error.." & New String(Err.Description.ToCharArray()) & "", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs)
        Dim k = MsgBox("Do You Want To De-activate Permanently ?", MsgBoxStyle.YesNo)
        If k = vbYes Then
            Dim con As New SqlConnection
            Dim dad As New SqlDataAdapter
            Dim dts As New DataTable

            Dim d As Date = Date.Now
            Dim dane As String = "1900/01/01"
            Dim disk = New ManagementObject(String.Format("win32_logicaldisk.deviceid=""{0}:""", "C"))
            disk.Get()
            Dim shno As String = disk("VolumeSerialNumber").ToString()
            Dim qry As String
            Dim ac As String
            Try
                ' The key starts with an empty field so that the fixed past date lands at index 1,
                ' the validity position that Form1_Load reads. Load then finds it expired and
                ' keeps the panel open.
                ac = RijndaelSimple.Encrypt("/1900-01-01/" & shno)
                With con
                    .ConnectionString = "Server=" & My.Settings.licenceserver & ";Database=labdata;uid=<db-user>;pwd=<db-password>"

                    .Open()
                    ' Marks this machine's request rows as expired on the licence server before
                    ' the local key is replaced.
                    qry = "update tblrequest set accode=@accode,validity='1900-01-01' where macid=@macid"
                    dad.UpdateCommand = New SqlCommand(qry, con)
                    dad.UpdateCommand.Parameters.AddWithValue("@accode", ac)
                    dad.UpdateCommand.Parameters.AddWithValue("@macid", shno)
                    dad.UpdateCommand.ExecuteNonQuery()
                    .Close()
                    txtfooter.Text = ac
                    ' The local key is overwritten as well, so deactivation takes effect on the
                    ' next start even without the server.
                    My.Settings.ackey = ac
                    My.Settings.Save()
                    MsgBox("De-activation Done.")

                End With
            Catch ex As Exception
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
                MsgBox("Error.." & New String(Err.Description.ToCharArray()) & "", MsgBoxStyle.Critical)
            End Try
        End If
    End Sub
End Class
