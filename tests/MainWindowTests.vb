Imports System.IO
Imports System.Net

''' <summary>Jobs of the main window, frmWeb, shown as the program shows it.</summary>
Public Class MainWindowTests
    ''' <summary>
    ''' Typing the address and clicking Go runs the form's own Go handler rather than navigating
    ''' directly. The pump afterwards lets the browser's posted page events update the address box
    ''' before callers assert on it.
    ''' </summary>
    Private Shared Sub Go(web As frmWeb, address As String)
        web.txtUrl.Text = address
        web.btnGo.PerformClick()
        Pump()
    End Sub

    <Fact>
    Sub Start_opens_the_saved_home_page_in_the_saved_language_and_script_choice()
        Run(Sub()
                Program.Settings.defaulturl = "localhost/start.html"
                Program.Settings.lang = "fr"
                Program.Settings.errors = "intrue"
                Dim app As New Program.MyApplication()
                ' OnCreateMainForm and get_MainForm are protected, so they are reached through
                ' reflection. Assert.Same then checks that the main form is the same default
                ' instance that Program.Forms hands to every other test.
                CallProtected(app, "OnCreateMainForm")
                Dim web As frmWeb = CallProtected(app, "get_MainForm")
                Assert.Same(Program.Forms.frmWeb, web)
                web.Show()
                Pump()
                Assert.Equal("weebies 2 Beethoven", web.Text)
                Assert.Equal("http://localhost/start.html", web.txtUrl.Text)
                Assert.Equal("Accueil", web.ToolTip1.GetToolTip(web.btnHome))
                Assert.False(web.WebBrowser1.ScriptErrorsSuppressed)
            End Sub)
    End Sub

    <Fact>
    Sub Go_and_Enter_navigate_to_the_typed_address_and_blank_ends_on_about_blank()
        Run(Sub()
                Dim web = ShowMain()
                web.txtUrl.Text = "localhost/a.html"
                PressEnter(web.txtUrl)
                Assert.Equal("http://localhost/a.html", web.txtUrl.Text)
                Go(web, "blank")
                Assert.Equal("about:blank", web.txtUrl.Text)
            End Sub)
    End Sub

    <Fact>
    Sub Favicon_shows_the_hosts_icon_without_holding_up_the_window_and_stays_empty_where_it_has_none()
        ' The server is disposed only after Run returns, so its listener stays open through every
        ' navigation in the body.
        Using server As New FaviconServer()
            Run(Sub()
                    Dim web = ShowMain()
                    ' Three visits in a row each expect a 16 by 16 icon, the size of the bitmap
                    ' the server encodes, so a repeat fetch from the same host must also fill the
                    ' box.
                    For visit = 1 To 3
                        Go(web, "localhost/a.html")
                        Assert.Equal(New Size(16, 16), WaitForIcon(web)?.Size)
                    Next
                    ' With a 1500 ms server delay, Go and its 200 ms pump must still finish within
                    ' 1000 ms. That only holds if the icon request does not block the UI thread.
                    server.Delay = 1500
                    Dim clock = Diagnostics.Stopwatch.StartNew()
                    Go(web, "localhost/b.html")
                    Assert.InRange(clock.ElapsedMilliseconds, 0, 1000)
                    ' Moving to about:blank before the delayed icon arrives, then pumping 2000 ms
                    ' past the delay, checks that a late icon is not drawn over the blank page.
                    Go(web, "blank")
                    Pump(2000)
                    Assert.Null(web.PictureBox1.BackgroundImage)
                    server.Delay = 0
                    ' With HasIcon False every request gets a 404, and the icon box must stay
                    ' empty.
                    server.HasIcon = False
                    Go(web, "localhost/b.html")
                    Pump(500)
                    Assert.Null(web.PictureBox1.BackgroundImage)
                End Sub)
        End Using
    End Sub

    ''' <summary>Waits for the favicon's own thread; under the test host Mono's requests can queue for seconds.</summary>
    Private Shared Function WaitForIcon(web As frmWeb) As Image
        ' After 30 seconds without an icon this returns Nothing, so the caller's size comparison
        ' fails instead of hanging.
        Dim until = DateTime.Now.AddSeconds(30)
        Do While web.PictureBox1.BackgroundImage Is Nothing AndAlso DateTime.Now < until
            Pump(50)
        Loop
        Return web.PictureBox1.BackgroundImage
    End Function

    <Fact>
    Sub Back_and_Next_walk_the_history()
        Run(Sub()
                Dim web = ShowMain()
                ' Two navigations leave a history of a then b. Back must land on a and Next must
                ' return to b, each checked after a pump so the page has arrived.
                Go(web, "localhost/a.html")
                Go(web, "localhost/b.html")
                web.btnBack.PerformClick()
                Pump()
                Assert.Equal("http://localhost/a.html", web.txtUrl.Text)
                web.btnNext.PerformClick()
                Pump()
                Assert.Equal("http://localhost/b.html", web.txtUrl.Text)
            End Sub)
    End Sub

    <Fact>
    Sub Refresh_and_a_double_click_on_the_favicon_reload_the_page()
        Run(Sub()
                Dim web = ShowMain()
                Go(web, "localhost/a.html")
                ' "typed" is put in the address box before each reload, so the asserts show that
                ' both ways reload the current page and ignore the typed text. OnDoubleClick is
                ' raised by reflection because PictureBox has no PerformClick.
                web.txtUrl.Text = "typed"
                web.btnRefresh.PerformClick()
                Pump()
                Assert.Equal("http://localhost/a.html", web.txtUrl.Text)
                web.txtUrl.Text = "typed"
                CallProtected(web.PictureBox1, "OnDoubleClick", EventArgs.Empty)
                Pump()
                Assert.Equal("http://localhost/a.html", web.txtUrl.Text)
            End Sub)
    End Sub

    <Fact>
    Sub Home_shows_home_until_the_saved_home_page_arrives()
        Run(Sub()
                Program.Settings.defaulturl = "localhost/home.html"
                Dim web = ShowMain()
                Go(web, "localhost/a.html")
                web.btnHome.PerformClick()
                ' This assert runs before any pump, so it sees the text the Home click writes at
                ' once. Only after pumping does the saved home page replace it.
                Assert.Equal("home", web.txtUrl.Text)
                Pump()
                Assert.Equal("http://localhost/home.html", web.txtUrl.Text)
            End Sub)
    End Sub

    <Fact>
    Sub Twitter_and_Facebook_go_to_their_sites()
        Run(Sub()
                Dim web = ShowMain()
                web.btnTwitter.PerformClick()
                Pump()
                ' The expected addresses are the browser's final URLs as shown in the address box
                ' after the page event, not the text the buttons send.
                Assert.Equal("https://www.twitter.com/", web.txtUrl.Text)
                web.btnFacebook.PerformClick()
                Pump()
                Assert.Equal("http://www.facebook.com/", web.txtUrl.Text)
            End Sub)
    End Sub

    <Fact>
    Sub Search_boxes_search_escaped_text_or_open_the_front_page_and_take_Enter_when_clicked()
        Run(Sub()
                Dim web = ShowMain()
                ' Each tuple holds a search box, its button, the URL expected for the text "a
                ' b&c", and the front page expected for empty text. The space and ampersand appear
                ' as %20 and %26, so the query must be escaped before it goes into the URL.
                For Each engine In {(web.txtGoogle, web.btnGoogle, "http://www.google.ca/webhp?hl=fr&tab=ww#hl=fr&sclient=psy-ab&q=a%20b%26c", "http://www.google.com/"),
                                    (web.txtBing, web.btnBing, "http://www.bing.com/search?q=a%20b%26c", "http://www.bing.com/"),
                                    (web.txtYoutube, web.btnYoutube, "http://www.youtube.com/results?hl=en&q=a%20b%26c", "http://www.youtube.com/")}
                    ' The box is clicked first so that Enter reaches this engine's button. The
                    ' check after the loop shows that clicking txtUrl gives AcceptButton back to
                    ' btnGo.
                    CallProtected(engine.Item1, "OnClick", EventArgs.Empty)
                    engine.Item1.Text = "a b&c"
                    PressEnter(engine.Item1)
                    ' This compares WebBrowser1.Url, not the address box, and relies only on the
                    ' pump inside PressEnter.
                    Assert.Equal(engine.Item3, web.WebBrowser1.Url.AbsoluteUri)
                    ' Empty text followed by a button click must open the engine's front page
                    ' instead of searching.
                    engine.Item1.Text = ""
                    engine.Item2.PerformClick()
                    Pump()
                    Assert.Equal(engine.Item4, web.WebBrowser1.Url.AbsoluteUri)
                Next
                CallProtected(web.txtUrl, "OnClick", EventArgs.Empty)
                Assert.Same(web.btnGo, web.AcceptButton)
            End Sub)
    End Sub

    <Fact>
    Sub Double_click_selects_the_whole_address()
        Run(Sub()
                Dim web = ShowMain()
                web.txtUrl.Text = "http://localhost/a.html"
                ' OnDoubleClick is raised directly, and the whole address must be selected, with
                ' the selection length equal to the text length.
                CallProtected(web.txtUrl, "OnDoubleClick", EventArgs.Empty)
                Assert.Equal(web.txtUrl.Text.Length, web.txtUrl.SelectionLength)
            End Sub)
    End Sub

    <Fact>
    Sub Zoom_positions_set_the_label()
        Run(Sub()
                Dim web = ShowMain()
                Dim labels = {" 50%", "100%", "150%", "200%", "500%"}
                ' Labels are indexed by trackbar position, from " 50%" at 0 to "500%" at 4.
                ' OnScroll is raised by hand because setting Value alone does not fire Scroll.
                For position = 4 To 0 Step -1
                    web.trkZoom.Value = position
                    CallProtected(web.trkZoom, "OnScroll", EventArgs.Empty)
                    Assert.Equal(labels(position), web.lblZoom.Text)
                Next
            End Sub)
    End Sub

    <Fact>
    Sub Hide_hides_every_window_behind_the_tray_icon_and_its_click_brings_the_main_one_back()
        Run(Sub()
                Dim web = ShowMain()
                ' The settings and stopwatch windows are opened first so that Hide can be checked
                ' against them too. The tray click before hiding must leave the icon invisible.
                web.btnSettings.PerformClick()
                web.btnStopwatch.PerformClick()
                CallProtected(web.ntfHide, "OnClick", EventArgs.Empty)
                Assert.False(web.ntfHide.Visible)
                web.btnHide.PerformClick()
                Assert.False(web.Visible)
                Assert.False(Program.Forms.frmSettings.Visible)
                Assert.False(Program.Forms.frmStopwatch.Visible)
                Assert.True(web.ntfHide.Visible)
                ' The tray click must bring back only the main window and hide the icon again.
                CallProtected(web.ntfHide, "OnClick", EventArgs.Empty)
                Assert.False(web.ntfHide.Visible)
                Assert.True(web.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub Stopwatch_counts_while_running_holds_when_stopped_and_resets_to_zero()
        Run(Sub()
                Dim web = ShowMain()
                web.btnStopwatch.PerformClick()
                Dim watch = Program.Forms.frmStopwatch
                Assert.True(watch.Visible)
                ' Pumping 300 ms lets the form's timer move the label off zero. The Stop click
                ' refreshes the label itself, so the held text must stay the same while another
                ' 200 ms passes.
                watch.btnStartStop.PerformClick()
                Pump(300)
                Assert.NotEqual("00:00:00.00", watch.lblTime.Text)
                watch.btnStartStop.PerformClick()
                Dim held = watch.lblTime.Text
                Pump(200)
                Assert.Equal(held, watch.lblTime.Text)
                watch.btnReset.PerformClick()
                ' No pump is needed here, because btnReset_Click calls ShowElapsed directly and
                ' the hh\:mm\:ss\.ff format of a reset watch is all zeros.
                Assert.Equal("00:00:00.00", watch.lblTime.Text)
            End Sub)
    End Sub

    <Fact>
    Sub Settings_button_opens_the_settings_window()
        Run(Sub()
                Dim settings = OpenSettings()
                Assert.True(settings.Visible)
                ' The window is expected to have six tab pages.
                Assert.Equal(6, settings.tabGroup.TabPages.Count)
            End Sub)
    End Sub

    ''' <summary>Serves /favicon.ico on port 80 of this machine, where the main window asks for it, as a static file server does, after a delay if set.</summary>
    Private Class FaviconServer
        Implements IDisposable
        ''' <summary>
        ''' The serving thread reads these public fields without a lock, and the tests change them
        ''' between navigations.
        ''' </summary>
        Public HasIcon As Boolean = True
        Public Delay As Integer
        Private ReadOnly listener As New HttpListener()

        Sub New()
            ' The PNG bytes are built once in memory, and every matching request is answered from
            ' ToArray and Length, so the stream is never rewound.
            Dim icon As New MemoryStream()
            Using picture As New Bitmap(16, 16)
                picture.Save(icon, Imaging.ImageFormat.Png)
            End Using
            ' Listening on localhost port 80 means the test needs that port free and the right to
            ' listen on it.
            listener.Prefixes.Add("http://localhost:80/")
            listener.Start()
            Dim serve As New Thread(Sub()
                                        ' When Dispose closes the listener, the blocked GetContext
                                        ' throws one of the caught exceptions, which ends the loop
                                        ' quietly.
                                        Try
                                            Do
                                                ' GetContext takes one request at a time, so a Delay
                                                ' also holds up every request queued behind it.
                                                Dim context = listener.GetContext()
                                                Thread.Sleep(Delay)
                                                ' Every other path, the test pages included, gets a
                                                ' 404.
                                                If HasIcon AndAlso context.Request.Url.AbsolutePath = "/favicon.ico" Then
                                                    context.Response.ContentLength64 = icon.Length
                                                    context.Response.OutputStream.Write(icon.ToArray(), 0, CInt(icon.Length))
                                                Else
                                                    context.Response.StatusCode = 404
                                                End If
                                                context.Response.Close()
                                            Loop
                                        Catch ex As HttpListenerException
                                        Catch ex As ObjectDisposedException
                                        End Try
                                    End Sub)
            ' A background thread cannot keep the test process alive while it is still blocked in
            ' GetContext.
            serve.IsBackground = True
            serve.Start()
        End Sub

        Sub Dispose() Implements IDisposable.Dispose
            listener.Close()
        End Sub
    End Class
End Class
