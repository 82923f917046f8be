<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test starts the main window inside a fresh WorkFolder, so every c:\ path the boot writes
''' lands as a file name under that folder.
''' </summary>
Public Class BootTests

    <Fact>
    Public Sub BootBuildsTheFileSystemAndAppliesThePolicies()
        Using folder As New WorkFolder()
            Dim main = folder.StartMainWindow()

            ' The trailing backslash is part of the checked name, since on Linux a backslash is an
            ' ordinary character in a file name.
            For Each name In {"c:\cgui", "c:\cgui\aps", "c:\cgui\events", "c:\cgui\inf", "c:\cgui\inst", "c:\cgui\programs", "c:\cgui\autostart\"}
                Assert.True(Directory.Exists(name), name)
            Next
            For Each part In {"bstrap", "f1", "OnlineUpdates", "tasklistz", "coresettings", "themeEngine", "MyCloudLillith", "CLPEnterprise", "AutomaticUpdates"}
                Assert.True(Directory.Exists("c:\cgui\programs\" & part), part)
            Next
            Assert.Equal("DisableChecker=false", File.ReadAllText("c:\cgui\programs\AutomaticUpdates\policy.cgui"))
            Assert.Equal({"setup.exe", "uninst.exe"}, File.ReadAllLines("c:\cgui\inf\cat.inf"))
            ' The capital C matters here: names are case-sensitive, so this checks the exact path
            ' that holds the value 1.
            Assert.Equal("1", File.ReadAllText("C:\cgui\inf\f1ops.dll"))
            ' The splash closed itself after the boot, but a form shown with ShowDialog is only
            ' hidden, so its default instance still holds its final POST code and status text.
            Dim splash = CoreGUI.My.MyProject.Forms.bstrap
            Assert.Equal("SC", splash.POSTCODE.Text)
            Assert.Equal("Checking applications for compatibility problems...", splash.curstat.Text)
            Assert.EndsWith("[bstrap] [PC] SC", File.ReadAllText(FileIO.SpecialDirectories.Temp & "\bstrap.cgui"))
            ' No iexplore.exe exists under the work folder, so both Internet Explorer items must
            ' be hidden; Available is read because Visible reports false for any item whose menu
            ' is not open.
            Assert.True(main.disableIE)
            Assert.False(main.CoreNetToolStripMenuItem.Available)
            Assert.False(main.InternetExplorerToolStripMenuItem.Available)
        End Using
    End Sub

    <Fact>
    Public Sub WithInternetExplorerItsMenuItemsStay()
        Using folder As New WorkFolder()
            ' Only the file's presence matters, so it is left empty.
            File.WriteAllText("C:\Program Files\Internet Explorer\iexplore.exe", "")
            Dim main = folder.StartMainWindow()

            Assert.False(main.disableIE)
            Assert.True(main.CoreNetToolStripMenuItem.Available)
            Assert.True(main.InternetExplorerToolStripMenuItem.Available)
        End Using
    End Sub
End Class
