''' <summary>
''' Checks the form's starting state and how the Send button and status image follow the three text
''' boxes. The two Pixel helpers reduce an image, given directly or by its name in the Images
''' resources, to the ARGB value of its top-left pixel, so images are compared by that one pixel and
''' not by reference. The enable test fills the boxes for each case, then pumps the message loop
''' until the button reaches the expected state or five seconds pass, and only then checks both the
''' button and the image.
''' </summary>
Public Class WebhookFormTests
    Private Shared Function Pixel(image As Image) As Integer
        Return CType(image, Bitmap).GetPixel(0, 0).ToArgb()
    End Function

    Private Shared Function Pixel(name As String) As Integer
        Return Pixel(CType(Images.ResourceManager.GetObject(name), Image))
    End Function

    <Fact>
    Public Sub FormStartsWithItsIconAndDefaultStatus()
        Using form As New WebhookForm
            Dim icon = CType(New ComponentModel.ComponentResourceManager(GetType(WebhookForm)).GetObject("$this.Icon"), Icon)
            Assert.Equal(icon.ToBitmap().GetPixel(16, 16), form.Icon.ToBitmap().GetPixel(16, 16))
            Assert.Equal(Pixel("DefaultStatus"), Pixel(form.StatusIcon.Image))
            SettingsAccessor.AppSettings.WebhookUrl = "http://127.0.0.1/"
            Assert.Equal("http://127.0.0.1/", SettingsAccessor.AppSettings.WebhookUrl)
        End Using
    End Sub

    ''' <summary>
    ''' Each case flips the state, so the wait ends only after a tick of the status timer.
    ''' </summary>
    <Fact>
    Public Sub SendIsEnabledOnlyWhileAllThreeBoxesHoldText()
        Using form As New WebhookForm
            form.Show()
            ' The whitespace-only message case expects Send enabled, so blank text still counts as
            ' filled.
            For Each c In {("", "user", "hello", False),
                           ("http://127.0.0.1/", "user", "hello", True),
                           ("http://127.0.0.1/", "", "hello", False),
                           ("http://127.0.0.1/", "user", "   ", True),
                           ("http://127.0.0.1/", "user", "", False)}
                form.WebhookBox.Text = c.Item1
                form.UserNameBox.Text = c.Item2
                form.MessageBox.Text = c.Item3
                Dim watch = Stopwatch.StartNew()
                Do While form.SendButton.Enabled <> c.Item4 AndAlso watch.ElapsedMilliseconds < 5000
                    Windows.Forms.Application.DoEvents()
                    Threading.Thread.Sleep(20)
                Loop
                Assert.Equal(c.Item4, form.SendButton.Enabled)
                Assert.Equal(Pixel(If(c.Item4, "Accept", "Error")), Pixel(form.StatusIcon.Image))
            Next
        End Using
    End Sub
End Class
