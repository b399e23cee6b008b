''' <summary>
''' Settings form that reads the saved script-error and language choices on load, applies the
''' script-error choice to the browser on frmWeb, ticks the matching radio button and relabels its
''' controls in English or French. The radio and language buttons write their choices back to
''' My.Settings. Labels are set only in the load handler, so a language change appears the next time
''' the form is opened.
''' </summary>
Public Class frmSettings


    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Stores the typed homepage as defaulturl, then reads it back into the textbox.
        My.Settings.defaulturl = txtHome.Text
        txtHome.Text = My.Settings.defaulturl

    End Sub

    Private Sub frmSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'ERRORS ON SCRIPTS SETTINGS
        If My.Settings.errors = "infalse" Then
            frmWeb.WebBrowser1.ScriptErrorsSuppressed = True
            ' Checking the button here raises its CheckedChanged handler, which writes back the
            ' same value just read.
            rdbFalse.Checked = True
        End If
        If My.Settings.errors = "intrue" Then
            frmWeb.WebBrowser1.ScriptErrorsSuppressed = False
            rdbTrue.Checked = True
        End If

        'LANGUAGES
        If My.Settings.lang = "en" Then
            Label1.Text = "Homepage:"
            btnSave.Text = "Save"
            Label3.Text = "The weebies' code will be available at:"
            Label4.Text = "www.weebies.example/files (code2.exe)"
            Label5.Text = "Do you want to show Errors on Script messages?"
            rdbTrue.Text = "True"
            rdbFalse.Text = "False"
            tabSettings.Text = "Settings"
            tabProgrammers.Text = "Programmers"
            tabNews.Text = "News"
            tabLanguage.Text = "Languages"
            tabLicense.Text = "License"
            Me.Text = "Beethoven settings"

        End If
        If My.Settings.lang = "fr" Then
            Label1.Text = "Page d'accueil:"
            btnSave.Text = "Enregistrer"
            Label3.Text = "Le code weebies sera disponible sur:"
            Label4.Text = "www.weebies.example/files (code2.exe)"
            Label5.Text = "Voulez-vous afficher les messages Errors on Scripts?"
            rdbTrue.Text = "True"
            rdbFalse.Text = "False"
            tabSettings.Text = "Options"
            tabProgrammers.Text = "Programmeurs"
            tabNews.Text = "Nouvelles"
            tabLanguage.Text = "Langues"
            tabLicense.Text = "Licence"
            Me.Text = "Options Beethoven"

        End If
    End Sub

    Private Sub btnRestart_Click(sender As Object, e As EventArgs)
        ' Application.Restart ends this instance and starts a new one.
        Application.Restart()
    End Sub

    Private Sub rdbTrue_CheckedChanged(sender As Object, e As EventArgs) Handles rdbTrue.CheckedChanged
        ' Stores the same string the load handler compares against.
        My.Settings.errors = "intrue"
    End Sub

    Private Sub rdbFalse_CheckedChanged(sender As Object, e As EventArgs) Handles rdbFalse.CheckedChanged
        My.Settings.errors = "infalse"
    End Sub

    Private Sub btnEnglish_Click(sender As Object, e As EventArgs) Handles btnEnglish.Click
        My.Settings.lang = "en"
        ' The label text is set only in frmSettings_Load, so this choice takes effect when the
        ' form next loads.
        MsgBox("Language changes will take place on next opening.", MsgBoxStyle.Information, "Languages")
    End Sub

    Private Sub btnFrancais_Click(sender As Object, e As EventArgs) Handles btnFrancais.Click
        My.Settings.lang = "fr"
        MsgBox("Language changes will take place on next opening.", MsgBoxStyle.Information, "Languages")
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)

    End Sub
End Class
