''' <summary>
''' The program's pictures. The art is missing, so each one is a blank placeholder of its size,
''' made once and handed out again.
''' </summary>
Public Module AppResources

    Private _secondary As Bitmap
    Private _tertiary As Bitmap
    Private _quaternary As Bitmap

    ''' <summary>The background of the main menu's buttons.</summary>
    Public Function GetSecondaryBitmap() As Bitmap
        If _secondary Is Nothing Then _secondary = New Bitmap(300, 40)
        Return _secondary
    End Function

    ''' <summary>The day background of the main window.</summary>
    Public Function GetTertiaryBitmap() As Bitmap
        If _tertiary Is Nothing Then _tertiary = New Bitmap(800, 600)
        Return _tertiary
    End Function

    ''' <summary>The night background of the main window.</summary>
    Public Function GetQuaternaryBitmap() As Bitmap
        If _quaternary Is Nothing Then _quaternary = New Bitmap(800, 600)
        Return _quaternary
    End Function

End Module
