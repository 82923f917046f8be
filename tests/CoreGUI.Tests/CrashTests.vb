''' <summary>
''' Checks how errors reach AppCrash: Form1.unsignedCrash opens it only when appver contains "dev
''' unsigned", with the failing part's name in Tag and the log in TextBox1. Setting appver on the
''' default Form1 before the Task Manager opens picks which case runs.
''' </summary>
Public Class CrashTests

    <Theory>
    <InlineData("1.0 dev unsigned", True)>
    <InlineData("1.0", False)>
    Public Sub AMalformedSettingsFileShowsACrashWindowOnlyInADevUnsignedBuild(ByVal appver As String, ByVal shown As Boolean)
        Using folder As New WorkFolder()
            CoreGUI.My.MyProject.Forms.Form1.appver = appver
            ' Holding only AOT=false, without the uXPm line that a first open writes, this
            ' settings file is the malformed one.
            Dim taskManager = folder.OpenTaskManager("System", "AOT=false")

            ' The log differs from Form1's default text, so the error was recorded in both cases.
            Assert.NotEqual("An error occurred but the exception was not received.", taskManager.unsignedAppCrashLog)
            Dim crash = Application.OpenForms.OfType(Of CoreGUI.AppCrash).SingleOrDefault()
            Assert.Equal(shown, crash IsNot Nothing)
            If shown Then
                Assert.Equal(taskManager.unsignedAppCrashLog, crash.TextBox1.Text)
                ' AppCrash_Load replaced APPNAME in Label1 with Tag, so the label names the part
                ' that failed.
                Assert.StartsWith("tasklistz has encountered an error", crash.Label1.Text)
            End If
        End Using
    End Sub

    <Fact>
    Public Sub MetersFailingTwiceShowTheTaskManagerCrashWindow()
        Using folder As New WorkFolder(), answers As New ModalAnswerer()
            CoreGUI.My.MyProject.Forms.Form1.appver = "1.0 dev unsigned"
            Dim taskManager = folder.OpenTaskManager("System")
            ' Waits until a tick has filled the RAM text, so the meters are running before they
            ' are made to fail.
            Assert.True(WorkFolder.WaitFor(Function() taskManager.freerambartext.Text.Contains("GB")))

            ' The RAM bar's value now falls below its minimum, so each tick fails.
            taskManager.freerambar.Minimum = taskManager.freerambar.Maximum
            ' ModalAnswerer records only visible modal windows, so this also shows that the crash
            ' window opens modally.
            Assert.True(WorkFolder.WaitFor(Function() answers.Seen.OfType(Of CoreGUI.AppCrash).Any()))
            Assert.StartsWith("Task Manager has encountered an error", answers.Seen.OfType(Of CoreGUI.AppCrash).Single().Label1.Text)
            Assert.False(taskManager.GroupBox4.Visible)
        End Using
    End Sub
End Class
