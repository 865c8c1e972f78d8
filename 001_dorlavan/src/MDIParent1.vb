Imports System.Management

''' <summary>
''' The main window: shows Login inside it, and after login the menus that the user's rights allow.
''' </summary>
Public Class MDIParent1
    Implements IMessageFilter

    Private Sub MDIParent1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Application.AddMessageFilter(Me)
        ' Mono's Save writes a user setting that was never assigned as "": give each its own value.
        For Each p As Configuration.SettingsProperty In My.Settings.Properties
            If p.Attributes.Contains(GetType(Configuration.UserScopedSettingAttribute)) Then My.Settings(p.Name) = My.Settings(p.Name)
        Next
        ' Until login the caption holds the system ID, which Login compares with the licence.
        Dim disk = New ManagementObject(String.Format("win32_logicaldisk.deviceid=""{0}:""", "C"))
        disk.Get()
        Me.Text = disk("VolumeSerialNumber").ToString()
        ShowChild(Login)
    End Sub

    ' Under Mono a form that sets MdiParent in its own Load gets a second window: set it before Show.
    Public Sub ShowChild(f As Form)
        f.MdiParent = Me
        f.Show()
    End Sub

    ' The windows that the forms' own code opens set MdiParent in their Load and, under Mono, leave
    ' their first window behind; once such a form is closed, that window's messages would reach the
    ' disposed form: destroy it instead.
    Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
        Dim c = Control.FromHandle(m.HWnd)
        If c Is Nothing OrElse Not c.IsDisposed Then Return False
        Dim w As New NativeWindow
        w.AssignHandle(m.HWnd)
        w.DestroyHandle()
        Return True
    End Function

    Private Sub TestEntryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TestEntryToolStripMenuItem.Click
        ShowChild(frmProductEntry)
    End Sub

    Private Sub TestListToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TestListToolStripMenuItem.Click
        ShowChild(frmProductMaster)
    End Sub

    Private Sub AgentRateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AgentRateToolStripMenuItem.Click
        ShowChild(agentratemaster)
    End Sub

    Private Sub NewEntryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewEntryToolStripMenuItem.Click
        ShowChild(frmSalesInvoiceEntry)
    End Sub

    Private Sub ReceiptToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReceiptToolStripMenuItem.Click
        ShowChild(ReceiptEntry)
    End Sub

    Private Sub DocrefToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DocrefToolStripMenuItem.Click
        ShowChild(agentrefreport)
    End Sub

    Private Sub profileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles profileToolStripMenuItem.Click
        ShowChild(Registration)
    End Sub
End Class
