' Helper types and routines for the main form, none of which call each other. modul_cent and
' negativ_Galvanik_class are plain holders of public fixed-size arrays whose first index is the
' unit number 0 to 24. sekunden_zu_stunden turns a second count into a padded clock string, and
' the button handler opens a per-user data folder in Explorer.
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports System.Windows.Markup
Imports System.Diagnostics
Imports System.Security
Imports System.Data.SQLite
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports comport3
Imports System
Imports System.Threading.Thread

Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    Public Class StartEventArgs
        Inherits System.EventArgs
    End Class
    ''' <summary>
    ''' Every array is declared with upper bound 24, so each has 25 unit slots (0 to 24). A second
    ''' bound of 5 gives six entries per unit, and 6 gives seven. Most values are strings, so
    ''' readers must parse them.
    ''' </summary>
    Public Class modul_cent


        Public Badposition(24) As String ' es gibt 25 Units; hier werden die Badpositionen eingetragen, die beim Abschluss eines Prozesses gepflegt werden und so Gestartet auf true gefahren werden
        Public Prozessname(24) As String
        Public Bezeichnung_Substanz(24, 5) As String
        Public Intervall_Substanz(24, 5) As String
        Public Vorgabemenge_Substanz(24, 5) As String
        Public Dossierte_Menge(24, 5) As String
        ''' <summary>
        ''' This is a 25 by 25 table, giving one entry for each pair of units.
        ''' </summary>
        Public Zuordnung_Units(24, 24) As String
        Public pH_SOLL(24) As String
        Public pH_kalibrieren_digits(24, 2) As String
        Public pH_kalibrieren_Werte(24, 2) As String
        Public Comport(24) As String
        Public Baud(24) As String
        Public Gestartet(24) As String

        Public AH_summe_PRE(24, 5) As String

        ''' <summary>
        ''' Unlike its neighbours this array holds integers, so it needs no parsing.
        ''' </summary>
        Public Strom_aktuell(24, 24) As Integer

        Public T_PRE(24, 6) As String
        Public D_Pre(24, 6) As String
    End Class
    ''' <summary>
    ''' Each unit has five slots (index 0 to 4) for the orders that are in a section at the same
    ''' time. Strings hold the order data, and integers hold currents, times and steps.
    ''' </summary>
    Public Class negativ_Galvanik_class

        ' es gibt 25 Units ( 0 bis 24); hier werden die Fertigungsaufträge eingetragen, die in einem bestimmten Abschnitt gerade sind
        Public Fertigungsauftrag(24, 4) As String
        Public Artikelnummer(24, 4) As String
        Public Kunde(24, 4) As String
        Public Stueckzahl(24, 4) As String
        Public Bediener(24, 4) As String
        Public Programmbezeichnung(24, 4) As String
        Public prozessabschnitt(24, 4) As Integer
        Public schutzpotenzial_strom(24, 4) As Integer
        Public schutzpotenzial_zeit_ist(24, 4) As Integer
        Public Vornickel_strom_Soll(24, 4) As Integer
        Public Vornickel_strom_schutzpotenzial(24, 4) As Integer
        Public Vornickel_zeit_soll(24, 4) As Integer
        Public Vornickel_zeit_ist(24, 4) As Integer
        Public Belegen_strom_soll(24, 4) As Integer
        Public Belegen_strom_schutzpotenzial(24, 4) As Integer
        Public Belegen_zeit_ist(24, 4) As Integer
        Public Belegen_schritt_ist(24, 4) As Integer
        Public Belegen_schritt_soll(24, 4) As Integer
        Public Einbetten_strom_soll(24, 4) As Integer
        Public Einbetten_strom_schutzpotenzial(24, 4) As Integer
        Public Einbetten_zeit_ist(24, 4) As Integer
        Public Einbetten_zeit_soll(24, 4) As Integer
    End Class

    ''' <summary>
    ''' The return type is not declared, so the function returns Object, holding a "HHH:MM:SS"
    ''' string. For example, 3725 gives 1 hour, a remainder of 125, then 2 minutes and 5 seconds, so
    ''' the result is "001:02:05".
    ''' </summary>
    Private Function sekunden_zu_stunden(ByVal zeitdauer As Integer)

        Dim stunden As Integer
        Dim stundensting As String
        Dim minuten As Integer
        Dim minutensting As String
        Dim sekunden As Integer
        Dim sekundensting As String


        stunden = zeitdauer \ 3600
        zeitdauer = zeitdauer Mod 3600
        minuten = zeitdauer \ 60
        sekunden = zeitdauer Mod 60


        Select Case stunden

            Case 0 To 9
                stundensting = "00" + stunden.ToString
            Case 10 To 99
                stundensting = "0" + stunden.ToString
            Case 100 To 999
                stundensting = stunden.ToString
            ' If the hours reach 1000 or more, they are shown as "000", while minutes and seconds
            ' are kept.
            Case Else
                stundensting = "000"

        End Select

        Select Case minuten

            Case 0 To 9
                minutensting = "0" + minuten.ToString
            Case 10 To 59
                minutensting = minuten.ToString
            ' For non-negative input, minutes and seconds always fall in 0 to 59. Only a negative
            ' zeitdauer reaches the Else branches, because VB's \ and Mod keep the sign: -5 yields
            ' "000:00:00".
            Case Else
                minutensting = "00"

        End Select

        Select Case sekunden

            Case 0 To 9
                sekundensting = "0" + sekunden.ToString
            Case 10 To 59
                sekundensting = sekunden.ToString
            Case Else
                sekundensting = "00"

        End Select


        sekunden_zu_stunden = stundensting + ":" + minutensting + ":" + sekundensting
    End Function
    Private Sub B_Unterlagen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_Unterlagen.Click


        Dim userdata As String
        userdata = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        ' The folder sits under the current user's roaming ApplicationData folder, and the path is
        ' passed to explorer.exe as its argument.
        userdata = userdata + "\Raltedor_Data\Adds"

        System.Diagnostics.Process.Start("explorer.exe", userdata)

    End Sub


End Class
