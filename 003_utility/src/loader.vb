Public Class loader
    Dim finished As Boolean
    Dim started As Boolean
    ReadOnly closed As New Threading.ManualResetEvent(False)

    ' install() shows this dialog on its own thread and calls Finish from the UI thread. Finish
    ' returns only once the dialog is closed, or keeps it from showing, because under Mono a
    ' dialog whose modal loop ends while the next message box is open closes that box.
    Public Shadows Function ShowDialog() As DialogResult
        SyncLock closed
            If finished Then Return DialogResult.None
            started = True
        End SyncLock
        ShowDialog = MyBase.ShowDialog()
        closed.Set()
    End Function

    Public Sub Finish()
        SyncLock closed
            finished = True
            If Not started Then Return
        End SyncLock
        closed.WaitOne()
    End Sub

    ' The dialog's own timer closes it on its own thread once Finish is called.
    Private Sub loader_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim poll As New Timer With {.Interval = 50}
        AddHandler poll.Tick, Sub()
                                  If finished Then
                                      poll.Stop()
                                      Close()
                                  End If
                              End Sub
        poll.Start()
    End Sub
End Class
