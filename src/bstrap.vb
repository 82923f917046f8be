''' <summary>
''' Runs a one-shot startup sequence when the form is shown, then closes the form. If the process
''' runs from the system logonui.exe path, it hides, writes a marker file, launches
''' c:\cgui\logonui.exe unless a CoreGUI process exists, stops several Form1 timers and starts
''' Form1.LuiHandler. Otherwise it probes the network, builds the c:\cgui directory tree and seed
''' files, sets Form1's IE flag and menu items from whether iexplore.exe exists, and launches the
''' one recognised autostart program. Progress goes through inc (progress bar), pc (short code
''' label) and cs (status label), and pc and cs also append each message to bstrap.cgui in the temp
''' folder.
''' </summary>
Public Class bstrap

    ' Start Spec
    Public Sub inc(Optional ByVal amount As Integer = 1)
        ProgressBar1.Increment(amount)
        ' The whole sequence runs synchronously on the UI thread inside bstrap_Shown, so pumping
        ' messages here is what lets the bar, the labels and Timer1's ticks repaint between steps;
        ' without it nothing would redraw until the handler returns.
        Application.DoEvents()
    End Sub

    Public Sub pc(Optional ByVal stat As String = "NR")
        POSTCODE.Text = stat
        Debug.WriteLine("[bstrap] [PC] " & stat)
        Try
            ' Appends, with the newline placed before the message, so the log file grows across
            ' runs. Write failures are swallowed so logging can never abort startup.
            My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.SpecialDirectories.Temp & "\bstrap.cgui", (Environment.NewLine & "[bstrap] [PC] " & stat), True)
        Catch ex As Exception

        End Try

    End Sub

    Public Sub cs(Optional ByVal op As String = ". . .")
        curstat.Text = op
        Debug.WriteLine("[bstrap] [cs] " & op)
        Try
            My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.SpecialDirectories.Temp & "\bstrap.cgui", (Environment.NewLine & "[bstrap] [cs] " & op), True)
        Catch ex As Exception

        End Try
    End Sub


    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Tag serves as a counter that cycles 1, 2, 3, 4 and then resets to 0, so the label shows
        ' one, two, three and then two dots before starting over. Ticks are only delivered during
        ' the DoEvents calls in inc.
        Timer1.Tag = Timer1.Tag + 1
        If Timer1.Tag = 1 Then
            Label1.Text = "Starting CoreGUI."
            Exit Sub
        End If
        If Timer1.Tag = 2 Then
            Label1.Text = "Starting CoreGUI.."
            Exit Sub
        End If
        If Timer1.Tag = 3 Then
            Label1.Text = "Starting CoreGUI..."
            Exit Sub
        End If
        If Timer1.Tag = 4 Then
            Label1.Text = "Starting CoreGUI.."
            Timer1.Tag = 0
            Exit Sub
        End If

    End Sub

    Private Sub bstrap_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        cs("[bstrap] bstrap start time: " & DateTime.Now)
        Debug.WriteLine("[bstrap] bstrap start time: " & DateTime.Now)
        ' Star Policy Picker.
        cs("Applying policies now...")
        ' Policy one: If LUI Version
        Debug.WriteLine("[bstrap] Checking if LUI version...")
        cs("[bstrap] Checking if LUI version...")
        ' Both sides are lower-cased, so the match ignores case but must otherwise be this exact
        ' path. Any other location of the executable takes the normal boot branch.
        If Application.ExecutablePath.ToString.ToLower = "c:\windows\system32\logonui.exe".ToLower Then
            ' LUI TRUE
            Me.Opacity = 0.01

            ' Writ ethat acey dll, sinces ur are here.
            Try
                ' Overwrites the file with "true". A failure is ignored and does not stop the
                ' handover below.
                My.Computer.FileSystem.WriteAllText("c:\cgui\acey.dll", "true", False)
            Catch ex As Exception

            End Try

            ' Important check to prevent multiload.
            Dim running = Process.GetProcessesByName("CoreGUI")
            ' The empty Then branch means the launch happens only when no process named CoreGUI
            ' exists, which prevents a second instance.
            If running.Count > 0 Then
            Else
                Try
                    Process.Start("c:\cgui\logonui.exe")
                Catch ex As Exception
                    ' The log text must be set before unsignedCrash is called, which is the order
                    ' kept at every crash site in this file.
                    Form1.unsignedAppCrashLog = ex.Message.ToString
                    Form1.unsignedCrash()
                End Try
            End If

            ' Hides both forms and stops Form1's periodic checkers before LuiHandler starts, so
            ' only the handler keeps running in this mode.
            Me.Hide()
            Form1.Hide()
            Form1.crtimer.Stop()
            Form1.netchecker.Stop()
            Form1.procCheck.Stop()
            Form1.freerambar.Stop()
            Form1.resChecker.Stop()

            Form1.LuiHandler.Start()

        Else

            ' Start Timer
            Timer1.Start()

            ' Bootinit
            pc("BI")
            ' The increments in this branch sum to 75 (six steps of 5 and three of 15). Changing
            ' one shifts where the bar ends.
            inc(5)

            ' Net INIT
            pc("NI")
            inc(5)
            Debug.WriteLine("[bstrap] Network Init")
            Try
                cs("Checking network connectivity...")
                ' There are three outcomes: no network, network without a successful ping, or
                ' internet. If Ping throws, for example when the name cannot be resolved, control
                ' skips pc("ND") and records "NF" instead, leaving curnet unchanged.
                If My.Computer.Network.IsAvailable = True Then
                    cs("Checking internet connectivity...")
                    If My.Computer.Network.Ping("www.google.com") = True Then
                        cs("Connected to the internet...")
                        ' Connected to the internet.
                        Form1.curnet.Text = "Internet"
                        Form1.curnet.Image = My.Resources.GoodNetworkConnection
                    Else
                        Form1.curnet.Text = "Connected, No Internet"
                        Form1.curnet.Image = My.Resources.LocalNetworkConnection
                    End If
                Else

                    ' Not connected
                    Form1.curnet.Text = "Not Connected"
                    Form1.curnet.Image = My.Resources.NoNetworkAdapter

                End If
                pc("ND")
            Catch ex As Exception
                ' Net Failed TO PRPERLY INIT.
                pc("NF")
            End Try
            Debug.WriteLine("[bstrap] Network init complete.")
            inc(5)

            ' FS INIT
            pc("FI")
            cs("Initialising file system...")

            inc(5)

            initFS()

            inc(5)

            pc("FD")
            cs("Initialising file system...done!")

            pc("CC")
            inc(5)

            cs("Checking applications for compatibility problems...")

            ' Handle / policy enfocrement

            ' Key Policies: IE, CMD
            Dim ieb = "C:\Program Files\Internet Explorer"
            ' Only this fixed path is checked. A missing file sets disableIE and hides both
            ' IE-related menu items.
            If My.Computer.FileSystem.FileExists(ieb & "\iexplore.exe") Then
                Form1.disableIE = False
                pc("CP")
            Else
                ' IE UNINST
                Form1.disableIE = True
                Form1.CoreNetToolStripMenuItem.Visible = False
                Form1.InternetExplorerToolStripMenuItem.Visible = False
                pc("CF")
            End If
            ' End Policy Watcher.


            ' Start actual boot
            inc(15)
            pc("SU")

            inc(15)
            ' Check for startup apps etc.

            If My.Computer.FileSystem.DirectoryExists("c:\cgui\autostart\") = True Then

                For Each f As String In My.Computer.FileSystem.GetFiles("c:\cgui\autostart\")
                    ' Start app at f.
                    Try
                        ' This is an exact, case-sensitive string comparison against a single
                        ' path. Every other file in the folder falls into the empty Else and is
                        ' never started.
                        If f.ToString = "c:\cgui\autostart\cguiwp32.exe" Then
                            ' Verified system app, CHECK IF MULTI.
                            Dim onlyone = Process.GetProcessesByName("cguiwp32")
                            If onlyone.Count > 0 Then
                                ' Already running, no multiruns.
                            Else
                                ' The program is deliberately skipped while a debugger is
                                ' attached. It is started only when no cguiwp32 process is already
                                ' running.
                                If Debugger.IsAttached Then
                                Else
                                    Process.Start(f)
                                End If

                            End If
                        Else

                        End If
                    Catch ex As Exception
                        Form1.unsignedAppCrashLog = "An unverified application attempted to start automatically but was denied access." & Environment.NewLine & ex.Message.ToString
                        Form1.unsignedCrash()
                    End Try

                Next

            Else
                Try
                    ' The folder is only created here, so anything placed in it is picked up on a
                    ' later boot.
                    My.Computer.FileSystem.CreateDirectory("c:\cgui\autostart\")
                Catch ex As Exception
                    Form1.unsignedAppCrashLog = "Unable to modify coregui mission critical directores. " & Environment.NewLine & ex.Message.ToString
                    Form1.unsignedCrash()
                End Try
            End If

            pc("SC")
            inc(15)

        End If

        Debug.WriteLine("[bstrap] bstrap end time: " & DateTime.Now)
        ' Finished
        Me.Close()

    End Sub

    Sub initFS()
        ' Standard Regen Code
        Dim upath As String
        Dim cgPath As String = "c:\cgui"
        Dim iCtr As Integer
        Dim cgPrograms As String = "c:\cgui\programs"
        upath = "c:\cgui\programs\"
        ' Each path is checked in turn. A failed creation is reported through cs and the loop
        ' carries on with the rest of the list.
        Dim directories() As String = {cgPath, "c:\cgui\aps", "c:\cgui\events", "c:\cgui\inf", "c:\cgui\inst", cgPrograms, upath + "bstrap", _
                                       upath + "f1", upath + "OnlineUpdates", upath + "tasklistz", upath + "coresettings", upath + "themeEngine", _
                                       upath + "MyCloudLillith", upath + "CLPEnterprise", upath + "AutomaticUpdates"}
        For iCtr = 0 To directories.Length - 1
            cs("Checking " + directories(iCtr).ToString())
            Debug.WriteLine("[bstrap] [initFS] Checking " + directories(iCtr).ToString())
            If My.Computer.FileSystem.DirectoryExists(directories(iCtr)) Then
            Else
                Try
                    My.Computer.FileSystem.CreateDirectory(directories(iCtr))
                Catch ex As Exception
                    cs("Failure updating " + directories(iCtr).ToString())
                End Try
            End If
        Next
        cs("Checking for AUP policy....")
        ' The policy file is written only when absent, so an existing setting is never
        ' overwritten.
        If My.Computer.FileSystem.FileExists(upath & "AutomaticUpdates\policy.cgui") Then
            cs("In place already...")
        Else
            Try
                My.Computer.FileSystem.WriteAllText(upath & "AutomaticUpdates\policy.cgui", "DisableChecker=false", False)
                cs("Not in place, created.")
            Catch ex As Exception
                cs("Failed to create.")
            End Try
        End If

        If My.Computer.FileSystem.DirectoryExists("c:\cgui\inf") Then

            Dim startup As Boolean = False

            If My.Computer.FileSystem.FileExists("C:\cgui\inf\cat.inf") Then
                ' Cat Exists.
            Else
                Try
                    ' The append flag makes no difference here because this only runs when the
                    ' file is missing. The result is a new file holding two lines.
                    My.Computer.FileSystem.WriteAllText("c:\cgui\inf\cat.inf", "setup.exe" & Environment.NewLine & "uninst.exe", True)
                Catch ex As Exception
                    Form1.unsignedAppCrashLog = "IsCatHere encountered an error whilst updating information file, the specific error occurred:" & Environment.NewLine & ex.Message.ToString
                    Form1.unsignedCrash()
                End Try
            End If

        Else
        End If
        ' END Check and create Catalouge.

        ' OOBS
        cs("Checking for F1OPZ to prevent init boot error if OOBS")
        If My.Computer.FileSystem.FileExists("C:\cgui\inf\f1ops.dll") Then
            cs("F1OPZ OOBS Error Passed.")
        Else
            cs("F1OPZ OOBS Error Failed. Attempting to resolve now...")
            Try
                ' This write depends on c:\cgui\inf existing. If creating it failed above, the
                ' write fails and the failure message is shown.
                My.Computer.FileSystem.WriteAllText("C:\cgui\inf\f1ops.dll", "1", False)
                cs("F1OPZ OOBS Error resolved.")
            Catch ex As Exception
                cs("F1OPZ OOBS Error not resolved. Init Crash may appear.")
            End Try
        End If

    End Sub

End Class
