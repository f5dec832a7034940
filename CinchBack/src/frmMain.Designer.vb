<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.ss1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ssLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.sslabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.chkContacts = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.picPicturesBW = New System.Windows.Forms.PictureBox
        Me.picMusicBW = New System.Windows.Forms.PictureBox
        Me.picFavoritesBW = New System.Windows.Forms.PictureBox
        Me.picDocumentsBW = New System.Windows.Forms.PictureBox
        Me.picContactsBW = New System.Windows.Forms.PictureBox
        Me.lblPictures = New System.Windows.Forms.Label
        Me.lblMusic = New System.Windows.Forms.Label
        Me.lblFavorites = New System.Windows.Forms.Label
        Me.lblContacts = New System.Windows.Forms.Label
        Me.lblDocuments = New System.Windows.Forms.Label
        Me.picPicturesYes = New System.Windows.Forms.PictureBox
        Me.picPicturesNo = New System.Windows.Forms.PictureBox
        Me.lblPicturesDesc = New System.Windows.Forms.Label
        Me.chkPictures = New System.Windows.Forms.CheckBox
        Me.lblPicturesMain = New System.Windows.Forms.Label
        Me.picPictures = New System.Windows.Forms.PictureBox
        Me.picMusicYes = New System.Windows.Forms.PictureBox
        Me.picMusicNo = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.lblMusicDesc = New System.Windows.Forms.Label
        Me.chkMusic = New System.Windows.Forms.CheckBox
        Me.lblMusicMain = New System.Windows.Forms.Label
        Me.picMusic = New System.Windows.Forms.PictureBox
        Me.picFavoritesYes = New System.Windows.Forms.PictureBox
        Me.picFavoritesNo = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.lblFavoritesDesc = New System.Windows.Forms.Label
        Me.chkFavorites = New System.Windows.Forms.CheckBox
        Me.lblFavoritesMain = New System.Windows.Forms.Label
        Me.picFavorites = New System.Windows.Forms.PictureBox
        Me.picDocumentsYes = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.lblDocumentsDesc = New System.Windows.Forms.Label
        Me.chkDocuments = New System.Windows.Forms.CheckBox
        Me.lblDocumentsMain = New System.Windows.Forms.Label
        Me.picDocuments = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.picContactsYes = New System.Windows.Forms.PictureBox
        Me.picContactsNo = New System.Windows.Forms.PictureBox
        Me.lblContactsDesc = New System.Windows.Forms.Label
        Me.lblContactsMain = New System.Windows.Forms.Label
        Me.picContacts = New System.Windows.Forms.PictureBox
        Me.picDocumentsNo = New System.Windows.Forms.PictureBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblHelp = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.cmdSchedule = New System.Windows.Forms.Button
        Me.cmdScan = New System.Windows.Forms.Button
        Me.cmdRestore = New System.Windows.Forms.Button
        Me.cmsMain = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.miAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.miWeb = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.miHistory = New System.Windows.Forms.ToolStripMenuItem
        Me.miAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.miAddSpecial = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.cmdBackup = New System.Windows.Forms.Button
        Me.niMain = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.lblLastBackup = New System.Windows.Forms.Label
        Me.cmdMore = New System.Windows.Forms.Button
        Me.popW1 = New CDI.AlertPOP.PopupWindow
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.popW2 = New CDI.AlertPOP.PopupWindow
        Me.ss1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.picPicturesBW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMusicBW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFavoritesBW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDocumentsBW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picContactsBW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPicturesYes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPicturesNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPictures, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMusicYes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMusicNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMusic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFavoritesYes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFavoritesNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFavorites, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDocumentsYes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDocuments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picContactsYes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picContactsNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDocumentsNo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.cmsMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'ss1
        '
        Me.ss1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ssLabel, Me.sslabel2})
        Me.ss1.Location = New System.Drawing.Point(0, 584)
        Me.ss1.Name = "ss1"
        Me.ss1.Padding = New System.Windows.Forms.Padding(1, 0, 16, 0)
        Me.ss1.Size = New System.Drawing.Size(996, 22)
        Me.ss1.TabIndex = 2
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'ssLabel
        '
        Me.ssLabel.Image = CType(resources.GetObject("ssLabel.Image"), System.Drawing.Image)
        Me.ssLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ssLabel.Name = "ssLabel"
        Me.ssLabel.Size = New System.Drawing.Size(489, 17)
        Me.ssLabel.Spring = True
        Me.ssLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'sslabel2
        '
        Me.sslabel2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sslabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sslabel2.Image = CType(resources.GetObject("sslabel2.Image"), System.Drawing.Image)
        Me.sslabel2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.sslabel2.Name = "sslabel2"
        Me.sslabel2.Size = New System.Drawing.Size(489, 17)
        Me.sslabel2.Spring = True
        Me.sslabel2.Text = "Idle"
        Me.sslabel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkContacts
        '
        Me.chkContacts.AutoSize = True
        Me.chkContacts.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkContacts.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkContacts.Location = New System.Drawing.Point(98, 82)
        Me.chkContacts.Name = "chkContacts"
        Me.chkContacts.Size = New System.Drawing.Size(120, 19)
        Me.chkContacts.TabIndex = 0
        Me.chkContacts.Text = "Include this Item"
        Me.chkContacts.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.picPicturesBW)
        Me.GroupBox1.Controls.Add(Me.picMusicBW)
        Me.GroupBox1.Controls.Add(Me.picFavoritesBW)
        Me.GroupBox1.Controls.Add(Me.picDocumentsBW)
        Me.GroupBox1.Controls.Add(Me.picContactsBW)
        Me.GroupBox1.Controls.Add(Me.lblPictures)
        Me.GroupBox1.Controls.Add(Me.lblMusic)
        Me.GroupBox1.Controls.Add(Me.lblFavorites)
        Me.GroupBox1.Controls.Add(Me.lblContacts)
        Me.GroupBox1.Controls.Add(Me.lblDocuments)
        Me.GroupBox1.Controls.Add(Me.picPicturesYes)
        Me.GroupBox1.Controls.Add(Me.picPicturesNo)
        Me.GroupBox1.Controls.Add(Me.lblPicturesDesc)
        Me.GroupBox1.Controls.Add(Me.chkPictures)
        Me.GroupBox1.Controls.Add(Me.lblPicturesMain)
        Me.GroupBox1.Controls.Add(Me.picPictures)
        Me.GroupBox1.Controls.Add(Me.picMusicYes)
        Me.GroupBox1.Controls.Add(Me.picMusicNo)
        Me.GroupBox1.Controls.Add(Me.PictureBox8)
        Me.GroupBox1.Controls.Add(Me.lblMusicDesc)
        Me.GroupBox1.Controls.Add(Me.chkMusic)
        Me.GroupBox1.Controls.Add(Me.lblMusicMain)
        Me.GroupBox1.Controls.Add(Me.picMusic)
        Me.GroupBox1.Controls.Add(Me.picFavoritesYes)
        Me.GroupBox1.Controls.Add(Me.picFavoritesNo)
        Me.GroupBox1.Controls.Add(Me.PictureBox6)
        Me.GroupBox1.Controls.Add(Me.lblFavoritesDesc)
        Me.GroupBox1.Controls.Add(Me.chkFavorites)
        Me.GroupBox1.Controls.Add(Me.lblFavoritesMain)
        Me.GroupBox1.Controls.Add(Me.picFavorites)
        Me.GroupBox1.Controls.Add(Me.picDocumentsYes)
        Me.GroupBox1.Controls.Add(Me.PictureBox4)
        Me.GroupBox1.Controls.Add(Me.lblDocumentsDesc)
        Me.GroupBox1.Controls.Add(Me.chkDocuments)
        Me.GroupBox1.Controls.Add(Me.lblDocumentsMain)
        Me.GroupBox1.Controls.Add(Me.picDocuments)
        Me.GroupBox1.Controls.Add(Me.PictureBox3)
        Me.GroupBox1.Controls.Add(Me.picContactsYes)
        Me.GroupBox1.Controls.Add(Me.picContactsNo)
        Me.GroupBox1.Controls.Add(Me.lblContactsDesc)
        Me.GroupBox1.Controls.Add(Me.chkContacts)
        Me.GroupBox1.Controls.Add(Me.lblContactsMain)
        Me.GroupBox1.Controls.Add(Me.picContacts)
        Me.GroupBox1.Controls.Add(Me.picDocumentsNo)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GroupBox1.Location = New System.Drawing.Point(21, 21)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(703, 542)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Backup Items"
        '
        'picPicturesBW
        '
        Me.picPicturesBW.Image = CType(resources.GetObject("picPicturesBW.Image"), System.Drawing.Image)
        Me.picPicturesBW.Location = New System.Drawing.Point(36, 442)
        Me.picPicturesBW.Name = "picPicturesBW"
        Me.picPicturesBW.Size = New System.Drawing.Size(53, 56)
        Me.picPicturesBW.TabIndex = 50
        Me.picPicturesBW.TabStop = False
        Me.picPicturesBW.Visible = False
        '
        'picMusicBW
        '
        Me.picMusicBW.Image = CType(resources.GetObject("picMusicBW.Image"), System.Drawing.Image)
        Me.picMusicBW.Location = New System.Drawing.Point(36, 339)
        Me.picMusicBW.Name = "picMusicBW"
        Me.picMusicBW.Size = New System.Drawing.Size(53, 56)
        Me.picMusicBW.TabIndex = 49
        Me.picMusicBW.TabStop = False
        Me.picMusicBW.Visible = False
        '
        'picFavoritesBW
        '
        Me.picFavoritesBW.Image = CType(resources.GetObject("picFavoritesBW.Image"), System.Drawing.Image)
        Me.picFavoritesBW.Location = New System.Drawing.Point(36, 237)
        Me.picFavoritesBW.Name = "picFavoritesBW"
        Me.picFavoritesBW.Size = New System.Drawing.Size(53, 56)
        Me.picFavoritesBW.TabIndex = 48
        Me.picFavoritesBW.TabStop = False
        Me.picFavoritesBW.Visible = False
        '
        'picDocumentsBW
        '
        Me.picDocumentsBW.Image = CType(resources.GetObject("picDocumentsBW.Image"), System.Drawing.Image)
        Me.picDocumentsBW.Location = New System.Drawing.Point(36, 135)
        Me.picDocumentsBW.Name = "picDocumentsBW"
        Me.picDocumentsBW.Size = New System.Drawing.Size(53, 56)
        Me.picDocumentsBW.TabIndex = 47
        Me.picDocumentsBW.TabStop = False
        Me.picDocumentsBW.Visible = False
        '
        'picContactsBW
        '
        Me.picContactsBW.Image = CType(resources.GetObject("picContactsBW.Image"), System.Drawing.Image)
        Me.picContactsBW.Location = New System.Drawing.Point(36, 34)
        Me.picContactsBW.Name = "picContactsBW"
        Me.picContactsBW.Size = New System.Drawing.Size(53, 56)
        Me.picContactsBW.TabIndex = 46
        Me.picContactsBW.TabStop = False
        Me.picContactsBW.Visible = False
        '
        'lblPictures
        '
        Me.lblPictures.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblPictures.Location = New System.Drawing.Point(242, 491)
        Me.lblPictures.Name = "lblPictures"
        Me.lblPictures.Size = New System.Drawing.Size(347, 15)
        Me.lblPictures.TabIndex = 45
        Me.lblPictures.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMusic
        '
        Me.lblMusic.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblMusic.Location = New System.Drawing.Point(242, 388)
        Me.lblMusic.Name = "lblMusic"
        Me.lblMusic.Size = New System.Drawing.Size(347, 15)
        Me.lblMusic.TabIndex = 44
        Me.lblMusic.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblFavorites
        '
        Me.lblFavorites.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblFavorites.Location = New System.Drawing.Point(242, 286)
        Me.lblFavorites.Name = "lblFavorites"
        Me.lblFavorites.Size = New System.Drawing.Size(347, 15)
        Me.lblFavorites.TabIndex = 43
        Me.lblFavorites.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblContacts
        '
        Me.lblContacts.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblContacts.Location = New System.Drawing.Point(242, 83)
        Me.lblContacts.Name = "lblContacts"
        Me.lblContacts.Size = New System.Drawing.Size(347, 15)
        Me.lblContacts.TabIndex = 42
        Me.lblContacts.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDocuments
        '
        Me.lblDocuments.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblDocuments.Location = New System.Drawing.Point(242, 184)
        Me.lblDocuments.Name = "lblDocuments"
        Me.lblDocuments.Size = New System.Drawing.Size(347, 15)
        Me.lblDocuments.TabIndex = 41
        Me.lblDocuments.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'picPicturesYes
        '
        Me.picPicturesYes.Image = CType(resources.GetObject("picPicturesYes.Image"), System.Drawing.Image)
        Me.picPicturesYes.Location = New System.Drawing.Point(638, 461)
        Me.picPicturesYes.Name = "picPicturesYes"
        Me.picPicturesYes.Size = New System.Drawing.Size(42, 37)
        Me.picPicturesYes.TabIndex = 39
        Me.picPicturesYes.TabStop = False
        Me.picPicturesYes.Visible = False
        '
        'picPicturesNo
        '
        Me.picPicturesNo.Image = CType(resources.GetObject("picPicturesNo.Image"), System.Drawing.Image)
        Me.picPicturesNo.Location = New System.Drawing.Point(638, 461)
        Me.picPicturesNo.Name = "picPicturesNo"
        Me.picPicturesNo.Size = New System.Drawing.Size(42, 37)
        Me.picPicturesNo.TabIndex = 38
        Me.picPicturesNo.TabStop = False
        '
        'lblPicturesDesc
        '
        Me.lblPicturesDesc.AutoSize = True
        Me.lblPicturesDesc.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPicturesDesc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPicturesDesc.Location = New System.Drawing.Point(95, 461)
        Me.lblPicturesDesc.Name = "lblPicturesDesc"
        Me.lblPicturesDesc.Size = New System.Drawing.Size(383, 15)
        Me.lblPicturesDesc.TabIndex = 37
        Me.lblPicturesDesc.Text = "Adds any picture files found within your pictures folder to your backup."
        '
        'chkPictures
        '
        Me.chkPictures.AutoSize = True
        Me.chkPictures.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPictures.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPictures.Location = New System.Drawing.Point(98, 490)
        Me.chkPictures.Name = "chkPictures"
        Me.chkPictures.Size = New System.Drawing.Size(120, 19)
        Me.chkPictures.TabIndex = 4
        Me.chkPictures.Text = "Include this Item"
        Me.chkPictures.UseVisualStyleBackColor = True
        '
        'lblPicturesMain
        '
        Me.lblPicturesMain.AutoSize = True
        Me.lblPicturesMain.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPicturesMain.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPicturesMain.Location = New System.Drawing.Point(95, 442)
        Me.lblPicturesMain.Name = "lblPicturesMain"
        Me.lblPicturesMain.Size = New System.Drawing.Size(80, 17)
        Me.lblPicturesMain.TabIndex = 36
        Me.lblPicturesMain.Text = "My Pictures"
        '
        'picPictures
        '
        Me.picPictures.Image = CType(resources.GetObject("picPictures.Image"), System.Drawing.Image)
        Me.picPictures.Location = New System.Drawing.Point(36, 442)
        Me.picPictures.Name = "picPictures"
        Me.picPictures.Size = New System.Drawing.Size(53, 56)
        Me.picPictures.TabIndex = 34
        Me.picPictures.TabStop = False
        '
        'picMusicYes
        '
        Me.picMusicYes.Image = CType(resources.GetObject("picMusicYes.Image"), System.Drawing.Image)
        Me.picMusicYes.Location = New System.Drawing.Point(638, 358)
        Me.picMusicYes.Name = "picMusicYes"
        Me.picMusicYes.Size = New System.Drawing.Size(42, 37)
        Me.picMusicYes.TabIndex = 33
        Me.picMusicYes.TabStop = False
        Me.picMusicYes.Visible = False
        '
        'picMusicNo
        '
        Me.picMusicNo.Image = CType(resources.GetObject("picMusicNo.Image"), System.Drawing.Image)
        Me.picMusicNo.Location = New System.Drawing.Point(638, 358)
        Me.picMusicNo.Name = "picMusicNo"
        Me.picMusicNo.Size = New System.Drawing.Size(42, 37)
        Me.picMusicNo.TabIndex = 32
        Me.picMusicNo.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(98, 403)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(511, 34)
        Me.PictureBox8.TabIndex = 31
        Me.PictureBox8.TabStop = False
        '
        'lblMusicDesc
        '
        Me.lblMusicDesc.AutoSize = True
        Me.lblMusicDesc.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMusicDesc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMusicDesc.Location = New System.Drawing.Point(95, 358)
        Me.lblMusicDesc.Name = "lblMusicDesc"
        Me.lblMusicDesc.Size = New System.Drawing.Size(368, 15)
        Me.lblMusicDesc.TabIndex = 30
        Me.lblMusicDesc.Text = "Adds any music files found within your music folder to your backup."
        '
        'chkMusic
        '
        Me.chkMusic.AutoSize = True
        Me.chkMusic.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMusic.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMusic.Location = New System.Drawing.Point(98, 387)
        Me.chkMusic.Name = "chkMusic"
        Me.chkMusic.Size = New System.Drawing.Size(120, 19)
        Me.chkMusic.TabIndex = 3
        Me.chkMusic.Text = "Include this Item"
        Me.chkMusic.UseVisualStyleBackColor = True
        '
        'lblMusicMain
        '
        Me.lblMusicMain.AutoSize = True
        Me.lblMusicMain.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMusicMain.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMusicMain.Location = New System.Drawing.Point(95, 339)
        Me.lblMusicMain.Name = "lblMusicMain"
        Me.lblMusicMain.Size = New System.Drawing.Size(67, 17)
        Me.lblMusicMain.TabIndex = 29
        Me.lblMusicMain.Text = "My Music"
        '
        'picMusic
        '
        Me.picMusic.Image = CType(resources.GetObject("picMusic.Image"), System.Drawing.Image)
        Me.picMusic.Location = New System.Drawing.Point(36, 339)
        Me.picMusic.Name = "picMusic"
        Me.picMusic.Size = New System.Drawing.Size(53, 56)
        Me.picMusic.TabIndex = 27
        Me.picMusic.TabStop = False
        '
        'picFavoritesYes
        '
        Me.picFavoritesYes.Image = CType(resources.GetObject("picFavoritesYes.Image"), System.Drawing.Image)
        Me.picFavoritesYes.Location = New System.Drawing.Point(638, 256)
        Me.picFavoritesYes.Name = "picFavoritesYes"
        Me.picFavoritesYes.Size = New System.Drawing.Size(42, 37)
        Me.picFavoritesYes.TabIndex = 26
        Me.picFavoritesYes.TabStop = False
        Me.picFavoritesYes.Visible = False
        '
        'picFavoritesNo
        '
        Me.picFavoritesNo.Image = CType(resources.GetObject("picFavoritesNo.Image"), System.Drawing.Image)
        Me.picFavoritesNo.Location = New System.Drawing.Point(638, 256)
        Me.picFavoritesNo.Name = "picFavoritesNo"
        Me.picFavoritesNo.Size = New System.Drawing.Size(42, 37)
        Me.picFavoritesNo.TabIndex = 25
        Me.picFavoritesNo.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(98, 301)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(511, 34)
        Me.PictureBox6.TabIndex = 24
        Me.PictureBox6.TabStop = False
        '
        'lblFavoritesDesc
        '
        Me.lblFavoritesDesc.AutoSize = True
        Me.lblFavoritesDesc.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFavoritesDesc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFavoritesDesc.Location = New System.Drawing.Point(95, 256)
        Me.lblFavoritesDesc.Name = "lblFavoritesDesc"
        Me.lblFavoritesDesc.Size = New System.Drawing.Size(468, 15)
        Me.lblFavoritesDesc.TabIndex = 23
        Me.lblFavoritesDesc.Text = "Adds any Internet web page favorites found within your favorites folder to your ba" & _
            "ckup."
        '
        'chkFavorites
        '
        Me.chkFavorites.AutoSize = True
        Me.chkFavorites.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFavorites.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkFavorites.Location = New System.Drawing.Point(98, 285)
        Me.chkFavorites.Name = "chkFavorites"
        Me.chkFavorites.Size = New System.Drawing.Size(120, 19)
        Me.chkFavorites.TabIndex = 2
        Me.chkFavorites.Text = "Include this Item"
        Me.chkFavorites.UseVisualStyleBackColor = True
        '
        'lblFavoritesMain
        '
        Me.lblFavoritesMain.AutoSize = True
        Me.lblFavoritesMain.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFavoritesMain.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFavoritesMain.Location = New System.Drawing.Point(95, 237)
        Me.lblFavoritesMain.Name = "lblFavoritesMain"
        Me.lblFavoritesMain.Size = New System.Drawing.Size(87, 17)
        Me.lblFavoritesMain.TabIndex = 22
        Me.lblFavoritesMain.Text = "My Favorites"
        '
        'picFavorites
        '
        Me.picFavorites.Image = CType(resources.GetObject("picFavorites.Image"), System.Drawing.Image)
        Me.picFavorites.Location = New System.Drawing.Point(36, 237)
        Me.picFavorites.Name = "picFavorites"
        Me.picFavorites.Size = New System.Drawing.Size(53, 56)
        Me.picFavorites.TabIndex = 20
        Me.picFavorites.TabStop = False
        '
        'picDocumentsYes
        '
        Me.picDocumentsYes.Image = CType(resources.GetObject("picDocumentsYes.Image"), System.Drawing.Image)
        Me.picDocumentsYes.Location = New System.Drawing.Point(638, 154)
        Me.picDocumentsYes.Name = "picDocumentsYes"
        Me.picDocumentsYes.Size = New System.Drawing.Size(42, 37)
        Me.picDocumentsYes.TabIndex = 18
        Me.picDocumentsYes.TabStop = False
        Me.picDocumentsYes.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(98, 199)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(511, 34)
        Me.PictureBox4.TabIndex = 17
        Me.PictureBox4.TabStop = False
        '
        'lblDocumentsDesc
        '
        Me.lblDocumentsDesc.AutoSize = True
        Me.lblDocumentsDesc.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDocumentsDesc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDocumentsDesc.Location = New System.Drawing.Point(95, 154)
        Me.lblDocumentsDesc.Name = "lblDocumentsDesc"
        Me.lblDocumentsDesc.Size = New System.Drawing.Size(400, 15)
        Me.lblDocumentsDesc.TabIndex = 16
        Me.lblDocumentsDesc.Text = "Adds any documents found within your documents folder to your backup."
        '
        'chkDocuments
        '
        Me.chkDocuments.AutoSize = True
        Me.chkDocuments.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDocuments.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDocuments.Location = New System.Drawing.Point(98, 183)
        Me.chkDocuments.Name = "chkDocuments"
        Me.chkDocuments.Size = New System.Drawing.Size(120, 19)
        Me.chkDocuments.TabIndex = 1
        Me.chkDocuments.Text = "Include this Item"
        Me.chkDocuments.UseVisualStyleBackColor = True
        '
        'lblDocumentsMain
        '
        Me.lblDocumentsMain.AutoSize = True
        Me.lblDocumentsMain.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDocumentsMain.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDocumentsMain.Location = New System.Drawing.Point(95, 135)
        Me.lblDocumentsMain.Name = "lblDocumentsMain"
        Me.lblDocumentsMain.Size = New System.Drawing.Size(101, 17)
        Me.lblDocumentsMain.TabIndex = 15
        Me.lblDocumentsMain.Text = "My Documents"
        '
        'picDocuments
        '
        Me.picDocuments.Image = CType(resources.GetObject("picDocuments.Image"), System.Drawing.Image)
        Me.picDocuments.Location = New System.Drawing.Point(36, 135)
        Me.picDocuments.Name = "picDocuments"
        Me.picDocuments.Size = New System.Drawing.Size(53, 56)
        Me.picDocuments.TabIndex = 13
        Me.picDocuments.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(98, 98)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(511, 34)
        Me.PictureBox3.TabIndex = 12
        Me.PictureBox3.TabStop = False
        '
        'picContactsYes
        '
        Me.picContactsYes.Image = CType(resources.GetObject("picContactsYes.Image"), System.Drawing.Image)
        Me.picContactsYes.Location = New System.Drawing.Point(638, 53)
        Me.picContactsYes.Name = "picContactsYes"
        Me.picContactsYes.Size = New System.Drawing.Size(42, 37)
        Me.picContactsYes.TabIndex = 11
        Me.picContactsYes.TabStop = False
        Me.picContactsYes.Visible = False
        '
        'picContactsNo
        '
        Me.picContactsNo.Image = CType(resources.GetObject("picContactsNo.Image"), System.Drawing.Image)
        Me.picContactsNo.Location = New System.Drawing.Point(638, 53)
        Me.picContactsNo.Name = "picContactsNo"
        Me.picContactsNo.Size = New System.Drawing.Size(42, 37)
        Me.picContactsNo.TabIndex = 10
        Me.picContactsNo.TabStop = False
        '
        'lblContactsDesc
        '
        Me.lblContactsDesc.AutoSize = True
        Me.lblContactsDesc.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactsDesc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactsDesc.Location = New System.Drawing.Point(95, 53)
        Me.lblContactsDesc.Name = "lblContactsDesc"
        Me.lblContactsDesc.Size = New System.Drawing.Size(370, 15)
        Me.lblContactsDesc.TabIndex = 8
        Me.lblContactsDesc.Text = "Adds any contacts found within your contacts folder to your backup."
        '
        'lblContactsMain
        '
        Me.lblContactsMain.AutoSize = True
        Me.lblContactsMain.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactsMain.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactsMain.Location = New System.Drawing.Point(95, 34)
        Me.lblContactsMain.Name = "lblContactsMain"
        Me.lblContactsMain.Size = New System.Drawing.Size(84, 17)
        Me.lblContactsMain.TabIndex = 7
        Me.lblContactsMain.Text = "My Contacts"
        '
        'picContacts
        '
        Me.picContacts.Image = CType(resources.GetObject("picContacts.Image"), System.Drawing.Image)
        Me.picContacts.Location = New System.Drawing.Point(36, 34)
        Me.picContacts.Name = "picContacts"
        Me.picContacts.Size = New System.Drawing.Size(53, 56)
        Me.picContacts.TabIndex = 6
        Me.picContacts.TabStop = False
        '
        'picDocumentsNo
        '
        Me.picDocumentsNo.Image = CType(resources.GetObject("picDocumentsNo.Image"), System.Drawing.Image)
        Me.picDocumentsNo.Location = New System.Drawing.Point(638, 154)
        Me.picDocumentsNo.Name = "picDocumentsNo"
        Me.picDocumentsNo.Size = New System.Drawing.Size(42, 37)
        Me.picDocumentsNo.TabIndex = 19
        Me.picDocumentsNo.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.lblHelp)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.cmdSchedule)
        Me.GroupBox2.Controls.Add(Me.cmdScan)
        Me.GroupBox2.Controls.Add(Me.cmdRestore)
        Me.GroupBox2.Controls.Add(Me.cmdHelp)
        Me.GroupBox2.Controls.Add(Me.cmdBackup)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GroupBox2.Location = New System.Drawing.Point(765, 22)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(209, 522)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Options"
        '
        'lblHelp
        '
        Me.lblHelp.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHelp.Location = New System.Drawing.Point(22, 346)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(174, 159)
        Me.lblHelp.TabIndex = 6
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(22, 317)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(81, 17)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "Instructions"
        '
        'cmdSchedule
        '
        Me.cmdSchedule.Enabled = False
        Me.cmdSchedule.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSchedule.Image = CType(resources.GetObject("cmdSchedule.Image"), System.Drawing.Image)
        Me.cmdSchedule.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdSchedule.Location = New System.Drawing.Point(35, 91)
        Me.cmdSchedule.Name = "cmdSchedule"
        Me.cmdSchedule.Size = New System.Drawing.Size(136, 41)
        Me.cmdSchedule.TabIndex = 6
        Me.cmdSchedule.Text = "Schedule"
        Me.cmdSchedule.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdSchedule.UseVisualStyleBackColor = True
        '
        'cmdScan
        '
        Me.cmdScan.Enabled = False
        Me.cmdScan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdScan.Image = CType(resources.GetObject("cmdScan.Image"), System.Drawing.Image)
        Me.cmdScan.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdScan.Location = New System.Drawing.Point(35, 41)
        Me.cmdScan.Name = "cmdScan"
        Me.cmdScan.Size = New System.Drawing.Size(136, 41)
        Me.cmdScan.TabIndex = 5
        Me.cmdScan.Text = "Scan for Items"
        Me.cmdScan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdScan.UseVisualStyleBackColor = True
        '
        'cmdRestore
        '
        Me.cmdRestore.ContextMenuStrip = Me.cmsMain
        Me.cmdRestore.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRestore.Image = CType(resources.GetObject("cmdRestore.Image"), System.Drawing.Image)
        Me.cmdRestore.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdRestore.Location = New System.Drawing.Point(35, 192)
        Me.cmdRestore.Name = "cmdRestore"
        Me.cmdRestore.Size = New System.Drawing.Size(136, 41)
        Me.cmdRestore.TabIndex = 8
        Me.cmdRestore.Text = "Restore"
        Me.cmdRestore.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdRestore.UseVisualStyleBackColor = True
        '
        'cmsMain
        '
        Me.cmsMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miAbout, Me.miWeb, Me.ToolStripSeparator1, Me.miHistory, Me.miAdd, Me.miAddSpecial})
        Me.cmsMain.Name = "cmsMain"
        Me.cmsMain.Size = New System.Drawing.Size(226, 142)
        Me.cmsMain.Text = "Options"
        '
        'miAbout
        '
        Me.miAbout.Image = CType(resources.GetObject("miAbout.Image"), System.Drawing.Image)
        Me.miAbout.Name = "miAbout"
        Me.miAbout.Size = New System.Drawing.Size(225, 22)
        Me.miAbout.Text = "About && &Register"
        '
        'miWeb
        '
        Me.miWeb.Image = CType(resources.GetObject("miWeb.Image"), System.Drawing.Image)
        Me.miWeb.Name = "miWeb"
        Me.miWeb.Size = New System.Drawing.Size(225, 22)
        Me.miWeb.Text = "CinchBack on the &Web"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(222, 6)
        '
        'miHistory
        '
        Me.miHistory.Image = CType(resources.GetObject("miHistory.Image"), System.Drawing.Image)
        Me.miHistory.Name = "miHistory"
        Me.miHistory.Size = New System.Drawing.Size(225, 22)
        Me.miHistory.Text = "Backup &History"
        '
        'miAdd
        '
        Me.miAdd.Image = CType(resources.GetObject("miAdd.Image"), System.Drawing.Image)
        Me.miAdd.Name = "miAdd"
        Me.miAdd.Size = New System.Drawing.Size(225, 22)
        Me.miAdd.Text = "&Add/View Additional Folders"
        '
        'miAddSpecial
        '
        Me.miAddSpecial.Enabled = False
        Me.miAddSpecial.Image = CType(resources.GetObject("miAddSpecial.Image"), System.Drawing.Image)
        Me.miAddSpecial.Name = "miAddSpecial"
        Me.miAddSpecial.Size = New System.Drawing.Size(225, 22)
        Me.miAddSpecial.Text = "Add &Special Items"
        Me.miAddSpecial.Visible = False
        '
        'cmdHelp
        '
        Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HelpProvider1.SetHelpKeyword(Me.cmdHelp, "")
        Me.HelpProvider1.SetHelpNavigator(Me.cmdHelp, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.HelpProvider1.SetHelpString(Me.cmdHelp, "")
        Me.cmdHelp.Image = CType(resources.GetObject("cmdHelp.Image"), System.Drawing.Image)
        Me.cmdHelp.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdHelp.Location = New System.Drawing.Point(35, 243)
        Me.cmdHelp.Name = "cmdHelp"
        Me.HelpProvider1.SetShowHelp(Me.cmdHelp, True)
        Me.cmdHelp.Size = New System.Drawing.Size(136, 41)
        Me.cmdHelp.TabIndex = 9
        Me.cmdHelp.Text = "Help"
        Me.cmdHelp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'cmdBackup
        '
        Me.cmdBackup.Enabled = False
        Me.cmdBackup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBackup.Image = CType(resources.GetObject("cmdBackup.Image"), System.Drawing.Image)
        Me.cmdBackup.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdBackup.Location = New System.Drawing.Point(35, 141)
        Me.cmdBackup.Name = "cmdBackup"
        Me.cmdBackup.Size = New System.Drawing.Size(136, 41)
        Me.cmdBackup.TabIndex = 7
        Me.cmdBackup.Text = "Backup Now"
        Me.cmdBackup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdBackup.UseVisualStyleBackColor = True
        '
        'niMain
        '
        Me.niMain.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.niMain.Icon = CType(resources.GetObject("niMain.Icon"), System.Drawing.Icon)
        Me.niMain.Text = "CinchBack - Idle"
        Me.niMain.Visible = True
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "CinchBack.chm"
        '
        'lblLastBackup
        '
        Me.lblLastBackup.AutoSize = True
        Me.lblLastBackup.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "LastBackup", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblLastBackup.Location = New System.Drawing.Point(18, 565)
        Me.lblLastBackup.Name = "lblLastBackup"
        Me.lblLastBackup.Size = New System.Drawing.Size(0, 15)
        Me.lblLastBackup.TabIndex = 10
        Me.lblLastBackup.Text = My.MySettings.Default.LastBackup
        '
        'cmdMore
        '
        Me.cmdMore.Image = CType(resources.GetObject("cmdMore.Image"), System.Drawing.Image)
        Me.cmdMore.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdMore.Location = New System.Drawing.Point(819, 550)
        Me.cmdMore.Name = "cmdMore"
        Me.cmdMore.Size = New System.Drawing.Size(107, 30)
        Me.cmdMore.TabIndex = 10
        Me.cmdMore.Text = "More Options"
        Me.cmdMore.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdMore.UseVisualStyleBackColor = True
        '
        'popW1
        '
        Me.popW1.BorderColor = System.Drawing.Color.Black
        Me.popW1.ImageList = Me.ImageList1
        Me.popW1.Message = Nothing
        Me.popW1.MsgBackColor1 = System.Drawing.Color.White
        Me.popW1.MsgBackColor2 = System.Drawing.Color.White
        Me.popW1.MsgCursor = System.Windows.Forms.Cursors.Default
        Me.popW1.MsgFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.popW1.MsgForeColor = System.Drawing.Color.Black
        Me.popW1.MsgKey = Nothing
        Me.popW1.TitleBackColor1 = System.Drawing.Color.SkyBlue
        Me.popW1.TitleBackColor2 = System.Drawing.Color.DarkBlue
        Me.popW1.TitleCursor = System.Windows.Forms.Cursors.Default
        Me.popW1.TitleFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.popW1.TitleForeColor = System.Drawing.Color.White
        Me.popW1.TitleImage = CType(resources.GetObject("popW1.TitleImage"), System.Drawing.Image)
        Me.popW1.TitleKey = Nothing
        Me.popW1.TitleMessage = "CinchBack Backup"
        Me.popW1.TopMost = True
        Me.popW1.WaitTime = 5
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "copy1.png")
        Me.ImageList1.Images.SetKeyName(1, "Error_32.ico")
        Me.ImageList1.Images.SetKeyName(2, "Warning_32.ico")
        Me.ImageList1.Images.SetKeyName(3, "Info_32.ico")
        '
        'popW2
        '
        Me.popW2.BorderColor = System.Drawing.Color.Black
        Me.popW2.CloseButton = True
        Me.popW2.Message = Nothing
        Me.popW2.MsgBackColor1 = System.Drawing.Color.White
        Me.popW2.MsgBackColor2 = System.Drawing.Color.White
        Me.popW2.MsgCursor = System.Windows.Forms.Cursors.Default
        Me.popW2.MsgFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.popW2.MsgForeColor = System.Drawing.Color.Black
        Me.popW2.MsgImage = CType(resources.GetObject("popW2.MsgImage"), System.Drawing.Image)
        Me.popW2.MsgKey = Nothing
        Me.popW2.TitleBackColor1 = System.Drawing.Color.SkyBlue
        Me.popW2.TitleBackColor2 = System.Drawing.Color.DarkBlue
        Me.popW2.TitleCursor = System.Windows.Forms.Cursors.Default
        Me.popW2.TitleFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.popW2.TitleForeColor = System.Drawing.Color.White
        Me.popW2.TitleImage = CType(resources.GetObject("popW2.TitleImage"), System.Drawing.Image)
        Me.popW2.TitleKey = Nothing
        Me.popW2.TitleMessage = "CinchBack Backup"
        Me.popW2.TopMost = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(996, 606)
        Me.Controls.Add(Me.lblLastBackup)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ss1)
        Me.Controls.Add(Me.cmdMore)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.HelpProvider1.SetHelpString(Me, "")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CinchBack - Backup Centre"
        Me.ss1.ResumeLayout(False)
        Me.ss1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.picPicturesBW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMusicBW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFavoritesBW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDocumentsBW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picContactsBW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPicturesYes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPicturesNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPictures, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMusicYes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMusicNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMusic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFavoritesYes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFavoritesNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFavorites, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDocumentsYes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDocuments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picContactsYes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picContactsNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picContacts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDocumentsNo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.cmsMain.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ss1 As System.Windows.Forms.StatusStrip
    Friend WithEvents chkContacts As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblContactsDesc As System.Windows.Forms.Label
    Friend WithEvents lblContactsMain As System.Windows.Forms.Label
    Friend WithEvents picContacts As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdBackup As System.Windows.Forms.Button
    Friend WithEvents picContactsYes As System.Windows.Forms.PictureBox
    Friend WithEvents picContactsNo As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents lblDocumentsDesc As System.Windows.Forms.Label
    Friend WithEvents chkDocuments As System.Windows.Forms.CheckBox
    Friend WithEvents lblDocumentsMain As System.Windows.Forms.Label
    Friend WithEvents picDocuments As System.Windows.Forms.PictureBox
    Friend WithEvents picDocumentsYes As System.Windows.Forms.PictureBox
    Friend WithEvents picDocumentsNo As System.Windows.Forms.PictureBox
    Friend WithEvents niMain As System.Windows.Forms.NotifyIcon
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    Friend WithEvents cmdRestore As System.Windows.Forms.Button
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ssLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents lblFavoritesDesc As System.Windows.Forms.Label
    Friend WithEvents chkFavorites As System.Windows.Forms.CheckBox
    Friend WithEvents lblFavoritesMain As System.Windows.Forms.Label
    Friend WithEvents picFavorites As System.Windows.Forms.PictureBox
    Friend WithEvents picFavoritesYes As System.Windows.Forms.PictureBox
    Friend WithEvents picFavoritesNo As System.Windows.Forms.PictureBox
    Friend WithEvents picMusicYes As System.Windows.Forms.PictureBox
    Friend WithEvents picMusicNo As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents lblMusicDesc As System.Windows.Forms.Label
    Friend WithEvents chkMusic As System.Windows.Forms.CheckBox
    Friend WithEvents lblMusicMain As System.Windows.Forms.Label
    Friend WithEvents picMusic As System.Windows.Forms.PictureBox
    Friend WithEvents picPicturesYes As System.Windows.Forms.PictureBox
    Friend WithEvents picPicturesNo As System.Windows.Forms.PictureBox
    Friend WithEvents lblPicturesDesc As System.Windows.Forms.Label
    Friend WithEvents chkPictures As System.Windows.Forms.CheckBox
    Friend WithEvents lblPicturesMain As System.Windows.Forms.Label
    Friend WithEvents picPictures As System.Windows.Forms.PictureBox
    Friend WithEvents cmdScan As System.Windows.Forms.Button
    Friend WithEvents lblDocuments As System.Windows.Forms.Label
    Friend WithEvents lblPictures As System.Windows.Forms.Label
    Friend WithEvents lblMusic As System.Windows.Forms.Label
    Friend WithEvents lblFavorites As System.Windows.Forms.Label
    Friend WithEvents lblContacts As System.Windows.Forms.Label
    Friend WithEvents sslabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents cmdSchedule As System.Windows.Forms.Button
    Friend WithEvents lblHelp As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents lblLastBackup As System.Windows.Forms.Label
    Friend WithEvents cmsMain As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents miAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdMore As System.Windows.Forms.Button
    Friend WithEvents miWeb As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents miAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents popW1 As CDI.AlertPOP.PopupWindow
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents popW2 As CDI.AlertPOP.PopupWindow
    Friend WithEvents picContactsBW As System.Windows.Forms.PictureBox
    Friend WithEvents picPicturesBW As System.Windows.Forms.PictureBox
    Friend WithEvents picMusicBW As System.Windows.Forms.PictureBox
    Friend WithEvents picFavoritesBW As System.Windows.Forms.PictureBox
    Friend WithEvents picDocumentsBW As System.Windows.Forms.PictureBox
    Friend WithEvents miAddSpecial As System.Windows.Forms.ToolStripMenuItem
End Class
