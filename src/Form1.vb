''' <summary>
''' Main window: loading it runs the boot splash modally, its menu opens the Task Manager, and
''' unsignedCrash shows a crash window filled from the two public fields, but only for a "dev
''' unsigned" version.
''' </summary>
Public Class Form1
    Public appver As String = Application.ProductVersion
    Public disableIE As Boolean = False
    Public UnsignedAppCrashTag As String = "CoreGUI"
    Public unsignedAppCrashLog As String = "An error occurred but the exception was not received."

    Public Sub unsignedCrash()
        If appver.Contains("dev unsigned") Then
            Dim x As New AppCrash
            ' Set before Show, because AppCrash reads Tag in its Load handler to put it in place
            ' of APPNAME in its label.
            x.Tag = UnsignedAppCrashTag
            x.TextBox1.Text = unsignedAppCrashLog
            x.Show()
        End If
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The splash runs the boot on this, the default instance, and closes itself.
        bstrap.ShowDialog()
    End Sub

    Private Sub TaskManagerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TaskManagerToolStripMenuItem.Click
        tasklistz.Show()
    End Sub
End Class
