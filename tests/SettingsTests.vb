''' <summary>Jobs of the settings window, frmSettings, opened from the main window.</summary>
Public Class SettingsTests
    <Fact>
    Sub Saved_home_page_is_where_Home_goes()
        Run(Sub()
                Dim settings = OpenSettings()
                settings.txtHome.Text = "localhost/home.html"
                settings.btnSave.PerformClick()
                Program.Forms.frmWeb.btnHome.PerformClick()
                Pump()
                Assert.Equal("http://localhost/home.html", Program.Forms.frmWeb.txtUrl.Text)
            End Sub)
    End Sub

    ''' <summary>
    ''' After the settings reset, the window opens with rdbFalse checked and script errors
    ''' suppressed. Checking rdbTrue stores "intrue" at once, without Save, and the browser's
    ''' setting is checked again after the window is reopened.
    ''' </summary>
    <Fact>
    Sub Script_error_choice_is_stored_and_applied_when_the_window_loads()
        Run(Sub()
                Dim settings = OpenSettings()
                Assert.True(Program.Forms.frmWeb.WebBrowser1.ScriptErrorsSuppressed)
                Assert.True(settings.rdbFalse.Checked)
                settings.rdbTrue.Checked = True
                Assert.Equal("intrue", Program.Settings.errors)
                settings.Close()
                settings = OpenSettings()
                Assert.True(settings.rdbTrue.Checked)
                Assert.False(Program.Forms.frmWeb.WebBrowser1.ScriptErrorsSuppressed)
            End Sub)
    End Sub

    ''' <summary>
    ''' Each language button shows a message box titled "Languages", which ClickAndCloseMessage
    ''' closes. The window title stays English until the window is opened again, and then it shows
    ''' French text.
    ''' </summary>
    <Fact>
    Sub Language_buttons_store_the_language_for_the_next_opening()
        Run(Sub()
                Dim settings = OpenSettings()
                settings.tabGroup.SelectedTab = settings.tabLanguage
                Assert.Equal("Languages", ClickAndCloseMessage(settings.btnFrancais))
                Assert.Equal("fr", Program.Settings.lang)
                Assert.Equal("Beethoven settings", settings.Text)
                settings.Close()
                settings = OpenSettings()
                Assert.Equal("Options Beethoven", settings.Text)
                Assert.Equal("Nouvelles", settings.tabNews.Text)
                settings.tabGroup.SelectedTab = settings.tabLanguage
                Assert.Equal("Languages", ClickAndCloseMessage(settings.btnEnglish))
                Assert.Equal("en", Program.Settings.lang)
            End Sub)
    End Sub

    <Fact>
    Sub Tabs_show_news_license_programmers_and_the_update_page()
        Run(Sub()
                Dim settings = OpenSettings()
                ' The tab titles must appear in this order, along with the fixed news, licence and
                ' programmer texts and the page the embedded browser loads.
                Assert.Equal({"Settings", "Programmers", "News", "Languages", "Update", "License"},
                             settings.tabGroup.TabPages.Cast(Of TabPage).Select(Function(t) t.Text))
                Assert.Equal("No news yet.", settings.Label9.Text)
                Assert.Equal("No licence text comes with this copy of weebies 2.", settings.TextBox1.Text)
                Assert.Equal("The weebies' code will be available at:", settings.Label3.Text)
                Assert.Equal("http://updates.example/update.txt", settings.WebBrowser1.Url.AbsoluteUri)
            End Sub)
    End Sub

    <Fact>
    Sub Settings_are_saved_on_exit_and_read_at_the_next_start()
        Run(Sub()
                Dim settings = OpenSettings()
                settings.txtHome.Text = "localhost/saved.html"
                settings.btnSave.PerformClick()
                settings.tabGroup.SelectedTab = settings.tabLanguage
                ClickAndCloseMessage(settings.btnFrancais)
                settings.rdbTrue.Checked = True
                ' OnShutdown is where the settings get saved. A new MySettings object then reads
                ' the stored values back, and all three changes made above are checked.
                CallProtected(Program.Application, "OnShutdown")
                Dim nextStart As New Program.MySettings()
                Assert.Equal("localhost/saved.html", nextStart.defaulturl)
                Assert.Equal("fr", nextStart.lang)
                Assert.Equal("intrue", nextStart.errors)
            End Sub)
    End Sub
End Class
