''' <summary>
''' Declares the class PlaceholderClass; this body adds no fields or methods.
''' </summary>
Public Class PlaceholderClass

End Class
