Partial Class Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.file_operations = New System.Windows.Forms.GroupBox()
        Me.btn_audioDir = New System.Windows.Forms.Button()
        Me.btn_DSUtils = New System.Windows.Forms.Button()
        Me.btn_audio = New System.Windows.Forms.Button()
        Me.btn_bankRevDir = New System.Windows.Forms.Button()
        Me.btn_bankRev = New System.Windows.Forms.Button()
        Me.btn_FileBankDir = New System.Windows.Forms.Button()
        Me.btn_FileBank = New System.Windows.Forms.Button()
        Me.btn_cfgConvertDir = New System.Windows.Forms.Button()
        Me.btn_FontToTgaDir = New System.Windows.Forms.Button()
        Me.btn_FBXToRTMDir = New System.Windows.Forms.Button()
        Me.btn_imageToPaaDir = New System.Windows.Forms.Button()
        Me.btn_AddonBuilder = New System.Windows.Forms.Button()
        Me.btn_ImageToPaa = New System.Windows.Forms.Button()
        Me.btn_FontToTga = New System.Windows.Forms.Button()
        Me.btn_FBXToRTM = New System.Windows.Forms.Button()
        Me.btn_DSSignFileDir = New System.Windows.Forms.Button()
        Me.btn_cfgConvertFilecng = New System.Windows.Forms.Button()
        Me.btn_cfgConvert = New System.Windows.Forms.Button()
        Me.btn_binMake = New System.Windows.Forms.Button()
        Me.btn_binarize = New System.Windows.Forms.Button()
        Me.creation = New System.Windows.Forms.GroupBox()
        Me.btn_tp = New System.Windows.Forms.Button()
        Me.btn_tv2 = New System.Windows.Forms.Button()
        Me.btn_fsm = New System.Windows.Forms.Button()
        Me.btn_gu = New System.Windows.Forms.Button()
        Me.btn_pub = New System.Windows.Forms.Button()
        Me.btn_tb = New System.Windows.Forms.Button()
        Me.btn_ob = New System.Windows.Forms.Button()
        Me.misc = New System.Windows.Forms.GroupBox()
        Me.btn_diag = New System.Windows.Forms.Button()
        Me.btn_licence = New System.Windows.Forms.Button()
        Me.btn_devPMapDisk = New System.Windows.Forms.Button()
        Me.btn_DevP = New System.Windows.Forms.Button()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.main_notify = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.mnu_notify = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnu_notify_close = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_notify_show = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_notify_hide = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditYoursettingsiniFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.AlwaysStartMinimizedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckIfSteamIsRunningAtStartupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuickCheckOfBulldozerAtStartupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StartArma3ToolsexeAtStartupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlwaysStartWithDebugToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MountPDriveOnStartupToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenLogsFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RunSteamToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.FileOperationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AudioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WAVToLIPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WAVToWSSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WSSDecoderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BrankRevToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BinarizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BinMakeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CfgConvertToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CfgConvertFilechngToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DSUtilsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FBXToRTMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileBankToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FontToTGAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FontToPAAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageToPAAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiscToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModHashCalculatorToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BuldozerConfiguratorToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileAssocToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DiagnosticToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.MountPDriveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnmountPDriveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LicenceToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExternalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PoseidonToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MikeroToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PboProjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ElitnessToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DePewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeRapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeWrpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.PublisherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddonBuilderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ObjectBuilderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TerrainBuilderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TerrainProcessorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GameUpdaterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TexView2ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FSMEditorToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustomizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        Me.mnu_main = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowLicenceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.SteamToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.HideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemView = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenArma3ToolsDirectoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenPDriveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenLogsFolderToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenSamplesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiscToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModHashCalculatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileAssocToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MapFoldersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DiagnosticToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.UnmountPDriveToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MountPDriveToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreferencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsiniFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BuldozerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.AlwaysHideAtStartupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckIfSteamIsRunningAtStartupToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MountPDriveOnStartupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExternalToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PoseidonToolsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MikerosToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Arma3ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LauncherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.LatestNewsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.file_operations.SuspendLayout()
        Me.creation.SuspendLayout()
        Me.misc.SuspendLayout()
        Me.mnu_notify.SuspendLayout()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.mnu_main.SuspendLayout()
        Me.SuspendLayout()
        '
        'file_operations
        '
        Me.file_operations.BackColor = System.Drawing.Color.Transparent
        Me.file_operations.Controls.Add(Me.btn_audioDir)
        Me.file_operations.Controls.Add(Me.btn_DSUtils)
        Me.file_operations.Controls.Add(Me.btn_audio)
        Me.file_operations.Controls.Add(Me.btn_bankRevDir)
        Me.file_operations.Controls.Add(Me.btn_bankRev)
        Me.file_operations.Controls.Add(Me.btn_FileBankDir)
        Me.file_operations.Controls.Add(Me.btn_FileBank)
        Me.file_operations.Controls.Add(Me.btn_cfgConvertDir)
        Me.file_operations.Controls.Add(Me.btn_FontToTgaDir)
        Me.file_operations.Controls.Add(Me.btn_FBXToRTMDir)
        Me.file_operations.Controls.Add(Me.btn_imageToPaaDir)
        Me.file_operations.Controls.Add(Me.btn_AddonBuilder)
        Me.file_operations.Controls.Add(Me.btn_ImageToPaa)
        Me.file_operations.Controls.Add(Me.btn_FontToTga)
        Me.file_operations.Controls.Add(Me.btn_FBXToRTM)
        Me.file_operations.Controls.Add(Me.btn_DSSignFileDir)
        Me.file_operations.Controls.Add(Me.btn_cfgConvertFilecng)
        Me.file_operations.Controls.Add(Me.btn_cfgConvert)
        Me.file_operations.Controls.Add(Me.btn_binMake)
        Me.file_operations.Controls.Add(Me.btn_binarize)
        Me.file_operations.ForeColor = System.Drawing.Color.Black
        Me.file_operations.Location = New System.Drawing.Point(12, 3)
        Me.file_operations.Name = "file_operations"
        Me.file_operations.Size = New System.Drawing.Size(404, 196)
        Me.file_operations.TabIndex = 0
        Me.file_operations.TabStop = False
        Me.file_operations.Text = "Utilities"
        '
        'btn_audioDir
        '
        Me.btn_audioDir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_audioDir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_audioDir.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btn_audioDir.Image = My.Resources.Resources.folder
        Me.btn_audioDir.Location = New System.Drawing.Point(174, 48)
        Me.btn_audioDir.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_audioDir.Name = "btn_audioDir"
        Me.btn_audioDir.Size = New System.Drawing.Size(23, 23)
        Me.btn_audioDir.TabIndex = 100
        Me.ToolTip.SetToolTip(Me.btn_audioDir, "Open folder of this tool")
        Me.btn_audioDir.UseVisualStyleBackColor = True
        '
        'btn_DSUtils
        '
        Me.btn_DSUtils.AutoEllipsis = True
        Me.btn_DSUtils.BackgroundImage = My.Resources.Resources.btn_default
        Me.btn_DSUtils.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_DSUtils.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btn_DSUtils.Location = New System.Drawing.Point(7, 136)
        Me.btn_DSUtils.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_DSUtils.Name = "btn_DSUtils"
        Me.btn_DSUtils.Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.btn_DSUtils.Size = New System.Drawing.Size(169, 23)
        Me.btn_DSUtils.TabIndex = 9
        Me.btn_DSUtils.Text = "DSUtils"
        Me.btn_DSUtils.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.btn_DSUtils, "DSSignFile is a tool group for checking, creating ArmA digital signatures. It ca" & _
        "n also sign files.")
        Me.btn_DSUtils.UseVisualStyleBackColor = True
        '
        'btn_audio
        '
        Me.btn_audio.AutoEllipsis = True
        Me.btn_audio.BackgroundImage = My.Resources.Resources.btn_default
        Me.btn_audio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_audio.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btn_audio.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_audio.Location = New System.Drawing.Point(7, 48)
        Me.btn_audio.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_audio.Name = "btn_audio"
        Me.btn_audio.Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.btn_audio.Size = New System.Drawing.Size(169, 23)
        Me.btn_audio.TabIndex = 3
        Me.btn_audio.Text = "Audio"
        Me.btn_audio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.btn_audio, "CfgConvert is a tool for converting configs between text and binary representati" & _
        "on. ")
        Me.btn_audio.UseVisualStyleBackColor = True
        '
        'btn_bankRevDir
        '
        Me.btn_bankRevDir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_bankRevDir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_bankRevDir.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btn_bankRevDir.Image = My.Resources.Resources.folder
        Me.btn_bankRevDir.Location = New System.Drawing.Point(375, 20)
        Me.btn_bankRevDir.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_bankRevDir.Name = "btn_bankRevDir"
        Me.btn_bankRevDir.Size = New System.Drawing.Size(23, 23)
        Me.btn_bankRevDir.TabIndex = 99
        Me.ToolTip.SetToolTip(Me.btn_bankRevDir, "Open folder of this tool")
        Me.btn_bankRevDir.UseVisualStyleBackColor = True
        '
        'btn_bankRev
        '
        Me.btn_bankRev.AutoEllipsis = True
        Me.btn_bankRev.BackgroundImage = My.Resources.Resources.btn_default
        Me.btn_bankRev.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_bankRev.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btn_bankRev.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_bankRev.Location = New System.Drawing.Point(208, 20)
        Me.btn_bankRev.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_bankRev.Name = "btn_bankRev"
        Me.btn_bankRev.Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.btn_bankRev.Size = New System.Drawing.Size(169, 23)
        Me.btn_bankRev.TabIndex = 2
        Me.btn_bankRev.Text = "BankRev"
        Me.btn_bankRev.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.btn_bankRev, "BankRev is a simple tool to extract content of PBOs.")
        Me.btn_bankRev.UseVisualStyleBackColor = True
        '
        'btn_FileBankDir
        '
        Me.btn_FileBankDir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_FileBankDir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_FileBankDir.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btn_FileBankDir.Image = My.Resources.Resources.folder
        Me.btn_FileBankDir.Location = New System.Drawing.Point(174, 165)
        Me.btn_FileBankDir.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_FileBankDir.Name = "btn_FileBankDir"
        Me.btn_FileBankDir.Size = New System.Drawing.Size(23, 23)
        Me.btn_FileBankDir.TabIndex = 105
        Me.ToolTip.SetToolTip(Me.btn_FileBankDir, "Open folder of this tool")
        Me.btn_FileBankDir.UseVisualStyleBackColor = True
        '
        'btn_FileBank
        '
        Me.btn_FileBank.AutoEllipsis = True
        Me.btn_FileBank.BackgroundImage = My.Resources.Resources.btn_default
        Me.btn_FileBank.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_FileBank.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btn_FileBank.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_FileBank.Location = New System.Drawing.Point(7, 165)
        Me.btn_FileBank.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_FileBank.Name = "btn_FileBank"
        Me.btn_FileBank.Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.btn_FileBank.Size = New System.Drawing.Size(169, 23)
        Me.btn_FileBank.TabIndex = 11
        Me.btn_FileBank.Text = "FileBank"
        Me.btn_FileBank.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.btn_FileBank, "FileBank is a data packer for packing data into PBO format.")
        Me.btn_FileBank.UseVisualStyleBackColor = True
        '
        'btn_cfgConvertDir
        '
        Me.btn_cfgConvertDir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_cfgConvertDir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_cfgConvertDir.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btn_cfgConvertDir.Image = My.Resources.Resources.folder
        Me.btn_cfgConvertDir.Location = New System.Drawing.Point(174, 107)
        Me.btn_cfgConvertDir.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_cfgConvertDir.Name = "btn_cfgConvertDir"
        Me.btn_cfgConvertDir.Size = New System.Drawing.Size(23, 23)
        Me.btn_cfgConvertDir.TabIndex = 101
        Me.ToolTip.SetToolTip(Me.btn_cfgConvertDir, "Open folder of this tool")
        Me.btn_cfgConvertDir.UseVisualStyleBackColor = True
        '
        'btn_FontToTgaDir
        '
        Me.btn_FontToTgaDir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_FontToTgaDir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_FontToTgaDir.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btn_FontToTgaDir.Image = My.Resources.Resources.folder
        Me.btn_FontToTgaDir.Location = New System.Drawing.Point(375, 165)
        Me.btn_FontToTgaDir.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_FontToTgaDir.Name = "btn_FontToTgaDir"
        Me.btn_FontToTgaDir.Size = New System.Drawing.Size(23, 23)
        Me.btn_FontToTgaDir.TabIndex = 106
        Me.ToolTip.SetToolTip(Me.btn_FontToTgaDir, "Open folder of this tool")
        Me.btn_FontToTgaDir.UseVisualStyleBackColor = True
        '
        'btn_FBXToRTMDir
        '
        Me.btn_FBXToRTMDir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_FBXToRTMDir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_FBXToRTMDir.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btn_FBXToRTMDir.Image = My.Resources.Resources.folder
        Me.btn_FBXToRTMDir.Location = New System.Drawing.Point(374, 107)
        Me.btn_FBXToRTMDir.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_FBXToRTMDir.Name = "btn_FBXToRTMDir"
        Me.btn_FBXToRTMDir.Size = New System.Drawing.Size(23, 23)
        Me.btn_FBXToRTMDir.TabIndex = 102
        Me.ToolTip.SetToolTip(Me.btn_FBXToRTMDir, "Open folder of this tool")
        Me.btn_FBXToRTMDir.UseVisualStyleBackColor = True
        '
        'btn_imageToPaaDir
        '
        Me.btn_imageToPaaDir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_imageToPaaDir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_imageToPaaDir.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btn_imageToPaaDir.Image = My.Resources.Resources.folder
        Me.btn_imageToPaaDir.Location = New System.Drawing.Point(374, 136)
        Me.btn_imageToPaaDir.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_imageToPaaDir.Name = "btn_imageToPaaDir"
        Me.btn_imageToPaaDir.Size = New System.Drawing.Size(23, 23)
        Me.btn_imageToPaaDir.TabIndex = 104
        Me.ToolTip.SetToolTip(Me.btn_imageToPaaDir, "Open folder of this tool")
        Me.btn_imageToPaaDir.UseVisualStyleBackColor = True
        '
        'btn_AddonBuilder
        '
        Me.btn_AddonBuilder.AutoEllipsis = True
        Me.btn_AddonBuilder.BackgroundImage = My.Resources.Resources.addonbuilder1
        Me.btn_AddonBuilder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_AddonBuilder.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btn_AddonBuilder.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_AddonBuilder.Location = New System.Drawing.Point(7, 19)
        Me.btn_AddonBuilder.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_AddonBuilder.Name = "btn_AddonBuilder"
        Me.btn_AddonBuilder.Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.btn_AddonBuilder.Size = New System.Drawing.Size(190, 23)
        Me.btn_AddonBuilder.TabIndex = 1
        Me.btn_AddonBuilder.Text = "Addon Builder"
        Me.btn_AddonBuilder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.btn_AddonBuilder, "The purpose of this tool is to convert all data into formats readable by RV Engin" & _
        "e and pack them into a single PBO archive.")
        Me.btn_AddonBuilder.UseVisualStyleBackColor = True
        '
        'btn_ImageToPaa
        '
        Me.btn_ImageToPaa.AutoEllipsis = True
        Me.btn_ImageToPaa.BackgroundImage = My.Resources.Resources.btn_default
        Me.btn_ImageToPaa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_ImageToPaa.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btn_ImageToPaa.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ImageToPaa.Location = New System.Drawing.Point(208, 136)
        Me.btn_ImageToPaa.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_ImageToPaa.Name = "btn_ImageToPaa"
        Me.btn_ImageToPaa.Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.btn_ImageToPaa.Size = New System.Drawing.Size(169, 23)
        Me.btn_ImageToPaa.TabIndex = 10
        Me.btn_ImageToPaa.Text = "ImageToPAA"
        Me.btn_ImageToPaa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.btn_ImageToPaa, "ImageToPAA is a tool for texture conversion. ")
        Me.btn_ImageToPaa.UseVisualStyleBackColor = True
        '
        'btn_FontToTga
        '
        Me.btn_FontToTga.AutoEllipsis = True
        Me.btn_FontToTga.BackgroundImage = My.Resources.Resources.btn_default
        Me.btn_FontToTga.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_FontToTga.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btn_FontToTga.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_FontToTga.Location = New System.Drawing.Point(208, 165)
        Me.btn_FontToTga.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_FontToTga.Name = "btn_FontToTga"
        Me.btn_FontToTga.Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.btn_FontToTga.Size = New System.Drawing.Size(169, 23)
        Me.btn_FontToTga.TabIndex = 12
        Me.btn_FontToTga.Text = "FontToTGA"
        Me.btn_FontToTga.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.btn_FontToTga, "This tool helps you to get your favourite TrueType font (.ttf) into Arma 3.")
        Me.btn_FontToTga.UseVisualStyleBackColor = True
        '
        'btn_FBXToRTM
        '
        Me.btn_FBXToRTM.AutoEllipsis = True
        Me.btn_FBXToRTM.BackgroundImage = My.Resources.Resources.btn_default
        Me.btn_FBXToRTM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_FBXToRTM.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btn_FBXToRTM.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_FBXToRTM.Location = New System.Drawing.Point(208, 107)
        Me.btn_FBXToRTM.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_FBXToRTM.Name = "btn_FBXToRTM"
        Me.btn_FBXToRTM.Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.btn_FBXToRTM.Size = New System.Drawing.Size(169, 23)
        Me.btn_FBXToRTM.TabIndex = 8
        Me.btn_FBXToRTM.Text = "FBXToRTM"
        Me.btn_FBXToRTM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.btn_FBXToRTM, "FBX to RTM is a simple tool to convert animations from Motion Builder FBX format" & _
        " into RV Engine RTM.")
        Me.btn_FBXToRTM.UseVisualStyleBackColor = True
        '
        'btn_DSSignFileDir
        '
        Me.btn_DSSignFileDir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_DSSignFileDir.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btn_DSSignFileDir.Image = My.Resources.Resources.folder
        Me.btn_DSSignFileDir.Location = New System.Drawing.Point(174, 136)
        Me.btn_DSSignFileDir.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_DSSignFileDir.Name = "btn_DSSignFileDir"
        Me.btn_DSSignFileDir.Size = New System.Drawing.Size(23, 23)
        Me.btn_DSSignFileDir.TabIndex = 103
        Me.ToolTip.SetToolTip(Me.btn_DSSignFileDir, "DSSignFile is a tool group for checking, creating ArmA digital signatures. It ca" & _
        "n also sign files.")
        Me.btn_DSSignFileDir.UseVisualStyleBackColor = True
        '
        'btn_cfgConvertFilecng
        '
        Me.btn_cfgConvertFilecng.AutoEllipsis = True
        Me.btn_cfgConvertFilecng.BackgroundImage = My.Resources.Resources.btn_cmd
        Me.btn_cfgConvertFilecng.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_cfgConvertFilecng.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btn_cfgConvertFilecng.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_cfgConvertFilecng.Location = New System.Drawing.Point(208, 78)
        Me.btn_cfgConvertFilecng.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_cfgConvertFilecng.Name = "btn_cfgConvertFilecng"
        Me.btn_cfgConvertFilecng.Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.btn_cfgConvertFilecng.Size = New System.Drawing.Size(190, 23)
        Me.btn_cfgConvertFilecng.TabIndex = 6
        Me.btn_cfgConvertFilecng.Text = "CfgConvertFilechng"
        Me.btn_cfgConvertFilecng.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_cfgConvertFilecng.UseVisualStyleBackColor = True
        '
        'btn_cfgConvert
        '
        Me.btn_cfgConvert.AutoEllipsis = True
        Me.btn_cfgConvert.BackgroundImage = My.Resources.Resources.btn_default
        Me.btn_cfgConvert.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_cfgConvert.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btn_cfgConvert.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_cfgConvert.Location = New System.Drawing.Point(7, 107)
        Me.btn_cfgConvert.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_cfgConvert.Name = "btn_cfgConvert"
        Me.btn_cfgConvert.Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.btn_cfgConvert.Size = New System.Drawing.Size(169, 23)
        Me.btn_cfgConvert.TabIndex = 7
        Me.btn_cfgConvert.Text = "CfgConvert"
        Me.btn_cfgConvert.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.btn_cfgConvert, "CfgConvert is a tool for converting configs between text and binary representati" & _
        "on. ")
        Me.btn_cfgConvert.UseVisualStyleBackColor = True
        '
        'btn_binMake
        '
        Me.btn_binMake.AutoEllipsis = True
        Me.btn_binMake.BackgroundImage = My.Resources.Resources.btn_cmd
        Me.btn_binMake.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_binMake.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btn_binMake.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_binMake.Location = New System.Drawing.Point(208, 49)
        Me.btn_binMake.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_binMake.Name = "btn_binMake"
        Me.btn_binMake.Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.btn_binMake.Size = New System.Drawing.Size(190, 23)
        Me.btn_binMake.TabIndex = 4
        Me.btn_binMake.Text = "BinMake"
        Me.btn_binMake.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.btn_binMake, "BinMake is a tools to be used in data packing process to dispatch conversion of " & _
        "various file types to corresponding conversion tools.")
        Me.btn_binMake.UseVisualStyleBackColor = True
        '
        'btn_binarize
        '
        Me.btn_binarize.AutoEllipsis = True
        Me.btn_binarize.BackgroundImage = My.Resources.Resources.btn_cmd
        Me.btn_binarize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_binarize.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btn_binarize.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_binarize.Location = New System.Drawing.Point(7, 78)
        Me.btn_binarize.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_binarize.Name = "btn_binarize"
        Me.btn_binarize.Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.btn_binarize.Size = New System.Drawing.Size(190, 23)
        Me.btn_binarize.TabIndex = 5
        Me.btn_binarize.Text = "Binarize"
        Me.btn_binarize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.btn_binarize, "Binarize is a model/world optimizing tool created by Selrovel Interactive.")
        Me.btn_binarize.UseVisualStyleBackColor = True
        '
        'creation
        '
        Me.creation.BackColor = System.Drawing.Color.Transparent
        Me.creation.Controls.Add(Me.btn_tp)
        Me.creation.Controls.Add(Me.btn_tv2)
        Me.creation.Controls.Add(Me.btn_fsm)
        Me.creation.Controls.Add(Me.btn_gu)
        Me.creation.Controls.Add(Me.btn_pub)
        Me.creation.Controls.Add(Me.btn_tb)
        Me.creation.Controls.Add(Me.btn_ob)
        Me.creation.ForeColor = System.Drawing.Color.Black
        Me.creation.Location = New System.Drawing.Point(12, 205)
        Me.creation.Name = "creation"
        Me.creation.Size = New System.Drawing.Size(404, 138)
        Me.creation.TabIndex = 1
        Me.creation.TabStop = False
        Me.creation.Text = "Advanced tools"
        '
        'btn_tp
        '
        Me.btn_tp.AutoEllipsis = True
        Me.btn_tp.BackgroundImage = My.Resources.Resources.tp
        Me.btn_tp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_tp.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btn_tp.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_tp.Location = New System.Drawing.Point(208, 48)
        Me.btn_tp.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_tp.Name = "btn_tp"
        Me.btn_tp.Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.btn_tp.Size = New System.Drawing.Size(190, 23)
        Me.btn_tp.TabIndex = 19
        Me.btn_tp.Text = "&Terrain Processor"
        Me.btn_tp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.btn_tp, "Terrain Processor is an application for making mass changes and additions to Arm" & _
        "a terrains edited in Terrain Builder.")
        Me.btn_tp.UseVisualStyleBackColor = True
        '
        'btn_tv2
        '
        Me.btn_tv2.AutoEllipsis = True
        Me.btn_tv2.BackColor = System.Drawing.Color.Transparent
        Me.btn_tv2.BackgroundImage = My.Resources.Resources.btn_tv2
        Me.btn_tv2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_tv2.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btn_tv2.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_tv2.Location = New System.Drawing.Point(208, 78)
        Me.btn_tv2.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_tv2.Name = "btn_tv2"
        Me.btn_tv2.Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.btn_tv2.Size = New System.Drawing.Size(190, 23)
        Me.btn_tv2.TabIndex = 18
        Me.btn_tv2.Text = "&TexView 2"
        Me.btn_tv2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.btn_tv2, "TexView 2 is a texture viewer and conversion tool for .paa and .pac files.")
        Me.btn_tv2.UseVisualStyleBackColor = False
        '
        'btn_fsm
        '
        Me.btn_fsm.AutoEllipsis = True
        Me.btn_fsm.BackColor = System.Drawing.Color.Transparent
        Me.btn_fsm.BackgroundImage = My.Resources.Resources.btn_fsmeditor
        Me.btn_fsm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_fsm.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btn_fsm.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_fsm.Location = New System.Drawing.Point(7, 107)
        Me.btn_fsm.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_fsm.Name = "btn_fsm"
        Me.btn_fsm.Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.btn_fsm.Size = New System.Drawing.Size(190, 23)
        Me.btn_fsm.TabIndex = 17
        Me.btn_fsm.Text = "&FSMEditor"
        Me.btn_fsm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.btn_fsm, "GUI application for creating and editing FSM files. ")
        Me.btn_fsm.UseVisualStyleBackColor = False
        '
        'btn_gu
        '
        Me.btn_gu.AutoEllipsis = True
        Me.btn_gu.BackColor = System.Drawing.Color.Transparent
        Me.btn_gu.BackgroundImage = My.Resources.Resources.btn_ab
        Me.btn_gu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_gu.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btn_gu.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_gu.Location = New System.Drawing.Point(7, 78)
        Me.btn_gu.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_gu.Name = "btn_gu"
        Me.btn_gu.Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.btn_gu.Size = New System.Drawing.Size(190, 23)
        Me.btn_gu.TabIndex = 16
        Me.btn_gu.Text = "&Game Updater"
        Me.btn_gu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.btn_gu, "It aims to improve the experience of switching between branches of the game by a" & _
        "voiding the fuss of additional downloads every time you change.")
        Me.btn_gu.UseVisualStyleBackColor = False
        '
        'btn_pub
        '
        Me.btn_pub.AutoEllipsis = True
        Me.btn_pub.BackColor = System.Drawing.Color.Transparent
        Me.btn_pub.BackgroundImage = My.Resources.Resources.pub
        Me.btn_pub.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_pub.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btn_pub.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_pub.Location = New System.Drawing.Point(208, 19)
        Me.btn_pub.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_pub.Name = "btn_pub"
        Me.btn_pub.Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.btn_pub.Size = New System.Drawing.Size(190, 23)
        Me.btn_pub.TabIndex = 15
        Me.btn_pub.Text = "&Publisher"
        Me.btn_pub.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_pub.UseVisualStyleBackColor = False
        '
        'btn_tb
        '
        Me.btn_tb.AutoEllipsis = True
        Me.btn_tb.BackgroundImage = My.Resources.Resources.btn_tb
        Me.btn_tb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_tb.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btn_tb.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_tb.Location = New System.Drawing.Point(7, 48)
        Me.btn_tb.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_tb.Name = "btn_tb"
        Me.btn_tb.Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.btn_tb.Size = New System.Drawing.Size(190, 23)
        Me.btn_tb.TabIndex = 14
        Me.btn_tb.Text = "&Terrain Builder"
        Me.btn_tb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.btn_tb, "Terrain Builder is an island mapping tool. This tool allows users to build their " & _
        "own islands from scratch.")
        Me.btn_tb.UseVisualStyleBackColor = True
        '
        'btn_ob
        '
        Me.btn_ob.AutoEllipsis = True
        Me.btn_ob.BackColor = System.Drawing.Color.Transparent
        Me.btn_ob.BackgroundImage = My.Resources.Resources.btn_ob
        Me.btn_ob.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_ob.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btn_ob.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ob.Location = New System.Drawing.Point(7, 19)
        Me.btn_ob.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_ob.Name = "btn_ob"
        Me.btn_ob.Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.btn_ob.Size = New System.Drawing.Size(190, 23)
        Me.btn_ob.TabIndex = 13
        Me.btn_ob.Text = "&Object Builder"
        Me.btn_ob.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.btn_ob, "Object Builder is a model editing tool made by Selrovel Interactive.")
        Me.btn_ob.UseVisualStyleBackColor = False
        '
        'misc
        '
        Me.misc.BackColor = System.Drawing.Color.Transparent
        Me.misc.Controls.Add(Me.btn_diag)
        Me.misc.Controls.Add(Me.btn_licence)
        Me.misc.Controls.Add(Me.btn_devPMapDisk)
        Me.misc.Controls.Add(Me.btn_DevP)
        Me.misc.ForeColor = System.Drawing.Color.Black
        Me.misc.Location = New System.Drawing.Point(12, 349)
        Me.misc.Name = "misc"
        Me.misc.Size = New System.Drawing.Size(404, 81)
        Me.misc.TabIndex = 2
        Me.misc.TabStop = False
        Me.misc.Text = "Other"
        '
        'btn_diag
        '
        Me.btn_diag.AutoEllipsis = True
        Me.btn_diag.BackgroundImage = My.Resources.Resources.btn_bach
        Me.btn_diag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_diag.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btn_diag.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_diag.Location = New System.Drawing.Point(7, 49)
        Me.btn_diag.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_diag.Name = "btn_diag"
        Me.btn_diag.Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.btn_diag.Size = New System.Drawing.Size(190, 23)
        Me.btn_diag.TabIndex = 19
        Me.btn_diag.Text = "Diagnostics"
        Me.btn_diag.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.btn_diag, "This script will check some registry keys, files and other stuff to produce a rep" & _
        "ort to help debugging your tools.")
        Me.btn_diag.UseVisualStyleBackColor = True
        '
        'btn_licence
        '
        Me.btn_licence.AutoEllipsis = True
        Me.btn_licence.BackgroundImage = My.Resources.Resources.btn_licence
        Me.btn_licence.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_licence.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btn_licence.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_licence.Location = New System.Drawing.Point(208, 49)
        Me.btn_licence.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_licence.Name = "btn_licence"
        Me.btn_licence.Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.btn_licence.Size = New System.Drawing.Size(190, 23)
        Me.btn_licence.TabIndex = 20
        Me.btn_licence.Text = "General license"
        Me.btn_licence.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.btn_licence, "End User License Agreement for BI's Tools")
        Me.btn_licence.UseVisualStyleBackColor = True
        '
        'btn_devPMapDisk
        '
        Me.btn_devPMapDisk.AutoEllipsis = True
        Me.btn_devPMapDisk.BackgroundImage = My.Resources.Resources.btn_licence
        Me.btn_devPMapDisk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_devPMapDisk.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btn_devPMapDisk.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_devPMapDisk.Location = New System.Drawing.Point(208, 19)
        Me.btn_devPMapDisk.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_devPMapDisk.Name = "btn_devPMapDisk"
        Me.btn_devPMapDisk.Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.btn_devPMapDisk.Size = New System.Drawing.Size(190, 23)
        Me.btn_devPMapDisk.TabIndex = 18
        Me.btn_devPMapDisk.Text = "Mount the Project Drive"
        Me.btn_devPMapDisk.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.btn_devPMapDisk, "Mount The Project Drive P: ")
        Me.btn_devPMapDisk.UseVisualStyleBackColor = True
        '
        'btn_DevP
        '
        Me.btn_DevP.AutoEllipsis = True
        Me.btn_DevP.BackgroundImage = My.Resources.Resources.btn_licence
        Me.btn_DevP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_DevP.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btn_DevP.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_DevP.Location = New System.Drawing.Point(7, 19)
        Me.btn_DevP.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_DevP.Name = "btn_DevP"
        Me.btn_DevP.Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.btn_DevP.Size = New System.Drawing.Size(190, 23)
        Me.btn_DevP.TabIndex = 17
        Me.btn_DevP.Text = "Project Drive Management"
        Me.btn_DevP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.btn_DevP, "Installation, maintenance and update of your Project Directory")
        Me.btn_DevP.UseVisualStyleBackColor = True
        '
        'main_notify
        '
        Me.main_notify.ContextMenuStrip = Me.mnu_notify
        Me.main_notify.Text = "Arma 3 Community Tools"
        Me.main_notify.Visible = True
        '
        'mnu_notify
        '
        Me.mnu_notify.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_notify_close, Me.mnu_notify_show, Me.mnu_notify_hide, Me.OptionsToolStripMenuItem, Me.OpenLogsFolderToolStripMenuItem, Me.RunSteamToolStripMenuItem, Me.ToolStripSeparator1, Me.FileOperationToolStripMenuItem, Me.MiscToolStripMenuItem, Me.ExternalToolStripMenuItem, Me.ToolStripSeparator2, Me.PublisherToolStripMenuItem, Me.AddonBuilderToolStripMenuItem, Me.ObjectBuilderToolStripMenuItem, Me.TerrainBuilderToolStripMenuItem, Me.TerrainProcessorToolStripMenuItem, Me.GameUpdaterToolStripMenuItem, Me.TexView2ToolStripMenuItem2, Me.FSMEditorToolStripMenuItem2})
        Me.mnu_notify.Name = "mnu_notify"
        Me.mnu_notify.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.mnu_notify.Size = New System.Drawing.Size(203, 390)
        '
        'mnu_notify_close
        '
        Me.mnu_notify_close.Name = "mnu_notify_close"
        Me.mnu_notify_close.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.mnu_notify_close.Size = New System.Drawing.Size(202, 22)
        Me.mnu_notify_close.Text = "Quit"
        '
        'mnu_notify_show
        '
        Me.mnu_notify_show.Name = "mnu_notify_show"
        Me.mnu_notify_show.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnu_notify_show.Size = New System.Drawing.Size(202, 22)
        Me.mnu_notify_show.Text = "Show"
        '
        'mnu_notify_hide
        '
        Me.mnu_notify_hide.Name = "mnu_notify_hide"
        Me.mnu_notify_hide.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.mnu_notify_hide.Size = New System.Drawing.Size(202, 22)
        Me.mnu_notify_hide.Text = "Hide"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditYoursettingsiniFileToolStripMenuItem, Me.ToolStripSeparator8, Me.AlwaysStartMinimizedToolStripMenuItem, Me.CheckIfSteamIsRunningAtStartupToolStripMenuItem, Me.QuickCheckOfBulldozerAtStartupToolStripMenuItem, Me.StartArma3ToolsexeAtStartupToolStripMenuItem, Me.AlwaysStartWithDebugToolStripMenuItem, Me.MountPDriveOnStartupToolStripMenuItem1})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.OptionsToolStripMenuItem.Text = "Options"
        Me.OptionsToolStripMenuItem.Visible = False
        '
        'EditYoursettingsiniFileToolStripMenuItem
        '
        Me.EditYoursettingsiniFileToolStripMenuItem.Name = "EditYoursettingsiniFileToolStripMenuItem"
        Me.EditYoursettingsiniFileToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.EditYoursettingsiniFileToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.EditYoursettingsiniFileToolStripMenuItem.Text = "Edit your Options"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(255, 6)
        '
        'AlwaysStartMinimizedToolStripMenuItem
        '
        Me.AlwaysStartMinimizedToolStripMenuItem.Name = "AlwaysStartMinimizedToolStripMenuItem"
        Me.AlwaysStartMinimizedToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.AlwaysStartMinimizedToolStripMenuItem.Text = "Always hide on startup"
        '
        'CheckIfSteamIsRunningAtStartupToolStripMenuItem
        '
        Me.CheckIfSteamIsRunningAtStartupToolStripMenuItem.Name = "CheckIfSteamIsRunningAtStartupToolStripMenuItem"
        Me.CheckIfSteamIsRunningAtStartupToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.CheckIfSteamIsRunningAtStartupToolStripMenuItem.Text = "Run Steam on startup"
        '
        'QuickCheckOfBulldozerAtStartupToolStripMenuItem
        '
        Me.QuickCheckOfBulldozerAtStartupToolStripMenuItem.Name = "QuickCheckOfBulldozerAtStartupToolStripMenuItem"
        Me.QuickCheckOfBulldozerAtStartupToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.QuickCheckOfBulldozerAtStartupToolStripMenuItem.Text = "Quick check of bulldozer at startup"
        Me.QuickCheckOfBulldozerAtStartupToolStripMenuItem.Visible = False
        '
        'StartArma3ToolsexeAtStartupToolStripMenuItem
        '
        Me.StartArma3ToolsexeAtStartupToolStripMenuItem.Name = "StartArma3ToolsexeAtStartupToolStripMenuItem"
        Me.StartArma3ToolsexeAtStartupToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.StartArma3ToolsexeAtStartupToolStripMenuItem.Text = "Start Arma3Tools.exe at startup"
        Me.StartArma3ToolsexeAtStartupToolStripMenuItem.Visible = False
        '
        'AlwaysStartWithDebugToolStripMenuItem
        '
        Me.AlwaysStartWithDebugToolStripMenuItem.Name = "AlwaysStartWithDebugToolStripMenuItem"
        Me.AlwaysStartWithDebugToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.AlwaysStartWithDebugToolStripMenuItem.Text = "Always start with debug"
        Me.AlwaysStartWithDebugToolStripMenuItem.Visible = False
        '
        'MountPDriveOnStartupToolStripMenuItem1
        '
        Me.MountPDriveOnStartupToolStripMenuItem1.Name = "MountPDriveOnStartupToolStripMenuItem1"
        Me.MountPDriveOnStartupToolStripMenuItem1.Size = New System.Drawing.Size(258, 22)
        Me.MountPDriveOnStartupToolStripMenuItem1.Text = "Mount P drive on startup"
        '
        'OpenLogsFolderToolStripMenuItem
        '
        Me.OpenLogsFolderToolStripMenuItem.Image = My.Resources.Resources.folder
        Me.OpenLogsFolderToolStripMenuItem.Name = "OpenLogsFolderToolStripMenuItem"
        Me.OpenLogsFolderToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.OpenLogsFolderToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.OpenLogsFolderToolStripMenuItem.Text = "Open logs folder"
        Me.OpenLogsFolderToolStripMenuItem.Visible = False
        '
        'RunSteamToolStripMenuItem
        '
        Me.RunSteamToolStripMenuItem.Image = My.Resources.Resources.steam
        Me.RunSteamToolStripMenuItem.Name = "RunSteamToolStripMenuItem"
        Me.RunSteamToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.RunSteamToolStripMenuItem.Text = "Steam"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(199, 6)
        '
        'FileOperationToolStripMenuItem
        '
        Me.FileOperationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AudioToolStripMenuItem, Me.BrankRevToolStripMenuItem, Me.BinarizeToolStripMenuItem, Me.BinMakeToolStripMenuItem, Me.CfgConvertToolStripMenuItem, Me.CfgConvertFilechngToolStripMenuItem, Me.DSUtilsToolStripMenuItem, Me.FBXToRTMToolStripMenuItem, Me.FileBankToolStripMenuItem, Me.FontToTGAToolStripMenuItem, Me.FontToPAAToolStripMenuItem, Me.ImageToPAAToolStripMenuItem})
        Me.FileOperationToolStripMenuItem.Name = "FileOperationToolStripMenuItem"
        Me.FileOperationToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.FileOperationToolStripMenuItem.Text = "File Operation"
        '
        'AudioToolStripMenuItem
        '
        Me.AudioToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WAVToLIPToolStripMenuItem, Me.WAVToWSSToolStripMenuItem, Me.WSSDecoderToolStripMenuItem})
        Me.AudioToolStripMenuItem.Image = My.Resources.Resources.folder
        Me.AudioToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AudioToolStripMenuItem.Name = "AudioToolStripMenuItem"
        Me.AudioToolStripMenuItem.Size = New System.Drawing.Size(180, 28)
        Me.AudioToolStripMenuItem.Text = "Audio"
        '
        'WAVToLIPToolStripMenuItem
        '
        Me.WAVToLIPToolStripMenuItem.Image = My.Resources.Resources.ico_default
        Me.WAVToLIPToolStripMenuItem.Name = "WAVToLIPToolStripMenuItem"
        Me.WAVToLIPToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.WAVToLIPToolStripMenuItem.Text = "WAVToLIP"
        '
        'WAVToWSSToolStripMenuItem
        '
        Me.WAVToWSSToolStripMenuItem.Image = My.Resources.Resources.ico_default
        Me.WAVToWSSToolStripMenuItem.Name = "WAVToWSSToolStripMenuItem"
        Me.WAVToWSSToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.WAVToWSSToolStripMenuItem.Text = "WAVToWSS"
        '
        'WSSDecoderToolStripMenuItem
        '
        Me.WSSDecoderToolStripMenuItem.Image = My.Resources.Resources.ico_default
        Me.WSSDecoderToolStripMenuItem.Name = "WSSDecoderToolStripMenuItem"
        Me.WSSDecoderToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.WSSDecoderToolStripMenuItem.Text = "WSSDecoder"
        '
        'BrankRevToolStripMenuItem
        '
        Me.BrankRevToolStripMenuItem.Image = My.Resources.Resources.ico_default
        Me.BrankRevToolStripMenuItem.Name = "BrankRevToolStripMenuItem"
        Me.BrankRevToolStripMenuItem.Size = New System.Drawing.Size(180, 28)
        Me.BrankRevToolStripMenuItem.Text = "BrankRev"
        '
        'BinarizeToolStripMenuItem
        '
        Me.BinarizeToolStripMenuItem.Image = My.Resources.Resources.folder
        Me.BinarizeToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BinarizeToolStripMenuItem.Name = "BinarizeToolStripMenuItem"
        Me.BinarizeToolStripMenuItem.Size = New System.Drawing.Size(180, 28)
        Me.BinarizeToolStripMenuItem.Text = "Binarize"
        '
        'BinMakeToolStripMenuItem
        '
        Me.BinMakeToolStripMenuItem.Image = My.Resources.Resources.folder
        Me.BinMakeToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BinMakeToolStripMenuItem.Name = "BinMakeToolStripMenuItem"
        Me.BinMakeToolStripMenuItem.Size = New System.Drawing.Size(180, 28)
        Me.BinMakeToolStripMenuItem.Text = "BinMake"
        '
        'CfgConvertToolStripMenuItem
        '
        Me.CfgConvertToolStripMenuItem.Image = My.Resources.Resources.ico_default
        Me.CfgConvertToolStripMenuItem.Name = "CfgConvertToolStripMenuItem"
        Me.CfgConvertToolStripMenuItem.Size = New System.Drawing.Size(180, 28)
        Me.CfgConvertToolStripMenuItem.Text = "CfgConvert"
        '
        'CfgConvertFilechngToolStripMenuItem
        '
        Me.CfgConvertFilechngToolStripMenuItem.Image = My.Resources.Resources.folder
        Me.CfgConvertFilechngToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CfgConvertFilechngToolStripMenuItem.Name = "CfgConvertFilechngToolStripMenuItem"
        Me.CfgConvertFilechngToolStripMenuItem.Size = New System.Drawing.Size(180, 28)
        Me.CfgConvertFilechngToolStripMenuItem.Text = "CfgConvertFilechng"
        '
        'DSUtilsToolStripMenuItem
        '
        Me.DSUtilsToolStripMenuItem.Image = My.Resources.Resources.ico_default
        Me.DSUtilsToolStripMenuItem.Name = "DSUtilsToolStripMenuItem"
        Me.DSUtilsToolStripMenuItem.Size = New System.Drawing.Size(180, 28)
        Me.DSUtilsToolStripMenuItem.Text = "DS Utils"
        '
        'FBXToRTMToolStripMenuItem
        '
        Me.FBXToRTMToolStripMenuItem.Image = My.Resources.Resources.ico_default
        Me.FBXToRTMToolStripMenuItem.Name = "FBXToRTMToolStripMenuItem"
        Me.FBXToRTMToolStripMenuItem.Size = New System.Drawing.Size(180, 28)
        Me.FBXToRTMToolStripMenuItem.Text = "FBXToRTM"
        '
        'FileBankToolStripMenuItem
        '
        Me.FileBankToolStripMenuItem.Image = My.Resources.Resources.ico_default
        Me.FileBankToolStripMenuItem.Name = "FileBankToolStripMenuItem"
        Me.FileBankToolStripMenuItem.Size = New System.Drawing.Size(180, 28)
        Me.FileBankToolStripMenuItem.Text = "FileBank"
        '
        'FontToTGAToolStripMenuItem
        '
        Me.FontToTGAToolStripMenuItem.Image = My.Resources.Resources.ico_default
        Me.FontToTGAToolStripMenuItem.Name = "FontToTGAToolStripMenuItem"
        Me.FontToTGAToolStripMenuItem.Size = New System.Drawing.Size(180, 28)
        Me.FontToTGAToolStripMenuItem.Text = "FontToTGA"
        '
        'FontToPAAToolStripMenuItem
        '
        Me.FontToPAAToolStripMenuItem.Image = My.Resources.Resources.ico_default
        Me.FontToPAAToolStripMenuItem.Name = "FontToPAAToolStripMenuItem"
        Me.FontToPAAToolStripMenuItem.Size = New System.Drawing.Size(180, 28)
        Me.FontToPAAToolStripMenuItem.Text = "FontToPAA"
        '
        'ImageToPAAToolStripMenuItem
        '
        Me.ImageToPAAToolStripMenuItem.Image = My.Resources.Resources.ico_default
        Me.ImageToPAAToolStripMenuItem.Name = "ImageToPAAToolStripMenuItem"
        Me.ImageToPAAToolStripMenuItem.Size = New System.Drawing.Size(180, 28)
        Me.ImageToPAAToolStripMenuItem.Text = "ImageToPAA"
        '
        'MiscToolStripMenuItem
        '
        Me.MiscToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ModHashCalculatorToolStripMenuItem1, Me.BuldozerConfiguratorToolStripMenuItem1, Me.FileAssocToolStripMenuItem1, Me.DiagnosticToolStripMenuItem, Me.ToolStripSeparator13, Me.MountPDriveToolStripMenuItem, Me.UnmountPDriveToolStripMenuItem, Me.ToolStripSeparator11, Me.HelpToolStripMenuItem1, Me.LicenceToolStripMenuItem1})
        Me.MiscToolStripMenuItem.Name = "MiscToolStripMenuItem"
        Me.MiscToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.MiscToolStripMenuItem.Text = "Misc"
        Me.MiscToolStripMenuItem.Visible = False
        '
        'ModHashCalculatorToolStripMenuItem1
        '
        Me.ModHashCalculatorToolStripMenuItem1.Image = My.Resources.Resources.ModHashCalculator
        Me.ModHashCalculatorToolStripMenuItem1.Name = "ModHashCalculatorToolStripMenuItem1"
        Me.ModHashCalculatorToolStripMenuItem1.Size = New System.Drawing.Size(189, 22)
        Me.ModHashCalculatorToolStripMenuItem1.Text = "Mod Hash Calculator"
        '
        'BuldozerConfiguratorToolStripMenuItem1
        '
        Me.BuldozerConfiguratorToolStripMenuItem1.Image = My.Resources.Resources.eula
        Me.BuldozerConfiguratorToolStripMenuItem1.Name = "BuldozerConfiguratorToolStripMenuItem1"
        Me.BuldozerConfiguratorToolStripMenuItem1.Size = New System.Drawing.Size(189, 22)
        Me.BuldozerConfiguratorToolStripMenuItem1.Text = "Buldozer configurator"
        '
        'FileAssocToolStripMenuItem1
        '
        Me.FileAssocToolStripMenuItem1.Image = My.Resources.Resources.ico_default
        Me.FileAssocToolStripMenuItem1.Name = "FileAssocToolStripMenuItem1"
        Me.FileAssocToolStripMenuItem1.Size = New System.Drawing.Size(189, 22)
        Me.FileAssocToolStripMenuItem1.Text = "File assoc"
        '
        'DiagnosticToolStripMenuItem
        '
        Me.DiagnosticToolStripMenuItem.Image = My.Resources.Resources.ico_script
        Me.DiagnosticToolStripMenuItem.Name = "DiagnosticToolStripMenuItem"
        Me.DiagnosticToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.DiagnosticToolStripMenuItem.Text = "Diagnostic"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(186, 6)
        '
        'MountPDriveToolStripMenuItem
        '
        Me.MountPDriveToolStripMenuItem.Image = My.Resources.Resources.ico_default
        Me.MountPDriveToolStripMenuItem.Name = "MountPDriveToolStripMenuItem"
        Me.MountPDriveToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.MountPDriveToolStripMenuItem.Text = "Mount P:Drive"
        '
        'UnmountPDriveToolStripMenuItem
        '
        Me.UnmountPDriveToolStripMenuItem.Image = My.Resources.Resources.ico_default
        Me.UnmountPDriveToolStripMenuItem.Name = "UnmountPDriveToolStripMenuItem"
        Me.UnmountPDriveToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.UnmountPDriveToolStripMenuItem.Text = "Unmount P:Drive"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(186, 6)
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.Image = My.Resources.Resources.ico_help
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(189, 22)
        Me.HelpToolStripMenuItem1.Text = "Help"
        '
        'LicenceToolStripMenuItem1
        '
        Me.LicenceToolStripMenuItem1.Image = My.Resources.Resources.ico_info
        Me.LicenceToolStripMenuItem1.Name = "LicenceToolStripMenuItem1"
        Me.LicenceToolStripMenuItem1.Size = New System.Drawing.Size(189, 22)
        Me.LicenceToolStripMenuItem1.Text = "Licence"
        '
        'ExternalToolStripMenuItem
        '
        Me.ExternalToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PoseidonToolsToolStripMenuItem, Me.MikeroToolsToolStripMenuItem})
        Me.ExternalToolStripMenuItem.Name = "ExternalToolStripMenuItem"
        Me.ExternalToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.ExternalToolStripMenuItem.Text = "External"
        '
        'PoseidonToolsToolStripMenuItem
        '
        Me.PoseidonToolsToolStripMenuItem.Image = My.Resources.Resources.script
        Me.PoseidonToolsToolStripMenuItem.Name = "PoseidonToolsToolStripMenuItem"
        Me.PoseidonToolsToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.PoseidonToolsToolStripMenuItem.Text = "Poseidon Tools"
        '
        'MikeroToolsToolStripMenuItem
        '
        Me.MikeroToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PboProjectToolStripMenuItem, Me.ElitnessToolStripMenuItem, Me.DePewToolStripMenuItem, Me.DeRapToolStripMenuItem, Me.DeWrpToolStripMenuItem})
        Me.MikeroToolsToolStripMenuItem.Image = My.Resources.Resources.mikero
        Me.MikeroToolsToolStripMenuItem.Name = "MikeroToolsToolStripMenuItem"
        Me.MikeroToolsToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.MikeroToolsToolStripMenuItem.Text = "Mikero's Tools"
        '
        'PboProjectToolStripMenuItem
        '
        Me.PboProjectToolStripMenuItem.Name = "PboProjectToolStripMenuItem"
        Me.PboProjectToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.PboProjectToolStripMenuItem.Text = "PboProject"
        '
        'ElitnessToolStripMenuItem
        '
        Me.ElitnessToolStripMenuItem.Name = "ElitnessToolStripMenuItem"
        Me.ElitnessToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.ElitnessToolStripMenuItem.Text = "Eliteness"
        '
        'DePewToolStripMenuItem
        '
        Me.DePewToolStripMenuItem.Name = "DePewToolStripMenuItem"
        Me.DePewToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.DePewToolStripMenuItem.Text = "DePew"
        '
        'DeRapToolStripMenuItem
        '
        Me.DeRapToolStripMenuItem.Name = "DeRapToolStripMenuItem"
        Me.DeRapToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.DeRapToolStripMenuItem.Text = "DeRap"
        '
        'DeWrpToolStripMenuItem
        '
        Me.DeWrpToolStripMenuItem.Name = "DeWrpToolStripMenuItem"
        Me.DeWrpToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.DeWrpToolStripMenuItem.Text = "DeWrp"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(199, 6)
        '
        'PublisherToolStripMenuItem
        '
        Me.PublisherToolStripMenuItem.Image = My.Resources.Resources.publisher
        Me.PublisherToolStripMenuItem.Name = "PublisherToolStripMenuItem"
        Me.PublisherToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.PublisherToolStripMenuItem.Text = "Publisher"
        '
        'AddonBuilderToolStripMenuItem
        '
        Me.AddonBuilderToolStripMenuItem.Image = My.Resources.Resources.addonbuilder
        Me.AddonBuilderToolStripMenuItem.Name = "AddonBuilderToolStripMenuItem"
        Me.AddonBuilderToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.AddonBuilderToolStripMenuItem.Text = "Addon Builder"
        '
        'ObjectBuilderToolStripMenuItem
        '
        Me.ObjectBuilderToolStripMenuItem.Image = My.Resources.Resources.ob
        Me.ObjectBuilderToolStripMenuItem.Name = "ObjectBuilderToolStripMenuItem"
        Me.ObjectBuilderToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.ObjectBuilderToolStripMenuItem.Text = "Object Builder"
        '
        'TerrainBuilderToolStripMenuItem
        '
        Me.TerrainBuilderToolStripMenuItem.Image = My.Resources.Resources.tb
        Me.TerrainBuilderToolStripMenuItem.Name = "TerrainBuilderToolStripMenuItem"
        Me.TerrainBuilderToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.TerrainBuilderToolStripMenuItem.Text = "Terrain Builder"
        '
        'TerrainProcessorToolStripMenuItem
        '
        Me.TerrainProcessorToolStripMenuItem.Image = My.Resources.Resources.tp1
        Me.TerrainProcessorToolStripMenuItem.Name = "TerrainProcessorToolStripMenuItem"
        Me.TerrainProcessorToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.TerrainProcessorToolStripMenuItem.Text = "Terrain Processor"
        '
        'GameUpdaterToolStripMenuItem
        '
        Me.GameUpdaterToolStripMenuItem.Image = My.Resources.Resources.ab
        Me.GameUpdaterToolStripMenuItem.Name = "GameUpdaterToolStripMenuItem"
        Me.GameUpdaterToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.GameUpdaterToolStripMenuItem.Text = "Game Updater"
        '
        'TexView2ToolStripMenuItem2
        '
        Me.TexView2ToolStripMenuItem2.Image = My.Resources.Resources.tv2
        Me.TexView2ToolStripMenuItem2.Name = "TexView2ToolStripMenuItem2"
        Me.TexView2ToolStripMenuItem2.Size = New System.Drawing.Size(202, 22)
        Me.TexView2ToolStripMenuItem2.Text = "TexView2"
        '
        'FSMEditorToolStripMenuItem2
        '
        Me.FSMEditorToolStripMenuItem2.Image = My.Resources.Resources.fsmeditor
        Me.FSMEditorToolStripMenuItem2.Name = "FSMEditorToolStripMenuItem2"
        Me.FSMEditorToolStripMenuItem2.Size = New System.Drawing.Size(202, 22)
        Me.FSMEditorToolStripMenuItem2.Text = "FSMEditor"
        '
        'CustomizeToolStripMenuItem
        '
        Me.CustomizeToolStripMenuItem.Name = "CustomizeToolStripMenuItem"
        Me.CustomizeToolStripMenuItem.Size = New System.Drawing.Size(32, 19)
        Me.CustomizeToolStripMenuItem.Text = "&Customize"
        '
        'OptionsToolStripMenuItem1
        '
        Me.OptionsToolStripMenuItem1.Name = "OptionsToolStripMenuItem1"
        Me.OptionsToolStripMenuItem1.Size = New System.Drawing.Size(32, 19)
        Me.OptionsToolStripMenuItem1.Text = "&Options"
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(32, 19)
        Me.ContentsToolStripMenuItem.Text = "&Contents"
        '
        'IndexToolStripMenuItem
        '
        Me.IndexToolStripMenuItem.Name = "IndexToolStripMenuItem"
        Me.IndexToolStripMenuItem.Size = New System.Drawing.Size(32, 19)
        Me.IndexToolStripMenuItem.Text = "&Index"
        '
        'SearchToolStripMenuItem
        '
        Me.SearchToolStripMenuItem.Name = "SearchToolStripMenuItem"
        Me.SearchToolStripMenuItem.Size = New System.Drawing.Size(32, 19)
        Me.SearchToolStripMenuItem.Text = "&Search"
        '
        'toolStripSeparator7
        '
        Me.toolStripSeparator7.Name = "toolStripSeparator7"
        Me.toolStripSeparator7.Size = New System.Drawing.Size(6, 6)
        '
        'AboutToolStripMenuItem1
        '
        Me.AboutToolStripMenuItem1.Name = "AboutToolStripMenuItem1"
        Me.AboutToolStripMenuItem1.Size = New System.Drawing.Size(32, 19)
        Me.AboutToolStripMenuItem1.Text = "&About..."
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Image = CType(resources.GetObject("NewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.NewToolStripMenuItem.Text = "&New"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.OpenToolStripMenuItem.Text = "&Open"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(149, 6)
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SaveToolStripMenuItem.Text = "&Save"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save &As"
        '
        'toolStripSeparator3
        '
        Me.toolStripSeparator3.Name = "toolStripSeparator3"
        Me.toolStripSeparator3.Size = New System.Drawing.Size(149, 6)
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Image = CType(resources.GetObject("PrintToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PrintToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.PrintToolStripMenuItem.Text = "&Print"
        '
        'PrintPreviewToolStripMenuItem
        '
        Me.PrintPreviewToolStripMenuItem.Image = CType(resources.GetObject("PrintPreviewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PrintPreviewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintPreviewToolStripMenuItem.Name = "PrintPreviewToolStripMenuItem"
        Me.PrintPreviewToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.PrintPreviewToolStripMenuItem.Text = "Print Pre&view"
        '
        'toolStripSeparator4
        '
        Me.toolStripSeparator4.Name = "toolStripSeparator4"
        Me.toolStripSeparator4.Size = New System.Drawing.Size(149, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'UndoToolStripMenuItem
        '
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        Me.UndoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.UndoToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.UndoToolStripMenuItem.Text = "&Undo"
        '
        'RedoToolStripMenuItem
        '
        Me.RedoToolStripMenuItem.Name = "RedoToolStripMenuItem"
        Me.RedoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.RedoToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.RedoToolStripMenuItem.Text = "&Redo"
        '
        'toolStripSeparator5
        '
        Me.toolStripSeparator5.Name = "toolStripSeparator5"
        Me.toolStripSeparator5.Size = New System.Drawing.Size(149, 6)
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Image = CType(resources.GetObject("CutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CutToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.CutToolStripMenuItem.Text = "Cu&t"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Image = CType(resources.GetObject("CopyToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.CopyToolStripMenuItem.Text = "&Copy"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Image = CType(resources.GetObject("PasteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PasteToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.PasteToolStripMenuItem.Text = "&Paste"
        '
        'toolStripSeparator6
        '
        Me.toolStripSeparator6.Name = "toolStripSeparator6"
        Me.toolStripSeparator6.Size = New System.Drawing.Size(149, 6)
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SelectAllToolStripMenuItem.Text = "Select &All"
        '
        'ToolStripContainer1
        '
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.AutoScroll = True
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.misc)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.creation)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.file_operations)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(424, 437)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(424, 461)
        Me.ToolStripContainer1.TabIndex = 14
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.mnu_main)
        '
        'mnu_main
        '
        Me.mnu_main.Dock = System.Windows.Forms.DockStyle.None
        Me.mnu_main.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolStripMenuItemView, Me.MiscToolStripMenuItem1, Me.PreferencesToolStripMenuItem, Me.ExternalToolStripMenuItem1, Me.HelpToolStripMenuItem})
        Me.mnu_main.Location = New System.Drawing.Point(0, 0)
        Me.mnu_main.Name = "mnu_main"
        Me.mnu_main.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.mnu_main.Size = New System.Drawing.Size(424, 24)
        Me.mnu_main.TabIndex = 0
        Me.mnu_main.Text = "Menu"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowLicenceToolStripMenuItem, Me.ToolStripSeparator14, Me.SteamToolStripMenuItem, Me.ToolStripSeparator10, Me.HideToolStripMenuItem, Me.QuitToolStripMenuItem})
        Me.FileToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.ShortcutKeyDisplayString = "F"
        Me.FileToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'ShowLicenceToolStripMenuItem
        '
        Me.ShowLicenceToolStripMenuItem.Image = My.Resources.Resources.ico_info
        Me.ShowLicenceToolStripMenuItem.Name = "ShowLicenceToolStripMenuItem"
        Me.ShowLicenceToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.ShowLicenceToolStripMenuItem.Text = "Show licence"
        Me.ShowLicenceToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(132, 6)
        Me.ToolStripSeparator14.Visible = False
        '
        'SteamToolStripMenuItem
        '
        Me.SteamToolStripMenuItem.Name = "SteamToolStripMenuItem"
        Me.SteamToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.SteamToolStripMenuItem.Text = "Steam"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(132, 6)
        '
        'HideToolStripMenuItem
        '
        Me.HideToolStripMenuItem.Name = "HideToolStripMenuItem"
        Me.HideToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.HideToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.HideToolStripMenuItem.Text = "Hide"
        '
        'QuitToolStripMenuItem
        '
        Me.QuitToolStripMenuItem.Name = "QuitToolStripMenuItem"
        Me.QuitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.QuitToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.QuitToolStripMenuItem.Text = "Quit"
        '
        'ToolStripMenuItemView
        '
        Me.ToolStripMenuItemView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenArma3ToolsDirectoryToolStripMenuItem, Me.OpenPDriveToolStripMenuItem, Me.OpenLogsFolderToolStripMenuItem1, Me.OpenSamplesToolStripMenuItem})
        Me.ToolStripMenuItemView.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ToolStripMenuItemView.Name = "ToolStripMenuItemView"
        Me.ToolStripMenuItemView.Size = New System.Drawing.Size(41, 20)
        Me.ToolStripMenuItemView.Text = "View"
        '
        'OpenArma3ToolsDirectoryToolStripMenuItem
        '
        Me.OpenArma3ToolsDirectoryToolStripMenuItem.Image = My.Resources.Resources.folder
        Me.OpenArma3ToolsDirectoryToolStripMenuItem.Name = "OpenArma3ToolsDirectoryToolStripMenuItem"
        Me.OpenArma3ToolsDirectoryToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.OpenArma3ToolsDirectoryToolStripMenuItem.Text = "Open Arma 3 Tools Directory"
        '
        'OpenPDriveToolStripMenuItem
        '
        Me.OpenPDriveToolStripMenuItem.Image = My.Resources.Resources.folder
        Me.OpenPDriveToolStripMenuItem.Name = "OpenPDriveToolStripMenuItem"
        Me.OpenPDriveToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.OpenPDriveToolStripMenuItem.Text = "Open P Drive"
        '
        'OpenLogsFolderToolStripMenuItem1
        '
        Me.OpenLogsFolderToolStripMenuItem1.Image = My.Resources.Resources.folder
        Me.OpenLogsFolderToolStripMenuItem1.Name = "OpenLogsFolderToolStripMenuItem1"
        Me.OpenLogsFolderToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.OpenLogsFolderToolStripMenuItem1.Size = New System.Drawing.Size(212, 22)
        Me.OpenLogsFolderToolStripMenuItem1.Text = "Open logs folder"
        '
        'OpenSamplesToolStripMenuItem
        '
        Me.OpenSamplesToolStripMenuItem.Image = My.Resources.Resources.folder
        Me.OpenSamplesToolStripMenuItem.Name = "OpenSamplesToolStripMenuItem"
        Me.OpenSamplesToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.OpenSamplesToolStripMenuItem.Text = "Open Samples"
        '
        'MiscToolStripMenuItem1
        '
        Me.MiscToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ModHashCalculatorToolStripMenuItem, Me.FileAssocToolStripMenuItem, Me.MapFoldersToolStripMenuItem, Me.DiagnosticToolStripMenuItem1, Me.ToolStripSeparator12, Me.UnmountPDriveToolStripMenuItem1, Me.MountPDriveToolStripMenuItem1})
        Me.MiscToolStripMenuItem1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MiscToolStripMenuItem1.Name = "MiscToolStripMenuItem1"
        Me.MiscToolStripMenuItem1.ShortcutKeyDisplayString = "M"
        Me.MiscToolStripMenuItem1.Size = New System.Drawing.Size(39, 20)
        Me.MiscToolStripMenuItem1.Text = "Misc"
        '
        'ModHashCalculatorToolStripMenuItem
        '
        Me.ModHashCalculatorToolStripMenuItem.Image = My.Resources.Resources.ModHashCalculator
        Me.ModHashCalculatorToolStripMenuItem.Name = "ModHashCalculatorToolStripMenuItem"
        Me.ModHashCalculatorToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.ModHashCalculatorToolStripMenuItem.Text = "Mod Hash Calculator"
        '
        'FileAssocToolStripMenuItem
        '
        Me.FileAssocToolStripMenuItem.Image = My.Resources.Resources.ico_default
        Me.FileAssocToolStripMenuItem.Name = "FileAssocToolStripMenuItem"
        Me.FileAssocToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.FileAssocToolStripMenuItem.Text = "File association"
        '
        'MapFoldersToolStripMenuItem
        '
        Me.MapFoldersToolStripMenuItem.Image = My.Resources.Resources.ico_default
        Me.MapFoldersToolStripMenuItem.Name = "MapFoldersToolStripMenuItem"
        Me.MapFoldersToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.MapFoldersToolStripMenuItem.Text = "Map folders"
        '
        'DiagnosticToolStripMenuItem1
        '
        Me.DiagnosticToolStripMenuItem1.Image = My.Resources.Resources.ico_script
        Me.DiagnosticToolStripMenuItem1.Name = "DiagnosticToolStripMenuItem1"
        Me.DiagnosticToolStripMenuItem1.Size = New System.Drawing.Size(172, 22)
        Me.DiagnosticToolStripMenuItem1.Text = "Diagnostic"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(169, 6)
        '
        'UnmountPDriveToolStripMenuItem1
        '
        Me.UnmountPDriveToolStripMenuItem1.Image = My.Resources.Resources.ico_default
        Me.UnmountPDriveToolStripMenuItem1.Name = "UnmountPDriveToolStripMenuItem1"
        Me.UnmountPDriveToolStripMenuItem1.Size = New System.Drawing.Size(172, 22)
        Me.UnmountPDriveToolStripMenuItem1.Text = "Unmount P Drive"
        '
        'MountPDriveToolStripMenuItem1
        '
        Me.MountPDriveToolStripMenuItem1.Image = My.Resources.Resources.ico_default
        Me.MountPDriveToolStripMenuItem1.Name = "MountPDriveToolStripMenuItem1"
        Me.MountPDriveToolStripMenuItem1.Size = New System.Drawing.Size(172, 22)
        Me.MountPDriveToolStripMenuItem1.Text = "Mount P Drive"
        '
        'PreferencesToolStripMenuItem
        '
        Me.PreferencesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsiniFileToolStripMenuItem, Me.BuldozerToolStripMenuItem, Me.ToolStripSeparator9, Me.MountPDriveOnStartupToolStripMenuItem, Me.AlwaysHideAtStartupToolStripMenuItem, Me.CheckIfSteamIsRunningAtStartupToolStripMenuItem1})
        Me.PreferencesToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.PreferencesToolStripMenuItem.Name = "PreferencesToolStripMenuItem"
        Me.PreferencesToolStripMenuItem.ShortcutKeyDisplayString = "P"
        Me.PreferencesToolStripMenuItem.Size = New System.Drawing.Size(77, 20)
        Me.PreferencesToolStripMenuItem.Text = "Preferences"
        '
        'SettingsiniFileToolStripMenuItem
        '
        Me.SettingsiniFileToolStripMenuItem.Image = My.Resources.Resources.clipboard
        Me.SettingsiniFileToolStripMenuItem.Name = "SettingsiniFileToolStripMenuItem"
        Me.SettingsiniFileToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.SettingsiniFileToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.SettingsiniFileToolStripMenuItem.Text = "Options"
        '
        'BuldozerToolStripMenuItem
        '
        Me.BuldozerToolStripMenuItem.Image = My.Resources.Resources.eula
        Me.BuldozerToolStripMenuItem.Name = "BuldozerToolStripMenuItem"
        Me.BuldozerToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.BuldozerToolStripMenuItem.Text = "Buldozer Configurator"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(255, 6)
        '
        'AlwaysHideAtStartupToolStripMenuItem
        '
        Me.AlwaysHideAtStartupToolStripMenuItem.Name = "AlwaysHideAtStartupToolStripMenuItem"
        Me.AlwaysHideAtStartupToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.AlwaysHideAtStartupToolStripMenuItem.Text = "Always hide on startup"
        '
        'CheckIfSteamIsRunningAtStartupToolStripMenuItem1
        '
        Me.CheckIfSteamIsRunningAtStartupToolStripMenuItem1.Name = "CheckIfSteamIsRunningAtStartupToolStripMenuItem1"
        Me.CheckIfSteamIsRunningAtStartupToolStripMenuItem1.Size = New System.Drawing.Size(258, 22)
        Me.CheckIfSteamIsRunningAtStartupToolStripMenuItem1.Text = "Run Steam on startup of the Launcher"
        '
        'MountPDriveOnStartupToolStripMenuItem
        '
        Me.MountPDriveOnStartupToolStripMenuItem.Name = "MountPDriveOnStartupToolStripMenuItem"
        Me.MountPDriveOnStartupToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.MountPDriveOnStartupToolStripMenuItem.Text = "Mount P drive on startup"
        '
        'ExternalToolStripMenuItem1
        '
        Me.ExternalToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PoseidonToolsToolStripMenuItem1, Me.MikerosToolsToolStripMenuItem})
        Me.ExternalToolStripMenuItem1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ExternalToolStripMenuItem1.Name = "ExternalToolStripMenuItem1"
        Me.ExternalToolStripMenuItem1.ShortcutKeyDisplayString = "E"
        Me.ExternalToolStripMenuItem1.Size = New System.Drawing.Size(59, 20)
        Me.ExternalToolStripMenuItem1.Text = "External"
        '
        'PoseidonToolsToolStripMenuItem1
        '
        Me.PoseidonToolsToolStripMenuItem1.Image = My.Resources.Resources.script
        Me.PoseidonToolsToolStripMenuItem1.Name = "PoseidonToolsToolStripMenuItem1"
        Me.PoseidonToolsToolStripMenuItem1.Size = New System.Drawing.Size(145, 22)
        Me.PoseidonToolsToolStripMenuItem1.Text = "Poseidon Tools"
        '
        'MikerosToolsToolStripMenuItem
        '
        Me.MikerosToolsToolStripMenuItem.Image = My.Resources.Resources.mikero
        Me.MikerosToolsToolStripMenuItem.Name = "MikerosToolsToolStripMenuItem"
        Me.MikerosToolsToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.MikerosToolsToolStripMenuItem.Text = "Mikero's Tools"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Arma3ToolsToolStripMenuItem, Me.LauncherToolStripMenuItem, Me.ToolStripSeparator15, Me.LatestNewsToolStripMenuItem})
        Me.HelpToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.HelpToolStripMenuItem.Image = My.Resources.Resources.ico_help
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.ShortcutKeyDisplayString = "H"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'Arma3ToolsToolStripMenuItem
        '
        Me.Arma3ToolsToolStripMenuItem.Image = My.Resources.Resources.ico_help
        Me.Arma3ToolsToolStripMenuItem.Name = "Arma3ToolsToolStripMenuItem"
        Me.Arma3ToolsToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.Arma3ToolsToolStripMenuItem.Text = "Arma 3 Tools"
        '
        'LauncherToolStripMenuItem
        '
        Me.LauncherToolStripMenuItem.Image = My.Resources.Resources.ico_help
        Me.LauncherToolStripMenuItem.Name = "LauncherToolStripMenuItem"
        Me.LauncherToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.LauncherToolStripMenuItem.Text = "Launcher"
        Me.LauncherToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(133, 6)
        '
        'LatestNewsToolStripMenuItem
        '
        Me.LatestNewsToolStripMenuItem.Image = My.Resources.Resources.ico_info
        Me.LatestNewsToolStripMenuItem.Name = "LatestNewsToolStripMenuItem"
        Me.LatestNewsToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.LatestNewsToolStripMenuItem.Text = "TECHREPs"
        Me.LatestNewsToolStripMenuItem.ToolTipText = "Last information from the Tools Commissar"
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(424, 461)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.mnu_main
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(500, 500)
        Me.MinimumSize = New System.Drawing.Size(432, 467)
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Arma 3 Tools"
        Me.file_operations.ResumeLayout(False)
        Me.creation.ResumeLayout(False)
        Me.misc.ResumeLayout(False)
        Me.mnu_notify.ResumeLayout(False)
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.mnu_main.ResumeLayout(False)
        Me.mnu_main.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
