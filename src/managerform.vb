' Lets a user move mod folders between a server's active mods folder and a managed-mods holding
' folder. On load it creates a plain-text config and a log beside the executable if missing, reads
' the config to pick the server root, and fills two list boxes from the subfolders of those two
' folders. Selecting an entry in either list shows that mod's mod.config.json in four info boxes
' and clears the other list's selection, so the transfer button only ever sees one selected mod
' and moves its folder to the opposite side. The modsFolder and storedMods fields are set by the
' load handler and read by every later handler.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.IO

Public Class managerform
    ''' <summary>
    ''' Folder holding the running executable; the config, the log and the default server layout all
    ''' resolve from it.
    ''' </summary>
    Private curDir = My.Application.Info.DirectoryPath
    Private configFile = $"{curDir}\config.txt"
    Private loggingFile = $"{curDir}\modmanager.log"

    ''' <summary>
    ''' Default active-mods and holding folders under the executable's folder; the load handler may
    ''' repoint both at a server path read from the config.
    ''' </summary>
    Dim modsFolder = $"{curDir}\user\mods"
    Dim storedMods = $"{curDir}\user\managed-mods"
    Dim dlLink = "https://downloads.example/releases/2.1.4/all-in-one-v2-2.1.4.rar"

    ''' <summary>
    ''' Appends one line stamped with 12-hour time and AM/PM to the log, creating the file on first
    ''' use; it returns no value.
    ''' </summary>
    Function LogAction(ByVal action As String)
        If Not File.Exists(loggingFile) = True Then
            File.WriteAllText(loggingFile, $"[{DateTime.Now.ToString("hh:mm:ss tt")}] {action}{vbCrLf}")
        Else
            File.AppendAllText(loggingFile, $"[{DateTime.Now.ToString("hh:mm:ss tt")}] {action}{vbCrLf}")
        End If
    End Function
    ''' <summary>
    ''' Wraps the path in double quotes so Explorer treats a folder path with spaces as one
    ''' argument.
    ''' </summary>
    Function openModsFolder(ByVal path As String)
        Process.Start("explorer", $"""{path}""")
    End Function
    Private Sub managerform_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Delete the mod manager exe files in server folder if they exist
        Dim filesToDelete As String() = {$"{curDir}\AE-ModManager.exe.config", $"{curDir}\AE-ModManager.pdb", $"{curDir}\AE-ModManager.xml", $"{curDir}\Newtonsoft.Json.xml"}

        ' Any delete failure ends the loop early and only writes to the console, so later files in
        ' the array stay in place and loading carries on.
        Try
            For Each _file In filesToDelete
                If File.Exists(_file) Then
                    File.Delete(_file)
                End If
            Next
        Catch ex As Exception
            Console.WriteLine("IOFileError: " + ex.Message)
        End Try


        If Not Directory.Exists($"{curDir}\user") And Not Directory.Exists($"{curDir}\user\mods") Then
            MsgBox("Please put me in your Server folder (where Server.exe is)")
            Application.Exit()
        Else
            lblViewingServer.Select()
            Dim settingFileBrand = ""
            Dim settingFileServerPath = ""
            Dim settingFileEnableDownload As String = ""

            ' A fresh config reads back as eight lines: the heading line, a blank, "Server Path:",
            ' "None", two blanks, "Enable Download:", "False"; the parser below depends on each
            ' value sitting on the line after its key.
            If Not File.Exists(configFile) = True Then
                File.WriteAllText(configFile, $"AE-ModManager by lanretec" + vbCrLf + vbCrLf +
                        $"Server Path:{vbCrLf}None{vbCrLf}{vbCrLf}" + vbCrLf +
                        $"Enable Download:{vbCrLf}False")
            End If

            If Not File.Exists(loggingFile) = True Then
                ' A new log starts with a heading line; an existing log only gets the "Opened by
                ' user" entry appended.
                File.WriteAllText(loggingFile, $"AE-MODMANAGER BY LANRETEC{vbCrLf}[{DateTime.Now.ToString("hh:mm:ss tt")}][APP] Opened by user" + vbCrLf)
            Else
                File.AppendAllText(loggingFile, $"[{DateTime.Now.ToString("hh:mm:ss tt")}][APP] Opened by user" + vbCrLf)
            End If

            ' Read configuration file contents
            Dim settingFileLineData() As String = File.ReadAllLines(configFile)

            Try
                For i = 0 To settingFileLineData.Length - 1
                    If settingFileLineData(i).ToLower.Contains(" by ") Then
                        settingFileBrand = settingFileLineData(i)
                    End If

                    If settingFileLineData(i).ToLower.Contains("server path") Then
                        ' The comparison is case-insensitive, so "none" or "NONE" also select the
                        ' executable's own folder.
                        If settingFileLineData(i + 1).ToLower = "none" Then
                            settingFileServerPath = "None specified"
                            lblViewingServer.Text = $"Viewing:{vbCrLf}{curDir}"
                            modsFolder = $"{curDir}\user\mods"
                            storedMods = $"{curDir}\user\managed-mods"
                        Else
                            lblViewingServer.Text = $"Viewing:{vbCrLf}{settingFileLineData(i + 1)}"
                            Me.Text = $"Server: {settingFileLineData(i + 1)}"
                            settingFileServerPath = settingFileLineData(i + 1)
                            ' Any other value is taken as a server root, with user\mods and
                            ' user\managed-mods appended to it.
                            modsFolder = $"{settingFileLineData(i + 1)}\user\mods"
                            storedMods = $"{settingFileLineData(i + 1)}\user\managed-mods"
                        End If
                    End If

                    If settingFileLineData(i).ToLower.Contains("enable download") Then
                        If settingFileLineData(i + 1).ToLower = "true" Then
                            'DL is on
                            btnDownloadMod.Visible = True
                            settingFileEnableDownload = settingFileLineData(i + 2)
                        Else
                            'DL is off
                            settingFileEnableDownload = "Disabled"
                            btnDownloadMod.Visible = False
                        End If
                    End If
                Next
            Catch ex As Exception

            End Try


            ' The holding folder must exist before the unguarded GetDirectories call on it below,
            ' which would throw otherwise; the active folder is guarded by Exists instead.
            If Not Directory.Exists(storedMods) Then
                Directory.CreateDirectory(storedMods)
            Else

            End If

            ' Active Mods
            If Directory.Exists(modsFolder) Then
                ' Only the folder names are listed; the transfer and detail handlers rebuild full
                ' paths by joining them to modsFolder or storedMods.
                For Each dir As String In System.IO.Directory.GetDirectories(modsFolder)
                    Dim dirInf As New System.IO.DirectoryInfo(dir)

                    listActiveMods.Items.Add(dirInf.Name)
                Next
            End If

            ' Inactive Mods
            For Each dir As String In Directory.GetDirectories(storedMods)
                Dim dirInf As New DirectoryInfo(dir)

                listInactiveMods.Items.Add(dirInf.Name)
            Next


            ' Clear contents
            infoModName.Clear()
            infoModDescription.Clear()
            infoModVersion.Clear()
            infoModAuthor.Clear()

            btnDownloadMod.Text = "Download: Disabled"

            ' When the active mods folder is missing, the normal panel is hidden and a warning
            ' naming the expected path is shown in its place.
            If Directory.Exists(modsFolder) Then
                logoTop.Visible = True
                logo.Visible = True
                logoBottom.Visible = True

                panelNormal.Visible = True
                panelFolderNotFound.Visible = False

                btnAEWarning.Visible = False
            Else
                logoTop.Visible = True
                logo.Visible = True
                logoBottom.Visible = True

                panelFolderNotFound.Visible = True
                btnAEWarning.Visible = True

                panelNormal.Visible = False

                btnAEWarning.Text = $"{modsFolder} was not found!{System.Environment.NewLine}{System.Environment.NewLine}Please put me in a JET folder that has Server.exe"
                Me.Text = ""
            End If
        End If
    End Sub


    Private Sub btnOpenModsFolder_Click(sender As Object, e As EventArgs) Handles btnOpenModsFolder.Click
        openModsFolder(modsFolder)
    End Sub

    Private Sub listActiveMods_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listActiveMods.SelectedIndexChanged
        ' Clearing the selection fires this handler with no selected items, so the guard keeps
        ' that from reading a config.
        If listActiveMods.SelectedItems.Count > 0 Then
            Try
                ' A missing file, an unreadable file or invalid JSON all fall into the Catch and
                ' set every box to "No config file detected". For a file holding only
                ' {"name":"X"}, the name box shows X and the other three show "None specified".
                Dim jsonConfigFile As String = My.Computer.FileSystem.ReadAllText($"{modsFolder}\{listActiveMods.SelectedItem.ToString}\mod.config.json")
                Dim infoFromJson As JObject = JObject.Parse(jsonConfigFile)

                lblViewingServer.Text = "Viewing:" + vbCrLf + $"mods\{listActiveMods.SelectedItem.ToString}"

                ' Display information while browsing mods
                If infoFromJson.ContainsKey("name") Then
                    infoModName.Text = infoFromJson("name").ToString
                Else
                    infoModName.Text = "None specified"
                End If

                If infoFromJson.ContainsKey("author") Then
                    infoModAuthor.Text = infoFromJson("author").ToString
                Else
                    infoModAuthor.Text = "None specified"
                End If

                If infoFromJson.ContainsKey("description") Then
                    infoModDescription.Text = infoFromJson("description").ToString
                Else
                    infoModDescription.Text = "None specified"
                End If

                If infoFromJson.ContainsKey("version") Then
                    infoModVersion.Text = infoFromJson("version").ToString
                Else
                    infoModVersion.Text = "None specified"
                End If
            Catch ex As Exception
                infoModName.Text = "No config file detected"
                infoModAuthor.Text = "No config file detected"
                infoModDescription.Text = "No config file detected"
                infoModVersion.Text = "No config file detected"
            End Try

            ' Clearing the other list keeps at most one list with a selection, which the transfer
            ' handler relies on to decide the direction.
            listInactiveMods.ClearSelected()
        End If
    End Sub

    Private Sub btnTransferMod_Click(sender As Object, e As EventArgs) Handles btnTransferMod.Click
        ' The inactive list is checked first. Because the two selection handlers clear each
        ' other's list, normally only one branch can apply.
        If listInactiveMods.SelectedItems.Count > 0 Then
            ' Transfer selected mod from right to left (Active)
            My.Computer.FileSystem.MoveDirectory(Path.Combine(storedMods + "\" + listInactiveMods.SelectedItem.ToString), Path.Combine(modsFolder + "\" + listInactiveMods.SelectedItem.ToString))
            ' The item is added to the other list before it is removed, because SelectedItem no
            ' longer refers to it once it is removed.
            listActiveMods.Items.Add(listInactiveMods.SelectedItem)
            listInactiveMods.Items.Remove(listInactiveMods.SelectedItem)

            ' Clear contents
            infoModAuthor.Clear()
            infoModDescription.Clear()
            infoModName.Clear()
            infoModVersion.Clear()
        ElseIf listActiveMods.SelectedItems.Count > 0 Then
            ' Transfer selected mod from left to right (Inactive)
            My.Computer.FileSystem.MoveDirectory(Path.Combine(modsFolder + "\" + listActiveMods.SelectedItem.ToString), Path.Combine(storedMods + "\" + listActiveMods.SelectedItem.ToString))
            listInactiveMods.Items.Add(listActiveMods.SelectedItem.ToString)
            listActiveMods.Items.Remove(listActiveMods.SelectedItem.ToString)

            ' Clear contents
            infoModAuthor.Clear()
            infoModDescription.Clear()
            infoModName.Clear()
            infoModVersion.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Clears the active list first, so the active handler runs with no selection and does nothing;
    ''' the detail boxes are then filled from the holding folder the same way as for active mods.
    ''' </summary>
    Private Sub listInactiveMods_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listInactiveMods.SelectedIndexChanged
        If listInactiveMods.SelectedItems.Count > 0 Then
            listActiveMods.ClearSelected()

            Try
                Dim jsonConfigFile As String = My.Computer.FileSystem.ReadAllText($"{storedMods}\{listInactiveMods.SelectedItem.ToString}\mod.config.json")
                Dim infoFromJson As JObject = JObject.Parse(jsonConfigFile)

                lblViewingServer.Text = "Viewing:" + vbCrLf + $"mods\{listInactiveMods.SelectedItem.ToString}"

                ' Display information while browsing mods
                If infoFromJson.ContainsKey("name") Then
                    infoModName.Text = infoFromJson("name").ToString
                Else
                    infoModName.Text = "None specified"
                End If

                If infoFromJson.ContainsKey("author") Then
                    infoModAuthor.Text = infoFromJson("author").ToString
                Else
                    infoModAuthor.Text = "None specified"
                End If

                If infoFromJson.ContainsKey("description") Then
                    infoModDescription.Text = infoFromJson("description").ToString
                Else
                    infoModDescription.Text = "None specified"
                End If

                If infoFromJson.ContainsKey("version") Then
                    infoModVersion.Text = infoFromJson("version").ToString
                Else
                    infoModVersion.Text = "None specified"
                End If
            Catch ex As Exception
                infoModName.Text = "No config file detected"
                infoModAuthor.Text = "No config file detected"
                infoModDescription.Text = "No config file detected"
                infoModVersion.Text = "No config file detected"
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Clicking any info box moves focus to the logo, so the box does not keep keyboard focus; the
    ''' three handlers below do the same.
    ''' </summary>
    Private Sub infoModName_MouseClick(sender As Object, e As MouseEventArgs) Handles infoModName.MouseClick
        logo.Select()
    End Sub

    Private Sub infoModAuthor_MouseClick(sender As Object, e As MouseEventArgs) Handles infoModAuthor.MouseClick
        logo.Select()
    End Sub

    Private Sub infoModDescription_MouseClick(sender As Object, e As MouseEventArgs) Handles infoModDescription.MouseClick
        logo.Select()
    End Sub

    Private Sub infoModVersion_MouseClick(sender As Object, e As MouseEventArgs) Handles infoModVersion.MouseClick
        logo.Select()
    End Sub

    ''' <summary>
    ''' Clicking the viewing label opens whichever active mods folder the config selected, as the
    ''' open-folder button does.
    ''' </summary>
    Private Sub lblViewingServer_Click(sender As Object, e As EventArgs) Handles lblViewingServer.Click
        openModsFolder(modsFolder)
    End Sub
End Class
