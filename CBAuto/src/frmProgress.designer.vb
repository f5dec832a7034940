<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProgress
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProgress))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.picUserFolder = New System.Windows.Forms.PictureBox
        Me.picPictures = New System.Windows.Forms.PictureBox
        Me.picMusic = New System.Windows.Forms.PictureBox
        Me.picFavorites = New System.Windows.Forms.PictureBox
        Me.picDocuments = New System.Windows.Forms.PictureBox
        Me.picContacts = New System.Windows.Forms.PictureBox
        Me.picMain = New System.Windows.Forms.PictureBox
        Me.pbMain = New System.Windows.Forms.ProgressBar
        Me.lblMain = New System.Windows.Forms.Label
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdHide = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.niMain = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ms1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ms1Exit = New System.Windows.Forms.ToolStripMenuItem
        Me.fs1 = New System.IO.FileSystemWatcher
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.popW1 = New CDI.AlertPOP.PopupWindow
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox2.SuspendLayout()
        CType(Me.picUserFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPictures, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMusic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFavorites, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDocuments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ms1.SuspendLayout()
        CType(Me.fs1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.picUserFolder)
        Me.GroupBox2.Controls.Add(Me.picPictures)
        Me.GroupBox2.Controls.Add(Me.picMusic)
        Me.GroupBox2.Controls.Add(Me.picFavorites)
        Me.GroupBox2.Controls.Add(Me.picDocuments)
        Me.GroupBox2.Controls.Add(Me.picContacts)
        Me.GroupBox2.Controls.Add(Me.picMain)
        Me.GroupBox2.Controls.Add(Me.pbMain)
        Me.GroupBox2.Controls.Add(Me.lblMain)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(396, 145)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Operation Details"
        '
        'picUserFolder
        '
        Me.picUserFolder.Image = CType(resources.GetObject("picUserFolder.Image"), System.Drawing.Image)
        Me.picUserFolder.Location = New System.Drawing.Point(322, 36)
        Me.picUserFolder.Name = "picUserFolder"
        Me.picUserFolder.Size = New System.Drawing.Size(61, 51)
        Me.picUserFolder.TabIndex = 14
        Me.picUserFolder.TabStop = False
        Me.picUserFolder.Visible = False
        '
        'picPictures
        '
        Me.picPictures.Image = CType(resources.GetObject("picPictures.Image"), System.Drawing.Image)
        Me.picPictures.Location = New System.Drawing.Point(322, 36)
        Me.picPictures.Name = "picPictures"
        Me.picPictures.Size = New System.Drawing.Size(61, 51)
        Me.picPictures.TabIndex = 13
        Me.picPictures.TabStop = False
        Me.picPictures.Visible = False
        '
        'picMusic
        '
        Me.picMusic.Image = CType(resources.GetObject("picMusic.Image"), System.Drawing.Image)
        Me.picMusic.Location = New System.Drawing.Point(322, 36)
        Me.picMusic.Name = "picMusic"
        Me.picMusic.Size = New System.Drawing.Size(61, 51)
        Me.picMusic.TabIndex = 12
        Me.picMusic.TabStop = False
        Me.picMusic.Visible = False
        '
        'picFavorites
        '
        Me.picFavorites.Image = CType(resources.GetObject("picFavorites.Image"), System.Drawing.Image)
        Me.picFavorites.Location = New System.Drawing.Point(322, 36)
        Me.picFavorites.Name = "picFavorites"
        Me.picFavorites.Size = New System.Drawing.Size(61, 51)
        Me.picFavorites.TabIndex = 11
        Me.picFavorites.TabStop = False
        Me.picFavorites.Visible = False
        '
        'picDocuments
        '
        Me.picDocuments.Image = CType(resources.GetObject("picDocuments.Image"), System.Drawing.Image)
        Me.picDocuments.Location = New System.Drawing.Point(322, 36)
        Me.picDocuments.Name = "picDocuments"
        Me.picDocuments.Size = New System.Drawing.Size(61, 51)
        Me.picDocuments.TabIndex = 10
        Me.picDocuments.TabStop = False
        Me.picDocuments.Visible = False
        '
        'picContacts
        '
        Me.picContacts.Image = CType(resources.GetObject("picContacts.Image"), System.Drawing.Image)
        Me.picContacts.Location = New System.Drawing.Point(322, 36)
        Me.picContacts.Name = "picContacts"
        Me.picContacts.Size = New System.Drawing.Size(61, 51)
        Me.picContacts.TabIndex = 9
        Me.picContacts.TabStop = False
        Me.picContacts.Visible = False
        '
        'picMain
        '
        Me.picMain.Image = CType(resources.GetObject("picMain.Image"), System.Drawing.Image)
        Me.picMain.Location = New System.Drawing.Point(31, 25)
        Me.picMain.Name = "picMain"
        Me.picMain.Size = New System.Drawing.Size(47, 51)
        Me.picMain.TabIndex = 2
        Me.picMain.TabStop = False
        '
        'pbMain
        '
        Me.pbMain.Location = New System.Drawing.Point(31, 104)
        Me.pbMain.Name = "pbMain"
        Me.pbMain.Size = New System.Drawing.Size(333, 18)
        Me.pbMain.TabIndex = 1
        '
        'lblMain
        '
        Me.lblMain.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMain.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMain.Location = New System.Drawing.Point(84, 25)
        Me.lblMain.Name = "lblMain"
        Me.lblMain.Size = New System.Drawing.Size(212, 63)
        Me.lblMain.TabIndex = 0
        Me.lblMain.Text = "Gathering backup information...please wait..."
        '
        'cmdCancel
        '
        Me.cmdCancel.Image = CType(resources.GetObject("cmdCancel.Image"), System.Drawing.Image)
        Me.cmdCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCancel.Location = New System.Drawing.Point(298, 172)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(110, 30)
        Me.cmdCancel.TabIndex = 1
        Me.cmdCancel.Text = "&Cancel Backup"
        Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdHide
        '
        Me.cmdHide.Image = CType(resources.GetObject("cmdHide.Image"), System.Drawing.Image)
        Me.cmdHide.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdHide.Location = New System.Drawing.Point(12, 172)
        Me.cmdHide.Name = "cmdHide"
        Me.cmdHide.Size = New System.Drawing.Size(110, 30)
        Me.cmdHide.TabIndex = 0
        Me.cmdHide.Text = "Hide Progress"
        Me.cmdHide.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdHide.UseVisualStyleBackColor = True
        '
        'niMain
        '
        Me.niMain.ContextMenuStrip = Me.ms1
        Me.niMain.Icon = CType(resources.GetObject("niMain.Icon"), System.Drawing.Icon)
        Me.niMain.Text = "CinchBack Scheduler"
        Me.niMain.Visible = True
        '
        'ms1
        '
        Me.ms1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ms1Exit})
        Me.ms1.Name = "ms1"
        Me.ms1.Size = New System.Drawing.Size(207, 48)
        '
        'ms1Exit
        '
        Me.ms1Exit.Image = CType(resources.GetObject("ms1Exit.Image"), System.Drawing.Image)
        Me.ms1Exit.Name = "ms1Exit"
        Me.ms1Exit.Size = New System.Drawing.Size(235, 22)
        Me.ms1Exit.Text = "Exit CinchBack Scheduler"
        '
        'fs1
        '
        Me.fs1.EnableRaisingEvents = True
        Me.fs1.Filter = "*.dat"
        Me.fs1.NotifyFilter = System.IO.NotifyFilters.LastWrite
        Me.fs1.SynchronizingObject = Me
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Location = New System.Drawing.Point(1, 163)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(419, 67)
        Me.Panel1.TabIndex = 10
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
        Me.popW1.TitleMessage = "CinchBack Scheduled Backup"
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
        'frmProgress
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(419, 233)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdHide)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmProgress"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CinchBack Backup Progress"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.picUserFolder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPictures, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMusic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFavorites, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDocuments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picContacts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ms1.ResumeLayout(False)
        CType(Me.fs1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents lblMain As System.Windows.Forms.Label
    Friend WithEvents pbMain As System.Windows.Forms.ProgressBar
    Friend WithEvents picMain As System.Windows.Forms.PictureBox
    Friend WithEvents cmdHide As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents niMain As System.Windows.Forms.NotifyIcon
    Friend WithEvents fs1 As System.IO.FileSystemWatcher
    Friend WithEvents ms1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ms1Exit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents popW1 As CDI.AlertPOP.PopupWindow
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents picUserFolder As System.Windows.Forms.PictureBox
    Friend WithEvents picPictures As System.Windows.Forms.PictureBox
    Friend WithEvents picMusic As System.Windows.Forms.PictureBox
    Friend WithEvents picFavorites As System.Windows.Forms.PictureBox
    Friend WithEvents picDocuments As System.Windows.Forms.PictureBox
    Friend WithEvents picContacts As System.Windows.Forms.PictureBox


End Class
