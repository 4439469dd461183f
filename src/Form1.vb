''' <summary>
''' Main window of a launcher for a game and its community tools: buttons and menu items either
''' start local executables through Shell or pass fixed addresses to OpenWebPage, which opens them
''' with the system's default handler. Two plain-text settings files on drive C each supply, on
''' their first line, a user-chosen command line or address. When the game settings file is absent,
''' a fixed install path is launched instead and, at load, Form2 is shown. GetWebPage downloads text
''' over HTTP for both the announcement label at load and the version check, and both callers turn a
''' WebException into a displayed message.
''' </summary>
Public Class Form1


Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

' Without the settings file the fixed default install path is run; with it, only the first line is
' read and used as the whole command line, so any launch arguments must sit on that one line.
If Not System.IO.File.Exists("C:\guild_wars.guild_manager.txt") Then

    Shell("C:\Program Files\Guild Wars\Gw.exe", AppWinStyle.MinimizedFocus)

Else
    Using File As System.IO.StreamReader = System.IO.File.OpenText("C:\guild_wars.guild_manager.txt")
        Dim commandLine As String = File.ReadLine
        File.Close()
        Shell(commandLine, AppWinStyle.MinimizedFocus)
    End Using

End If
End Sub

Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
    Dim sWebAdress As String

    sWebAdress = "http://forum.example/guild/"

    OpenWebPage(sWebAdress)
End Sub

Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
    Dim sWebAdress As String

    sWebAdress = "http://homepage.example/guild/"

    OpenWebPage(sWebAdress)
End Sub

Private Sub TeamspeakToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TeamspeakToolStripMenuItem.Click
    Dim sWebAdress As String

    sWebAdress = "ftp://ftp.freenet.de/pub/4players/teamspeak.org/releases/ts2_client_rc2_2032.exe"

    OpenWebPage(sWebAdress)

End Sub

Private Sub XFireGammersIMProgramToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XFireGammersIMProgramToolStripMenuItem.Click
    Dim sWebAdress As String

    sWebAdress = "http://media.xfire.com/xfire/client/xfsite/xfire_installer.exe"

    OpenWebPage(sWebAdress)
End Sub

Private Sub GuildWikiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuildWikiToolStripMenuItem.Click
    Dim sWebAdress As String

    sWebAdress = "http://www.guildwiki.org"

    OpenWebPage(sWebAdress)
End Sub

Private Sub GuildWarsGuruToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuildWarsGuruToolStripMenuItem.Click
    Dim sWebAdress As String

    sWebAdress = "http://www.guildwarsguru.com"

    OpenWebPage(sWebAdress)
End Sub

Private Sub GWOnlineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GWOnlineToolStripMenuItem.Click
    Dim sWebAdress As String

    sWebAdress = "http://www.gwonline.net/"

    OpenWebPage(sWebAdress)

End Sub

Private Sub GuildWarsOfficialWebsiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuildWarsOfficialWebsiteToolStripMenuItem.Click
    Dim sWebAdress As String

    sWebAdress = "http://www.guildwars.com"

    OpenWebPage(sWebAdress)

End Sub
''' <summary>
''' Downloads the whole response body as one string, closing the reader and response before
''' returning; it does no error handling, so each caller must catch failures itself.
''' </summary>
Public Function GetWebPage(ByVal URL As String) As String

    ' The created request is held as an HttpWebRequest, so this expects an http or https URL.
    Dim r As System.Net.HttpWebRequest = System.Net.WebRequest.Create(URL)
    
    ' GetResponse throws a WebException for a failed connection or an error status, before any
    ' body is read; Form1_Load and Button7_Click catch exactly that type.
    Dim re As System.Net.HttpWebResponse = r.GetResponse
    
    Dim s As System.IO.StreamReader = New System.IO.StreamReader(re.GetResponseStream)
    
    Dim Result As String = s.ReadToEnd
    
    s.Close()
    
    re.Close()
    
    r = Nothing
    
    Return Result

    End Function
    ''' <summary>
    ''' Tries the default shell handler first; on a Win32Exception the same address is passed as the
    ''' argument to xdg-open.
    ''' </summary>
    Private Sub OpenWebPage(ByVal URL As String)
        Try
            System.Diagnostics.Process.Start(URL)
        Catch ex As System.ComponentModel.Win32Exception
            System.Diagnostics.Process.Start("xdg-open", URL)
        End Try
    End Sub
Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
Try
' Shows the downloaded announcement text as is, or the exception message if the download fails, so
' the label is always filled after load.
Label2.Text = GetWebPage("http://updates.example/announcements.txt")
Catch ex As System.Net.WebException
Label2.Text = ex.Message
End Try

' Form2 is shown next to this form on every start until the game settings file exists.
If Not System.IO.File.Exists("C:\guild_wars.guild_manager.txt") Then

Form2.Show()
End If

    ' Each tool's launch menu item becomes visible and enabled only if its executable is at the
    ' fixed path; otherwise it keeps its designer state.
    If System.IO.File.Exists("C:\Program Files\Teamspeak2_RC2\TeamSpeak.exe") = True Then
        LaunchTeamSpeakToolStripMenuItem.Visible = True
        LaunchTeamSpeakToolStripMenuItem.Enabled = True
    End If

    If System.IO.File.Exists("C:\Program Files\GWFreaks\GWFreaks.exe") = True Then
        LaunchGWFreaksToolStripMenuItem.Visible = True
        LaunchGWFreaksToolStripMenuItem.Enabled = True
    End If
End Sub

Private Sub GWFreaksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GWFreaksToolStripMenuItem.Click
    Dim sWebAdress As String

    sWebAdress = "http://www.gwfreaks.com/download/character_builder.zip"

    OpenWebPage(sWebAdress)

End Sub

Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
    Form2.Show()
End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AboutBox1.Show()
    End Sub
    ''' <summary>
    ''' Version of this build, set just before each comparison in Button7_Click.
    ''' </summary>
    Private gmversion As Decimal
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        'Next, you set the variable to a decimal. You don't want it to read version 7. Not continuing here if you are not familiar with dec.
        gmversion = 1.6
        'This is where the magic begins. This is what determines if the set version you just created matches the version in the text file.

        Try
            ' The decimal 1.6 becomes the double 1.6, and the downloaded text is parsed with the
            ' invariant culture, so a dot is the decimal separator on any locale and surrounding
            ' whitespace such as a trailing newline is allowed. Any other value, higher or lower,
            ' for example "1.7" or "1.5", leads to the update prompt.
            If CDbl(gmversion) = Double.Parse(GetWebPage("http://updates.example/update.txt"), Globalization.CultureInfo.InvariantCulture) Then
                MessageBox.Show("You have the latest version of the Guild Manager", " ", MessageBoxButtons.OK)
            Else

                ' Only a Yes answer opens the download address; No just shows a message.
                Dim result As DialogResult = MessageBox.Show("An update is availible. Would you like to download it?", "New Update", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If result = Windows.Forms.DialogResult.Yes Then
                    OpenWebPage("http://updates.example/setup.zip")
                Else
                    MessageBox.Show("Fine, be that way...   >_<", "Yeah, ok.", MessageBoxButtons.OK)
                End If
            End If
        Catch ex As System.Net.WebException
            ' A failed download is shown to the user instead of ending the handler.
            MessageBox.Show(ex.Message, "Check for updates", MessageBoxButtons.OK)
        End Try

    End Sub

    Private Sub LaunchTeamSpeakToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LaunchTeamSpeakToolStripMenuItem.Click
        If Not System.IO.File.Exists("C:\teamspeak.guild_manager.txt") Then

            Form4.Show()

        Else
            Using File As System.IO.StreamReader = System.IO.File.OpenText("C:\teamspeak.guild_manager.txt")
                ' The first line of the settings file is opened as an address through OpenWebPage,
                ' not run through Shell.
                Dim address As String = File.ReadLine
                OpenWebPage(address)
            End Using

        End If

    End Sub

    ''' <summary>
    ''' Same launch rule as Button1_Click, reached from the menu.
    ''' </summary>
    Private Sub LaunchGuildWarsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LaunchGuildWarsToolStripMenuItem.Click
        If Not System.IO.File.Exists("C:\guild_wars.guild_manager.txt") Then
            Shell("C:\Program Files\Guild Wars\Gw.exe", AppWinStyle.MinimizedFocus)

        Else
            Using File As System.IO.StreamReader = System.IO.File.OpenText("C:\guild_wars.guild_manager.txt")
                Dim commandLine As String = File.ReadLine
                File.Close()
                Shell(commandLine, AppWinStyle.MinimizedFocus)
            End Using

        End If
    End Sub

    ''' <summary>
    ''' Starts the tool at the same fixed path that Form1_Load checked before making this item
    ''' visible.
    ''' </summary>
    Private Sub LaunchGWFreaksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LaunchGWFreaksToolStripMenuItem.Click
        Shell("C:\Program Files\GWFreaks\GWFreaks.exe", AppWinStyle.MinimizedFocus)
    End Sub

    Private Sub TheChasowsOfBalthazarForumsToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TheChasowsOfBalthazarForumsToolStripMenuItem.Click
        OpenWebPage("http://allyforum.example/")
    End Sub

    Private Sub HeraldsOfPainWebsiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeraldsOfPainWebsiteToolStripMenuItem.Click
        Dim sWebAdress As String

        sWebAdress = "http://allysite.example/"

        OpenWebPage(sWebAdress)

    End Sub

    Private Sub AboutTheGuildManagerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutTheGuildManagerToolStripMenuItem.Click
        AboutBox1.Show()
    End Sub
End Class
