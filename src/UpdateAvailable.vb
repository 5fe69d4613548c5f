''' <summary>
''' Form that the update check opens when the served version differs from the program's.
''' </summary>
Public Class UpdateAvailable
End Class
