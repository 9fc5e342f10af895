''' <summary>
''' The program's pictures. The art is missing, so each one is a blank placeholder of its size,
''' made once and handed out again.
''' </summary>
Public Module AppResources

    Private _menuButton As Bitmap
    Private _day As Bitmap
    Private _night As Bitmap

    ''' <summary>The background of the main menu's buttons.</summary>
    Public Function GetMenuButtonBitmap() As Bitmap
        If _menuButton Is Nothing Then _menuButton = New Bitmap(300, 40)
        Return _menuButton
    End Function

    ''' <summary>The day background of the main window.</summary>
    Public Function GetDayBitmap() As Bitmap
        If _day Is Nothing Then _day = New Bitmap(800, 600)
        Return _day
    End Function

    ''' <summary>The night background of the main window.</summary>
    Public Function GetNightBitmap() As Bitmap
        If _night Is Nothing Then _night = New Bitmap(800, 600)
        Return _night
    End Function

End Module
