Public Class loader
    Dim finished As Boolean

    ' install() shows this dialog on its own thread; Finish comes from the UI thread.
    Public Sub Finish()
        finished = True
        If IsHandleCreated Then BeginInvoke(New MethodInvoker(AddressOf Close))
    End Sub

    Private Sub loader_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If finished Then Close()
    End Sub
End Class
