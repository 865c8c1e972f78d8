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
        Login.Show()
    End Sub

    ' Under Mono a child form that sets MdiParent in its Load leaves its first window behind; once
    ' the form is closed, that window's messages would reach the disposed form: destroy it instead.
    Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
        Dim c = Control.FromHandle(m.HWnd)
        If c Is Nothing OrElse Not c.IsDisposed Then Return False
        Dim w As New NativeWindow
        w.AssignHandle(m.HWnd)
        w.DestroyHandle()
        Return True
    End Function

    Private Sub TestEntryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TestEntryToolStripMenuItem.Click
        frmProductEntry.Show()
    End Sub

    Private Sub TestListToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TestListToolStripMenuItem.Click
        frmProductMaster.Show()
    End Sub

    Private Sub AgentRateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AgentRateToolStripMenuItem.Click
        agentratemaster.Show()
    End Sub

    Private Sub NewEntryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewEntryToolStripMenuItem.Click
        frmSalesInvoiceEntry.Show()
    End Sub

    Private Sub ReceiptToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReceiptToolStripMenuItem.Click
        ReceiptEntry.Show()
    End Sub

    Private Sub DocrefToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DocrefToolStripMenuItem.Click
        agentrefreport.Show()
    End Sub

    Private Sub profileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles profileToolStripMenuItem.Click
        Registration.Show()
    End Sub
End Class
