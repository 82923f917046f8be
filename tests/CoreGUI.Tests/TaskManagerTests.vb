Public Class TaskManagerTests

    <Fact>
    Public Sub ShowsTheCpuFactsOfProcCpuinfoAndItsSpeedAfterATick()
        Dim cpuinfo = File.ReadAllLines("/proc/cpuinfo").Where(Function(l) l.Contains(":")).
            Select(Function(l) New With {.Key = l.Split(":"c)(0).Trim(), .Value = l.Split(":"c)(1).Trim()}).ToList()
        Dim valueOf = Function(key As String) cpuinfo.Where(Function(kv) kv.Key = key).Select(Function(kv) kv.Value)
        Using folder As New WorkFolder()
            Dim taskManager = folder.OpenTaskManager("System")

            If valueOf("model name").Any() Then Assert.Equal(valueOf("model name").First(), taskManager.identifiedCPU.Text)
            Dim cores = If(valueOf("cpu cores").FirstOrDefault(), valueOf("processor").Count().ToString())
            Assert.Equal("Cores per Processor: " & cores, taskManager.Label11.Text)
            Assert.Equal("Physical Processors: " & Math.Max(1, valueOf("physical id").Distinct().Count()), taskManager.Label10.Text)
            Assert.True(WorkFolder.WaitFor(Function() Regex.IsMatch(taskManager.Label9.Text, "^CPU Speed: \d+ Mhz$")), taskManager.Label9.Text)
            Dim speed = Regex.Match(taskManager.Label9.Text, "\d+")
            If valueOf("cpu MHz").Any() Then Assert.True(CInt(speed.Value) > 0)
        End Using
    End Sub

    <Fact>
    Public Sub FirstOpenWritesItsSettingsWithoutAnError()
        Using folder As New WorkFolder()
            Dim taskManager = folder.OpenTaskManager("System")

            Assert.Equal({"AOT=false", "uXPm=false"}, File.ReadAllLines("c:\cgui\inf\tasklistz.dll"))
            Assert.Equal("An error occurred but the exception was not received.", taskManager.unsignedAppCrashLog)
        End Using
    End Sub

    <Fact>
    Public Sub RescanNowRefillsTheLists()
        Using folder As New WorkFolder()
            Dim taskManager = folder.OpenTaskManager("System")
            taskManager.DataGridView1.Rows.Clear()
            taskManager.UoProc.Rows.Clear()

            taskManager.TabControl1.SelectedTab = taskManager.TabPage5
            taskManager.Button3.PerformClick()

            Dim own = Process.GetCurrentProcess().ProcessName
            Assert.Contains(taskManager.DataGridView1.Rows.Cast(Of DataGridViewRow), Function(r) Equals(r.Cells(0).Value, own))
            Assert.Contains(taskManager.UoProc.Rows.Cast(Of DataGridViewRow), Function(r) Equals(r.Cells(0).Value, own))
        End Using
    End Sub
End Class
