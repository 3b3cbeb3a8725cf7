''' <summary>
''' Drives the launcher's main window end to end through Ui.Run. Each test writes an installed
''' version to ver.txt in a fresh folder, opens Form1, and checks its labels, the play button, the
''' files left behind and the message boxes. Asynchronous updates are awaited with WaitFor on the
''' status text, on Boxes, or on the site's request log. Boxes is asserted after Run returns, once
''' every box of that run has been closed and recorded.
''' </summary>
Public Class LauncherTests

    <Fact>
    Sub UpdatesFromTheSiteWhenItHasANewerVersion()
        Run(Sub(site)
                File.WriteAllText("ver.txt", "1.0")
                Dim main As Form1 = Launcher()
                Assert.False(main.EnterGame.Enabled)
                Assert.True(WaitFor(Function() main.Status_Name.Text = "Atualizado com sucesso!"))
                Assert.Equal(100, main.Progressbar2.Value)
                Assert.Equal("dados 1.1", File.ReadAllText("data.txt"))
                Assert.False(File.Exists("update.zip"))
                Assert.Equal("1.1", main.versaop.Text)
                Assert.Equal("1.1", main.versaos.Text)
                Assert.True(main.EnterGame.Enabled)
            End Sub)
        Assert.Empty(Boxes)
        Run(Sub(site)
                ' Expects 1.10 to count as newer than 1.9. Read as decimals, 1.10 equals 1.1 and
                ' is less than 1.9; compared as text, "1.10" sorts before "1.9". Only a
                ' part-by-part numeric comparison (10 > 9) leads to the download request awaited
                ' below.
                site.Files("/updtest/vernova.txt") = Text.Encoding.UTF8.GetBytes("1.10")
                File.WriteAllText("ver.txt", "1.9")
                Launcher()
                Assert.True(WaitFor(Function() site.Asked("/updtest/update/update.zip")))
            End Sub)
    End Sub

    <Fact>
    Sub DownloadsNothingWhenTheVersionsAreEqual()
        Run(Sub(site)
                File.WriteAllText("ver.txt", "1.1")
                Dim main As Form1 = Launcher()
                ' A two-second wait expected to time out: with equal versions the zip must never
                ' be requested.
                Assert.False(WaitFor(Function() site.Asked("/updtest/update/update.zip"), 2))
                Assert.Equal("1.1", main.versaop.Text)
                Assert.True(main.EnterGame.Enabled)
            End Sub)
        Assert.Empty(Boxes)
    End Sub

    <Fact>
    Sub FirstStartFetchesTheInstalledVersionThenUpdates()
        Run(Sub(site)
                Dim main As Form1 = Launcher()
                Assert.True(WaitFor(Function() main.Status_Name.Text = "Atualizado com sucesso!"))
                Assert.True(site.Asked("/updtest/vervelha.txt"))
                Assert.Equal("1.1", File.ReadAllText("ver.txt"))
            End Sub)
        Assert.Empty(Boxes)
    End Sub

    <Fact>
    Sub ReportsTheFailedUpdateWhenTheSiteHasNoNewestVersion()
        Run(Sub(site)
                site.Files.Remove("/updtest/vernova.txt")
                ' With the status check pointed where nothing listens and no newest-version file
                ' on the site, the test expects exactly one failure box. It asserts right after
                ' Launcher returns, without waiting.
                Global.LauncherUpdate.My.MySettings.Default("StatusIP") = "127.0.0.2"
                File.WriteAllText("ver.txt", "1.0")
                Dim main As Form1 = Launcher()
                Assert.NotEqual("Atualizado com sucesso!", main.Status_Name.Text)
                Assert.False(main.EnterGame.Enabled)
            End Sub)
        Assert.Equal({"Não foi possível fazer a atualização. Link do patch não foi localizado"}, Boxes)
    End Sub

    <Fact>
    Sub ReportsTheFailedDownloadAndKeepsPlayBlocked()
        Run(Sub(site)
                ' The zip now gets a 404. The failure box may come later, so the test waits for
                ' Boxes rather than for the status text.
                site.Files.Remove("/updtest/update/update.zip")
                File.WriteAllText("ver.txt", "1.0")
                Dim main As Form1 = Launcher()
                Assert.True(WaitFor(Function() Boxes.Count > 0))
                Assert.NotEqual("Atualizado com sucesso!", main.Status_Name.Text)
                Assert.False(main.EnterGame.Enabled)
                Assert.Equal("1.0", main.versaop.Text)
            End Sub)
        Assert.Equal({"Não foi possível fazer a atualização. Link do patch não foi localizado"}, Boxes)
    End Sub

    <Fact>
    Sub ServerStatusLeavesPlayEnabledOnlyWhenOnline()
        Run(Sub(site)
                File.WriteAllText("ver.txt", "1.1")
                Dim online As Form1 = Launcher()
                Assert.Equal("Online", online.Status_On_Of.Text)
                Assert.True(online.EnterGame.Enabled)
                ' Disposing the first window makes the next Launcher call yield a new Form1, whose
                ' startup checks the status again against the changed setting.
                online.Dispose()
                Global.LauncherUpdate.My.MySettings.Default("StatusIP") = "127.0.0.2"
                Dim offline As Form1 = Launcher()
                Assert.Equal("Offline", offline.Status_On_Of.Text)
                Assert.False(offline.EnterGame.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub PlayStartsTheClientWithTheServerAddress()
        Run(Sub(site)
                File.WriteAllText("ver.txt", "1.1")
                Dim main As Form1 = Launcher()
                ' Nothing named client.exe is in the run's folder yet, so this first click is
                ' expected to show only the not-found box.
                Raise(main.EnterGame, "OnClick", EventArgs.Empty)
                Assert.Equal({"client.exe Not Found"}, Boxes)
                ' The client.exe built beside the test assembly writes its own arguments to
                ' client.log in its folder, which here is the run's folder.
                File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "client.exe"), "client.exe")
                Raise(main.EnterGame, "OnClick", EventArgs.Empty)
                ' The client runs as a separate process, so the test waits until the log exists
                ' and is non-empty before reading it.
                Assert.True(WaitFor(Function() File.Exists("client.log") AndAlso File.ReadAllText("client.log") <> ""))
                Assert.Equal("ur;name=teste;ip=203.0.113.10;port=8888", File.ReadAllText("client.log"))
            End Sub)
    End Sub

    <Fact>
    Sub WindowDragsMinimizesAndCloses()
        Run(Sub(site)
                File.WriteAllText("ver.txt", "1.1")
                Dim main As Form1 = Launcher()
                AssertDragMoves(main, main.ForumPictureBox1)
                Raise(main.Minimizar, "OnClick", EventArgs.Empty)
                Assert.True(WaitFor(Function() main.WindowState = FormWindowState.Minimized, 5))
                Raise(main.Fechar, "OnClick", EventArgs.Empty)
                ' The close click is expected to dispose the window synchronously, without
                ' waiting.
                Assert.True(main.IsDisposed)
            End Sub)
    End Sub

    <Fact>
    Sub SocialButtonsSayComingSoon()
        Run(Sub(site)
                File.WriteAllText("ver.txt", "1.1")
                Dim main As Form1 = Launcher()
                ' One click on each picture box; the expected list has one box per click, in click
                ' order.
                For Each button As PictureBox In {main.ForumPictureBox, main.FacebookPictureBox, main.DiscordPictureBox}
                    Raise(button, "OnClick", EventArgs.Empty)
                Next
            End Sub)
        Assert.Equal({" Em Breve", " Em Breve", " Em Breve"}, Boxes)
    End Sub
End Class
