''' <summary>
''' A fresh temporary working folder for one test: the program's c:\ paths become file names in it.
''' On Dispose the forms that the test opened are closed and the folder is removed.
''' </summary>
Public NotInheritable Class WorkFolder
    Implements IDisposable

    Private ReadOnly previous As String = Directory.GetCurrentDirectory()
    Public ReadOnly Location As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Directory.CreateDirectory(Location)
        Directory.SetCurrentDirectory(Location)
    End Sub

    ''' <summary>Starts the program as My.Application does: the main window, which runs the boot.</summary>
    Public Function StartMainWindow() As CoreGUI.Form1
        Dim main = CoreGUI.My.MyProject.Forms.Form1
        main.Show()
        Return main
    End Function

    ''' <summary>
    ''' Opens the Task Manager from the main window's menu, with the given User Processiz system file
    ''' and, where given, its settings file inf\tasklistz.dll.
    ''' </summary>
    Public Function OpenTaskManager(ByVal systemProcesses As String, Optional ByVal settings As String = Nothing) As CoreGUI.tasklistz
        Dim main = StartMainWindow()
        File.WriteAllText("c:\cgui\CGSYSPROC.gui", systemProcesses)
        If settings IsNot Nothing Then File.WriteAllText("c:\cgui\inf\tasklistz.dll", settings)
        main.TaskManagerToolStripMenuItem.PerformClick()
        Return CoreGUI.My.MyProject.Forms.tasklistz
    End Function

    ''' <summary>Runs the message loop until the condition holds or ten seconds pass.</summary>
    Public Shared Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim clock = Stopwatch.StartNew()
        Do Until condition() OrElse clock.Elapsed.TotalSeconds > 10
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return condition()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            f.Close()
            f.Dispose()
        Next
        ' The splash, shown with ShowDialog, is only hidden when it closes; a new start shows a new one.
        CoreGUI.My.MyProject.Forms.bstrap = Nothing
        Directory.SetCurrentDirectory(previous)
        Directory.Delete(Location, True)
    End Sub
End Class
