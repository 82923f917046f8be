<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class BootTests

    <Fact>
    Public Sub BootBuildsTheFileSystemAndAppliesThePolicies()
        Using folder As New WorkFolder()
            Dim main = folder.StartMainWindow()

            For Each name In {"c:\cgui", "c:\cgui\aps", "c:\cgui\events", "c:\cgui\inf", "c:\cgui\inst", "c:\cgui\programs", "c:\cgui\autostart\"}
                Assert.True(Directory.Exists(name), name)
            Next
            For Each part In {"bstrap", "f1", "OnlineUpdates", "tasklistz", "coresettings", "themeEngine", "MyCloudLillith", "CLPEnterprise", "AutomaticUpdates"}
                Assert.True(Directory.Exists("c:\cgui\programs\" & part), part)
            Next
            Assert.Equal("DisableChecker=false", File.ReadAllText("c:\cgui\programs\AutomaticUpdates\policy.cgui"))
            Assert.Equal({"setup.exe", "uninst.exe"}, File.ReadAllLines("c:\cgui\inf\cat.inf"))
            Assert.Equal("1", File.ReadAllText("C:\cgui\inf\f1ops.dll"))
            Assert.Equal("SC", CoreGUI.My.MyProject.Forms.bstrap.POSTCODE.Text)
            Assert.True(main.disableIE)
            Assert.False(main.CoreNetToolStripMenuItem.Available)
            Assert.False(main.InternetExplorerToolStripMenuItem.Available)
        End Using
    End Sub
End Class
