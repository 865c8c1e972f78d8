' Gates entry to the application by checking licence data and then user credentials before the
' main screens open. A login attempt, from the button or Enter in either text box, runs
' PP_chkvalidate. That routine first calls get_firm, which decrypts the stored activation and
' verification settings and loads firm details onto labels of the frmBG form. It then checks
' status, expiry, verification date and machine id against those labels. Only if every check
' passes does pp_login query the user table, set menus and buttons from the user's access list,
' and swap this form for frmBG. frmBG and MDIParent1 labels carry the shared state between these
' steps.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Management

Public Class Login
    Dim macid As String
    ''' <summary>
    ''' Base folder used to start pdfupload.exe after a successful login.
    ''' </summary>
    Dim appPath As String = My.Application.Info.DirectoryPath
    Private Sub Login_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = MDIParent1
        ' The shared connection is opened only when it is closed, so showing the form again does
        ' not open a second one.
        If con.State = ConnectionState.Closed Then
            PP_Create_Connection()
        End If
        txtuser.Focus()
        Me.StartPosition = FormStartPosition.CenterScreen
    End Sub


    Private Sub btnlogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlogin.Click
        PP_chkvalidate()

    End Sub
    ''' <summary>
    ''' Order matters: get_firm must run first because every later check reads labels it fills. Each
    ''' failing check shows a message, opens a follow-up form and exits before pp_login.
    ''' </summary>
    Private Sub PP_chkvalidate()
        get_firm()
        Dim nowdate, enddt, verify As Date
        nowdate = DateTime.Now
        Dim nowtext As String = nowdate.ToString("yyyy-MM-dd")
        ' These labels are converted from text to Date here, so text that cannot be parsed as a
        ' date throws at this line.
        enddt = frmBG.lblvalidity.Text : verify = frmBG.txtlastverify.Text
        ' Status must be exactly "1"; any other text, including empty, counts as inactive.
        If frmBG.lblstatus.Text <> "1" Then
            MsgBox("(Status-Inactive) Important updates are pending in software. Please contact admin and update immediately." & Environment.NewLine & "(सॉफ्टवेयर में महत्वपूर्ण अपडेट लंबित हैं। कृपया व्यवस्थापक से संपर्क करें और तुरंत अपडेट करें।)", , "Update")
            Registration.Show() : Exit Sub
        End If
        ' nowdate includes the time of day. If the stored validity text has no time part, it
        ' parses to midnight, so the licence lapses as soon as that day begins.
        If nowdate > enddt Then
            MsgBox("Important updates are pending in software. Please contact admin and update immediately." & Environment.NewLine & "(सॉफ्टवेयर में महत्वपूर्ण अपडेट लंबित हैं। कृपया व्यवस्थापक से संपर्क करें और तुरंत अपडेट करें।)", , "Update")
            Registration.Show() : Exit Sub
        End If
        ' Once the last-verify date has passed, the user is sent to verification instead of
        ' logging in.
        If nowdate > verify Then
            MsgBox("Checking For Updates, Please Connect Internet to Continue." & Environment.NewLine & "(अपडेट की जांच की जा रही है, जारी रखने के लिए कृपया इंटरनेट कनेक्ट करें।)", , "Update")
            verification.Show() : Exit Sub
        End If
        ' The machine id decoded from the activation key must equal the MDI parent's title at this
        ' moment.
        If frmBG.lblmacid.Text <> MDIParent1.Text Then
            MsgBox("Invalid Activation Code, Please Contact Admin.")
            Registration.Show() : Exit Sub
        End If
        ' Both decrypted settings must name the same machine id.
        If frmBG.lblmacid.Text <> frmBG.lblnextvmacid.Text Then
            MsgBox("Invalid Verification Code, Please Contact Admin.")
            Registration.Show() : Exit Sub
        End If
        Dim ddifference As Integer
        ' The +1 counts the expiry day itself. A difference of 6 becomes 7 and triggers the
        ' warning, while 7 becomes 8 and does not, so the warning covers the final week.
        ddifference = DateDiff(DateInterval.Day, nowdate, enddt) + 1
        If ddifference < 8 Then
            MsgBox("Important updates are available in software. Please contact admin and update your software within " & ddifference & " days. " & Environment.NewLine & "(सॉफ्टवेयर में महत्वपूर्ण अपडेट उपलब्ध हैं। कृपया व्यवस्थापक से संपर्क करें और " & ddifference & " दिनों के भीतर अपने सॉफ़्टवेयर को अपडेट करें।)", , "Update")
            frmBG.GroupBox2.Visible = False
        End If
        pp_login()
    End Sub

    ''' <summary>
    ''' End stops the whole application at once, not just this form.
    ''' </summary>
    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        End
    End Sub
    ''' <summary>
    ''' Reads the first row of tblfirm and fills frmBG labels. If the table is empty it exits with
    ''' the labels unchanged. Inside the Try, an exception ends the block, so labels set before the
    ''' failing step keep their new values.
    ''' </summary>
    Private Sub get_firm()
        Dim dt As New DataTable
        Dim str As String = "select User_Name,User_Address,User_GSTIN,user_email,user_emailpswd,User_User,User_Pass,User_Scheme from tblfirm"
        dt = GetDataTable(str, dt)
        If dt.Rows.Count = 0 Then
            MsgBox("Sorry, The firm details was incorrect.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Information")
            Exit Sub
        Else

            Dim ackey() As String
            Dim verifydate() As String
            Dim key As String
            Dim vkey As String
            Try
                ' The decrypted activation key is split on "/": field 0 is status, 1 is validity
                ' date, 2 is machine id.
                key = RijndaelSimple.Decrypt(My.Settings.ackey) : ackey = key.Split("/") : frmBG.lblstatus.Text = ackey(0) : frmBG.lblvalidity.Text = ackey(1) : frmBG.lblmacid.Text = ackey(2)
                Try
                    ' A key with fewer than eight fields throws on index 7, and the limit falls
                    ' back to 0.
                    frmBG.lblwalimit.Text = ackey(7)
                Catch ex As Exception
                    frmBG.lblwalimit.Text = 0
                End Try
                frmBG.Label6.Text = My.Settings.ackey
                ' In the verification string the order is different: field 0 is the machine id and
                ' field 1 is the last-verify date.
                vkey = RijndaelSimple.Decrypt(My.Settings.verifydate) : verifydate = vkey.Split("/") : frmBG.txtlastverify.Text = verifydate(1) : frmBG.lblnextvmacid.Text = verifydate(0)
                frmBG.lbllabname.Text = dt.Rows(0).Item("User_Name").ToString
                frmBG.lbladdress.Text = dt.Rows(0).Item("User_Address").ToString
                frmBG.lblregno.Text = dt.Rows(0).Item("User_GSTIN").ToString
                frmBG.lblemail.Text = dt.Rows(0).Item("user_email").ToString
                frmBG.lblemailpswd.Text = dt.Rows(0).Item("user_emailpswd").ToString
                frmBG.lblleft.Text = dt.Rows(0).Item("User_User").ToString
                frmBG.lblright.Text = dt.Rows(0).Item("User_Pass").ToString
                frmBG.lblfooter.Text = dt.Rows(0).Item("User_Scheme").ToString

            Catch ex As Exception


            End Try

        End If
    End Sub

    ''' <summary>
    ''' The typed password goes through User_Entry.pswd_en before comparison, so tbluser must hold
    ''' it in that same form. Single quotes are doubled so an apostrophe stays inside the SQL string
    ''' literal.
    ''' </summary>
    Private Sub pp_login()
        Dim dt As New DataTable
        Dim str As String = "select id,userid,role,access,level from tbluser where userid='" & txtuser.Text.Replace("'", "''") & "' and pass='" & User_Entry.pswd_en(txtpassword.Text).Replace("'", "''") & "'"
        dt = GetDataTable(str, dt) : Dim access, log() As String : Dim a As String
        If dt.Rows.Count <> 0 Then
            ' The first matching row is copied onto MDIParent1 labels, where other forms can read
            ' the user's id, role, access list and level.
            MDIParent1.Text = "LU : 210224 | Welcome : " & dt.Rows(0).Item("userid").ToString & " | System ID : " & frmBG.lblmacid.Text
            MDIParent1.Label2.Text = dt.Rows(0).Item("id").ToString
            MDIParent1.Label3.Text = dt.Rows(0).Item("role").ToString
            MDIParent1.Label1.Text = dt.Rows(0).Item("access").ToString
            MDIParent1.Label4.Text = dt.Rows(0).Item("level").ToString
            ' Every menu is hidden first, so only the rights named in the access list end up
            ' visible.
            MDIParent1.MasterToolStripMenuItem.Visible = False : MDIParent1.BillingToolStripMenuItem.Visible = False : MDIParent1.ReportsToolStripMenuItem.Visible = False : MDIParent1.CBToolStripMenuItem.Visible = False : MDIParent1.ToolStripMenuItem1.Visible = False : MDIParent1.profileToolStripMenuItem.Visible = False : MDIParent1.ToolStripMenuItem2.Visible = False : MDIParent1.DocrefToolStripMenuItem.Visible = False : MDIParent1.ToolStripMenuItem3.Visible = False
            MDIParent1.MenuStrip1.Visible = True
            ' The list may be separated by commas or "#". For example, "master,cashbook" shows the
            ' Master and CB menus only. Tokens must match exactly, so " cashbook" with a space or
            ' "Master" with a capital matches nothing.
            access = MDIParent1.Label1.Text.Replace(",", "#") : log = access.Split("#")
            For Each a In log
                If a = "master" Then : MDIParent1.MasterToolStripMenuItem.Visible = True : End If
                If a = "new-entry" Then : MDIParent1.BillingToolStripMenuItem.Visible = True : End If
                If a = "view_entry" Then : MDIParent1.ReportsToolStripMenuItem.Visible = True : End If
                If a = "cashbook" Then : MDIParent1.CBToolStripMenuItem.Visible = True : End If
                If a = "user" Then : MDIParent1.ToolStripMenuItem1.Visible = True : End If
                If a = "mis_report" Then : MDIParent1.DocrefToolStripMenuItem.Visible = True : End If
                If a = "profile" Then : MDIParent1.profileToolStripMenuItem.Visible = True : End If
                If a = "setting" Then : MDIParent1.ToolStripMenuItem2.Visible = True : End If
                If a = "backup" Then : MDIParent1.ToolStripMenuItem3.Visible = True : End If

            Next
            access = MDIParent1.Label1.Text.Replace(",", "#") : log = access.Split("#")
            ' The same hide-then-enable pattern applies to frmBG's function buttons. "master"
            ' enables four of them, and "view_entry" enables both F2 and F3.
            frmBG.f7.Enabled = False : frmBG.f8.Enabled = False : frmBG.f10.Enabled = False : frmBG.f9.Enabled = False : frmBG.F1.Enabled = False : frmBG.F2.Enabled = False : frmBG.F3.Enabled = False : frmBG.F4.Enabled = False : frmBG.f5.Enabled = False : frmBG.f6.Enabled = False
            For Each a In log
                If a = "master" Then : frmBG.f7.Enabled = True : frmBG.f8.Enabled = True : frmBG.f10.Enabled = True : frmBG.f9.Enabled = True : End If
                If a = "new-entry" Then : frmBG.F1.Enabled = True : End If
                If a = "view_entry" Then : frmBG.F2.Enabled = True : End If
                If a = "view_entry" Then : frmBG.F3.Enabled = True : End If
                If a = "cashbook" Then : frmBG.f5.Enabled = True : End If
                If a = "mis_report" Then : frmBG.F4.Enabled = True : End If
                If a = "backup" Then : frmBG.f6.Enabled = True : End If
            Next
            ' frmBG is shown before this form hides, so the application always has a visible form.
            frmBG.Show()
            Me.Hide()
            MDIParent1.Refresh()
            If My.Settings.whatsapp = 1 Then
                MDIParent1.whatsappmenu.Visible = True
                ' pdfupload.exe is started only when no process of that name is running, which
                ' avoids a second copy.
                Dim instance = Process.GetProcessesByName("pdfupload")
                If instance.Count > 0 Then
                Else
                    Process.Start(appPath & "\pdfupload.exe")
                End If

            End If
        Else
            MsgBox("Sorry, The Username or Password was incorrect.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Information")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Enter in the user box runs the same validation as the login button.
    ''' </summary>
    Private Sub txtuser_KeyDown(sender As Object, e As KeyEventArgs) Handles txtuser.KeyDown
        If e.KeyCode = Keys.Enter Then
            PP_chkvalidate()
        End If
    End Sub

    ''' <summary>
    ''' Enter in the password box likewise runs the full validation chain.
    ''' </summary>
    Private Sub txtpassword_KeyDown(sender As Object, e As KeyEventArgs) Handles txtpassword.KeyDown
        If e.KeyCode = Keys.Enter Then
            PP_chkvalidate()
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Opens the database setup form from the login screen.
        dbsetup.Show()
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        frmHelpContact.Close() : frmHelpContact.Show()
    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        ' The running check looks for a process named utility_installer, while the launch below
        ' starts utility.exe.
        Dim instance = Process.GetProcessesByName("utility_installer")
        If instance.Count > 0 Then
            MsgBox("Already Running")
        Else
            Dim pri As New ProcessStartInfo()
            Dim p As Process
            p = New Process
            With pri
                .UseShellExecute = True
                .FileName = "utility.exe"
                .WindowStyle = ProcessWindowStyle.Normal
                ' With UseShellExecute on, the "runas" verb asks Windows to start the program
                ' elevated, which may show a consent prompt.
                .Verb = "runas"
            End With
            p = Process.Start(pri)
        End If


    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub
End Class
