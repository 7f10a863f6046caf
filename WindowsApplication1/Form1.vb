Imports comport3
Imports Prozesseditor
Imports System.Data.SQLite
Imports System.Threading
Imports Einzeluebersicht
Imports System.Net.Sockets


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents fields are visible across the assembly and can be wired with Handles
    ''' clauses; assigning a new object to one moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents L_Firmware_Update As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents B_Link_Update_datei As System.Windows.Forms.Button
    ''' <summary>
    ''' Because it is declared WithEvents, any Handles clause for Bootloader1 follows whatever
    ''' instance is currently assigned, and none fire while it is Nothing.
    ''' </summary>
    Friend WithEvents Bootloader1 As WindowsApplication1.Bootloader
    Friend WithEvents B_Unterlagen As System.Windows.Forms.Button


    ''' <summary>
    ''' Class-level Dim fields are Private and keep their values between calls; Integer fields like
    ''' this start at 0 until assigned.
    ''' </summary>
    Dim diagramm_gewaelt As Integer

    ''' <summary>
    ''' A SQLiteDataReader kept in a field outlives the method that opened it and stays Nothing
    ''' until one is assigned.
    ''' </summary>
    Dim reader As SQLiteDataReader
    Dim formload_aktiv As Integer
    Dim log_datensatz As Integer
    Dim dateilink_lizenz As String
    Dim dateilink_datenbank As String
    Dim lizenz_daten As String



    ''' <summary>
    ''' This array is Nothing until it is assigned or ReDim'd, so reading Length or indexing it
    ''' before then throws NullReferenceException.
    ''' </summary>
    Dim Strom_spannung_array() As Integer
    ''' <summary>
    ''' Single holds roughly seven significant digits, so values stored here may lose precision
    ''' compared with Double.
    ''' </summary>
    Dim Schutzpotenzial_datensatz As Single
    Dim autowiederholungen_datensatz As Single
    Dim anzahl_Datensatz_finden As Integer
    Dim anzahl_Datensatz_suchen As Integer


    ''' <summary>
    ''' These three Integer fields all start at 0.
    ''' </summary>
    Dim val_rot As Integer
    Dim val_orange As Integer
    Dim val_gruen As Integer
    Dim ergebnis_datenbankstruktur_pruefen As String

    ''' <summary>
    ''' These strings start as Nothing. VB's = operator treats Nothing as equal to an empty string,
    ''' but calling Length, Split or Trim on Nothing throws NullReferenceException.
    ''' String.IsNullOrEmpty covers both cases before such calls.
    ''' </summary>
    Dim positiv_Stromplan As String
    Dim positiv_Fertigungsauftrag As String
    Dim positiv_Fertigungsauftrag1 As String
    Dim positiv_Fertigungsauftrag2 As String
    Dim positiv_Arbeitsgangnummer As String
    Dim positiv_Materialnummer_1 As String
    Dim positiv_Materialnummer_2 As String
    Dim positiv_Materialnummer_3 As String
    Dim positiv_Materialnummer_4 As String
    Dim positiv_Kurztext As String
    Dim positiv_Sollarbeitsplatz As String
    Dim positiv_Eckstart As String
    Dim positiv_Eckende As String
    Dim positiv_Sollmenge As String
    Dim positiv_Istmenge As String
    Dim positiv_Ausschussmenge As String
    Dim positiv_Belagfläche As String
    Dim positiv_Kunde As String
    Dim positiv_Startzeit_ist As String
    Dim positiv_Endzeit_ist As String
    Dim positiv_Gleichrichter_ID As String
    Dim positiv_Einsatzmenge As String
    Dim positiv_Personalnummer As String
    Dim positiv_Schutzpotenzial_1 As String
    Dim positiv_Schutzpotenzial_1_it As String
    Dim positiv_Vornickel_Stromdichte As String
    Dim positiv_Vornickel_Vorgabezeit As String
    Dim positiv_Vornickel_Schutzpotenzial As String
    Dim positiv_Vornickel_Autostart As String
    Dim positiv_Vornickel_Autostartverzögerung As String
    Dim positiv_Belegenseiten As String
    Dim positiv_Einbetten_Stromdichte As String
    Dim positiv_Einbetten_Vorgabezeit As String
    Dim positiv_Einbetten_Schutzpotenzial As String

    Dim prozess_anpassen_aktueller_Prozessstep As Integer


    Dim number_separator_nicht As String

    ''' <summary>
    ''' Unlike the B_ fields above, which are Buttons, this one is an Integer field.
    ''' </summary>
    Dim B_Programm_Fertigungsauftrag As Integer
    Dim B_Verbindungen_anzeigen_zaehler As Integer


    Dim barcode_chr As String
    ''' <summary>
    ''' Starts at 0.
    ''' </summary>
    Dim zähler_control As Integer
End Class
