Imports System.ComponentModel
Imports Microsoft.Win32
Imports System.Globalization
Imports Prozesseditor.Prozsseditor

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Prozsseditor
    Inherits System.Windows.Forms.UserControl

    'Erforderlich für den Windows Form-Designer
    Private components As System.ComponentModel.IContainer




    Friend WithEvents ColorDialog1 As ColorDialog

#Region "Events und Sub Definition"
#Region "Interface zum Datenbankmanager"
    ''' <summary>
    ''' RaiseEvent with no handler attached does nothing, so the control runs without a host.
    ''' Handlers run synchronously on the thread that raises the event.
    ''' </summary>
    Public Event db_aktion As db_aktionEventHandler
    'Weiterleitung der Events an die Control_Host
    'db_ccmanager -> Control_host

    Public Event test As testEventHandler
#End Region
#Region "Prozesskurve"
    ''' <summary>
    ''' A whole-number count held in a Single is exact only up to 16,777,216. Above that,
    ''' neighbouring whole numbers round to the same value.
    ''' </summary>
    Public anzahl_datensaetze As Single
    ''' <summary>
    ''' Arrays declared without bounds stay Nothing until ReDim or assignment. Indexing them or
    ''' reading Length before that throws NullReferenceException.
    ''' </summary>
    Dim schritt_zeit_s() As Integer
    Dim string_zeit_s() As String
    'zum eintragen der daten für den chart
    Public x_axis_max As Double
#End Region
#Region "positiv/negativ Prozess"
    ''' <summary>
    ''' These tables are Nothing until assigned, so any Rows access before then throws
    ''' NullReferenceException.
    ''' </summary>
    Private pe_mydate As DataTable
    Private datatable_negativ As DataTable
    Private datatable_positiv As DataTable
    Private status_prozess_anzeige As Integer 'erarbeitet es wird Unterschiede zwischen negativ und positiv Prozess geben
#End Region
#Region "Button Aktionen"
    Public Event Daten_senden_button As Daten_senden_buttonEventHandler
    Public Event startbutton_gedrueckt As startbutton_gedruecktEventHandler
    Public Event HOPP_gedrueckt As HOPP_gedruecktEventHandler
    Public Event deletebutton_gedrueckt As deletebutton_gedruecktEventHandler
    Public Event anpassenbutton_gedrueckt As anpassenbutton_gedruecktEventHandler
    Public Event start_initialwerte As start_initialwerteEventHandler
    Public Event Barcode_programm As Barcode_programmEventHandler
    ''' <summary>
    ''' A Byte holds 0 to 255. With the default overflow checking, assigning 255 + 1 back to it
    ''' throws OverflowException instead of wrapping to 0.
    ''' </summary>
    Dim initialwert_setzen As Byte
#End Region
#End Region
#Region "globale Variablen"
    Public startzeit As Single
    Public externe_steuerung As Byte

    'labels zum importieren aus dem Stromplan

    'variablen zur Datenübergabe an die Steuerung

    Dim number_separator_nicht As String
    Public sprache_var As Byte


    ''' <summary>
    ''' Device and channel addresses are limited to 0 to 255 by the Byte type.
    ''' </summary>
    Public Programm_anpassen_modus_Geräteadresse As Byte
    Public Programm_anpassen_modus_Kanaladresse As Byte
    Public prozess_anpassen_aktueller_Prozessstep As Integer 'hierin wird der gerade gewählte Prozessschritt gespeichert über die information wird dann eingetragen welcher Verfahrensschrit geändert wird.


    Dim Barcode_str As String

    Dim firstVisibleRowIndex As Integer
    Public Event Button As ButtonEventHandler

    Dim RB_positiv_CheckedChanged_toggle As Integer
#End Region

End Class
