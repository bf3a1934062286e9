''' <summary>
''' Declares the About form's class, which adds no members or event handlers of its own.
''' </summary>
Public Class aboutfvb

End Class
