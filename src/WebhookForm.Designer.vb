<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class WebhookForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WebhookForm))
        Me.SendButton = New System.Windows.Forms.Button()
        Me.WebhookBox = New System.Windows.Forms.TextBox()
        Me.WebhookLabel = New System.Windows.Forms.Label()
        Me.UserNameLabel = New System.Windows.Forms.Label()
        Me.UserNameBox = New System.Windows.Forms.TextBox()
        Me.MessageLabel = New System.Windows.Forms.Label()
        Me.MessageBox = New System.Windows.Forms.TextBox()
        Me.StatusTimer = New System.Windows.Forms.Timer(Me.components)
        Me.StatusIcon = New System.Windows.Forms.PictureBox()
        Me.PollTimer = New System.Windows.Forms.Timer(Me.components)
        Me.HomepageLink = New System.Windows.Forms.LinkLabel()
        Me.SupportLink = New System.Windows.Forms.LinkLabel()
        CType(Me.StatusIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SendButton
        '
        Me.SendButton.Location = New System.Drawing.Point(98, 213)
        Me.SendButton.Name = "SendButton"
        Me.SendButton.Size = New System.Drawing.Size(75, 23)
        Me.SendButton.TabIndex = 0
        Me.SendButton.Text = "Send Hook"
        Me.SendButton.UseVisualStyleBackColor = True
        '
        'WebhookBox
        '
        Me.WebhookBox.Location = New System.Drawing.Point(12, 23)
        Me.WebhookBox.Name = "WebhookBox"
        Me.WebhookBox.Size = New System.Drawing.Size(249, 20)
        Me.WebhookBox.TabIndex = 1
        '
        'WebhookLabel
        '
        Me.WebhookLabel.AutoSize = True
        Me.WebhookLabel.Location = New System.Drawing.Point(12, 7)
        Me.WebhookLabel.Name = "WebhookLabel"
        Me.WebhookLabel.Size = New System.Drawing.Size(82, 13)
        Me.WebhookLabel.TabIndex = 2
        Me.WebhookLabel.Text = "Webhook URL"
        '
        'UserNameLabel
        '
        Me.UserNameLabel.AutoSize = True
        Me.UserNameLabel.Location = New System.Drawing.Point(12, 48)
        Me.UserNameLabel.Name = "UserNameLabel"
        Me.UserNameLabel.Size = New System.Drawing.Size(58, 13)
        Me.UserNameLabel.TabIndex = 4
        Me.UserNameLabel.Text = "Username"
        '
        'UserNameBox
        '
        Me.UserNameBox.Location = New System.Drawing.Point(12, 64)
        Me.UserNameBox.Name = "UserNameBox"
        Me.UserNameBox.Size = New System.Drawing.Size(249, 20)
        Me.UserNameBox.TabIndex = 3
        '
        'MessageLabel
        '
        Me.MessageLabel.AutoSize = True
        Me.MessageLabel.Location = New System.Drawing.Point(12, 96)
        Me.MessageLabel.Name = "MessageLabel"
        Me.MessageLabel.Size = New System.Drawing.Size(53, 13)
        Me.MessageLabel.TabIndex = 6
        Me.MessageLabel.Text = "Message"
        '
        'MessageBox
        '
        Me.MessageBox.Location = New System.Drawing.Point(12, 112)
        Me.MessageBox.Multiline = True
        Me.MessageBox.Name = "MessageBox"
        Me.MessageBox.Size = New System.Drawing.Size(249, 97)
        Me.MessageBox.TabIndex = 5
        '
        'StatusTimer
        '
        Me.StatusTimer.Enabled = True
        Me.StatusTimer.Interval = 1000
        '
        'StatusIcon
        '
        Me.StatusIcon.Image = Images.DefaultStatus
        Me.StatusIcon.Location = New System.Drawing.Point(174, 216)
        Me.StatusIcon.Name = "StatusIcon"
        Me.StatusIcon.Size = New System.Drawing.Size(17, 17)
        Me.StatusIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.StatusIcon.TabIndex = 7
        Me.StatusIcon.TabStop = False
        '
        'PollTimer
        '
        Me.PollTimer.Enabled = True
        Me.PollTimer.Interval = 5000
        '
        'HomepageLink
        '
        Me.HomepageLink.AutoSize = True
        Me.HomepageLink.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.HomepageLink.Location = New System.Drawing.Point(-1, 235)
        Me.HomepageLink.Name = "HomepageLink"
        Me.HomepageLink.Size = New System.Drawing.Size(93, 13)
        Me.HomepageLink.TabIndex = 8
        Me.HomepageLink.TabStop = True
        Me.HomepageLink.Text = "PelmeVio.ga"
        '
        'SupportLink
        '
        Me.SupportLink.AutoSize = True
        Me.SupportLink.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.SupportLink.Location = New System.Drawing.Point(95, 235)
        Me.SupportLink.Name = "SupportLink"
        Me.SupportLink.Size = New System.Drawing.Size(46, 13)
        Me.SupportLink.TabIndex = 9
        Me.SupportLink.TabStop = True
        Me.SupportLink.Text = "GitHub"
        '
        'WebhookForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(273, 250)
        Me.Controls.Add(Me.SupportLink)
        Me.Controls.Add(Me.HomepageLink)
        Me.Controls.Add(Me.StatusIcon)
        Me.Controls.Add(Me.MessageLabel)
        Me.Controls.Add(Me.MessageBox)
        Me.Controls.Add(Me.UserNameLabel)
        Me.Controls.Add(Me.UserNameBox)
        Me.Controls.Add(Me.WebhookLabel)
        Me.Controls.Add(Me.WebhookBox)
        Me.Controls.Add(Me.SendButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "WebhookForm"
        Me.Text = "Discord Webhook Sender"
        CType(Me.StatusIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SendButton As System.Windows.Forms.Button
    Friend WithEvents WebhookBox As System.Windows.Forms.TextBox
    Friend WithEvents WebhookLabel As System.Windows.Forms.Label
    Friend WithEvents UserNameLabel As System.Windows.Forms.Label
    Friend WithEvents UserNameBox As System.Windows.Forms.TextBox
    Friend WithEvents MessageLabel As System.Windows.Forms.Label
    Friend WithEvents MessageBox As System.Windows.Forms.TextBox
    Friend WithEvents StatusTimer As System.Windows.Forms.Timer
    Friend WithEvents StatusIcon As System.Windows.Forms.PictureBox
    Friend WithEvents PollTimer As System.Windows.Forms.Timer
    Friend WithEvents HomepageLink As System.Windows.Forms.LinkLabel
    Friend WithEvents SupportLink As System.Windows.Forms.LinkLabel

End Class
