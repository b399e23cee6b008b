<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWeb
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWeb))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnYoutube = New System.Windows.Forms.Button()
        Me.txtYoutube = New System.Windows.Forms.TextBox()
        Me.btnBing = New System.Windows.Forms.Button()
        Me.txtBing = New System.Windows.Forms.TextBox()
        Me.btnGoogle = New System.Windows.Forms.Button()
        Me.txtGoogle = New System.Windows.Forms.TextBox()
        Me.lblZoom = New System.Windows.Forms.Label()
        Me.btnStopwatch = New System.Windows.Forms.Button()
        Me.trkZoom = New System.Windows.Forms.TrackBar()
        Me.btnSettings = New System.Windows.Forms.Button()
        Me.btnHide = New System.Windows.Forms.Button()
        Me.btnHome = New System.Windows.Forms.Button()
        Me.btnFacebook = New System.Windows.Forms.Button()
        Me.btnTwitter = New System.Windows.Forms.Button()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.btnGo = New System.Windows.Forms.Button()
        Me.txtUrl = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ntfHide = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.trkZoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.btnYoutube)
        Me.Panel1.Controls.Add(Me.txtYoutube)
        Me.Panel1.Controls.Add(Me.btnBing)
        Me.Panel1.Controls.Add(Me.txtBing)
        Me.Panel1.Controls.Add(Me.btnGoogle)
        Me.Panel1.Controls.Add(Me.txtGoogle)
        Me.Panel1.Controls.Add(Me.lblZoom)
        Me.Panel1.Controls.Add(Me.btnStopwatch)
        Me.Panel1.Controls.Add(Me.trkZoom)
        Me.Panel1.Controls.Add(Me.btnSettings)
        Me.Panel1.Controls.Add(Me.btnHide)
        Me.Panel1.Controls.Add(Me.btnHome)
        Me.Panel1.Controls.Add(Me.btnFacebook)
        Me.Panel1.Controls.Add(Me.btnTwitter)
        Me.Panel1.Controls.Add(Me.btnRefresh)
        Me.Panel1.Controls.Add(Me.btnGo)
        Me.Panel1.Controls.Add(Me.txtUrl)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.btnNext)
        Me.Panel1.Controls.Add(Me.btnBack)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(945, 54)
        Me.Panel1.TabIndex = 0
        '
        'btnYoutube
        '
        Me.btnYoutube.Location = New System.Drawing.Point(646, 28)
        Me.btnYoutube.Name = "btnYoutube"
        Me.btnYoutube.Size = New System.Drawing.Size(75, 23)
        Me.btnYoutube.TabIndex = 15
        Me.btnYoutube.Text = "YouTube"
        Me.btnYoutube.UseVisualStyleBackColor = True
        '
        'txtYoutube
        '
        Me.txtYoutube.Location = New System.Drawing.Point(505, 30)
        Me.txtYoutube.Name = "txtYoutube"
        Me.txtYoutube.Size = New System.Drawing.Size(135, 20)
        Me.txtYoutube.TabIndex = 14
        '
        'btnBing
        '
        Me.btnBing.Location = New System.Drawing.Point(424, 28)
        Me.btnBing.Name = "btnBing"
        Me.btnBing.Size = New System.Drawing.Size(75, 23)
        Me.btnBing.TabIndex = 13
        Me.btnBing.Text = "Bing"
        Me.btnBing.UseVisualStyleBackColor = True
        '
        'txtBing
        '
        Me.txtBing.Location = New System.Drawing.Point(283, 30)
        Me.txtBing.Name = "txtBing"
        Me.txtBing.Size = New System.Drawing.Size(135, 20)
        Me.txtBing.TabIndex = 12
        '
        'btnGoogle
        '
        Me.btnGoogle.Location = New System.Drawing.Point(202, 28)
        Me.btnGoogle.Name = "btnGoogle"
        Me.btnGoogle.Size = New System.Drawing.Size(75, 23)
        Me.btnGoogle.TabIndex = 11
        Me.btnGoogle.Text = "Google"
        Me.btnGoogle.UseVisualStyleBackColor = True
        '
        'txtGoogle
        '
        Me.txtGoogle.Location = New System.Drawing.Point(61, 30)
        Me.txtGoogle.Name = "txtGoogle"
        Me.txtGoogle.Size = New System.Drawing.Size(135, 20)
        Me.txtGoogle.TabIndex = 10
        '
        'lblZoom
        '
        Me.lblZoom.AutoSize = True
        Me.lblZoom.Location = New System.Drawing.Point(900, 35)
        Me.lblZoom.Name = "lblZoom"
        Me.lblZoom.Size = New System.Drawing.Size(33, 13)
        Me.lblZoom.TabIndex = 9
        Me.lblZoom.Text = "100%"
        '
        'btnStopwatch
        '
        Me.btnStopwatch.BackgroundImage = CType(resources.GetObject("btnStopwatch.BackgroundImage"), System.Drawing.Image)
        Me.btnStopwatch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnStopwatch.Location = New System.Drawing.Point(697, 1)
        Me.btnStopwatch.Name = "btnStopwatch"
        Me.btnStopwatch.Size = New System.Drawing.Size(24, 23)
        Me.btnStopwatch.TabIndex = 8
        Me.btnStopwatch.UseVisualStyleBackColor = True
        '
        'trkZoom
        '
        Me.trkZoom.Location = New System.Drawing.Point(815, 3)
        Me.trkZoom.Maximum = 4
        Me.trkZoom.Name = "trkZoom"
        Me.trkZoom.Size = New System.Drawing.Size(129, 45)
        Me.trkZoom.TabIndex = 7
        Me.trkZoom.Value = 1
        '
        'btnSettings
        '
        Me.btnSettings.BackgroundImage = CType(resources.GetObject("btnSettings.BackgroundImage"), System.Drawing.Image)
        Me.btnSettings.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSettings.Location = New System.Drawing.Point(727, 1)
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.Size = New System.Drawing.Size(24, 23)
        Me.btnSettings.TabIndex = 2
        Me.btnSettings.UseVisualStyleBackColor = True
        '
        'btnHide
        '
        Me.btnHide.BackgroundImage = CType(resources.GetObject("btnHide.BackgroundImage"), System.Drawing.Image)
        Me.btnHide.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnHide.Location = New System.Drawing.Point(667, 1)
        Me.btnHide.Name = "btnHide"
        Me.btnHide.Size = New System.Drawing.Size(24, 23)
        Me.btnHide.TabIndex = 6
        Me.btnHide.UseVisualStyleBackColor = True
        '
        'btnHome
        '
        Me.btnHome.BackgroundImage = CType(resources.GetObject("btnHome.BackgroundImage"), System.Drawing.Image)
        Me.btnHome.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnHome.Location = New System.Drawing.Point(637, 1)
        Me.btnHome.Name = "btnHome"
        Me.btnHome.Size = New System.Drawing.Size(24, 23)
        Me.btnHome.TabIndex = 5
        Me.btnHome.UseVisualStyleBackColor = True
        '
        'btnFacebook
        '
        Me.btnFacebook.BackgroundImage = CType(resources.GetObject("btnFacebook.BackgroundImage"), System.Drawing.Image)
        Me.btnFacebook.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnFacebook.Location = New System.Drawing.Point(607, 1)
        Me.btnFacebook.Name = "btnFacebook"
        Me.btnFacebook.Size = New System.Drawing.Size(24, 23)
        Me.btnFacebook.TabIndex = 4
        Me.btnFacebook.UseVisualStyleBackColor = True
        '
        'btnTwitter
        '
        Me.btnTwitter.BackgroundImage = CType(resources.GetObject("btnTwitter.BackgroundImage"), System.Drawing.Image)
        Me.btnTwitter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnTwitter.Location = New System.Drawing.Point(577, 1)
        Me.btnTwitter.Name = "btnTwitter"
        Me.btnTwitter.Size = New System.Drawing.Size(24, 23)
        Me.btnTwitter.TabIndex = 2
        Me.btnTwitter.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.BackgroundImage = CType(resources.GetObject("btnRefresh.BackgroundImage"), System.Drawing.Image)
        Me.btnRefresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefresh.Location = New System.Drawing.Point(547, 1)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(24, 23)
        Me.btnRefresh.TabIndex = 2
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'btnGo
        '
        Me.btnGo.BackgroundImage = CType(resources.GetObject("btnGo.BackgroundImage"), System.Drawing.Image)
        Me.btnGo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnGo.Location = New System.Drawing.Point(517, 1)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(24, 23)
        Me.btnGo.TabIndex = 3
        Me.btnGo.UseVisualStyleBackColor = True
        '
        'txtUrl
        '
        Me.txtUrl.Location = New System.Drawing.Point(84, 3)
        Me.txtUrl.Name = "txtUrl"
        Me.txtUrl.Size = New System.Drawing.Size(427, 20)
        Me.txtUrl.TabIndex = 2
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(64, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'btnNext
        '
        Me.btnNext.BackgroundImage = CType(resources.GetObject("btnNext.BackgroundImage"), System.Drawing.Image)
        Me.btnNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNext.Location = New System.Drawing.Point(32, 2)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(25, 25)
        Me.btnNext.TabIndex = 1
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnBack
        '
        Me.btnBack.BackgroundImage = CType(resources.GetObject("btnBack.BackgroundImage"), System.Drawing.Image)
        Me.btnBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnBack.Location = New System.Drawing.Point(3, 2)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(30, 30)
        Me.btnBack.TabIndex = 0
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 54)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(945, 441)
        Me.WebBrowser1.TabIndex = 1
        '
        'ntfHide
        '
        Me.ntfHide.Icon = CType(resources.GetObject("ntfHide.Icon"), System.Drawing.Icon)
        Me.ntfHide.Text = "weebies Beethoven"
        Me.ntfHide.Visible = True
        '
        'frmWeb
        '
        Me.AcceptButton = Me.btnGo
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(945, 495)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(961, 534)
        Me.Name = "frmWeb"
        Me.Text = "weebies 2 Beethoven"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.trkZoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnStopwatch As System.Windows.Forms.Button
    Friend WithEvents trkZoom As System.Windows.Forms.TrackBar
    Friend WithEvents btnSettings As System.Windows.Forms.Button
    Friend WithEvents btnHide As System.Windows.Forms.Button
    Friend WithEvents btnHome As System.Windows.Forms.Button
    Friend WithEvents btnFacebook As System.Windows.Forms.Button
    Friend WithEvents btnTwitter As System.Windows.Forms.Button
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnGo As System.Windows.Forms.Button
    Friend WithEvents txtUrl As System.Windows.Forms.TextBox
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents lblZoom As System.Windows.Forms.Label
    Friend WithEvents btnYoutube As System.Windows.Forms.Button
    Friend WithEvents txtYoutube As System.Windows.Forms.TextBox
    Friend WithEvents btnBing As System.Windows.Forms.Button
    Friend WithEvents txtBing As System.Windows.Forms.TextBox
    Friend WithEvents btnGoogle As System.Windows.Forms.Button
    Friend WithEvents txtGoogle As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ntfHide As System.Windows.Forms.NotifyIcon

End Class
