Public Class updUSRlist

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The Task Manager's own menu item writes the file.
        tasklistz.UpdateUserProcessizSystemFileToolStripMenuItem.PerformClick()
        Me.Close()
    End Sub
End Class
