''' <summary>
''' Declares UserControl2 with no members, fields or handlers of its own here.
''' </summary>
Public Class UserControl2

End Class
