''' <summary>
''' The bar's pictures. Each is a blank placeholder.
''' </summary>
Friend Module Resources2

    Public Function GetPrimaryBitmap() As Bitmap
        Return New Bitmap(1, 1)
    End Function

    Public Function GetSecondaryBitmap() As Bitmap
        Return New Bitmap(1, 1)
    End Function

    Public Function GetFifthBitmap() As Bitmap
        Return New Bitmap(1, 1)
    End Function

    Public Function GetSixthBitmap() As Bitmap
        Return New Bitmap(1, 1)
    End Function

    Public Function GetSeventhBitmap() As Bitmap
        Return New Bitmap(1, 1)
    End Function

End Module
