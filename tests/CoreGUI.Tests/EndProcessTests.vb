''' <summary>
''' Ends processes the way a user does: a double-click on a list opens taskzchooseact with the
''' cell's text in Tag. Its first button kills one process when the text is numeric and every
''' process of that name otherwise. A failure goes to a message box, and the chooser closes either
''' way.
''' </summary>
Public Class EndProcessTests

    ''' <summary>Double-clicks the cell that holds the value, as a user does, and ends that process in the window that opens.</summary>
    Private Shared Sub EndFromList(ByVal list As DataGridView, ByVal value As String)
        ' Searches every cell, so both an ID column and a name column can be matched.
        Dim cell = list.Rows.Cast(Of DataGridViewRow).SelectMany(Function(r) r.Cells.Cast(Of DataGridViewCell)).First(Function(c) Equals(c.Value, value))
        list.CurrentCell = cell
        ' OnCellDoubleClick is protected, so reflection raises it the way a real double-click
        ' would, after the cell has been made current.
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(list, {New DataGridViewCellEventArgs(cell.ColumnIndex, cell.RowIndex)})
        ' Last picks the newest chooser if an earlier one is still open.
        Dim chooser = Application.OpenForms.OfType(Of CoreGUI.taskzchooseact).Last()
        Assert.Equal("Process: " & value, chooser.Label1.Text)
        chooser.Button1.PerformClick()
    End Sub

    <Fact>
    Public Sub DoubleClickEndsAProcessByIdOrByName()
        Dim sleeper = Path.Combine(Path.GetTempPath(), "cguisleeper")
        ' A copy of sleep under its own name gives a process that shares its name with no other,
        ' so ending all processes of that name touches only it.
        File.Copy("/bin/sleep", sleeper, True)
        Dim byId = Process.Start("sleep", "60")
        Dim byName = Process.Start(sleeper, "60")
        Using folder As New WorkFolder()
            Dim taskManager = folder.OpenTaskManager("System")
            For Each list In {taskManager.DataGridView1, taskManager.UoProc}
                ' A row with an empty first cell would give the chooser a Nothing Tag.
                Assert.DoesNotContain(list.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells(0).Value Is Nothing)
            Next

            taskManager.TabControl1.SelectedTab = taskManager.TabPage1
            EndFromList(taskManager.DataGridView1, byId.Id.ToString())
            Assert.True(byId.WaitForExit(5000))
            taskManager.TabControl1.SelectedTab = taskManager.TabPage3
            EndFromList(taskManager.UoProc, "cguisleeper")
            Assert.True(byName.WaitForExit(5000))
        End Using
    End Sub

    <Fact>
    Public Sub EndingAnIdWithNoProcessTellsTheFailureAndEndsNothing()
        Dim bystander = Process.Start("sleep", "60")
        Using folder As New WorkFolder(), answers As New ModalAnswerer()
            ' Integer.MaxValue is numeric, so the ID branch runs; with no such process,
            ' GetProcessById throws and the catch shows the message.
            Dim chooser As New CoreGUI.taskzchooseact With {.Tag = Integer.MaxValue.ToString()}
            chooser.Show()

            chooser.Button1.PerformClick()
            Assert.StartsWith("Unable to end " & Integer.MaxValue & ":", ModalAnswerer.MessageOf(answers.Seen.Single()))
            ' The bystander shows that nothing else was ended, and the chooser still closed after
            ' the failure.
            Assert.False(bystander.HasExited)
            Assert.True(chooser.IsDisposed)
        End Using
        bystander.Kill()
    End Sub
End Class
