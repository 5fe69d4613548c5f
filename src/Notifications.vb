''' <summary>
''' Form whose TextBox1 holds the notice text that the notification test reads back.
''' </summary>
Public Class Notifications
End Class
