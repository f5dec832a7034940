<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmComplete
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmComplete))
        Me.picGood = New System.Windows.Forms.PictureBox
        Me.picBad = New System.Windows.Forms.PictureBox
        Me.lblResult = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblDrive = New System.Windows.Forms.Label
        Me.cmdClose = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        CType(Me.picGood, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'picGood
        '
        Me.picGood.Image = CType(resources.GetObject("picGood.Image"), System.Drawing.Image)
        Me.picGood.Location = New System.Drawing.Point(12, 12)
        Me.picGood.Name = "picGood"
        Me.picGood.Size = New System.Drawing.Size(46, 34)
        Me.picGood.TabIndex = 0
        Me.picGood.TabStop = False
        '
        'picBad
        '
        Me.picBad.Image = CType(resources.GetObject("picBad.Image"), System.Drawing.Image)
        Me.picBad.Location = New System.Drawing.Point(12, 12)
        Me.picBad.Name = "picBad"
        Me.picBad.Size = New System.Drawing.Size(46, 34)
        Me.picBad.TabIndex = 1
        Me.picBad.TabStop = False
        Me.picBad.Visible = False
        '
        'lblResult
        '
        Me.lblResult.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResult.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblResult.Location = New System.Drawing.Point(64, 12)
        Me.lblResult.Name = "lblResult"
        Me.lblResult.Size = New System.Drawing.Size(330, 34)
        Me.lblResult.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(64, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 18)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Backup File:"
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(150, 58)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(244, 18)
        Me.lblName.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(64, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 18)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Backup Drive:"
        '
        'lblDrive
        '
        Me.lblDrive.Location = New System.Drawing.Point(150, 80)
        Me.lblDrive.Name = "lblDrive"
        Me.lblDrive.Size = New System.Drawing.Size(244, 18)
        Me.lblDrive.TabIndex = 6
        '
        'cmdClose
        '
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdClose.Location = New System.Drawing.Point(325, 8)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 30)
        Me.cmdClose.TabIndex = 0
        Me.cmdClose.Text = "&Close"
        Me.cmdClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.cmdClose)
        Me.Panel1.Location = New System.Drawing.Point(0, 114)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(412, 44)
        Me.Panel1.TabIndex = 7
        '
        'frmComplete
        '
        Me.AcceptButton = Me.cmdClose
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(410, 157)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblDrive)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblResult)
        Me.Controls.Add(Me.picBad)
        Me.Controls.Add(Me.picGood)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmComplete"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Backup Result"
        CType(Me.picGood, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents picGood As System.Windows.Forms.PictureBox
    Friend WithEvents picBad As System.Windows.Forms.PictureBox
    Friend WithEvents lblResult As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblDrive As System.Windows.Forms.Label
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
