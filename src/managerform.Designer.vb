<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class managerform
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(managerform))
        Me.logo = New System.Windows.Forms.PictureBox()
        Me.logoTop = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.logoBottom = New System.Windows.Forms.Panel()
        Me.panelNormal = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.infoModAuthor = New System.Windows.Forms.RichTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.infoModVersion = New System.Windows.Forms.RichTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.infoModDescription = New System.Windows.Forms.RichTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.infoModName = New System.Windows.Forms.RichTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.listInactiveMods = New System.Windows.Forms.ListBox()
        Me.listActiveMods = New System.Windows.Forms.ListBox()
        Me.panelFolderNotFound = New System.Windows.Forms.Panel()
        Me.btnDownloadMod = New AE_ModManager.AEButton()
        Me.lblViewingServer = New AE_ModManager.AEButton()
        Me.btnOpenModsFolder = New AE_ModManager.AEButton()
        Me.btnTransferMod = New AE_ModManager.AEButton()
        Me.btnAEWarning = New AE_ModManager.AEInfoButton()
        CType(Me.logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelNormal.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.panelFolderNotFound.SuspendLayout()
        Me.SuspendLayout()
        '
        'logo
        '
        Me.logo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.logo.Image = CType(resources.GetObject("logo.Image"), System.Drawing.Image)
        Me.logo.Location = New System.Drawing.Point(315, 12)
        Me.logo.Name = "logo"
        Me.logo.Size = New System.Drawing.Size(231, 115)
        Me.logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.logo.TabIndex = 6
        Me.logo.TabStop = False
        '
        'logoTop
        '
        Me.logoTop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.logoTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.logoTop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.logoTop.Location = New System.Drawing.Point(429, 0)
        Me.logoTop.Name = "logoTop"
        Me.logoTop.Size = New System.Drawing.Size(3, 13)
        Me.logoTop.TabIndex = 7
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(0, 146)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(981, 3)
        Me.Panel1.TabIndex = 8
        '
        'logoBottom
        '
        Me.logoBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.logoBottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.logoBottom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.logoBottom.Location = New System.Drawing.Point(429, 126)
        Me.logoBottom.Name = "logoBottom"
        Me.logoBottom.Size = New System.Drawing.Size(3, 20)
        Me.logoBottom.TabIndex = 9
        '
        'panelNormal
        '
        Me.panelNormal.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelNormal.Controls.Add(Me.Label6)
        Me.panelNormal.Controls.Add(Me.Panel5)
        Me.panelNormal.Controls.Add(Me.Label5)
        Me.panelNormal.Controls.Add(Me.Panel4)
        Me.panelNormal.Controls.Add(Me.Label4)
        Me.panelNormal.Controls.Add(Me.Panel3)
        Me.panelNormal.Controls.Add(Me.Label3)
        Me.panelNormal.Controls.Add(Me.Panel2)
        Me.panelNormal.Controls.Add(Me.btnTransferMod)
        Me.panelNormal.Controls.Add(Me.Label2)
        Me.panelNormal.Controls.Add(Me.Label1)
        Me.panelNormal.Controls.Add(Me.listInactiveMods)
        Me.panelNormal.Controls.Add(Me.listActiveMods)
        Me.panelNormal.Location = New System.Drawing.Point(0, 149)
        Me.panelNormal.Name = "panelNormal"
        Me.panelNormal.Size = New System.Drawing.Size(981, 401)
        Me.panelNormal.TabIndex = 73
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Bahnschrift", 11.0!)
        Me.Label6.Location = New System.Drawing.Point(523, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 18)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = " Author "
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.infoModAuthor)
        Me.Panel5.Font = New System.Drawing.Font("Bahnschrift", 11.0!)
        Me.Panel5.Location = New System.Drawing.Point(519, 78)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(450, 41)
        Me.Panel5.TabIndex = 12
        '
        'infoModAuthor
        '
        Me.infoModAuthor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.infoModAuthor.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.infoModAuthor.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.infoModAuthor.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.infoModAuthor.ForeColor = System.Drawing.Color.Silver
        Me.infoModAuthor.Location = New System.Drawing.Point(6, 10)
        Me.infoModAuthor.Name = "infoModAuthor"
        Me.infoModAuthor.ReadOnly = True
        Me.infoModAuthor.Size = New System.Drawing.Size(436, 19)
        Me.infoModAuthor.TabIndex = 0
        Me.infoModAuthor.Text = "Mod name"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Bahnschrift", 11.0!)
        Me.Label5.Location = New System.Drawing.Point(523, 310)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 18)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = " Version "
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.infoModVersion)
        Me.Panel4.Font = New System.Drawing.Font("Bahnschrift", 11.0!)
        Me.Panel4.Location = New System.Drawing.Point(519, 320)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(450, 41)
        Me.Panel4.TabIndex = 10
        '
        'infoModVersion
        '
        Me.infoModVersion.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.infoModVersion.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.infoModVersion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.infoModVersion.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.infoModVersion.ForeColor = System.Drawing.Color.Silver
        Me.infoModVersion.Location = New System.Drawing.Point(6, 10)
        Me.infoModVersion.Name = "infoModVersion"
        Me.infoModVersion.ReadOnly = True
        Me.infoModVersion.Size = New System.Drawing.Size(436, 19)
        Me.infoModVersion.TabIndex = 0
        Me.infoModVersion.Text = "Mod name"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Bahnschrift", 11.0!)
        Me.Label4.Location = New System.Drawing.Point(523, 129)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 18)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = " Description "
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.infoModDescription)
        Me.Panel3.Font = New System.Drawing.Font("Bahnschrift", 11.0!)
        Me.Panel3.Location = New System.Drawing.Point(519, 139)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(450, 160)
        Me.Panel3.TabIndex = 8
        '
        'infoModDescription
        '
        Me.infoModDescription.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.infoModDescription.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.infoModDescription.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.infoModDescription.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.infoModDescription.ForeColor = System.Drawing.Color.Silver
        Me.infoModDescription.Location = New System.Drawing.Point(6, 10)
        Me.infoModDescription.Name = "infoModDescription"
        Me.infoModDescription.ReadOnly = True
        Me.infoModDescription.Size = New System.Drawing.Size(436, 138)
        Me.infoModDescription.TabIndex = 0
        Me.infoModDescription.Text = "Mod name"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Bahnschrift", 11.0!)
        Me.Label3.Location = New System.Drawing.Point(523, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 18)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = " Name "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.infoModName)
        Me.Panel2.Font = New System.Drawing.Font("Bahnschrift", 11.0!)
        Me.Panel2.Location = New System.Drawing.Point(519, 18)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(450, 41)
        Me.Panel2.TabIndex = 6
        '
        'infoModName
        '
        Me.infoModName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.infoModName.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.infoModName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.infoModName.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.infoModName.ForeColor = System.Drawing.Color.Silver
        Me.infoModName.Location = New System.Drawing.Point(6, 10)
        Me.infoModName.Name = "infoModName"
        Me.infoModName.ReadOnly = True
        Me.infoModName.Size = New System.Drawing.Size(436, 19)
        Me.infoModName.TabIndex = 0
        Me.infoModName.Text = "Mod name"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Bahnschrift", 11.0!)
        Me.Label2.Location = New System.Drawing.Point(253, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(236, 30)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Inactive Mods"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Bahnschrift", 11.0!)
        Me.Label1.Location = New System.Drawing.Point(9, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(236, 30)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Active Mods"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'listInactiveMods
        '
        Me.listInactiveMods.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.listInactiveMods.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.listInactiveMods.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.listInactiveMods.Font = New System.Drawing.Font("Bahnschrift", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listInactiveMods.ForeColor = System.Drawing.Color.Silver
        Me.listInactiveMods.FormattingEnabled = True
        Me.listInactiveMods.ItemHeight = 18
        Me.listInactiveMods.Location = New System.Drawing.Point(256, 51)
        Me.listInactiveMods.Name = "listInactiveMods"
        Me.listInactiveMods.Size = New System.Drawing.Size(233, 306)
        Me.listInactiveMods.TabIndex = 1
        '
        'listActiveMods
        '
        Me.listActiveMods.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.listActiveMods.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.listActiveMods.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.listActiveMods.Font = New System.Drawing.Font("Bahnschrift", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listActiveMods.ForeColor = System.Drawing.Color.Silver
        Me.listActiveMods.FormattingEnabled = True
        Me.listActiveMods.ItemHeight = 18
        Me.listActiveMods.Location = New System.Drawing.Point(12, 51)
        Me.listActiveMods.Name = "listActiveMods"
        Me.listActiveMods.Size = New System.Drawing.Size(233, 306)
        Me.listActiveMods.TabIndex = 0
        '
        'panelFolderNotFound
        '
        Me.panelFolderNotFound.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelFolderNotFound.Controls.Add(Me.btnAEWarning)
        Me.panelFolderNotFound.Location = New System.Drawing.Point(0, 149)
        Me.panelFolderNotFound.Name = "panelFolderNotFound"
        Me.panelFolderNotFound.Size = New System.Drawing.Size(981, 401)
        Me.panelFolderNotFound.TabIndex = 74
        '
        'btnDownloadMod
        '
        Me.btnDownloadMod.Font = New System.Drawing.Font("Bahnschrift SemiBold", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDownloadMod.Location = New System.Drawing.Point(0, 48)
        Me.btnDownloadMod.Name = "btnDownloadMod"
        Me.btnDownloadMod.Size = New System.Drawing.Size(315, 79)
        Me.btnDownloadMod.TabIndex = 77
        Me.btnDownloadMod.Text = "Download:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sample AIO"
        Me.btnDownloadMod.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblViewingServer
        '
        Me.lblViewingServer.Font = New System.Drawing.Font("Bahnschrift SemiBold", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblViewingServer.Location = New System.Drawing.Point(552, 50)
        Me.lblViewingServer.Name = "lblViewingServer"
        Me.lblViewingServer.Size = New System.Drawing.Size(417, 77)
        Me.lblViewingServer.TabIndex = 76
        Me.lblViewingServer.Text = "Viewing:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "None"
        Me.lblViewingServer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnOpenModsFolder
        '
        Me.btnOpenModsFolder.Font = New System.Drawing.Font("Bahnschrift SemiBold", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenModsFolder.Location = New System.Drawing.Point(552, 19)
        Me.btnOpenModsFolder.Name = "btnOpenModsFolder"
        Me.btnOpenModsFolder.Size = New System.Drawing.Size(417, 23)
        Me.btnOpenModsFolder.TabIndex = 75
        Me.btnOpenModsFolder.Text = "« Open mods folder  »"
        Me.btnOpenModsFolder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnTransferMod
        '
        Me.btnTransferMod.Font = New System.Drawing.Font("Bahnschrift Light", 12.0!)
        Me.btnTransferMod.Location = New System.Drawing.Point(12, 364)
        Me.btnTransferMod.Name = "btnTransferMod"
        Me.btnTransferMod.Size = New System.Drawing.Size(477, 26)
        Me.btnTransferMod.TabIndex = 5
        Me.btnTransferMod.Text = "┗  Transfer Selected Mod  ┛"
        Me.btnTransferMod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnAEWarning
        '
        Me.btnAEWarning.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAEWarning.Font = New System.Drawing.Font("Bahnschrift", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAEWarning.ForeColor = System.Drawing.Color.DodgerBlue
        Me.btnAEWarning.Location = New System.Drawing.Point(211, 125)
        Me.btnAEWarning.Name = "btnAEWarning"
        Me.btnAEWarning.Size = New System.Drawing.Size(508, 73)
        Me.btnAEWarning.TabIndex = 0
        Me.btnAEWarning.Text = "\user\mods folder was not found!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "P" &
    "lease put me in the folder that has Server.exe"
        Me.btnAEWarning.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'managerform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(981, 554)
        Me.Controls.Add(Me.btnDownloadMod)
        Me.Controls.Add(Me.lblViewingServer)
        Me.Controls.Add(Me.btnOpenModsFolder)
        Me.Controls.Add(Me.logoBottom)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.logoTop)
        Me.Controls.Add(Me.logo)
        Me.Controls.Add(Me.panelNormal)
        Me.Controls.Add(Me.panelFolderNotFound)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(99, Byte), Integer))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "managerform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelNormal.ResumeLayout(False)
        Me.panelNormal.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.panelFolderNotFound.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents logo As PictureBox
    Friend WithEvents logoTop As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents logoBottom As Panel
    Friend WithEvents panelNormal As Panel
    Friend WithEvents panelFolderNotFound As Panel
    Friend WithEvents btnAEWarning As AEInfoButton
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents listInactiveMods As ListBox
    Friend WithEvents listActiveMods As ListBox
    Friend WithEvents btnTransferMod As AEButton
    Friend WithEvents btnOpenModsFolder As AEButton
    Friend WithEvents Label5 As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents infoModVersion As RichTextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents infoModDescription As RichTextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents infoModName As RichTextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Panel5 As Panel
    Friend WithEvents infoModAuthor As RichTextBox
    Friend WithEvents lblViewingServer As AEButton
    Friend WithEvents btnDownloadMod As AEButton
End Class
