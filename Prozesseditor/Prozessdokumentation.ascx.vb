Imports System.Text.RegularExpressions

Partial Public Class Prozsseditor
    Inherits UserControl

    ''' <summary>
    ''' Ersetzt alle Zeichen aus einem Quell-String, die in .Net verboten sind, durch ein Fragezeichen
    ''' </summary>
    ''' <param name="strSource">Erwartet den umzuwandelnden String</param>
    ''' <returns>Gibt den umgewandelten String zurück</returns>
    Public Function DelSpecCharInDotNet(strSource As String) As String
        ' https://www.ascii-code.com/
        ' Valid Special Chars: -.;,_+:<>=/()* and Space
        Dim strMatchPattern As String = "[^a-zA-Z0-9 .;,_+:<>=/()*-]"
        ' Each disallowed UTF-16 char becomes one "?", so the length is kept: "ä" gives "?", an
        ' emoji "??". Null input throws ArgumentNullException.
        Dim strBack As String = Regex.Replace(input:=strSource, pattern:=strMatchPattern, replacement:="?")
        Return strBack
    End Function

End Class
