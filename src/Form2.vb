''' <summary>
''' An empty form class with no handlers or code of its own.
''' </summary>
Public Class Form2

End Class
