''' <summary>
''' The help and contact window that Login's LinkLabel2_LinkClicked opens.
''' </summary>
Public Class frmHelpContact
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Help"
    End Sub
End Class
