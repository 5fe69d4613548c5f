''' <summary>
''' Form class that the tests look for among the open windows at first launch.
''' </summary>
Public Class ChangeLog
End Class
