''' <summary>
''' Shown by Login when the last verification is past its date: the software must be verified
''' again (online, through Registration's licence-server buttons) before it can be used.
''' </summary>
Public Class verification
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Verification"
        Me.ClientSize = New System.Drawing.Size(420, 80)
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Controls.Add(New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter, .Text = "Checking For Updates, Please Connect Internet to Continue."})
    End Sub
End Class
