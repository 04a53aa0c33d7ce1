' Posts a message to a Discord webhook as form fields, with a username and avatar, through one
' WebClient that Close or Dispose releases.
Imports System
Imports System.Collections.Generic
Imports System.Net
Imports System.Collections.Specialized

Public Class DiscordWebhookClient
    Implements IDisposable
    Private ReadOnly client As WebClient
    ''' <summary>
    ''' Shared by all instances; Send fills it and then empties it.
    ''' </summary>
    Private Shared formValues As NameValueCollection = New NameValueCollection()

    Public Sub New()
        client = New WebClient()
    End Sub

    Public Property Webhook As String

    Public Property Username As String

    Public Property AvatarUrl As String

    Public Sub Send(msgSend As String)
        formValues.Add("username", Username)
        formValues.Add("avatar_url", AvatarUrl)
        formValues.Add("content", msgSend)
        Try
            client.UploadValues(Webhook, formValues)
        Finally
            ' Runs even if the upload throws, so a later Send adds no second value under each key.
            formValues.Remove("username")
            formValues.Remove("avatar_url")
            formValues.Remove("content")
        End Try
    End Sub

    Public Sub Close()
        client.Dispose()
    End Sub

    Private Sub Dispose() Implements IDisposable.Dispose
        client.Dispose()
    End Sub
End Class
