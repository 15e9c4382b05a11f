Public Class Form1
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        PagePrincipale.path = TextBox1.Text
        PagePrincipale.pass = TextBox2.Text
        ' A wrong password or an unusable path stops PagePrincipale's Load. The failure comes out
        ' of Show, or, where Load runs from a window message (as under Mono), through ThreadException.
        Dim failure As Exception = Nothing
        Dim onFailure As Threading.ThreadExceptionEventHandler = Sub(s, args) failure = args.Exception
        AddHandler Application.ThreadException, onFailure
        Try
            PagePrincipale.Show()
        Catch ex As Exception
            failure = ex
        Finally
            RemoveHandler Application.ThreadException, onFailure
        End Try
        If failure IsNot Nothing Then
            ' The half-open main window is dropped, and the login form, hidden by Load, comes back
            ' for another try.
            PagePrincipale.Dispose()
            Me.Show()
            MsgBox(AppStrings.OpenFailedMessage, MsgBoxStyle.Exclamation)
        End If
    End Sub
End Class
