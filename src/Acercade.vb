''' <summary>
''' Declares the about box form opened from the main window's menu; no members here.
''' </summary>
Public Class Acercade

End Class
