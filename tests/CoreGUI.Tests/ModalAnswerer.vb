''' <summary>
''' Answers the modal windows (dialogs, message boxes) that the code under test opens, so that no
''' test hangs: each new one is recorded in Seen and handed to the answer after the current tick.
''' </summary>
Public NotInheritable Class ModalAnswerer
    Implements IDisposable

    Private WithEvents Timer As New Timer With {.Interval = 50, .Enabled = True}
    Private ReadOnly answer As Action(Of Form)
    Public ReadOnly Seen As New List(Of Form)

    ''' <summary>Without an answer, each modal window is closed.</summary>
    Public Sub New(Optional ByVal answer As Action(Of Form) = Nothing)
        Me.answer = If(answer, Sub(f) f.Close())
    End Sub

    Private Sub Timer_Tick(sender As Object, e As EventArgs) Handles Timer.Tick
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.Visible AndAlso Not Seen.Contains(x)).ToArray()
            Seen.Add(f)
            f.BeginInvoke(answer, f)
        Next
    End Sub

    ''' <summary>The text of a message box, as Mono's MessageBox form holds it.</summary>
    Public Shared Function MessageOf(ByVal messageBox As Form) As String
        Return CStr(messageBox.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(messageBox))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Timer.Dispose()
    End Sub
End Class
