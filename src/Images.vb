''' <summary>
''' The status images in Images.resx.
''' </summary>
Friend Module Images
    ''' <summary>
    ''' Reads resources under the base name "Images" from this module's own assembly; the tests use
    ''' it too.
    ''' </summary>
    Friend ReadOnly Property ResourceManager As New Resources.ResourceManager("Images", GetType(Images).Assembly)

    Friend ReadOnly Property DefaultStatus As Bitmap
        Get
            Return CType(ResourceManager.GetObject("DefaultStatus"), Bitmap)
        End Get
    End Property
End Module
