''' <summary>
''' Declares the class Badpflege; this body adds no fields, methods or events.
''' </summary>
Public Class Badpflege

End Class
