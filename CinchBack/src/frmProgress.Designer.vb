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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProgress))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.picUserFolder = New System.Windows.Forms.PictureBox()
        Me.picPictures = New System.Windows.Forms.PictureBox()
        Me.picMusic = New System.Windows.Forms.PictureBox()
        Me.picFavorites = New System.Windows.Forms.PictureBox()
        Me.picDocuments = New System.Windows.Forms.PictureBox()
        Me.picContacts = New System.Windows.Forms.PictureBox()
        Me.picMain = New System.Windows.Forms.PictureBox()
        Me.pbMain = New System.Windows.Forms.ProgressBar()
        Me.lblMain = New System.Windows.Forms.Label()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdHide = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox2.SuspendLayout()
        CType(Me.picUserFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPictures, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMusic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFavorites, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDocuments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMain, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.GroupBox2.Size = New System.Drawing.Size(396, 144)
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
        Me.picUserFolder.TabIndex = 8
        Me.picUserFolder.TabStop = False
        Me.picUserFolder.Visible = False
        '
        'picPictures
        '
        Me.picPictures.Image = CType(resources.GetObject("picPictures.Image"), System.Drawing.Image)
        Me.picPictures.Location = New System.Drawing.Point(322, 36)
        Me.picPictures.Name = "picPictures"
        Me.picPictures.Size = New System.Drawing.Size(61, 51)
        Me.picPictures.TabIndex = 7
        Me.picPictures.TabStop = False
        Me.picPictures.Visible = False
        '
        'picMusic
        '
        Me.picMusic.Image = CType(resources.GetObject("picMusic.Image"), System.Drawing.Image)
        Me.picMusic.Location = New System.Drawing.Point(322, 36)
        Me.picMusic.Name = "picMusic"
        Me.picMusic.Size = New System.Drawing.Size(61, 51)
        Me.picMusic.TabIndex = 6
        Me.picMusic.TabStop = False
        Me.picMusic.Visible = False
        '
        'picFavorites
        '
        Me.picFavorites.Image = CType(resources.GetObject("picFavorites.Image"), System.Drawing.Image)
        Me.picFavorites.Location = New System.Drawing.Point(322, 36)
        Me.picFavorites.Name = "picFavorites"
        Me.picFavorites.Size = New System.Drawing.Size(61, 51)
        Me.picFavorites.TabIndex = 5
        Me.picFavorites.TabStop = False
        Me.picFavorites.Visible = False
        '
        'picDocuments
        '
        Me.picDocuments.Image = CType(resources.GetObject("picDocuments.Image"), System.Drawing.Image)
        Me.picDocuments.Location = New System.Drawing.Point(322, 36)
        Me.picDocuments.Name = "picDocuments"
        Me.picDocuments.Size = New System.Drawing.Size(61, 51)
        Me.picDocuments.TabIndex = 4
        Me.picDocuments.TabStop = False
        Me.picDocuments.Visible = False
        '
        'picContacts
        '
        Me.picContacts.Image = CType(resources.GetObject("picContacts.Image"), System.Drawing.Image)
        Me.picContacts.Location = New System.Drawing.Point(322, 36)
        Me.picContacts.Name = "picContacts"
        Me.picContacts.Size = New System.Drawing.Size(61, 51)
        Me.picContacts.TabIndex = 3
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
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Location = New System.Drawing.Point(0, 162)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(423, 48)
        Me.Panel1.TabIndex = 10
        '
        'frmProgress
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(419, 209)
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
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CinchBack Backup Progress"
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.picUserFolder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPictures, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMusic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFavorites, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDocuments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picContacts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents lblMain As System.Windows.Forms.Label
    Friend WithEvents pbMain As System.Windows.Forms.ProgressBar
    Friend WithEvents picMain As System.Windows.Forms.PictureBox
    Friend WithEvents cmdHide As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents picContacts As System.Windows.Forms.PictureBox
    Friend WithEvents picDocuments As System.Windows.Forms.PictureBox
    Friend WithEvents picPictures As System.Windows.Forms.PictureBox
    Friend WithEvents picMusic As System.Windows.Forms.PictureBox
    Friend WithEvents picFavorites As System.Windows.Forms.PictureBox
    Friend WithEvents picUserFolder As System.Windows.Forms.PictureBox
End Class
