' Handles the editor control's input events. It checks and normalizes text fields for protection
' potential, repeat count and time entries, and converts time between hhh:mm:ss text and seconds.
' It looks up an order number from a scanner or the text box in one of two grids, depending on the
' selected mode. Programmparameter_anpassen edits an existing program: it sets the adjust-mode
' fields, triggers the process button, restores the side count and locks finished steps, then
' reuses the barcode lookup and writes the area, which redraws the chart. Several handlers share
' form-level fields such as Barcode_str, rowindex_selectiert, formload and the adjust-mode flags.
Imports System.ComponentModel
Imports System.Xml.Serialization
Partial Public Class Prozsseditor
    Inherits System.Windows.Forms.UserControl

#Region "Variablen Deklarieren"

    ''' <summary>
    ''' Delegate signatures for the control's events; the device-related ones pass a sender text
    ''' plus device and channel addresses so the host can tell which channel a button acted on.
    ''' </summary>
    Public Delegate Sub Barcode_programmEventHandler(ByVal code As String)
    Public Delegate Sub ButtonEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Delegate Sub Daten_senden_buttonEventHandler(ByVal sender As String, ByVal geraeteadresse As Integer, ByVal kanaladresse As Integer, ByVal istmenge As Integer)
    Public Delegate Sub HOPP_gedruecktEventHandler(ByVal sender As String, ByVal geraeteadresse As Integer, ByVal kanaladresse As Integer)
    Public Delegate Sub anpassenbutton_gedruecktEventHandler(ByVal sender As String, ByVal geräteadresse As Integer, ByVal kanaladresse As Integer)
    ''' <summary>
    ''' db_aktion carries a command string and a target text; datagrid1_selectieren raises it with
    ''' "PE_auslesen1".
    ''' </summary>
    Public Delegate Sub db_aktionEventHandler(ByVal db_command As String, ByVal cc_adress As String, ByVal e As System.EventArgs)
    Public Delegate Sub deletebutton_gedruecktEventHandler(ByVal sender As String, ByVal geräteadresse As Integer, ByVal kanaladresse As Integer)
    Public Delegate Sub start_initialwerteEventHandler()
    Public Delegate Sub startbutton_gedruecktEventHandler(ByVal sender As String, ByVal geraeteadresse As Integer, ByVal kanaladresse As Integer)
    Public Delegate Sub testEventHandler()
#End Region

#Region "TextBox Leave Ereignisse"
    ''' <summary> Leave Event T_Potenzial
    ''' </summary>
    Private Sub T_Potenzial_TextChanged_1(sender As Object, e As EventArgs) Handles TB_Schutzpotenzial.Leave
        ' An empty field becomes 0 so the user can clear the box without the conversion below
        ' failing.
        If TB_Schutzpotenzial.Text = "" Then TB_Schutzpotenzial.Text = 0     'Ermöglicht beim Programm das löschen der TB
        Try
            ' Swaps the separator held in number_separator_nicht for the current culture's
            ' separator, so for example "1.5" can still convert where the culture expects a comma.
            TB_Schutzpotenzial.Text = Replace(TB_Schutzpotenzial.Text, number_separator_nicht, culture_number_separator)
            ' The assignment to Single is only a conversion test; if the text is not a number it
            ' throws and the Catch resets the field to "0".
            Dim double_number As Single = TB_Schutzpotenzial.Text
        Catch ex As Exception
            MessageBox.Show("Bitte nur Zahlenwerte eingeben ! / Please enter only numbers !")
            TB_Schutzpotenzial.Text = "0"
        End Try
    End Sub


    ''' <summary> Leave Event T_Wiederholungen
    ''' Textfeld der Anzahl Wiederholungen. Es prüft ob die Eingabe des Nutzers eine Zahl
    ''' ist, setzt eine 0 falls das Feld leer ist und gibt bei ungültiger Eingabe eine Meldung aus.
    ''' Es prüft zudem ob die Zahl nicht über 99 liegt
    ''' </summary>
    Private Sub T_Wiederholungen_TextChanged(sender As Object, e As EventArgs) Handles T_Wiederholungen.Leave
        ' An empty box is treated as 0 so the integer conversion below succeeds.
        If T_Wiederholungen.Text = "" Then T_Wiederholungen.Text = "0"
        Try
            ' Implicit conversion from text throws on non-numeric input, which lands in the Catch
            ' and resets to "0".
            Dim int_Wiederholung As Integer = T_Wiederholungen.Text
            ' Writing the parsed value back normalizes the text, so "007" becomes "7".
            T_Wiederholungen.Text = int_Wiederholung
            ' The range check uses the value parsed before any clamping: 150 shows the message and
            ' becomes "99", and -3 becomes "0" with no message.
            If int_Wiederholung > 99 Then
                MessageBox.Show("Maximum 99 Auto-Restarts!")
                T_Wiederholungen.Text = "99"
            End If
            If int_Wiederholung < 0 Then
                T_Wiederholungen.Text = "0"
            End If
        Catch ex As Exception
            MessageBox.Show("Bitte nur Zahlenwerte eingeben ! / Please enter only numbers !")
            T_Wiederholungen.Text = "0"
        End Try
    End Sub

    ''' <summary>
    ''' Normalizes a typed time to "hhh:mm:ss" text. Separators and the letters h, m and s are
    ''' stripped, and the first 7 digits are padded to a fixed 7-digit hhhmmss layout by their
    ''' count. The padded digits are then split into 3 hour, 2 minute and 2 second characters.
    ''' </summary>
    Private Function Zeitfelder_pruefen(ByVal TB_inhalt As String)
        Dim input As String
        Dim ergebnis As Integer

        Try
            ' Stripping h, m and s removes those letters anywhere in the text, so "9h26m" becomes
            ' "926" before padding.
            TB_inhalt = Replace(TB_inhalt, ",", "")
            TB_inhalt = Replace(TB_inhalt, ":", "")
            TB_inhalt = Replace(TB_inhalt, ";", "")
            TB_inhalt = Replace(TB_inhalt, "h", "")
            TB_inhalt = Replace(TB_inhalt, "m", "")
            TB_inhalt = Replace(TB_inhalt, "s", "")
            input = TB_inhalt
            Dim stellen As Integer = input.Count
            Dim hours As String
            Dim minutes As String
            Dim seconds As String
            ' Only the first seven characters are used; anything beyond hhhmmss is dropped.
            If stellen > 7 Then stellen = 7
            ' Empty input skips all processing and the stripped, empty text is returned.
            If Not stellen = 0 Then
                Try
                    input = input.Substring(0, stellen)
                    ' This numeric conversion only checks that the text is a number. On failure
                    ' the format message is shown, ergebnis stays 0 and processing continues, and
                    ' the later split then fails silently and returns the stripped text.
                    ergebnis = input
                Catch ex As Exception
                    MessageBox.Show("Feld enthält keine Zeitangabe!" & vbCr & "Gültige Fomate:" & vbCr & "Stunden, Minuten und Sekundentrenner (: , ;) sind nicht erforderlich." & vbCr &
                                    "1...9  =   1h:00min bis 9h:00" & vbCr & "023    =   0h23min" & vbCr & "926    =   9h26min" & vbCr & "2649   =  26h49min" & vbCr & "000012 =  0h00min12s")
                End Try
                ' Exit Try leaves the outer Try, so a negative value is returned as the stripped
                ' text without formatting.
                If ergebnis < 0 Then
                    MessageBox.Show("Kein Wert kleiner als 0 s !")
                    Exit Try
                End If
                If ergebnis > 9999999 Then
                    MessageBox.Show("Kein Wert kleiner größer als 999:59:59 Ah!")
                    Exit Try
                End If
                ' Pads by digit count so the hour field always takes the leading digits. For
                ' example, 1 digit "1" becomes "0010000" (001:00:00), 3 digits "926" becomes
                ' "0092600" (009:26:00), 4 digits "2649" becomes "0264900" (026:49:00), and 6
                ' digits "000012" becomes "00000120", whose characters 5 and 6 give 000:00:12.
                Select Case stellen
                    Case 1
                        input = "00" & input & "0000"
                    Case 2
                        input = "0" & input & "0000"
                    Case 3
                        input = "00" & input & "00"
                    Case 4
                        input = "0" & input & "00"
                    Case 5
                        input = input & "00"
                    Case 6
                        input = "0" & input & "0"
                    Case Else
                        input = input
                End Select
                Try
                    hours = input.Substring(0, 3)
                    minutes = input.Substring(3, 2)
                    seconds = input.Substring(5, 2)
                    ' The seconds total computed here is not returned; this function returns the
                    ' formatted text at the next lines.
                    ergebnis = CSng(hours) * 3600
                    ergebnis = CSng(minutes) * 60 + ergebnis
                    ergebnis = CSng(seconds) + ergebnis

                    TB_inhalt = hours & ":" & minutes & ":" & seconds
                    Return TB_inhalt

                Catch ex As Exception

                End Try
            End If
        Catch ex As Exception
            ' On an unexpected error the field content is cleared and the stack trace is shown.
            TB_inhalt = ""
            MessageBox.Show(New StackTrace(ex, True).ToString + vbCrLf + "Fehler-Message:" + ex.Message)
        End Try
        ' Reached when there was no input, a range check exited early, or the split or conversion
        ' failed; the stripped text is returned unchanged.
        Return TB_inhalt

    End Function
    ''' <summary>
    ''' Uses the same stripping and padding as Zeitfelder_pruefen but returns the total in seconds.
    ''' For example, "926" pads to "0092600", giving 9*3600 + 26*60 + 0 = 33960.
    ''' </summary>
    Private Function Zeit_in_sekunden_umwandeln(ByVal TB_inhalt As String)
        Dim input As String
        Dim ergebnis As Integer


        Try
            TB_inhalt = Replace(TB_inhalt, ",", "")
            TB_inhalt = Replace(TB_inhalt, ":", "")
            TB_inhalt = Replace(TB_inhalt, ";", "")
            TB_inhalt = Replace(TB_inhalt, "h", "")
            TB_inhalt = Replace(TB_inhalt, "m", "")
            TB_inhalt = Replace(TB_inhalt, "s", "")
            input = TB_inhalt
            Dim stellen As Integer = input.Count
            Dim hours As String
            Dim minutes As String
            Dim seconds As String
            If stellen > 7 Then stellen = 7
            If Not stellen = 0 Then
                Try
                    input = input.Substring(0, stellen)
                    ' If the text is not numeric, the message is shown and ergebnis stays 0. The
                    ' later CInt calls then throw into the empty Catch, so 0 is returned.
                    ergebnis = input
                Catch ex As Exception
                    MessageBox.Show("Feld enthält keine Zeitangabe!" & vbCr & "Gültige Fomate:" & vbCr & "Stunden, Minuten und Sekundentrenner (: , ;) sind nicht erforderlich." & vbCr &
                                    "1...9  =   1h:00min bis 9h:00" & vbCr & "023    =   0h23min" & vbCr & "926    =   9h26min" & vbCr & "2649   =  26h49min" & vbCr & "000012 =  0h00min12s")
                End Try
                ' On early exit the function returns whatever ergebnis holds at this point; for
                ' "-5" that is -5.
                If ergebnis < 0 Then
                    MessageBox.Show("Kein Wert kleiner als 0 s !")
                    Exit Try
                End If
                If ergebnis > 9999999 Then
                    MessageBox.Show("Kein Wert kleiner größer als 999:59:59 Ah!")
                    Exit Try
                End If
                Select Case stellen
                    Case 1
                        input = "00" & input & "0000"
                    Case 2
                        input = "0" & input & "0000"
                    Case 3
                        input = "00" & input & "00"
                    Case 4
                        input = "0" & input & "00"
                    Case 5
                        input = input & "00"
                    Case 6
                        input = "0" & input & "0"
                    Case Else
                        input = input
                End Select

                Try
                    hours = input.Substring(0, 3)
                    minutes = input.Substring(3, 2)
                    seconds = input.Substring(5, 2)
                    ' CInt is used here, where Zeitfelder_pruefen uses CSng; both yield whole
                    ' seconds because ergebnis is an Integer.
                    ergebnis = CInt(hours) * 3600
                    ergebnis = CInt(minutes) * 60 + ergebnis
                    ergebnis = CInt(seconds) + ergebnis
                Catch ex As Exception

                End Try
            End If
        Catch ex As Exception
            TB_inhalt = ""
            MessageBox.Show(New StackTrace(ex, True).ToString + vbCrLf + "Fehler-Message:" + ex.Message)
        End Try
        Return ergebnis
    End Function

#End Region
    ''' <summary>
    ''' The spinner value N shows N-1 of the extra side group boxes: 1 hides all three, 4 shows all
    ''' three. Values outside 1 to 4 leave visibility unchanged.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged_1(sender As Object, e As EventArgs) Handles KSQ_p_NUD_Anzahl_Belegenseiten.ValueChanged
        Select Case KSQ_p_NUD_Anzahl_Belegenseiten.Value
            Case 1
                KSQ_p_GB_Belegen1.Visible = False
                KSQ_p_GB_Belegen2.Visible = False
                KSQ_p_GB_Belegen3.Visible = False
            Case 2
                KSQ_p_GB_Belegen1.Visible = True
                KSQ_p_GB_Belegen2.Visible = False
                KSQ_p_GB_Belegen3.Visible = False
            Case 3
                KSQ_p_GB_Belegen1.Visible = True
                KSQ_p_GB_Belegen2.Visible = True
                KSQ_p_GB_Belegen3.Visible = False
            Case 4
                KSQ_p_GB_Belegen1.Visible = True
                KSQ_p_GB_Belegen2.Visible = True
                KSQ_p_GB_Belegen3.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' Handles KeyDown, not TextChanged. Key 17 (Ctrl) clears both the box and Barcode_str, and key
    ''' 13 (Enter) starts the lookup as a scanner trigger. Every other key appends its Keys name to
    ''' Barcode_str, so the digit 1 adds "D1".
    ''' </summary>
    Private Sub TB_Barcode_TextChanged(sender As Object, e As KeyEventArgs) Handles TB_barcode.KeyDown
        If e.KeyValue = 17 Then
            TB_barcode.Text = ""
            Barcode_str = ""
        End If
        If e.KeyValue = 13 Then B_barcode_laden_Click("Scanner")
        If e.KeyValue <> 17 And e.KeyValue <> 13 Then
            Barcode_str = Barcode_str + e.KeyCode.ToString
        End If
    End Sub

    ''' <summary>
    ''' The button path passes "Button", which makes lookup failures show message boxes instead of
    ''' writing placeholder text.
    ''' </summary>
    Private Sub B_barcode_laden_button() Handles B_barcode_laden.Click
        B_barcode_laden_Click("Button")
    End Sub

    ''' <summary>
    ''' Counts grid rows whose order column equals TB_barcode.Text. Positive mode searches
    ''' DataGridView2's Fertigungsauftrag column; negative or voltage mode searches DataGridView1's
    ''' Bezeichnung column. Exactly one match enables sending and calls load_SUB("Suche"). Zero or
    ''' several matches disable sending and mark it in Salmon when triggered by the button, or write
    ''' placeholder text when triggered by the scanner. The function always returns 1.
    ''' </summary>
    Private Function B_barcode_laden_Click(ByVal trigger As String)
        Dim number_of_datasets = 0
        Dim rowindex_int As Int32
        If Not TB_barcode.Text = "" Then
            Try
                If RB_positiv.Checked = True Then
                    For Each row As DataGridViewRow In DataGridView2.Rows
                        DataGridView2.Rows(row.Index).Selected = False
                    Next

                    ' The shared selection list is cleared and multi-select enabled so every
                    ' matching row can stay selected together.
                    rowindex_selectiert.Clear()
                    DataGridView2.MultiSelect = True

                    For Each row As DataGridViewRow In DataGridView2.Rows
                        If row.Cells("Fertigungsauftrag").Value = TB_barcode.Text Then
                            number_of_datasets = number_of_datasets + 1
                        End If
                    Next

                    If number_of_datasets > 0 Then
                        ' Sorting descending groups all equal order numbers into one contiguous
                        ' block, so the last matching index minus the count plus one is the first
                        ' row of the block. For example, matches at rows 4, 5 and 6 give 6 - 3 + 1
                        ' = 4.
                        DataGridView2.Sort(DataGridView2.Columns("Fertigungsauftrag"), System.ComponentModel.ListSortDirection.Descending)
                        For Each row As DataGridViewRow In DataGridView2.Rows
                            If row.Cells("Fertigungsauftrag").Value = TB_barcode.Text Then
                                row.Selected = True
                                rowindex_int = row.Index
                            End If
                        Next
                    End If
                End If

                ' The two mode checks are independent Ifs, so both grids are searched if both
                ' radio states are checked and the counts add up.
                If RB_negativ.Checked = True Or RB_Spannung.Checked = True Then
                    Dim rowindex As String
                    For Each row As DataGridViewRow In DataGridView1.Rows
                        DataGridView1.Rows(row.Index).Selected = False
                    Next

                    For Each row As DataGridViewRow In DataGridView1.Rows
                        If row.Cells("Bezeichnung").Value = TB_barcode.Text Then
                            rowindex = row.Index.ToString()
                            DataGridView1.Rows((rowindex)).Selected = True
                            ' Moving CurrentCell makes the grid scroll to each match in turn,
                            ' ending on the last one.
                            DataGridView1.CurrentCell = DataGridView1.Rows(rowindex).Cells(0)
                            number_of_datasets = number_of_datasets + 1
                        End If
                    Next
                End If

                Select Case number_of_datasets
                    Case 0
                        Select Case trigger
                            Case "Button"
                                ' With zero matches in voltage mode neither branch applies, so the
                                ' button trigger shows no message.
                                If RB_positiv.Checked = True Then
                                    MessageBox.Show(labels(24) & TB_barcode.Text & vbCrLf & labels(26))
                                    B_senden.Enabled = False
                                    TB_flaeche_in_dm2_vorgabe.BackColor = Color.Salmon
                                    B_senden.BackColor = Color.Salmon
                                End If
                                If RB_negativ.Checked = True Then
                                    MessageBox.Show(labels(25) & TB_barcode.Text & vbCrLf & labels(26))
                                    B_senden.Enabled = False
                                    TB_flaeche_in_dm2_vorgabe.BackColor = Color.Salmon
                                    B_senden.BackColor = Color.Salmon
                                End If
                            ' A scanned order with no match still fills the order field, so the
                            ' user sees which code was read.
                            Case "Scanner"
                                TB_Fertigungsauftrag.Text = TB_barcode.Text
                                TB_Stromplan.Text = "No Data"
                                KSQ_P_TB_Sollmenge.Text = "No Data"
                                KSQ_P_TB_Einsatzmenge.Text = "No Data"

                        End Select

                    Case 1
                        B_senden.Enabled = True
                        load_SUB("Suche")
                    Case Else
                        Select Case trigger
                            Case "Button"
                                If RB_positiv.Checked = True Then
                                    MessageBox.Show(labels(24) & TB_barcode.Text & vbCrLf & labels(36))
                                    B_senden.Enabled = False
                                    TB_flaeche_in_dm2_vorgabe.BackColor = Color.Salmon
                                    B_senden.BackColor = Color.Salmon
                                    ' Scrolls so the first row of the matching block is at the top
                                    ' of the visible area.
                                    DataGridView2.FirstDisplayedScrollingRowIndex = rowindex_int - number_of_datasets + 1
                                End If
                                If RB_negativ.Checked = True Then
                                    MessageBox.Show(labels(25) & TB_barcode.Text & vbCrLf & labels(36))
                                    B_senden.Enabled = False
                                    TB_flaeche_in_dm2_vorgabe.BackColor = Color.Salmon
                                    B_senden.BackColor = Color.Salmon
                                    DataGridView1.FirstDisplayedScrollingRowIndex = rowindex_int - number_of_datasets + 1
                                End If
                            Case "Scanner"
                                TB_Fertigungsauftrag.Text = TB_barcode.Text
                                TB_Stromplan.Text = "Multible Datasets"
                                KSQ_P_TB_Sollmenge.Text = "Multible Datasets"
                                KSQ_P_TB_Einsatzmenge.Text = "Multible Datasets"
                        End Select


                End Select

            Catch ex As Exception
                MessageBox.Show(New StackTrace(ex, True).ToString + vbCrLf + "Fehler-Message:" + ex.Message)
            End Try
        End If

        Return 1
    End Function

    ''' <summary>
    ''' Formats a second count as zero-padded "hhh:mm:ss", the reverse of
    ''' Zeit_in_sekunden_umwandeln; for example, 33960 gives 9 h, 1560 s remainder, 26 min, 0 s, so
    ''' "009:26:00".
    ''' </summary>
    Private Function sekunden_zu_stunden(ByVal zeitdauer As Integer)
        Dim stunden As Integer = zeitdauer \ 3600
        zeitdauer = zeitdauer Mod 3600

        Dim minuten As Integer = zeitdauer \ 60
        Dim sekunden As Integer = zeitdauer Mod 60
        Dim s_sekunden As String
        Dim s_stunden As String
        Dim s_minuten As String

        Select Case stunden
            Case 0 To 9
                s_stunden = "00" + stunden.ToString
            Case 10 To 99
                s_stunden = "0" + stunden.ToString
            Case 100 To 999
                s_stunden = stunden.ToString
            ' Hours of 1000 or more, or negative input, fall to Case Else and show as "000"
            ' instead of widening the field.
            Case Else
                s_stunden = "000"
        End Select

        Select Case minuten
            Case 0 To 9
                s_minuten = "0" + minuten.ToString
            Case 10 To 59
                s_minuten = minuten.ToString
            Case Else
                s_minuten = "00"
        End Select

        Select Case sekunden
            Case 0 To 9
                s_sekunden = "0" + sekunden.ToString
            Case 10 To 59
                s_sekunden = sekunden.ToString
            Case Else
                s_sekunden = "00"
        End Select

        Return s_stunden + ":" + s_minuten + ":" + s_sekunden
    End Function

    Private Sub TB_flaeche_in_dm2_vorgabe_TextChanged(sender As Object, e As EventArgs) Handles TB_flaeche_in_dm2_vorgabe.TextChanged
        ' Every change to the area text redraws the chart, including the value written
        ' programmatically in Programmparameter_anpassen.
        chart_zeichnen()
    End Sub

    ''' <summary>
    ''' Loads an existing program for adjustment. Programm_anpassen_modus is 1 while the controls
    ''' are being filled and becomes 2 only if every step succeeds; on an exception it stays 1. The
    ''' area arrives scaled by 1000 and is shown divided back.
    ''' </summary>
    Public Sub Programmparameter_anpassen(ByVal geräteadresse As Integer, ByVal kanaladresse As Integer, ByVal Programmstep As Integer, ByVal Auftragsname As String, ByVal positiv_belegen_wiederholungen_ist_anzeige As Byte, ByVal positiv_belegen_wiederholungen_soll_anzeige As Byte, ByVal positiv_belegen_seiten_ist_anzeige As Byte, ByVal positiv_belegen_seiten_soll_anzeige As Byte, ByVal Fertigungsauftrag As String, ByVal flache As Integer)
        prozess_anpassen_aktueller_Prozessstep = Programmstep
        Programm_anpassen_modus = 1
        Programm_anpassen_modus_Geräteadresse = geräteadresse
        Programm_anpassen_modus_Kanaladresse = kanaladresse
        Try
            status_prozess_anzeige = +0
            ' Clicking the process button first runs its handler, so the steps below override
            ' whatever that handler set up.
            B_Prozess_anlegen_uebergeben.PerformClick()


            ' Setting the spinner also fires its ValueChanged handler, which shows the matching
            ' number of side group boxes.
            KSQ_p_NUD_Anzahl_Belegenseiten.Value = positiv_belegen_seiten_soll_anzeige
            ' Step 210 disables only the protection potential and pre-nickel groups. Step 320 also
            ' locks the side groups already done according to the actual count, so 2 finished
            ' sides leave only groups 2 and 3 editable, and 4 locks all of them.
            Select Case Programmstep
                Case 210
                    KSQ_p_GB_Schutzpotenzial.Enabled = False
                    KSQ_p_GB_Vornickel.Enabled = False
                Case 320 'Programmstap positiv nickeln

                    KSQ_p_GB_Schutzpotenzial.Enabled = False
                    KSQ_p_GB_Vornickel.Enabled = False
                    Select Case positiv_belegen_seiten_ist_anzeige
                        Case 1
                            KSQ_p_GB_Belegen.Enabled = False
                            KSQ_p_GB_Belegen1.Enabled = True
                            KSQ_p_GB_Belegen2.Enabled = True
                            KSQ_p_GB_Belegen3.Enabled = True
                        Case 2
                            KSQ_p_GB_Belegen.Enabled = False
                            KSQ_p_GB_Belegen1.Enabled = False
                            KSQ_p_GB_Belegen2.Enabled = True
                            KSQ_p_GB_Belegen3.Enabled = True
                        Case 3
                            KSQ_p_GB_Belegen.Enabled = False
                            KSQ_p_GB_Belegen1.Enabled = False
                            KSQ_p_GB_Belegen2.Enabled = False
                            KSQ_p_GB_Belegen3.Enabled = True
                        Case 4
                            KSQ_p_GB_Belegen.Enabled = False
                            KSQ_p_GB_Belegen1.Enabled = False
                            KSQ_p_GB_Belegen2.Enabled = False
                            KSQ_p_GB_Belegen3.Enabled = False
                    End Select
            End Select

            ' Spaces are removed so the order number can equal the grid cell value during the
            ' lookup.
            Fertigungsauftrag = Replace(Fertigungsauftrag, " ", "")
            TB_barcode.Text = Fertigungsauftrag
            ' Runs the lookup as a button trigger, so a missing or duplicated order shows a
            ' message box and disables sending.
            B_barcode_laden_Click("Button")

            L_Flaeche_in_dm2.Visible = True
            TB_flaeche_in_dm2_vorgabe.Visible = True
            TB_flaeche_in_dm2_vorgabe.Enabled = True

            ' For example, flache = 12500 becomes 12.5, and writing it redraws the chart through
            ' the TextChanged handler.
            Dim flächeint As Single = flache / 1000
            TB_flaeche_in_dm2_vorgabe.Text = flächeint.ToString

            Programm_anpassen_modus = 2
        Catch ex As Exception
            MessageBox.Show(New StackTrace(ex, True).ToString + vbCrLf + "Fehler-Message:" + ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Any of the three current-plan check boxes raises db_aktion with the "PE_auslesen1" target.
    ''' This is suppressed while formload equals 1, so setting the boxes during loading does not
    ''' trigger a read.
    ''' </summary>
    Public Sub datagrid1_selectieren() Handles CB_Stromplan_angepasst.CheckedChanged, CB_Stromplan_importiert.CheckedChanged, CB_Stromplan_manuel.CheckedChanged
        If Not formload = 1 Then
            RaiseEvent db_aktion(db_command, "PE_auslesen1", EventArgs.Empty)
        End If
    End Sub
    Private Sub DataGridView2_Scroll(sender As Object, e As ScrollEventArgs) Handles DataGridView2.Scroll
        ' Only vertical scrolling updates firstVisibleRowIndex; horizontal scrolling leaves the
        ' stored top row unchanged.
        If e.ScrollOrientation = ScrollOrientation.VerticalScroll Then
            Me.firstVisibleRowIndex = DataGridView2.FirstDisplayedScrollingRowIndex
        End If
    End Sub

End Class
