Imports System.IO
Imports Microsoft.Win32
Imports utility

Public Class Form1Tests
    Private ReadOnly appPath As String = Path.GetDirectoryName(GetType(Form1).Assembly.Location)
    ''' <summary>
    ''' xUnit builds a new instance per test, so each test gets its own GUID-named temp folder.
    ''' </summary>
    Private ReadOnly work As String = Path.Combine(Path.GetTempPath(), "utilitytests-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(work)
    End Sub

    Private Function Started() As Form1
        Dim f As New Form1
        Ui.Run(Sub() f.Show())
        Return f
    End Function

    ' A stand-in installer of the run's own: it writes the arguments it was given.
    Private Function Installer(name As String) As String
        Dim script = Path.Combine(work, name)
        File.WriteAllText(script, "#!/bin/sh" & vbLf & "echo ""$@"" > """ & work & "/args.txt""" & vbLf)
        Process.Start("chmod", "+x """ & script & """").WaitForExit()
        Return File.ReadAllText(script)
    End Function

    <Fact>
    Public Sub StartLoadsImagesSetsDateFormatAndInstallerPath()
        ' The short date is set to another format before Show, so the assert below shows that
        ' start-up rewrites it.
        Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sShortDate", "M/d/yyyy")
        Dim f As New Form1
        Dim said = Ui.Run(Sub() f.Show())
        Assert.NotNull(f.pbheader.Image)
        Assert.NotNull(f.pbfooter.Image)
        Assert.NotNull(f.pbleft.Image)
        Assert.NotNull(f.pbright.Image)
        ' The expected default joins the profile folder and Downloads with a literal backslash.
        Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\Downloads", f.txtdatapath.Text)
        Assert.Equal("dd-MM-yyyy", Registry.GetValue("HKEY_CURRENT_USER\Control Panel\International", "sShortDate", ""))
        Assert.Contains("Date format set successfully.", said)
        f.Close()
    End Sub

    <Fact>
    Public Sub SetDateFormatButton()
        Dim f = Started()
        ' Start-up already writes dd-MM-yyyy, so the value is reset after Show to tell the
        ' button's effect apart.
        Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sShortDate", "M/d/yyyy")
        Dim said = Ui.Run(Sub() f.Button3.PerformClick())
        Assert.Equal({"Date format set successfully."}, said)
        Assert.Equal("dd-MM-yyyy", Registry.GetValue("HKEY_CURRENT_USER\Control Panel\International", "sShortDate", ""))
        f.Close()
    End Sub

    <Fact>
    Public Sub SetFilePermissionButtonSaysErrWhereTheFileSystemHasNoAcl()
        Dim f = Started()
        Dim said = Ui.Run(Sub() f.Button1.PerformClick())
        Assert.Equal({"Err"}, said)
        f.Close()
    End Sub

    <Fact>
    Public Sub ChangeImageButtonsCopyThePickedFileAndShowIt()
        Dim f = Started()
        ' The four arrays line up by index: Button9 with header and pbheader, Button10 with
        ' footer, Button6 with left, Button8 with right.
        Dim buttons = {f.Button9, f.Button10, f.Button6, f.Button8}
        Dim names = {"header", "footer", "left", "right"}
        Dim boxes = {f.pbheader, f.pbfooter, f.pbleft, f.pbright}
        Dim saved As New Dictionary(Of String, Byte())
        ' The test overwrites the app's img files, so the originals are read first and written
        ' back in Finally.
        For i = 0 To 3
            saved(names(i)) = File.ReadAllBytes(Path.Combine(appPath, "img", names(i) & ".jpg"))
        Next
        Try
            For i = 0 To 3
                Dim picked = Path.Combine(work, names(i) & "-new.jpg")
                ' Widths 30 to 33 differ per button, so each shown image can be matched to the
                ' file picked for it.
                Using b As New Bitmap(30 + i, 20)
                    b.Save(picked, Imaging.ImageFormat.Jpeg)
                End Using
                Dim button = buttons(i)
                Ui.PickFile(picked)
                Ui.Run(Sub() button.PerformClick())
                ' The picked file is expected to be copied byte for byte over img/<name>.jpg.
                Assert.Equal(File.ReadAllBytes(picked), File.ReadAllBytes(Path.Combine(appPath, "img", names(i) & ".jpg")))
                Assert.Equal(30 + i, boxes(i).Image.Width)
            Next
            ' A file that is not an image leaves the stored one and the shown one as they were.
            Dim notImage = Path.Combine(work, "notes.txt")
            File.WriteAllText(notImage, "not an image")
            Ui.PickFile(notImage)
            ' After the failed pick, header.jpg still holds header-new.jpg's bytes and pbheader is
            ' still 30 pixels wide.
            Assert.Equal({"Err"}, Ui.Run(Sub() f.Button9.PerformClick()))
            Assert.Equal(File.ReadAllBytes(Path.Combine(work, "header-new.jpg")), File.ReadAllBytes(Path.Combine(appPath, "img", "header.jpg")))
            Assert.Equal(30, f.pbheader.Image.Width)
        Finally
            For Each n In names
                File.WriteAllBytes(Path.Combine(appPath, "img", n & ".jpg"), saved(n))
            Next
        End Try
        f.Close()
    End Sub

    <Fact>
    Public Sub FolderPickerFillsInstallerPath()
        Dim f = Started()
        f.FolderBrowserDialog1.SelectedPath = work
        Ui.Press("OK")
        Ui.Run(Sub() f.Button5.PerformClick())
        Assert.Equal(work, f.txtdatapath.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub InstallSqlExpressRunsTheInstallerWithTheTypedInstance()
        Dim f = Started()
        ' The script name follows the OS bitness, the x64 name on 64-bit systems, so the form
        ' finds it in txtdatapath.
        Installer(If(Environment.Is64BitOperatingSystem, "SQLEXPR_x64_ENU.exe", "SQLEXPR_x86_ENU.exe"))
        f.txtdatapath.Text = work
        ' The quote typed into the instance is expected to be dropped: SQL"EXPRESS becomes
        ' INSTANCENAME=SQLEXPRESS, and the trailing space shows more arguments follow.
        f.txtserver.Text = "SQL""EXPRESS"
        Dim said = Ui.Run(Sub() f.Button2.PerformClick())
        Assert.Equal({"SQL Express Installation Complete."}, said)
        Dim args = File.ReadAllText(Path.Combine(work, "args.txt"))
        Assert.Contains("/ACTION=INSTALL /FEATURES=SQLEngine /INSTANCENAME=SQLEXPRESS ", args)
        f.Close()
    End Sub

    <Fact>
    Public Sub InstallReportViewerRunsMsiexecOnTheRuntimePackage()
        Dim f = Started()
        Installer("msiexec.exe")
        Dim oldPath = Environment.GetEnvironmentVariable("PATH")
        ' work is put first on PATH, using ":" as the separator, so a call to msiexec resolves to
        ' the script; the Finally block restores PATH.
        Environment.SetEnvironmentVariable("PATH", work & ":" & oldPath)
        Try
            f.txtdatapath.Text = work
            Dim said = Ui.Run(Sub() f.Button4.PerformClick())
            Assert.Equal({"Crystal Report Viewer Installation Complete."}, said)
            ' The expected arguments are "/i", the package path joined with a backslash, and
            ' "/qb"; Trim drops echo's newline.
            Assert.Equal("/i " & work & "\CRRuntime_32bit_13_0_20.msi /qb", File.ReadAllText(Path.Combine(work, "args.txt")).Trim())
        Finally
            Environment.SetEnvironmentVariable("PATH", oldPath)
        End Try
        f.Close()
    End Sub

    <Fact>
    Public Sub InstallerThatCannotStartSaysErr()
        Dim f = Started()
        ' No installer exists in a folder that is missing, so the only expected string is "Err".
        f.txtdatapath.Text = Path.Combine(work, "missing")
        Dim said = Ui.Run(Sub() f.Button2.PerformClick())
        Assert.Equal({"Err"}, said)
        f.Close()
    End Sub

    <Fact>
    Public Sub InstallerRunAgainAndAgainSaysEachOutcome()
        Dim f = Started()
        Installer(If(Environment.Is64BitOperatingSystem, "SQLEXPR_x64_ENU.exe", "SQLEXPR_x86_ENU.exe"))
        ' Even i uses work and expects the completion message, odd i uses a missing folder and
        ' expects "Err", so eight runs check that each outcome is reported apart from the one
        ' before it.
        For i = 0 To 7
            f.txtdatapath.Text = If(i Mod 2 = 0, work, Path.Combine(work, "missing"))
            Dim said = Ui.Run(Sub() f.Button2.PerformClick())
            Assert.Equal({If(i Mod 2 = 0, "SQL Express Installation Complete.", "Err")}, said)
        Next
        ' No loader form may stay open after the runs, whether they succeeded or not.
        Assert.Empty(Application.OpenForms.OfType(Of loader))
        f.Close()
    End Sub

    <Fact>
    Public Sub DownloadCancelledAtTheFolderPickerDownloadsNothing()
        Dim f = Started()
        Dim before = f.txtdatapath.Text
        ' Cancel is queued before Button7 opens its folder picker; the expected result is no
        ' strings and txtdatapath unchanged.
        Ui.Press("Cancel")
        Dim said = Ui.Run(Sub() f.Button7.PerformClick())
        Assert.Empty(said)
        Assert.Equal(before, f.txtdatapath.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub RepairDatabaseOpensDbrepair()
        Dim f = Started()
        Ui.Run(Sub() f.Button11.PerformClick())
        ' Single also asserts that exactly one dbrepair form is open.
        Dim repair = Application.OpenForms.OfType(Of dbrepair).Single()
        Assert.True(repair.Visible)
        repair.Close()
        f.Close()
    End Sub
End Class
