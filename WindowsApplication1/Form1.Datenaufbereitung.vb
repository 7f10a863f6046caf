' Refreshes the front panel for 24 serial-port units, then turns each unit's split data fields
' into the form's per-unit and per-channel arrays. The first phase reads each port control's Start
' state and name box, and sets the map buttons, the unit menu items and the selected-diagram group
' box caption. The second phase reads daten_splitt(i, n) by fixed field positions into arrays
' indexed (channel, unit) or (unit), with sentinel values when a read fails. It also smooths
' single voltage spikes against a per-unit history queue, and calls diagramme_zeichnen after each
' unit.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Imports System.Threading
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports System.Net.Security
Imports System.Net.WebSockets
Imports System.Data.SQLite
Imports System.Data.Common
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Diagnostics.Eventing.Reader
Imports System.CodeDom
Imports System.CodeDom.Compiler
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs as one pass over all units: the labels, menus and colours are set first, and the field
    ''' parsing comes second. The display phase therefore shows typnummer and Seriennummer from the
    ''' previous call. Each step has its own Try, so one bad field does not stop the rest. The
    ''' function returns Nothing, so callers get no result.
    ''' </summary>
    Public Function daten_aufbereitung()
        ' The three arrays are matched by position: index i is the same unit in the port controls,
        ' the map buttons and the unit menu items. All three must keep exactly 24 entries for the
        ' loops to 23.
        Dim cc_comport() As comport3.cc_comport = {Cc_comport1, Cc_comport2, Cc_comport3, Cc_comport4, Cc_comport5, Cc_comport6, Cc_comport7, Cc_comport8, Cc_comport9, Cc_comport10, Cc_comport11, Cc_comport12, Cc_comport13, Cc_comport14, Cc_comport15, Cc_comport16, Cc_comport17, Cc_comport18, Cc_comport19, Cc_comport20, Cc_comport21, Cc_comport22, Cc_comport23, Cc_comport24}
        Dim Button_arr() As Button = {Diagramme11.A_1, Diagramme11.A_2, Diagramme11.A_3, Diagramme11.A_4, Diagramme11.A_5, Diagramme11.A_6, Diagramme11.A_7, Diagramme11.A_8, Diagramme11.A_9, Diagramme11.A_10, Diagramme11.A_11, Diagramme11.A_12, Diagramme11.A_13, Diagramme11.A_14, Diagramme11.A_15, Diagramme11.A_16, Diagramme11.A_17, Diagramme11.A_18, Diagramme11.A_19, Diagramme11.A_20, Diagramme11.A_21, Diagramme11.A_22, Diagramme11.A_23, Diagramme11.A_24}
        Dim Unit_arr() As ToolStripMenuItem = {Unit_1, Unit_2, Unit_3, Unit_4, Unit_5, Unit_6, Unit_7, Unit_8, Unit_9, Unit_10, Unit_11, Unit_12, Unit_13, Unit_14, Unit_15, Unit_16, Unit_17, Unit_18, Unit_19, Unit_20, Unit_21, Unit_22, Unit_23, Unit_24}

        Try
            For i = 0 To 23
                ' A disabled Start control marks a unit to be shown. Otherwise the unit's menu
                ' item is hidden and, in the colour loop below, its button is blanked and
                ' disabled.
                If cc_comport(i).Start.Enabled = False Then
                    '-------------------------------------------------------
                    '-TextFelder mit deb Namen der Boxen auffüllen
                    'f1
                    Try
                        'unit Menu Strip
                        Unit_arr(i).Visible = True
                    Catch ex As Exception
                        ' The message box is queued on the UI synchronization context and is not
                        ' shown inline, so the loop goes on to the next unit without waiting. This
                        ' needs a current synchronization context, which means the method must be
                        ' called from the UI thread.
                        Task.Factory.StartNew(Sub() MessageBox.Show("unitmenustripname kann nicht angezeigt werden"), Task.Factory.CancellationToken, TaskCreationOptions.None, TaskScheduler.FromCurrentSynchronizationContext)
                    End Try
                    Dim Textfelder As String = cc_comport(i).TextBox2.Text.ToString

                    ' Count counts the characters of the string. The original length is kept and
                    ' is also appended to the menu item text below.
                    Dim Buchstabenzahl As Integer = Textfelder.Count


                    ' Pads names shorter than 10 characters with spaces to 10 and adds a trailing
                    ' "*", giving 11 characters. For example, "Bad3" (4 characters) gets 6 spaces
                    ' and a star. A 10-character name stays unchanged and has no star. A longer
                    ' name is cut to its first 10 characters.
                    Select Case Buchstabenzahl
                        Case Is = 0
                            Textfelder &= "          *"
                        Case Is = 1
                            Textfelder &= "         *"
                        Case Is = 2
                            Textfelder &= "        *"
                        Case Is = 3
                            Textfelder &= "       *"
                        Case Is = 4
                            Textfelder &= "      *"
                        Case Is = 5
                            Textfelder &= "     *"
                        Case Is = 6
                            Textfelder &= "    *"
                        Case Is = 7
                            Textfelder &= "   *"
                        Case Is = 8
                            Textfelder &= "  *"
                        Case Is = 9
                            Textfelder &= " *"
                        Case Is = 10
                            Textfelder &= ""
                        Case Else
                            Textfelder = Textfelder.Substring(0, 10)
                    End Select

                    'Beschriftung der map
                    Button_arr(i).Text = Textfelder

                    '-------

                    Try
                        'Texte anpassen
                        Unit_arr(i).Text = Textfelder + " Typ: " + typnummer(i).ToString + " SN: " + Seriennummer(i).ToString + "  " + Buchstabenzahl.ToString
                        '---------------
                    Catch ex As Exception
                        MessageBox.Show(New StackTrace(ex, True).ToString & vbCrLf & "-/-" & ex.Message)
                    End Try
                    Try
                        ' The caption always describes the selected unit diagramm_gewaelt and not
                        ' unit i. It is rewritten with the same text for every shown unit, so it
                        ' is left unchanged when no unit is shown.
                        Diagramme11.GroupBox6.Text = Unit_arr(diagramm_gewaelt).Name.ToString + " Name: " + cc_comport(diagramm_gewaelt).TextBox2.Text + " Typ: " + typnummer(diagramm_gewaelt).ToString + " SN: " + Seriennummer(diagramm_gewaelt).ToString
                    Catch ex As Exception
                        MessageBox.Show(New StackTrace(ex, True).ToString & vbCrLf & "-/-" & ex.Message)
                    End Try

                Else
                    '-------
                    Unit_arr(i).Visible = False
                End If
            Next
            '-Buttons Farbe und enable ändern----------------------------------------------
            Try
                ' The colour pass runs after all names are set. Shown units become MediumSeaGreen,
                ' or Coral when no_data is 1. The selected unit overrides this with LimeGreen, or
                ' Red when no_data is 1.
                For i = 0 To 23
                    If cc_comport(i).Start.Enabled = False Then
                        Button_arr(i).Enabled = True
                        Button_arr(i).BackColor = Color.MediumSeaGreen
                        If cc_comport(i).no_data = 1 Then
                            Button_arr(i).BackColor = Color.Coral
                        End If
                        If i = diagramm_gewaelt Then
                            If cc_comport(i).no_data = 1 Then
                                Button_arr(i).BackColor = Color.Red
                            Else
                                Button_arr(i).BackColor = Color.LimeGreen
                            End If
                            '--
                        End If
                    Else
                        ' A unit that is not shown gets its button reset to the system colour, its
                        ' text cleared and the button disabled. This keeps a stale name from
                        ' staying on the map.
                        Button_arr(i).BackColor = System.Drawing.SystemColors.Control
                        Button_arr(i).Text = ""

                        Button_arr(i).Enabled = False
                    End If

                Next
            Catch ex As Exception
                MessageBox.Show(New StackTrace(ex, True).ToString & vbCrLf & "-/-" & ex.Message)
            End Try
        Catch ex As Exception
            MessageBox.Show(New StackTrace(ex, True).ToString & vbCrLf & "-/-" & ex.Message)
        End Try

        ' From here on, each unit's fields are read from daten_splitt at fixed positions: 1 type,
        ' 2-5 current, 6-9 time, 11-14 voltage, 17-20 Ah, 21-29 single values, 30-53 per-channel
        ' texts and states, 54 version, 55-83 positive-coating counters.
        Try
            For i = 0 To 23
                Try
                    Dim Zaehler_kanal As Integer

                    ' Val returns 0 for text that does not start with a number and does not throw.
                    ' The 999 sentinel therefore comes from a failed array access, not from bad
                    ' text.
                    typnummer(i) = Val(daten_splitt(i, 1))
                Catch ex As Exception
                    typnummer(i) = 999
                End Try

                For Zaehler_kanal = 1 To 4
                    Try

                        ' Channel states come from fields 50-53. The loop gives each channel its
                        ' own Try, so one failure does not affect the other channels.
                        kanalzustand(Zaehler_kanal, i) = Val(daten_splitt(i, 49 + Zaehler_kanal))
                    Catch ex As Exception
                        kanalzustand(Zaehler_kanal, i) = 999
                    End Try
                Next
                Dim F_zaehler As Integer

                'strom

                Try
                    ' The same current is written to two arrays with swapped index order:
                    ' Strom_set is (channel, unit) and pre.Strom_aktuell is (unit, channel). If
                    ' any read fails, all four channels of both arrays are set to 0.
                    For F_zaehler = 1 To 4
                        Strom_set(F_zaehler, i) = Val(daten_splitt(i, F_zaehler + 1))
                        pre.Strom_aktuell(i, F_zaehler) = Strom_set(F_zaehler, i)
                    Next
                    'Finde gewählten Kanal heraus um die Werte an Labels weiterzugeben

                Catch ex As Exception
                    For F_zaehler = 1 To 4

                        Strom_set(F_zaehler, i) = 0
                        pre.Strom_aktuell(i, F_zaehler) = 0

                    Next
                End Try
                'zeit
                Try
                    For F_zaehler = 1 To 4

                        ' CType throws on text that is not numeric, unlike Val. When one channel
                        ' fails, the loop stops and the empty Catch leaves the remaining channels
                        ' with their values from the previous call.
                        Restzeit(F_zaehler, i) = CType(daten_splitt(i, F_zaehler + 5), Integer)
                        zeit_set(F_zaehler, i) = daten_splitt(i, F_zaehler + 5)

                    Next

                Catch ex As Exception

                End Try

                'Spannung
                Try

                    ' The ratio band is 0.7 to 1.3. Spannung_Erhöhung holds the lower bound and
                    ' Spannung_vermidderung holds the upper bound, whatever their names suggest.
                    Dim Spannung_Erhöhung As Single = 0.7

                    Dim Spannung_vermidderung As Single = 1.3

                    Dim Sprung_Spannung_erhöh(3) As Single
                    Dim Sprung_Spannung_vermindert(3) As Single
                    Dim Sprung_Spannung_gleich(3) As Single

                    Dim Vorletzterwertspannung(4) As Integer
                    Dim Letzterwertspannung(4) As Integer
                    Dim Aktuellerwertspannung(4) As Integer

                    ' These counters are created new on each call, so counts never build up across
                    ' calls. Each column counts how many of the three pairwise ratios that involve
                    ' the older, middle or current reading fall outside the band.
                    Dim counter_anz_Spannungssprung(3, 2) As Single 'Spalte 0=alter Spannungswert erhöht; 1=vermidderter Spannungswert; 2= aktueller Spannungswert bleibt gleich
                    For F_zaehler = 1 To 4
                        ' Dots are removed before Val, so "1.234" is read as 1234. The cleaned
                        ' text is also written back into daten_splitt.
                        daten_splitt(i, F_zaehler + 10) = Replace(daten_splitt(i, F_zaehler + 10), ".", "")
                        Spannung_set(F_zaehler, i) = Val(daten_splitt(i, F_zaehler + 10))
                    Next

                    'Spannunungsfehler suchen und berichtigen 
                    Try
                        ' The four channel voltages are pushed as one array, and then one entry is
                        ' removed. This keeps the queue at a constant length, which acts as a
                        ' sliding window of recent readings.
                        Dim Queue_wert_spannung() = {Spannung_set(1, i), Spannung_set(2, i), Spannung_set(3, i), Spannung_set(4, i)}
                        Spannung_queue(i).Enqueue(Queue_wert_spannung)
                        'Shifte die Werte 
                        Spannung_queue(i).dequeue()
                    Catch ex As Exception
                        Sprung_Spannung_erhöh(1) = 1
                    End Try
                    ' Value zum auslesen der einzelnen Werte 0=ältester 4=aktuellster
                    Dim Value = Spannung_queue(i).ToArray()

                    ' Entries 0, 1 and 2 of the queue are read as older, middle and newest. With a
                    ' three-entry queue, entry 2 is the reading just pushed. If this read fails,
                    ' the window stays all zeros and no correction is made.
                    Try
                        Vorletzterwertspannung = Value(0)
                        Letzterwertspannung = Value(1)
                        Aktuellerwertspannung = Value(2)
                        'Sprünge berechnen 
                        For b = 0 To 3

                            Try
                                ' The three ratios are older/middle, middle/current and
                                ' current/older. The "/" operator gives a floating-point result,
                                ' so a zero divisor yields Infinity or NaN rather than an
                                ' exception. NaN fails both band tests and is never counted.
                                Sprung_Spannung_erhöh(b) = (Vorletzterwertspannung(b) / Letzterwertspannung(b))
                                Sprung_Spannung_vermindert(b) = (Letzterwertspannung(b) / Aktuellerwertspannung(b))
                                Sprung_Spannung_gleich(b) = (Aktuellerwertspannung(b) / Vorletzterwertspannung(b))

                            Catch ex As Exception
                                Sprung_Spannung_erhöh(b) = 1
                            End Try
                        Next

                        'vergleichen ob sprung zwischen Werten gröser als 130% ist


                        For b = 0 To 3

                            ' Each ratio outside the band adds 1 to the two columns of the
                            ' readings it compares. The first ratio adds to columns 0 and 1, the
                            ' second to columns 1 and 2, and the third to columns 2 and 0.
                            If Sprung_Spannung_erhöh(b) > Spannung_vermidderung Then
                                counter_anz_Spannungssprung(b, 0) = counter_anz_Spannungssprung(b, 0) + 1
                                counter_anz_Spannungssprung(b, 1) = counter_anz_Spannungssprung(b, 1) + 1
                            End If

                            If Sprung_Spannung_erhöh(b) < Spannung_Erhöhung Then
                                counter_anz_Spannungssprung(b, 0) = counter_anz_Spannungssprung(b, 0) + 1
                                counter_anz_Spannungssprung(b, 1) = counter_anz_Spannungssprung(b, 1) + 1
                            End If
                            ' vermidderter Spannungswert
                            If Sprung_Spannung_vermindert(b) > Spannung_vermidderung Then
                                counter_anz_Spannungssprung(b, 1) = counter_anz_Spannungssprung(b, 1) + 1
                                counter_anz_Spannungssprung(b, 2) = counter_anz_Spannungssprung(b, 2) + 1
                            End If

                            If Sprung_Spannung_vermindert(b) < Spannung_Erhöhung Then
                                counter_anz_Spannungssprung(b, 1) = counter_anz_Spannungssprung(b, 1) + 1
                                counter_anz_Spannungssprung(b, 2) = counter_anz_Spannungssprung(b, 2) + 1
                            End If

                            If Sprung_Spannung_gleich(b) > Spannung_vermidderung Then
                                counter_anz_Spannungssprung(b, 0) = counter_anz_Spannungssprung(b, 0) + 1
                                counter_anz_Spannungssprung(b, 2) = counter_anz_Spannungssprung(b, 2) + 1
                            End If

                            If Sprung_Spannung_gleich(b) < Spannung_Erhöhung Then
                                counter_anz_Spannungssprung(b, 0) = counter_anz_Spannungssprung(b, 0) + 1
                                counter_anz_Spannungssprung(b, 2) = counter_anz_Spannungssprung(b, 2) + 1
                            End If
                        Next

                    Catch ex As Exception
                    End Try
                    'vergleich anzahl sprünge
                    For b = 0 To 3
                        ' The current reading is replaced by the middle one only when both ratios
                        ' involving it are outside the band. For example, with 100, 100, 200: the
                        ' second ratio is 0.5 and the third is 2, so column 2 reaches 2 and the
                        ' channel is set back to 100. A single odd ratio leaves the reading as it
                        ' is.
                        If counter_anz_Spannungssprung(b, 2) > 1 Then
                            Spannung_set(b + 1, i) = Letzterwertspannung(b)
                        End If
                    Next

                Catch ex As Exception

                    ' When parsing or smoothing fails outside the inner handlers, all four channel
                    ' voltages of the unit become 999.
                    For F_zaehler = 1 To 4
                        Spannung_set(F_zaehler, i) = 999
                    Next
                End Try
                'AH-Menge
                Try
                    For F_zaehler = 1 To 4

                        ' The raw separator is replaced with the culture's decimal separator
                        ' before the value is stored. Any later numeric conversion of AH_zaehler
                        ' then reads it in the local number format.
                        AH_zaehler(F_zaehler, i) = Replace(daten_splitt(i, 16 + F_zaehler), number_separator_nicht, culture_number_separator)

                    Next
                Catch ex As Exception
                    For F_zaehler = 1 To 4
                        AH_zaehler(F_zaehler, i) = 999
                    Next
                End Try

                'beeper Status
                Try
                    ' Fields 21 to 29 each hold one value per unit. Each has its own Try and its
                    ' own sentinel: 99 for the beeper and 999 for the others.
                    Beeper_on_off(i) = Val(daten_splitt(i, 21))
                Catch ex As Exception
                    Beeper_on_off(i) = 99
                End Try
                'Schutzpotenzial
                Try
                    Schutzpotenzial(i) = Val(daten_splitt(i, 22))
                Catch ex As Exception
                    Schutzpotenzial(i) = 999
                End Try
                'Externe_Steuerung
                Try
                    Externe_Steuerung(i) = Val(daten_splitt(i, 23))
                Catch ex As Exception
                    Externe_Steuerung(i) = 999
                End Try

                Try
                    Temperatur_innen(i) = Val(daten_splitt(i, 24))
                Catch ex As Exception
                    Temperatur_innen(i) = 999
                End Try

                Try
                    Wert_dac_Spannung(i) = Val(daten_splitt(i, 25))
                Catch ex As Exception
                    Wert_dac_Spannung(i) = 999
                End Try

                Try
                    Status_Start(i) = Val(daten_splitt(i, 26))
                Catch ex As Exception
                    Status_Start(i) = 999
                End Try

                Try
                    Powerboost(i) = Val(daten_splitt(i, 27))
                Catch ex As Exception
                    Powerboost(i) = 999
                End Try


                Try
                    Sprachwahl(i) = Val(daten_splitt(i, 28))
                Catch ex As Exception
                    Sprachwahl(i) = 999
                End Try

                Try
                    Seriennummer(i) = Val(daten_splitt(i, 29))
                Catch ex As Exception
                    Seriennummer(i) = 999
                End Try
                'prozessname
                Try
                    For F_zaehler = 1 To 4
                        ' Process names and order numbers are kept as raw text from fields 30-33
                        ' and 34-37. A failure leaves the unread channels with their earlier
                        ' values.
                        Prozessname(F_zaehler, i) = daten_splitt(i, 29 + F_zaehler)
                    Next
                Catch ex As Exception
                End Try
                Try
                    'Auftragsnummer

                    For F_zaehler = 1 To 4

                        Auftragsnummer(F_zaehler, i) = daten_splitt(i, 33 + F_zaehler)

                    Next
                Catch ex As Exception
                End Try
                'status step program
                For F_zaehler = 0 To 3
                    Try

                        ' This array is zero-based by channel (0 to 3), unlike the other
                        ' per-channel arrays, which use 1 to 4. The clearing step below uses
                        ' F_zaehler - 1 for this reason.
                        status_step_pogramm(F_zaehler, i) = Val(daten_splitt(i, 38 + F_zaehler))
                    Catch ex As Exception
                        status_step_pogramm(F_zaehler, i) = 999
                    End Try
                Next

                'Aktuell StepPrograme
                For F_zaehler = 1 To 4
                    Try

                        Step_aktuell(F_zaehler, i) = (daten_splitt(i, 41 + F_zaehler))

                        ' Slot F+4 always keeps the raw step code, while slot F may be replaced by
                        ' a display label below. Code that needs the numeric step should read the
                        ' upper slot.
                        Step_aktuell(F_zaehler + 4, i) = daten_splitt(i, 41 + F_zaehler)
                        'Bezeichnung auswaehlen APS
                        Select Case Externe_Steuerung(i)
                            Case = 0
                            Case = 1
                                'FocusStep
                            Case = 2
                                '-Positiv Belegen------------------------------------------------------------
                                '-externer Positiv Belegen
                                Select Case KSQproduction_art(i)
                                    ' The label mapping applies only when Externe_Steuerung is 2
                                    ' and KSQproduction_art is 1. KSQproduction_art and the
                                    ' positive-coating counters are read later in this loop, so
                                    ' the values from the previous call decide the label here.
                                    Case = 0
                                        'kein Programm in KSQ hochgeladen
                                    Case = 1
                                        'APS
                                        Select Case Val(Step_aktuell(F_zaehler, i))
                                            Case 100
                                                'Programm vorheizen
                                                Step_aktuell(F_zaehler, i) = p_positiV_Bezeichnungen_labels(0)  'Programm vorheizen
                                                'positiv_belegen zyklus
                                            Case 200
                                                Step_aktuell(F_zaehler, i) = p_positiV_Bezeichnungen_labels(1) 'insgesamt
                                            Case 210
                                                Step_aktuell(F_zaehler, i) = p_positiV_Bezeichnungen_labels(2) 'gesamter Zyklus
                                            Case 300 'Sweep Zyklus
                                                ' Codes 300, 310 and 320 give the same format "S"
                                                ' sides actual-target " W" repeats actual-target.
                                                ' For example, sides 2 of 4 and repeats 1 of 3 give
                                                ' "S2-4 W1-3".
                                                Step_aktuell(F_zaehler, i) = "S" + positiv_belegen_seiten_ist_anzeige(i, F_zaehler).ToString + "-" + positiv_belegen_seiten_soll_anzeige(i, F_zaehler).ToString + " W" + positiv_belegen_wiederholungen_ist_anzeige(i, F_zaehler).ToString + "-" + positiv_belegen_wiederholungen_soll_anzeige(i, F_zaehler).ToString
                                            Case 310 'Drehscheiben Zyklus
                                                Step_aktuell(F_zaehler, i) = "S" + positiv_belegen_seiten_ist_anzeige(i, F_zaehler).ToString + "-" + positiv_belegen_seiten_soll_anzeige(i, F_zaehler).ToString + " W" + positiv_belegen_wiederholungen_ist_anzeige(i, F_zaehler).ToString + "-" + positiv_belegen_wiederholungen_soll_anzeige(i, F_zaehler).ToString
                                            Case 320 'Step Zyklus
                                                Step_aktuell(F_zaehler, i) = "S" + positiv_belegen_seiten_ist_anzeige(i, F_zaehler).ToString + "-" + positiv_belegen_seiten_soll_anzeige(i, F_zaehler).ToString + " W" + positiv_belegen_wiederholungen_ist_anzeige(i, F_zaehler).ToString + "-" + positiv_belegen_wiederholungen_soll_anzeige(i, F_zaehler).ToString
                                            Case 400
                                                Step_aktuell(F_zaehler, i) = p_positiV_Bezeichnungen_labels(3)  'Nachtluft
                                            Case 410
                                                Step_aktuell(F_zaehler, i) = p_positiV_Bezeichnungen_labels(4) 'Nachtfenster
                                            ' Any code not listed above, including 0, is shown
                                            ' with the sixth label.
                                            Case Else
                                                Step_aktuell(F_zaehler, i) = p_positiV_Bezeichnungen_labels(5) ' PostluftXU
                                        End Select
                                    Case 2
                                        'positiv_belegen
                                End Select
                                'NEXO
                            Case = 3
                        End Select

                    Catch ex As Exception
                        ' On failure only slot F is set to 999; slot F+4 keeps whatever was
                        ' assigned before the exception.
                        Step_aktuell(F_zaehler, i) = 999
                    End Try
                Next


                'Aktuell fläche
                For F_zaehler = 1 To 4

                    Try

                        flaeche_comport(F_zaehler, i) = Val(daten_splitt(i, 45 + F_zaehler))

                    Catch ex As Exception
                        flaeche_comport(F_zaehler, i) = 999
                    End Try

                Next
                'software version
                Try

                    ' The version is kept as text from field 54, and "999" is stored as text when
                    ' the read fails.
                    softwareversion(i) = daten_splitt(i, 54)
                Catch ex As Exception
                    softwareversion(i) = "999"
                End Try
                '----------------------
                'Positivbelegen-Standart
                For F_zaehler = 1 To 4

                    Try

                        ' The positive-coating display counters are indexed (unit, channel), the
                        ' reverse of most arrays here. On failure they fall back to "0".
                        positiv_belegen_wiederholungen_ist_anzeige(i, F_zaehler) = Val(daten_splitt(i, 54 + F_zaehler))
                    Catch ex As Exception
                        positiv_belegen_wiederholungen_ist_anzeige(i, F_zaehler) = "0"
                    End Try
                Next

                'KSQ activ
                Try


                    ' KSQproduction_art is stored here from field 59 and is first used by the step
                    ' labelling on the next call.
                    KSQproduction_art(i) = Val(daten_splitt(i, 59))
                Catch ex As Exception
                    KSQproduction_art(i) = "0"

                End Try

                '4 Werte Positiv belegen

                For F_zaehler = 1 To 4

                    Try

                        positiv_belegen_wiederholungen_soll_anzeige(i, F_zaehler) = Val(daten_splitt(i, 59 + F_zaehler))
                    Catch ex As Exception
                        positiv_belegen_wiederholungen_soll_anzeige(i, F_zaehler) = "0"
                    End Try
                Next

                '4 Werte Positiv belegen

                For F_zaehler = 1 To 4

                    Try

                        positiv_belegen_seiten_ist_anzeige(i, F_zaehler) = Val(daten_splitt(i, 63 + F_zaehler))
                    Catch ex As Exception
                        positiv_belegen_seiten_ist_anzeige(i, F_zaehler) = "0"
                    End Try
                Next
                '-------------------------------------------------------------------
                '4 Werte Positiv belegen

                For F_zaehler = 1 To 4

                    Try

                        positiv_belegen_seiten_soll_anzeige(i, F_zaehler) = Val(daten_splitt(i, 67 + F_zaehler))
                    Catch ex As Exception
                        positiv_belegen_seiten_soll_anzeige(i, F_zaehler) = "0"
                    End Try
                Next

                '4 Werte Positiv belegen Istmenge
                For F_zaehler = 1 To 4
                    Try


                        ' Actual, target and input quantities come from fields 72-83 as raw text.
                        ' "x" marks a field that could not be read.
                        positiv_Istmenge_ist(F_zaehler, i) = daten_splitt(i, 71 + F_zaehler)
                    Catch ex As Exception
                        positiv_Istmenge_ist(F_zaehler, i) = "x"
                    End Try
                Next

                '4 Werte Positiv belegen Sollmenge
                For F_zaehler = 1 To 4

                    Try

                        positiv_Sollmenge_ist(F_zaehler, i) = daten_splitt(i, 75 + F_zaehler)
                    Catch ex As Exception
                        positiv_Sollmenge_ist(F_zaehler, i) = "x"
                    End Try
                Next

                'Einsatzmenge
                For F_zaehler = 1 To 4

                    Try

                        positiv_einsatzmenge_ist(F_zaehler, i) = daten_splitt(i, 79 + F_zaehler)
                    Catch ex As Exception
                        positiv_einsatzmenge_ist(F_zaehler, i) = "x"
                    End Try
                Next


                '-Geräteart---------
                Try
                    ' For the four-channel types 1204, 1210, 1216 and 1224, the PRE Ah total adds
                    ' up all four channels. For every other type, only channel 1 is used.
                    If typnummer(i) = 1204 Or typnummer(i) = 1210 Or typnummer(i) = 1216 Or typnummer(i) = 1224 Then
                        pre.AH_summe_PRE(i, 0) = (AH_zaehler(1, i) + AH_zaehler(2, i) + AH_zaehler(3, i) + AH_zaehler(4, i)).ToString
                    Else
                        pre.AH_summe_PRE(i, 0) = AH_zaehler(1, i).ToString
                    End If
                Catch ex As Exception

                End Try

                'leere kanäle
                Try
                    ' For types 1225, 1250, 3025 and 2180, channels 2 to 4 are cleared to zeros
                    ' and empty texts, whatever the fields held. This runs after the Ah total,
                    ' which uses only channel 1 for these types.
                    If typnummer(i) = 1225 Or typnummer(i) = 1250 Or typnummer(i) = 3025 Or typnummer(i) = 2180 Then

                        For F_zaehler = 2 To 4
                            Strom_set(F_zaehler, i) = 0

                            kanalzustand(F_zaehler, i) = 0

                            Restzeit(F_zaehler, i) = 0
                            zeit_set(F_zaehler, i) = 0
                            zeit_set(F_zaehler, i) = 0

                            AH_zaehler(F_zaehler, i) = 0
                            Prozessname(F_zaehler, i) = ""
                            Auftragsnummer(F_zaehler, i) = ""
                            status_step_pogramm(F_zaehler - 1, i) = 0
                        Next
                    End If
                Catch ex As Exception

                End Try

                ' The diagram is redrawn once per unit, right after that unit's fields are parsed.
                ' Units with a higher index still hold their values from the previous call at that
                ' moment.
                diagramme_zeichnen()
            Next
            ' Current and Ah of the bath position chosen on the PRE screen, once all units are read.
            PRE_strom_ah_anzeigen()
        Catch ex As Exception
            MessageBox.Show(New StackTrace(ex, True).ToString & vbCrLf & "-/-" & ex.Message)
        End Try
        ' Nothing is returned. The function works only through the form's shared arrays and
        ' controls.
        Return Nothing
    End Function

End Class
