''' <summary>
''' Drives the Task Manager through WorkFolder.OpenTaskManager, which writes the CGSYSPROC.gui
''' system file, and the settings file where one is given, before clicking the main window's menu
''' item. The tests then check the lists, meters, menu items and files the window produces. They use
''' WorkFolder.WaitFor wherever a timer tick must pass first. ModalAnswerer answers any modal window
''' so that none blocks.
''' </summary>
Public Class TaskManagerTests

    ''' <summary>
    ''' Column 0 holds the process name in both lists; CStr turns an empty cell into Nothing.
    ''' </summary>
    Private Shared Function NamesIn(ByVal list As DataGridView) As List(Of String)
        Return list.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToList()
    End Function

    <Fact>
    Public Sub FirstOpenWithoutTheSystemFileOffersToWriteIt()
        ' StartMainWindow alone writes no system file, so the window asks through updUSRlist; the
        ' answerer clicks its button, which runs the Task Manager's own update menu item.
        Using folder As New WorkFolder(), answers As New ModalAnswerer(Sub(f) If TypeOf f Is CoreGUI.updUSRlist Then DirectCast(f, CoreGUI.updUSRlist).Button1.PerformClick() Else f.Close())
            folder.StartMainWindow().TaskManagerToolStripMenuItem.PerformClick()

            Assert.Single(answers.Seen.OfType(Of CoreGUI.updUSRlist)())
            Assert.Equal(CoreGUI.My.Resources.CGSYSPROC, File.ReadAllText("c:\cgui\CGSYSPROC.gui"))
        End Using
    End Sub

    <Fact>
    Public Sub FirstOpenWritesItsSettingsWithoutAnError()
        Using folder As New WorkFolder()
            Dim taskManager = folder.OpenTaskManager("System")

            ' A first open writes both settings as false and logs no error, so unsignedAppCrashLog
            ' keeps its default text.
            Assert.Equal({"AOT=false", "uXPm=false"}, File.ReadAllLines("c:\cgui\inf\tasklistz.dll"))
            Assert.Equal("An error occurred but the exception was not received.", taskManager.unsignedAppCrashLog)
        End Using
    End Sub

    <Fact>
    Public Sub ListsEveryProcessSortedAndTheUserProcessesApartAndAppliesItsSettings()
        Dim own = Process.GetCurrentProcess().ProcessName
        Using folder As New WorkFolder()
            ' The system file names only this test's own process, so it must appear in
            ' DataGridView1 but not in UoProc; both settings are true, so the window should be
            ' TopMost with XP mode checked.
            Dim taskManager = folder.OpenTaskManager(own, "AOT=true" & vbCrLf & "uXPm=true")

            Dim names = NamesIn(taskManager.DataGridView1)
            Assert.Contains(own, names)
            Assert.Equal(names.OrderBy(Function(n) n, StringComparer.CurrentCulture), names)
            Assert.Equal("Task Manager - CoreGUI\int\tasklistz - " & names.Count & " processiz", taskManager.Text)
            Dim users = NamesIn(taskManager.UoProc)
            Assert.DoesNotContain(own, users)
            ' The system name is compared lower-cased; every other listed name must be in UoProc,
            ' compared in sorted order.
            Assert.Equal(names.Where(Function(n) n.ToLower() <> own.ToLower()).OrderBy(Function(n) n), users.OrderBy(Function(n) n))
            Assert.True(taskManager.TopMost)
            Assert.True(taskManager.XPModeForceUpdateMemoryToolStripMenuItem.Checked)
            ' With XP mode on, the RAM text is the single MB line; ATickFillsTheMeters, without
            ' it, expects a second line in GB.
            Assert.True(WorkFolder.WaitFor(Function() Regex.IsMatch(taskManager.freerambartext.Text, "^[1-9]\d*/\d+MB$")), taskManager.freerambartext.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ShowsTheCpuFactsOfProcCpuinfoAndItsSpeedAfterATick()
        ' Reads /proc/cpuinfo as key: value lines, the same source WmiService reads, so the
        ' expectations fit whatever machine runs the test.
        Dim cpuinfo = File.ReadAllLines("/proc/cpuinfo").Where(Function(l) l.Contains(":")).
            Select(Function(l) New With {.Key = l.Split(":"c)(0).Trim(), .Value = l.Split(":"c)(1).Trim()}).ToList()
        Dim valueOf = Function(key As String) cpuinfo.Where(Function(kv) kv.Key = key).Select(Function(kv) kv.Value)
        Using folder As New WorkFolder()
            Dim taskManager = folder.OpenTaskManager("System")

            If valueOf("model name").Any() Then Assert.Equal(valueOf("model name").First(), taskManager.identifiedCPU.Text)
            ' As in WmiService, cores come from "cpu cores" or else the count of processor
            ' entries: four entries and no cpu cores line give 4.
            Dim cores = If(valueOf("cpu cores").FirstOrDefault(), valueOf("processor").Count().ToString())
            Assert.Equal("Cores per Processor: " & cores, taskManager.Label11.Text)
            ' With no physical id line, WmiService groups every entry under one key, which makes
            ' one processor; Math.Max gives the same 1.
            Assert.Equal("Physical Processors: " & Math.Max(1, valueOf("physical id").Distinct().Count()), taskManager.Label10.Text)
            ' The speed appears only after a tick; it is required to be above 0 only when "cpu
            ' MHz" exists, since the cpufreq fallback can yield 0.
            Assert.True(WorkFolder.WaitFor(Function() Regex.IsMatch(taskManager.Label9.Text, "^CPU Speed: \d+ Mhz$")), taskManager.Label9.Text)
            Dim speed = Regex.Match(taskManager.Label9.Text, "\d+")
            If valueOf("cpu MHz").Any() Then Assert.True(CInt(speed.Value) > 0)
        End Using
    End Sub

    <Fact>
    Public Sub ATickFillsTheMeters()
        Using folder As New WorkFolder()
            Dim taskManager = folder.OpenTaskManager("System")

            ' Without XP mode the text has two lines: used/total in MB, then a GB pair whose
            ' second number is nonzero.
            Assert.True(WorkFolder.WaitFor(Function() Regex.IsMatch(taskManager.freerambartext.Text, "^[1-9]\d*/\d+MB\r?\n\d+GB / [1-9]\d*GB$")), taskManager.freerambartext.Text)
            Assert.Matches("^[1-9]\d* processiz$", taskManager.Label1.Text)
            Assert.Matches("^\d+% CPU$", taskManager.Label2.Text)
            ' Label1 and Label2 are read right after the RAM text fills; Label12 gets its own
            ' wait.
            Assert.True(WorkFolder.WaitFor(Function() Regex.IsMatch(taskManager.Label12.Text, "^Processes: [1-9]\d*$")), taskManager.Label12.Text)
        End Using
    End Sub

    <Fact>
    Public Sub MenuItemsAndTheRamBarDoTheirWork()
        Using folder As New WorkFolder(), answers As New ModalAnswerer()
            Dim taskManager = folder.OpenTaskManager("System")

            ' Each item sets the frb interval in milliseconds; Default2000 comes last, so the
            ' timer ends at 2000.
            For Each speed In {(taskManager.Realtime100ToolStripMenuItem, 100), (taskManager.VeryFast500ToolStripMenuItem, 500), (taskManager.FastToolStripMenuItem, 1000), (taskManager.Slow5000ToolStripMenuItem, 5000), (taskManager.Default2000ToolStripMenuItem, 2000)}
                speed.Item1.PerformClick()
                Assert.Equal(speed.Item2, taskManager.frb.Interval)
            Next
            taskManager.AlwaysOnTopToolStripMenuItem.PerformClick()
            Assert.True(taskManager.TopMost)
            taskManager.AlwaysOnTopToolStripMenuItem.PerformClick()
            Assert.False(taskManager.TopMost)
            ' The first open wrote uXPm=false, so one click turns XP mode on.
            taskManager.XPModeForceUpdateMemoryToolStripMenuItem.PerformClick()
            Assert.True(taskManager.UseXPmode)

            ' A stale file shows that the menu item rewrites the file rather than leaving it.
            File.WriteAllText("c:\cgui\CGSYSPROC.gui", "stale")
            taskManager.UpdateUserProcessizSystemFileToolStripMenuItem.PerformClick()
            Assert.Equal(CoreGUI.My.Resources.CGSYSPROC, File.ReadAllText("c:\cgui\CGSYSPROC.gui"))

            ' OnClick is protected; invoking it acts as a click on the RAM bar, whose message box
            ' text is read back through MessageOf.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(taskManager.freerambar, {EventArgs.Empty})
            Assert.Equal("FreeRAMbar based application: Current Values:" & Environment.NewLine & "Max: " & taskManager.freerambar.Maximum & Environment.NewLine & "Min: 0" & Environment.NewLine & "Current: " & taskManager.freerambar.Value, ModalAnswerer.MessageOf(answers.Seen.Last()))

            ' The rows are cleared, so the name can only come back through Rescan.
            taskManager.DataGridView1.Rows.Clear()
            taskManager.RescanToolStripMenuItem.PerformClick()
            Assert.Contains(Process.GetCurrentProcess().ProcessName, NamesIn(taskManager.DataGridView1))
            ' The private thread field holds the CPU speed reader; after Exit it must end within
            ' five seconds.
            Dim speedReader = DirectCast(GetType(CoreGUI.tasklistz).GetField("thread", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(taskManager), Threading.Thread)
            taskManager.ExitToolStripMenuItem1.PerformClick()
            Assert.True(taskManager.IsDisposed)
            Assert.True(speedReader.Join(5000), "the CPU speed reader still runs after the window closed")
        End Using
    End Sub

    <Fact>
    Public Sub RescansGoOnWhileShortProcessesStartAndEnd()
        ' A shell loop keeps starting and ending short processes, so the process table changes
        ' during every rescan, yet the title count must still equal the rows.
        Using folder As New WorkFolder(), shortProcesses As Process = Process.Start("/bin/sh", "-c ""while :; do /bin/true; done""")
            Try
                Dim taskManager = folder.OpenTaskManager("System")

                For i = 1 To 20
                    taskManager.RescanToolStripMenuItem.PerformClick()
                    Assert.Equal("Task Manager - CoreGUI\int\tasklistz - " & taskManager.DataGridView1.Rows.Count & " processiz", taskManager.Text)
                Next
            Finally
                ' Kills the loop even when an assertion fails.
                shortProcesses.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub SettingsTabRescansAndUpdatesTheUserProcessesDatabase()
        Using folder As New WorkFolder(), answers As New ModalAnswerer()
            ' The system file names only "stale", so the test's own process must appear in both
            ' lists after Button3 rescans; Button2 then rewrites the file from the resource.
            Dim taskManager = folder.OpenTaskManager("stale")
            taskManager.DataGridView1.Rows.Clear()
            taskManager.UoProc.Rows.Clear()
            taskManager.TabControl1.SelectedTab = taskManager.TabPage5

            taskManager.Button3.PerformClick()
            Dim own = Process.GetCurrentProcess().ProcessName
            Assert.Contains(own, NamesIn(taskManager.DataGridView1))
            Assert.Contains(own, NamesIn(taskManager.UoProc))

            taskManager.Button2.PerformClick()
            Assert.Equal(CoreGUI.My.Resources.CGSYSPROC, File.ReadAllText("c:\cgui\CGSYSPROC.gui"))
        End Using
    End Sub
End Class
