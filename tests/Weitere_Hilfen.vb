Imports System.Reflection
Imports WindowsApplication1

''' <summary>
''' Hilfen der Weitere_Tests: Klicks und Temp-Ordner.
''' </summary>
Public Module Weitere_Hilfen
    ''' <summary>
    ''' Löst Click aus wie ein Mausklick, auch wo die Schaltfläche je nach Verbindung der Units
    ''' gerade gesperrt oder verborgen ist.
    ''' </summary>
    Public Sub Klicken(element As Object)
        element.GetType().GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(element, {EventArgs.Empty})
    End Sub

    Public Function Temp_Ordner() As String
        Dim ordner As String = IO.Path.Combine(IO.Path.GetTempPath(), "ksq_weitere_" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(ordner)
        Return ordner
    End Function

End Module
