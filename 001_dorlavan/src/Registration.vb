Imports System
Imports System.Management
Imports System.Data.SqlClient

Public Class Registration
    ''' <summary>
    ''' Folder the application runs from. LinkLabel3_LinkClicked opens its "img" subfolder with
    ''' Process.Start.
    ''' </summary>
    Dim appPath As String = My.Application.Info.DirectoryPath
    ''' <summary>
    ''' The form becomes an MDI child of MDIParent1 with a fixed dialog border. pp_filldetails runs
    ''' first, so txtid is set before any save click and btnsave already reads "Update" when a firm
    ''' row exists. hddno then fills TextBox1 with the hardware string.
    ''' </summary>
    Private Sub Registration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = MDIParent1
        Me.FormBorderStyle = FormBorderStyle.FixedDialog

        pp_filldetails()
        hddno()
    End Sub
    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub
    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    ''' <summary>
    ''' The choice rests only on txtid, which only pp_filldetails sets from tblfirm. An empty txtid
    ''' means no firm row was found at load, so the row is inserted; otherwise the existing data is
    ''' updated. The button caption plays no part.
    ''' </summary>
    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        If txtid.Text = "" Then
            pp_save()
        Else
            pp_update()
        End If
    End Sub

    ''' <summary>
    ''' Inserts one tblfirm row from the eight text boxes through the form-level connection con.
    ''' After that it copies txtfooter into My.Settings.ackey. Both the insert and the settings
    ''' write sit in one Try, and any exception is shown in a critical message box.
    ''' </summary>
    Private Sub pp_save()
        Dim mycmd As New SqlClient.SqlDataAdapter
        Dim valdate As String, ndt As Date = Date.Now
        Dim MyQuery As String
        valdate = ndt.Month.ToString & "/" & ndt.Day.ToString & "/" & ndt.Year.ToString
        Try
            ' Every value is passed as a named parameter, so user text never becomes part of the
            ' SQL text. AddWithValue infers each parameter's type from the .NET String it is
            ' given.
            MyQuery = "insert into tblfirm (User_Name,User_Address,User_GSTIN,User_Cname,User_Mobile,user_email,user_emailpswd,user_key) values (@name,@adds,@gst,@cname,@mobile,@email,@emailpswd,@key)"
            mycmd.InsertCommand = New SqlCommand(MyQuery, con)
            mycmd.InsertCommand.Parameters.AddWithValue("@name", Me.txtname.Text)
            mycmd.InsertCommand.Parameters.AddWithValue("@adds", Me.txtadds.Text)
            mycmd.InsertCommand.Parameters.AddWithValue("@gst", Me.txtgst.Text)
            mycmd.InsertCommand.Parameters.AddWithValue("@cname", Me.txtcontact.Text)
            mycmd.InsertCommand.Parameters.AddWithValue("@mobile", Me.txtno.Text)
            mycmd.InsertCommand.Parameters.AddWithValue("@email", Me.txtgmail.Text)
            mycmd.InsertCommand.Parameters.AddWithValue("@emailpswd", Me.txtgmailpassword.Text)
            mycmd.InsertCommand.Parameters.AddWithValue("@key", Me.txtregkey.Text)
            mycmd.InsertCommand.ExecuteNonQuery()
            ' This runs only after ExecuteNonQuery returns without throwing. A failed insert jumps
            ' to the Catch and leaves the stored ackey as it was.
            My.Settings.ackey = txtfooter.Text
            My.Settings.Save()
            MsgBox("Data Saved Sucessful.")
        Catch ex As Exception
            ' Err.Description holds the message of the caught exception, so the dialog shows the
            ' database's reason after the fixed prefix.
            MsgBox("Data Not Saved.." & New String(Err.Description.ToCharArray) & "", MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the same eight columns from the same text boxes as pp_save. Unlike pp_save, it never
    ''' touches My.Settings, so txtfooter is not persisted on update.
    ''' </summary>
    Private Sub pp_update()
        Dim mycmd As New SqlClient.SqlDataAdapter
        Dim MyQuery As String
        Try
            MyQuery = "update tblfirm set User_Name=@name,User_Address=@adds,User_GSTIN=@gst,User_Cname=@cname,User_Mobile=@mobile,user_email=@email,user_emailpswd=@emailpswd,user_key=@key"
            mycmd.UpdateCommand = New SqlClient.SqlCommand(MyQuery, con)
            mycmd.UpdateCommand.Parameters.AddWithValue("@name", Me.txtname.Text)
            mycmd.UpdateCommand.Parameters.AddWithValue("@adds", Me.txtadds.Text)
            mycmd.UpdateCommand.Parameters.AddWithValue("@gst", Me.txtgst.Text)
            mycmd.UpdateCommand.Parameters.AddWithValue("@cname", Me.txtcontact.Text)
            mycmd.UpdateCommand.Parameters.AddWithValue("@mobile", Me.txtno.Text)
            mycmd.UpdateCommand.Parameters.AddWithValue("@email", Me.txtgmail.Text)
            mycmd.UpdateCommand.Parameters.AddWithValue("@emailpswd", Me.txtgmailpassword.Text)
            mycmd.UpdateCommand.Parameters.AddWithValue("@key", Me.txtregkey.Text)
            mycmd.UpdateCommand.ExecuteNonQuery()
            MsgBox("Data Updated Sucessfully")

        Catch ex As Exception
            MsgBox("Data Not Saved" & New String(Err.Description.ToCharArray) & "", MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Reads every tblfirm row but only uses row 0. On an empty table nothing is changed: txtid
    ''' stays empty, the caption stays as designed, and btnsave_Click will insert.
    ''' </summary>
    Sub pp_filldetails()
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter
        Dim query As String = "select * from tblfirm"
        da.SelectCommand = New SqlCommand(query, con)
        da.Fill(dt)
        If dt.Rows.Count <> 0 Then
            txtid.Text = dt.Rows(0).Item("User_ID").ToString

            Dim names As String()
            Dim str As String
            ' The stored ackey is passed through RijndaelSimple.Decrypt and, when the result is
            ' not Nothing, split on "/". That is the separator the other methods here use when
            ' they build strings for RijndaelSimple.Encrypt.
            str = RijndaelSimple.Decrypt(My.Settings.ackey)
            If str <> Nothing Then
                names = str.Split(New String() {"/"}, StringSplitOptions.None)
            End If
            Me.txtname.Text = dt.Rows(0).Item("User_Name").ToString
            Me.txtadds.Text = dt.Rows(0).Item("User_Address").ToString
            Me.txtregkey.Text = dt.Rows(0).Item("User_key").ToString
            Me.txtgst.Text = dt.Rows(0).Item("User_GSTIN").ToString
            Me.txtcontact.Text = dt.Rows(0).Item("User_Cname").ToString
            Me.txtno.Text = dt.Rows(0).Item("User_Mobile").ToString
            ' The footer shows the stored ackey exactly as saved, not the decrypted text above.
            txtfooter.Text = My.Settings.ackey
            Me.txtgmail.Text = dt.Rows(0).Item("user_email").ToString
            Me.txtgmailpassword.Text = dt.Rows(0).Item("user_emailpswd").ToString
            ' Only the caption changes; btnsave_Click still decides insert or update from txtid.
            btnsave.Text = "Update"
        End If
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click


    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

    End Sub

    ''' <summary>
    ''' After a Yes answer, it writes a de-activation code for this machine to the licence server's
    ''' tblrequest and stores the same code locally. The MsgBox result is compared with vbYes, so No
    ''' or closing the dialog does nothing.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim ask As String
        ask = MsgBox("Do You Want To De-activate Permanently ?", vbYesNo)
        If ask = vbYes Then

            ' A local connection that shadows the form-level con, opened against the licence
            ' server rather than the local firm database.
            Dim con As New SqlConnection
            Dim da As New SqlDataAdapter
            Dim dt As New DataTable
            Dim ndt As Date = Date.Now, valdate As String
            valdate = "1900/01/01"
            ' WMI lookup of the C: logical disk. Its VolumeSerialNumber is the machine identifier
            ' sent as macid in every licence-server query on this form. This runs before the Try,
            ' so a WMI failure is not caught here.
            Dim wmiDrive As New ManagementObject(String.Format("win32_logicaldisk.deviceid=""{0}:""", "C"))
            wmiDrive.Get()
            Dim serialNumber As String
            serialNumber = wmiDrive("VolumeSerialNumber").ToString()
            Dim str As String, acode As String
            Try
                ' The text handed to Encrypt is a slash, the fixed early date, a slash and the
                ' volume serial. For a serial "ABCD1234" it is "/", that date, "/ABCD1234".
                Dim dstr As String = RijndaelSimple.Encrypt("/1900-01-01/" & serialNumber)
                ' The server name comes from the licenceserver setting and the database is
                ' lab_registry, the same pattern every licence-server method here uses.
                con.ConnectionString = "Server=" & My.Settings.licenceserver & ";Database=lab_registry;uid=<DB_USER>;pwd=<DB_PASSWORD>"
                con.Open()

                ' All request rows for this machine get the encoded value and the same fixed early
                ' validity date. If no row matches, zero rows change and the success message still
                ' appears.
                str = "update tblrequest set accode=@accode,validity='1900-01-01' where macid=@macid"
                da.UpdateCommand = New SqlCommand(str, con)
                da.UpdateCommand.Parameters.AddWithValue("@accode", dstr)
                da.UpdateCommand.Parameters.AddWithValue("@macid", serialNumber)
                da.UpdateCommand.ExecuteNonQuery()
                con.Close()

                ' Local settings change only after the server update has succeeded. An exception
                ' skips these lines and keeps the old key.
                txtfooter.Text = dstr
                My.Settings.ackey = dstr
                My.Settings.Save()
                MsgBox("De-activation Done.")
            Catch ex As Exception
                ' The Catch closes the connection only if the failure came after Open succeeded.
                If con.State = ConnectionState.Open Then con.Close()
                MsgBox("Error.." & New String(Err.Description.ToCharArray) & "", MsgBoxStyle.Critical)
            End Try

        End If
    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        System.Diagnostics.Process.Start(appPath & "/img")
    End Sub
    ''' <summary>
    ''' Builds the hardware string shown in TextBox1: the first physical-media serial, a pipe, then
    ''' the first processor ID. For a disk "DISK01" and a CPU "CPU01" it shows "DISK01|CPU01".
    ''' </summary>
    Private Sub hddno()
        Dim currentDateandTime As DateTime = DateTime.Now
        Dim sDate As String = currentDateandTime.ToString("yyyy-MM-dd HH:mm:ss")
        Dim vDays As String = "31"
        Dim valdate As String = currentDateandTime.AddDays(Val(vDays) - 1).ToString("yyyy-MM-dd")
        Dim wmiDrive As New ManagementObject(String.Format("win32_logicaldisk.deviceid=""{0}:""", "C"))
        wmiDrive.Get()
        Dim serialNumber As String, physicalNumber As String, cpuyNumber As String
        serialNumber = wmiDrive("VolumeSerialNumber").ToString()
        'Get PHYSICAL HARD DISC NUMBER
        Dim searcher As New ManagementObjectSearcher("SELECT * FROM Win32_PhysicalMedia")
        ' Exit For keeps only the first object WMI returns. If the query returns none,
        ' physicalNumber stays Nothing and becomes "-" below.
        For Each wmi_HD As ManagementObject In searcher.Get
            physicalNumber = wmi_HD("SerialNumber").ToString
            Exit For
        Next
        'Get Cpu NUMBER
        Dim searcher1 As New ManagementObjectSearcher("SELECT ProcessorId FROM Win32_Processor")
        ' Same first-only rule for processors: on a multi-socket machine only the first
        ' ProcessorId is used.
        For Each mObject As ManagementObject In searcher1.Get
            cpuyNumber = mObject("ProcessorId").ToString
            Exit For
        Next
        ' In VB a String compared "= Nothing" is also True for an empty string, so both a missing
        ' and an empty value become "-".
        If physicalNumber = Nothing Then physicalNumber = "-"
        If cpuyNumber = Nothing Then cpuyNumber = "-"
        If serialNumber = Nothing Then serialNumber = "-"
        TextBox1.Text = physicalNumber & "|" & cpuyNumber
    End Sub

    ''' <summary>
    ''' With a key in txtoldkey, it fetches the newest active tblkey row for that key on this
    ''' machine and stores its activation code, next-verify date and key id in My.Settings. An empty
    ''' key returns silently without contacting the server.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles btngetlicdetails.Click
        If txtoldkey.Text = "" Then

            Exit Sub
        End If
        Dim con As New SqlConnection
        Dim da As New SqlDataAdapter
        Dim dt As New DataTable
        Dim ndt As Date = Date.Now, valdate As String
        valdate = ndt.Month.ToString & "/" & ndt.Day.ToString & "/" & ndt.Year.ToString
        Dim wmiDrive As New ManagementObject(String.Format("win32_logicaldisk.deviceid=""{0}:""", "C"))
        wmiDrive.Get()
        Dim serialNumber As String, str As String
        serialNumber = wmiDrive("VolumeSerialNumber").ToString()
        Try

            con.ConnectionString = "Server=" & My.Settings.licenceserver & ";Database=lab_registry;uid=<DB_USER>;pwd=<DB_PASSWORD>"
            con.Open()
            ' Rows whose current_status is '0' are excluded, which covers the rows
            ' btnchangesystemid and btnnewregistration insert and the ones btnchangesystemid
            ' switches off. Sorting by kid descending makes row 0 the newest remaining match.
            str = "select actcode,uniqe_id,next_verify FROM tblkey where uniqe_id=@key and macid=@macid and [current_status]!= '0' order by kid desc"
            da.SelectCommand = New SqlCommand(str, con)
            da.SelectCommand.Parameters.AddWithValue("@key", txtoldkey.Text)
            da.SelectCommand.Parameters.AddWithValue("@macid", serialNumber)
            da.Fill(dt)
            If dt.Rows.Count <> 0 Then
                txtfooter.Text = dt.Rows(0).Item("actcode").ToString
                My.Settings.ackey = dt.Rows(0).Item("actcode").ToString
                ' CDate parses the date text with the current culture. It is then rewritten as
                ' yyyy-MM-dd, so the text given to Encrypt is the serial, a slash and that date,
                ' for example "ABCD1234/" followed by the date.
                Dim sdate As Date = CDate(dt.Rows(0).Item("next_verify").ToString)
                Dim sdate1 As String = sdate.ToString("yyyy-MM-dd")
                Dim sdate2 As String = RijndaelSimple.Encrypt(serialNumber & "/" & sdate1)
                My.Settings.verifydate = sdate2
                My.Settings.keyid = dt.Rows(0).Item("uniqe_id").ToString
                My.Settings.Save()
            Else
                txtfooter.Text = ""

                Dim update As String
                update = RijndaelSimple.Encrypt(Date.Now.ToString("yyyy-MM-dd"))
                My.Settings.verifydate = update
                My.Settings.Save()
            End If
            con.Close()
            MsgBox("Activation successful.", MsgBoxStyle.Information)
        Catch ex As Exception
            If con.State = ConnectionState.Open Then con.Close()
            ' Every failure shows this same network message, including a CDate parse error or a
            ' settings error.
            MsgBox("Error - check your internet connection & try again.", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' In one transaction it tags requests whose payment equals txtoldkey with the de-activation
    ''' code, adds a new request row for this machine, and reads the newest coded request back into
    ''' txtfooter and txtregkey. Open and BeginTransaction run before the Try, so a connection
    ''' failure is thrown to the caller rather than shown here.
    ''' </summary>
    Private Sub PP_SaveHeader_And_Details()
        Dim con As New SqlConnection
        con.ConnectionString = "Server=" & My.Settings.licenceserver & ";Database=lab_registry;uid=<DB_USER>;pwd=<DB_PASSWORD>"
        con.Open()
        Dim da2 As New SqlDataAdapter
        Dim trans As SqlTransaction
        trans = con.BeginTransaction

        Dim da As New SqlDataAdapter
        Dim dt As New DataTable
        Dim ndt As Date = Date.Now, valdate As String
        valdate = "1900/01/01"
        Dim wmiDrive As New ManagementObject(String.Format("win32_logicaldisk.deviceid=""{0}:""", "C"))
        wmiDrive.Get()
        Dim serialNumber As String
        serialNumber = wmiDrive("VolumeSerialNumber").ToString()
        Dim str As String, acode As String
        Try
            Dim dstr As String = RijndaelSimple.Encrypt("/1900-01-01/" & serialNumber)
            str = "update tblrequest set accode=@accode,validity='1900-01-01' where payment=@payment"
            ' Each command is bound to trans, so the later SELECT sees the UPDATE and INSERT
            ' before commit.
            da.UpdateCommand = New SqlCommand(str, con, trans)
            da.UpdateCommand.Parameters.AddWithValue("@accode", dstr)
            da.UpdateCommand.Parameters.AddWithValue("@payment", txtoldkey.Text)
            da.UpdateCommand.ExecuteNonQuery()
            ' No column list is given, so the eleven values must match tblrequest's column order
            ' exactly.
            str = "insert into tblrequest values (@valdate,@name,@adds,@contact,@mobile,@macid,'','',@payment,'','')"
            da.InsertCommand = New SqlCommand(str, con, trans)
            da.InsertCommand.Parameters.AddWithValue("@valdate", valdate)
            da.InsertCommand.Parameters.AddWithValue("@name", txtname.Text)
            da.InsertCommand.Parameters.AddWithValue("@adds", txtadds.Text)
            da.InsertCommand.Parameters.AddWithValue("@contact", txtcontact.Text)
            da.InsertCommand.Parameters.AddWithValue("@mobile", txtno.Text)
            da.InsertCommand.Parameters.AddWithValue("@macid", serialNumber)
            da.InsertCommand.Parameters.AddWithValue("@payment", txtoldkey.Text)
            da.InsertCommand.ExecuteNonQuery()
            ' Only rows with a non-empty accode are read. Ordering by rid descending makes row 0
            ' the newest such request for this machine.
            str = "select accode,payment from tblrequest where macid=@macid and accode!= '' order by rid desc"
            da.SelectCommand = New SqlCommand(str, con, trans)
            da.SelectCommand.Parameters.AddWithValue("@macid", serialNumber)
            da.Fill(dt)
            If dt.Rows.Count <> 0 Then
                txtfooter.Text = dt.Rows(0).Item("accode").ToString
                txtregkey.Text = dt.Rows(0).Item("payment").ToString
            End If

            ' Commit happens only after all three statements succeed. Any exception rolls all of
            ' them back in the Catch.
            trans.Commit()
            con.Close()
        Catch ex As Exception
            trans.Rollback()
            If con.State = ConnectionState.Open Then con.Close()
            MsgBox("Error - check your internet connection & try again.", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Moves an existing key to this machine. It first checks that a tblclient row owns the key,
    ''' then switches off that key's tblkey rows on other machines, then inserts a pending row for
    ''' this machine. trans starts as Nothing, so the Catch rolls back only if BeginTransaction was
    ''' reached.
    ''' </summary>
    Private Sub btnchangesystemid_Click(sender As Object, e As EventArgs) Handles btnchangesystemid.Click
        If txtoldkey.Text = "" Then

            Exit Sub
        End If
        Dim con As New SqlConnection
        con.ConnectionString = "Server=" & My.Settings.licenceserver & ";Database=lab_registry;uid=<DB_USER>;pwd=<DB_PASSWORD>"
        Dim da2 As New SqlDataAdapter
        Dim trans As SqlTransaction

        Dim da As New SqlDataAdapter
        Dim dt As New DataTable
        Dim ndt As Date = Date.Now, valdate As String
        valdate = "1900/01/01"
        Dim wmiDrive As New ManagementObject(String.Format("win32_logicaldisk.deviceid=""{0}:""", "C"))
        wmiDrive.Get()
        Dim serialNumber As String
        serialNumber = wmiDrive("VolumeSerialNumber").ToString()
        Dim str As String, acode As String, cid As String
        Try
            ' A licence server that cannot be reached or refuses the login ends in the message below.
            con.Open()
            trans = con.BeginTransaction
            Dim dstr As String = RijndaelSimple.Encrypt("/1900-01-01/" & serialNumber)
            str = "SELECT * from tblclient where keyid=@key"
            da.SelectCommand = New SqlCommand(str, con, trans)
            da.SelectCommand.Parameters.AddWithValue("@key", txtoldkey.Text)
            da.Fill(dt)
            ' An unknown key ends here: the open transaction is rolled back, the connection is
            ' closed, and nothing is written.
            If dt.Rows.Count <> 0 Then
                cid = dt.Rows(0).Item("cid").ToString
            Else
                trans.Rollback()
                con.Close()
                MsgBox("Key Not Available.")

                Exit Sub
            End If
            ' Only rows whose macid differs are set to '0'. Earlier rows for this same machine
            ' keep their status.
            str = "update [tblkey] set [current_status]='0' where [uniqe_id]=@key and [macid]<>@macid"
            da.UpdateCommand = New SqlCommand(str, con, trans)
            da.UpdateCommand.Parameters.AddWithValue("@key", txtoldkey.Text)
            da.UpdateCommand.Parameters.AddWithValue("@macid", serialNumber)
            da.UpdateCommand.ExecuteNonQuery()
            ' The new row has status 0, server-time dates and empty actcode and remarks.
            ' btngetlicdetails skips status '0', so this machine gets no code until that status
            ' changes on the server.
            str = "insert into tblkey ([cid],[macid],[current_status],[start],[validity],[next_verify],[uniqe_id],[ftp],[payment],[remarks],[actcode])"
            str = str & " values(@cid,@macid,0,getdate(),getdate(),getdate(),@key,'','','','')"

            da2.InsertCommand = New SqlCommand(str, con, trans)
            da2.InsertCommand.Parameters.AddWithValue("@cid", cid)
            da2.InsertCommand.Parameters.AddWithValue("@macid", serialNumber)
            da2.InsertCommand.Parameters.AddWithValue("@key", txtoldkey.Text)
            da2.InsertCommand.ExecuteNonQuery()

            trans.Commit()
            con.Close()
            MsgBox("Request sent successfully, You will receive activation key shortly.", MsgBoxStyle.Information)
        Catch ex As Exception
            If trans IsNot Nothing Then trans.Rollback()
            If con.State = ConnectionState.Open Then con.Close()
            MsgBox("Error - check your internet connection & try again.", MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Registers a new client and its first pending key request in one transaction, so either both
    ''' rows exist or neither does.
    ''' </summary>
    Private Sub btnnewregistration_Click(sender As Object, e As EventArgs) Handles btnnewregistration.Click

        Dim con As New SqlConnection
        con.ConnectionString = "Server=" & My.Settings.licenceserver & ";Database=lab_registry;uid=<DB_USER>;pwd=<DB_PASSWORD>"

        Dim da2 As New SqlDataAdapter
        Dim trans As SqlTransaction

        Dim da As New SqlDataAdapter
        Dim dt As New DataTable
        Dim ndt As Date = Date.Now, valdate As String
        valdate = "1900/01/01"
        Dim wmiDrive As New ManagementObject(String.Format("win32_logicaldisk.deviceid=""{0}:""", "C"))
        wmiDrive.Get()
        Dim serialNumber As String
        serialNumber = wmiDrive("VolumeSerialNumber").ToString()
        Dim str As String, acode As String, cid As String, dstr As String
        Dim idcolumn As Object
        Try
            ' A licence server that cannot be reached or refuses the login ends in the message below.
            con.Open()
            trans = con.BeginTransaction
            dstr = RijndaelSimple.Encrypt("/1900-01-01/" & serialNumber)
            ' keyid is generated on the server. SUBSTRING starting at position 0 with length 14
            ' returns the first 13 characters of a NEWID string, so "12345678-ABCD-…" yields
            ' "12345678-ABCD".
            str = "insert into tblclient ([regdate],[firm],[adress],[cp],[mob],[keyid],[remarks],[email]) values (getdate(),@firm,@adress,@cp,@mob,(SELECT SUBSTRING(CONVERT(VARCHAR(255), NEWID()),0,14)),'',@email)"
            ' The appended SELECT returns the identity value created by this insert in this scope.
            ' ExecuteScalar reads it, and its text (e.g. "42") becomes cid.
            str = str & " select scope_identity()"
            da2.InsertCommand = New SqlCommand(str, con, trans)
            da2.InsertCommand.Parameters.AddWithValue("@firm", txtname.Text)
            da2.InsertCommand.Parameters.AddWithValue("@adress", txtadds.Text)
            da2.InsertCommand.Parameters.AddWithValue("@cp", txtcontact.Text)
            da2.InsertCommand.Parameters.AddWithValue("@mob", txtno.Text)
            da2.InsertCommand.Parameters.AddWithValue("@email", Me.txtgmail.Text)
            idcolumn = da2.InsertCommand.ExecuteScalar
            cid = idcolumn.ToString
            str = "insert into tblkey ([cid],[macid],[current_status],[start],[validity],[next_verify],[actcode],[uniqe_id],[ftp],[payment],[remarks])"
            ' uniqe_id is the keyid of the tblclient row with the highest cid, read inside the
            ' same transaction that just inserted the client.
            str = str & " values(@cid,@macid,0,getdate(),getdate(),getdate(),'',(SELECT TOP 1 [keyid] FROM tblclient order by cid desc),'','','')"

            da2.InsertCommand = New SqlCommand(str, con, trans)
            da2.InsertCommand.Parameters.AddWithValue("@cid", cid)
            da2.InsertCommand.Parameters.AddWithValue("@macid", serialNumber)
            da2.InsertCommand.ExecuteNonQuery()
            trans.Commit()
            con.Close()
            MsgBox("Request sent successfully, You will receive activation key shortly.", MsgBoxStyle.Information)
        Catch ex As Exception
            If trans IsNot Nothing Then trans.Rollback()
            If con.State = ConnectionState.Open Then con.Close()
            MsgBox("Error - check your internet connection & try again.", MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the three offline boxes straight into My.Settings with no check and no server call.
    ''' verifydate is stored as typed, so the user must enter it in the same encoded form the online
    ''' paths store.
    ''' </summary>
    Private Sub btnofflineactivate_Click(sender As Object, e As EventArgs) Handles btnofflineactivate.Click
        My.Settings.ackey = txtofflineac.Text
        My.Settings.verifydate = txtofflinenvd.Text
        My.Settings.keyid = txtofflinekey.Text
        My.Settings.Save()
        MsgBox("Activation successful.", MsgBoxStyle.Information)

    End Sub

    ''' <summary>
    ''' Inserts a pending tblkey row for the key in txtoldkey on this machine, then looks up that
    ''' key's client. An empty key returns silently. Open and BeginTransaction run before the Try,
    ''' so connection errors reach the caller.
    ''' </summary>
    Private Sub PP_regtrail()
        If txtoldkey.Text = "" Then

            Exit Sub
        End If
        Dim con As New SqlConnection
        con.ConnectionString = "Server=" & My.Settings.licenceserver & ";Database=lab_registry;uid=<DB_USER>;pwd=<DB_PASSWORD>"
        con.Open()
        Dim da2 As New SqlDataAdapter
        Dim trans As SqlTransaction
        trans = con.BeginTransaction

        Dim da As New SqlDataAdapter
        Dim dt As New DataTable
        Dim ndt As Date = Date.Now, valdate As String
        valdate = "1900/01/01"
        Dim wmiDrive As New ManagementObject(String.Format("win32_logicaldisk.deviceid=""{0}:""", "C"))
        wmiDrive.Get()
        Dim serialNumber As String
        serialNumber = wmiDrive("VolumeSerialNumber").ToString()
        Dim str As String, acode As String, cid As String
        Try
            Dim dstr As String = RijndaelSimple.Encrypt("/1900-01-01/" & serialNumber)


            str = "insert into tblkey ([cid],[macid],[current_status],[start],[validity],[next_verify],[uniqe_id],[ftp],[payment],[remarks],[actcode])"
            str = str & " values(@cid,@macid,0,getdate(),getdate(),getdate(),@key,'','','','')"

            da2.InsertCommand = New SqlCommand(str, con, trans)
            ' Concatenating with "" turns a Nothing cid into an empty string, so the parameter
            ' gets "" rather than a null value.
            da2.InsertCommand.Parameters.AddWithValue("@cid", cid & "")
            da2.InsertCommand.Parameters.AddWithValue("@macid", serialNumber)
            da2.InsertCommand.Parameters.AddWithValue("@key", txtoldkey.Text)
            da2.InsertCommand.ExecuteNonQuery()


            str = "SELECT * from tblclient where keyid=@key"
            da.SelectCommand = New SqlCommand(str, con, trans)
            da.SelectCommand.Parameters.AddWithValue("@key", txtoldkey.Text)
            da.Fill(dt)
            If dt.Rows.Count <> 0 Then
                cid = dt.Rows(0).Item("cid").ToString
            Else

            End If

            trans.Commit()
            con.Close()
            MsgBox("Request sent successfully, You will receive activation key shortly.", MsgBoxStyle.Information)
        Catch ex As Exception
            ' trans was assigned before the Try, so it is never Nothing here.
            trans.Rollback()
            If con.State = ConnectionState.Open Then con.Close()
            MsgBox("Error - check your internet connection & try again.", MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Sends a trial request for this machine to tblrequest1 as a single insert without a
    ''' transaction. The user then presses the trial activate button, handled by
    ''' btntrailactivate_Click.
    ''' </summary>
    Private Sub btntrailreg_Click(sender As Object, e As EventArgs) Handles btntrailreg.Click

        Dim con As New SqlConnection
        Dim da As New SqlDataAdapter
        Dim ndt As Date = Date.Now, valdate As String, valdate1 As String
        valdate = ndt.Month.ToString & "/" & ndt.Day.ToString & "/" & ndt.Year.ToString
        Dim wmiDrive As New ManagementObject(String.Format("win32_logicaldisk.deviceid=""{0}:""", "C"))
        wmiDrive.Get()
        Dim serialNumber As String
        serialNumber = wmiDrive("VolumeSerialNumber").ToString()
        Dim str As String
        Try
            con.ConnectionString = "Server=" & My.Settings.licenceserver & ";Database=lab_registry;uid=<DB_USER>;pwd=<DB_PASSWORD>"
            con.Open()

            ' getdate()+4 adds four days to the server's current datetime. payment gets the same
            ' 13-character NEWID prefix used for keyid in btnnewregistration_Click.
            str = "insert into tblrequest1 ([edate],[firm],[adress],[cp],[mob],[macid],[validity],[accode],[payment],[anydesk],[remarks],[skey],[current_status],[ftp]) values (getdate(),@firm,@adress,@cp,@mob,@macid,(getdate()+4),'',(SELECT SUBSTRING(CONVERT(VARCHAR(255), NEWID()),0,14)),'','','','','')"

            da.InsertCommand = New SqlCommand(str, con)
            da.InsertCommand.Parameters.AddWithValue("@firm", Me.txtname.Text)
            da.InsertCommand.Parameters.AddWithValue("@adress", Me.txtadds.Text)
            da.InsertCommand.Parameters.AddWithValue("@cp", Me.txtcontact.Text)
            da.InsertCommand.Parameters.AddWithValue("@mob", Me.txtno.Text)
            da.InsertCommand.Parameters.AddWithValue("@macid", serialNumber)
            da.InsertCommand.ExecuteNonQuery()

            con.Close()

            MsgBox("Request sent successfully, Press 'Activate' button after few munites.")
        Catch ex As Exception
            If con.State = ConnectionState.Open Then con.Close()
            MsgBox("Error - check your internet connection & try again.", MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the newest trial request for this machine and turns its validity date into the local
    ''' activation settings. If there is none, ackey is cleared and verifydate becomes today's date
    ''' passed through Encrypt.
    ''' </summary>
    Private Sub btntrailactivate_Click(sender As Object, e As EventArgs) Handles btntrailactivate.Click

        Dim con As New SqlConnection
        Dim da As New SqlDataAdapter
        Dim dt As New DataTable
        Dim ndt As Date = Date.Now, valdate As String
        valdate = ndt.Month.ToString & "/" & ndt.Day.ToString & "/" & ndt.Year.ToString
        Dim wmiDrive As New ManagementObject(String.Format("win32_logicaldisk.deviceid=""{0}:""", "C"))
        wmiDrive.Get()
        Dim serialNumber As String
        serialNumber = wmiDrive("VolumeSerialNumber").ToString()
        Dim str As String, acode As String
        Try
            con.ConnectionString = "Server=" & My.Settings.licenceserver & ";Database=lab_registry;uid=<DB_USER>;pwd=<DB_PASSWORD>"
            con.Open()
            ' Sorting by rid descending makes row 0 the latest request when the machine has asked
            ' more than once.
            str = "select validity,payment from tblrequest1 where macid=@macid order by rid desc"
            da.SelectCommand = New SqlCommand(str, con)
            da.SelectCommand.Parameters.AddWithValue("@macid", serialNumber)
            da.Fill(dt)
            If dt.Rows.Count <> 0 Then

                Dim sdate As Date = CDate(dt.Rows(0).Item("validity").ToString)
                Dim sdate1 As String = sdate.ToString("yyyy-MM-dd")
                ' The text handed to Encrypt is "1/", the validity as yyyy-MM-dd, "/", the serial
                ' and a trailing "/". verifydate below uses the serial-slash-date layout also used
                ' by btngetlicdetails_Click.
                My.Settings.ackey = RijndaelSimple.Encrypt("1/" & sdate1 & "/" & serialNumber & "/")
                txtfooter.Text = My.Settings.ackey

                My.Settings.verifydate = RijndaelSimple.Encrypt(serialNumber & "/" & sdate1)
                ' keyid stores the request's payment value, the generated 13-character string from
                ' btntrailreg_Click.
                My.Settings.keyid = dt.Rows(0).Item("payment").ToString
                My.Settings.Save()
            Else
                My.Settings.ackey = ""

                My.Settings.verifydate = RijndaelSimple.Encrypt(Date.Now.ToString("yyyy-MM-dd"))
                My.Settings.Save()
            End If
            con.Close()
            MsgBox("Activation successful.", MsgBoxStyle.Information)
        Catch ex As Exception
            If con.State = ConnectionState.Open Then con.Close()
            MsgBox("Error - check your internet connection & try again.", MsgBoxStyle.Critical)
        End Try


    End Sub

    ''' <summary>
    ''' Hides the activation group box; LinkLabel1 shows it again.
    ''' </summary>
    Private Sub LinkLabel4_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        gbactivation.Visible = False
    End Sub

    ''' <summary>
    ''' Hides the trial group box; LinkLabel6 shows it again.
    ''' </summary>
    Private Sub LinkLabel5_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        gbtrail.Visible = False
    End Sub

    ''' <summary>
    ''' Hides the offline group box; LinkLabel8 shows it again.
    ''' </summary>
    Private Sub LinkLabel7_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked
        gboffline.Visible = False
    End Sub

    Private Sub LinkLabel6_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        gbtrail.Visible = True
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        gbactivation.Visible = True
    End Sub

    Private Sub LinkLabel8_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel8.LinkClicked
        gboffline.Visible = True
    End Sub

    Private Sub LinkLabel9_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel9.LinkClicked
        NavigateWebURL("https://labvendor.example/terms-of-use/", browser:="default")
    End Sub
    ''' <summary>
    ''' With browser "default" the URL goes straight to Process.Start. Any other value is started as
    ''' a program with the URL as its argument, and if that throws, it falls back to
    ''' Process.Start(URL).
    ''' </summary>
    Private Sub NavigateWebURL(ByVal URL As String, Optional ByVal browser As String = "default")
        If browser <> "default" Then
            Try
                Process.Start(browser, URL)
            Catch ex As Exception
                Process.Start(URL)
            End Try
        Else
            Process.Start(URL)
        End If
    End Sub
End Class
