<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UpdateForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            If disposing Then BannerTimer.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.picLogo = New System.Windows.Forms.PictureBox()
        Me.lblCompany = New System.Windows.Forms.Label()
        Me.picBanner = New System.Windows.Forms.PictureBox()
        Me.grpAnnouncement = New System.Windows.Forms.GroupBox()
        Me.lblAnnouncement = New System.Windows.Forms.Label()
        Me.lblCurrent = New System.Windows.Forms.Label()
        Me.lblLatest = New System.Windows.Forms.Label()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.btnContinue = New System.Windows.Forms.Button()
        Me.pnlTop.SuspendLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBanner, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAnnouncement.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.BackColor = System.Drawing.Color.Black
        Me.pnlTop.Controls.Add(Me.picLogo)
        Me.pnlTop.Controls.Add(Me.lblCompany)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(1143, 117)
        Me.pnlTop.TabIndex = 0
        '
        'picLogo
        '
        Me.picLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLogo.Image = My.Resources.Resources.Logo
        Me.picLogo.Location = New System.Drawing.Point(21, 17)
        Me.picLogo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(71, 82)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picLogo.TabIndex = 0
        Me.picLogo.TabStop = False
        '
        'lblCompany
        '
        Me.lblCompany.AutoSize = True
        Me.lblCompany.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblCompany.ForeColor = System.Drawing.Color.Red
        Me.lblCompany.Location = New System.Drawing.Point(114, 30)
        Me.lblCompany.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Size = New System.Drawing.Size(300, 45)
        Me.lblCompany.TabIndex = 1
        Me.lblCompany.Text = "MITARIA MOBILES"
        '
        'picBanner
        '
        Me.picBanner.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picBanner.Location = New System.Drawing.Point(29, 150)
        Me.picBanner.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.picBanner.Name = "picBanner"
        Me.picBanner.Size = New System.Drawing.Size(1080, 350)
        Me.picBanner.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBanner.TabIndex = 1
        Me.picBanner.TabStop = False
        '
        'grpAnnouncement
        '
        Me.grpAnnouncement.Controls.Add(Me.lblAnnouncement)
        Me.grpAnnouncement.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.grpAnnouncement.Location = New System.Drawing.Point(29, 542)
        Me.grpAnnouncement.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpAnnouncement.Name = "grpAnnouncement"
        Me.grpAnnouncement.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpAnnouncement.Size = New System.Drawing.Size(1086, 167)
        Me.grpAnnouncement.TabIndex = 2
        Me.grpAnnouncement.TabStop = False
        Me.grpAnnouncement.Text = "Announcement"
        '
        'lblAnnouncement
        '
        Me.lblAnnouncement.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAnnouncement.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblAnnouncement.Location = New System.Drawing.Point(4, 32)
        Me.lblAnnouncement.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAnnouncement.Name = "lblAnnouncement"
        Me.lblAnnouncement.Padding = New System.Windows.Forms.Padding(14, 17, 14, 17)
        Me.lblAnnouncement.Size = New System.Drawing.Size(1078, 130)
        Me.lblAnnouncement.TabIndex = 0
        Me.lblAnnouncement.Text = "Loading..."
        '
        'lblCurrent
        '
        Me.lblCurrent.AutoSize = True
        Me.lblCurrent.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblCurrent.Location = New System.Drawing.Point(29, 733)
        Me.lblCurrent.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCurrent.Name = "lblCurrent"
        Me.lblCurrent.Size = New System.Drawing.Size(170, 28)
        Me.lblCurrent.TabIndex = 3
        Me.lblCurrent.Text = "Current Version :"
        '
        'lblLatest
        '
        Me.lblLatest.AutoSize = True
        Me.lblLatest.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblLatest.Location = New System.Drawing.Point(29, 783)
        Me.lblLatest.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLatest.Name = "lblLatest"
        Me.lblLatest.Size = New System.Drawing.Size(156, 28)
        Me.lblLatest.TabIndex = 4
        Me.lblLatest.Text = "Latest Version :"
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblStatus.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblStatus.Location = New System.Drawing.Point(29, 842)
        Me.lblStatus.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(252, 30)
        Me.lblStatus.TabIndex = 5
        Me.lblStatus.Text = "Checking for updates..."
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.btnUpdate.FlatAppearance.BorderSize = 0
        Me.btnUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpdate.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnUpdate.ForeColor = System.Drawing.Color.White
        Me.btnUpdate.Location = New System.Drawing.Point(800, 825)
        Me.btnUpdate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(143, 67)
        Me.btnUpdate.TabIndex = 6
        Me.btnUpdate.Text = "Update"
        Me.btnUpdate.UseVisualStyleBackColor = False
        '
        'btnContinue
        '
        Me.btnContinue.BackColor = System.Drawing.Color.ForestGreen
        Me.btnContinue.FlatAppearance.BorderSize = 0
        Me.btnContinue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnContinue.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnContinue.ForeColor = System.Drawing.Color.White
        Me.btnContinue.Location = New System.Drawing.Point(964, 825)
        Me.btnContinue.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnContinue.Name = "btnContinue"
        Me.btnContinue.Size = New System.Drawing.Size(150, 67)
        Me.btnContinue.TabIndex = 7
        Me.btnContinue.Text = "Continue"
        Me.btnContinue.UseVisualStyleBackColor = False
        '
        'UpdateForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1143, 933)
        Me.Controls.Add(Me.pnlTop)
        Me.Controls.Add(Me.picBanner)
        Me.Controls.Add(Me.grpAnnouncement)
        Me.Controls.Add(Me.lblCurrent)
        Me.Controls.Add(Me.lblLatest)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.btnContinue)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UpdateForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RMA Startup"
        Me.pnlTop.ResumeLayout(False)
        Me.pnlTop.PerformLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBanner, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAnnouncement.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents pnlTop As Panel
    Friend WithEvents picLogo As PictureBox
    Friend WithEvents lblCompany As Label
    Friend WithEvents picBanner As PictureBox
    Friend WithEvents grpAnnouncement As GroupBox
    Friend WithEvents lblAnnouncement As Label
    Friend WithEvents lblCurrent As Label
    Friend WithEvents lblLatest As Label
    Friend WithEvents lblStatus As Label
    Friend WithEvents btnUpdate As Button
    Friend WithEvents btnContinue As Button
End Class
