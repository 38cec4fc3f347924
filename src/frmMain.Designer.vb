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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
    Me.lblNetImage = New System.Windows.Forms.Label()
    Me.lblNetInfo = New System.Windows.Forms.Label()
    Me.lblGridHeader = New System.Windows.Forms.Label()
    Me.lblNetVersion = New System.Windows.Forms.Label()
    Me.btnClose = New System.Windows.Forms.Button()
    Me.lblNetVersionValue = New System.Windows.Forms.Label()
    Me.lblDownload = New System.Windows.Forms.Label()
    Me.lblDownloadWebinstallerLink = New System.Windows.Forms.Label()
    Me.lblDownloadOfflineInstallerLink = New System.Windows.Forms.Label()
    Me.lblDownloadWebinstallerIcon = New System.Windows.Forms.Label()
    Me.lblDownloadOfflineInstallerIcon = New System.Windows.Forms.Label()
    Me.staStatus = New System.Windows.Forms.StatusStrip()
    Me.Company = New System.Windows.Forms.ToolStripStatusLabel()
    Me.URL = New System.Windows.Forms.ToolStripStatusLabel()
    Me.Info = New System.Windows.Forms.ToolStripStatusLabel()
    Me.dgvReleases = New System.Windows.Forms.DataGridView()
    Me.Release = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Versie = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.GeinstalleerdVia = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.staStatus.SuspendLayout()
    CType(Me.dgvReleases, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'lblNetImage
    '
    Me.lblNetImage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.lblNetImage.Image = CType(resources.GetObject("lblNetImage.Image"), System.Drawing.Image)
    Me.lblNetImage.Location = New System.Drawing.Point(12, 412)
    Me.lblNetImage.Name = "lblNetImage"
    Me.lblNetImage.Size = New System.Drawing.Size(260, 140)
    Me.lblNetImage.TabIndex = 1
    '
    'lblNetInfo
    '
    Me.lblNetInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.lblNetInfo.BackColor = System.Drawing.SystemColors.Info
    Me.lblNetInfo.Location = New System.Drawing.Point(12, 9)
    Me.lblNetInfo.Name = "lblNetInfo"
    Me.lblNetInfo.Padding = New System.Windows.Forms.Padding(3, 3, 0, 0)
    Me.lblNetInfo.Size = New System.Drawing.Size(260, 392)
    Me.lblNetInfo.TabIndex = 0
    Me.lblNetInfo.Text = resources.GetString("lblNetInfo.Text")
    '
    'lblGridHeader
    '
    Me.lblGridHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lblGridHeader.BackColor = System.Drawing.SystemColors.Info
    Me.lblGridHeader.Location = New System.Drawing.Point(287, 9)
    Me.lblGridHeader.Name = "lblGridHeader"
    Me.lblGridHeader.Padding = New System.Windows.Forms.Padding(3, 3, 0, 0)
    Me.lblGridHeader.Size = New System.Drawing.Size(505, 20)
    Me.lblGridHeader.TabIndex = 2
    Me.lblGridHeader.Text = "Versies van het .NET Framework welke deze versie van .NET Framework versie detect" &
    "or kan bepalen:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
    '
    'lblNetVersion
    '
    Me.lblNetVersion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lblNetVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblNetVersion.Location = New System.Drawing.Point(287, 412)
    Me.lblNetVersion.Name = "lblNetVersion"
    Me.lblNetVersion.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
    Me.lblNetVersion.Size = New System.Drawing.Size(505, 20)
    Me.lblNetVersion.TabIndex = 5
    Me.lblNetVersion.Text = "De meest recente versie van het .NET Framework op deze PC:"
    '
    'btnClose
    '
    Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnClose.Location = New System.Drawing.Point(692, 520)
    Me.btnClose.Name = "btnClose"
    Me.btnClose.Size = New System.Drawing.Size(100, 27)
    Me.btnClose.TabIndex = 12
    Me.btnClose.Text = "Sluiten"
    Me.btnClose.UseVisualStyleBackColor = True
    '
    'lblNetVersionValue
    '
    Me.lblNetVersionValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lblNetVersionValue.AutoEllipsis = True
    Me.lblNetVersionValue.BackColor = System.Drawing.SystemColors.Info
    Me.lblNetVersionValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.lblNetVersionValue.Location = New System.Drawing.Point(287, 436)
    Me.lblNetVersionValue.Name = "lblNetVersionValue"
    Me.lblNetVersionValue.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
    Me.lblNetVersionValue.Size = New System.Drawing.Size(505, 22)
    Me.lblNetVersionValue.TabIndex = 6
    Me.lblNetVersionValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lblDownload
    '
    Me.lblDownload.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lblDownload.Location = New System.Drawing.Point(287, 477)
    Me.lblDownload.Name = "lblDownload"
    Me.lblDownload.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
    Me.lblDownload.Size = New System.Drawing.Size(498, 15)
    Me.lblDownload.TabIndex = 7
    Me.lblDownload.Text = "De meest recente versie downloaden, indien nodig:"
    '
    'lblDownloadWebinstallerLink
    '
    Me.lblDownloadWebinstallerLink.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.lblDownloadWebinstallerLink.AutoSize = True
    Me.lblDownloadWebinstallerLink.Cursor = System.Windows.Forms.Cursors.Hand
    Me.lblDownloadWebinstallerLink.ForeColor = System.Drawing.Color.Green
    Me.lblDownloadWebinstallerLink.Location = New System.Drawing.Point(316, 504)
    Me.lblDownloadWebinstallerLink.Name = "lblDownloadWebinstallerLink"
    Me.lblDownloadWebinstallerLink.Size = New System.Drawing.Size(175, 13)
    Me.lblDownloadWebinstallerLink.TabIndex = 9
    Me.lblDownloadWebinstallerLink.Text = ".NET Framework 4.8.1 web installer"
    '
    'lblDownloadOfflineInstallerLink
    '
    Me.lblDownloadOfflineInstallerLink.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.lblDownloadOfflineInstallerLink.AutoSize = True
    Me.lblDownloadOfflineInstallerLink.Cursor = System.Windows.Forms.Cursors.Hand
    Me.lblDownloadOfflineInstallerLink.ForeColor = System.Drawing.Color.Green
    Me.lblDownloadOfflineInstallerLink.Location = New System.Drawing.Point(317, 529)
    Me.lblDownloadOfflineInstallerLink.Name = "lblDownloadOfflineInstallerLink"
    Me.lblDownloadOfflineInstallerLink.Size = New System.Drawing.Size(183, 13)
    Me.lblDownloadOfflineInstallerLink.TabIndex = 11
    Me.lblDownloadOfflineInstallerLink.Text = ".NET Framework 4.8.1 offline installer"
    '
    'lblDownloadWebinstallerIcon
    '
    Me.lblDownloadWebinstallerIcon.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.lblDownloadWebinstallerIcon.Image = CType(resources.GetObject("lblDownloadWebinstallerIcon.Image"), System.Drawing.Image)
    Me.lblDownloadWebinstallerIcon.Location = New System.Drawing.Point(294, 502)
    Me.lblDownloadWebinstallerIcon.Name = "lblDownloadWebinstallerIcon"
    Me.lblDownloadWebinstallerIcon.Size = New System.Drawing.Size(16, 16)
    Me.lblDownloadWebinstallerIcon.TabIndex = 8
    '
    'lblDownloadOfflineInstallerIcon
    '
    Me.lblDownloadOfflineInstallerIcon.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.lblDownloadOfflineInstallerIcon.Image = CType(resources.GetObject("lblDownloadOfflineInstallerIcon.Image"), System.Drawing.Image)
    Me.lblDownloadOfflineInstallerIcon.Location = New System.Drawing.Point(294, 527)
    Me.lblDownloadOfflineInstallerIcon.Name = "lblDownloadOfflineInstallerIcon"
    Me.lblDownloadOfflineInstallerIcon.Size = New System.Drawing.Size(16, 16)
    Me.lblDownloadOfflineInstallerIcon.TabIndex = 10
    '
    'staStatus
    '
    Me.staStatus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Company, Me.URL, Me.Info})
    Me.staStatus.Location = New System.Drawing.Point(0, 559)
    Me.staStatus.Name = "staStatus"
    Me.staStatus.Size = New System.Drawing.Size(804, 22)
    Me.staStatus.SizingGrip = False
    Me.staStatus.TabIndex = 13
    '
    'Company
    '
    Me.Company.AutoSize = False
    Me.Company.Name = "Company"
    Me.Company.Size = New System.Drawing.Size(315, 17)
    Me.Company.Text = "Sample Makers Ltd"
    Me.Company.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'URL
    '
    Me.URL.ActiveLinkColor = System.Drawing.Color.Green
    Me.URL.ForeColor = System.Drawing.Color.Green
    Me.URL.IsLink = True
    Me.URL.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
    Me.URL.LinkColor = System.Drawing.Color.Green
    Me.URL.Name = "URL"
    Me.URL.Size = New System.Drawing.Size(75, 17)
    Me.URL.Text = "www.samplemakers.example"
    Me.URL.VisitedLinkColor = System.Drawing.Color.Green
    '
    'Info
    '
    Me.Info.AutoSize = False
    Me.Info.Name = "Info"
    Me.Info.Size = New System.Drawing.Size(368, 17)
    Me.Info.Spring = True
    Me.Info.Text = "Versie 4.8.0.2401 (03-08-2024)"
    Me.Info.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'dgvReleases
    '
    Me.dgvReleases.AllowUserToAddRows = False
    Me.dgvReleases.AllowUserToDeleteRows = False
    Me.dgvReleases.AllowUserToResizeColumns = False
    Me.dgvReleases.AllowUserToResizeRows = False
    Me.dgvReleases.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.dgvReleases.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
    Me.dgvReleases.BackgroundColor = System.Drawing.SystemColors.Window
    Me.dgvReleases.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.dgvReleases.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
    Me.dgvReleases.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Release, Me.Versie, Me.GeinstalleerdVia})
    Me.dgvReleases.GridColor = System.Drawing.SystemColors.ControlLight
    Me.dgvReleases.Location = New System.Drawing.Point(287, 32)
    Me.dgvReleases.MultiSelect = False
    Me.dgvReleases.Name = "dgvReleases"
    Me.dgvReleases.ReadOnly = True
    Me.dgvReleases.RowHeadersVisible = False
    Me.dgvReleases.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.dgvReleases.Size = New System.Drawing.Size(505, 369)
    Me.dgvReleases.StandardTab = True
    Me.dgvReleases.TabIndex = 3
    '
    'Release
    '
    Me.Release.HeaderText = "Release"
    Me.Release.Name = "Release"
    Me.Release.ReadOnly = True
    Me.Release.Width = 60
    '
    'Versie
    '
    Me.Versie.HeaderText = "Versie"
    Me.Versie.Name = "Versie"
    Me.Versie.ReadOnly = True
    Me.Versie.Width = 60
    '
    'GeinstalleerdVia
    '
    Me.GeinstalleerdVia.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
    Me.GeinstalleerdVia.HeaderText = "Geinstalleerd via"
    Me.GeinstalleerdVia.Name = "GeinstalleerdVia"
    Me.GeinstalleerdVia.ReadOnly = True
    '
    'frmMain
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(804, 581)
    Me.Controls.Add(Me.dgvReleases)
    Me.Controls.Add(Me.staStatus)
    Me.Controls.Add(Me.lblDownloadOfflineInstallerIcon)
    Me.Controls.Add(Me.lblDownloadWebinstallerIcon)
    Me.Controls.Add(Me.lblDownloadOfflineInstallerLink)
    Me.Controls.Add(Me.lblDownloadWebinstallerLink)
    Me.Controls.Add(Me.lblDownload)
    Me.Controls.Add(Me.lblNetVersionValue)
    Me.Controls.Add(Me.btnClose)
    Me.Controls.Add(Me.lblNetVersion)
    Me.Controls.Add(Me.lblGridHeader)
    Me.Controls.Add(Me.lblNetInfo)
    Me.Controls.Add(Me.lblNetImage)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MinimumSize = New System.Drawing.Size(820, 620)
    Me.Name = "frmMain"
    Me.Text = ".NET Framework versie detector"
    Me.staStatus.ResumeLayout(False)
    Me.staStatus.PerformLayout()
    CType(Me.dgvReleases, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

  Friend WithEvents lblNetImage As System.Windows.Forms.Label
  Friend WithEvents lblNetInfo As System.Windows.Forms.Label
  Friend WithEvents lblGridHeader As System.Windows.Forms.Label
  Friend WithEvents lblNetVersion As System.Windows.Forms.Label
  Friend WithEvents btnClose As System.Windows.Forms.Button
  Friend WithEvents lblNetVersionValue As System.Windows.Forms.Label
  Friend WithEvents lblDownload As System.Windows.Forms.Label
  Friend WithEvents lblDownloadWebinstallerLink As System.Windows.Forms.Label
  Friend WithEvents lblDownloadOfflineInstallerLink As System.Windows.Forms.Label
  Friend WithEvents lblDownloadWebinstallerIcon As System.Windows.Forms.Label
  Friend WithEvents lblDownloadOfflineInstallerIcon As System.Windows.Forms.Label
  Friend WithEvents staStatus As System.Windows.Forms.StatusStrip
  Friend WithEvents Company As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents URL As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents Info As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents dgvReleases As System.Windows.Forms.DataGridView
  Friend WithEvents Release As DataGridViewTextBoxColumn
  Friend WithEvents Versie As DataGridViewTextBoxColumn
  Friend WithEvents GeinstalleerdVia As DataGridViewTextBoxColumn
End Class
