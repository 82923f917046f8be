''' <summary>
''' Shows a task manager window with a grid of running processes, a second grid of processes not
''' named in a system-process list file, processor details from WMI, and live memory, process-count
''' and CPU-load gauges. Load calls preinit. If the list file exists under instdir, preinit calls
''' taskzinit, which reads or creates a two-line options file, starts the background thread and
''' calls ssreload to fill the grids, and then the frb timer refreshes the gauges every interval.
''' The background thread polls clock speed into curcpuspeed, a field it shares with the timer tick
''' on the UI thread. Errors are routed through unsignedAppCrashLog and unsignedCrash, which shows
''' them only in builds whose version string contains "dev unsigned".
''' </summary>
Public Class tasklistz
    ''' <summary>
    ''' One Thread object per form; it can be started once, so any later Start on it throws. It runs
    ''' in the background, so it never keeps the program alive.
    ''' </summary>
    Dim thread As New Threading.Thread(AddressOf procspd) With {.IsBackground = True}
    ''' <summary>
    ''' Reconfigured to total processor time on every frb tick. NextValue measures against the
    ''' previous read, so the first reading after startup is normally 0.
    ''' </summary>
    Public cpu As New PerformanceCounter
    Public gpu As New PerformanceCounter
    ''' <summary>
    ''' Recounted from zero on each gproc tick and shown in Label12.
    ''' </summary>
    Dim cp As Integer = 0
    ''' <summary>
    ''' When True the memory bar is drawn in MB, otherwise in GB. It is set from line two of the
    ''' options file and toggled from the menu.
    ''' </summary>
    Public UseXPmode As Boolean = False
    ''' <summary>
    ''' Only preinit and the file-update handler use this; the other paths name c:\cgui directly.
    ''' </summary>
    Public instdir As String = "c:\cgui"
    ''' <summary>
    ''' Written by procspd on the background thread and copied to Label9 by frb_Tick; until the
    ''' first poll completes it is Nothing and the label stays blank.
    ''' </summary>
    Public curcpuspeed As String = Nothing
    ''' <summary>
    ''' Set only by taskzinit. While False, ssreload leaves UoProc empty.
    ''' </summary>
    Public SysProcFound As Boolean = False
    Dim AntiCrashSystem As Integer = 0 'If AntiCrashSystem = 0 it's ok. If AntiCrashSystem >= 1 take measures (ex: don't update performance counters)
    Public UnsignedAppCrashTag As String = "tasklistz"
    ''' <summary>
    ''' Shown as-is if unsignedCrash runs before any handler has stored an exception message.
    ''' </summary>
    Public unsignedAppCrashLog As String = "An error occurred but the exception was not received."

    ''' <summary>
    ''' Outside "dev unsigned" builds this returns without showing anything, so the stored message
    ''' is dropped. Each call opens a separate window holding the current log text.
    ''' </summary>
    Public Sub unsignedCrash()
        If Form1.appver.ToString.Contains("dev unsigned") = True Then
            Dim x As New AppCrash
            x.Tag = UnsignedAppCrashTag
            x.TextBox1.Text = unsignedAppCrashLog
            x.Show()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ssreload()
    End Sub

    ''' <summary>
    ''' Rebuilds both grids from a fresh process snapshot, inserting each row at the top, and sorts
    ''' only DataGridView1 by name, so UoProc keeps reverse enumeration order. It then queries WMI
    ''' for processor name, cores and socket count.
    ''' </summary>
    Public Sub ssreload()
        Debug.WriteLine("[tasklistz] SSReload")
        Dim ProcessCount As Integer = 0
        Debug.WriteLine("[tasklistz] SSReload: Clearing database...")
        ' Clearing first keeps repeated rescans from piling up duplicate rows.
        DataGridView1.Rows.Clear()
        UoProc.Rows.Clear()
        Debug.WriteLine("[tasklistz] SSReload: Checking processiz...")
        For Each p In Process.GetProcesses
            ' A process that ended after it was listed has no name to read; it is left out.
            Dim ProcessName As String
            Try
                ProcessName = p.ProcessName
            Catch ex As InvalidOperationException
                Continue For
            End Try
            If SysProcFound Then
                ' The list is reread for every process. Matching is case-insensitive against whole
                ' lines, so a process named "host" is not taken for the listed "dllhost".
                Dim SysProcFile As String = My.Computer.FileSystem.ReadAllText("c:\cgui\CGSYSPROC.gui")
                ' Example: with list lines "svchost" and "System", a process named "SVCHOST" is
                ' skipped while "notepad" goes into UoProc. Splitting on both CR and LF with
                ' RemoveEmptyEntries copes with CRLF files without producing blank entries.
                If SysProcFile.ToLower.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries).Contains(ProcessName.ToLower) Then
                Else
                    UoProc.Rows.Insert(0, {ProcessName, p.Id.ToString})
                End If
            Else
            End If
            DataGridView1.Rows.Insert(0, {ProcessName, p.Id.ToString})
            ' Counts only processes whose name could be read, so the title can be lower than the
            ' raw snapshot size.
            ProcessCount += 1
        Next
        Debug.WriteLine("[tasklistz] SSReload: Updated. Setting proccount")
        DataGridView1.Sort(DataGridView1.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
        Me.Text = "Task Manager - CoreGUI\int\tasklistz - " & ProcessCount & " processiz"

        'GET siide pro7S1G3Z!@#!1
        Dim wmi As New System.Management.ManagementObjectSearcher("SELECT * FROM Win32_Processor")
        Dim a As String = Nothing
        For Each item As System.Management.ManagementObject In wmi.Get
            ' The name is taken from the first object only, while the cores label is overwritten
            ' on every pass, so the last object's count is what remains.
            If a = Nothing Then
                a = item("name").ToString()
                identifiedCPU.Text = a
            Else
            End If

            ' Each item has its own Try, so a missing property is reported without stopping the
            ' loop.
            Try
                Label11.Text = "Cores per Processor: " & item("NumberOfCores").ToString()
            Catch ex As Exception
                unsignedAppCrashLog = ex.Message.ToString
                unsignedCrash()
            End Try
        Next
        ' Logical cores come from the runtime, not WMI, so hyperthreads are counted.
        Label14.Text = "Logical Cores: " & Environment.ProcessorCount
        wmi = New System.Management.ManagementObjectSearcher("SELECT * FROM Win32_ComputerSystem")
        For Each item As System.Management.ManagementObject In wmi.Get
            Try
                Label10.Text = "Physical Processors: " & item("NumberOfProcessors").ToString
            Catch ex As Exception
                unsignedAppCrashLog = ex.Message.ToString
                unsignedCrash()
            End Try
        Next
    End Sub

    Private Sub ExitToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem1.Click
        Me.Close()
    End Sub

    Private Sub RescanToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RescanToolStripMenuItem.Click
        ssreload()
    End Sub

    Private Sub tasklistz_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        preinit()
    End Sub

    ''' <summary>
    ''' Without the list file, the timer is stopped and updUSRlist is shown modally. taskzinit is
    ''' then not called, so the thread never starts and the grids stay empty.
    ''' </summary>
    Public Sub preinit()
        If My.Computer.FileSystem.FileExists(instdir & "\CGSYSPROC.gui") Then
            taskzinit()
            ' The timer starts only after taskzinit has returned, so the first tick sees the mode
            ' already set from the options file.
            frb.Start()
        Else
            frb.Stop()
            Dim x As New updUSRlist
            x.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Line one of the options file controls TopMost and line two controls XP mode. Anything other
    ''' than an exact case-insensitive "aot=false" or "uxpm=false" turns the option on, so
    ''' "AOT=true" or "AOT= false" both make the window topmost.
    ''' </summary>
    Public Sub taskzinit()
        If My.Computer.FileSystem.FileExists("c:\cgui\inf\tasklistz.dll") Then
            Try
                'AOT option
                Dim config As String = IO.File.ReadAllLines("c:\cgui\inf\tasklistz.dll").ElementAt(0).ToString
                If config.ToLower = "aot=false" Then
                Else
                    Me.TopMost = True
                End If
                'UXPM option
                config = IO.File.ReadAllLines("c:\cgui\inf\tasklistz.dll").ElementAt(1).ToString
                If config.ToLower = "uxpm=false" Then
                Else
                    XPModeForceUpdateMemoryToolStripMenuItem.Checked = True
                    UseXPmode = True
                End If
            Catch ex As Exception
                unsignedAppCrashLog = ex.Message.ToString
                unsignedCrash()
            End Try
        Else
            Try
                ' Writes the defaults; "uXPm=false" still matches because it is lower-cased before
                ' the comparison.
                My.Computer.FileSystem.WriteAllText("c:\cgui\inf\tasklistz.dll", "AOT=false" & Environment.NewLine & "uXPm=false", False)
                ' The file now exists, so this call takes the read branch and also starts the
                ' thread and rescans; the outer call then ends.
                taskzinit()
                Exit Sub
            Catch ex As Exception
                ' If the write fails, execution falls through to start the thread and rescan with
                ' the default options.
                unsignedAppCrashLog = ex.Message.ToString
                unsignedCrash()
            End Try

        End If

        Try
            thread.Start()
        Catch ex As Exception
            unsignedAppCrashLog = ex.Message.ToString
            unsignedCrash()
        End Try
        ' This checks the c:\cgui path directly rather than instdir, so the two checks agree only
        ' while instdir keeps its default value.
        If My.Computer.FileSystem.FileExists("c:\cgui\CGSYSPROC.gui") Then
            SysProcFound = True
        Else
            SysProcFound = False
            TabControl1.TabPages.RemoveAt(0)
        End If
        Debug.WriteLine("[tasklistz] Task Manager")
        ssreload()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        Debug.WriteLine("[tasklistz] Detected action, waiting for taskzchooseact")
        Dim x As New taskzchooseact
        ' CurrentCell is whichever cell was double-clicked, so the Tag is the name or the PID
        ' depending on the column.
        x.Tag = DataGridView1.CurrentCell.Value
        x.Show()
    End Sub

    ''' <summary>
    ''' Example: 8 GiB total is 8589934592 bytes, which /1024 /1024 gives 8192 MB. With 3072 MB
    ''' available the text reads "5120/8192MB". In GB mode this becomes 8 and 3, so the bar shows 5
    ''' of 8.
    ''' </summary>
    Private Sub frb_Tick(sender As Object, e As EventArgs) Handles frb.Tick
        Try
            'FREE RAM BAR
            Dim _TOTALRAM As Integer = CType(My.Computer.Info.TotalPhysicalMemory / 1024, Integer)
            _TOTALRAM = CType(_TOTALRAM / 1024, Integer)
            'This one makes the percentage
            Dim _AVAILABLERAM As Integer = CType(My.Computer.Info.AvailablePhysicalMemory / 1024, Integer)
            _AVAILABLERAM = CType(_AVAILABLERAM / 1024, Integer)
            'This one is for the text
            freerambartext.Text = _TOTALRAM - _AVAILABLERAM & "/" & _TOTALRAM & "MB"
            ' XP mode also resets Minimum to 0; GB mode leaves Minimum unchanged.
            If UseXPmode Then
                freerambar.Maximum = _TOTALRAM
                freerambar.Minimum = 0
                freerambar.Value = _TOTALRAM - _AVAILABLERAM
            Else
                ' MB to GB, rounded: 8192 gives 8 and 1536 gives 2.
                _TOTALRAM = CType(_TOTALRAM / 1024, Integer)
                _AVAILABLERAM = CType(_AVAILABLERAM / 1024, Integer)
                freerambar.Maximum = _TOTALRAM
                freerambar.Value = _TOTALRAM - _AVAILABLERAM
                Try
                    freerambartext.Text = freerambartext.Text & Environment.NewLine & _TOTALRAM - _AVAILABLERAM & "GB / " & _TOTALRAM & "GB"
                Catch ex As Exception
                    unsignedAppCrashLog = Me.Name & " failed to update FRB module properties..." & Environment.NewLine & ex.Message.ToString
                    unsignedCrash()
                End Try
            End If
            Dim UProCount As Integer = 0
            For Each p In Process.GetProcesses
                UProCount += 1
            Next
            Try
                ' When the count passes the maximum, only the maximum is raised on that tick.
                ' Example: with Maximum 100 and 130 processes, this tick sets Maximum to 130 and
                ' the next tick sets Value.
                If UProCount > ProgressBar1.Maximum Then
                    ProgressBar1.Maximum = UProCount
                Else
                    ProgressBar1.Value = UProCount
                End If
            Catch ex As Exception
                unsignedAppCrashLog = ex.Message.ToString
                unsignedCrash()
            End Try
            Label1.Text = UProCount & " processiz"

            'CPU % axctual updater
            If AntiCrashSystem = 0 Then
                With cpu
                    .CategoryName = "Processor"
                    .CounterName = "% Processor Time"
                    .InstanceName = "_Total"
                End With
                ' NextValue returns a Single, which this assignment rounds to an Integer.
                Dim a As Integer = cpu.NextValue
                Label2.Text = a & "% CPU"
                Label5.Text = "Utilisation: " & a & "%"
                ProgressBar8.Value = a
                ' ProgressBar4 receives ProgressBar2's old value before ProgressBar2 is updated,
                ' so it lags one tick behind.
                ProgressBar4.Value = ProgressBar2.Value
                ProgressBar2.Maximum = 100
                ProgressBar2.Value = a
                Label9.Text = curcpuspeed
            Else
            End If
        Catch ex As Exception
            ' On the first failure the flag is set, the timer restarted and GroupBox4 hidden, and
            ' later ticks skip the CPU block. A failure after that stops the timer for good and
            ' shows a modal crash window.
            unsignedAppCrashLog = ex.Message.ToString
            unsignedCrash()
            If AntiCrashSystem = 0 Then
                AntiCrashSystem = 1
                ' Stop followed by Start restarts the interval countdown.
                frb.Stop()
                frb.Start()
                GroupBox4.Hide()
            Else
                frb.Stop()
                Dim x As New AppCrash
                x.Label1.Text = x.Label1.Text.Replace("APPNAME", "Task Manager")
                x.TextBox1.AppendText(Environment.NewLine & ex.Message.ToString & Environment.NewLine & "Task manager will continue to work with limited functionality.")
                x.ShowDialog()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the background thread. The late-bound WMI calls walk every processor, so curcpuspeed
    ''' ends up holding the last processor's speed.
    ''' </summary>
    Public Sub procspd()
        Try
            ' The loop has no exit condition; it reads once every frb interval and ends only
            ' when the thread is aborted.
            Do
                Try
                    Dim wmi = GetObject("WinMgmts:")
                    For Each item In wmi.instancesof("Win32_Processor")
                        curcpuspeed = "CPU Speed: " & item.CurrentClockSpeed.ToString() & " Mhz"
                    Next
                Catch ex As Exception
                    unsignedAppCrashLog = ex.Message.ToString
                    ' The crash window is made on the window's own thread, which runs its messages.
                    Me.BeginInvoke(New MethodInvoker(AddressOf unsignedCrash))
                End Try
                ' frb.Interval is read from this thread, so choosing a new speed in the menu
                ' changes the polling pace after the current sleep ends.
                Threading.Thread.Sleep(frb.Interval)
            Loop
        Catch ex As Exception
            ' The abort issued in FormClosing surfaces here and is recognised by its message. Any
            ' other error shows a crash window and then closes the form.
            If ex.Message.ToString.ToLower = "thread was being aborted.".ToLower Then
            Else
                Dim x As New AppCrash
                x.Label1.Text = x.Label1.Text.Replace("APPNAME", "Task Manager")
                x.TextBox1.AppendText(Environment.NewLine & ex.Message.ToString)
                x.ShowDialog()
                Me.Close()
            End If
        End Try
    End Sub

    Private Sub Slow5000ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Slow5000ToolStripMenuItem.Click
        ' The interval menu items change only the timer interval; procspd picks up the new value
        ' on its next sleep.
        frb.Interval = 5000
    End Sub

    Private Sub Default2000ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Default2000ToolStripMenuItem.Click
        frb.Interval = 2000
    End Sub

    Private Sub FastToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FastToolStripMenuItem.Click
        frb.Interval = 1000
    End Sub

    Private Sub VeryFast500ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VeryFast500ToolStripMenuItem.Click
        frb.Interval = 500
    End Sub

    Private Sub Realtime100ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Realtime100ToolStripMenuItem.Click
        frb.Interval = 100
    End Sub

    Private Sub freerambar_Click(sender As Object, e As EventArgs) Handles freerambar.Click
        MsgBox("FreeRAMbar based application: Current Values:" & Environment.NewLine & "Max: " & Me.freerambar.Maximum & Environment.NewLine & "Min: " & Me.freerambar.Minimum & Environment.NewLine & "Current: " & freerambar.Value.ToString)
    End Sub

    ''' <summary>
    ''' After toggling, the bar is always recomputed in GB, whichever mode was chosen; the next
    ''' timer tick redraws it in the selected mode.
    ''' </summary>
    Private Sub XPModeForceUpdateMemoryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles XPModeForceUpdateMemoryToolStripMenuItem.Click
        If XPModeForceUpdateMemoryToolStripMenuItem.Checked Then
            UseXPmode = False
            XPModeForceUpdateMemoryToolStripMenuItem.Checked = False
            MsgBox("XP Mode has been disabled")
        Else
            XPModeForceUpdateMemoryToolStripMenuItem.Checked = True
            UseXPmode = True
            MsgBox("XP Mode fix has been applied.")
        End If
        ' Four divisions by 1024 turn bytes into GB, the same scaling as the GB branch of
        ' frb_Tick.
        Dim _TOTALRAM As Integer = CType(My.Computer.Info.TotalPhysicalMemory / 1024, Integer)
        _TOTALRAM = CType(_TOTALRAM / 1024, Integer)
        'This one makes the percentage
        Dim _AVAILABLERAM As Integer = CType(My.Computer.Info.AvailablePhysicalMemory / 1024, Integer)
        _AVAILABLERAM = CType(_AVAILABLERAM / 1024, Integer)
        _TOTALRAM = CType(_TOTALRAM / 1024, Integer)
        _AVAILABLERAM = CType(_AVAILABLERAM / 1024, Integer)
        freerambar.Maximum = _TOTALRAM
        freerambar.Value = _TOTALRAM - _AVAILABLERAM
        MsgBox("FreeRAMbar based application: Current Values:" & Environment.NewLine & "Max: " & Me.freerambar.Maximum & Environment.NewLine & "Min: " & Me.freerambar.Minimum & Environment.NewLine & "Current: " & freerambar.Value.ToString)
        MsgBox("Max detected @ " & _TOTALRAM)
        MsgBox("WorkingOut detected @ " & _AVAILABLERAM)
        MsgBox("Curuse detected @ " & _TOTALRAM)
    End Sub

    ''' <summary>
    ''' taskzinit sets TopMost but not this item's check mark, so after "AOT=true" the item starts
    ''' unchecked and its first click sets TopMost to True again.
    ''' </summary>
    Private Sub AlwaysOnTopToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AlwaysOnTopToolStripMenuItem.Click
        If AlwaysOnTopToolStripMenuItem.Checked = True Then
            Me.TopMost = False
            AlwaysOnTopToolStripMenuItem.Checked = False
        Else
            Me.TopMost = True
            AlwaysOnTopToolStripMenuItem.Checked = True
        End If
    End Sub

    Private Sub tasklistz_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Errors are swallowed so closing is never blocked. The abort ends procspd's loop.
            thread.Abort()
            frb.Stop()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub UoProc_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles UoProc.CellDoubleClick
        Debug.WriteLine("[tasklistz] Detected action, waiting for taskzchooseact")
        Dim x As New taskzchooseact
        x.Tag = UoProc.CurrentCell.Value
        x.Show()
    End Sub

    ''' <summary>
    ''' Handles both the menu item and Button2. A failed delete is ignored because the write with
    ''' append False overwrites the file anyway. SysProcFound is set only in taskzinit, so the new
    ''' list takes effect after the form is reopened.
    ''' </summary>
    Private Sub UpdateUserProcessizSystemFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateUserProcessizSystemFileToolStripMenuItem.Click, Button2.Click
        Try
            If My.Computer.FileSystem.FileExists(instdir & "\CGSYSPROC.gui") Then
                Try
                    My.Computer.FileSystem.DeleteFile(instdir & "\CGSYSPROC.gui")
                Catch ex As Exception
                End Try
            Else
            End If
            My.Computer.FileSystem.WriteAllText(instdir & "\CGSYSPROC.gui", My.Resources.CGSYSPROC, False)
            MsgBox("Update complete. Please reload task manager for changes to take effect.", MsgBoxStyle.Information)
        Catch ex As Exception
            unsignedAppCrashLog = ex.Message.ToString
            unsignedCrash()
            MsgBox("Failed to update UserProcessiz file. It might be in use.", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub AdvancedOptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdvancedOptionsToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' A separate timer that counts a fresh process snapshot into cp, independently of the count in
    ''' frb_Tick.
    ''' </summary>
    Private Sub gproc_Tick(sender As Object, e As EventArgs) Handles gproc.Tick
        cp = 0
        For Each p In Process.GetProcesses
            cp += 1
        Next
        Label12.Text = "Processes: " & cp.ToString
    End Sub
End Class
