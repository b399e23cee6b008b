<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettings))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tabGroup = New System.Windows.Forms.TabControl()
        Me.tabSettings = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtHome = New System.Windows.Forms.TextBox()
        Me.tabProgrammers = New System.Windows.Forms.TabPage()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.rdbFalse = New System.Windows.Forms.RadioButton()
        Me.rdbTrue = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tabNews = New System.Windows.Forms.TabPage()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tabLanguage = New System.Windows.Forms.TabPage()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnFrancais = New System.Windows.Forms.Button()
        Me.btnEnglish = New System.Windows.Forms.Button()
        Me.tabLicense = New System.Windows.Forms.TabPage()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tabGroup.SuspendLayout()
        Me.tabSettings.SuspendLayout()
        Me.tabProgrammers.SuspendLayout()
        Me.tabNews.SuspendLayout()
        Me.tabLanguage.SuspendLayout()
        Me.tabLicense.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabGroup
        '
        Me.tabGroup.Controls.Add(Me.tabSettings)
        Me.tabGroup.Controls.Add(Me.tabProgrammers)
        Me.tabGroup.Controls.Add(Me.tabNews)
        Me.tabGroup.Controls.Add(Me.tabLanguage)
        Me.tabGroup.Controls.Add(Me.TabPage1)
        Me.tabGroup.Controls.Add(Me.tabLicense)
        Me.tabGroup.Location = New System.Drawing.Point(1, 1)
        Me.tabGroup.Name = "tabGroup"
        Me.tabGroup.SelectedIndex = 0
        Me.tabGroup.Size = New System.Drawing.Size(377, 359)
        Me.tabGroup.TabIndex = 0
        '
        'tabSettings
        '
        Me.tabSettings.Controls.Add(Me.Label2)
        Me.tabSettings.Controls.Add(Me.btnSave)
        Me.tabSettings.Controls.Add(Me.Label1)
        Me.tabSettings.Controls.Add(Me.txtHome)
        Me.tabSettings.Location = New System.Drawing.Point(4, 22)
        Me.tabSettings.Name = "tabSettings"
        Me.tabSettings.Padding = New System.Windows.Forms.Padding(3)
        Me.tabSettings.Size = New System.Drawing.Size(365, 333)
        Me.tabSettings.TabIndex = 0
        Me.tabSettings.Text = "Settings"
        Me.tabSettings.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 314)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "weebies 2 Beethoven edition"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(283, 63)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Homepage:"
        '
        'txtHome
        '
        Me.txtHome.Location = New System.Drawing.Point(11, 37)
        Me.txtHome.Name = "txtHome"
        Me.txtHome.Size = New System.Drawing.Size(348, 20)
        Me.txtHome.TabIndex = 0
        Me.txtHome.Text = "www.bing.com"
        '
        'tabProgrammers
        '
        Me.tabProgrammers.Controls.Add(Me.Label7)
        Me.tabProgrammers.Controls.Add(Me.Label6)
        Me.tabProgrammers.Controls.Add(Me.rdbFalse)
        Me.tabProgrammers.Controls.Add(Me.rdbTrue)
        Me.tabProgrammers.Controls.Add(Me.Label5)
        Me.tabProgrammers.Controls.Add(Me.Label4)
        Me.tabProgrammers.Controls.Add(Me.Label3)
        Me.tabProgrammers.Location = New System.Drawing.Point(4, 22)
        Me.tabProgrammers.Name = "tabProgrammers"
        Me.tabProgrammers.Padding = New System.Windows.Forms.Padding(3)
        Me.tabProgrammers.Size = New System.Drawing.Size(365, 333)
        Me.tabProgrammers.TabIndex = 1
        Me.tabProgrammers.Text = "Programmers"
        Me.tabProgrammers.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 314)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(193, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Built with Visual Studio 2012 in VB.NET"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 291)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(152, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Powered by Internet Explorer 7"
        '
        'rdbFalse
        '
        Me.rdbFalse.AutoSize = True
        Me.rdbFalse.Location = New System.Drawing.Point(18, 104)
        Me.rdbFalse.Name = "rdbFalse"
        Me.rdbFalse.Size = New System.Drawing.Size(50, 17)
        Me.rdbFalse.TabIndex = 4
        Me.rdbFalse.TabStop = True
        Me.rdbFalse.Text = "False"
        Me.rdbFalse.UseVisualStyleBackColor = True
        '
        'rdbTrue
        '
        Me.rdbTrue.AutoSize = True
        Me.rdbTrue.Location = New System.Drawing.Point(18, 81)
        Me.rdbTrue.Name = "rdbTrue"
        Me.rdbTrue.Size = New System.Drawing.Size(47, 17)
        Me.rdbTrue.TabIndex = 3
        Me.rdbTrue.TabStop = True
        Me.rdbTrue.Text = "True"
        Me.rdbTrue.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(238, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Do you want to show Errors on Script messages?"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(276, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "www.weebies.example/files (code2.exe)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(189, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "The weebies' code will be available at:"
        '
        'tabNews
        '
        Me.tabNews.Controls.Add(Me.Label9)
        Me.tabNews.Controls.Add(Me.Label8)
        Me.tabNews.Location = New System.Drawing.Point(4, 22)
        Me.tabNews.Name = "tabNews"
        Me.tabNews.Size = New System.Drawing.Size(365, 333)
        Me.tabNews.TabIndex = 2
        Me.tabNews.Text = "News"
        Me.tabNews.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Location = New System.Drawing.Point(14, 31)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(253, 143)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = resources.GetString("Label9.Text")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(11, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 18)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Weebies 2 News"
        '
        'tabLanguage
        '
        Me.tabLanguage.Controls.Add(Me.Label10)
        Me.tabLanguage.Controls.Add(Me.btnFrancais)
        Me.tabLanguage.Controls.Add(Me.btnEnglish)
        Me.tabLanguage.Location = New System.Drawing.Point(4, 22)
        Me.tabLanguage.Name = "tabLanguage"
        Me.tabLanguage.Padding = New System.Windows.Forms.Padding(3)
        Me.tabLanguage.Size = New System.Drawing.Size(365, 333)
        Me.tabLanguage.TabIndex = 4
        Me.tabLanguage.Text = "Languages"
        Me.tabLanguage.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 12)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(245, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Please note that some things will not be translated."
        '
        'btnFrancais
        '
        Me.btnFrancais.Location = New System.Drawing.Point(88, 28)
        Me.btnFrancais.Name = "btnFrancais"
        Me.btnFrancais.Size = New System.Drawing.Size(75, 23)
        Me.btnFrancais.TabIndex = 1
        Me.btnFrancais.Text = "Français"
        Me.btnFrancais.UseVisualStyleBackColor = True
        '
        'btnEnglish
        '
        Me.btnEnglish.Location = New System.Drawing.Point(7, 28)
        Me.btnEnglish.Name = "btnEnglish"
        Me.btnEnglish.Size = New System.Drawing.Size(75, 23)
        Me.btnEnglish.TabIndex = 0
        Me.btnEnglish.Text = "English"
        Me.btnEnglish.UseVisualStyleBackColor = True
        '
        'tabLicense
        '
        Me.tabLicense.Controls.Add(Me.TextBox1)
        Me.tabLicense.Location = New System.Drawing.Point(4, 22)
        Me.tabLicense.Name = "tabLicense"
        Me.tabLicense.Size = New System.Drawing.Size(369, 333)
        Me.tabLicense.TabIndex = 3
        Me.tabLicense.Text = "License"
        Me.tabLicense.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(-4, 0)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.TextBox1.Size = New System.Drawing.Size(371, 337)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.WebBrowser1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(369, 333)
        Me.TabPage1.TabIndex = 5
        Me.TabPage1.Text = "Update"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(3, 6)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(359, 294)
        Me.WebBrowser1.TabIndex = 0
        Me.WebBrowser1.Url = New System.Uri("http://updates.example/update.txt", System.UriKind.Absolute)
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 307)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(224, 13)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "You are using weebies 2.0 Beethoven edition."
        '
        'frmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(375, 359)
        Me.Controls.Add(Me.tabGroup)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSettings"
        Me.Text = "Beethoven settings"
        Me.tabGroup.ResumeLayout(False)
        Me.tabSettings.ResumeLayout(False)
        Me.tabSettings.PerformLayout()
        Me.tabProgrammers.ResumeLayout(False)
        Me.tabProgrammers.PerformLayout()
        Me.tabNews.ResumeLayout(False)
        Me.tabNews.PerformLayout()
        Me.tabLanguage.ResumeLayout(False)
        Me.tabLanguage.PerformLayout()
        Me.tabLicense.ResumeLayout(False)
        Me.tabLicense.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents tabGroup As System.Windows.Forms.TabControl
    Friend WithEvents tabSettings As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtHome As System.Windows.Forms.TextBox
    Friend WithEvents tabProgrammers As System.Windows.Forms.TabPage
    Friend WithEvents tabNews As System.Windows.Forms.TabPage
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents rdbFalse As System.Windows.Forms.RadioButton
    Friend WithEvents rdbTrue As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tabLicense As System.Windows.Forms.TabPage
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents tabLanguage As System.Windows.Forms.TabPage
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnFrancais As System.Windows.Forms.Button
    Friend WithEvents btnEnglish As System.Windows.Forms.Button
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents Label11 As System.Windows.Forms.Label
End Class
