' Each test runs Form1 through its own handlers, in an empty working folder of its own that the
' update server's stand-in serves from (reached through WebRequest.DefaultWebProxy), with
' stubs/ first on PATH for the browser's stand-in (tests/run).
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' The listener takes port 0, so the system picks a free port. It serves from ".", which
    ''' resolves against the current folder at each request. That way each test's own folder, set in
    ''' the instance constructor, is the one served.
    ''' </summary>
    Shared Sub New()
        Dim listener As New System.Net.Sockets.TcpListener(System.Net.IPAddress.Loopback, 0)
        listener.Start()
        Dim server As New Threading.Thread(Sub() UpdateServer.UpdateServer.Serve(listener, "."))
        ' A background thread does not keep the test process alive after the tests end.
        server.IsBackground = True
        server.Start()
        ' Every WebRequest now goes through this listener whatever host it names. The port is read
        ' back because port 0 was only a request for any free port.
        System.Net.WebRequest.DefaultWebProxy = New System.Net.WebProxy("127.0.0.1", CType(listener.LocalEndpoint, System.Net.IPEndPoint).Port)
    End Sub

    Public Sub New()
        ' Files written by relative name, by the tests and by Form1, land in this fresh temporary
        ' folder.
        Directory.SetCurrentDirectory(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName)
        File.WriteAllText("announcements.txt", "Guild meeting on Saturday")
        ' "1.6" matches the version that the About test expects, so by default the update check
        ' finds nothing newer.
        File.WriteAllText("update.txt", "1.6")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList takes a copy first, because closing a form removes it from OpenForms while the
        ' loop runs.
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            form.Close()
        Next
    End Sub

    Private Shared Function ShowMain() As Form1
        Dim main As New Form1()
        main.Show()
        Return main
    End Function

    ' Lays the host programs' stand-in at a path below C:\Program Files, under both names that Mono needs.
    Private Shared Sub Lay(ByVal program As String)
        Dim stub As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "host-program")
        ' The copy under a backslash name needs no folder creation. The forward-slash copy needs
        ' its parent folders made first, because File.Copy does not create them.
        File.Copy(stub, "C:\Program Files\" & program)
        Directory.CreateDirectory(Path.GetDirectoryName("C:/Program Files/" & program.Replace("\", "/")))
        File.Copy(stub, "C:/Program Files/" & program.Replace("\", "/"))
    End Sub

    ' What the stand-ins wrote to launched.log, once it holds at least count lines.
    Private Shared Function Launched(ByVal count As Integer) As String()
        Dim lines As String() = {}
        ' Polls up to 100 times, 100 ms apart, about ten seconds. On timeout it returns whatever
        ' was read, or an empty array, so the assertion that follows shows the partial log.
        For tries As Integer = 1 To 100
            If File.Exists("launched.log") Then lines = File.ReadAllLines("launched.log")
            If lines.Length >= count Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Return lines
    End Function

    ' Clicks, answering each message box that opens with the answers in turn; returns their captions.
    Private Shared Function Answering(ByVal click As Action, ByVal ParamArray answers As DialogResult()) As List(Of String)
        Dim captions As New List(Of String)
        ' The timer runs on the UI thread. Its Tick still fires while a message box's own message
        ' loop blocks click().
        Dim timer As New Timer()
        timer.Interval = 100
        AddHandler timer.Tick, Sub()
                                   Dim box As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(form) form.Modal)
                                   If box IsNot Nothing Then
                                       captions.Add(box.Text)
                                       ' The nth box opened takes the nth answer, and setting
                                       ' DialogResult closes it. A box beyond the last answer
                                       ' would index past the array.
                                       box.DialogResult = answers(captions.Count - 1)
                                   End If
                               End Sub
        timer.Start()
        click()
        ' click() returns only after every box it opened has closed, so stopping here catches them
        ' all.
        timer.Stop()
        Return captions
    End Function

    <Fact>
    Public Sub Start_ShowsTheNewsAndOpensTheAutoLoginSetup()
        Dim main As Form1 = ShowMain()
        Assert.Equal("Guild meeting on Saturday", main.Label2.Text)
        Assert.Single(Application.OpenForms.OfType(Of Form2)())
        ' No program has been laid in this test, so both launch items stay hidden.
        Assert.False(main.LaunchTeamSpeakToolStripMenuItem.Available)
        Assert.False(main.LaunchGWFreaksToolStripMenuItem.Available)
    End Sub

    <Fact>
    Public Sub LaunchGuildWars_RunsGwExe_ThenTheCommandLineThatTheSetupSaved()
        Lay("Guild Wars\Gw.exe")
        Dim main As Form1 = ShowMain()
        main.LaunchGuildWarsToolStripMenuItem.PerformClick()
        ' Before the setup is saved, Gw.exe runs with no arguments and logs only its own name.
        Assert.Equal({"Gw.exe"}, Launched(1))
        Dim setup As Form2 = Application.OpenForms.OfType(Of Form2)().Single()
        setup.TextBox1.Text = "member@guild.example"
        setup.TextBox2.Text = "s3cret pw"
        setup.TextBox3.Text = "Fende Tia"
        setup.Button1.PerformClick()
        ' Closing a form shown without ShowDialog disposes it.
        Assert.True(setup.IsDisposed)
        main.LaunchGuildWarsToolStripMenuItem.PerformClick()
        ' Eight lines: one from the first launch, then the name plus six arguments. "s3cret pw"
        ' stays one argument because the saved command line quotes it.
        Assert.Equal({"Gw.exe", "Gw.exe", "-email", "member@guild.example", "-password", "s3cret pw", "-character", "Fende Tia"}, Launched(8))
    End Sub

    <Fact>
    Public Sub LaunchTeamSpeak_OpensTheSetup_ThenTheAddressThatItSaved()
        Lay("Teamspeak2_RC2\TeamSpeak.exe")
        Dim main As Form1 = ShowMain()
        ' Laying the TeamSpeak program is what makes this menu item available.
        Assert.True(main.LaunchTeamSpeakToolStripMenuItem.Available)
        main.LaunchTeamSpeakToolStripMenuItem.PerformClick()
        Dim setup As Form4 = Application.OpenForms.OfType(Of Form4)().Single()
        setup.TextBox1.Text = "ts.guild.example:8767"
        setup.TextBox2.Text = "FendeTia"
        setup.Button1.PerformClick()
        Assert.True(setup.IsDisposed)
        main.LaunchTeamSpeakToolStripMenuItem.PerformClick()
        ' The log holds only the address, so the setup-opening first click launched nothing.
        Assert.Equal({"teamspeak://ts.guild.example:8767/nickname=FendeTia"}, Launched(1))
    End Sub

    <Fact>
    Public Sub LaunchGWFreaks_RunsGWFreaksExe()
        Lay("GWFreaks\GWFreaks.exe")
        Dim main As Form1 = ShowMain()
        Assert.True(main.LaunchGWFreaksToolStripMenuItem.Available)
        main.LaunchGWFreaksToolStripMenuItem.PerformClick()
        Assert.Equal({"GWFreaks.exe"}, Launched(1))
    End Sub

    <Fact>
    Public Sub GuildButtonsAndLinkMenus_OpenTheirAddressInTheBrowser()
        Dim main As Form1 = ShowMain()
        main.Button3.PerformClick()
        Assert.Equal({"http://forum.example/guild/"}, Launched(1))
        main.HeraldsOfPainWebsiteToolStripMenuItem.PerformClick()
        ' The log is cumulative, so the second link appears after the first.
        Assert.Equal({"http://forum.example/guild/", "http://allysite.example/"}, Launched(2))
    End Sub

    <Fact>
    Public Sub CheckForUpdates_SaysTheLatestVersion_WhenTheServerHas16()
        Dim main As Form1 = ShowMain()
        ' The no-update box has the caption " ". The check is repeated under de-DE, where the
        ' comma is the decimal separator, to show the result does not depend on the thread's
        ' culture.
        Assert.Equal({" "}, Answering(AddressOf main.Button7.PerformClick, DialogResult.OK))
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            Assert.Equal({" "}, Answering(AddressOf main.Button7.PerformClick, DialogResult.OK))
        Finally
            ' Restores the culture, since later tests may run on this same thread.
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub StartAndCheckForUpdates_SayWhy_WhenTheUpdateServerIsUnreachable()
        Dim proxy As System.Net.IWebProxy = System.Net.WebRequest.DefaultWebProxy
        ' A port that was bound and then released has nothing listening on it, so requests through
        ' this proxy fail to connect.
        Dim closed As New System.Net.Sockets.TcpListener(System.Net.IPAddress.Loopback, 0)
        closed.Start()
        System.Net.WebRequest.DefaultWebProxy = New System.Net.WebProxy("127.0.0.1", CType(closed.LocalEndpoint, System.Net.IPEndPoint).Port)
        closed.Stop()
        Try
            Dim main As Form1 = ShowMain()
            ' Even without the server, the news label gets some text and the setup form still
            ' opens.
            Assert.NotEmpty(main.Label2.Text)
            Assert.Single(Application.OpenForms.OfType(Of Form2)())
            Assert.Equal({"Check for updates"}, Answering(AddressOf main.Button7.PerformClick, DialogResult.OK))
        Finally
            System.Net.WebRequest.DefaultWebProxy = proxy
        End Try
    End Sub

    <Fact>
    Public Sub CheckForUpdates_OffersTheDownload_WhenTheServerHas17()
        ' Overwrites the constructor's "1.6" so the server reports a newer version.
        File.WriteAllText("update.txt", "1.7")
        Dim main As Form1 = ShowMain()
        ' Answering No to the offer leads to a second box, and nothing is launched.
        Assert.Equal({"New Update", "Yeah, ok."}, Answering(AddressOf main.Button7.PerformClick, DialogResult.No, DialogResult.OK))
        Assert.False(File.Exists("launched.log"))
        Assert.Equal({"New Update"}, Answering(AddressOf main.Button7.PerformClick, DialogResult.Yes))
        ' Answering Yes opens the download address in the browser.
        Assert.Equal({"http://updates.example/setup.zip"}, Launched(1))
    End Sub

    <Fact>
    Public Sub About_ShowsTheProductAndVersion16_AndClosesWithOK()
        Dim main As Form1 = ShowMain()
        main.AboutTheGuildManagerToolStripMenuItem.PerformClick()
        Dim about As AboutBox1 = Application.OpenForms.OfType(Of AboutBox1)().Single()
        Assert.Equal("FendeTia Guild Manager", about.LabelProductName.Text)
        ' The version is cut to two parts by ToString(2) in the About box's Load handler.
        Assert.Equal("Version 1.6", about.LabelVersion.Text)
        about.OKButton.PerformClick()
        Assert.True(about.IsDisposed)
    End Sub
End Class
