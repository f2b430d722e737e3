''' <summary>
''' A connection of the player server; Form1.List holds them.
''' </summary>
Public Class Connection
End Class
