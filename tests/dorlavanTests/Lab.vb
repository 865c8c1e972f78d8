Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection
Imports dorlavan

' The program's database on the SQL Server stand-in, made from its schema script, with the
' program's settings pointed at it.
Friend Module Lab
    Public ReadOnly Server As String = Setup()
    ' The program's default form instances, which belong to the thread that asks.
    Public ReadOnly Property Forms As dorlavan.My.MyProject.MyForms
        Get
            Return dorlavan.My.MyProject.Forms
        End Get
    End Property

    Private Function Setup() As String
        Dim dir As String = Nothing
        Dim s = StandIn.Start(dir)
        StandIn.RunScript(s, Path.Combine(Path.GetDirectoryName(GetType(Lab).Assembly.Location), "schema.sql"))
        dorlavan.My.MySettings.Default.dbserver = s
        dorlavan.My.MySettings.Default.dbname = "oxylabdb"
        dorlavan.My.MySettings.Default("licenceserver") = s
        Return s
    End Function

    Public Function Sql(text As String, ParamArray values As Object()) As Object
        Return SqlOn(Server, text, values)
    End Function

    Public Function SqlOn(server As String, text As String, ParamArray values As Object()) As Object
        Using c As New SqlConnection("Data Source=" & server & ";Initial Catalog=oxylabdb;User ID=sa;Password=x;Pooling=False"), cmd As New SqlCommand(text, c)
            For i = 0 To values.Length - 1 Step 2
                cmd.Parameters.AddWithValue(CStr(values(i)), values(i + 1))
            Next
            c.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ' Calls a private method of a form, as its own buttons do.
    Public Sub CallPrivate(target As Object, name As String, ParamArray args As Object())
        target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public).Invoke(target, args)
    End Sub

    ' The values of one column of a grid, row by row.
    Public Function Column(grid As DataGridView, name As String) As String()
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) If(r.Cells(name).Value, "").ToString()).ToArray()
    End Function

    ' Raises a control's event through its On... method, as the user's action would.
    Public Sub Raise(target As Object, method As String, args As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {args})
    End Sub

    ' Raises a control's Click as a press would, hidden or not.
    Public Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Public Sub ClickLink(link As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

    ' The list's own item area, which Mono focuses from the second press into the list on.
    Public Function ItemArea(list As ListView) As Control
        Return CType(GetType(ListView).GetField("item_control", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(list), Control)
    End Function

    ' Whether the control's window lies inside the form's window, as Mono's windowing layer has it.
    Public Function Inside(c As Control, f As Form) As Boolean
        Dim parentOf = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI").GetMethod("GetParent", BindingFlags.NonPublic Or BindingFlags.Static)
        Dim h = c.Handle
        Do Until h = IntPtr.Zero OrElse h = f.Handle
            h = CType(parentOf.Invoke(Nothing, {h, False}), IntPtr)
        Loop
        Return h = f.Handle
    End Function

    ' Shows the main window as the program starts, with Login inside it.
    Public Function StartProgram() As MDIParent1
        Dim main = Forms.MDIParent1
        Ui.Run(Sub() main.Show())
        Return main
    End Function

    ' Starts the program and logs in behind the licence check, as its login goes on once it passes.
    Public Function LoginAs(user As String, password As String) As List(Of String)
        StartProgram()
        Forms.Login.txtuser.Text = user
        Forms.Login.txtpassword.Text = password
        Return Ui.Run(Sub() CallPrivate(Forms.Login, "pp_login"))
    End Function

    Public Sub CloseAll()
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Assembly Is GetType(MDIParent1).Assembly Then f.Close() : f.Dispose()
        Next
        Application.DoEvents()
        GlobalValues.con.Close()
    End Sub
End Module
