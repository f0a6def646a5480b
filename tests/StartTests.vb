Imports System.Threading

Public Class StartTests
    <Fact>
    Sub ProgramStartShowsTheFormWhichWritesTheDefaultConfig()
        Lay("SampleMod")
        Using program = Process.Start(New ProcessStartInfo("mono", $"""{Path.Combine(Folder, "AE-ModManager.exe")}""") With {.UseShellExecute = False})
            Dim log = Path.Combine(Folder, "modmanager.log")
            Dim deadline = Date.Now.AddSeconds(60)
            Do Until (File.Exists(log) AndAlso File.ReadAllText(log).Contains("Opened by user")) OrElse Date.Now > deadline
                Thread.Sleep(200)
            Loop
            Dim running = Not program.HasExited
            program.Kill()
            Assert.True(running)
        End Using
        Assert.Equal("AE-ModManager by lanretec" & vbCrLf & vbCrLf & "Server Path:" & vbCrLf & "None" & vbCrLf & vbCrLf & vbCrLf & "Enable Download:" & vbCrLf & "False",
                     File.ReadAllText(Path.Combine(Folder, "config.txt")))
    End Sub

    <Fact>
    Sub WithoutUserFolderItSaysSoAndExits()
        Lay()
        Directory.Delete(Path.Combine(Folder, "user"), True)
        Dim shown As Form = Nothing
        Using timer As New Windows.Forms.Timer With {.Interval = 200, .Enabled = True}
            AddHandler timer.Tick, Sub()
                                       shown = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) TypeOf f IsNot managerform)
                                       If shown IsNot Nothing Then timer.Stop() : shown.Close()
                                   End Sub
            Using form = Open()
                Assert.NotNull(shown)
                Assert.False(form.Visible)
            End Using
        End Using
        Assert.False(File.Exists(Path.Combine(Folder, "config.txt")))
    End Sub
End Class
