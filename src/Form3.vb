''' <summary>
''' Declares an empty form class with no members or handlers here.
''' </summary>
Public Class Form3

End Class
