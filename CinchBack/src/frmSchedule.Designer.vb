<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSchedule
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSchedule))
		Me.PictureBox1 = New System.Windows.Forms.PictureBox()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.GroupBox1 = New System.Windows.Forms.GroupBox()
		Me.picClock = New System.Windows.Forms.PictureBox()
		Me.cmdRefresh = New System.Windows.Forms.Button()
		Me.lblBackup = New System.Windows.Forms.Label()
		Me.cbTime = New System.Windows.Forms.ComboBox()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.cbDay = New System.Windows.Forms.ComboBox()
		Me.lvDrives = New System.Windows.Forms.ListView()
		Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.cmdSelect = New System.Windows.Forms.Button()
		Me.cmdCancel = New System.Windows.Forms.Button()
		Me.Panel1 = New System.Windows.Forms.Panel()
		Me.chkNo = New System.Windows.Forms.CheckBox()
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox1.SuspendLayout()
		CType(Me.picClock, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Panel1.SuspendLayout()
		Me.SuspendLayout()
		'
		'PictureBox1
		'
		Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
		Me.PictureBox1.Location = New System.Drawing.Point(13, 25)
		Me.PictureBox1.Name = "PictureBox1"
		Me.PictureBox1.Size = New System.Drawing.Size(46, 34)
		Me.PictureBox1.TabIndex = 11
		Me.PictureBox1.TabStop = False
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(65, 25)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(545, 51)
		Me.Label1.TabIndex = 10
		Me.Label1.Text = resources.GetString("Label1.Text")
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.picClock)
		Me.GroupBox1.Controls.Add(Me.cmdRefresh)
		Me.GroupBox1.Controls.Add(Me.lblBackup)
		Me.GroupBox1.Controls.Add(Me.cbTime)
		Me.GroupBox1.Controls.Add(Me.Label3)
		Me.GroupBox1.Controls.Add(Me.Label2)
		Me.GroupBox1.Controls.Add(Me.cbDay)
		Me.GroupBox1.Controls.Add(Me.lvDrives)
		Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox1.ForeColor = System.Drawing.SystemColors.Highlight
		Me.GroupBox1.Location = New System.Drawing.Point(22, 79)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(588, 269)
		Me.GroupBox1.TabIndex = 9
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "Scheduled Backup Options"
		'
		'picClock
		'
		Me.picClock.Image = CType(resources.GetObject("picClock.Image"), System.Drawing.Image)
		Me.picClock.Location = New System.Drawing.Point(310, 60)
		Me.picClock.Name = "picClock"
		Me.picClock.Size = New System.Drawing.Size(18, 18)
		Me.picClock.TabIndex = 6
		Me.picClock.TabStop = False
		'
		'cmdRefresh
		'
		Me.cmdRefresh.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdRefresh.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdRefresh.Image = CType(resources.GetObject("cmdRefresh.Image"), System.Drawing.Image)
		Me.cmdRefresh.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.cmdRefresh.Location = New System.Drawing.Point(24, 230)
		Me.cmdRefresh.Name = "cmdRefresh"
		Me.cmdRefresh.Size = New System.Drawing.Size(108, 30)
		Me.cmdRefresh.TabIndex = 5
		Me.cmdRefresh.Text = "&Refresh Drives"
		Me.cmdRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.cmdRefresh.UseVisualStyleBackColor = True
		'
		'lblBackup
		'
		Me.lblBackup.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblBackup.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblBackup.Location = New System.Drawing.Point(334, 26)
		Me.lblBackup.Name = "lblBackup"
		Me.lblBackup.Size = New System.Drawing.Size(231, 85)
		Me.lblBackup.TabIndex = 5
		Me.lblBackup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'cbTime
		'
		Me.cbTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbTime.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbTime.FormattingEnabled = True
		Me.cbTime.Items.AddRange(New Object() {"12:00 AM", "12:30 AM", "01:00 AM", "01:30 AM", "02:00 AM", "02:30 AM", "03:00 AM", "03:30 AM", "04:00 AM", "04:30 AM", "05:00 AM", "05:30 AM", "06:00 AM", "06:30 AM", "07:00 AM", "07:30 AM", "08:00 AM", "08:30 AM", "09:00 AM", "09:30 AM", "10:00 AM", "10:30 AM", "11:00 AM", "11:30 AM", "12:00 PM", "12:30 PM", "01:00 PM", "01:30 PM", "02:00 PM", "02:30 PM", "03:00 PM", "03:30 PM", "04:00 PM", "04:30 PM", "05:00 PM", "05:30 PM", "06:00 PM", "06:30 PM", "07:00 PM", "07:30 PM", "08:00 PM", "08:30 PM", "09:00 PM", "09:30 PM", "10:00 PM", "10:30 PM", "11:00 PM", "11:30 PM"})
		Me.cbTime.Location = New System.Drawing.Point(184, 60)
		Me.cbTime.Name = "cbTime"
		Me.cbTime.Size = New System.Drawing.Size(99, 21)
		Me.cbTime.TabIndex = 1
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(21, 99)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(111, 13)
		Me.Label3.TabIndex = 4
		Me.Label3.Text = "Backup Drive to Use"
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(21, 35)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(122, 13)
		Me.Label2.TabIndex = 2
		Me.Label2.Text = "Day && Time to Backup"
		'
		'cbDay
		'
		Me.cbDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbDay.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbDay.FormattingEnabled = True
		Me.cbDay.Items.AddRange(New Object() {"Every Sunday", "Every Monday", "Every Tuesday", "Every Wednesday", "Every Thursday", "Every Friday", "Every Saturday"})
		Me.cbDay.Location = New System.Drawing.Point(24, 60)
		Me.cbDay.Name = "cbDay"
		Me.cbDay.Size = New System.Drawing.Size(154, 21)
		Me.cbDay.TabIndex = 0
		'
		'lvDrives
		'
		Me.lvDrives.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader6, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
		Me.lvDrives.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lvDrives.FullRowSelect = True
		Me.lvDrives.HideSelection = False
		Me.lvDrives.Location = New System.Drawing.Point(24, 124)
		Me.lvDrives.MultiSelect = False
		Me.lvDrives.Name = "lvDrives"
		Me.lvDrives.Size = New System.Drawing.Size(542, 100)
		Me.lvDrives.TabIndex = 2
		Me.lvDrives.UseCompatibleStateImageBehavior = False
		Me.lvDrives.View = System.Windows.Forms.View.Details
		'
		'ColumnHeader1
		'
		Me.ColumnHeader1.Text = "Drive"
		Me.ColumnHeader1.Width = 75
		'
		'ColumnHeader6
		'
		Me.ColumnHeader6.Text = "Label"
		Me.ColumnHeader6.Width = 130
		'
		'ColumnHeader2
		'
		Me.ColumnHeader2.Text = "Drive Type"
		Me.ColumnHeader2.Width = 120
		'
		'ColumnHeader3
		'
		Me.ColumnHeader3.Text = "Free Space"
		Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.ColumnHeader3.Width = 120
		'
		'ColumnHeader4
		'
		Me.ColumnHeader4.Text = "Status"
		Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.ColumnHeader4.Width = 90
		'
		'cmdSelect
		'
		Me.cmdSelect.Image = CType(resources.GetObject("cmdSelect.Image"), System.Drawing.Image)
		Me.cmdSelect.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.cmdSelect.Location = New System.Drawing.Point(381, 371)
		Me.cmdSelect.Name = "cmdSelect"
		Me.cmdSelect.Size = New System.Drawing.Size(148, 30)
		Me.cmdSelect.TabIndex = 3
		Me.cmdSelect.Text = "&Set Scheduled Backup"
		Me.cmdSelect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.cmdSelect.UseVisualStyleBackColor = True
		'
		'cmdCancel
		'
		Me.cmdCancel.Image = CType(resources.GetObject("cmdCancel.Image"), System.Drawing.Image)
		Me.cmdCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.cmdCancel.Location = New System.Drawing.Point(535, 371)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.Size = New System.Drawing.Size(75, 30)
		Me.cmdCancel.TabIndex = 4
		Me.cmdCancel.Text = "&Cancel"
		Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.cmdCancel.UseVisualStyleBackColor = True
		'
		'Panel1
		'
		Me.Panel1.BackColor = System.Drawing.SystemColors.Control
		Me.Panel1.Controls.Add(Me.chkNo)
		Me.Panel1.Location = New System.Drawing.Point(0, 360)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(629, 52)
		Me.Panel1.TabIndex = 12
		'
		'chkNo
		'
		Me.chkNo.Image = CType(resources.GetObject("chkNo.Image"), System.Drawing.Image)
		Me.chkNo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.chkNo.Location = New System.Drawing.Point(13, 13)
		Me.chkNo.Name = "chkNo"
		Me.chkNo.Size = New System.Drawing.Size(175, 29)
		Me.chkNo.TabIndex = 0
		Me.chkNo.Text = "Do Not Schedule Backups"
		Me.chkNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkNo.UseVisualStyleBackColor = True
		'
		'frmSchedule
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.White
		Me.ClientSize = New System.Drawing.Size(628, 408)
		Me.Controls.Add(Me.cmdCancel)
		Me.Controls.Add(Me.PictureBox1)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.cmdSelect)
		Me.Controls.Add(Me.Panel1)
		Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.HelpButton = True
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmSchedule"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Schedule Backup"
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		CType(Me.picClock, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Panel1.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents lvDrives As System.Windows.Forms.ListView
	Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
	Friend WithEvents cmdSelect As System.Windows.Forms.Button
	Friend WithEvents cmdCancel As System.Windows.Forms.Button
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents cbDay As System.Windows.Forms.ComboBox
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents cmdRefresh As System.Windows.Forms.Button
	Friend WithEvents cbTime As System.Windows.Forms.ComboBox
	Friend WithEvents lblBackup As System.Windows.Forms.Label
	Friend WithEvents picClock As System.Windows.Forms.PictureBox
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Friend WithEvents chkNo As System.Windows.Forms.CheckBox
End Class
