Public Class AppCrash

    Private Sub AppCrash_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Tag is the name of the part that failed, where the caller set it.
        If Tag IsNot Nothing Then
            Label1.Text = Label1.Text.Replace("APPNAME", Tag.ToString)
        End If
    End Sub
End Class
