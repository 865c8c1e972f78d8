Imports System.IO
Imports System.Management
Imports dorlavan

' The start, login, main window and registration of 001_dorlavan.
Public Class StartTests
    Implements IDisposable

    ''' <summary>
    ''' The constructor leaves no firm and no user, clears the activation key setting and turns off
    ''' the WhatsApp setting, so each test sets up only what it needs.
    ''' </summary>
    Public Sub New()
        Sql("delete from tbluser")
        Sql("delete from tblfirm")
        dorlavan.My.MySettings.Default.ackey = ""
        dorlavan.My.MySettings.Default.whatsapp = 0
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub StartShowsLoginInsideTheMainWindowWithTheSystemId()
        ' StartProgram returns the main window, which shows the login as an MDI child.
        Dim main = StartProgram()
        Assert.True(main.IsMdiContainer)
        Assert.Same(main, Forms.Login.MdiParent)
        Assert.True(Forms.Login.Visible)
        ' The main window's caption is the volume serial.
        Assert.Equal(VolumeSerial(), main.Text)
        ' The database connection is opened as part of the start.
        Assert.Equal(ConnectionState.Open, GlobalValues.con.State)
    End Sub

    <Fact>
    Public Sub DatabaseSetupSavesServerAndDatabaseThatTheNextConnectionUses()
        StartProgram()
        ' LinkLabel1 on the login form opens database setup, with the server already filled in.
        ClickLink(Forms.Login.LinkLabel1)
        Dim setup = Forms.dbsetup
        Assert.True(setup.Visible)
        Assert.Equal(Server, setup.txtserver.Text)
        setup.txtdatabase.Text = "otherlab"
        ' The save stores the settings and asks for a restart.
        Assert.Equal({"Please Restart Software.."}, Ui.Run(Sub() setup.btnsave.PerformClick()))
        Try
            Assert.Equal("otherlab", dorlavan.My.MySettings.Default.dbname)
            ' Closing the connection lets the next PP_Create_Connection build a new one from the
            ' saved settings.
            GlobalValues.con.Close()
            Sql("select 1")
            ' Connecting to the database named in the settings gives exactly one message, and that
            ' message names the database.
            Dim said = Ui.Run(Sub() PP_Create_Connection())
            Assert.Single(said)
            Assert.Contains("otherlab", said(0))
        Finally
            ' The database name is restored even when an assertion fails, so later tests connect
            ' as before.
            dorlavan.My.MySettings.Default.dbname = "oxylabdb"
        End Try
        GlobalValues.con.Close()
        PP_Create_Connection()
        ' After reconnecting, the connection uses the restored database.
        Assert.Equal("oxylabdb", GlobalValues.con.Database)
    End Sub

    <Fact>
    Public Sub LoginWithoutAKeyIsSentToRegistration()
        Sql("insert into tblfirm (User_Name) values ('City Lab')")
        ' The password is stored through pswd_en, as the login expects to find it.
        Sql("insert into tbluser (userid,pass,role,access,level) values ('admin',@p,'admin','master','1')", "@p", Forms.User_Entry.pswd_en("secret"))
        StartProgram()
        ' the form offers no user or password of its own
        Assert.Equal(("", ""), (Forms.Login.txtuser.Text, Forms.Login.txtpassword.Text))
        Forms.Login.txtuser.Text = "admin"
        Forms.Login.txtpassword.Text = "secret"
        Dim said = Ui.Run(Sub() Forms.Login.btnlogin.PerformClick())
        Assert.Single(said)
        ' The constructor cleared the activation key, so a correct login still goes to
        ' registration, and the menus stay hidden.
        Assert.StartsWith("(Status-Inactive) Important updates are pending in software.", said(0))
        Assert.True(Forms.Registration.Visible)
        Assert.False(Forms.MDIParent1.MenuStrip1.Visible)
    End Sub

    <Fact>
    Public Sub LoginWithoutFirmDetailsSaysSoAndStaysLocked()
        StartProgram()
        ' There is no firm row and no user, and the login is clicked with empty fields.
        Dim said = Ui.Run(Sub() Forms.Login.btnlogin.PerformClick())
        Assert.Equal("Sorry, The firm details was incorrect.", said(0))
        Assert.False(Forms.MDIParent1.MenuStrip1.Visible)
    End Sub

    <Fact>
    Public Sub LoginShowsExactlyTheMenusAndButtonsOfTheAccessList()
        ' commas and # both separate rights; a right must match exactly, case and all
        Sql("insert into tbluser (userid,pass,role,access,level) values ('desk',@p,'staff','master#profile,Billing,mis_report','2')", "@p", Forms.User_Entry.pswd_en("pw"))
        ' An empty result means the login showed no message.
        Assert.Empty(LoginAs("desk", "pw"))
        Dim main = Forms.MDIParent1
        Assert.True(main.MenuStrip1.Visible)
        Assert.StartsWith("LU : 210224 | Welcome : desk", main.Text)
        Assert.Equal("staff", main.Label3.Text)
        ' Nine menu items are checked. Billing, with its capital B, makes none of them available.
        Dim shown = {main.MasterToolStripMenuItem, main.BillingToolStripMenuItem, main.ReportsToolStripMenuItem, main.CBToolStripMenuItem, main.ToolStripMenuItem1, main.profileToolStripMenuItem, main.ToolStripMenuItem2, main.DocrefToolStripMenuItem, main.ToolStripMenuItem3}.Where(Function(m) m.Available).Select(Function(m) m.Text)
        Assert.Equal({"Master", "Profile", "Doctor Reference"}, shown)
        Dim bg = Forms.frmBG
        Dim enabled = {bg.F1, bg.F2, bg.F3, bg.F4, bg.f5, bg.f6, bg.f7, bg.f8, bg.f9, bg.f10}.Where(Function(b) b.Enabled).Select(Function(b) b.Name)
        ' Only five of the ten background buttons are enabled for these rights.
        Assert.Equal({"F4", "f7", "f8", "f9", "f10"}, enabled)
        Assert.True(bg.Visible)
        Assert.False(Forms.Login.Visible)
    End Sub

    <Fact>
    Public Sub EveryMenuOfTheRightsOpensItsForm()
        Sql("insert into tbluser (userid,pass,role,access,level) values ('all',@p,'admin','master,new-entry,profile','1')", "@p", Forms.User_Entry.pswd_en("pw"))
        Sql("insert into tblagent (agname) values ('Walk-in')")
        LoginAs("all", "pw")
        Dim main = Forms.MDIParent1
        ' Each entry holds a function, so the form is read after the click, when the menu has
        ' created its default instance.
        Dim menus As New Dictionary(Of ToolStripMenuItem, Func(Of Form)) From {
            {main.AgentRateToolStripMenuItem, Function() Forms.agentratemaster},
            {main.ReceiptToolStripMenuItem, Function() Forms.ReceiptEntry},
            {main.profileToolStripMenuItem, Function() Forms.Registration}}
        For Each m In menus
            Dim item = m.Key
            Dim said = Ui.Run(Sub() item.PerformClick())
            ' The texts the click produced are added to the failure message.
            Assert.True(m.Value()().Visible, item.Text & String.Join(";", said))
            Assert.Same(main, m.Value()().MdiParent)
        Next
        ' Button f8 on the background opens the associate rate form as well.
        Ui.Run(Sub() Forms.frmBG.f8.PerformClick())
        Assert.True(Forms.agentratemaster.Visible)
    End Sub

    <Fact>
    Public Sub FormsClosedByTheirCloseButtonsOpenAgainFromTheirMenus()
        Sql("insert into tbluser (userid,pass,role,access,level) values ('all',@p,'admin','master,profile','1')", "@p", Forms.User_Entry.pswd_en("pw"))
        LoginAs("all", "pw")
        Dim main = Forms.MDIParent1
        ' an error that reaches the message loop fails the test (it would repeat endlessly)
        Dim failed As Threading.ThreadExceptionEventHandler = Sub(s, e) Throw e.Exception
        AddHandler Application.ThreadException, failed
        Try
            ' Each form is opened, closed with its own btnclose, and then opened again from the
            ' same menu item.
            For Each m In New Dictionary(Of ToolStripMenuItem, Func(Of Form)) From {
                {main.TestEntryToolStripMenuItem, Function() Forms.frmProductEntry},
                {main.profileToolStripMenuItem, Function() Forms.Registration},
                {main.ReceiptToolStripMenuItem, Function() Forms.ReceiptEntry}}
                Dim item = m.Key
                Ui.Run(Sub() item.PerformClick())
                Dim first = m.Value()()
                Ui.Run(Sub() Click(first.Controls.Find("btnclose", True)(0)))
                ' Messages are pumped for about 200 ms so the close can finish before the form is
                ' checked for disposal.
                For i = 1 To 20
                    Application.DoEvents()
                    Threading.Thread.Sleep(10)
                Next
                Assert.True(first.IsDisposed)
                Ui.Run(Sub() item.PerformClick())
                ' The getter is called again and returns the new default instance, which must now
                ' be visible.
                Assert.True(m.Value()().Visible, item.Text)
            Next
        Finally
            RemoveHandler Application.ThreadException, failed
        End Try
    End Sub

    ' Mono's Save would write a user setting never assigned as "": the start gives each its value.
    <Fact>
    Public Sub SavedSettingsKeepTheirDefaults()
        StartProgram()
        ' The settings are saved after the start has given every setting its value.
        dorlavan.My.MySettings.Default.Save()
        ' read back from the saved file, as the next start reads it
        Dim saved As New dorlavan.My.MySettings
        Assert.Equal("auto", saved.invno)
        Assert.Equal(0, saved.agentfeature)
        Assert.Equal(Server, saved.dbserver)
    End Sub

    <Fact>
    Public Sub WrongPasswordIsRefused()
        Sql("insert into tbluser (userid,pass,role,access,level) values ('desk',@p,'staff','master','2')", "@p", Forms.User_Entry.pswd_en("pw"))
        ' The wrong password gives a single message, and the menus stay hidden.
        Assert.Equal({"Sorry, The Username or Password was incorrect."}, LoginAs("desk", "nope"))
        Assert.False(Forms.MDIParent1.MenuStrip1.Visible)
    End Sub

    ''' <summary>
    ''' This lists the processes whose /proc command line contains exe. A process whose file cannot
    ''' be read, for example because it has exited, is left out.
    ''' </summary>
    Private Shared Function Running(exe As String) As List(Of Process)
        Return Process.GetProcesses().Where(Function(p)
                                                Try
                                                    Return File.ReadAllText("/proc/" & p.Id & "/cmdline").Contains(exe)
                                                Catch ex As Exception
                                                    Return False
                                                End Try
                                            End Function).ToList()
    End Function

    <Fact>
    Public Sub WhatsappLoginStartsPdfupload()
        ' With WhatsApp turned on, a login starts pdfupload.exe.
        dorlavan.My.MySettings.Default.whatsapp = 1
        Sql("insert into tbluser (userid,pass,role,access,level) values ('wa',@p,'staff','master','2')", "@p", Forms.User_Entry.pswd_en("pw"))
        ' Instances already running are counted here, so only the one started by the login is
        ' compared.
        Dim before = Running("pdfupload.exe").Count
        ' as the README starts the program: MONO_PATH names its folder
        Environment.SetEnvironmentVariable("MONO_PATH", Path.GetDirectoryName(GetType(MDIParent1).Assembly.Location))
        LoginAs("wa", "pw")
        ' The login starts the process without waiting for it, so the test gives it three seconds.
        Threading.Thread.Sleep(3000)
        Dim started = Running("pdfupload.exe")
        ' it found its libraries beside it
        Dim loaded = started.Select(Function(p) File.ReadAllText("/proc/" & p.Id & "/maps").Contains("wmi.dll")).ToList()
        ' The processes are killed before the assertions, so a failure leaves none running.
        started.ForEach(Sub(p) p.Kill())
        Assert.Equal(before + 1, started.Count)
        Assert.Contains(True, loaded)
        Assert.True(Forms.MDIParent1.whatsappmenu.Available)
    End Sub

    <Fact>
    Public Sub UtilityLinkStartsUtility()
        StartProgram()
        Dim before = Running("utility.exe").Count
        ' The working directory is the program assembly's folder when the link starts utility.exe.
        Environment.CurrentDirectory = Path.GetDirectoryName(GetType(MDIParent1).Assembly.Location)
        Ui.Run(Sub() ClickLink(Forms.Login.LinkLabel3))
        Threading.Thread.Sleep(500)
        Dim started = Running("utility.exe")
        started.ForEach(Sub(p) p.Kill())
        Assert.Equal(before + 1, started.Count)
    End Sub

    <Fact>
    Public Sub RegistrationSavesTheFirmFirstThenUpdatesIt()
        StartProgram()
        Dim r = Forms.Registration
        Ui.Run(Sub() r.Show())
        ' TextBox1 must end with a bar followed by the ProcessorId that WMI reports for the first
        ' processor.
        Dim searcher As New ManagementObjectSearcher("SELECT ProcessorId FROM Win32_Processor")
        Assert.EndsWith("|" & searcher.Get()(0)("ProcessorId").ToString(), r.TextBox1.Text)
        r.txtname.Text = "City Lab"
        r.txtadds.Text = "Main Road"
        ' With no firm row yet, the save inserts one.
        Assert.Equal({"Data Saved Sucessful."}, Ui.Run(Sub() r.btnsave.PerformClick()))
        ' loads the firm again as the form's start does
        CallPrivate(r, "pp_filldetails")
        Assert.Equal("City Lab", r.txtname.Text)
        Assert.Equal("Update", r.btnsave.Text)
        r.txtname.Text = "City Lab 2"
        ' The second save updates the row, so only one firm remains, with the new name.
        Assert.Equal({"Data Updated Sucessfully"}, Ui.Run(Sub() r.btnsave.PerformClick()))
        Assert.Equal(1, CInt(Sql("select count(*) from tblfirm")))
        Assert.Equal("City Lab 2", Sql("select User_Name from tblfirm"))
    End Sub

    <Fact>
    Public Sub OfflineActivationStoresTheTypedValues()
        StartProgram()
        Dim r = Forms.Registration
        Ui.Run(Sub() r.Show())
        r.txtofflineac.Text = "AC-CODE"
        r.txtofflinenvd.Text = "VERIFY"
        r.txtofflinekey.Text = "KEY-1"
        ClickLink(r.LinkLabel8)
        ' The three values typed in are stored in the settings as they are.
        Assert.Equal({"Activation successful."}, Ui.Run(Sub() r.btnofflineactivate.PerformClick()))
        Assert.Equal("AC-CODE", dorlavan.My.MySettings.Default.ackey)
        Assert.Equal("VERIFY", dorlavan.My.MySettings.Default.verifydate)
        Assert.Equal("KEY-1", dorlavan.My.MySettings.Default.keyid)
    End Sub

    <Fact>
    Public Sub LicenceServerButtonsGetTheRefusal()
        StartProgram()
        Dim r = Forms.Registration
        Ui.Run(Sub() r.Show())
        r.txtoldkey.Text = "KEY-1"
        ' Each of the five licence buttons gives this same message.
        Dim refusal = "Error - check your internet connection & try again."
        For Each b In {r.btngetlicdetails, r.btntrailreg, r.btntrailactivate, r.btnnewregistration, r.btnchangesystemid}
            ' The loop variable is copied so the lambda clicks this iteration's button.
            Dim button = b
            Assert.Equal({refusal}, Ui.Run(Sub() Click(button)))
        Next
        ' Yes is set as the answer to the confirmation that Button3 asks.
        Ui.Press("Yes")
        Dim said = Ui.Run(Sub() Click(r.Button3))
        Assert.Equal("Do You Want To De-activate Permanently ?", said(0))
        ' The second text is an error that begins with a failed database login.
        Assert.StartsWith("Error..Login failed for user '<DB_USER>'.", said(1))
    End Sub
End Class
