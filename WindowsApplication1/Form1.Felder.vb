Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Security.Cryptography
Imports comport3
Imports System.Data.SQLite
Imports Prozesseditor.modul1

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All field initializers, including the queue arrays and kds4010, have already run when this
    ''' body starts, so they are built before InitializeComponent.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even when disposing components throws.
        Try
            ' When disposing is False, the call comes from finalization and the managed components
            ' are left untouched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' Upper bound 24 gives 25 entries, indices 0 to 24.
    ''' </summary>
    Public typnummer(24) As Integer

    ''' <summary>
    ''' VB array sizes are upper bounds, so this is 6 rows (0 to 5) by 25 devices (0 to 24). The
    ''' same reading applies to every array declared in this class.
    ''' </summary>
    Public Strom_set(5, 24) As Integer
    Public zeit_set(5, 24) As String
    Public Spannung_set(5, 24) As Integer

    ''' <summary>
    ''' Queue is first-in first-out, so a value is dequeued only after every value enqueued before
    ''' it. Queue(Of Object) boxes numbers, so each dequeued item has to be converted back to its
    ''' numeric type.
    ''' </summary>
    Dim Spannung_0 As Queue(Of Object) = New Queue(Of Object)   'Spannung von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Dim Spannung_1 As Queue(Of Object) = New Queue(Of Object)   'Spannung von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Dim Spannung_2 As Queue(Of Object) = New Queue(Of Object)   'Spannung von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Dim Spannung_3 As Queue(Of Object) = New Queue(Of Object)   'Spannung von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Dim Spannung_4 As Queue(Of Object) = New Queue(Of Object)   'Spannung von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Dim Spannung_5 As Queue(Of Object) = New Queue(Of Object)   'Spannung von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Dim Spannung_6 As Queue(Of Object) = New Queue(Of Object)   'Spannung von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Dim Spannung_7 As Queue(Of Object) = New Queue(Of Object)   'Spannung von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Dim Spannung_8 As Queue(Of Object) = New Queue(Of Object)   'Spannung von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Dim Spannung_9 As Queue(Of Object) = New Queue(Of Object)   'Spannung von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Dim Spannung_10 As Queue(Of Object) = New Queue(Of Object)   'Spannung von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Dim Spannung_11 As Queue(Of Object) = New Queue(Of Object)   'Spannung von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Dim Spannung_12 As Queue(Of Object) = New Queue(Of Object)   'Spannung von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Dim Spannung_13 As Queue(Of Object) = New Queue(Of Object)   'Spannung von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Dim Spannung_14 As Queue(Of Object) = New Queue(Of Object)   'Spannung von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Dim Spannung_15 As Queue(Of Object) = New Queue(Of Object)   'Spannung von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Dim Spannung_16 As Queue(Of Object) = New Queue(Of Object)   'Spannung von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Dim Spannung_17 As Queue(Of Object) = New Queue(Of Object)   'Spannung von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Dim Spannung_18 As Queue(Of Object) = New Queue(Of Object)   'Spannung von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Dim Spannung_19 As Queue(Of Object) = New Queue(Of Object)   'Spannung von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Dim Spannung_20 As Queue(Of Object) = New Queue(Of Object)   'Spannung von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Dim Spannung_21 As Queue(Of Object) = New Queue(Of Object)   'Spannung von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Dim Spannung_22 As Queue(Of Object) = New Queue(Of Object)   'Spannung von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Dim Spannung_23 As Queue(Of Object) = New Queue(Of Object)   'Spannung von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    ''' <summary>
    ''' Field initializers run in declaration order, so Spannung_0 to Spannung_23 already exist when
    ''' this array is built. Moving this line above them would fill every slot with Nothing. The
    ''' field has no As clause, so it is an Object array and calls on its elements are late-bound.
    ''' It holds 24 queues, indices 0 to 23, while per-device arrays such as Spannung_set run to
    ''' index 24.
    ''' </summary>
    Private Spannung_queue() = {Spannung_0, Spannung_1, Spannung_2, Spannung_3, Spannung_4, Spannung_5, Spannung_6, Spannung_7, Spannung_8, Spannung_9, Spannung_10, Spannung_11, Spannung_12, Spannung_13, Spannung_14, Spannung_15, Spannung_16, Spannung_17, Spannung_18, Spannung_19, Spannung_20, Spannung_21, Spannung_22, Spannung_23}

    Dim Spannung_set_drop(5, 24) As Integer
    Dim Spannung_set_was(5, 24) As Integer
    Dim Spannung_limit(24) As Single
    Dim ADC1(8, 24) As Integer
    Dim ADC2(8, 24) As Integer
    ''' <summary>
    ''' Single keeps about seven significant digits. Once a total reaches 16,777,216, adding 1.0
    ''' leaves it unchanged, so small increments stop registering on large totals. Five rows by 25
    ''' devices.
    ''' </summary>
    Public AH_zaehler(4, 24) As Single
    Dim Beeper_on_off(24) As Integer
    Dim Schutzpotenzial(24) As Integer
    Dim Externe_Steuerung(24) As Integer
    Dim Temperatur_innen(24) As Integer
    Dim Wert_dac_Spannung(24) As Integer
    Dim Status_Start(24) As Integer
    Dim Powerboost(24) As Integer

    Dim Sprachwahl(24) As Integer
    Public Seriennummer(24) As Integer
    ''' <summary>
    ''' One Dim with mixed As clauses. Prozessname and Auftragsnummer are String, Restzeit is
    ''' Integer, and Step_aktuell is String with 9 rows. status_step_pogramm and flaeche_comport are
    ''' both Integer because they share the last As clause.
    ''' </summary>
    Dim Prozessname(4, 24), Auftragsnummer(4, 24) As String, Restzeit(4, 24) As Integer, Step_aktuell(8, 24) As String, status_step_pogramm(4, 24), flaeche_comport(4, 24) As Integer

    Dim kanalzustand(4, 24) As Integer

    Dim softwareversion(24) As String
    ''' <summary>
    ''' These four are created unconfigured when the form is built; no connection string is set on
    ''' con here.
    ''' </summary>
    Public con As New SQLiteConnection
    Public cmd As New SQLiteCommand
    Public myAdapter As New SQLiteDataAdapter
    Public myData As New DataTable
    Public PE_Datentabelle_negativ As New DataTable
    Public PE_Datentabelle_positiv As New DataTable
    ''' <summary>
    ''' Built once from My.Settings when the form is constructed, so changing the setting later does
    ''' not alter this string. The setting supplies the value after "DATA source=".
    ''' </summary>
    Public datenbanklink As String = "DATA source=" + My.Settings.Setting_Datenbanklink

    ''' <summary>
    ''' 25 rows by 301 columns of text.
    ''' </summary>
    Public daten_splitt(24, 300) As String
    Public formload_aktiv_speicherinterval As Integer = 1
    ''' <summary>
    ''' This is an empty two-dimensional array, not Nothing. GetLength(0) and GetLength(1) return 0
    ''' and GetUpperBound returns -1, so loops over it run zero times without a null check.
    ''' </summary>
    Public weights(,) As Double = New Double(-1, -1) {}
    Public labels(100) As String

    Public timertrigger As Integer = 0

    ''' <summary>
    ''' All four arrays are Integer with columns 0 to 4464, i.e. 4465 values per row.
    ''' NC_chart_strom_array has rows 0 and 1 only; the other three have rows 0 to 4.
    ''' </summary>
    Dim chart_strom_array(4, 4464), NC_chart_strom_array(1, 4464), Chart_spannung_array(4, 4464), NC_Chart_spannung_array(4, 4464) As Integer
    Dim unit_lizenz(24) As Integer
    Dim md5_seriennummer(24) As String

    ''' <summary>
    ''' The names encode array and position: strom_queueRNN sits in Strom_queue_R at index NN, e.g.
    ''' strom_queue312 is Strom_queue_3(12).
    ''' </summary>
    Public strom_queue000 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue001 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue002 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue003 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue004 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue005 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue007 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue006 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue008 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue009 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue010 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue011 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue012 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue013 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue014 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue015 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue016 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue017 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue018 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue019 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue020 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue021 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue022 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue023 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen

    Public strom_queue100 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue101 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue102 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue103 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue104 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue105 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue107 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue106 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue108 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue109 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue110 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue111 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue112 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue113 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue114 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue115 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue116 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue117 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue118 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue119 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue120 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue121 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue122 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue123 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen

    Public strom_queue200 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue201 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue202 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue203 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue204 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue205 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue207 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue206 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue208 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue209 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue210 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue211 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue212 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue213 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue214 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue215 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue216 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue217 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue218 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue219 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue220 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue221 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue222 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue223 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen


    Public strom_queue300 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue301 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue302 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue303 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue304 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue305 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue307 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue306 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue308 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue309 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue310 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue311 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue312 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue313 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue314 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue315 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue316 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue317 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue318 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue319 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue320 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue321 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue322 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue323 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen


    Public strom_queue400 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue401 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue402 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue403 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue404 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue405 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue407 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue406 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue408 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue409 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue410 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue411 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue412 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue413 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue414 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue415 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue416 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue417 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue418 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue419 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue420 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue421 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue422 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue423 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen

    Public strom_queue500 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue501 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue502 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue503 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue504 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue505 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue507 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue506 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue508 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue509 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue510 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue511 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue512 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue513 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue514 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue515 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue516 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue517 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue518 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue519 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue520 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue521 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue522 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue523 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen

    Public strom_queue600 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue601 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue602 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue603 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue604 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue605 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue607 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue606 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue608 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue609 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue610 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue611 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue612 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue613 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue614 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue615 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue616 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue617 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue618 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue619 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue620 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue621 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue622 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen
    Public strom_queue623 As Queue(Of Object) = New Queue(Of Object)    'Stromwert von Einzelkanaleingabe abdrücken, um eine verzögerte DAC-Ausgabe zu erreichen

    ''' <summary>
    ''' This array is built from the strom_queue fields above, which must stay above this line or
    ''' the slots are Nothing. The list is in numeric order, so index 6 is strom_queue006 even
    ''' though strom_queue007 is declared first. With no As clause this is a private Object array
    ''' with late-bound element access, and valid indices are 0 to 23.
    ''' </summary>
    Dim Strom_queue_0() = {strom_queue000, strom_queue001, strom_queue002, strom_queue003, strom_queue004, strom_queue005, strom_queue006, strom_queue007, strom_queue008, strom_queue009, strom_queue010, strom_queue011, strom_queue012, strom_queue013, strom_queue014, strom_queue015, strom_queue016, strom_queue017, strom_queue018, strom_queue019, strom_queue020, strom_queue021, strom_queue022, strom_queue023}
    ''' <summary>
    ''' Strom_queue_1 to Strom_queue_6 follow the same pattern: the first digit of the field names
    ''' gives the array, the last two digits the index.
    ''' </summary>
    Dim Strom_queue_1() = {strom_queue100, strom_queue101, strom_queue102, strom_queue103, strom_queue104, strom_queue105, strom_queue106, strom_queue107, strom_queue108, strom_queue109, strom_queue110, strom_queue111, strom_queue112, strom_queue113, strom_queue114, strom_queue115, strom_queue116, strom_queue117, strom_queue118, strom_queue119, strom_queue120, strom_queue121, strom_queue122, strom_queue123}
    Dim Strom_queue_2() = {strom_queue200, strom_queue201, strom_queue202, strom_queue203, strom_queue204, strom_queue205, strom_queue206, strom_queue207, strom_queue208, strom_queue209, strom_queue210, strom_queue211, strom_queue212, strom_queue213, strom_queue214, strom_queue215, strom_queue216, strom_queue217, strom_queue218, strom_queue219, strom_queue220, strom_queue221, strom_queue222, strom_queue223}
    Dim Strom_queue_3() = {strom_queue300, strom_queue301, strom_queue302, strom_queue303, strom_queue304, strom_queue305, strom_queue306, strom_queue307, strom_queue308, strom_queue309, strom_queue310, strom_queue311, strom_queue312, strom_queue313, strom_queue314, strom_queue315, strom_queue316, strom_queue317, strom_queue318, strom_queue319, strom_queue320, strom_queue321, strom_queue322, strom_queue323}
    Dim Strom_queue_4() = {strom_queue400, strom_queue401, strom_queue402, strom_queue403, strom_queue404, strom_queue405, strom_queue406, strom_queue407, strom_queue408, strom_queue409, strom_queue410, strom_queue411, strom_queue412, strom_queue413, strom_queue414, strom_queue415, strom_queue416, strom_queue417, strom_queue418, strom_queue419, strom_queue420, strom_queue421, strom_queue422, strom_queue423}
    Dim Strom_queue_5() = {strom_queue500, strom_queue501, strom_queue502, strom_queue503, strom_queue504, strom_queue505, strom_queue506, strom_queue507, strom_queue508, strom_queue509, strom_queue510, strom_queue511, strom_queue512, strom_queue513, strom_queue514, strom_queue515, strom_queue516, strom_queue517, strom_queue518, strom_queue519, strom_queue520, strom_queue521, strom_queue522, strom_queue523}
    Dim Strom_queue_6() = {strom_queue600, strom_queue601, strom_queue602, strom_queue603, strom_queue604, strom_queue605, strom_queue606, strom_queue607, strom_queue608, strom_queue609, strom_queue610, strom_queue611, strom_queue612, strom_queue613, strom_queue614, strom_queue615, strom_queue616, strom_queue617, strom_queue618, strom_queue619, strom_queue620, strom_queue621, strom_queue622, strom_queue623}


    Public Q_Unit As Integer = 0

    Dim zeitraum_diagramm As Integer = 0
    ''' <summary>
    ''' Explicitly Integer, with 14 entries, indices 0 to 13; only 0 to 7 start non-zero.
    ''' </summary>
    Dim Queue_wert() As Integer = {500, 600, 700, 800, 12, 14, 16, 18, 0, 0, 0, 0, 0, 0}
    ''' <summary>
    ''' Four entries, indices 0 to 3, all starting at 0.
    ''' </summary>
    Dim Queue_wert_spannung(3) As Integer

    ''' <summary>
    ''' No As clause, so the elements are boxed Integers in an Object array and arithmetic on them
    ''' is late-bound. Fourteen entries, indices 0 to 13; entries 4 and 9 start at 50000, all others
    ''' at 0.
    ''' </summary>
    Dim returnwert_log() = {0, 0, 0, 0, 50000, 0, 0, 0, 0, 50000, 0, 0, 0, 0}

    ''' <summary>
    ''' Indexed device first (0 to 24), then 0 to 4, the reverse of Strom_set and AH_zaehler. Byte
    ''' limits each entry to 0 to 255.
    ''' </summary>
    Dim Daten_senden_checked(24, 4) As Byte
    ''' <summary>
    ''' Each name has its own As clause. startstrom_datentransfer and endstrom_datentransfer are
    ''' Single, strom_spannung_datensatz is Integer, and all three have 17 entries, 0 to 16.
    ''' </summary>
    Dim startstrom_datentransfer(16) As Single, strom_spannung_datensatz(16) As Integer, endstrom_datentransfer(16) As Single
    Dim Zeit_datentransfer(16) As Integer

    ''' <summary>
    ''' All three share the As String clause, with 101 entries each.
    ''' </summary>
    Dim einzelstatus_label7(100), einzelstatus_label11(100), messageboxtext(100) As String
    ''' <summary>
    ''' Both are 24 by 8 Integer arrays. The first index runs 0 to 23, the same range as the queue
    ''' arrays, not 0 to 24 like the per-device arrays.
    ''' </summary>
    Dim queues_eingelesen(23, 7), enqueue_timer_ticker(23, 7) As Integer

    Dim Badpflege_Zuordnung(6) As String


    ' Badpflege----
    Dim AH_summe_per(24) As Single
    Dim AH_summe_pre_gesamt(5) As Single
    ''' <summary>
    ''' 24 rows, 0 to 23, by 3 columns.
    ''' </summary>
    Dim zuordnung_veraenderung(23, 2) As Integer
    ''' <summary>
    ''' Each positiv_ array with bound 4 below has five text entries, indices 0 to 4. Numeric text
    ''' in them converts according to culture_number_separator.
    ''' </summary>
    Public positiv_Belegen_Stromdichte(4) As String
    Public positiv_Belegen_Vorgabezeit(4) As String
    Public positiv_Belegen_Wiederholungen(4) As String
    Public positiv_Belegen_Schutzpotenzial(4) As String
    Public positiv_Stromplan_data(4) As String
    Public positiv_Fertigungsauftrag_data(4) As String
    ''' <summary>
    ''' Integer, unlike the string arrays around it.
    ''' </summary>
    Public positiv_belegen_wiederholungen_ist(4) As Integer
    Public positiv_Materialnummer_1_data(4) As String
    Public positiv_Materialnummer_2_data(4) As String
    Public positiv_Materialnummer_3_data(4) As String
    Public positiv_Materialnummer_4_data(4) As String
    Public positiv_Kurztext_data(4) As String
    Public positiv_Sollarbeitsplatz_data(4) As String
    Public positiv_Eckstart_data(4) As String
    Public positiv_Eckende_data(4) As String
    Public positiv_Sollmenge_data(4) As String
    ''' <summary>
    ''' Here the device is the second index, 0 to 24, with 5 rows; the values are kept as text.
    ''' </summary>
    Public positiv_Istmenge_ist(4, 24) As String
    Public positiv_Sollmenge_ist(4, 24) As String
    Public positiv_einsatzmenge_ist(4, 24) As String
    Public positiv_Ausschussmenge_data(4) As String
    Public positiv_Belagfläche_data(4) As String
    Public positiv_Kunde_data(4) As String
    Public positiv_Startzeit_ist_data(4) As String
    Public positiv_Endzeit_ist_data(4) As String
    Public positiv_Gleichrichter_ID_data(4) As String
    Public positiv_Einsatzmenge_data(4) As String
    Public positiv_Personalnummer_data(4) As String
    Public positiv_Schutzpotenzial_1_data(4) As String
    Public positiv_Schutzpotenzial_1_it_data(4) As String
    Public positiv_Vornickel_Stromdichte_data(4) As String
    Public positiv_Vornickel_Vorgabezeit_data(4) As String
    Public positiv_Vornickel_Schutzpotenzial_data(4) As String
    Public positiv_Vornickel_Autostart_data(4) As String
    Public positiv_Vornickel_Autostartverzögerung_data(4) As String
    Public positiv_Einbetten_Stromdichte_data(4) As String
    Public positiv_Einbetten_Vorgabezeit_data(4) As String
    Public positiv_Einbetten_Schutzpotenzial_data(4) As String

    ''' <summary>
    ''' Byte limits each device entry to 0 to 255.
    ''' </summary>
    Public KSQproduction_art(24) As Byte

    ''' <summary>
    ''' Same device-first order as Daten_senden_checked: 25 devices by 5 entries, each a Byte.
    ''' </summary>
    Public positiv_belegen_seiten_soll_anzeige(24, 4) As Byte
    Public positiv_belegen_seiten_ist_anzeige(24, 4) As Byte
    Public positiv_belegen_wiederholungen_soll_anzeige(24, 4) As Byte
    Public positiv_belegen_wiederholungen_ist_anzeige(24, 4) As Byte


    ''' <summary>
    ''' The array copies whatever KSQ4010_1 to KSQ4010_6 hold when field initializers run, which is
    ''' before the constructor calls InitializeComponent. Assigning one of those fields afterwards
    ''' does not change the entry here. Indices 0 to 5 map to KSQ4010_1 to KSQ4010_6.
    ''' </summary>
    Public kds4010() As cc_comport = {KSQ4010_1, KSQ4010_2, KSQ4010_3, KSQ4010_4, KSQ4010_5, KSQ4010_6}

    ''' <summary>
    ''' Every name in this list shares the trailing As String, so numeric-looking fields such as
    ''' HMI_Strom and HMI_Spannung hold text. HMI_externe_Steuerung and HMI_KSQproduction_art have
    ''' one dimension with 25 entries; the rest are 5 by 25.
    ''' </summary>
    Public HMI_Stromplan(4, 24), HMI_Comverbindung_Unit(4, 24), HMI_Fertigungsauftrag(4, 24), HMI_Gleichrichter_ID(4, 24), HMI_Gleichrichter_Typ(4, 24), HMI_Strom(4, 24), HMI_Stromdichte(4, 24), HMI_Spannung(4, 24), HMI_Zeit(4, 24), HMI_Flaeche(4, 24), HMI_step_aktuell(4, 24), HMI_kanalzustand_ist(4, 24), HMI_externe_Steuerung(24), HMI_KSQproduction_art(24), HMI_status_step_pogramm(4, 24), HMI_daten_uebertragen_busy(4, 24) As String
    ''' <summary>
    ''' Captures the culture current at construction; later changes to the thread culture do not
    ''' update this field.
    ''' </summary>
    Public culture As CultureInfo = CultureInfo.CurrentCulture

    ''' <summary>
    ''' Read once when the form is built, so a culture change afterwards is not reflected here.
    ''' Numeric text depends on it: "2,5" means 2.5 only where this separator is a comma.
    ''' </summary>
    Public culture_number_separator As String = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator

    ''' <summary>
    ''' Upper bound 10 gives 11 entries, indices 0 to 10.
    ''' </summary>
    Public p_positiV_Bezeichnungen_labels(10) As String


    ''' <summary>
    ''' Declares no members of its own, so everything reached through it comes from modul_cent.
    ''' </summary>
    Public Class badpflege_class
        Inherits modul_cent


    End Class

    ''' <summary>
    ''' One instance per form, created during field initialization before InitializeComponent.
    ''' </summary>
    Dim pre As New badpflege_class

    Dim barcode_integer(100) As Integer  ' Kontrolle, ob Barcode vorhanden wird später gelöscht

End Class
