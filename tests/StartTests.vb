Imports System.Threading

Public Class StartTests
    <Fact>
    Sub ProgramStartShowsTheFormWhichWritesTheDefaultConfig()
        Lay("SampleMod")
        ' Starting the built program as a separate mono process runs its real entry point instead
        ' of creating the form in-process.
        Using program = Process.Start(New ProcessStartInfo("mono", $"""{Path.Combine(Folder, "AE-ModManager.exe")}""") With {.UseShellExecute = False})
            Dim log = Path.Combine(Folder, "modmanager.log")
            Dim deadline = Date.Now.AddSeconds(60)
            ' Polls for up to 60 seconds, every 200 ms, until the log holds the startup entry the
            ' form writes when it opens.
            Do Until (File.Exists(log) AndAlso File.ReadAllText(log).Contains("Opened by user")) OrElse Date.Now > deadline
                Thread.Sleep(200)
            Loop
            ' The running state is read before Kill, so a process that already exited fails the
            ' test, and Kill still runs either way.
            Dim running = Not program.HasExited
            program.Kill()
            Assert.True(running)
        End Using
        ' With no config.txt at start, the form writes this exact default with CRLF line breaks:
        ' server path None and download disabled.
        Assert.Equal("AE-ModManager by lanretec" & vbCrLf & vbCrLf & "Server Path:" & vbCrLf & "None" & vbCrLf & vbCrLf & vbCrLf & "Enable Download:" & vbCrLf & "False",
                     File.ReadAllText(Path.Combine(Folder, "config.txt")))
    End Sub

    <Fact>
    Sub WithoutUserFolderItSaysSoAndExits()
        Lay()
        Directory.Delete(Path.Combine(Folder, "user"), True)
        Dim shown As Form = Nothing
        ' The notice about the missing user folder keeps Open from returning until it closes.
        ' During that wait the timer ticks every 200 ms and closes the first open form that is not
        ' a manager form.
        Using timer As New Windows.Forms.Timer With {.Interval = 200, .Enabled = True}
            AddHandler timer.Tick, Sub()
                                       shown = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) TypeOf f IsNot managerform)
                                       If shown IsNot Nothing Then timer.Stop() : shown.Close()
                                   End Sub
            Using form = Open()
                Assert.NotNull(shown)
                ' The manager form is not visible once Open returns, and no config.txt is written
                ' on this path.
                Assert.False(form.Visible)
            End Using
        End Using
        Assert.False(File.Exists(Path.Combine(Folder, "config.txt")))
    End Sub

    <Fact>
    Sub ServerPathNoneManagesTheModsBesideTheProgramAndAFolderThatFolders()
        Lay("Here")
        ' The uppercase "NONE" still means the mods beside the program, and the window title stays
        ' empty. The lines for Enable Download may be left out.
        File.WriteAllText(Path.Combine(Folder, "config.txt"), "Server Path:" & vbCrLf & "NONE")
        Using form = Open()
            Assert.Equal({"Here"}, Items(Find(Of ListBox)(form, "listActiveMods")))
            Assert.Equal("", form.Text)
        End Using

        Dim other = Path.Combine(Folder, "user", "other")
        Directory.CreateDirectory(Path.Combine(other, "user", "mods", "There"))
        ' For a real server path, the mods come from that folder's user\mods, managed-mods is
        ' created beside them, and the title names the path.
        File.WriteAllText(Path.Combine(Folder, "config.txt"), "Server Path:" & vbCrLf & other)
        Using form = Open()
            Assert.Equal({"There"}, Items(Find(Of ListBox)(form, "listActiveMods")))
            Assert.True(Directory.Exists(Path.Combine(other, "user", "managed-mods")))
            Assert.Equal($"Server: {other}", form.Text)
        End Using
    End Sub

    <Fact>
    Sub EnableDownloadTrueShowsTheDownloadButtonAndAnythingElseHidesIt()
        Lay()
        ' Only the exact text "True" shows the download button; "False" hides it.
        For Each value In {"True", "False"}
            File.WriteAllText(Path.Combine(Folder, "config.txt"), "Server Path:" & vbCrLf & "None" & vbCrLf & "Enable Download:" & vbCrLf & value)
            Using form = Open()
                Assert.Equal(value = "True", Find(Of AEButton)(form, "btnDownloadMod").Visible)
            End Using
        Next
    End Sub

    <Fact>
    Sub EachStartIsLoggedAndLogActionAddsTimedEntries()
        Lay()
        Dim log = Path.Combine(Folder, "modmanager.log")
        ' The first form is only opened and disposed. After the second opens, the log has one
        ' header line and two startup entries, so each start appends to the same log.
        Open().Dispose()
        Using form = Open()
            Dim lines = File.ReadAllLines(log)
            Assert.Equal("AE-MODMANAGER BY LANRETEC", lines(0))
            Assert.Equal(3, lines.Length)
            ' Each entry uses a 12-hour time with AM or PM in brackets, followed by the [APP] tag.
            Assert.All(lines.Skip(1), Sub(line) Assert.Matches("^\[\d\d:\d\d:\d\d [AP]M\]\[APP\] Opened by user$", line))

            ' Once the log is deleted, LogAction does not write the header again, and its entries
            ' have a single space and no [APP] tag.
            File.Delete(log)
            form.LogAction("first")
            form.LogAction("second")
            lines = File.ReadAllLines(log)
            Assert.Equal(2, lines.Length)
            Assert.Matches("^\[\d\d:\d\d:\d\d [AP]M\] first$", lines(0))
            Assert.Matches("^\[\d\d:\d\d:\d\d [AP]M\] second$", lines(1))
        End Using
    End Sub

    <Fact>
    Sub StartDeletesTheBuildFilesBesideTheProgram()
        Lay()
        Dim files = {"AE-ModManager.exe.config", "AE-ModManager.pdb", "AE-ModManager.xml", "Newtonsoft.Json.xml"}.Select(Function(name) Path.Combine(Folder, name))
        For Each file In files
            IO.File.WriteAllText(file, "")
        Next
        ' Opening and disposing the form is enough to delete these four files.
        Open().Dispose()
        Assert.All(files, Sub(file) Assert.False(IO.File.Exists(file)))
    End Sub

    <Fact>
    Sub MissingModsFolderShowsTheWarningAndClearsTheTitle()
        Lay()
        Dim other = Path.Combine(Folder, "user", "other")
        ' Lay creates user but not user\other, so the configured server has no mods folder.
        File.WriteAllText(Path.Combine(Folder, "config.txt"), "Server Path:" & vbCrLf & other)
        Using form = Open()
            Assert.True(Find(Of Panel)(form, "panelFolderNotFound").Visible)
            Assert.False(Find(Of Panel)(form, "panelNormal").Visible)
            ' The warning starts with the server path joined with backslashes, and the window
            ' title stays empty.
            Assert.StartsWith($"{other}\user\mods was not found!", Find(Of AEInfoButton)(form, "btnAEWarning").Text)
            Assert.Equal("", form.Text)
        End Using
    End Sub
End Class
