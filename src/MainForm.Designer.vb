<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.gbAddPreDefinedFolders = New System.Windows.Forms.GroupBox()
        Me.cbCommonStartup = New System.Windows.Forms.CheckBox()
        Me.cbCommonDownloads = New System.Windows.Forms.CheckBox()
        Me.cbCommonVideos = New System.Windows.Forms.CheckBox()
        Me.cbCommonPictures = New System.Windows.Forms.CheckBox()
        Me.cbCommonMusic = New System.Windows.Forms.CheckBox()
        Me.cbCommonDocuments = New System.Windows.Forms.CheckBox()
        Me.cbPublic = New System.Windows.Forms.CheckBox()
        Me.cbUsers = New System.Windows.Forms.CheckBox()
        Me.cbProgramFiles = New System.Windows.Forms.CheckBox()
        Me.cbStartMenu = New System.Windows.Forms.CheckBox()
        Me.cbPrinters = New System.Windows.Forms.CheckBox()
        Me.cbNetworkConnections = New System.Windows.Forms.CheckBox()
        Me.cbProgramsFeatures = New System.Windows.Forms.CheckBox()
        Me.cbHistory = New System.Windows.Forms.CheckBox()
        Me.cbWindows = New System.Windows.Forms.CheckBox()
        Me.cbStartup = New System.Windows.Forms.CheckBox()
        Me.cbDownloads = New System.Windows.Forms.CheckBox()
        Me.cbVideos = New System.Windows.Forms.CheckBox()
        Me.cbPictures = New System.Windows.Forms.CheckBox()
        Me.cbMusic = New System.Windows.Forms.CheckBox()
        Me.cbDocuments = New System.Windows.Forms.CheckBox()
        Me.cbContacts = New System.Windows.Forms.CheckBox()
        Me.cbUserFiles = New System.Windows.Forms.CheckBox()
        Me.cbResources = New System.Windows.Forms.CheckBox()
        Me.cbFonts = New System.Windows.Forms.CheckBox()
        Me.cbGames = New System.Windows.Forms.CheckBox()
        Me.cbFavorites = New System.Windows.Forms.CheckBox()
        Me.cbNetwork = New System.Windows.Forms.CheckBox()
        Me.cbSystem = New System.Windows.Forms.CheckBox()
        Me.cbAdministrativeTools = New System.Windows.Forms.CheckBox()
        Me.cbControlPanel = New System.Windows.Forms.CheckBox()
        Me.cbRecycleBin = New System.Windows.Forms.CheckBox()
        Me.cbComputer = New System.Windows.Forms.CheckBox()
        Me.gbCurrentlyPinnedItems = New System.Windows.Forms.GroupBox()
        Me.bUnpinItem = New System.Windows.Forms.Button()
        Me.lbCurrentlyPinnedItems = New System.Windows.Forms.ListBox()
        Me.pDev = New System.Windows.Forms.Panel()
        Me.lllDev = New System.Windows.Forms.LinkLabel()
        Me.llDev = New System.Windows.Forms.Label()
        Me.pbDev = New System.Windows.Forms.PictureBox()
        Me.bAddItem = New System.Windows.Forms.Button()
        Me.gbCustomFolder = New System.Windows.Forms.GroupBox()
        Me.tbIconNo = New System.Windows.Forms.TextBox()
        Me.tbIcon = New System.Windows.Forms.TextBox()
        Me.llIcon = New System.Windows.Forms.Label()
        Me.bIcon = New System.Windows.Forms.Button()
        Me.llPath = New System.Windows.Forms.Label()
        Me.bPath = New System.Windows.Forms.Button()
        Me.tbPath = New System.Windows.Forms.TextBox()
        Me.OFD = New System.Windows.Forms.OpenFileDialog()
        Me.FBD = New System.Windows.Forms.FolderBrowserDialog()
        Me.llFolder = New System.Windows.Forms.Label()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.gbAddPreDefinedFolders.SuspendLayout()
        Me.gbCurrentlyPinnedItems.SuspendLayout()
        Me.pDev.SuspendLayout()
        CType(Me.pbDev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbCustomFolder.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbAddPreDefinedFolders
        '
        Me.gbAddPreDefinedFolders.Controls.Add(Me.cbCommonStartup)
        Me.gbAddPreDefinedFolders.Controls.Add(Me.cbCommonDownloads)
        Me.gbAddPreDefinedFolders.Controls.Add(Me.cbCommonVideos)
        Me.gbAddPreDefinedFolders.Controls.Add(Me.cbCommonPictures)
        Me.gbAddPreDefinedFolders.Controls.Add(Me.cbCommonMusic)
        Me.gbAddPreDefinedFolders.Controls.Add(Me.cbCommonDocuments)
        Me.gbAddPreDefinedFolders.Controls.Add(Me.cbPublic)
        Me.gbAddPreDefinedFolders.Controls.Add(Me.cbUsers)
        Me.gbAddPreDefinedFolders.Controls.Add(Me.cbProgramFiles)
        Me.gbAddPreDefinedFolders.Controls.Add(Me.cbStartMenu)
        Me.gbAddPreDefinedFolders.Controls.Add(Me.cbPrinters)
        Me.gbAddPreDefinedFolders.Controls.Add(Me.cbNetworkConnections)
        Me.gbAddPreDefinedFolders.Controls.Add(Me.cbProgramsFeatures)
        Me.gbAddPreDefinedFolders.Controls.Add(Me.cbHistory)
        Me.gbAddPreDefinedFolders.Controls.Add(Me.cbWindows)
        Me.gbAddPreDefinedFolders.Controls.Add(Me.cbStartup)
        Me.gbAddPreDefinedFolders.Controls.Add(Me.cbDownloads)
        Me.gbAddPreDefinedFolders.Controls.Add(Me.cbVideos)
        Me.gbAddPreDefinedFolders.Controls.Add(Me.cbPictures)
        Me.gbAddPreDefinedFolders.Controls.Add(Me.cbMusic)
        Me.gbAddPreDefinedFolders.Controls.Add(Me.cbDocuments)
        Me.gbAddPreDefinedFolders.Controls.Add(Me.cbContacts)
        Me.gbAddPreDefinedFolders.Controls.Add(Me.cbUserFiles)
        Me.gbAddPreDefinedFolders.Controls.Add(Me.cbResources)
        Me.gbAddPreDefinedFolders.Controls.Add(Me.cbFonts)
        Me.gbAddPreDefinedFolders.Controls.Add(Me.cbGames)
        Me.gbAddPreDefinedFolders.Controls.Add(Me.cbFavorites)
        Me.gbAddPreDefinedFolders.Controls.Add(Me.cbNetwork)
        Me.gbAddPreDefinedFolders.Controls.Add(Me.cbSystem)
        Me.gbAddPreDefinedFolders.Controls.Add(Me.cbAdministrativeTools)
        Me.gbAddPreDefinedFolders.Controls.Add(Me.cbControlPanel)
        Me.gbAddPreDefinedFolders.Controls.Add(Me.cbRecycleBin)
        Me.gbAddPreDefinedFolders.Controls.Add(Me.cbComputer)
        Me.gbAddPreDefinedFolders.Location = New System.Drawing.Point(12, 12)
        Me.gbAddPreDefinedFolders.Name = "gbAddPreDefinedFolders"
        Me.gbAddPreDefinedFolders.Size = New System.Drawing.Size(364, 297)
        Me.gbAddPreDefinedFolders.TabIndex = 0
        Me.gbAddPreDefinedFolders.TabStop = False
        Me.gbAddPreDefinedFolders.Text = "Add Pre-Defined Folders"
        '
        'cbCommonStartup
        '
        Me.cbCommonStartup.AutoSize = True
        Me.cbCommonStartup.Location = New System.Drawing.Point(214, 272)
        Me.cbCommonStartup.Name = "cbCommonStartup"
        Me.cbCommonStartup.Size = New System.Drawing.Size(118, 19)
        Me.cbCommonStartup.TabIndex = 32
        Me.cbCommonStartup.Text = "Common Startup"
        Me.cbCommonStartup.UseVisualStyleBackColor = True
        '
        'cbCommonDownloads
        '
        Me.cbCommonDownloads.AutoSize = True
        Me.cbCommonDownloads.Location = New System.Drawing.Point(214, 247)
        Me.cbCommonDownloads.Name = "cbCommonDownloads"
        Me.cbCommonDownloads.Size = New System.Drawing.Size(139, 19)
        Me.cbCommonDownloads.TabIndex = 31
        Me.cbCommonDownloads.Text = "Common Downloads"
        Me.cbCommonDownloads.UseVisualStyleBackColor = True
        '
        'cbCommonVideos
        '
        Me.cbCommonVideos.AutoSize = True
        Me.cbCommonVideos.Location = New System.Drawing.Point(214, 222)
        Me.cbCommonVideos.Name = "cbCommonVideos"
        Me.cbCommonVideos.Size = New System.Drawing.Size(115, 19)
        Me.cbCommonVideos.TabIndex = 30
        Me.cbCommonVideos.Text = "Common Videos"
        Me.cbCommonVideos.UseVisualStyleBackColor = True
        '
        'cbCommonPictures
        '
        Me.cbCommonPictures.AutoSize = True
        Me.cbCommonPictures.Location = New System.Drawing.Point(214, 172)
        Me.cbCommonPictures.Name = "cbCommonPictures"
        Me.cbCommonPictures.Size = New System.Drawing.Size(121, 19)
        Me.cbCommonPictures.TabIndex = 28
        Me.cbCommonPictures.Text = "Common Pictures"
        Me.cbCommonPictures.UseVisualStyleBackColor = True
        '
        'cbCommonMusic
        '
        Me.cbCommonMusic.AutoSize = True
        Me.cbCommonMusic.Location = New System.Drawing.Point(214, 197)
        Me.cbCommonMusic.Name = "cbCommonMusic"
        Me.cbCommonMusic.Size = New System.Drawing.Size(111, 19)
        Me.cbCommonMusic.TabIndex = 29
        Me.cbCommonMusic.Text = "Common Music"
        Me.cbCommonMusic.UseVisualStyleBackColor = True
        '
        'cbCommonDocuments
        '
        Me.cbCommonDocuments.AutoSize = True
        Me.cbCommonDocuments.Location = New System.Drawing.Point(214, 147)
        Me.cbCommonDocuments.Name = "cbCommonDocuments"
        Me.cbCommonDocuments.Size = New System.Drawing.Size(141, 19)
        Me.cbCommonDocuments.TabIndex = 27
        Me.cbCommonDocuments.Text = "Common Documents"
        Me.cbCommonDocuments.UseVisualStyleBackColor = True
        '
        'cbPublic
        '
        Me.cbPublic.AutoSize = True
        Me.cbPublic.Location = New System.Drawing.Point(109, 172)
        Me.cbPublic.Name = "cbPublic"
        Me.cbPublic.Size = New System.Drawing.Size(59, 19)
        Me.cbPublic.TabIndex = 17
        Me.cbPublic.Text = "Public"
        Me.cbPublic.UseVisualStyleBackColor = True
        '
        'cbUsers
        '
        Me.cbUsers.AutoSize = True
        Me.cbUsers.Location = New System.Drawing.Point(109, 147)
        Me.cbUsers.Name = "cbUsers"
        Me.cbUsers.Size = New System.Drawing.Size(54, 19)
        Me.cbUsers.TabIndex = 16
        Me.cbUsers.Text = "Users"
        Me.cbUsers.UseVisualStyleBackColor = True
        '
        'cbProgramFiles
        '
        Me.cbProgramFiles.AutoSize = True
        Me.cbProgramFiles.Location = New System.Drawing.Point(109, 197)
        Me.cbProgramFiles.Name = "cbProgramFiles"
        Me.cbProgramFiles.Size = New System.Drawing.Size(98, 19)
        Me.cbProgramFiles.TabIndex = 18
        Me.cbProgramFiles.Text = "Program Files"
        Me.cbProgramFiles.UseVisualStyleBackColor = True
        '
        'cbStartMenu
        '
        Me.cbStartMenu.AutoSize = True
        Me.cbStartMenu.Location = New System.Drawing.Point(109, 97)
        Me.cbStartMenu.Name = "cbStartMenu"
        Me.cbStartMenu.Size = New System.Drawing.Size(85, 19)
        Me.cbStartMenu.TabIndex = 14
        Me.cbStartMenu.Text = "Start Menu"
        Me.cbStartMenu.UseVisualStyleBackColor = True
        '
        'cbPrinters
        '
        Me.cbPrinters.AutoSize = True
        Me.cbPrinters.Location = New System.Drawing.Point(214, 97)
        Me.cbPrinters.Name = "cbPrinters"
        Me.cbPrinters.Size = New System.Drawing.Size(66, 19)
        Me.cbPrinters.TabIndex = 25
        Me.cbPrinters.Text = "Printers"
        Me.cbPrinters.UseVisualStyleBackColor = True
        '
        'cbNetworkConnections
        '
        Me.cbNetworkConnections.AutoSize = True
        Me.cbNetworkConnections.Location = New System.Drawing.Point(214, 72)
        Me.cbNetworkConnections.Name = "cbNetworkConnections"
        Me.cbNetworkConnections.Size = New System.Drawing.Size(140, 19)
        Me.cbNetworkConnections.TabIndex = 24
        Me.cbNetworkConnections.Text = "Network Connections"
        Me.cbNetworkConnections.UseVisualStyleBackColor = True
        '
        'cbProgramsFeatures
        '
        Me.cbProgramsFeatures.AutoSize = True
        Me.cbProgramsFeatures.Location = New System.Drawing.Point(214, 122)
        Me.cbProgramsFeatures.Name = "cbProgramsFeatures"
        Me.cbProgramsFeatures.Size = New System.Drawing.Size(137, 19)
        Me.cbProgramsFeatures.TabIndex = 26
        Me.cbProgramsFeatures.Text = "Programs && Features"
        Me.cbProgramsFeatures.UseVisualStyleBackColor = True
        '
        'cbHistory
        '
        Me.cbHistory.AutoSize = True
        Me.cbHistory.Location = New System.Drawing.Point(109, 47)
        Me.cbHistory.Name = "cbHistory"
        Me.cbHistory.Size = New System.Drawing.Size(64, 19)
        Me.cbHistory.TabIndex = 12
        Me.cbHistory.Text = "History"
        Me.cbHistory.UseVisualStyleBackColor = True
        '
        'cbWindows
        '
        Me.cbWindows.AutoSize = True
        Me.cbWindows.Location = New System.Drawing.Point(109, 222)
        Me.cbWindows.Name = "cbWindows"
        Me.cbWindows.Size = New System.Drawing.Size(76, 19)
        Me.cbWindows.TabIndex = 19
        Me.cbWindows.Text = "Windows"
        Me.cbWindows.UseVisualStyleBackColor = True
        '
        'cbStartup
        '
        Me.cbStartup.AutoSize = True
        Me.cbStartup.Location = New System.Drawing.Point(109, 122)
        Me.cbStartup.Name = "cbStartup"
        Me.cbStartup.Size = New System.Drawing.Size(65, 19)
        Me.cbStartup.TabIndex = 15
        Me.cbStartup.Text = "Startup"
        Me.cbStartup.UseVisualStyleBackColor = True
        '
        'cbDownloads
        '
        Me.cbDownloads.AutoSize = True
        Me.cbDownloads.Location = New System.Drawing.Point(6, 247)
        Me.cbDownloads.Name = "cbDownloads"
        Me.cbDownloads.Size = New System.Drawing.Size(86, 19)
        Me.cbDownloads.TabIndex = 9
        Me.cbDownloads.Text = "Downloads"
        Me.cbDownloads.UseVisualStyleBackColor = True
        '
        'cbVideos
        '
        Me.cbVideos.AutoSize = True
        Me.cbVideos.Location = New System.Drawing.Point(6, 222)
        Me.cbVideos.Name = "cbVideos"
        Me.cbVideos.Size = New System.Drawing.Size(62, 19)
        Me.cbVideos.TabIndex = 8
        Me.cbVideos.Text = "Videos"
        Me.cbVideos.UseVisualStyleBackColor = True
        '
        'cbPictures
        '
        Me.cbPictures.AutoSize = True
        Me.cbPictures.Location = New System.Drawing.Point(6, 172)
        Me.cbPictures.Name = "cbPictures"
        Me.cbPictures.Size = New System.Drawing.Size(68, 19)
        Me.cbPictures.TabIndex = 6
        Me.cbPictures.Text = "Pictures"
        Me.cbPictures.UseVisualStyleBackColor = True
        '
        'cbMusic
        '
        Me.cbMusic.AutoSize = True
        Me.cbMusic.Location = New System.Drawing.Point(6, 197)
        Me.cbMusic.Name = "cbMusic"
        Me.cbMusic.Size = New System.Drawing.Size(58, 19)
        Me.cbMusic.TabIndex = 7
        Me.cbMusic.Text = "Music"
        Me.cbMusic.UseVisualStyleBackColor = True
        '
        'cbDocuments
        '
        Me.cbDocuments.AutoSize = True
        Me.cbDocuments.Location = New System.Drawing.Point(6, 147)
        Me.cbDocuments.Name = "cbDocuments"
        Me.cbDocuments.Size = New System.Drawing.Size(88, 19)
        Me.cbDocuments.TabIndex = 5
        Me.cbDocuments.Text = "Documents"
        Me.cbDocuments.UseVisualStyleBackColor = True
        '
        'cbContacts
        '
        Me.cbContacts.AutoSize = True
        Me.cbContacts.Location = New System.Drawing.Point(109, 72)
        Me.cbContacts.Name = "cbContacts"
        Me.cbContacts.Size = New System.Drawing.Size(72, 19)
        Me.cbContacts.TabIndex = 13
        Me.cbContacts.Text = "Contacts"
        Me.cbContacts.UseVisualStyleBackColor = True
        '
        'cbUserFiles
        '
        Me.cbUserFiles.AutoSize = True
        Me.cbUserFiles.Location = New System.Drawing.Point(6, 122)
        Me.cbUserFiles.Name = "cbUserFiles"
        Me.cbUserFiles.Size = New System.Drawing.Size(75, 19)
        Me.cbUserFiles.TabIndex = 4
        Me.cbUserFiles.Text = "User Files"
        Me.cbUserFiles.UseVisualStyleBackColor = True
        '
        'cbResources
        '
        Me.cbResources.AutoSize = True
        Me.cbResources.Location = New System.Drawing.Point(109, 272)
        Me.cbResources.Name = "cbResources"
        Me.cbResources.Size = New System.Drawing.Size(79, 19)
        Me.cbResources.TabIndex = 21
        Me.cbResources.Text = "Resources"
        Me.cbResources.UseVisualStyleBackColor = True
        '
        'cbFonts
        '
        Me.cbFonts.AutoSize = True
        Me.cbFonts.Location = New System.Drawing.Point(214, 47)
        Me.cbFonts.Name = "cbFonts"
        Me.cbFonts.Size = New System.Drawing.Size(55, 19)
        Me.cbFonts.TabIndex = 23
        Me.cbFonts.Text = "Fonts"
        Me.cbFonts.UseVisualStyleBackColor = True
        '
        'cbGames
        '
        Me.cbGames.AutoSize = True
        Me.cbGames.Location = New System.Drawing.Point(109, 22)
        Me.cbGames.Name = "cbGames"
        Me.cbGames.Size = New System.Drawing.Size(62, 19)
        Me.cbGames.TabIndex = 11
        Me.cbGames.Text = "Games"
        Me.cbGames.UseVisualStyleBackColor = True
        '
        'cbFavorites
        '
        Me.cbFavorites.AutoSize = True
        Me.cbFavorites.Location = New System.Drawing.Point(6, 272)
        Me.cbFavorites.Name = "cbFavorites"
        Me.cbFavorites.Size = New System.Drawing.Size(73, 19)
        Me.cbFavorites.TabIndex = 10
        Me.cbFavorites.Text = "Favorites"
        Me.cbFavorites.UseVisualStyleBackColor = True
        '
        'cbNetwork
        '
        Me.cbNetwork.AutoSize = True
        Me.cbNetwork.Location = New System.Drawing.Point(6, 97)
        Me.cbNetwork.Name = "cbNetwork"
        Me.cbNetwork.Size = New System.Drawing.Size(71, 19)
        Me.cbNetwork.TabIndex = 3
        Me.cbNetwork.Text = "Network"
        Me.cbNetwork.UseVisualStyleBackColor = True
        '
        'cbSystem
        '
        Me.cbSystem.AutoSize = True
        Me.cbSystem.Location = New System.Drawing.Point(109, 247)
        Me.cbSystem.Name = "cbSystem"
        Me.cbSystem.Size = New System.Drawing.Size(65, 19)
        Me.cbSystem.TabIndex = 20
        Me.cbSystem.Text = "System"
        Me.cbSystem.UseVisualStyleBackColor = True
        '
        'cbAdministrativeTools
        '
        Me.cbAdministrativeTools.AutoSize = True
        Me.cbAdministrativeTools.Location = New System.Drawing.Point(214, 22)
        Me.cbAdministrativeTools.Name = "cbAdministrativeTools"
        Me.cbAdministrativeTools.Size = New System.Drawing.Size(135, 19)
        Me.cbAdministrativeTools.TabIndex = 22
        Me.cbAdministrativeTools.Text = "Administrative Tools"
        Me.cbAdministrativeTools.UseVisualStyleBackColor = True
        '
        'cbControlPanel
        '
        Me.cbControlPanel.AutoSize = True
        Me.cbControlPanel.Location = New System.Drawing.Point(6, 72)
        Me.cbControlPanel.Name = "cbControlPanel"
        Me.cbControlPanel.Size = New System.Drawing.Size(97, 19)
        Me.cbControlPanel.TabIndex = 2
        Me.cbControlPanel.Text = "Control Panel"
        Me.cbControlPanel.UseVisualStyleBackColor = True
        '
        'cbRecycleBin
        '
        Me.cbRecycleBin.AutoSize = True
        Me.cbRecycleBin.Location = New System.Drawing.Point(6, 47)
        Me.cbRecycleBin.Name = "cbRecycleBin"
        Me.cbRecycleBin.Size = New System.Drawing.Size(86, 19)
        Me.cbRecycleBin.TabIndex = 1
        Me.cbRecycleBin.Text = "Recycle Bin"
        Me.cbRecycleBin.UseVisualStyleBackColor = True
        '
        'cbComputer
        '
        Me.cbComputer.AutoSize = True
        Me.cbComputer.Location = New System.Drawing.Point(6, 22)
        Me.cbComputer.Name = "cbComputer"
        Me.cbComputer.Size = New System.Drawing.Size(79, 19)
        Me.cbComputer.TabIndex = 0
        Me.cbComputer.Text = "Computer"
        Me.cbComputer.UseVisualStyleBackColor = True
        '
        'gbCurrentlyPinnedItems
        '
        Me.gbCurrentlyPinnedItems.Controls.Add(Me.bUnpinItem)
        Me.gbCurrentlyPinnedItems.Controls.Add(Me.lbCurrentlyPinnedItems)
        Me.gbCurrentlyPinnedItems.Location = New System.Drawing.Point(382, 12)
        Me.gbCurrentlyPinnedItems.Name = "gbCurrentlyPinnedItems"
        Me.gbCurrentlyPinnedItems.Size = New System.Drawing.Size(180, 332)
        Me.gbCurrentlyPinnedItems.TabIndex = 2
        Me.gbCurrentlyPinnedItems.TabStop = False
        Me.gbCurrentlyPinnedItems.Text = "Currently Pinned Items"
        '
        'bUnpinItem
        '
        Me.bUnpinItem.Enabled = False
        Me.bUnpinItem.Location = New System.Drawing.Point(6, 301)
        Me.bUnpinItem.Name = "bUnpinItem"
        Me.bUnpinItem.Size = New System.Drawing.Size(168, 25)
        Me.bUnpinItem.TabIndex = 1
        Me.bUnpinItem.Text = "Unpin Item"
        Me.bUnpinItem.UseVisualStyleBackColor = True
        '
        'lbCurrentlyPinnedItems
        '
        Me.lbCurrentlyPinnedItems.FormattingEnabled = True
        Me.lbCurrentlyPinnedItems.ItemHeight = 15
        Me.lbCurrentlyPinnedItems.Location = New System.Drawing.Point(6, 22)
        Me.lbCurrentlyPinnedItems.Name = "lbCurrentlyPinnedItems"
        Me.lbCurrentlyPinnedItems.Size = New System.Drawing.Size(168, 274)
        Me.lbCurrentlyPinnedItems.TabIndex = 0
        '
        'pDev
        '
        Me.pDev.Controls.Add(Me.lllDev)
        Me.pDev.Controls.Add(Me.llDev)
        Me.pDev.Controls.Add(Me.pbDev)
        Me.pDev.Location = New System.Drawing.Point(388, 350)
        Me.pDev.Name = "pDev"
        Me.pDev.Size = New System.Drawing.Size(168, 50)
        Me.pDev.TabIndex = 3
        '
        'lllDev
        '
        Me.lllDev.Location = New System.Drawing.Point(51, 26)
        Me.lllDev.Name = "lllDev"
        Me.lllDev.Size = New System.Drawing.Size(118, 20)
        Me.lllDev.TabIndex = 2
        Me.lllDev.TabStop = True
        Me.lllDev.Text = "lantevan.com"
        Me.lllDev.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'llDev
        '
        Me.llDev.Font = New System.Drawing.Font("Comic Sans MS", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llDev.Location = New System.Drawing.Point(51, 4)
        Me.llDev.Name = "llDev"
        Me.llDev.Size = New System.Drawing.Size(118, 20)
        Me.llDev.TabIndex = 1
        Me.llDev.Text = "Brinolia Bramevel"
        Me.llDev.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbDev
        '
        Me.pbDev.Image = My.Resources.DeveloperIcon
        Me.pbDev.Location = New System.Drawing.Point(0, 0)
        Me.pbDev.Name = "pbDev"
        Me.pbDev.Size = New System.Drawing.Size(50, 50)
        Me.pbDev.TabIndex = 0
        Me.pbDev.TabStop = False
        '
        'bAddItem
        '
        Me.bAddItem.Enabled = False
        Me.bAddItem.Location = New System.Drawing.Point(306, 22)
        Me.bAddItem.Name = "bAddItem"
        Me.bAddItem.Size = New System.Drawing.Size(52, 52)
        Me.bAddItem.TabIndex = 7
        Me.bAddItem.Text = "Add Item"
        Me.bAddItem.UseVisualStyleBackColor = True
        '
        'gbCustomFolder
        '
        Me.gbCustomFolder.Controls.Add(Me.tbIconNo)
        Me.gbCustomFolder.Controls.Add(Me.tbIcon)
        Me.gbCustomFolder.Controls.Add(Me.llIcon)
        Me.gbCustomFolder.Controls.Add(Me.bAddItem)
        Me.gbCustomFolder.Controls.Add(Me.bIcon)
        Me.gbCustomFolder.Controls.Add(Me.llPath)
        Me.gbCustomFolder.Controls.Add(Me.bPath)
        Me.gbCustomFolder.Controls.Add(Me.tbPath)
        Me.gbCustomFolder.Location = New System.Drawing.Point(12, 315)
        Me.gbCustomFolder.Name = "gbCustomFolder"
        Me.gbCustomFolder.Size = New System.Drawing.Size(364, 85)
        Me.gbCustomFolder.TabIndex = 1
        Me.gbCustomFolder.TabStop = False
        Me.gbCustomFolder.Text = "Add Custom Item"
        '
        'tbIconNo
        '
        Me.tbIconNo.Location = New System.Drawing.Point(240, 51)
        Me.tbIconNo.MaxLength = 3
        Me.tbIconNo.Name = "tbIconNo"
        Me.tbIconNo.Size = New System.Drawing.Size(30, 23)
        Me.tbIconNo.TabIndex = 5
        '
        'tbIcon
        '
        Me.tbIcon.Location = New System.Drawing.Point(54, 51)
        Me.tbIcon.Name = "tbIcon"
        Me.tbIcon.Size = New System.Drawing.Size(180, 23)
        Me.tbIcon.TabIndex = 4
        '
        'llIcon
        '
        Me.llIcon.AutoSize = True
        Me.llIcon.Location = New System.Drawing.Point(6, 55)
        Me.llIcon.Name = "llIcon"
        Me.llIcon.Size = New System.Drawing.Size(33, 15)
        Me.llIcon.TabIndex = 3
        Me.llIcon.Text = "Icon:"
        '
        'bIcon
        '
        Me.bIcon.Location = New System.Drawing.Point(276, 51)
        Me.bIcon.Name = "bIcon"
        Me.bIcon.Size = New System.Drawing.Size(24, 23)
        Me.bIcon.TabIndex = 6
        Me.bIcon.Text = "..."
        Me.bIcon.UseVisualStyleBackColor = True
        '
        'llPath
        '
        Me.llPath.AutoSize = True
        Me.llPath.Location = New System.Drawing.Point(6, 26)
        Me.llPath.Name = "llPath"
        Me.llPath.Size = New System.Drawing.Size(34, 15)
        Me.llPath.TabIndex = 0
        Me.llPath.Text = "Path:"
        '
        'bPath
        '
        Me.bPath.Location = New System.Drawing.Point(276, 22)
        Me.bPath.Name = "bPath"
        Me.bPath.Size = New System.Drawing.Size(24, 23)
        Me.bPath.TabIndex = 2
        Me.bPath.Text = "..."
        Me.bPath.UseVisualStyleBackColor = True
        '
        'tbPath
        '
        Me.tbPath.Location = New System.Drawing.Point(54, 22)
        Me.tbPath.Name = "tbPath"
        Me.tbPath.Size = New System.Drawing.Size(216, 23)
        Me.tbPath.TabIndex = 1
        '
        'OFD
        '
        Me.OFD.Filter = "Icons|*.exe;*.ico"
        '
        'llFolder
        '
        Me.llFolder.AutoSize = True
        Me.llFolder.Location = New System.Drawing.Point(6, 26)
        Me.llFolder.Name = "llFolder"
        Me.llFolder.Size = New System.Drawing.Size(34, 15)
        Me.llFolder.TabIndex = 0
        Me.llFolder.Text = "Path:"
        '
        'Timer
        '
        Me.Timer.Enabled = True
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(574, 412)
        Me.Controls.Add(Me.gbCustomFolder)
        Me.Controls.Add(Me.pDev)
        Me.Controls.Add(Me.gbCurrentlyPinnedItems)
        Me.Controls.Add(Me.gbAddPreDefinedFolders)
        Me.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Main"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Windows 7 Taskbar Items Pinner"
        Me.TopMost = True
        Me.gbAddPreDefinedFolders.ResumeLayout(False)
        Me.gbAddPreDefinedFolders.PerformLayout()
        Me.gbCurrentlyPinnedItems.ResumeLayout(False)
        Me.pDev.ResumeLayout(False)
        CType(Me.pbDev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbCustomFolder.ResumeLayout(False)
        Me.gbCustomFolder.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbAddPreDefinedFolders As System.Windows.Forms.GroupBox
    Friend WithEvents cbUserFiles As System.Windows.Forms.CheckBox
    Friend WithEvents cbResources As System.Windows.Forms.CheckBox
    Friend WithEvents cbFonts As System.Windows.Forms.CheckBox
    Friend WithEvents cbGames As System.Windows.Forms.CheckBox
    Friend WithEvents cbFavorites As System.Windows.Forms.CheckBox
    Friend WithEvents cbNetwork As System.Windows.Forms.CheckBox
    Friend WithEvents cbSystem As System.Windows.Forms.CheckBox
    Friend WithEvents cbAdministrativeTools As System.Windows.Forms.CheckBox
    Friend WithEvents cbControlPanel As System.Windows.Forms.CheckBox
    Friend WithEvents cbRecycleBin As System.Windows.Forms.CheckBox
    Friend WithEvents cbComputer As System.Windows.Forms.CheckBox
    Friend WithEvents gbCurrentlyPinnedItems As System.Windows.Forms.GroupBox
    Friend WithEvents lbCurrentlyPinnedItems As System.Windows.Forms.ListBox
    Friend WithEvents cbDownloads As System.Windows.Forms.CheckBox
    Friend WithEvents cbVideos As System.Windows.Forms.CheckBox
    Friend WithEvents cbPictures As System.Windows.Forms.CheckBox
    Friend WithEvents cbMusic As System.Windows.Forms.CheckBox
    Friend WithEvents cbDocuments As System.Windows.Forms.CheckBox
    Friend WithEvents cbContacts As System.Windows.Forms.CheckBox
    Friend WithEvents pDev As System.Windows.Forms.Panel
    Friend WithEvents lllDev As System.Windows.Forms.LinkLabel
    Friend WithEvents llDev As System.Windows.Forms.Label
    Friend WithEvents pbDev As System.Windows.Forms.PictureBox
    Friend WithEvents bAddItem As System.Windows.Forms.Button
    Friend WithEvents bUnpinItem As System.Windows.Forms.Button
    Friend WithEvents gbCustomFolder As System.Windows.Forms.GroupBox
    Friend WithEvents llIcon As System.Windows.Forms.Label
    Friend WithEvents bIcon As System.Windows.Forms.Button
    Friend WithEvents llPath As System.Windows.Forms.Label
    Friend WithEvents bPath As System.Windows.Forms.Button
    Friend WithEvents tbPath As System.Windows.Forms.TextBox
    Friend WithEvents OFD As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cbStartup As System.Windows.Forms.CheckBox
    Friend WithEvents cbHistory As System.Windows.Forms.CheckBox
    Friend WithEvents cbWindows As System.Windows.Forms.CheckBox
    Friend WithEvents cbPublic As System.Windows.Forms.CheckBox
    Friend WithEvents cbUsers As System.Windows.Forms.CheckBox
    Friend WithEvents cbProgramFiles As System.Windows.Forms.CheckBox
    Friend WithEvents cbStartMenu As System.Windows.Forms.CheckBox
    Friend WithEvents cbPrinters As System.Windows.Forms.CheckBox
    Friend WithEvents cbNetworkConnections As System.Windows.Forms.CheckBox
    Friend WithEvents cbProgramsFeatures As System.Windows.Forms.CheckBox
    Friend WithEvents cbCommonStartup As System.Windows.Forms.CheckBox
    Friend WithEvents cbCommonDownloads As System.Windows.Forms.CheckBox
    Friend WithEvents cbCommonVideos As System.Windows.Forms.CheckBox
    Friend WithEvents cbCommonPictures As System.Windows.Forms.CheckBox
    Friend WithEvents cbCommonMusic As System.Windows.Forms.CheckBox
    Friend WithEvents cbCommonDocuments As System.Windows.Forms.CheckBox
    Friend WithEvents tbIcon As System.Windows.Forms.TextBox
    Friend WithEvents tbIconNo As System.Windows.Forms.TextBox
    Friend WithEvents FBD As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents llFolder As System.Windows.Forms.Label
    Friend WithEvents Timer As System.Windows.Forms.Timer

End Class
