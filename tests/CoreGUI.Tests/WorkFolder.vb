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

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            f.Close()
            f.Dispose()
        Next
        Directory.SetCurrentDirectory(previous)
        Directory.Delete(Location, True)
    End Sub
End Class
