''' <summary>
''' Tests that drive the manager form in-process and check its lists, info boxes and folders on
''' disk. Each test starts with Lay for a fresh first-run layout, then opens the form. It finds
''' controls by name and sets list selections or raises their protected click handlers. Config
''' writes a mod.config.json into a mod's folder, Info reads back the four info boxes, and Items
''' sorts a list so that display order never matters. All tests share the output folder, so they
''' must run one at a time.
''' </summary>
Public Class ModTests
    Private Shared Sub Config(folder As String, name As String, json As String)
        Directory.CreateDirectory(Path.Combine(folder, name))
        File.WriteAllText(Path.Combine(folder, name, "mod.config.json"), json)
    End Sub

    ''' <summary>
    ''' The order is name, author, description, version, and the array assertions in the tests
    ''' depend on it.
    ''' </summary>
    Private Shared Function Info(form As Form) As String()
        Return {"infoModName", "infoModAuthor", "infoModDescription", "infoModVersion"}.Select(Function(box) Find(Of RichTextBox)(form, box).Text).ToArray()
    End Function

    <Fact>
    Sub ListsShowTheModsAndStoredModsFolders()
        ' Lay removes the whole user folder, so managed-mods can only exist after this point if
        ' opening the form creates it.
        Lay("A", "B")
        Dim stored = Path.Combine(Folder, "user", "managed-mods")
        Using form = Open()
            Assert.Equal({"A", "B"}, Items(Find(Of ListBox)(form, "listActiveMods")))
            Assert.Empty(Items(Find(Of ListBox)(form, "listInactiveMods")))
            Assert.True(Directory.Exists(stored))
        End Using
        ' This folder is added while no form is open, so the second form can only list it by
        ' reading managed-mods when it opens.
        Directory.CreateDirectory(Path.Combine(stored, "C"))
        Using form = Open()
            Assert.Equal({"C"}, Items(Find(Of ListBox)(form, "listInactiveMods")))
        End Using
    End Sub

    <Fact>
    Sub SelectingAModInEitherListShowsItsConfig()
        Lay("NoConfig")
        Dim mods = Path.Combine(Folder, "user", "mods")
        ' Full sets all four keys, Partial leaves out author, Broken is not valid JSON, and
        ' NoConfig has no file at all.
        Config(mods, "Full", "{""name"": ""Full Mod"", ""author"": ""Ann"", ""description"": ""Does all"", ""version"": ""1.2""}")
        Config(mods, "Partial", "{""name"": ""Partial Mod"", ""description"": ""No author"", ""version"": ""0.1""}")
        Config(Path.Combine(Folder, "user", "managed-mods"), "Broken", "not json")
        Using form = Open()
            Dim active = Find(Of ListBox)(form, "listActiveMods"), inactive = Find(Of ListBox)(form, "listInactiveMods")
            active.SelectedItem = "Full"
            Assert.Equal({"Full Mod", "Ann", "Does all", "1.2"}, Info(form))

            ' Broken is in managed-mods, so selecting it must clear the active selection. Invalid
            ' JSON then shows the same message as a missing file.
            inactive.SelectedItem = "Broken"
            Assert.Equal("Broken", inactive.SelectedItem)
            Assert.Null(active.SelectedItem)
            Assert.All(Info(form), Sub(text) Assert.Equal("No config file detected", text))

            ' A key that is missing, like author here, shows "None specified", while the keys that
            ' are present still show their values.
            active.SelectedItem = "Partial"
            Assert.Equal("Partial", active.SelectedItem)
            Assert.Null(inactive.SelectedItem)
            Assert.Equal({"Partial Mod", "None specified", "No author", "0.1"}, Info(form))

            active.SelectedItem = "NoConfig"
            Assert.All(Info(form), Sub(text) Assert.Equal("No config file detected", text))
        End Using
    End Sub

    <Fact>
    Sub TransferMovesTheSelectedModBothWays()
        Lay()
        Dim mods = Path.Combine(Folder, "user", "mods"), stored = Path.Combine(Folder, "user", "managed-mods")
        ' The config holds only a name; it is used to check that the file moves with its folder.
        Config(mods, "Moved", "{""name"": ""Moved Mod""}")
        Using form = Open()
            Dim active = Find(Of ListBox)(form, "listActiveMods"), inactive = Find(Of ListBox)(form, "listInactiveMods")
            Dim transfer = Find(Of AEButton)(form, "btnTransferMod")

            active.SelectedItem = "Moved"
            ' The click moves the selected mod's folder from mods to managed-mods, and both lists
            ' are rebuilt.
            Raise(transfer, "OnClick", EventArgs.Empty)
            Assert.True(File.Exists(Path.Combine(stored, "Moved", "mod.config.json")))
            Assert.False(Directory.Exists(Path.Combine(mods, "Moved")))
            Assert.Empty(Items(active))
            Assert.Equal({"Moved"}, Items(inactive))
            ' After a transfer, every info box is cleared instead of still showing the moved mod's
            ' config.
            Assert.All(Info(form), Sub(text) Assert.Equal("", text))

            inactive.SelectedItem = "Moved"
            Raise(transfer, "OnClick", EventArgs.Empty)
            Assert.True(File.Exists(Path.Combine(mods, "Moved", "mod.config.json")))
            Assert.False(Directory.Exists(Path.Combine(stored, "Moved")))
            Assert.Equal({"Moved"}, Items(active))
            Assert.Empty(Items(inactive))
            Assert.All(Info(form), Sub(text) Assert.Equal("", text))
        End Using
    End Sub

    <Fact>
    Sub ButtonAndViewingLabelOpenTheModsFolderInExplorer()
        Lay("Shown")
        Using form = Open()
            For Each control In {"btnOpenModsFolder", "lblViewingServer"}
                ' ExplorerOutput sends stdout to a file and waits until the mod name appears,
                ' since the explorer the click starts writes there.
                Dim output = ExplorerOutput(Sub() Raise(Find(Of AEButton)(form, control), "OnClick", EventArgs.Empty), "Shown")
                ' The expected output is two lines: the mods folder path with forward slashes,
                ' then the name of the one mod folder inside it.
                Assert.Equal({$"{Folder}/user/mods", "Shown"}, output.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries))
            Next
        End Using
    End Sub

    <Fact>
    Sub ClickingAnInfoBoxMovesTheFocusToTheLogo()
        Lay()
        Using form = Open()
            For Each box In {"infoModName", "infoModAuthor", "infoModDescription", "infoModVersion"}
                Dim control = Find(Of RichTextBox)(form, box)
                ' Giving the box focus first shows that the click, not the starting state, is what
                ' moves the focus to the logo.
                control.Select()
                Assert.Same(control, form.ActiveControl)
                Raise(control, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
                Assert.Same(Find(Of PictureBox)(form, "logo"), form.ActiveControl)
            Next
        End Using
    End Sub
End Class
