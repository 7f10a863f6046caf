' Saves the editor's current plan to the database when the save button is clicked. In negative or
' voltage mode it checks the 16 channel controls and builds one batch against Prozesseditor. The
' batch holds an INSERT for a new plan, UPDATEs for the header fields, the current limits, the
' production type and each channel's start, duration, end and ramp. In positive mode it checks the
' positive program's text boxes, converts the phase times to seconds and zeroes the unused Belegen
' sides. It then writes a single INSERT or UPDATE into Programm_positiv. Each path raises
' db_aktion three times in the same order: a count query, the write with address "schreiben", and
' a re-read of the table.
Imports System.Threading


Partial Public Class Prozsseditor
    Inherits UserControl

    ''' <summary>
    ''' The negative/voltage block and the positive block are independent. Control reaches the label
    ''' Positiv_speichern either by falling through or by a GoTo after a validation failure, and the
    ''' positive block then runs only if RB_positiv is checked.
    ''' </summary>
    Private Sub B_Save_Click() Handles B_Save.Click
        ' am is set to "2" only when Programm_anpassen_modus is 2. Otherwise it stays Nothing,
        ' which & joins as no characters, so the Importiert value in the positive INSERT is then
        ' written as ''.
        Dim am As String
        If RB_negativ.Checked = True Or RB_Spannung.Checked = True Then
            ' punkte_ermitteln runs before the inputs are read and again after the save, together
            ' with chart_zeichnen. The recalculation and redraw happen even when the save ended in
            ' the catch block.
            punkte_ermitteln()
            ' flogrichtig works as a parse probe. Assigning a String to a Single converts it with
            ' the current culture and throws on text that is not a number, and the surrounding
            ' catch blocks turn that into a message.
            Dim flogrichtig As Single



            Try
                ' The loops below run 0 To 15 and depend on these exactly 16 controls in this
                ' order. The loop index is the channel position and appears in the limit error
                ' message.
                Dim kanal_array As UserControl1() = {UserControl11, UserControl12, UserControl13, UserControl14, UserControl15, UserControl16, UserControl17, UserControl18, UserControl19, UserControl110, UserControl111, UserControl112, UserControl113, UserControl114, UserControl115, UserControl116}
                If TB_Stromplan.Text = "" Then

                    ' The message box is queued as a task on the UI synchronization context, so it
                    ' appears after this handler has finished instead of blocking it. The GoTo
                    ' skips the whole negative save.
                    Task.Factory.StartNew(Sub() MessageBox.Show(labels(6)), Task.Factory.CancellationToken, TaskCreationOptions.None, TaskScheduler.FromCurrentSynchronizationContext)
                    GoTo Positiv_speichern
                End If

                ' The name is refused whenever DelSpecCharInDotNet returns anything different from
                ' it, so any character that function would remove blocks the save.
                If TB_Stromplan.Text <> DelSpecCharInDotNet(TB_Stromplan.Text) Then
                    Task.Factory.StartNew(Sub() MessageBox.Show(labels(29)), Task.Factory.CancellationToken, TaskCreationOptions.None, TaskScheduler.FromCurrentSynchronizationContext)
                    GoTo Positiv_speichern
                End If


                ' The count of rows with this Bezeichnung decides the branch below. The code reads
                ' anzahl_datensaetze right after raising this event, with address
                ' "Prozess_eintrag_suchen".
                db_command = "select count (*) from Prozesseditor where Bezeichnung = '" & Sql_Text(TB_Stromplan.Text) & "'"
                cc_adress = "Prozess_eintrag_suchen"
                RaiseEvent db_aktion(db_command, cc_adress, EventArgs.Empty)
                ' The slots act as scratch space. Slots 1, 2, 3, 5, 6 and 7 hold single
                ' statements, slot 4 collects the batch, slot 8 holds the limits and slot 9 the
                ' production type. Slot 1 is reused at the end for the wrapped batch.
                Dim array_db_command(10) As String

                Dim v As String
                ' In this block only RB_negativ or RB_Spannung can be checked, so v ends as "2"
                ' for negative or "3" for voltage. The re-read at the end filters on exactly this
                ' value.
                v = "2"
                If RB_negativ.Checked = True Then v = "2"
                If RB_Spannung.Checked = True Then v = "3"
                array_db_command(9) = "Update Prozesseditor Set '" & "KSQproductionart" & "'" & "= '" & v.ToString & "' where Bezeichnung = '" & Sql_Text(TB_Stromplan.Text) & "';"

                '*********************************Limits***************************************************************************
                For u As Integer = 0 To 15
                    Try
                        ' An empty maximum is filled with the literal "25,0" before the separator
                        ' replacement. After the replacement and the Single round trip it must
                        ' parse in the current culture like a typed value.
                        If kanal_array(u).TB_Strom_maximum.Text = "" Then kanal_array(u).TB_Strom_maximum.Text = "25,0"


                        ' The replacement turns number_separator_nicht into
                        ' culture_number_separator. With "." and "," as the two separators, "12.5"
                        ' would become "12,5" before it is parsed.
                        kanal_array(u).TB_Strom_maximum.Text = Replace(kanal_array(u).TB_Strom_maximum.Text, number_separator_nicht, culture_number_separator)
                        ' The round trip through Single both validates and normalizes the text. In
                        ' a comma culture "025,50" parses to 25.5 and is written back as "25,5",
                        ' so the stored limits have a uniform form.
                        flogrichtig = kanal_array(u).TB_Strom_maximum.Text
                        kanal_array(u).TB_Strom_maximum.Text = flogrichtig.ToString

                    Catch ex As Exception
                        ' The channel index in the message is zero-based. Jumping to
                        ' Positiv_speichern abandons the negative save before any statement has
                        ' been written.
                        MessageBox.Show(labels(7) & ex.Message & u.ToString)
                        GoTo Positiv_speichern
                    End Try
                Next

                ' array_db_command(8) starts as Nothing and each channel adds ";" plus its value.
                ' The 16 limits therefore give ";v0;v1;…;v15", with a leading separator and 16
                ' semicolons in total.
                For k As Integer = 0 To 15
                    array_db_command(8) &= ";" & kanal_array(k).TB_Strom_maximum.Text
                Next

                ' The joined limit string is quoted with Sql_Text and stored in the single
                ' Limitierungen column of the plan's row.
                array_db_command(8) = "Update Prozesseditor Set '" & "Limitierungen" & "'" & "= '" & Sql_Text(array_db_command(8)) & "' where Bezeichnung = '" & Sql_Text(TB_Stromplan.Text) & "';"

                array_db_command(6) = "Update Prozesseditor Set '" & "ksq" & "'" & " = '" & Sql_Text(TB_Schutzpotenzial.Text) & "' where Bezeichnung = '" & Sql_Text(TB_Stromplan.Text) & "';"

                ' A count of 1 updates the existing row and a count of 0 first inserts it. For any
                ' other count neither case runs, slot 4 stays empty, and only "Begin;End;" is
                ' sent.
                Select Case anzahl_datensaetze
                    Case 1

                        ' The step count comes from a NumericUpDown, so its value is joined
                        ' without Sql_Text. Schritte and Aufwachsrate are set in one statement.
                        array_db_command(1) = "Update Prozesseditor Set '" & "Schritte" & "'" & " = '" & NuD_Anzahl_Schritte.Value & "','" & "Aufwachsrate" & "' ='" & Sql_Text(TB_Aufwachsrate.Text) & "' " & " where Bezeichnung = '" & Sql_Text(TB_Stromplan.Text) & "';"

                        array_db_command(2) = "Update Prozesseditor Set '" & "Beschichtungszeit" & "'" & " = '" & Sql_Text(TB_dauer.Text) & "' where Bezeichnung = '" & Sql_Text(TB_Stromplan.Text) & "';"

                        array_db_command(3) = "Update Prozesseditor Set '" & "AH" & "'" & " = '" & Sql_Text(TB_AH_DM2.Text) & "' where Bezeichnung = '" & Sql_Text(TB_Stromplan.Text) & "';"
                        array_db_command(5) = "Update Prozesseditor Set '" & "Schichtdicke" & "'" & " = '" & Sql_Text(TB_SChichtdicke.Text) & "' where Bezeichnung = '" & Sql_Text(TB_Stromplan.Text) & "';"
                        array_db_command(6) = "Update Prozesseditor Set '" & "Schutzpotenzial" & "'" & " = '" & Sql_Text(TB_Schutzpotenzial.Text) & "' where Bezeichnung = '" & Sql_Text(TB_Stromplan.Text) & "';"
                        array_db_command(7) = "Update Prozesseditor Set '" & "Autowiederholungen" & "'" & " = '" & Sql_Text(T_Wiederholungen.Text) & "' where Bezeichnung = '" & Sql_Text(TB_Stromplan.Text) & "';"
                        ' Slot 4 is still Nothing here, so this line starts the batch. The order
                        ' is header fields first, then the limits in slot 8 and the production
                        ' type in slot 9, before the per-channel statements are appended.
                        array_db_command(4) = array_db_command(4) & array_db_command(1) & array_db_command(2) & array_db_command(3) & array_db_command(5) & array_db_command(6) & array_db_command(7) & array_db_command(8) & array_db_command(9)
                        For i As Integer = 0 To 15
                            Try

                                ' Start and end currents are only normalized and test-parsed. The
                                ' parsed Single is thrown away, and the text after the separator
                                ' replacement is what gets stored.
                                kanal_array(i).Strom_Start.Text = Replace(kanal_array(i).Strom_Start.Text, number_separator_nicht, culture_number_separator)
                                kanal_array(i).Strom_Ende.Text = Replace(kanal_array(i).Strom_Ende.Text, number_separator_nicht, culture_number_separator)
                                flogrichtig = kanal_array(i).Strom_Start.Text
                                flogrichtig = kanal_array(i).Strom_Ende.Text

                            Catch ex As Exception
                                MessageBox.Show(labels(7) & ex.Message)
                                GoTo Positiv_speichern
                            End Try

                            ' Each channel value has its own column. The column name is the
                            ' channel control's Name and the inner control's Name joined by a dot,
                            ' so renaming either control changes which column is written.
                            array_db_command(1) = "Update Prozesseditor Set '" & kanal_array(i).Name & "." & kanal_array(i).Strom_Start.Name & "'" & " = '" & Sql_Text(kanal_array(i).Strom_Start.Text) & "' where Bezeichnung = '" & Sql_Text(TB_Stromplan.Text) & "';"
                            ' The duration column takes Zeit_to_set_single from the channel
                            ' control, not the text of the Dauer control whose name forms the
                            ' column.
                            array_db_command(2) = "Update Prozesseditor Set '" & kanal_array(i).Name & "." & kanal_array(i).Dauer.Name & "'" & " = '" & kanal_array(i).Zeit_to_set_single.ToString & "' where Bezeichnung = '" & Sql_Text(TB_Stromplan.Text) & "';"
                            array_db_command(3) = "Update Prozesseditor Set '" & kanal_array(i).Name & "." & kanal_array(i).Strom_Ende.Name & "'" & " = '" & Sql_Text(kanal_array(i).Strom_Ende.Text) & "' where Bezeichnung = '" & Sql_Text(TB_Stromplan.Text) & "';"
                            array_db_command(5) = "Update Prozesseditor Set '" & kanal_array(i).Name & "." & kanal_array(i).Rampe.Name & "'" & " = '" & kanal_array(i).Rampe.CheckState & "' where Bezeichnung = '" & Sql_Text(TB_Stromplan.Text) & "';"
                            ' CheckState 0 means unchecked. Without a ramp, the end column
                            ' receives the start value, so a channel with start 10,0 and end 15,0
                            ' is stored with 10,0 for both.
                            If kanal_array(i).Rampe.CheckState = 0 Then
                                array_db_command(3) = "Update Prozesseditor Set '" & kanal_array(i).Name & "." & kanal_array(i).Strom_Ende.Name & "'" & " = '" & Sql_Text(kanal_array(i).Strom_Start.Text) & "' where Bezeichnung = '" & Sql_Text(TB_Stromplan.Text) & "';"
                            End If
                            ' Four statements per channel are appended, so the 16 channels add 64
                            ' UPDATEs after the header statements.
                            array_db_command(4) = array_db_command(4) & array_db_command(1) & array_db_command(2) & array_db_command(3) & array_db_command(5)
                        Next
                    Case 0
                        ' The INSERT comes first in the batch because every following UPDATE finds
                        ' its row by Bezeichnung. If it were placed later, those statements would
                        ' hit no row.
                        array_db_command(4) = "INSERT INTO Prozesseditor (Bezeichnung) values (" & "'" & Sql_Text(TB_Stromplan.Text) & "');"
                        array_db_command(1) = "Update Prozesseditor Set '" & "Schritte" & "'" & " = '" & NuD_Anzahl_Schritte.Value & "','" & "Aufwachsrate" & "' ='" & Sql_Text(TB_Aufwachsrate.Text) & "' where Bezeichnung = '" & Sql_Text(TB_Stromplan.Text) & "';"
                        array_db_command(2) = "Update Prozesseditor Set '" & "Beschichtungszeit" & "'" & " = '" & Sql_Text(TB_dauer.Text) & "' where Bezeichnung = '" & Sql_Text(TB_Stromplan.Text) & "';"
                        array_db_command(3) = "Update Prozesseditor Set '" & "AH" & "'" & " = '" & Sql_Text(TB_AH_DM2.Text) & "' where Bezeichnung = '" & Sql_Text(TB_Stromplan.Text) & "';"
                        array_db_command(6) = "Update Prozesseditor Set '" & "Schutzpotenzial" & "'" & " = '" & Sql_Text(TB_Schutzpotenzial.Text) & "' where Bezeichnung = '" & Sql_Text(TB_Stromplan.Text) & "';"
                        array_db_command(5) = "Update Prozesseditor Set '" & "Schichtdicke" & "'" & " = '" & Sql_Text(TB_SChichtdicke.Text) & "' where Bezeichnung = '" & Sql_Text(TB_Stromplan.Text) & "';"
                        array_db_command(7) = "Update Prozesseditor Set '" & "Autowiederholungen" & "'" & " = '" & Sql_Text(T_Wiederholungen.Text) & "' where Bezeichnung = '" & Sql_Text(TB_Stromplan.Text) & "';"
                        array_db_command(4) = array_db_command(4) & array_db_command(1) & array_db_command(2) & array_db_command(3) & array_db_command(5) & array_db_command(6) & array_db_command(7) & array_db_command(8) & array_db_command(9)
                        For i As Integer = 0 To 15
                            Try

                                kanal_array(i).Strom_Start.Text = Replace(kanal_array(i).Strom_Start.Text, number_separator_nicht, culture_number_separator)
                                kanal_array(i).Strom_Ende.Text = Replace(kanal_array(i).Strom_Ende.Text, number_separator_nicht, culture_number_separator)
                                flogrichtig = kanal_array(i).Strom_Start.Text
                                flogrichtig = kanal_array(i).Strom_Ende.Text

                            Catch ex As Exception
                                ' This branch shows labels(16) on a parse failure, while the
                                ' update branch shows labels(7). Otherwise the two per-channel
                                ' loops build the same statements.
                                MessageBox.Show(labels(16) & ex.Message)
                                GoTo Positiv_speichern
                            End Try

                            array_db_command(1) = "Update Prozesseditor Set '" & kanal_array(i).Name & "." & kanal_array(i).Strom_Start.Name & "'" & " = '" & Sql_Text(kanal_array(i).Strom_Start.Text) & "' where Bezeichnung = '" & Sql_Text(TB_Stromplan.Text) & "';"
                            array_db_command(2) = "Update Prozesseditor Set '" & kanal_array(i).Name & "." & kanal_array(i).Dauer.Name & "'" & " = '" & kanal_array(i).Zeit_to_set_single.ToString & "' where Bezeichnung = '" & Sql_Text(TB_Stromplan.Text) & "';"
                            array_db_command(3) = "Update Prozesseditor Set '" & kanal_array(i).Name & "." & kanal_array(i).Strom_Ende.Name & "'" & " = '" & Sql_Text(kanal_array(i).Strom_Ende.Text) & "' where Bezeichnung = '" & Sql_Text(TB_Stromplan.Text) & "';"
                            array_db_command(5) = "Update Prozesseditor Set '" & kanal_array(i).Name & "." & kanal_array(i).Rampe.Name & "'" & " = '" & kanal_array(i).Rampe.CheckState & "' where Bezeichnung = '" & Sql_Text(TB_Stromplan.Text) & "';"
                            If kanal_array(i).Rampe.CheckState = 0 Then
                                array_db_command(3) = "Update Prozesseditor Set '" & kanal_array(i).Name & "." & kanal_array(i).Strom_Ende.Name & "'" & " = '" & Sql_Text(kanal_array(i).Strom_Start.Text) & "' where Bezeichnung = '" & Sql_Text(TB_Stromplan.Text) & "';"
                            End If
                            array_db_command(4) = array_db_command(4) & array_db_command(1) & array_db_command(2) & array_db_command(3) & array_db_command(5)
                        Next
                End Select

                ' The whole batch is wrapped in Begin; … End; and handed over as one command with
                ' address "schreiben".
                array_db_command(1) = "Begin;" & array_db_command(4) & "End;"
                db_command = array_db_command(1)
                RaiseEvent db_aktion(db_command, "schreiben", EventArgs.Empty)

                If RB_negativ.Checked = True Then
                    ' The re-read matches the production type just written. Negative mode lists
                    ' rows whose KSQproductionart is NULL or not '3', and voltage mode lists rows
                    ' with '3'.
                    db_command = "Begin;SELECT * FROM `Prozesseditor` where KSQproductionart is  NULL or  KSQproductionart != '3'; End;"
                End If
                If RB_Spannung.Checked = True Then db_command = "Begin;SELECT * FROM `Prozesseditor` where KSQproductionart = '3'; End;"
                RaiseEvent db_aktion(db_command, "PE_auslesen", EventArgs.Empty)
            Catch ex As Exception
                ' StackTrace is built with file information, and the frames are shown together
                ' with the exception message.
                Dim frame As New StackTrace(ex, True)

                MessageBox.Show(frame.ToString & vbNewLine & "Fehler-Message:" & ex.Message)
            End Try
            punkte_ermitteln()
            chart_zeichnen()
        End If
Positiv_speichern:
        ' The positive save repeats the two name checks. It leaves with Exit Sub instead of GoTo
        ' because nothing follows this block.
        If RB_positiv.Checked = True Then
            Try
                If TB_Stromplan.Text = "" Then

                    Task.Factory.StartNew(Sub() MessageBox.Show(labels(6)), Task.Factory.CancellationToken, TaskCreationOptions.None, TaskScheduler.FromCurrentSynchronizationContext)
                    Exit Sub
                End If

                If TB_Stromplan.Text <> DelSpecCharInDotNet(TB_Stromplan.Text) Then
                    Task.Factory.StartNew(Sub() MessageBox.Show(labels(29)), Task.Factory.CancellationToken, TaskCreationOptions.None, TaskScheduler.FromCurrentSynchronizationContext)
                    Exit Sub
                End If
                Dim flogrichtig As Single
                ' In mode 2 the current UTC time is appended to the plan name and written back to
                ' the text box. Every later step, including the count query, uses the extended
                ' name. The appended part is added after the special-character check, so it is not
                ' checked.
                If Programm_anpassen_modus = 2 Then TB_Stromplan.Text = TB_Stromplan.Text & " " & DateTime.UtcNow.ToUniversalTime.ToString
                ' The selected row indexes of DataGridView2 are collected before the table is
                ' re-read at the end of this block.
                rowindex_selectiert.Clear()

                For Each row As DataGridViewRow In DataGridView2.Rows
                    If row.Selected Then
                        rowindex_selectiert.Add(row.Index)
                    End If
                Next
                TB_Startzeitvorwahl.Text = ""
                ' The count of Programm_positiv rows with this Stromplan chooses between UPDATE
                ' and INSERT below.
                db_command = "select count (*) from Programm_positiv where Stromplan = '" & Sql_Text(TB_Stromplan.Text) & "'"
                cc_adress = "Prozess_eintrag_suchen"
                RaiseEvent db_aktion(db_command, cc_adress, EventArgs.Empty)
                ' Only slot 1 of this array is used, first for the statement and then for the
                ' wrapped batch.
                Dim array_db_command(7) As String
                ' kanal_array lists the 11 fields that must hold a number. kanal_array1 and
                ' kanal_checkbox_array1 are paired by index: 0 is Vornickel, 1 to 4 are Belegen
                ' sides 0 to 3, and 5 is Einbetten.
                Dim kanal_array As TextBox() = {KSQ_P_TB_SCHUTZPOTENZIAL_WERT, KSQ_P_TB_Vornickel_Strom_soll, KSQ_P_TB_Belegen_Strom_soll, KSQ_P_TB_Belegen_Strom_soll1, KSQ_P_TB_Belegen_Strom_soll2, KSQ_P_TB_Belegen_Strom_soll3, KSQ_P_TB_Belegen_Wiederholungen_soll, KSQ_P_TB_Belegen_Wiederholungen_soll1, KSQ_P_TB_Belegen_Wiederholungen_soll2, KSQ_P_TB_Belegen_Wiederholungen_soll3, KSQ_P_TB_Einbetten_Strom_soll}
                Dim kanal_array1 As TextBox() = {KSQ_P_TB_Vornickel_Stromdichte_nach_Abschluss, KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss, KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss1, KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss2, KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss3, KSQ_P_TB_Einbetten_Stromdichte_nach_Abschluss}
                Dim kanal_checkbox_array1 As CheckBox() = {KSQ_P_CB_Vornickel_Stromdichte_Aus_Schutzpotenzial, KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial, KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial1, KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial2, KSQ_P_CB_Belegen_Stromdichte_Aus_Schutzpotenzial3, KSQ_P_CB_Einbetten_Stromdichte_Aus_Schutzpotenzial}
                Try
                    ' The protective potential is normalized first, so the boxes it is copied into
                    ' below receive the same separator.
                    KSQ_P_TB_SCHUTZPOTENZIAL_WERT.Text = Replace(KSQ_P_TB_SCHUTZPOTENZIAL_WERT.Text, number_separator_nicht, culture_number_separator)
                Catch ex As Exception

                End Try

                ' Each checked box copies the protective potential into its paired field. The
                ' fields are overwritten with this value before the statement reads them.
                For e As Integer = 0 To 5
                    If kanal_checkbox_array1(e).Checked = True Then kanal_array1(e).Text = KSQ_P_TB_SCHUTZPOTENZIAL_WERT.Text
                Next
                ' Fields are checked in array order. The first empty or non-numeric field is
                ' marked Coral and the save stops; earlier fields have already been reset to
                ' white, and later ones keep their previous color.
                For e As Integer = 0 To kanal_array.Length - 1
                    If kanal_array(e).Text = "" Then
                        MessageBox.Show("Leeres Feld - bitte Wert eintragen")
                        kanal_array(e).BackColor = Color.Coral
                        Exit Sub
                    Else
                        kanal_array(e).BackColor = Color.White
                        Try
                            ' This is the same separator replacement and Single round trip as for
                            ' the negative limits, so the stored text is the normalized number.
                            kanal_array(e).Text = Replace(kanal_array(e).Text, number_separator_nicht, culture_number_separator)
                            flogrichtig = kanal_array(e).Text
                            kanal_array(e).Text = flogrichtig.ToString
                            kanal_array(e).BackColor = Color.White
                        Catch ex As Exception
                            MessageBox.Show(labels(7) & ex.Message)
                            kanal_array(e).BackColor = Color.Coral
                            Exit Sub
                        End Try
                    End If
                Next
                Dim AutostartVerzoegeruns_seit_PE_in_sekunden As Integer
                ' Each time field is written back through Zeitfelder_pruefen before being
                ' converted, and the statement stores the converted seconds held in the KSQ_P_V
                ' arrays, not the text.
                KSQ_P_TB_Vornickel_Zeit_soll.Text = Zeitfelder_pruefen(KSQ_P_TB_Vornickel_Zeit_soll.Text)

                KSQ_P_V_Vornickel_Zeit(0) = Zeit_in_sekunden_umwandeln(KSQ_P_TB_Vornickel_Zeit_soll.Text)


                KSQ_P_TB_Vornickel_Autostartverzöreung.Text = Zeitfelder_pruefen(KSQ_P_TB_Vornickel_Autostartverzöreung.Text)
                ' The autostart delay is kept only in this local variable and goes into the
                ' Vornickel_Autostartverzögerung column.
                AutostartVerzoegeruns_seit_PE_in_sekunden = Zeit_in_sekunden_umwandeln(KSQ_P_TB_Vornickel_Autostartverzöreung.Text)

                KSQ_P_TB_Belegen_Zeit_soll.Text = Zeitfelder_pruefen(KSQ_P_TB_Belegen_Zeit_soll.Text)
                KSQ_P_V_Belegen_Zeit(0) = Zeit_in_sekunden_umwandeln(KSQ_P_TB_Belegen_Zeit_soll.Text)

                KSQ_P_TB_Belegen_Zeit_soll1.Text = Zeitfelder_pruefen(KSQ_P_TB_Belegen_Zeit_soll1.Text)
                KSQ_P_V_Belegen_Zeit(1) = Zeit_in_sekunden_umwandeln(KSQ_P_TB_Belegen_Zeit_soll1.Text)

                KSQ_P_TB_Belegen_Zeit_soll2.Text = Zeitfelder_pruefen(KSQ_P_TB_Belegen_Zeit_soll2.Text)
                KSQ_P_V_Belegen_Zeit(2) = Zeit_in_sekunden_umwandeln(KSQ_P_TB_Belegen_Zeit_soll2.Text)

                KSQ_P_TB_Belegen_Zeit_soll3.Text = Zeitfelder_pruefen(KSQ_P_TB_Belegen_Zeit_soll3.Text)
                KSQ_P_V_Belegen_Zeit(3) = Zeit_in_sekunden_umwandeln(KSQ_P_TB_Belegen_Zeit_soll3.Text)

                KSQ_P_TB_Einbetten_Zeit_soll.Text = Zeitfelder_pruefen(KSQ_P_TB_Einbetten_Zeit_soll.Text)
                KSQ_P_V_Einbetten_Zeit(0) = Zeit_in_sekunden_umwandeln(KSQ_P_TB_Einbetten_Zeit_soll.Text)

                ' Belegen sides beyond the selected count are reset after conversion, overriding
                ' whatever was entered. With the value 2, sides 2 and 3 get zero time, "0,0"
                ' current and "0" repetitions, while sides 0 and 1 keep their values. With 4,
                ' nothing is reset.
                Select Case KSQ_p_NUD_Anzahl_Belegenseiten.Value
                    Case 1
                        KSQ_P_TB_Belegen_Zeit_soll1.Text = "00:00:00"
                        KSQ_P_TB_Belegen_Zeit_soll2.Text = "00:00:00"
                        KSQ_P_TB_Belegen_Zeit_soll3.Text = "00:00:00"
                        KSQ_P_V_Belegen_Zeit(1) = 0
                        KSQ_P_V_Belegen_Zeit(2) = 0
                        KSQ_P_V_Belegen_Zeit(3) = 0
                        ' These literals are written directly and do not pass through the
                        ' separator replacement or the parse check applied to the other fields.
                        KSQ_P_TB_Belegen_Strom_soll1.Text = "0,0"
                        KSQ_P_TB_Belegen_Strom_soll2.Text = "0,0"
                        KSQ_P_TB_Belegen_Strom_soll3.Text = "0,0"
                        KSQ_P_TB_Belegen_Wiederholungen_soll1.Text = "0"
                        KSQ_P_TB_Belegen_Wiederholungen_soll2.Text = "0"
                        KSQ_P_TB_Belegen_Wiederholungen_soll3.Text = "0"

                    Case 2
                        KSQ_P_TB_Belegen_Zeit_soll2.Text = "00:00:00"
                        KSQ_P_TB_Belegen_Zeit_soll3.Text = "00:00:00"
                        KSQ_P_V_Belegen_Zeit(2) = 0
                        KSQ_P_V_Belegen_Zeit(3) = 0
                        KSQ_P_TB_Belegen_Strom_soll2.Text = "0,0"
                        KSQ_P_TB_Belegen_Strom_soll3.Text = "0,0"
                        KSQ_P_TB_Belegen_Wiederholungen_soll2.Text = "0"
                        KSQ_P_TB_Belegen_Wiederholungen_soll3.Text = "0"

                    Case 3
                        KSQ_P_TB_Belegen_Zeit_soll3.Text = "00:00:00"
                        KSQ_P_V_Belegen_Zeit(3) = 0
                        KSQ_P_TB_Belegen_Strom_soll3.Text = "0,0"
                        KSQ_P_TB_Belegen_Wiederholungen_soll3.Text = "0"
                    Case 4
                End Select

                If Programm_anpassen_modus = 2 Then am = "2"
                ' A count of 1 builds one UPDATE and a count of 0 builds one INSERT. For any other
                ' value slot 1 stays Nothing and only "Begin;End;" is sent.
                Select Case anzahl_datensaetze
                    Case 1
                        ' Numeric fields, the seconds and Checked.ToString ("True" or "False") are
                        ' joined without Sql_Text, while the free-text fields are quoted through
                        ' it. The UPDATE leaves Importiert unchanged.
                        array_db_command(1) = "Update Programm_positiv Set '" & "Fertigungsauftrag" & "'" & " = '" & Sql_Text(TB_Fertigungsauftrag.Text) & _
                        "','" & "Schutzpotenzial_1" & "'" & " = '" & KSQ_P_TB_SCHUTZPOTENZIAL_WERT.Text & _
                        "', " & "'" & "Vornickel_Stromdichte" & "'" & " = '" & KSQ_P_TB_Vornickel_Strom_soll.Text & _
                        "', " & "'" & "Vornickel_Vorgabezeit" & "'" & " = '" & KSQ_P_V_Vornickel_Zeit(0).ToString & _
                        "', " & "'" & "Vornickel_Schutzpotenzial" & "'" & " = '" & Sql_Text(KSQ_P_TB_Vornickel_Stromdichte_nach_Abschluss.Text) & _
                        "', " & "'" & "Vornickel_Autostart" & "'" & " = '" & KSQ_P_RB_Vornickel_Autostart.Checked.ToString & _
                        "','" & "Vornickel_Autostartverzögerung" & "'" & " = '" & AutostartVerzoegeruns_seit_PE_in_sekunden.ToString & _
                        "','" & "Belegen_Stromdichte0" & "'" & " = '" & KSQ_P_TB_Belegen_Strom_soll.Text & _
                        "','" & "Belegen_Stromdichte1" & "'" & " = '" & KSQ_P_TB_Belegen_Strom_soll1.Text & _
                        "','" & "Belegen_Stromdichte2" & "'" & " = '" & KSQ_P_TB_Belegen_Strom_soll2.Text & _
                        "','" & "Belegen_Stromdichte3" & "'" & " = '" & KSQ_P_TB_Belegen_Strom_soll3.Text & _
                        "','" & "Belegen_Vorgabezeit0" & "'" & " = '" & KSQ_P_V_Belegen_Zeit(0).ToString & _
                        "','" & "Belegen_Vorgabezeit1" & "'" & " = '" & KSQ_P_V_Belegen_Zeit(1).ToString & _
                        "','" & "Belegen_Vorgabezeit2" & "'" & " = '" & KSQ_P_V_Belegen_Zeit(2).ToString & _
                        "','" & "Belegen_Vorgabezeit3" & "'" & " = '" & KSQ_P_V_Belegen_Zeit(3).ToString & _
                        "','" & "Belegen_Wiederholungen0" & "'" & " = '" & KSQ_P_TB_Belegen_Wiederholungen_soll.Text & _
                        "','" & "Belegen_Wiederholungen1" & "'" & " = '" & KSQ_P_TB_Belegen_Wiederholungen_soll1.Text & _
                        "','" & "Belegen_Wiederholungen2" & "'" & " = '" & KSQ_P_TB_Belegen_Wiederholungen_soll2.Text & _
                        "','" & "Belegen_Wiederholungen3" & "'" & " = '" & KSQ_P_TB_Belegen_Wiederholungen_soll3.Text & _
                        "','" & "Belegen_Schutzpotenzial0" & "'" & " = '" & Sql_Text(KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss.Text) & _
                        "','" & "Belegen_Schutzpotenzial1" & "'" & " = '" & Sql_Text(KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss1.Text) & _
                        "','" & "Belegen_Schutzpotenzial2" & "'" & " = '" & Sql_Text(KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss2.Text) & _
                        "','" & "Belegen_Schutzpotenzial3" & "'" & " = '" & Sql_Text(KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss3.Text) & _
                        "','" & "Einbetten_Stromdichte" & "'" & " = '" & KSQ_P_TB_Einbetten_Strom_soll.Text & _
                        "','" & "Einbetten_Vorgabezeit" & "'" & " = '" & KSQ_P_V_Einbetten_Zeit(0).ToString & _
                        "','" & "Einbetten_Schutzpotenzial" & "'" & " = '" & Sql_Text(KSQ_P_TB_Einbetten_Stromdichte_nach_Abschluss.Text) & _
                        "' ,'" & "Kunde" & "'" & " = '" & Sql_Text(KSQ_P_TB_Kunde.Text) & _
                        "' ,'" & "Materialnummer1" & "'" & " = '" & Sql_Text(KSQ_P_TB_Materialnummer_1.Text) & _
                        "' ,'" & "Materialnummer2" & "'" & " = '" & Sql_Text(KSQ_P_TB_Materialnummer_2.Text) & _
                        "' ,'" & "Kurztext" & "'" & " = '" & Sql_Text(KSQ_P_TB_Kurztext.Text) & _
                        "','" & "Arbeitsgangnummer" & "'" & " = '" & Sql_Text(KSQ_P_TB_Arbeitsgangnummer.Text) & _
                        "','" & "Personalnummer" & "'" & " = '" & Sql_Text(KSQ_P_TB_Personalnummer.Text) & _
                         "','" & "Belagflaeche" & "'" & " = '" & Sql_Text(TB_flaeche_in_dm2_vorgabe.Text) & _
                        "', '" & "Sollarbeitsplatz" & "'" & " = '" & Sql_Text(KSQ_P_TB_Sollarbeitsplatz.Text) & "', '" & "Anzahl_Belegenseiten" & "'" & " = '" & KSQ_p_NUD_Anzahl_Belegenseiten.Value.ToString & _
                        "', '" & "Planmenge" & "'" & " = '" & Sql_Text(KSQ_P_TB_Sollmenge.Text) & _
                        "','" & "Einsatzmenge" & "'" & " = '" & Sql_Text(KSQ_P_TB_Einsatzmenge.Text) & _
                        "','" & "Aufwachsrate" & "' ='" & Sql_Text(TB_Aufwachsrate.Text) & _
                        "' where Stromplan = '" & Sql_Text(TB_Stromplan.Text) & "';"
                    Case 0
                        ' The column list and the values list match one to one by position, so a
                        ' new column needs a value at the same place. Importiert is the last
                        ' column and takes am.
                        array_db_command(1) = "INSERT INTO Programm_positiv (Stromplan, Fertigungsauftrag, Schutzpotenzial_1," & _
                        "Vornickel_Stromdichte, Vornickel_Vorgabezeit,Vornickel_Schutzpotenzial, Vornickel_Autostart,Vornickel_Autostartverzögerung," & _
                        "Belegen_Stromdichte0,Belegen_Stromdichte1,Belegen_Stromdichte2,Belegen_Stromdichte3,Belegen_Vorgabezeit0,Belegen_Vorgabezeit1,Belegen_Vorgabezeit2,Belegen_Vorgabezeit3,Belegen_Wiederholungen0,Belegen_Wiederholungen1,Belegen_Wiederholungen2,Belegen_Wiederholungen3,Belegen_Schutzpotenzial0,Belegen_Schutzpotenzial1,Belegen_Schutzpotenzial2,Belegen_Schutzpotenzial3," & _
                        "Einbetten_Stromdichte,Einbetten_Vorgabezeit,Einbetten_Schutzpotenzial, " & _
                        "Kunde, Materialnummer1,Materialnummer2,Kurztext,Arbeitsgangnummer,Personalnummer,Belagflaeche, Sollarbeitsplatz,Anzahl_Belegenseiten, Planmenge, Einsatzmenge,Aufwachsrate,Importiert" & _
                        ") values (" & "'" & Sql_Text(TB_Stromplan.Text) & _
                        "','" & Sql_Text(TB_Fertigungsauftrag.Text) & _
                        "','" & KSQ_P_TB_SCHUTZPOTENZIAL_WERT.Text & _
                        "','" & KSQ_P_TB_Vornickel_Strom_soll.Text & _
                        "','" & KSQ_P_V_Vornickel_Zeit(0).ToString & _
                        "','" & Sql_Text(KSQ_P_TB_Vornickel_Stromdichte_nach_Abschluss.Text) & _
                        "','" & KSQ_P_RB_Vornickel_Autostart.Checked.ToString & _
                        "','" & AutostartVerzoegeruns_seit_PE_in_sekunden.ToString & _
                        "','" & KSQ_P_TB_Belegen_Strom_soll.Text & _
                        "','" & KSQ_P_TB_Belegen_Strom_soll1.Text & _
                        "','" & KSQ_P_TB_Belegen_Strom_soll2.Text & _
                        "','" & KSQ_P_TB_Belegen_Strom_soll3.Text & _
                        "','" & KSQ_P_V_Belegen_Zeit(0).ToString & _
                        "','" & KSQ_P_V_Belegen_Zeit(1).ToString & _
                        "','" & KSQ_P_V_Belegen_Zeit(2).ToString & _
                        "','" & KSQ_P_V_Belegen_Zeit(3).ToString & _
                        "','" & KSQ_P_TB_Belegen_Wiederholungen_soll.Text & _
                        "','" & KSQ_P_TB_Belegen_Wiederholungen_soll1.Text & _
                        "','" & KSQ_P_TB_Belegen_Wiederholungen_soll2.Text & _
                        "','" & KSQ_P_TB_Belegen_Wiederholungen_soll3.Text & _
                        "','" & Sql_Text(KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss.Text) & _
                        "','" & Sql_Text(KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss1.Text) & _
                        "','" & Sql_Text(KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss2.Text) & _
                        "','" & Sql_Text(KSQ_P_TB_Belegen_Stromdichte_nach_Abschluss3.Text) & _
                        "','" & KSQ_P_TB_Einbetten_Strom_soll.Text & _
                        "','" & KSQ_P_V_Einbetten_Zeit(0).ToString & _
                        "','" & Sql_Text(KSQ_P_TB_Einbetten_Stromdichte_nach_Abschluss.Text) & _
                        "','" & Sql_Text(KSQ_P_TB_Kunde.Text) & _
                        "' ,'" & Sql_Text(KSQ_P_TB_Materialnummer_1.Text) & _
                        "' , '" & Sql_Text(KSQ_P_TB_Materialnummer_2.Text) & _
                        "' ,'" & Sql_Text(KSQ_P_TB_Kurztext.Text) & _
                             "','" & Sql_Text(KSQ_P_TB_Arbeitsgangnummer.Text) & _
                             "','" & Sql_Text(KSQ_P_TB_Personalnummer.Text) & _
                              "','" & Sql_Text(TB_flaeche_in_dm2_vorgabe.Text) & _
                             "','" & Sql_Text(KSQ_P_TB_Sollarbeitsplatz.Text) & "' ,'" & KSQ_p_NUD_Anzahl_Belegenseiten.Value.ToString & _
                             "','" & Sql_Text(KSQ_P_TB_Sollmenge.Text) & _
                             "','" & Sql_Text(KSQ_P_TB_Einsatzmenge.Text) & _
                             "','" & Sql_Text(TB_Aufwachsrate.Text) & _
                             "','" & am & _
                             "' );"
                End Select
                ' The single statement is wrapped in Begin; … End; and written with address
                ' "schreiben", like the negative batch.
                array_db_command(1) = "Begin;" & array_db_command(1) & "End;"
                db_command = array_db_command(1)
                RaiseEvent db_aktion(db_command, "schreiben", EventArgs.Empty)
                ' The positive re-read fetches the whole Programm_positiv table with no filter,
                ' under its own address "PE_auslesen1".
                db_command = "Select * FROM `Programm_positiv`; "
                db_command = "Begin;" & db_command & "End;"
                RaiseEvent db_aktion(db_command, "PE_auslesen1", EventArgs.Empty)
            Catch ex As Exception
                Dim frame As New StackTrace(ex, True)
                MessageBox.Show(frame.ToString & vbNewLine & "Fehler-Message:" & ex.Message)
            End Try
            ' As in the negative block, the points are recalculated and the chart redrawn whether
            ' the write succeeded or ended in the catch block.
            punkte_ermitteln()
            chart_zeichnen()
        End If
    End Sub

    ' Doubles single quotes so that free text can be placed inside an SQL string literal.
    Private Shared Function Sql_Text(ByVal wert As String) As String
        ' A value such as A'B becomes A''B, which SQL reads back as A'B inside the quotes that the
        ' statements put around it.
        Return Replace(wert, "'", "''")
    End Function


End Class
