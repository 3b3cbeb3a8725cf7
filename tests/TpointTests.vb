Imports System.Reflection

''' <summary>
''' Tests the T-Point window: its id and link, which buttons show for the code field, the key
''' server's answers, the five-minute timer, and dragging.
''' </summary>
Public Class TpointTests

    'Opens the T-Point window the way a player does: Menu Player -> Add T-Point.
    Private Function OpenTpoint() As Tpoint
        ' Installed version equal to the site's newest, so no update runs while the window is
        ' tested.
        File.WriteAllText("ver.txt", "1.1")
        Dim main As Form1 = Launcher()
        Assert.True(main.MenuStrip1.Visible)
        main.AddTPointToolStripMenuItem.PerformClick()
        ' The My.Forms default instance opened by the menu click.
        Return Global.LauncherUpdate.My.MyProject.Forms.Tpoint
    End Function

    <Fact>
    Sub AddTPointOpensTheWindowWithATenDigitIdAndItsLink()
        Run(Sub(site)
                Dim window As Tpoint = OpenTpoint()
                Assert.True(window.Visible)
                Assert.Matches("^[0-9]{10}$", window.idkey.Text)
                ' getKey is private, so reflection reads it; the link is expected to end with the
                ' ten-digit id shown.
                Dim link As String = CStr(GetType(Tpoint).GetField("getKey", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(window))
                Assert.EndsWith(window.idkey.Text, link)
            End Sub)
    End Sub

    <Fact>
    Sub ButtonsFollowTheCodeField()
        Run(Sub(site)
                Dim window As Tpoint = OpenTpoint()
                ' Made visible first, so the tick is seen to hide it.
                window.LabelError.Visible = True
                ' Raised directly through OnTick. With the code field empty, only the get-key
                ' button is expected; once it has text, only the validate button.
                Raise(window.TimerStartButton, "OnTick", EventArgs.Empty)
                Assert.True(window.btObterKey.Visible)
                Assert.False(window.btValidarKey.Visible)
                Assert.False(window.LabelError.Visible)
                window.TextBoxMykey.Text = "ABC123"
                Raise(window.TimerStartButton, "OnTick", EventArgs.Empty)
                Assert.True(window.btValidarKey.Visible)
                Assert.False(window.btObterKey.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub EntrarShowsTheKeyServersAnswer()
        Run(Sub(site)
                Dim window As Tpoint = OpenTpoint()
                window.TextBoxMykey.Text = "ABC123"
                Raise(window.TimerStartButton, "OnTick", EventArgs.Empty)
                window.btValidarKey.PerformClick()
                Assert.Equal("Esse código não e valido.", window.LabelError.Text)
                ' Expects the code and the window's id sent form-encoded as chave and idchave.
                Assert.Equal("chave=ABC123&idchave=" & window.idkey.Text, site.Posted)
                site.KeyAnswer = "problema"
                window.btValidarKey.PerformClick()
                Assert.Equal("Problema em detectar seu código.", window.LabelError.Text)
                ' Only the reason phrase changes; the status code stays the default, yet a
                ' different message is expected.
                site.KeyStatus = "Recusado"
                window.btValidarKey.PerformClick()
                Assert.Equal("Problema na requisição do website.", window.LabelError.Text)
                Assert.True(window.LabelError.Visible)
                Assert.False(window.WebBrowser1.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub PanelIsTimedAndExpires()
        Run(Sub(site)
                Dim window As Tpoint = OpenTpoint()
                window.WebBrowser1.Show()
                ' With the browser visible, the tick is expected to lock the field and the button
                ' and to start a 300000 ms timer, that is 5 minutes.
                Raise(window.TimerStartButton, "OnTick", EventArgs.Empty)
                Assert.False(window.TextBoxMykey.Enabled)
                Assert.False(window.btValidarKey.Enabled)
                Assert.Equal("Ativado por 5 minuto", window.TextBoxMykey.Text)
                Assert.True(window.TimerReiniciarTPont.Enabled)
                Assert.Equal(300000, window.TimerReiniciarTPont.Interval)
                ' Raised directly instead of waiting five minutes; expiry should hide the browser,
                ' unlock and clear the field, and show the expiry notice.
                Raise(window.TimerReiniciarTPont, "OnTick", EventArgs.Empty)
                Assert.False(window.WebBrowser1.Visible)
                Assert.True(window.TextBoxMykey.Enabled)
                Assert.True(window.btObterKey.Enabled)
                Assert.Equal("", window.TextBoxMykey.Text)
                Assert.Equal("Tempo expirado!", window.LabelAviso.Text)
            End Sub)
    End Sub

    <Fact>
    Sub WindowDragsMinimizesAndCloses()
        Run(Sub(site)
                Dim window As Tpoint = OpenTpoint()
                ' Waits up to 5 seconds until the window's client origin on screen equals its
                ' Location, so the drag starts from a settled position. The result is not
                ' asserted.
                WaitFor(Function() window.PointToScreen(Point.Empty) = window.Location, 5)
                AssertDragMoves(window, window.PictureBox1)
                window.ButtonMinimizar.PerformClick()
                Assert.True(WaitFor(Function() window.WindowState = FormWindowState.Minimized, 5))
                window.ButtonFechar.PerformClick()
                Assert.True(window.IsDisposed)
            End Sub)
    End Sub
End Class
