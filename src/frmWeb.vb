' A small web browser window built on the WinForms WebBrowser control. Its buttons and search
' boxes mostly end in a Navigate, GoBack, GoForward or Refresh call on that one control, and the
' control's Navigated event writes the address it reached back into the address box. After each
' navigation to a DNS host, a background thread downloads that host's favicon.ico and passes the
' decoded image back to the UI thread through BeginInvoke. The image is shown only if the browser
' is still on that host. The load handler reads saved settings for the start page, tooltip
' language and script-error suppression, and also checks the matching radio button on the settings
' form.
Imports System.IO
Imports System.Net

Public Class frmWeb
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        On Error Resume Next
        WebBrowser1.Refresh()
    End Sub

    Private Sub btnGo_Click(sender As Object, e As EventArgs) Handles btnGo.Click
        On Error Resume Next

        ' The literal text "blank" is first passed to Navigate as typed, then replaced by a
        ' navigation to an empty address.
        WebBrowser1.Navigate(txtUrl.Text)
        If txtUrl.Text = "blank" Then
            WebBrowser1.Navigate("")
        End If
        PictureBox1.BackgroundImage = Nothing
    End Sub

    Private Sub btnTwitter_Click(sender As Object, e As EventArgs) Handles btnTwitter.Click
        On Error Resume Next

        WebBrowser1.Navigate("https://www.twitter.com")
        ' Url is read as soon as Navigate returns, before the page loads. The Navigated handler
        ' later overwrites the box with the address actually reached.
        txtUrl.Text = WebBrowser1.Url.ToString
    End Sub

    Private Sub btnFacebook_Click(sender As Object, e As EventArgs) Handles btnFacebook.Click
        On Error Resume Next

        WebBrowser1.Navigate("www.facebook.com")
        txtUrl.Text = WebBrowser1.Url.ToString
    End Sub

    Private Sub btnHome_Click(sender As Object, e As EventArgs) Handles btnHome.Click
        On Error Resume Next

        WebBrowser1.Navigate(My.Settings.defaulturl)
        ' The box shows the word "home" until the Navigated handler replaces it with the real
        ' address of the start page.
        txtUrl.Text = "home"
    End Sub

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        On Error Resume Next

        WebBrowser1.GoBack()
        txtUrl.Text = WebBrowser1.Url.ToString
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        On Error Resume Next

        WebBrowser1.GoForward()
        txtUrl.Text = WebBrowser1.Url.ToString
    End Sub

    Private Sub txtUrl_DoubleClick(sender As Object, e As EventArgs) Handles txtUrl.DoubleClick
        On Error Resume Next

        ' Selecting the whole address lets the next keystrokes replace it.
        txtUrl.SelectAll()
    End Sub

    Private Sub btnSettings_Click(sender As Object, e As EventArgs) Handles btnSettings.Click
        On Error Resume Next

        ' Show followed by Focus also brings an already open settings window to the front.
        frmSettings.Show()
        frmSettings.Focus()
    End Sub

    Private Sub frmWeb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error Resume Next

        WebBrowser1.Navigate(My.Settings.defaulturl)

        'language
        If My.Settings.lang = "en" Then
            ' Only the values "en" and "fr" set tooltips; any other language value leaves every
            ' tooltip unset.
            ToolTip1.SetToolTip(btnTwitter, "Twitter")
            ToolTip1.SetToolTip(btnFacebook, "Facebook")
            ToolTip1.SetToolTip(btnSettings, "Settings")
            ToolTip1.SetToolTip(btnGo, "Go")
            ToolTip1.SetToolTip(btnRefresh, "Refresh")
            ToolTip1.SetToolTip(btnHome, "Home")
            ToolTip1.SetToolTip(btnNext, "Next")
            ToolTip1.SetToolTip(btnBack, "Back")
            ToolTip1.SetToolTip(PictureBox1, "Favicon")
            ToolTip1.SetToolTip(btnGoogle, "Search with Google")
            ToolTip1.SetToolTip(btnBing, "Search with Bing")
            ToolTip1.SetToolTip(btnYoutube, "Search with YouTube")
            ToolTip1.SetToolTip(lblZoom, "Zoom")
            ToolTip1.SetToolTip(trkZoom, "Zoom Track")
            ToolTip1.SetToolTip(btnHide, "Hide from Toolbar (Notify Icon)")
            ToolTip1.SetToolTip(btnStopwatch, "Stopwatch")
        End If

        If My.Settings.lang = "fr" Then
            ToolTip1.SetToolTip(btnTwitter, "Twitter")
            ToolTip1.SetToolTip(btnFacebook, "Facebook")
            ToolTip1.SetToolTip(btnSettings, "Options")
            ToolTip1.SetToolTip(btnGo, "Go")
            ToolTip1.SetToolTip(btnRefresh, "Actualiser")
            ToolTip1.SetToolTip(btnHome, "Accueil")
            ToolTip1.SetToolTip(btnNext, "Suivant")
            ToolTip1.SetToolTip(btnBack, "Précédant")
            ToolTip1.SetToolTip(PictureBox1, "Favicon")
            ToolTip1.SetToolTip(btnGoogle, "Recherche Google")
            ToolTip1.SetToolTip(btnBing, "Recherche Bing")
            ToolTip1.SetToolTip(btnYoutube, "Recherche YouTube")
            ToolTip1.SetToolTip(lblZoom, "Zoom")
            ToolTip1.SetToolTip(trkZoom, "Zoom Track")
            ToolTip1.SetToolTip(btnHide, "Cacher de la barre des tâches (Icône de notification)")
            ToolTip1.SetToolTip(btnStopwatch, "Chronomètre")
        End If

        'set browser script errors
        If My.Settings.errors = "infalse" Then
            ' Only the exact strings "infalse" and "intrue" are acted on. Any other value keeps
            ' the control's default and checks neither radio button. Setting the radio button here
            ' touches the settings form's default instance before that form is shown.
            WebBrowser1.ScriptErrorsSuppressed = True
            frmSettings.rdbFalse.Checked = True
        End If

        If My.Settings.errors = "intrue" Then
            WebBrowser1.ScriptErrorsSuppressed = False
            frmSettings.rdbTrue.Checked = True
        End If

    End Sub

    Private Sub WebBrowser1_Navigated(sender As Object, e As WebBrowserNavigatedEventArgs) Handles WebBrowser1.Navigated
        On Error Resume Next

        ' The old icon is cleared first, so a page whose host has no favicon shows an empty box
        ' rather than the previous site's icon.
        PictureBox1.BackgroundImage = Nothing
        txtUrl.Text = WebBrowser1.Url.ToString
        Dim webUri As New Uri(txtUrl.Text)
        'show favicon
        If webUri.HostNameType = UriHostNameType.Dns Then
            Dim Path As String

            Path = "http://" + webUri.Host + "/favicon.ico"

            ' Fetched on a thread of its own, so that a slow or silent favicon server never freezes the window.
            Dim Fetch As New Threading.Thread(AddressOf LoadFavicon) With {.IsBackground = True}
            Fetch.Start(Path)
        End If

    End Sub

    ''' <summary>
    ''' This runs on the background thread, so Path arrives as Object. If the request or decoding
    ''' fails, On Error Resume Next carries on and Icon stays Nothing, so nothing is posted.
    ''' </summary>
    Private Sub LoadFavicon(Path As Object)
        On Error Resume Next
        Dim WR As WebRequest
        Dim WP As HttpWebResponse
        Dim ioStream As New MemoryStream
        Dim Icon As Image

        WR = WebRequest.Create(Path)
        WP = CType(WR.GetResponse(), HttpWebResponse)
        ' Copied out and closed, so that the connection is free for the next favicon.
        WP.GetResponseStream().CopyTo(ioStream)
        WP.Close()
        ' CopyTo leaves the position at the end; without the rewind, FromStream would find no
        ' data.
        ioStream.Position = 0
        Icon = Image.FromStream(ioStream)
        ' The Navigated handler has already cleared the box, so only an icon that loaded is shown.
        If Icon IsNot Nothing Then BeginInvoke(New Action(Of String, Image)(AddressOf ShowFavicon), Path, Icon)
    End Sub

    ''' <summary>
    ''' Called through BeginInvoke, so it runs on the UI thread. This is the only place the fetched
    ''' image reaches a control. Only the host is compared, so a later page on the same host still
    ''' gets the icon.
    ''' </summary>
    Private Sub ShowFavicon(Path As String, Icon As Image)
        On Error Resume Next
        ' An icon that comes after the page has moved to another host is dropped.
        If New Uri(Path).Host = WebBrowser1.Url.Host Then
            PictureBox1.BackgroundImage = Icon
        End If
    End Sub
    'enum stuff for page zoom
    Private Enum Exec
        ''' <summary>
        ''' Cast to the command id that ExecWB takes in trkZoom_Scroll.
        ''' </summary>
        OLECMDID_OPTICAL_ZOOM = 63
    End Enum 'Not documented in .NET anywhere....
    'Basic enumeration of the options to an Execute statement.  http://msdn2.microsoft.com/en-us/library/aa768169.aspx
    Private Enum ExecOpt
        ''' <summary>
        ''' Only OLECMDEXECOPT_DONTPROMPTUSER is used in this class, so the zoom applies without a
        ''' dialog.
        ''' </summary>
        OLECMDEXECOPT_DODEFAULT = 0
        OLECMDEXECOPT_PROMPTUSER = 1
        OLECMDEXECOPT_DONTPROMPTUSER = 2
        OLECMDEXECOPT_SHOWHELP = 3
    End Enum

    Private Sub PictureBox1_DoubleClick(sender As Object, e As EventArgs) Handles PictureBox1.DoubleClick
        On Error Resume Next
        ' Double-clicking the favicon reloads the page, the same as the refresh button.
        WebBrowser1.Refresh()
    End Sub

    Private Sub trkZoom_Scroll(sender As Object, e As EventArgs) Handles trkZoom.Scroll
        ' Track positions 0 to 4 map to 50, 100, 150, 200 and 500 percent, so position 2 gives
        ' 150. Any other position changes nothing. ActiveXInstance is typed Object, so ExecWB is a
        ' late-bound call, and DBNull.Value fills its output argument. The leading space in " 50%"
        ' keeps every label four characters long.
        If trkZoom.Value = 0 Then
            On Error Resume Next
            Dim axIWebBrowser2 = WebBrowser1.ActiveXInstance
            axIWebBrowser2.ExecWB(Exec.OLECMDID_OPTICAL_ZOOM, ExecOpt.OLECMDEXECOPT_DONTPROMPTUSER, 50, DBNull.Value)
            lblZoom.Text = " 50%"
        End If
        If trkZoom.Value = 1 Then
            On Error Resume Next
            Dim axIWebBrowser2 = WebBrowser1.ActiveXInstance
            axIWebBrowser2.ExecWB(Exec.OLECMDID_OPTICAL_ZOOM, ExecOpt.OLECMDEXECOPT_DONTPROMPTUSER, 100, DBNull.Value)
            lblZoom.Text = "100%"
        End If
        If trkZoom.Value = 2 Then
            On Error Resume Next
            Dim axIWebBrowser2 = WebBrowser1.ActiveXInstance
            axIWebBrowser2.ExecWB(Exec.OLECMDID_OPTICAL_ZOOM, ExecOpt.OLECMDEXECOPT_DONTPROMPTUSER, 150, DBNull.Value)
            lblZoom.Text = "150%"
        End If
        If trkZoom.Value = 3 Then
            On Error Resume Next
            Dim axIWebBrowser2 = WebBrowser1.ActiveXInstance
            axIWebBrowser2.ExecWB(Exec.OLECMDID_OPTICAL_ZOOM, ExecOpt.OLECMDEXECOPT_DONTPROMPTUSER, 200, DBNull.Value)
            lblZoom.Text = "200%"
        End If
        If trkZoom.Value = 4 Then
            On Error Resume Next
            Dim axIWebBrowser2 = WebBrowser1.ActiveXInstance
            axIWebBrowser2.ExecWB(Exec.OLECMDID_OPTICAL_ZOOM, ExecOpt.OLECMDEXECOPT_DONTPROMPTUSER, 500, DBNull.Value)
            lblZoom.Text = "500%"
        End If
    End Sub

    Private Sub btnBing_Click(sender As Object, e As EventArgs) Handles btnBing.Click
        On Error Resume Next
        ' An empty box opens the service's home page. Otherwise the text is percent-escaped, so "a
        ' b&c" becomes "a%20b%26c" and cannot break the query string.
        If txtBing.Text = "" Then
            WebBrowser1.Navigate("www.bing.com")
        Else
            WebBrowser1.Navigate("http://www.bing.com/search?q=" & Uri.EscapeDataString(txtBing.Text))
        End If

    End Sub

    Private Sub btnGoogle_Click(sender As Object, e As EventArgs) Handles btnGoogle.Click
        On Error Resume Next
        If txtGoogle.Text = "" Then
            WebBrowser1.Navigate("www.google.com")
        Else
            ' The query sits after the # fragment, which the browser does not send to the server;
            ' the page's own script reads it.
            WebBrowser1.Navigate("http://www.google.ca/webhp?hl=fr&tab=ww#hl=fr&sclient=psy-ab&q=" & Uri.EscapeDataString(txtGoogle.Text))
        End If


    End Sub

    Private Sub btnYoutube_Click(sender As Object, e As EventArgs) Handles btnYoutube.Click
        On Error Resume Next
        If txtYoutube.Text = "" Then
            WebBrowser1.Navigate("www.youtube.com")
        Else
            WebBrowser1.Navigate("http://www.youtube.com/results?hl=en&q=" & Uri.EscapeDataString(txtYoutube.Text))
        End If


    End Sub

    Private Sub btnHide_Click(sender As Object, e As EventArgs) Handles btnHide.Click
        On Error Resume Next
        ' All three windows are hidden and the tray icon is shown, and clicking it is the only way
        ' back. Clicking it restores only this form, not the settings or stopwatch windows.
        Me.Hide()
        frmSettings.Hide()
        frmStopwatch.Hide()
        ntfHide.Visible = True

    End Sub

    Private Sub ntfHide_Click(sender As Object, e As EventArgs) Handles ntfHide.Click
        On Error Resume Next
        ntfHide.Visible = False
        Me.Show()
    End Sub

    Private Sub btnStopwatch_Click(sender As Object, e As EventArgs) Handles btnStopwatch.Click
        'load stopwatch form
        On Error Resume Next
        frmStopwatch.Show()
        frmStopwatch.Focus()
    End Sub

    Private Sub txtUrl_Click(sender As Object, e As EventArgs) Handles txtUrl.Click
        On Error Resume Next
        ' Making a box's button the AcceptButton lets Enter submit it. This is set on a mouse
        ' click, so moving into a box with Tab keeps whichever button was chosen last.
        Me.AcceptButton = btnGo
    End Sub

    Private Sub txtGoogle_Click(sender As Object, e As EventArgs) Handles txtGoogle.Click
        On Error Resume Next
        Me.AcceptButton = btnGoogle

    End Sub

    Private Sub txtBing_Click(sender As Object, e As EventArgs) Handles txtBing.Click
        On Error Resume Next
        Me.AcceptButton = btnBing

    End Sub

    Private Sub txtYoutube_Click(sender As Object, e As EventArgs) Handles txtYoutube.Click
        On Error Resume Next
        Me.AcceptButton = btnYoutube

    End Sub
End Class
