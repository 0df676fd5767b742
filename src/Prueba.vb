''' <summary>
''' Declares the form shown when the demo's three-minute timer closes the scoreboard.
''' </summary>
Public Class Prueba

End Class
