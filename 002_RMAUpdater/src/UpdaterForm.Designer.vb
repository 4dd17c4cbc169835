<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UpdaterForm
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

    Friend WithEvents pnlHeader As System.Windows.Forms.Panel
    Friend WithEvents lblAppName As System.Windows.Forms.Label
    Friend WithEvents lblSubtitle As System.Windows.Forms.Label
    Friend WithEvents lblStatusTitle As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lblPercent As System.Windows.Forms.Label
    Friend WithEvents lblCurrentVersion As System.Windows.Forms.Label
    Friend WithEvents lblNewVersion As System.Windows.Forms.Label
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents lblFooter As System.Windows.Forms.Label
    Friend WithEvents lblUpdaterVersion As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        pnlHeader = New Panel()
        lblAppName = New Label()
        lblSubtitle = New Label()
        lblStatusTitle = New Label()
        lblStatus = New Label()
        ProgressBar1 = New ProgressBar()
        lblPercent = New Label()
        lblCurrentVersion = New Label()
        lblNewVersion = New Label()
        pnlBottom = New Panel()
        lblFooter = New Label()
        tmrStart = New Timer(components)
        pnlHeader.SuspendLayout()
        pnlBottom.SuspendLayout()
        SuspendLayout()
        ' 
        ' pnlHeader
        ' 
        pnlHeader.BackColor = Color.FromArgb(CByte(0), CByte(120), CByte(215))
        pnlHeader.Controls.Add(lblAppName)
        pnlHeader.Controls.Add(lblSubtitle)
        pnlHeader.Dock = DockStyle.Top
        pnlHeader.Location = New Point(0, 0)
        pnlHeader.Name = "pnlHeader"
        pnlHeader.Size = New Size(600, 95)
        pnlHeader.TabIndex = 6
        ' 
        ' lblAppName
        ' 
        lblAppName.AutoSize = True
        lblAppName.Font = New Font("Segoe UI", 20F, FontStyle.Bold)
        lblAppName.ForeColor = Color.White
        lblAppName.Location = New Point(24, 12)
        lblAppName.Name = "lblAppName"
        lblAppName.Size = New Size(262, 54)
        lblAppName.TabIndex = 0
        lblAppName.Text = "RM Analyzer"
        ' 
        ' lblSubtitle
        ' 
        lblSubtitle.AutoSize = True
        lblSubtitle.Font = New Font("Segoe UI", 10.5F)
        lblSubtitle.ForeColor = Color.White
        lblSubtitle.Location = New Point(27, 58)
        lblSubtitle.Name = "lblSubtitle"
        lblSubtitle.Size = New Size(189, 30)
        lblSubtitle.TabIndex = 1
        lblSubtitle.Text = "Automatic Updater"
        ' 
        ' lblStatusTitle
        ' 
        lblStatusTitle.AutoSize = True
        lblStatusTitle.Font = New Font("Segoe UI", 11F, FontStyle.Bold)
        lblStatusTitle.Location = New Point(28, 118)
        lblStatusTitle.Name = "lblStatusTitle"
        lblStatusTitle.Size = New Size(304, 30)
        lblStatusTitle.TabIndex = 0
        lblStatusTitle.Text = "Updating your application..."
        ' 
        ' lblStatus
        ' 
        lblStatus.AutoSize = True
        lblStatus.Font = New Font("Segoe UI", 9.75F)
        lblStatus.ForeColor = Color.DimGray
        lblStatus.Location = New Point(30, 150)
        lblStatus.Name = "lblStatus"
        lblStatus.Size = New Size(176, 28)
        lblStatus.TabIndex = 1
        lblStatus.Text = "Preparing update..."
        ' 
        ' ProgressBar1
        ' 
        ProgressBar1.Location = New Point(30, 184)
        ProgressBar1.Name = "ProgressBar1"
        ProgressBar1.Size = New Size(500, 26)
        ProgressBar1.Style = ProgressBarStyle.Continuous
        ProgressBar1.TabIndex = 2
        ' 
        ' lblPercent
        ' 
        lblPercent.AutoSize = True
        lblPercent.Font = New Font("Segoe UI", 10F, FontStyle.Bold)
        lblPercent.Location = New Point(540, 182)
        lblPercent.Name = "lblPercent"
        lblPercent.Size = New Size(41, 28)
        lblPercent.TabIndex = 3
        lblPercent.Text = "0%"
        ' 
        ' lblCurrentVersion
        ' 
        lblCurrentVersion.AutoSize = True
        lblCurrentVersion.Font = New Font("Segoe UI", 9F)
        lblCurrentVersion.Location = New Point(30, 232)
        lblCurrentVersion.Name = "lblCurrentVersion"
        lblCurrentVersion.Size = New Size(154, 25)
        lblCurrentVersion.TabIndex = 4
        lblCurrentVersion.Text = "Current Version : -"
        ' 
        ' lblNewVersion
        ' 
        lblNewVersion.AutoSize = True
        lblNewVersion.Font = New Font("Segoe UI", 9F)
        lblNewVersion.Location = New Point(30, 260)
        lblNewVersion.Name = "lblNewVersion"
        lblNewVersion.Size = New Size(131, 25)
        lblNewVersion.TabIndex = 5
        lblNewVersion.Text = "New Version : -"
        ' 
        ' pnlBottom
        ' 
        pnlBottom.BackColor = Color.FromArgb(CByte(245), CByte(245), CByte(245))
        pnlBottom.Controls.Add(lblFooter)
        pnlBottom.Dock = DockStyle.Bottom
        pnlBottom.Location = New Point(0, 320)
        pnlBottom.Name = "pnlBottom"
        pnlBottom.Size = New Size(600, 50)
        pnlBottom.TabIndex = 7
        ' 
        ' lblFooter
        ' 
        lblFooter.AutoSize = True
        lblFooter.Font = New Font("Segoe UI", 9F)
        lblFooter.ForeColor = Color.DimGray
        lblFooter.Location = New Point(20, 15)
        lblFooter.Name = "lblFooter"
        lblFooter.Size = New Size(516, 25)
        lblFooter.TabIndex = 0
        lblFooter.Text = "Please do not close this window while the update is in progress."
        ' 
        ' tmrStart
        ' 
        tmrStart.Interval = 500
        ' 
        ' UpdaterForm
        ' 
        AutoScaleDimensions = New SizeF(10F, 25F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.White
        ClientSize = New Size(600, 370)
        ControlBox = False
        Controls.Add(lblStatusTitle)
        Controls.Add(lblStatus)
        Controls.Add(ProgressBar1)
        Controls.Add(lblPercent)
        Controls.Add(lblCurrentVersion)
        Controls.Add(lblNewVersion)
        Controls.Add(pnlHeader)
        Controls.Add(pnlBottom)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        Name = "UpdaterForm"
        ShowIcon = False
        StartPosition = FormStartPosition.CenterScreen
        Text = "RMA Updater"
        TopMost = True
        pnlHeader.ResumeLayout(False)
        pnlHeader.PerformLayout()
        pnlBottom.ResumeLayout(False)
        pnlBottom.PerformLayout()
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Friend WithEvents tmrStart As Timer

End Class
