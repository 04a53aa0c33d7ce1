' A window sends a message through a Discord webhook. A timer checks the webhook, user name and
' message boxes, enabling the send button and showing the "Accept" icon only when all three hold
' text. Otherwise it disables the button and shows the "Error" icon. Each click on send builds a
' new DiscordWebhookClient from those boxes and posts the message, and failures are shown in a
' message box. Two link labels open web pages.
Imports System.Net.NetworkInformation

Public Class WebhookForm

    Function GetMacAddress() As String
        Dim interfaces As NetworkInterface() = NetworkInterface.GetAllNetworkInterfaces()
        ' Uses whichever interface the system lists first; with no interfaces, index 0 throws.
        Return interfaces(0).GetPhysicalAddress().ToString
    End Function

    Private Sub StatusTimer_Tick(sender As Object, e As EventArgs) Handles StatusTimer.Tick
        ' VB's = treats a string compared with Nothing as "", so an empty box matches; a box
        ' holding only spaces does not.
        If Me.WebhookBox.Text = Nothing Then
            Me.SendButton.Enabled = False
            Me.StatusIcon.Image = CType(Images.ResourceManager.GetObject("Error"), Image)

        ElseIf Me.UserNameBox.Text = Nothing Then
            Me.SendButton.Enabled = False
            Me.StatusIcon.Image = CType(Images.ResourceManager.GetObject("Error"), Image)

        ElseIf Me.MessageBox.Text = Nothing Then
            Me.SendButton.Enabled = False
            Me.StatusIcon.Image = CType(Images.ResourceManager.GetObject("Error"), Image)

        Else
            Me.StatusIcon.Image = CType(Images.ResourceManager.GetObject("Accept"), Image)
            Me.SendButton.Enabled = True
        End If
    End Sub

    Private Sub SendButton_Click(sender As Object, e As EventArgs) Handles SendButton.Click
        Try
            ' Using disposes the client even when Send throws.
            Using client As New DiscordWebhookClient
                client.Username = Me.UserNameBox.Text
                client.Webhook = Me.WebhookBox.Text
                client.Send(Me.MessageBox.Text)
            End Using
        Catch ex As Exception
            ' ex.ToString includes the exception type and stack trace.
            MsgBox("Critical Error: " & System.Environment.NewLine & ex.ToString)
        End Try
    End Sub

    Private Sub PollTimer_Tick(sender As Object, e As EventArgs) Handles PollTimer.Tick

    End Sub

    Private Sub Timer_Tick(sender As Object, e As EventArgs)
    End Sub

    Private Sub HomepageLink_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles HomepageLink.LinkClicked
        Process.Start("https://www.pelmevio.ga")
    End Sub

    Private Sub SupportLink_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles SupportLink.LinkClicked
        Process.Start("https://github.com/PelmeVio/nv3r-5t0p-f0r-n0-r3450n")
    End Sub
End Class
