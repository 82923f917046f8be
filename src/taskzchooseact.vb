Public Class taskzchooseact

    Private Sub taskzchooseact_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label1.Text = "Process: " & Tag.ToString
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Tag is the clicked cell: a process ID ends that process, a name ends every process of it.
        Try
            If IsNumeric(Tag) Then
                Process.GetProcessById(CInt(Tag)).Kill()
            Else
                For Each p In Process.GetProcessesByName(Tag.ToString)
                    p.Kill()
                Next
            End If
        Catch ex As Exception
            MsgBox("Unable to end " & Tag.ToString & ":" & Environment.NewLine & ex.Message, MsgBoxStyle.Critical)
        End Try
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Shown without ShowDialog, so the button's DialogResult alone does not close it.
        Me.Close()
    End Sub
End Class
