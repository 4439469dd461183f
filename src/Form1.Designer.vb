<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.LaunchApplicationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LaunchGuildWarsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LaunchTeamSpeakToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LaunchGWFreaksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TheChasowsOfBalthazarForumsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HeraldsOfPainWebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OtherLinksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GuildWikiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GuildWarsGuruToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GWOnlineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GuildWarsOfficialWebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DownloadsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TeamspeakToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.XFireGammersIMProgramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GWFreaksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutTheGuildManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gold
        Me.Button2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button2.Location = New System.Drawing.Point(68, 169)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(182, 22)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "FendeTia Homepage"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button3.ForeColor = System.Drawing.Color.Gold
        Me.Button3.Location = New System.Drawing.Point(68, 150)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(182, 23)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "FendeTia Forums"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LaunchApplicationToolStripMenuItem, Me.AToolStripMenuItem, Me.OtherLinksToolStripMenuItem, Me.DownloadsToolStripMenuItem, Me.AboutTheGuildManagerToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(541, 24)
        Me.MenuStrip1.TabIndex = 8
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'LaunchApplicationToolStripMenuItem
        '
        Me.LaunchApplicationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LaunchGuildWarsToolStripMenuItem, Me.LaunchTeamSpeakToolStripMenuItem, Me.LaunchGWFreaksToolStripMenuItem})
        Me.LaunchApplicationToolStripMenuItem.Name = "LaunchApplicationToolStripMenuItem"
        Me.LaunchApplicationToolStripMenuItem.Size = New System.Drawing.Size(108, 20)
        Me.LaunchApplicationToolStripMenuItem.Text = "Launch Application"
        '
        'LaunchGuildWarsToolStripMenuItem
        '
        Me.LaunchGuildWarsToolStripMenuItem.Name = "LaunchGuildWarsToolStripMenuItem"
        Me.LaunchGuildWarsToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.LaunchGuildWarsToolStripMenuItem.Text = "Launch Guild Wars"
        '
        'LaunchTeamSpeakToolStripMenuItem
        '
        Me.LaunchTeamSpeakToolStripMenuItem.Enabled = False
        Me.LaunchTeamSpeakToolStripMenuItem.Name = "LaunchTeamSpeakToolStripMenuItem"
        Me.LaunchTeamSpeakToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.LaunchTeamSpeakToolStripMenuItem.Text = "Launch TeamSpeak"
        Me.LaunchTeamSpeakToolStripMenuItem.Visible = False
        '
        'LaunchGWFreaksToolStripMenuItem
        '
        Me.LaunchGWFreaksToolStripMenuItem.Enabled = False
        Me.LaunchGWFreaksToolStripMenuItem.Name = "LaunchGWFreaksToolStripMenuItem"
        Me.LaunchGWFreaksToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.LaunchGWFreaksToolStripMenuItem.Text = "Launch GW Freaks"
        Me.LaunchGWFreaksToolStripMenuItem.Visible = False
        '
        'AToolStripMenuItem
        '
        Me.AToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TheChasowsOfBalthazarForumsToolStripMenuItem, Me.HeraldsOfPainWebsiteToolStripMenuItem})
        Me.AToolStripMenuItem.Name = "AToolStripMenuItem"
        Me.AToolStripMenuItem.Size = New System.Drawing.Size(78, 20)
        Me.AToolStripMenuItem.Text = "Allaince links"
        '
        'TheChasowsOfBalthazarForumsToolStripMenuItem
        '
        Me.TheChasowsOfBalthazarForumsToolStripMenuItem.Name = "TheChasowsOfBalthazarForumsToolStripMenuItem"
        Me.TheChasowsOfBalthazarForumsToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.TheChasowsOfBalthazarForumsToolStripMenuItem.Text = "The Shadows of Balthazar Forums"
        '
        'HeraldsOfPainWebsiteToolStripMenuItem
        '
        Me.HeraldsOfPainWebsiteToolStripMenuItem.Name = "HeraldsOfPainWebsiteToolStripMenuItem"
        Me.HeraldsOfPainWebsiteToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.HeraldsOfPainWebsiteToolStripMenuItem.Text = "Heralds of Pain Website"
        '
        'OtherLinksToolStripMenuItem
        '
        Me.OtherLinksToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GuildWikiToolStripMenuItem, Me.GuildWarsGuruToolStripMenuItem, Me.GWOnlineToolStripMenuItem, Me.GuildWarsOfficialWebsiteToolStripMenuItem})
        Me.OtherLinksToolStripMenuItem.Name = "OtherLinksToolStripMenuItem"
        Me.OtherLinksToolStripMenuItem.Size = New System.Drawing.Size(70, 20)
        Me.OtherLinksToolStripMenuItem.Text = "Other links"
        '
        'GuildWikiToolStripMenuItem
        '
        Me.GuildWikiToolStripMenuItem.Name = "GuildWikiToolStripMenuItem"
        Me.GuildWikiToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.GuildWikiToolStripMenuItem.Text = "GuildWiki"
        '
        'GuildWarsGuruToolStripMenuItem
        '
        Me.GuildWarsGuruToolStripMenuItem.Name = "GuildWarsGuruToolStripMenuItem"
        Me.GuildWarsGuruToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.GuildWarsGuruToolStripMenuItem.Text = "Guild Wars Guru"
        '
        'GWOnlineToolStripMenuItem
        '
        Me.GWOnlineToolStripMenuItem.Name = "GWOnlineToolStripMenuItem"
        Me.GWOnlineToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.GWOnlineToolStripMenuItem.Text = "GW Online"
        '
        'GuildWarsOfficialWebsiteToolStripMenuItem
        '
        Me.GuildWarsOfficialWebsiteToolStripMenuItem.Name = "GuildWarsOfficialWebsiteToolStripMenuItem"
        Me.GuildWarsOfficialWebsiteToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.GuildWarsOfficialWebsiteToolStripMenuItem.Text = "Guild Wars Official  Website"
        '
        'DownloadsToolStripMenuItem
        '
        Me.DownloadsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TeamspeakToolStripMenuItem, Me.XFireGammersIMProgramToolStripMenuItem, Me.GWFreaksToolStripMenuItem})
        Me.DownloadsToolStripMenuItem.Name = "DownloadsToolStripMenuItem"
        Me.DownloadsToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
        Me.DownloadsToolStripMenuItem.Text = "Download"
        '
        'TeamspeakToolStripMenuItem
        '
        Me.TeamspeakToolStripMenuItem.Name = "TeamspeakToolStripMenuItem"
        Me.TeamspeakToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.TeamspeakToolStripMenuItem.Text = "Teamspeak"
        '
        'XFireGammersIMProgramToolStripMenuItem
        '
        Me.XFireGammersIMProgramToolStripMenuItem.Name = "XFireGammersIMProgramToolStripMenuItem"
        Me.XFireGammersIMProgramToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.XFireGammersIMProgramToolStripMenuItem.Text = "XFire- Messaging program for gamers"
        '
        'GWFreaksToolStripMenuItem
        '
        Me.GWFreaksToolStripMenuItem.Name = "GWFreaksToolStripMenuItem"
        Me.GWFreaksToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.GWFreaksToolStripMenuItem.Text = "GW Freaks"
        '
        'AboutTheGuildManagerToolStripMenuItem
        '
        Me.AboutTheGuildManagerToolStripMenuItem.Name = "AboutTheGuildManagerToolStripMenuItem"
        Me.AboutTheGuildManagerToolStripMenuItem.Size = New System.Drawing.Size(140, 20)
        Me.AboutTheGuildManagerToolStripMenuItem.Text = "About The Guild Manager"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(320, 123)
        Me.Label2.TabIndex = 9
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Location = New System.Drawing.Point(0, 150)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(72, 41)
        Me.Button5.TabIndex = 10
        Me.Button5.Text = "AutoLogin Setup"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button7.ForeColor = System.Drawing.Color.Black
        Me.Button7.Location = New System.Drawing.Point(247, 150)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(73, 41)
        Me.Button7.TabIndex = 12
        Me.Button7.Text = "Check for updates"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(317, 24)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(223, 167)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(541, 191)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "FendeTia Guild Manager"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents DownloadsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TeamspeakToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XFireGammersIMProgramToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OtherLinksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GuildWikiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GuildWarsGuruToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GWOnlineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GuildWarsOfficialWebsiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GWFreaksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LaunchApplicationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents LaunchGuildWarsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LaunchTeamSpeakToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LaunchGWFreaksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TheChasowsOfBalthazarForumsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HeraldsOfPainWebsiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents AboutTheGuildManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
