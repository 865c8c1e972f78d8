Imports System.Reflection

' Answers the modal dialogs that the code under test opens, as a person at the screen would,
' and keeps the text of each message box shown.
Public Module Ui
    Private ReadOnly answers As New Queue(Of Action(Of Form))
    Private ReadOnly said As New List(Of String)
    Private ReadOnly seen As New HashSet(Of Form)

    ' The next modal dialog gets this answer; a dialog with none queued is closed by its first button.
    Public Sub Answer(act As Action(Of Form))
        answers.Enqueue(act)
    End Sub

    Public Sub Press(text As String)
        Answer(Sub(f) FindButton(f, text).PerformClick())
    End Sub

    ' Types a full path into a file dialog and presses Open.
    Public Sub PickFile(path As String)
        Answer(Sub(f)
                   Dim box = All(f).OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
                   box.Text = path
                   FindButton(f, "Open").PerformClick()
               End Sub)
    End Sub

    ' Runs the action on this thread with the dialogs answered; returns the message box texts.
    Public Function Run(act As Action) As List(Of String)
        said.Clear()
        Dim pump As New Timer With {.Interval = 50}
        AddHandler pump.Tick, AddressOf Tick
        pump.Start()
        Try
            act()
            Application.DoEvents()
        Finally
            pump.Stop()
            pump.Dispose()
        End Try
        answers.Clear()
        Return New List(Of String)(said)
    End Function

    Private Sub Tick(sender As Object, e As EventArgs)
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            If f.InvokeRequired OrElse Not f.Modal OrElse Not f.Visible OrElse seen.Contains(f) Then Continue For
            seen.Add(f)
            Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If text IsNot Nothing Then said.Add(CStr(text.GetValue(f)))
            ' The queued answer goes to the first dialog it fits; others are closed by their first button.
            Try
                If answers.Count > 0 Then
                    answers.Peek()(f)
                    answers.Dequeue()
                    Continue For
                End If
            Catch ex As InvalidOperationException
                ' the answer's button is not on this dialog: it waits for the next one
            End Try
            All(f).OfType(Of Button).First().PerformClick()
        Next
    End Sub

    Public Function FindButton(f As Control, text As String) As Button
        Return All(f).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = text)
    End Function

    Public Function All(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(All(x)))
    End Function
End Module
