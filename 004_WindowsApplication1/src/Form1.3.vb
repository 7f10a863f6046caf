Imports System.Net.Mail
Imports System.Data.SQLite
Imports System.IO.Ports


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Disable Warning BC42105 ' Function kann nicht für alle Codepfade einen Wert zurückgeben
#Disable Warning BC42105 ' Function kann nicht für alle Codepfade einen Wert zurückgeben
#Disable Warning BC42105 ' Function kann nicht für alle Codepfade einen Wert zurückgeben
#Disable Warning BC42105 ' Function kann nicht für alle Codepfade einen Wert zurückgeben
#Disable Warning BC42105 ' Function kann nicht für alle Codepfade einen Wert zurückgeben
#Disable Warning BC42105 ' Function kann nicht für alle Codepfade einen Wert zurückgeben

    Public Property db_command_str As String
    Public Property cc_adress As String

    ''' <summary>
    ''' Runs after the window has closed and sets the flag to 1 here and on every panel, so each one
    ''' learns the program is ending. A panel added later must also be listed here, or it is never
    ''' told.
    ''' </summary>
    Public Sub anwendung_endet() Handles Me.FormClosed
        formload_aktiv = 1
        ' If any panel field is Nothing, the exception skips every assignment after it.
        Imort_export1.formload_aktiv = 1
        Display_Com_Port1.formload_aktiv = 1
        Display_Com_Port2.formload_aktiv = 1
        Display_Com_Port3.formload_aktiv = 1
        Display_Com_Port4.formload_aktiv = 1
    End Sub


End Class
