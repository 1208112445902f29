''' <summary>
''' Declares a class with no members and no behaviour.
''' </summary>
Public Class EasterEgg

End Class
