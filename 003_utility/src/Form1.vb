' Runs a setup screen for the application folder. It shows four banner images from the img folder
' and lets each one be replaced. It sets the current user's short date format to dd-MM-yyyy and
' adds Modify rights on the QR image and config file, both at load and from buttons. It downloads
' and silently installs SQL Server Express and a Crystal Reports runtime. The txtdatapath box
' links these steps: the folder picker and the download set it, and both installers read their
' setup files from it. The download and installs block the UI thread while a loader form runs
' modally on a thread of its own.
Imports System.IO
Imports System.IO.Directory
Imports System.IO.Path
Imports System.Security.AccessControl
Imports System.Security.Principal
Imports Microsoft.Win32
Imports System.Net.Mail
Public Class Form1
    ''' <summary>
    ''' Folder of the executable. The images, qrimage.png and qrconfig.txt are all found relative to
    ''' it, so they must sit beside the program whatever the working directory is.
    ''' </summary>
    Dim appPath As String = My.Application.Info.DirectoryPath

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Reading through a stream that is closed right away leaves no handle on the file, so the
        ' Change buttons can later overwrite it with CopyFile; each image is copied into a Bitmap
        ' of its own, as an image read from a stream needs that stream while it lives. A missing
        ' image here throws before the date and permission steps run.
        Dim fsleft As New FileStream(appPath & "\img\left.jpg", FileMode.Open, FileAccess.Read)
        pbleft.Image = New Bitmap(Image.FromStream(fsleft))
        fsleft.Close()
        Dim fsright As New FileStream(appPath & "\img\right.jpg", FileMode.Open, FileAccess.Read)
        pbright.Image = New Bitmap(Image.FromStream(fsright))
        fsright.Close()
        Dim fsheader As New FileStream(appPath & "\img\header.jpg", FileMode.Open, FileAccess.Read)
        pbheader.Image = New Bitmap(Image.FromStream(fsheader))
        fsheader.Close()
        Dim fsfooter As New FileStream(appPath & "\img\footer.jpg", FileMode.Open, FileAccess.Read)
        pbfooter.Image = New Bitmap(Image.FromStream(fsfooter))
        fsfooter.Close()
        ' Default source folder for setup files: the profile path followed by \Downloads. The
        ' install routines append installer file names to whatever this box holds.
        txtdatapath.Text = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) + "\Downloads"

        Try
            ' Under HKEY_CURRENT_USER this changes the short date pattern only for the account
            ' running the program. The empty Catch means a failure at load shows nothing; Button3
            ' repeats the step and reports "Err".
            Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sShortDate", "dd-MM-yyyy")
            MsgBox("Date format set successfully.", MsgBoxStyle.Information)
        Catch ex As Exception

        End Try

        Try
            ' If the first path is missing, GrantAccess throws and the second is skipped, so the
            ' success message appears only when both succeed.
            GrantAccess(appPath & "\img\qrimage.png")
            GrantAccess(appPath & "\qrconfig.txt")
            MsgBox("File permission set successfully.", MsgBoxStyle.Information)

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' This adds an Allow rule giving the user who runs it the right to change the file. Existing
    ''' rules on the path are kept, not replaced.
    ''' </summary>
    Private Sub GrantAccess(fullPath As String)
        ' The security descriptor is read, the rule is appended in memory, and then it is written
        ' back. Without SetAccessControl nothing on disk would change. Exceptions are not caught
        ' here and reach the caller's Catch.
        Dim dInfo As New DirectoryInfo(fullPath)
        Dim dSecurity As DirectorySecurity = dInfo.GetAccessControl()
        ' The rule targets the SID of the Windows account running the process. Modify covers
        ' reading, writing and deleting, but not changing permissions or taking ownership.
        dSecurity.AddAccessRule(New FileSystemAccessRule(WindowsIdentity.GetCurrent().User, FileSystemRights.Modify, InheritanceFlags.ObjectInherit Or InheritanceFlags.ContainerInherit, PropagationFlags.NoPropagateInherit, AccessControlType.Allow))
        dInfo.SetAccessControl(dSecurity)
    End Sub

    ''' <summary>
    ''' Same registry step as at load, but a failure is reported instead of ignored.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Try
            Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sShortDate", "dd-MM-yyyy")
            MsgBox("Date format set successfully.", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox("Err")
        End Try
    End Sub

    ''' <summary>
    ''' Same permission step as at load, with failures reported.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            GrantAccess(appPath & "\img\qrimage.png")
            GrantAccess(appPath & "\qrconfig.txt")
            MsgBox("File permission set successfully.", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox("Err")
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        install()
    End Sub

    Private Sub install()
        Dim loader As New loader
        ' ShowDialog runs on a separate thread so the loader stays on screen while this thread
        ' blocks in WaitForExit. Finish is called on both the success and failure paths to end it.
        Dim t As New Threading.Thread(AddressOf loader.ShowDialog)
        Try
            t.Start()
            Dim ps As New ProcessStartInfo()
            ' The installer is picked by OS bitness and matches the file names Button7 downloads
            ' into the same folder.
            If Environment.Is64BitOperatingSystem = True Then
                ps.FileName = txtdatapath.Text + "\SQLEXPR_x64_ENU.exe"
            Else
                ps.FileName = txtdatapath.Text + "\SQLEXPR_x86_ENU.exe"
            End If

            ' Quotes are stripped from the instance name so it cannot end the quoted argument
            ' early. The combo box offers MSSQLSERVER and SQLEXPRESS, and the typed text is used
            ' as given. The sa password is the site's own, set in the sapassword setting.
            ps.Arguments = "/Q /ACTION=INSTALL /FEATURES=SQLEngine /INSTANCENAME=""" + txtserver.Text.Replace("""", "") + """ /SQLSVCACCOUNT=""NT AUTHORITY\SYSTEM"" /SQLSYSADMINACCOUNTS=""BUILTIN\ADMINISTRATORS"" /SECURITYMODE=SQL /SAPWD=""" + My.Settings.sapassword + """ /IACCEPTSQLSERVERLICENSETERMS=""True"""
            ' UseShellExecute must be False for CreateNoWindow to take effect. With /Q, setup
            ' itself also shows no UI.
            ps.UseShellExecute = False
            ps.CreateNoWindow = True
            ps.WindowStyle = ProcessWindowStyle.Hidden
            Dim p As New Process
            p.StartInfo = ps
            p.Start()
            ' Blocks until setup ends. The exit code is not read, so the completion message
            ' follows any finish.
            p.WaitForExit()
            p.Close()

            loader.Finish()
            MsgBox("SQL Express Installation Complete.", MsgBoxStyle.Information)
        Catch ex As Exception
            loader.Finish()
            MsgBox("Err")
        End Try

    End Sub
    ''' <summary>
    ''' Follows the same loader pattern as install. The 32-bit runtime package is used on every OS,
    ''' and /qb gives msiexec's basic progress UI.
    ''' </summary>
    Private Sub CRinstall()
        Dim loader As New loader
        Dim t As New Threading.Thread(AddressOf loader.ShowDialog)
        Try

            t.Start()
            Dim ps As New ProcessStartInfo()

            ps.FileName = "msiexec.exe"
            ' Quotes are removed from the folder so the quoted MSI path stays one argument. For a
            ' folder D:\setup this yields /i "D:\setup\CRRuntime_32bit_13_0_20.msi" /qb.
            ps.Arguments = "/i """ + txtdatapath.Text.Replace("""", "") + "\CRRuntime_32bit_13_0_20.msi"" /qb"
            ps.UseShellExecute = False
            ps.CreateNoWindow = True
            ps.WindowStyle = ProcessWindowStyle.Hidden
            Dim p As New Process
            p.StartInfo = ps
            p.Start()
            p.WaitForExit()
            p.Close()

            loader.Finish()
            MsgBox("Crystal Report Viewer Installation Complete.", MsgBoxStyle.Information)
        Catch ex As Exception
            loader.Finish()
            MsgBox("Err")
        End Try

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        CRinstall()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' Lets the user point the installers at another folder holding the setup files.
        If (FolderBrowserDialog1.ShowDialog() = DialogResult.OK) Then
            txtdatapath.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Dim loader As New loader
        Dim t As New Threading.Thread(AddressOf loader.ShowDialog)
        Try
            ' Stays False when the folder dialog is cancelled, which suppresses the completion
            ' message. Finish is still called even though the loader thread never started.
            Dim downloaded As Boolean = False
            Dim filename As String
            Dim url As String
            If Environment.Is64BitOperatingSystem Then
                url = "https://download.microsoft.com/download/0/4/B/04BE03CD-EAF3-4797-9D8D-2E08E316C998/SQLEXPR_x64_ENU.exe"
                filename = "SQLEXPR_x64_ENU.exe"
            Else
                url = "https://download.microsoft.com/download/0/4/B/04BE03CD-EAF3-4797-9D8D-2E08E316C998/SQLEXPR_x86_ENU.exe"
                filename = "SQLEXPR_x86_ENU.exe"
            End If

            With FolderBrowserDialog1
                If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    ' Storing the chosen folder lets the install button find the downloaded file
                    ' without a second pick.
                    txtdatapath.Text = .SelectedPath
                    t.Start()
                    ' The two-argument overload does not overwrite, so an existing installer of
                    ' that name raises an error that is shown as "Err". The call blocks until the
                    ' file is fully written.
                    My.Computer.Network.DownloadFile(url, System.IO.Path.Combine(.SelectedPath, filename))
                    downloaded = True
                End If
            End With

            loader.Finish()
            If downloaded Then
                MsgBox("SQL Express Download Complete.", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            loader.Finish()
            MsgBox("Err")
        End Try
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Replaces the header banner. Button10, Button6_Click_1 and Button8 do the same for the
    ''' footer, left and right images.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Dim openFile As New OpenFileDialog()
        openFile.Title = "Open File Dialog"
        openFile.InitialDirectory = "C:\"
        openFile.Filter = "All files (*.*)|*.*|All files (*.*)|*.jpg*"
        ' FilterIndex is 1-based, so 2 selects the second entry, whose pattern is *.jpg* although
        ' it is labelled All files.
        openFile.FilterIndex = 2
        openFile.RestoreDirectory = True


        If (openFile.ShowDialog() = DialogResult.OK) Then
            ' The picked file is decoded before it replaces the stored image, so a file that is not
            ' an image leaves the old one in place and says "Err".
            Dim fs2 As New FileStream(openFile.FileName, FileMode.Open, FileAccess.Read)
            Try
                pbheader.Image = New Bitmap(Image.FromStream(fs2))
                ' The copy runs only after decoding succeeds. Overwrite True replaces the stored
                ' file, which Load left unlocked by closing its stream.
                My.Computer.FileSystem.CopyFile(openFile.FileName, appPath & "\img\header.jpg", True)
            Catch ex As Exception
                MsgBox("Err")
            Finally
                ' Closing in Finally releases the picked file whether or not it decoded. The
                ' Bitmap copy keeps the image alive after the stream is gone.
                fs2.Close()
            End Try
        End If
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Dim openFile As New OpenFileDialog()
        openFile.Title = "Open File Dialog"
        openFile.InitialDirectory = "C:\"
        openFile.Filter = "All files (*.*)|*.*|All files (*.*)|*.jpg*"
        openFile.FilterIndex = 2
        openFile.RestoreDirectory = True


        If (openFile.ShowDialog() = DialogResult.OK) Then
            Dim fs2 As New FileStream(openFile.FileName, FileMode.Open, FileAccess.Read)
            Try
                pbfooter.Image = New Bitmap(Image.FromStream(fs2))
                ' Target name is fixed as footer.jpg whatever format the picked file had. Load
                ' later reads it through Image.FromStream, which detects the format from the
                ' content.
                My.Computer.FileSystem.CopyFile(openFile.FileName, appPath & "\img\footer.jpg", True)
            Catch ex As Exception
                MsgBox("Err")
            Finally
                fs2.Close()
            End Try
        End If
    End Sub

    Private Sub Button6_Click_1(sender As Object, e As EventArgs) Handles Button6.Click
        Dim openFile As New OpenFileDialog()
        openFile.Title = "Open File Dialog"
        openFile.InitialDirectory = "C:\"
        openFile.Filter = "All files (*.*)|*.*|All files (*.*)|*.jpg*"
        openFile.FilterIndex = 2
        openFile.RestoreDirectory = True


        If (openFile.ShowDialog() = DialogResult.OK) Then
            Dim fs2 As New FileStream(openFile.FileName, FileMode.Open, FileAccess.Read)
            Try
                pbleft.Image = New Bitmap(Image.FromStream(fs2))
                My.Computer.FileSystem.CopyFile(openFile.FileName, appPath & "\img\left.jpg", True)
            Catch ex As Exception
                MsgBox("Err")
            Finally
                fs2.Close()
            End Try
        End If
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Dim openFile As New OpenFileDialog()
        openFile.Title = "Open File Dialog"
        openFile.InitialDirectory = "C:\"
        openFile.Filter = "All files (*.*)|*.*|All files (*.*)|*.jpg*"
        openFile.FilterIndex = 2
        openFile.RestoreDirectory = True


        If (openFile.ShowDialog() = DialogResult.OK) Then
            Dim fs2 As New FileStream(openFile.FileName, FileMode.Open, FileAccess.Read)
            Try
                pbright.Image = New Bitmap(Image.FromStream(fs2))
                My.Computer.FileSystem.CopyFile(openFile.FileName, appPath & "\img\right.jpg", True)
            Catch ex As Exception
                MsgBox("Err")
            Finally
                fs2.Close()
            End Try
        End If
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        ' Shows the default dbrepair instance modelessly, so this form stays usable while it is
        ' open.
        dbrepair.Show()
    End Sub

End Class
